' Runs a bulk property-setting dialog (R010F) for the form that opens it. R010Sho links the dialog
' to its caller, then R010Ini, R010Get and R010Swi fill it from the database, and R010Cmb lays out
' the controls before the dialog is shown. Header rows of t_0012 or t_1012 (picked by the caller's
' Name, J000F or O000F) are merged into SimplArray, one entry per distinct key. Their detail rows
' in t_0013 or t_1013 are folded into the parallel AllProArray, where a slot that disagrees across
' merged rows becomes Nothing. R010Cmb and its two helpers show each slot in a combo or number box
' and blank controls whose values differ between entries; R010Fun decides on close whether to save
' through R010Put. SimplArray and AllProArray share indices, and ComboBox(0) grows in step with
' ComboArray, so code that grows one must grow the other.
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Every routine takes the dialog R010F by reference and works directly on its arrays, its controls
''' and its frm reference to the calling form; the module keeps no state of its own between calls.
''' </summary>
Module R010B
    ''' <summary>
    ''' Prepares the dialog for frm and shows it modally; on the no-data path the dialog is closed
    ''' without being shown, so callers cannot assume the user saw it.
    ''' </summary>
    Public Sub R010Sho(ByRef R010F As R010F, ByRef frm As Object)
        Dim shtStep As Short
        Dim intPrg As Integer
        Dim strMsg As String
        ' PBar opens with step -1, a count of 5 and a startup caption, is advanced with step-4
        ' calls between stages, and ends with a step-1 call on both the show path and the no-data
        ' path.
        shtStep = -1
        intPrg = 5
        strMsg = "プロパティ一括設定 起動中"
        Call PBar(shtStep, intPrg, strMsg)
        shtStep = 4
        intPrg = 0
        strMsg = ""
        Call PBar(shtStep, intPrg, strMsg)

        'changed by 2011/01/20
        If My.Settings.R010F_Location = Nothing Then
            ' With no saved location the dialog is centered; when a location exists, StartPosition
            ' is left as the form itself defines it.
            R010F.StartPosition = FormStartPosition.CenterScreen
        End If
        R010F.Icon = My.Resources.ico1001
        Call Font_Size(R010F) 'added by 2012/08/14

        shtStep = 4
        intPrg = 0
        strMsg = ""
        Call PBar(shtStep, intPrg, strMsg)

        ' This assignment must come before R010Ini, R010Get, R010Swi and R010Cmb, because each
        ' reads the caller through R010F.frm (its Name, TabControl2, intTool, lngUID, lngMID or
        ' ListView(0)). If it were left Nothing, the first of those reads would throw.
        R010F.frm = frm 'added by 2011/08/15

        'まず一括設定用の変数を初期化
        R010F.AllProArray_ReDim(0, 0)

        'フォーム変数を初期化
        Call R010Ini(R010F)

        'プロパティデータを取得
        Call R010Get(R010F)

        shtStep = 4
        intPrg = 0
        strMsg = ""
        Call PBar(shtStep, intPrg, strMsg)

        'コンボボックスに表示すべきデータがあるか？
        If R010Swi(R010F, 0) Then
            'あった

            'コンボボックスに画像名をセット
            Call R010Cmb(R010F, 0)

            shtStep = 4
            intPrg = 0
            strMsg = ""
            Call PBar(shtStep, intPrg, strMsg)

            ' Step 1 ends the progress display before ShowDialog blocks; any PBar call placed
            ' after ShowDialog would run only once the dialog is dismissed.
            shtStep = 1
            intPrg = 0
            strMsg = ""
            Call PBar(shtStep, intPrg, strMsg)

            '一括設定ダイアログを表示
            R010F.ShowDialog()
        Else
            'なかった
            Beep()
            ' R010Swi also returns False after logging any database error, so a failed query ends
            ' here with this same message rather than a separate error.
            MessageBox.Show("このテンプレートには、一括設定をする項目はありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

            shtStep = 4
            intPrg = 0
            strMsg = ""
            Call PBar(shtStep, intPrg, strMsg)

            shtStep = 1
            intPrg = 0
            strMsg = ""
            Call PBar(shtStep, intPrg, strMsg)

            ' On this path ShowDialog never runs, so Close ends the instance without the user
            ' seeing it.
            R010F.Close()
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the user cancels with unsaved changes and then answers No, or when
    ''' saving the changes fails. Every other path ends without Return and yields False.
    ''' </summary>
    Function R010Fun(ByRef frm As R010F) As Boolean

        ' intCancel 0 is the confirm path and any other value is the cancel path. intChange -1
        ' marks edited data; any other intChange value skips both the save and the cancel prompt.
        If frm.intCancel = 0 Then
            'ｷｬﾝｾﾙじゃない時
            If frm.intChange = -1 Then
                'データに変更があった時
                Call PBar(-1, 2, frm.Text & " 保存中")
                Call PBar(4, 0, "")
                ' R010Put logs and returns False on the first open, read, update or exception
                ' failure; the progress calls around it run whatever the outcome.
                Dim blnSaved As Boolean = R010Put(frm)
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
                If Not blnSaved Then
                    MessageBox.Show("変更内容の保存に失敗しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Setting intCancel to -1 means a repeated call on the same dialog takes the
                    ' cancel branch and asks whether to discard the edits, since intChange is
                    ' still -1.
                    frm.intCancel = -1
                    Return True
                End If
            End If
        Else
            'ｷｬﾝｾﾙの時
            'データに変更があったなら
            If frm.intChange = -1 Then
                'データ変更を保存せずにキャンセルしますよ、
                My.Settings.Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' The answer overwrites My.Settings.Q000F_Action before it is tested. No is the
                ' default button, so pressing Enter takes the Return True branch.
                Select Case My.Settings.Q000F_Action
                    Case DialogResult.Yes
                    Case DialogResult.No
                        Return True
                End Select
            End If
        End If

    End Function
    ''' <summary>
    ''' Fills SimplArray with one entry per distinct header key and AllProArray with the detail
    ''' values under each entry, merging rows that share a key. On the first open or read failure it
    ''' logs and returns False, and whatever was filled so far stays in place; R010Sho does not
    ''' check the result.
    ''' </summary>
    Function R010Get(ByRef frm As R010F) As Boolean
        Dim shtCol As Short
        ' objRec opens, moves and closes the recordsets. objPro(0) holds the header recordset for
        ' the whole walk, and objPro(1) holds the detail recordset of the current header row,
        ' reopened for each row.
        Dim objRec As New ADODB_Processing.Recordset
        Dim bytKub As Byte
        Dim shtBuf As Short
        Dim intInd As Short
        Dim shtKind As Short
        Dim shtArr As Short
        Dim TmpData As Simpl_Parameter
        Dim lngTbl As Integer
        Dim lngNum As Integer
        Dim lngIdx As Integer
        Dim lngDat As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        Dim objPro(1) As ADODB.Recordset
        Dim strSQL As String
        strSQL = ""
        ' SimplArray is reset here and AllProArray in R010Sho; they are indexed in parallel, so
        ' both must be reset before a fill.
        frm.SimplArray_ReDim(0)
        ' The caller's form name picks the tables and shtCol. J000F filters by int000 and int001
        ' and numbers items in int002; O000F filters by int000 only and numbers items in int001.
        ' Any other name leaves strSQL empty.
        Select Case frm.frm.Name
            Case "J000F"
                ' tin000 is matched against intTool + 30 in every header and detail query of this
                ' module, so the offset must change in all of them together or the rows read and
                ' written stop matching.
                strSQL = SQL_SELECT_FROM("t_0012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " AND int001 = " & frm.frm.lngMID & _
                        " ORDER BY int002"
                ' shtCol shifts column names by form. With 1 the item number is int002 and the
                ' detail index is int003; with 0 they are int001 and int002, matching each query's
                ' ORDER BY.
                shtCol = 1
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " ORDER BY int001"
                shtCol = 0
        End Select
        ' A forward-only, read-only cursor is enough for the header walk, which only moves forward
        ' and never writes.
        If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If objRec.MoveFirst(objPro(0)) Then
                    Do Until objPro(0).EOF
                        ' Worked example: for J000F, shtCol 1 gives Format(2, "000") = "002", so
                        ' lngNum comes from int002; for O000F it comes from int001.
                        lngNum = CInt(objPro(0).Fields("int" & VB6.Format(shtCol + 1, "000")).Value)
                        shtKind = objPro(0).Fields("sin000").Value
                        shtArr = objPro(0).Fields("sin010").Value
                        bytKub = objPro(0).Fields("tin010").Value
                        lngFie = objPro(0).Fields("int010").Value
                        lngRec = objPro(0).Fields("int011").Value
                        lngTbl = objPro(0).Fields("int012").Value
                        ' Rows with sin000 = 0 are skipped. This also means no key built below can
                        ' equal a default, zeroed SimplArray slot, because such a slot's intKind
                        ' is 0.
                        If shtKind = 0 Then
                            'エラー
                        Else
                            'セットしたい情報に合致しないかチェック
                            TmpData.intKind = shtKind
                            TmpData.intPage = shtArr
                            TmpData.bytKub = bytKub
                            TmpData.lngTbl = lngFie
                            TmpData.lngRec = lngRec
                            TmpData.lngFie = lngTbl
                            ' Example: two header rows with identical sin000, sin010, tin010,
                            ' int010, int011 and int012 but item numbers 4 and 9 share one
                            ' SimplArray entry, and the detail values of both rows merge into that
                            ' entry's AllPro.
                            intInd = Array.IndexOf(frm.SimplArray, TmpData)
                            ' A new key appends a slot at SimplArray_Count and records its index
                            ' in shtBuf; a repeated key reuses the index found. intInd keeps -1
                            ' for a new entry, which the merge below depends on.
                            If intInd = -1 Then
                                'なかった
                                'シンプルの配列番号を保存
                                shtBuf = frm.SimplArray_Count()
                                'シンプルの配列を増やす
                                frm.SimplArray_ReDim(shtBuf)

                                frm.SimplArray(shtBuf).intKind = shtKind
                                frm.SimplArray(shtBuf).intPage = shtArr
                                frm.SimplArray(shtBuf).bytKub = bytKub
                                frm.SimplArray(shtBuf).lngTbl = lngFie
                                frm.SimplArray(shtBuf).lngRec = lngRec
                                frm.SimplArray(shtBuf).lngFie = lngTbl

                            Else
                                'あった
                                'シンプルの配列番号を保存
                                shtBuf = intInd
                            End If

                            '一括設定のデータをセットする用の配列を拡張
                            If shtBuf > (frm.AllProArray_Count - 1) Then
                                ' AllProArray grows so that slot shtBuf stays paired with
                                ' SimplArray(shtBuf). Its inner AllPro starts small and is widened
                                ' below once the highest detail index is known.
                                frm.AllProArray_ReDim(shtBuf, 0)
                            End If

                            ' The detail query is filtered by lngNum, the item number of the
                            ' current header row, so every header row adds its own detail rows
                            ' even when it merged into an existing entry.
                            Select Case frm.frm.Name
                                Case "J000F"
                                    strSQL = SQL_SELECT_FROM("t_0013") & _
                                            " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                            " AND int000 = " & frm.frm.lngUID & _
                                            " AND int001 = " & frm.frm.lngMID & _
                                            " AND int002 = " & lngNum & _
                                            " ORDER BY int003"
                                Case "O000F"
                                    strSQL = SQL_SELECT_FROM("t_1013") & _
                                            " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                            " AND int000 = " & frm.frm.lngUID & _
                                            " AND int001 = " & lngNum & _
                                            " ORDER BY int002"
                            End Select
                            ' A dynamic cursor is used because the code moves to the last row and
                            ' then back to the first, which a forward-only ADO cursor cannot do.
                            If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' Rows are ordered by the index column, so the last row
                                    ' carries the highest index, and AllPro is widened to cover it
                                    ' before any slot is written. Example: indices 0, 3 and 25
                                    ' give lngIdx 25, so AllPro is widened until index 25 can be
                                    ' written.
                                    If objRec.MoveLast(objPro(1)) Then
                                        lngIdx = objPro(1).Fields("int" & VB6.Format(shtCol + 2, "000")).Value
                                        If lngIdx > (frm.AllProArray_AllPro_Count(shtBuf) - 1) Then
                                            frm.AllProArray_ReDim(shtBuf, lngIdx)
                                        End If
                                        If objRec.MoveFirst(objPro(1)) Then
                                            Do Until objPro(1).EOF
                                                lngIdx = objPro(1).Fields("int" & VB6.Format(shtCol + 2, "000")).Value
                                                ' int010 of the detail row is the value to store;
                                                ' the index column read just before decides which
                                                ' AllPro slot receives it.
                                                lngDat = objPro(1).Fields("int010").Value
                                                ' For a new entry each value is copied. For a merged
                                                ' entry, a matching value is kept and a differing
                                                ' one clears the slot to Nothing; a cleared slot
                                                ' then passes the IsNothing test for every later row
                                                ' and stays Nothing. Example: values 4, 4, 9 or 4,
                                                ' 9, 4 at one index end as Nothing, while 4, 4, 4
                                                ' ends as 4.
                                                If intInd = -1 Then
                                                    '新規
                                                    frm.AllProArray(shtBuf).AllPro(lngIdx).lngDat = lngDat
                                                Else
                                                    If IsNothing(frm.AllProArray(shtBuf).AllPro(lngIdx).lngDat) Then
                                                        '変更なし
                                                    Else
                                                        If frm.AllProArray(shtBuf).AllPro(lngIdx).lngDat <> lngDat Then
                                                            '違う
                                                            frm.AllProArray(shtBuf).AllPro(lngIdx).lngDat = Nothing
                                                        Else
                                                            '同じ
                                                        End If
                                                    End If
                                                End If
                                                objPro(1).MoveNext()
                                            Loop
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Log codes 1 to 4 tell which step failed. A Return inside Try
                                    ' still runs both Finally blocks, so the detail and header
                                    ' recordsets are both closed.
                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    objRec.Close(objPro(1))
                                End Try
                            Else
                                Call Log(2, objRec.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                        ' Skipped rows with sin000 = 0 also reach this MoveNext, so the loop
                        ' cannot stall on them.
                        objPro(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                objRec.Close(objPro(0))
            End Try
        Else
            Call Log(4, objRec.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Walks the same header rows as R010Get, and for each row whose key is in SimplArray writes
    ''' that entry's AllPro values into the row's detail records. A Nothing slot leaves the stored
    ''' value as it is. Every header row sharing a key maps to one entry, so one edited value is
    ''' written to all of those rows.
    ''' </summary>
    Function R010Put(ByRef frm As R010F) As Boolean
        Dim shtBuf As Short
        Dim objRec As New ADODB_Processing.Recordset
        Dim bytKub As Byte
        Dim intInd As Short
        Dim shtKind As Short
        Dim shtArr As Short
        Dim TmpData As Simpl_Parameter
        Dim lngTbl As Integer
        Dim lngNum As Integer
        Dim lngIdx As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        Dim objPro(1) As ADODB.Recordset
        Dim strSQL As String
        strSQL = ""
        ' shtBuf here is the column offset, with the role shtCol has in R010Get (1 for J000F, 0
        ' for O000F); it is not an array index.
        Select Case frm.frm.Name
            Case "J000F"
                strSQL = SQL_SELECT_FROM("t_0012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " AND int001 = " & frm.frm.lngMID & _
                        " ORDER BY int002"
                shtBuf = 1
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " ORDER BY int001"
                shtBuf = 0
        End Select
        If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If objRec.MoveFirst(objPro(0)) Then
                    Do Until objPro(0).EOF
                        lngNum = objPro(0).Fields("int" & VB6.Format(shtBuf + 1, "000")).Value
                        shtKind = objPro(0).Fields("sin000").Value
                        shtArr = objPro(0).Fields("sin010").Value
                        bytKub = objPro(0).Fields("tin010").Value
                        lngFie = objPro(0).Fields("int010").Value
                        lngRec = objPro(0).Fields("int011").Value
                        lngTbl = objPro(0).Fields("int012").Value

                        If shtKind = 0 Then
                            'エラー
                        Else
                            'セットしたい情報に合致しないかチェック
                            TmpData.intKind = shtKind
                            TmpData.intPage = shtArr
                            TmpData.bytKub = bytKub
                            TmpData.lngTbl = lngFie
                            TmpData.lngRec = lngRec
                            TmpData.lngFie = lngTbl
                            ' intInd is the SimplArray index and, because the arrays are parallel,
                            ' also the AllProArray index used below. A key that is not found is
                            ' passed over without writing.
                            intInd = Array.IndexOf(frm.SimplArray, TmpData)
                            If intInd = -1 Then
                                'なかった
                                '変更なし
                            Else
                                'あった
                                Select Case frm.frm.Name
                                    Case "J000F"
                                        strSQL = SQL_SELECT_FROM("t_0013") & _
                                                " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                                " AND int000 = " & frm.frm.lngUID & _
                                                " AND int001 = " & frm.frm.lngMID & _
                                                " AND int002 = " & lngNum & _
                                                " ORDER BY int003"
                                    Case "O000F"
                                        strSQL = SQL_SELECT_FROM("t_1013") & _
                                                " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                                " AND int000 = " & frm.frm.lngUID & _
                                                " AND int001 = " & lngNum & _
                                                " ORDER BY int002"
                                End Select
                                ' Optimistic locking on a dynamic cursor allows field assignment
                                ' and Update on each detail row; the header cursor stays read-only
                                ' because it is never written.
                                If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        If objRec.MoveFirst(objPro(1)) Then
                                            Do Until objPro(1).EOF
                                                ' lngIdx comes from int003 (J000F) or int002
                                                ' (O000F), the same column R010Get used to place
                                                ' each value, so every detail row gets back the slot
                                                ' it filled.
                                                lngIdx = objPro(1).Fields("int" & VB6.Format(shtBuf + 2, "000")).Value
                                                ' Slots holding Nothing, such as ones whose merged
                                                ' rows disagreed, are not written, and those rows
                                                ' keep their own values.
                                                If Not IsNothing(frm.AllProArray(intInd).AllPro(lngIdx).lngDat) Then
                                                    objPro(1).Fields("int010").Value = frm.AllProArray(intInd).AllPro(lngIdx).lngDat
                                                    ' Each row is updated on its own. When an Update
                                                    ' fails, the pending edit is cancelled before the
                                                    ' routine returns False with log code 1.
                                                    If objRec.Update(objPro(1)) Then
                                                        '問題無し
                                                    Else
                                                        Call Log(1, objRec.Exception, EventLogEntryType.Warning)
                                                        objRec.CancelUpdate(objPro(1))
                                                        Return False
                                                    End If
                                                End If
                                                objPro(1).MoveNext()
                                            Loop
                                        End If
                                    Catch ex As Exception
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        objRec.Close(objPro(1))
                                    End Try
                                Else
                                    Call Log(3, objRec.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        End If
                        objPro(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' Log codes 1 to 5 mark the failing step. Finally closes the header recordset on
                ' every exit, including the Returns inside the inner blocks.
                Call Log(4, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                objRec.Close(objPro(0))
            End Try
        Else
            Call Log(5, objRec.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Copies the caller's tab captions onto TabControl1 and fills Combo(10) with three fixed
    ''' choices. It appends rather than clears, so calling it twice on one dialog would duplicate
    ''' both the tabs and the choices.
    ''' </summary>
    Sub R010Ini(ByRef frm As R010F)
        Dim i As Object
        Dim work As TabPage                 'タブページ
        Dim c As Padding
        Dim strWork As ComboItem

        '選択コンボの中身を作る
        '画像名
        '上部タブをダミータブを除いて表示
        For i = 0 To frm.frm.TabControl2.TabPages.Count - 1
            ' TabControl1 must already hold one page: page 0 is relabeled, and each further caller
            ' page becomes a new page named Sheet1, Sheet2 and so on. i is declared as Object, so
            ' the loop counter and CStr(i) are late-bound.
            If i = 0 Then
                frm.TabControl1.TabPages(0).Text = frm.frm.TabControl2.TabPages(0).Text
            Else
                'ページを追加
                work = New TabPage
                work.Name = "Sheet" & CStr(i)
                work.Text = frm.frm.TabControl2.TabPages(i).Text
                c = New Padding(3)
                work.Padding = c
                work.UseVisualStyleBackColor = True
                frm.TabControl1.TabPages.Add(work)
            End If
        Next

        'コンボボックス作成
        '階層形式
        strWork = New ComboItem("階層形式（全部）", 0)
        ' The order of these items fixes what stored values mean. R010CmbCmb sets
        ' Combo(10).SelectedIndex straight from the value in AllPro slot 20, so values 0, 1 and 2
        ' select these three items in the order they are added.
        frm.Combo.Item(10).Items.Add(strWork)

        strWork = New ComboItem("階層形式（範囲）", 1)
        frm.Combo.Item(10).Items.Add(strWork)

        '表形式
        strWork = New ComboItem("表形式", 2)
        frm.Combo.Item(10).Items.Add(strWork)

    End Sub
    ''' <summary>
    ''' Lists in ComboBox(0) one item per distinct target on page index + 1 and records each
    ''' target's key in ComboArray. Returns False on a database error or when no item was added.
    ''' </summary>
    Function R010Swi(ByRef frm As R010F, ByRef index As Short) As Boolean
        Dim objRec As New ADODB_Processing.Recordset
        Dim bytKub As Byte
        Dim TmpData As Simpl_Parameter
        Dim shtNum As Short
        Dim shtBuf As Short
        Dim shtArr As Short
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        Dim objPro(1) As ADODB.Recordset
        Dim strSQL As String
        Dim strWork As String

        strSQL = ""
        strWork = ""
        ' ComboArray and ComboBox(0) are reset together, and each new ComboArray entry below is
        ' paired with exactly one Items.Add. R010Cmb reads ComboArray(SelectIndex + 1) for combo
        ' position SelectIndex, so the two must grow in step.
        frm.ComboArray_ReDim(0)
        frm.ComboBox(0).Items.Clear()
        frm.ComboBox(0).SelectedIndex = -1

        Select Case frm.frm.Name
            Case "J000F"
                strSQL = SQL_SELECT_FROM("t_0012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " AND int001 = " & frm.frm.lngMID & _
                        " ORDER BY int002"
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") & _
                        " WHERE tin000 = " & frm.frm.intTool + 30 & _
                        " AND int000 = " & frm.frm.lngUID & _
                        " ORDER BY int001"
        End Select
        If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If objRec.MoveFirst(objPro(0)) Then
                    Do Until objPro(0).EOF
                        ' index is zero-based while sin010 is one-based: index 0 selects rows with
                        ' sin010 = 1.
                        If objPro(0).Fields("sin010").Value = index + 1 Then
                            '対象に一致するレコード
                            shtBuf = objPro(0).Fields("sin000").Value
                            shtArr = objPro(0).Fields("sin010").Value
                            bytKub = objPro(0).Fields("tin010").Value
                            lngFie = objPro(0).Fields("int010").Value
                            lngRec = objPro(0).Fields("int011").Value
                            lngTbl = objPro(0).Fields("int012").Value

                            If shtBuf = 0 Then
                                'エラー
                            Else
                                ' The kind in sin000 picks the base label; the whole ranges 10 to
                                ' 19 and 100 to 105 share one label each.
                                Select Case shtBuf
                                    Case -1
                                        strWork = "一覧表"
                                    Case 1
                                        strWork = "表"
                                    Case 2
                                        strWork = "階層表"
                                    Case 3
                                        strWork = "文章"
                                    Case 10 To 19
                                        strWork = "目次"
                                    Case 100 To 105
                                        strWork = "工程表"
                                    Case 200
                                        strWork = "出来形管理"
                                End Select
                                'セットしたい情報に合致しないかチェック
                                Select Case shtBuf
                                    ' Kind 2 keys ignore int010 and int012: lngTbl is fixed at 50
                                    ' and lngFie at 0. Rows of this kind on the page that share
                                    ' tin010 and int011 therefore collapse into one combo item.
                                    Case 2
                                        '一診断項目
                                        TmpData.intKind = shtBuf
                                        TmpData.intPage = shtArr
                                        TmpData.bytKub = bytKub
                                        TmpData.lngTbl = 50
                                        TmpData.lngRec = lngRec
                                        TmpData.lngFie = 0
                                        If Array.IndexOf(frm.ComboArray, TmpData) = -1 Then
                                            '追加
                                            shtNum = frm.ComboArray_Count()

                                            frm.ComboArray_ReDim(shtNum)

                                            frm.ComboArray(shtNum).intKind = shtBuf
                                            frm.ComboArray(shtNum).intPage = shtArr
                                            frm.ComboArray(shtNum).bytKub = bytKub
                                            frm.ComboArray(shtNum).lngTbl = 50
                                            frm.ComboArray(shtNum).lngRec = lngRec
                                            frm.ComboArray(shtNum).lngFie = 0

                                            'captionのタイトル（一般名）
                                            strSQL = SQL_SELECT_FROM("s_0001") & _
                                                    " WHERE tin000 = " & bytKub & _
                                                    " AND int000 = " & lngFie & _
                                                    " AND int001 = " & lngRec & _
                                                    " AND int002 = -1 AND vch020 = 'caption'"
                                            ' The caption is looked up in s_0001 by the group's
                                            ' first row (tin010, int010, int011). When found, its
                                            ' vch010 is appended after an underscore to the base
                                            ' label; otherwise the base label is listed alone.
                                            If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    ' BOF and EOF both being false means at least one
                                                    ' row came back; only that row's vch010 is used.
                                                    If Not objPro(1).BOF And Not objPro(1).EOF Then
                                                        strWork = strWork & "_" & objPro(1).Fields("vch010").Value
                                                    End If
                                                Catch ex As Exception
                                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    objRec.Close(objPro(1))
                                                End Try
                                            Else
                                                Call Log(2, objRec.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            frm.ComboBox(0).Items.Add(strWork)
                                        Else
                                            'あるので、パス
                                        End If
                                    ' Every process-chart kind from 100 to 105 collapses to one
                                    ' key with intKind 100 and zeroed fields, so a single item
                                    ' stands for the whole chart on the page and no caption is
                                    ' looked up.
                                    Case 100 To 105
                                        '工程表
                                        TmpData.intKind = 100
                                        TmpData.intPage = shtArr
                                        TmpData.bytKub = 0
                                        TmpData.lngTbl = 0
                                        TmpData.lngRec = 0
                                        TmpData.lngFie = 0
                                        If Array.IndexOf(frm.ComboArray, TmpData) = -1 Then
                                            '追加
                                            shtNum = frm.ComboArray_Count()

                                            frm.ComboArray_ReDim(shtNum)

                                            frm.ComboArray(shtNum).intKind = 100
                                            frm.ComboArray(shtNum).intPage = shtArr
                                            frm.ComboArray(shtNum).bytKub = 0
                                            frm.ComboArray(shtNum).lngTbl = 0
                                            frm.ComboArray(shtNum).lngRec = 0
                                            frm.ComboArray(shtNum).lngFie = 0

                                            frm.ComboBox(0).Items.Add(strWork)
                                        Else
                                            'あるので、パス
                                        End If
                                    ' Other kinds key on kind, page, tin010, int010 and int011
                                    ' with lngFie 0, so rows that differ only in int012 share one
                                    ' item.
                                    Case Else
                                        '工程表以外
                                        TmpData.intKind = shtBuf
                                        TmpData.intPage = shtArr
                                        TmpData.bytKub = bytKub
                                        TmpData.lngTbl = lngFie
                                        TmpData.lngRec = lngRec
                                        TmpData.lngFie = 0
                                        If Array.IndexOf(frm.ComboArray, TmpData) = -1 Then
                                            'なかったので追加
                                            shtNum = frm.ComboArray_Count()

                                            frm.ComboArray_ReDim(shtNum)

                                            frm.ComboArray(shtNum).intKind = shtBuf
                                            frm.ComboArray(shtNum).intPage = shtArr
                                            frm.ComboArray(shtNum).bytKub = bytKub
                                            frm.ComboArray(shtNum).lngTbl = lngFie
                                            frm.ComboArray(shtNum).lngRec = lngRec
                                            frm.ComboArray(shtNum).lngFie = 0

                                            'captionのタイトル（一般名）
                                            strSQL = SQL_SELECT_FROM("s_0001") & _
                                                    " WHERE tin000 = " & bytKub & _
                                                    " AND int000 = " & lngFie & _
                                                    " AND int001 = " & lngRec & _
                                                    " AND int002 = -1 AND vch020 = 'caption'"
                                            If objRec.Open(My.Settings.ADODB_ConnectionClass, objPro(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    If Not objPro(1).BOF And Not objPro(1).EOF Then
                                                        strWork = strWork & "_" & objPro(1).Fields("vch010").Value
                                                    End If
                                                Catch ex As Exception
                                                    Call Log(3, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    objRec.Close(objPro(1))
                                                End Try
                                            Else
                                                Call Log(4, objRec.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            frm.ComboBox(0).Items.Add(strWork)
                                        Else
                                            'あるので、パス
                                        End If
                                End Select

                            End If
                        End If
                        objPro(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                objRec.Close(objPro(0))
            End Try
        Else
            Call Log(6, objRec.Exception, EventLogEntryType.Warning)
            Return False
        End If

        'コンボボックスが１つでもある時
        If frm.ComboBox(0).Items.Count > 0 Then
            'コンボボックスには最初の要素を表示
            frm.ComboBox(0).SelectedIndex = 0
        Else
            ' An empty list returns False, which R010Sho reports as a template with nothing to
            ' set. When items exist, setting SelectedIndex to 0 changes it from -1 and so raises
            ' the combo's SelectedIndexChanged event.
            Return False
        End If

        Return True

    End Function
    '*****************************************************************
    '機能：一括設定する項目を選択するコンボボックスを作る
    '作成：2007/08/25-2007/
    '引数：selectindex……一括設定する項目（離れ離れの画像を一つの項目として扱う）のインデックス
    '           なんと、ここは０スタート（T.T）
    '戻値：
    '備考：目次のような扱いが微妙な項目も含む
    '*****************************************************************
    Sub R010Cmb(ByRef frm As R010F, ByRef SelectIndex As Short)
        ' These nine flags are reset for each SimplArray entry and decide which control groups
        ' that entry feeds; strLabel gathers the tab captions of the groups seen across all
        ' entries.
        Dim intPag1 As Boolean
        Dim intPag2 As Boolean
        Dim intPag3 As Boolean
        Dim intPag4 As Boolean
        Dim blnList As Boolean
        Dim blnBar As Boolean
        Dim blnBarKind As Boolean
        Dim blnCalendar As Boolean
        Dim blnOther As Boolean
        Dim Select1 As Simpl_Parameter

        Dim i As Short
        Dim sng1 As Short
        Dim sng2 As Short
        Dim sng3 As Short

        Dim Select2 As Simpl_Parameter
        Dim objText As ListViewItem

        Dim strLabel(3) As String
        '表をはめ込むコントロール
        Dim myTab As TabPage                 'タブページ

        Dim frmCmb As ListView

        Dim strBuf As String
        strBuf = ""

        '初期設定
        frm.Panel1.Parent = frm
        ' Panels are first moved back onto the dialog and undocked, so they stay attached to it
        ' while TabControl2's pages are cleared. The tab loop at the end moves each panel into a
        ' new page only if its group is used.
        frm.Panel1.Dock = DockStyle.None
        frm.Panel2.Parent = frm
        frm.Panel2.Dock = DockStyle.None
        frm.Panel3.Parent = frm
        frm.Panel3.Dock = DockStyle.None
        frm.Panel4.Parent = frm
        frm.Panel4.Dock = DockStyle.None

        'タブページをクリア
        frm.TabControl2.TabPages.Clear()

        ' Selection is applied to the caller's ListView(0), not to this dialog, so the rows
        ' matching the chosen target are highlighted on the calling form.
        frmCmb = frm.frm.ListView(0)

        ' blnShown stays False for the whole rebuild and becomes True only at the end, including
        ' on the intKind 0 path.
        frm.blnShown = False

        ' Combo position SelectIndex maps to ComboArray(SelectIndex + 1), because R010Swi fills
        ' the two in step.
        Select1 = frm.ComboArray(SelectIndex + 1)
        ' An intKind of 0 is an empty key: the dialog beeps, resets the combo to item 0 and skips
        ' every control update. strLabel then stays empty, so no tabs are added.
        If Select1.intKind = 0 Then
            'エラー
            Beep()
            frm.ComboBox(0).SelectedIndex = 0
        Else
            Select Case Select1.intKind
                Case 2
                    '一診断項目
                    For Each objText In frmCmb.Items
                        ' The text of SubItems(2) up to its first underscore goes to Kind_Put and
                        ' is compared with the target kind. The text of SubItems(1) up to its
                        ' first underscore is compared with the page; for example, "3_x" yields
                        ' "3", which is checked against intPage.
                        If objText.SubItems(2).Text.IndexOf("_") > -1 Then
                            strBuf = objText.SubItems(2).Text.Substring(0, objText.SubItems(2).Text.IndexOf("_"))
                        Else
                            strBuf = objText.SubItems(2).Text
                        End If
                        Select Case Kind_Put(strBuf)
                            ' For kind 2 the test of lngTbl against 50 holds because of how
                            ' ComboArray was built, so the match rests on kind, page, SubItems(11)
                            ' and SubItems(13); SubItems(12) is ignored.
                            Case 2
                                '診断項目
                                If Select1.intKind.ToString = Kind_Put(strBuf).ToString And _
                                    Select1.intPage.ToString = Left(objText.SubItems(1).Text, InStr(objText.SubItems(1).Text, "_") - 1) And _
                                    Select1.bytKub.ToString = objText.SubItems(11).Text And _
                                    Select1.lngTbl.ToString = CStr(50) And _
                                    Select1.lngRec.ToString = objText.SubItems(13).Text Then

                                    objText.Selected = True
                                Else
                                    objText.Selected = False
                                End If
                            Case Else
                                'その他項目
                                objText.Selected = False
                        End Select
                    Next

                Case 100 To 105
                    '工程表
                    For Each objText In frmCmb.Items
                        If objText.SubItems(2).Text.IndexOf("_") > -1 Then
                            strBuf = objText.SubItems(2).Text.Substring(0, objText.SubItems(2).Text.IndexOf("_"))
                        Else
                            strBuf = objText.SubItems(2).Text
                        End If
                        Select Case Kind_Put(strBuf)
                            Case 100 To 105
                                ' For process-chart targets only the page decides, since
                                ' ComboArray holds intKind 100 and zeros elsewhere; each list row
                                ' whose kind falls in 100 to 105 on that page is selected.
                                If Select1.intKind.ToString = CStr(100) And _
                                    Select1.intPage.ToString = Left(objText.SubItems(1).Text, InStr(objText.SubItems(1).Text, "_") - 1) And _
                                    Select1.bytKub.ToString = CStr(0) And _
                                    Select1.lngTbl.ToString = CStr(0) And _
                                    Select1.lngRec.ToString = CStr(0) Then

                                    objText.Selected = True
                                Else
                                    objText.Selected = False
                                End If
                            Case Else
                                objText.Selected = False
                        End Select
                    Next
                Case Else
                    For Each objText In frmCmb.Items
                        If objText.SubItems(2).Text.IndexOf("_") > -1 Then
                            strBuf = objText.SubItems(2).Text.Substring(0, objText.SubItems(2).Text.IndexOf("_"))
                        Else
                            strBuf = objText.SubItems(2).Text
                        End If
                        ' Other kinds must match all five fields, with lngTbl compared to
                        ' SubItems(12); every field is compared as a string.
                        If Select1.intKind.ToString = Kind_Put(strBuf).ToString And _
                            Select1.intPage.ToString = Left(objText.SubItems(1).Text, InStr(objText.SubItems(1).Text, "_") - 1) And _
                            Select1.bytKub.ToString = objText.SubItems(11).Text And _
                            Select1.lngTbl.ToString = objText.SubItems(12).Text And _
                            Select1.lngRec.ToString = objText.SubItems(13).Text Then

                            objText.Selected = True
                        Else
                            objText.Selected = False
                        End If
                    Next
            End Select

            '一括設定コンボの表示をオフ
            frm.Command_Renamed(2).Visible = False
            ' Command_Renamed(2) to (5) are hidden on every rebuild; no routine in this module
            ' shows them again.
            frm.Command_Renamed(3).Visible = False
            frm.Command_Renamed(4).Visible = False
            frm.Command_Renamed(5).Visible = False

            ' These arrays are indexed by control number, and numbers up to 105 are used. CmbV and
            ' NumV start at 0 and become -1 once the first contributing entry has filled a
            ' control. CmbF and NumF become -1 once a later entry disagrees or lacks a value,
            ' after which further entries leave that control alone.
            Dim CmbV(199) As Short
            Dim NumV(199) As Short
            Dim CmbF(199) As Short
            Dim NumF(199) As Short

            '全部のテンプレートファイルを探す
            For i = 1 To frm.SimplArray_Count - 1
                ' The loop starts at 1, so slot 0 of SimplArray is skipped. i serves as both the
                ' SimplArray index and the AllProArray index passed to the helpers.
                Select2 = frm.SimplArray(i)

                'ボタンの表示をオフ
                intPag1 = False
                intPag2 = False
                intPag3 = False
                intPag4 = False
                blnList = False
                blnBar = False
                blnBarKind = False
                blnCalendar = False
                blnOther = False

                ' Only the page, plus the kind for most targets, is compared here, so every entry
                ' of the chosen kind on the same page feeds the same controls; this is how several
                ' separate items are set in one pass.
                If Select1.intPage = Select2.intPage Then
                    '同じ頁
                    Select Case Select1.intKind
                        Case -1  '一覧表
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                            End If
                        Case 1  '表
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                            End If
                        Case 2  '階層表
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                                intPag2 = True
                            End If
                        Case 3  '文章
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                            End If
                        Case 10 To 19   '目次
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                            End If
                        Case 100 To 105 '工程表
                            ' For process-chart targets, the kind of each entry on the page picks
                            ' the groups. Kind 100 splits further on lngTbl (filled from int010 by
                            ' R010Get), kind 102 splits on lngFie (from int012), and kinds 101,
                            ' 103, 104 and 105 set fixed groups.
                            Select Case Select2.intKind
                                Case 100   '大分類ヘッダ
                                    Select Case Select2.lngTbl
                                        Case 104
                                            intPag1 = True
                                        Case 105
                                            intPag3 = True
                                            intPag4 = True
                                        Case Else
                                            intPag1 = True
                                            intPag3 = True
                                    End Select
                                Case 101    '工事項目
                                    intPag4 = True
                                Case 102    '目盛
                                    intPag1 = True

                                    Select Case Select2.lngFie
                                        Case -2  '他のページから設定
                                            blnOther = True
                                        Case -1  '一覧設定
                                            blnList = True
                                    End Select
                                Case 103    '工程バー
                                    intPag1 = True
                                    blnBar = True
                                Case 104    'バーの種類
                                    intPag1 = True
                                    blnBarKind = True
                                Case 105    '暦
                                    intPag4 = True
                                    blnCalendar = True
                            End Select
                        Case 200 'トンネル外空変位
                            If Select1.intKind = Select2.intKind Then
                                intPag1 = True
                            End If
                    End Select


                    ' Each call pairs a control number (sng1) with an AllPro slot (sng2); in this
                    ' group they are equal, so controls 1 to 5 read slots 1 to 5.
                    If intPag1 Then
                        strLabel(0) = "表"
                        sng1 = 1
                        'ラベル番号
                        sng2 = 1
                        '文節の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        For sng3 = 1 To 4
                            ' Choose picks by sng3 counting from 1 and returns an Object that is
                            ' converted to Short; sng3 from 1 to 4 gives 2, 3, 4 and 5.
                            sng1 = Choose(sng3, 2, 3, 4, 5)
                            'ラベル番号
                            sng2 = Choose(sng3, 2, 3, 4, 5)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    ' The hierarchy group reads slots 20 to 25 into controls 10 to 15, so here the
                    ' control number and the slot differ by 10.
                    If intPag2 Then
                        strLabel(1) = "階層表"
                        For sng3 = 1 To 2
                            sng1 = Choose(sng3, 10, 11)
                            'ラベル番号
                            sng2 = Choose(sng3, 20, 21)
                            '本体１の配置
                            Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))
                        Next

                        For sng3 = 1 To 4
                            sng1 = Choose(sng3, 12, 13, 14, 15)
                            'ラベル番号
                            sng2 = Choose(sng3, 22, 23, 24, 25)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    If intPag3 Then
                        strLabel(2) = "工程表"
                        For sng3 = 1 To 2
                            sng1 = Choose(sng3, 7, 8)
                            'ラベル番号
                            sng2 = Choose(sng3, 7, 8)
                            '本体１の配置
                            Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))
                        Next

                        ' Combo 101 and number 105 read the slots with their own numbers.
                        sng1 = 101
                        'ラベル番号
                        sng2 = 101
                        '本体１の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        sng1 = 105
                        'ラベル番号
                        sng2 = 105
                        Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                    End If

                    If intPag4 Then
                        strLabel(3) = "月"
                        ' Here combo 31 reads slot 1 and numbers 32 to 34 read slots 2 to 4. The
                        ' list, bar and bar-kind groups below point the same three numbers at
                        ' slots 9 to 11, and blnOther points them at 11 to 13, so an entry's kind
                        ' decides which stored values these controls show.
                        sng1 = 31
                        'ラベル番号
                        sng2 = 1
                        '本体１の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        For sng3 = 1 To 3
                            sng1 = Choose(sng3, 32, 33, 34)
                            'ラベル番号
                            sng2 = Choose(sng3, 2, 3, 4)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    ' One entry may set several flags, and several entries may reach the same
                    ' control. The state arrays keep the first value shown and blank it on a
                    ' conflict, whichever group made the call.
                    If blnList Then
                        strLabel(2) = "工程表"
                        sng1 = 7
                        'ラベル番号
                        sng2 = 7
                        '本体１の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        sng1 = 101
                        'ラベル番号
                        sng2 = 101
                        '本体１の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        sng1 = 105
                        'ラベル番号
                        sng2 = 105
                        Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        strLabel(3) = "月"

                        For sng3 = 1 To 3
                            sng1 = Choose(sng3, 32, 33, 34)
                            'ラベル番号
                            sng2 = Choose(sng3, 9, 10, 11)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    If blnBar Then
                        strLabel(2) = "工程表"
                        For sng3 = 1 To 2
                            sng1 = Choose(sng3, 7, 8)
                            'ラベル番号
                            sng2 = Choose(sng3, 7, 8)
                            '本体１の配置
                            Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))
                        Next

                        sng1 = 101
                        'ラベル番号
                        sng2 = 101
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        sng1 = 105
                        'ラベル番号
                        sng2 = 105
                        Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        strLabel(3) = "月"

                        For sng3 = 1 To 3
                            sng1 = Choose(sng3, 32, 33, 34)
                            'ラベル番号
                            sng2 = Choose(sng3, 9, 10, 11)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    ' Bar-kind entries fill combos 101 and 8 and number 105, but not combo 7.
                    If blnBarKind Then
                        strLabel(2) = "工程表"
                        sng1 = 101
                        'ラベル番号
                        sng2 = 101
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))

                        sng1 = 105
                        'ラベル番号
                        sng2 = 105
                        '本体１の配置
                        Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))

                        sng1 = 8
                        'ラベル番号
                        sng2 = 8
                        '本体１の配置
                        Call R010CmbCmb(frm, i, sng1, sng2, CmbV(sng1), CmbF(sng1))
                        strLabel(3) = "月"

                        For sng3 = 1 To 3
                            sng1 = Choose(sng3, 32, 33, 34)
                            'ラベル番号
                            sng2 = Choose(sng3, 9, 10, 11)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                    ' Calendar entries feed only number 104, from slot 104.
                    If blnCalendar Then
                        strLabel(2) = "工程表"
                        sng1 = 104
                        'ラベル番号
                        sng2 = 104
                        '本体１の配置
                        Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                    End If

                    ' The other-page setting reads slots 11 to 13 into numbers 32 to 34 and adds
                    ' only the month tab.
                    If blnOther Then
                        strLabel(3) = "月"
                        For sng3 = 1 To 3
                            sng1 = Choose(sng3, 32, 33, 34)
                            'ラベル番号
                            sng2 = Choose(sng3, 11, 12, 13)
                            '本体１の配置
                            Call R010CmbNum(frm, i, sng1, sng2, NumV(sng1), NumF(sng1))
                        Next
                    End If

                End If
            Next i

            ' Visibility is applied only after every entry is processed. A Short of -1 converts to
            ' True and 0 to False, so a control shows only if some entry had a slot for it.
            sng1 = 1

            'コンボボックスの表示をオン
            frm.Combo.Item(sng1).Visible = CmbV(sng1)

            For sng3 = 1 To 4
                sng1 = Choose(sng3, 2, 3, 4, 5)

                'ラベル
                Select Case sng1
                    Case 2
                        frm._ImNumber_2.Visible = NumV(sng1)
                        frm.CheckBox2.Visible = NumV(sng1)
                    Case 3
                        frm._ImNumber_3.Visible = NumV(sng1)
                        frm.CheckBox3.Visible = NumV(sng1)
                    Case 4
                        frm._ImNumber_4.Visible = NumV(sng1)
                        frm.CheckBox4.Visible = NumV(sng1)
                    Case 5
                        frm._ImNumber_5.Visible = NumV(sng1)
                        frm.CheckBox5.Visible = NumV(sng1)
                End Select
                ' Label.Item uses the same numbering as the combos and number boxes, so each label
                ' follows its control.
                frm.Label.Item(sng1).Visible = NumV(sng1)
            Next

            For sng3 = 1 To 2
                sng1 = Choose(sng3, 10, 11)

                'コンボボックスの表示をオン
                frm.Combo.Item(sng1).Visible = CmbV(sng1)

                'ラベル
                frm.Label.Item(sng1).Visible = CmbV(sng1)
            Next

            For sng3 = 1 To 4
                sng1 = Choose(sng3, 12, 13, 14, 15)

                'ラベル
                Select Case sng1
                    Case 12
                        frm._ImNumber_12.Visible = NumV(sng1)
                        frm.CheckBox12.Visible = NumV(sng1)
                    Case 13
                        frm._ImNumber_13.Visible = NumV(sng1)
                        frm.CheckBox13.Visible = NumV(sng1)
                    Case 14
                        frm._ImNumber_14.Visible = NumV(sng1)
                        frm.CheckBox14.Visible = NumV(sng1)
                    Case 15
                        frm._ImNumber_15.Visible = NumV(sng1)
                        frm.CheckBox15.Visible = NumV(sng1)
                End Select
                frm.Label.Item(sng1).Visible = NumV(sng1)
            Next

            For sng3 = 1 To 2
                sng1 = Choose(sng3, 7, 8)
                'コンボボックスの表示をオン
                frm.Combo.Item(sng1).Visible = CmbV(sng1)

                'ラベル
                frm.Label.Item(sng1).Visible = CmbV(sng1)
            Next

            'コンボボックスの表示をオン
            sng1 = 101
            frm.Combo.Item(sng1).Visible = CmbV(sng1)

            'ラベル
            frm.Label.Item(sng1).Visible = CmbV(sng1)

            ' Numbers 104 and 105 are handled by fixed statements instead of a loop, but follow
            ' the same visibility rule.
            sng1 = 104
            frm._ImNumber_104.Visible = NumV(sng1)
            frm.CheckBox104.Visible = NumV(sng1)

            'ラベル
            frm.Label.Item(sng1).Visible = NumV(sng1)

            sng1 = 105
            frm._ImNumber_105.Visible = NumV(sng1)
            frm.CheckBox105.Visible = NumV(sng1)

            'ラベル
            frm.Label.Item(sng1).Visible = NumV(sng1)

            'コンボボックスの表示をオン
            sng1 = 31
            frm.Combo.Item(sng1).Visible = CmbV(sng1)

            'ラベル
            frm.Label.Item(sng1).Visible = CmbV(sng1)

            For sng3 = 1 To 3
                sng1 = Choose(sng3, 32, 33, 34)

                'ラベル
                Select Case sng1
                    Case 32
                        frm._ImNumber_32.Visible = NumV(sng1)
                        frm.CheckBox32.Visible = NumV(sng1)
                    Case 33
                        frm._ImNumber_33.Visible = NumV(sng1)
                        frm.CheckBox33.Visible = NumV(sng1)
                    Case 34
                        frm._ImNumber_34.Visible = NumV(sng1)
                        frm.CheckBox34.Visible = NumV(sng1)
                End Select
                frm.Label.Item(sng1).Visible = NumV(sng1)
            Next
        End If
        ' Tabs are added in label order 0 to 3 and only for groups that were used; under VB string
        ' comparison, an empty string also counts as Nothing here. Panel1 to Panel4 move into the
        ' pages for table, hierarchy table, process chart and month, in that order.
        For i = 0 To 3
            If strLabel(i) = Nothing Then
            Else
                'ダミーページを新規に追加
                myTab = New TabPage
                myTab.Name = "Page" & CStr(i)
                myTab.Text = strLabel(i)
                Dim c As Padding
                c = New Padding(3)
                myTab.Padding = c
                myTab.UseVisualStyleBackColor = True

                frm.TabControl2.TabPages.Add(myTab)
                Select Case i
                    Case 0
                        frm.Panel1.Parent = myTab
                        frm.Panel1.Dock = DockStyle.Fill
                    Case 1
                        frm.Panel2.Parent = myTab
                        frm.Panel2.Dock = DockStyle.Fill
                    Case 2
                        frm.Panel3.Parent = myTab
                        frm.Panel3.Dock = DockStyle.Fill
                    Case 3
                        frm.Panel4.Parent = myTab
                        frm.Panel4.Dock = DockStyle.Fill
                End Select
            End If
        Next

        frm.blnShown = True

    End Sub

    ''' <summary>
    ''' Shows AllPro slot int2 of entry int0 in Combo(int1). intNew and intUpd are the caller's
    ''' per-control state, kept across entries through ByRef.
    ''' </summary>
    Function R010CmbCmb(ByRef frm As R010F, ByRef int0 As Short, ByRef int1 As Short, ByRef int2 As Short, ByRef intNew As Short, ByRef intUpd As Short) As Boolean

        ' An entry whose AllPro has no slot int2 leaves both the control and its state untouched.
        ' Example: an AllPro that reaches only index 5 skips a request for slot 20.
        If frm.AllProArray_AllPro_Count(int0) - 1 >= int2 Then
            Dim num1 As Integer

            ' On the first visit the stored value becomes the SelectedIndex directly, so 2 selects
            ' the third item and Nothing clears the selection; intNew then marks the control as
            ' filled.
            If intNew = 0 Then
                'ラベルの初期設定
                '一括設定のデータをラベルに表示
                If IsNothing(frm.AllProArray(int0).AllPro(int2).lngDat) Then
                    '初めから値はない
                    frm.Combo.Item(int1).SelectedIndex = -1
                Else
                    num1 = frm.AllProArray(int0).AllPro(int2).lngDat
                    frm.Combo.Item(int1).SelectedIndex = num1
                End If
                intNew = -1
            Else
                ' Once intUpd is -1, the control is settled as blank or mixed, and later entries
                ' do not change it.
                If intUpd = -1 Then
                    'まだ、一括設定をしていない場合
                    '一括設定済みでも、変化がない場合
                Else
                    ' Later visits compare against what is shown, and a missing value or a
                    ' different index clears the selection and sets intUpd. Example: entries
                    ' holding 2, 2, 5 end blank, while 2, 2, 2 stay on index 2.
                    If IsNothing(frm.AllProArray(int0).AllPro(int2).lngDat) Then
                        '初めから値はない
                        frm.Combo.Item(int1).SelectedIndex = -1
                        intUpd = -1
                    Else
                        num1 = frm.AllProArray(int0).AllPro(int2).lngDat
                        If frm.Combo.Item(int1).SelectedIndex <> num1 Then
                            '違う
                            frm.Combo.Item(int1).SelectedIndex = -1
                            intUpd = -1
                        End If
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Follows the same state rules as R010CmbCmb, applied to the number box _ImNumber_n and
    ''' CheckBox n for control number int1; the check box is ticked only while every entry seen
    ''' holds the same value.
    ''' </summary>
    Function R010CmbNum(ByRef frm As R010F, ByRef int0 As Short, ByRef int1 As Short, ByRef int2 As Short, ByRef intNew As Short, ByRef intUpd As Short) As Boolean

        ' Control numbers other than 2 to 5, 12 to 15, 32 to 34, 104 and 105 match no case, yet
        ' intNew is still set to -1 on a first visit.
        If frm.AllProArray_AllPro_Count(int0) - 1 >= int2 Then
            Dim num1 As Integer

            If intNew = 0 Then
                'ラベルの初期設定
                '一括設定のデータをラベルに表示
                If IsNothing(frm.AllProArray(int0).AllPro(int2).lngDat) Then
                    '初めから値はない
                    Select Case int1
                        ' A missing value only unchecks the box; the number box keeps whatever it
                        ' showed before.
                        Case 2
                            frm.CheckBox2.Checked = False
                        Case 3
                            frm.CheckBox3.Checked = False
                        Case 4
                            frm.CheckBox4.Checked = False
                        Case 5
                            frm.CheckBox5.Checked = False
                        Case 12
                            frm.CheckBox12.Checked = False
                        Case 13
                            frm.CheckBox13.Checked = False
                        Case 14
                            frm.CheckBox14.Checked = False
                        Case 15
                            frm.CheckBox15.Checked = False
                        Case 32
                            frm.CheckBox32.Checked = False
                        Case 33
                            frm.CheckBox33.Checked = False
                        Case 34
                            frm.CheckBox34.Checked = False
                        Case 104
                            frm.CheckBox104.Checked = False
                        Case 105
                            frm.CheckBox105.Checked = False
                    End Select
                Else
                    '初期設定から値がある場合……
                    num1 = frm.AllProArray(int0).AllPro(int2).lngDat
                    Select Case int1
                        Case 2
                            ' The value is written to the number box before its check box is
                            ' ticked.
                            frm._ImNumber_2.Value = num1
                            frm.CheckBox2.Checked = True
                        Case 3
                            frm._ImNumber_3.Value = num1
                            frm.CheckBox3.Checked = True
                        Case 4
                            frm._ImNumber_4.Value = num1
                            frm.CheckBox4.Checked = True
                        Case 5
                            frm._ImNumber_5.Value = num1
                            frm.CheckBox5.Checked = True
                        Case 12
                            frm._ImNumber_12.Value = num1
                            frm.CheckBox12.Checked = True
                        Case 13
                            frm._ImNumber_13.Value = num1
                            frm.CheckBox13.Checked = True
                        Case 14
                            frm._ImNumber_14.Value = num1
                            frm.CheckBox14.Checked = True
                        Case 15
                            frm._ImNumber_15.Value = num1
                            frm.CheckBox15.Checked = True
                        Case 32
                            frm._ImNumber_32.Value = num1
                            frm.CheckBox32.Checked = True
                        Case 33
                            frm._ImNumber_33.Value = num1
                            frm.CheckBox33.Checked = True
                        Case 34
                            frm._ImNumber_34.Value = num1
                            frm.CheckBox34.Checked = True
                        Case 104
                            frm._ImNumber_104.Value = num1
                            frm.CheckBox104.Checked = True
                        Case 105
                            frm._ImNumber_105.Value = num1
                            frm.CheckBox105.Checked = True
                    End Select
                End If
                intNew = -1
            Else
                ' Once intUpd is -1, this control is settled and later entries are ignored.
                If intUpd = -1 Then
                    'まだ、一括設定をしていない場合
                    '一括設定済みでも、変化がない場合
                Else
                    ' A later entry with no value unchecks the box and settles the control.
                    If IsNothing(frm.AllProArray(int0).AllPro(int2).lngDat) Then
                        '初めから値はない
                        Select Case int1
                            Case 2
                                frm.CheckBox2.Checked = False
                            Case 3
                                frm.CheckBox3.Checked = False
                            Case 4
                                frm.CheckBox4.Checked = False
                            Case 5
                                frm.CheckBox5.Checked = False
                            Case 12
                                frm.CheckBox12.Checked = False
                            Case 13
                                frm.CheckBox13.Checked = False
                            Case 14
                                frm.CheckBox14.Checked = False
                            Case 15
                                frm.CheckBox15.Checked = False
                            Case 32
                                frm.CheckBox32.Checked = False
                            Case 33
                                frm.CheckBox33.Checked = False
                            Case 34
                                frm.CheckBox34.Checked = False
                            Case 104
                                frm.CheckBox104.Checked = False
                            Case 105
                                frm.CheckBox105.Checked = False
                        End Select
                        intUpd = -1
                    Else
                        num1 = frm.AllProArray(int0).AllPro(int2).lngDat
                        Select Case int1
                            Case 2
                                ' On a mismatch only the check box is cleared, and the number box
                                ' keeps the first entry's value. Example: entries with 10 and then
                                ' 12 leave 10 shown and unchecked.
                                If frm._ImNumber_2.Value <> num1 Then
                                    frm.CheckBox2.Checked = False
                                    intUpd = -1
                                End If
                            Case 3
                                If frm._ImNumber_3.Value <> num1 Then
                                    frm.CheckBox3.Checked = False
                                    intUpd = -1
                                End If
                            Case 4
                                If frm._ImNumber_4.Value <> num1 Then
                                    frm.CheckBox4.Checked = False
                                    intUpd = -1
                                End If
                            Case 5
                                If frm._ImNumber_5.Value <> num1 Then
                                    frm.CheckBox5.Checked = False
                                    intUpd = -1
                                End If
                            Case 12
                                If frm._ImNumber_12.Value <> num1 Then
                                    frm.CheckBox12.Checked = False
                                    intUpd = -1
                                End If
                            Case 13
                                If frm._ImNumber_13.Value <> num1 Then
                                    frm.CheckBox13.Checked = False
                                    intUpd = -1
                                End If
                            Case 14
                                If frm._ImNumber_14.Value <> num1 Then
                                    frm.CheckBox14.Checked = False
                                    intUpd = -1
                                End If
                            Case 15
                                If frm._ImNumber_15.Value <> num1 Then
                                    frm.CheckBox15.Checked = False
                                    intUpd = -1
                                End If
                            Case 32
                                If frm._ImNumber_32.Value <> num1 Then
                                    frm.CheckBox32.Checked = False
                                    intUpd = -1
                                End If
                            Case 33
                                If frm._ImNumber_33.Value <> num1 Then
                                    frm.CheckBox33.Checked = False
                                    intUpd = -1
                                End If
                            Case 34
                                If frm._ImNumber_34.Value <> num1 Then
                                    frm.CheckBox34.Checked = False
                                    intUpd = -1
                                End If
                            Case 104
                                If frm._ImNumber_104.Value <> num1 Then
                                    frm.CheckBox104.Checked = False
                                    intUpd = -1
                                End If
                            Case 105
                                If frm._ImNumber_105.Value <> num1 Then
                                    frm.CheckBox105.Checked = False
                                    intUpd = -1
                                End If
                        End Select
                    End If
                End If
            End If
        End If

    End Function

End Module
