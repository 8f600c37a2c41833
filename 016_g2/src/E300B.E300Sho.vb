' Opens the table input-editing form for the items selected in the list view of the caller's
' current tab. E300Sho resets the form's tab, control and grid arrays, then gets each item's data
' in one of two ways depending on intMode: modes 0 and 1 check each item's t_0010 row and load its
' data through E300Get, while modes 2 and 3 build it with E900GetTmp. A further pass over the same
' selection builds screen tabs and grids from each template row, then E900Tmp runs once and an
' E900F window is opened. E300Get reads t_0011, loads item data and writes the stored template
' binary to a temporary .xls file whose name it stores on the form. Within E300Sho, any failing
' step ends the current loop and skips all later stages.
Partial Module E300B
    ''' <summary>
    ''' Returns True only when every stage has succeeded and E900F has been shown. Otherwise it
    ''' closes E300F and returns the Boolean default, False. With no list item selected, blnADO
    ''' keeps its initial False and the form is closed.
    ''' </summary>
    Public Function E300Sho(ByRef E300F As E300F, ByRef frm As E000F, ByRef intMode As Short) As Boolean
        Dim rtn As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim blnADO As Boolean
        Dim intTree As Short
        Dim intTab As Short
        Dim intPage As Short
        Dim intRow As Short
        Dim intCol As Short
        Dim bytTyp010 As Byte
        Dim lngCode010 As Integer
        Dim lngUid011 As Integer
        Dim strCap As String
        Dim strException As String = ""
        Dim strFile As String
        Dim strNam As String
        Dim strSQL As String
        Dim objUser(1) As ADODB.Recordset
        Dim itmLvw As ListViewItem
        Dim lvw As ListView
        Dim spl As SplitContainer
        Dim E900F As E900F

        PBar(-1, 4, "表 入力編集 読込中")
        PBar(4)
        ' The form is shown, with N100F as owner, before its tabs and grids exist, so the later
        ' steps fill a form that is already visible.
        E300F.Show(N100F)
        E300F.Icon = My.Resources.ico1001
        Font_Size(E300F)
        PBar(4)
        ' These copies of the caller's values are what the SQL filters below and E300Get read back
        ' from E300F.
        E300F.frm = frm
        E300F.intTool = frm.intTool
        E300F.intMode = intMode
        E300F.lngUID = frm.lngUID
        E300F.intTyp = 1

        PBar(4)
        '抽出したファイルを定義
        strNam = ""

        '使用中のテンプレートを初期化
        E300F.TabPageArray_ReDim(0)
        '使用中の項目を初期化
        E300F.ControlArray_ReDim(0)
        '使用中の表を初期化
        E300F.GridArray_ReDim(0, 0)

        '選択中のタブインデックスを取得
        intTab = frm.VSIT(0).SelectedIndex
        '分割画面を定義
        spl = frm.TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString)
        '選択中のリストビューを定義
        lvw = spl.Panel2.Controls("ListView" & intTab.ToString)

        ' Any intMode other than 0 to 3 leaves blnADO False, so the form is closed.
        Select Case intMode
            Case 0, 1
                ' ReDim (0) leaves one element at index 0, not an empty array.
                ReDim LoadArray(0)
                For Each itmLvw In lvw.Items
                    If itmLvw.Selected = True Then
                        ' blnADO is reset for each selected item, and every failure exits the loop
                        ' at once, so after the loop it is True only if all selected items passed.
                        blnADO = False
                        '選択中のリストビューのコードを取得
                        E300F.lngMID = Mid(itmLvw.Name, 2)
                        ' The offset 10 separates these rows from the ones read with offset 20 in
                        ' the template pass below. With intTool 3, tin000 must be 13 here and 23
                        ' there.
                        strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & E300F.intTool + 10 & " AND int000 = " & E300F.lngUID & " AND int001 = " & E300F.lngMID
                        If rtn.Open(My.Settings.ADODB_ConnectionClass, objUser(0), strSQL) = True Then
                            Try
                                '全件読込するまで繰返し
                                If objUser(0).BOF = False And objUser(0).EOF = False Then
                                    'テンプレート形式情報を取得
                                    bytTyp010 = objUser(0).Fields("tin010").Value
                                    ' Only the first matching row is read; any further rows are
                                    ' ignored.
                                    lngCode010 = objUser(0).Fields("int010").Value
                                    lngUid011 = objUser(0).Fields("int011").Value

                                    '該当データを確認
                                    If Check_Temp(bytTyp010, lngCode010, lngUid011) = True Then

                                        '入力用データを読込中に削除し、最新データを参照させる
                                        If E000DelDat(E300F, 10, 20) = True Then
                                            '読込完了フラグを設定
                                            blnADO = True
                                        Else
                                            MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Exit For
                                        End If

                                    Else
                                        MessageBox.Show("このテンプレートの使用権限がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If

                                Else
                                    'データを読込
                                    '全件読込
                                    Exit For
                                End If
                            Catch ex As Exception
                                ' Exceptions in this pass are logged only, with no message to the
                                ' user.
                                Log(1, ex.Message, EventLogEntryType.Error)
                                Exit For
                            Finally
                                ' Finally also closes the recordset on the Exit For branches
                                ' inside the Try.
                                rtn.Close(objUser(0))
                            End Try
                        Else
                            ' A failed open is logged with the wrapper's exception text and ends
                            ' the loop with blnADO False.
                            Log(2, rtn.Exception, EventLogEntryType.Warning)
                            Exit For
                        End If
                    End If
                Next
                ' The load pass runs only if every selected item passed both Check_Temp and
                ' E000DelDat.
                If blnADO = True Then
                    ReDim LoadArray(0)
                    For Each itmLvw In lvw.Items
                        If itmLvw.Selected = True Then
                            blnADO = False
                            '選択中のリストビューのコードを取得
                            E300F.lngMID = Mid(itmLvw.Name, 2)
                            ' Same filter as the first pass; the recordset from that pass is
                            ' already closed, so the row is read again and vch010 is also taken as
                            ' the caption.
                            strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & E300F.intTool + 10 & " AND int000 = " & E300F.lngUID & " AND int001 = " & E300F.lngMID
                            If rtn.Open(My.Settings.ADODB_ConnectionClass, objUser(0), strSQL) = True Then
                                Try
                                    '全件読込するまで繰返し
                                    If objUser(0).BOF = False And objUser(0).EOF = False Then
                                        'テンプレート形式情報を取得
                                        bytTyp010 = objUser(0).Fields("tin010").Value
                                        lngCode010 = objUser(0).Fields("int010").Value
                                        lngUid011 = objUser(0).Fields("int011").Value
                                        strCap = objUser(0).Fields("vch010").Value
                                        'データの取得関数を実行
                                        If E300Get(E300F, intTab, bytTyp010, lngCode010, lngUid011, strCap, strException) = True Then
                                            '読込完了フラグを設定
                                            blnADO = True
                                        Else
                                            ' strException holds E300Get's reason for failing,
                                            ' which it sets through ByRef.
                                            MessageBox.Show(strException, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Exit For
                                        End If
                                    Else
                                        'データを読込
                                        MessageBox.Show("このテンプレートはタイトルがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        ' Unlike the first pass, a missing row here is reported to
                                        ' the user before the loop stops.
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                Finally
                                    rtn.Close(objUser(0))
                                End Try
                            Else
                                Log(8, rtn.Exception, EventLogEntryType.Warning)
                                MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & rtn.Exception, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If
            ' E900GetTmp works from E300F.lngMID. For these modes this method runs no query of its
            ' own and does not clear LoadArray.
            Case 2, 3
                For Each itmLvw In lvw.Items
                    If itmLvw.Selected = True Then
                        blnADO = False
                        '選択中のリストビューのコードを取得
                        E300F.lngMID = Mid(itmLvw.Name, 2)
                        'パラメータシートから作成
                        If E900GetTmp(E300F) = True Then
                            blnADO = True
                        Else
                            Exit For
                        End If
                    End If
                Next

        End Select
        ' Every mode reaches this pass only once its data stage has succeeded for all selected
        ' items.
        If blnADO = True Then
            ReDim ItemArray(0)
            'ADOをOpenした状態で作成すると隣のテンプレートが作成されない
            'パラメータシート上の図表を作成してからテンプレート用の図表を作成する
            For Each itmLvw In lvw.Items
                If itmLvw.Selected = True Then
                    blnADO = False
                    '選択中のリストビューのコードを取得
                    E300F.lngMID = Mid(itmLvw.Name, 2)
                    'テンプレートから作成
                    strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & E300F.intTool + 20 & " AND int000 = " & E300F.lngUID & " AND int001 = " & E300F.lngMID
                    ' Same user and item keys as above, with offset 20 in place of 10.
                    If rtn.Open(My.Settings.ADODB_ConnectionClass, objUser(0), strSQL) = True Then
                        Try
                            '全件読込するまで繰返し
                            If objUser(0).BOF = False And objUser(0).EOF = False Then
                                ' sin010 goes to E900Tab as intTree. vch010 becomes both part of
                                ' the window title and the base of the file name.
                                intTree = objUser(0).Fields("sin010").Value
                                strCap = objUser(0).Fields("vch010").Value
                                ' Captions are joined with underscores in selection order: items
                                ' captioned "A" and "B" give the title "A_B".
                                If Len(strNam) = 0 Then
                                    strNam = strCap
                                Else
                                    strNam = strNam & "_" & strCap
                                End If
                                ' intTab is overwritten with intPage before E900Tab runs, so
                                ' E300Set gets the value from before that call. intPage starts at
                                ' 0 and is not reset between items. lvw is already resolved, so
                                ' losing the list view's tab index does not affect this loop.
                                intTab = intPage
                                ' Name pattern is caption-int000-int001.xls. For example, caption
                                ' "Sheet", int000 5 and int001 12 give "Sheet-5-12.xls" if
                                ' ValidFileName leaves the caption unchanged. E300Get uses the
                                ' same pattern with the same key values.
                                strFile = ValidFileName(strCap) & "-" & objUser(0).Fields("int000").Value.ToString & "-" & objUser(0).Fields("int001").Value.ToString & ".xls"

                                'テンプレートから画面タブ、コントロール、スプレッド情報を作成する
                                If E900Tab(E300F, strFile, intPage, intTree) = True Then
                                    ' E300Set receives -1 as its second argument, along with
                                    ' intRow and intCol, which this method never assigns, so both
                                    ' are 0.
                                    If E300Set(E300F, -1, intTab, intRow, intCol) = True Then
                                        blnADO = True
                                    Else
                                        MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If
                                Else
                                    MessageBox.Show("画面タブを作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                End If
                            Else
                                '全件読込
                                Exit For
                            End If
                        Catch ex As Exception
                            ' Exceptions here are logged only; the form is then closed with no
                            ' message.
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Exit For
                        Finally
                            rtn.Close(objUser(0))
                        End Try
                    Else
                        Log(10, rtn.Exception, EventLogEntryType.Warning)
                        Exit For
                    End If
                End If
            Next
        End If

        ' E900Tmp runs once, after all selected templates have been added, with the joined caption
        ' already set as the title.
        If blnADO = True Then
            blnADO = False
            E300F.Text = strNam
            If E900Tmp(E300F) = True Then
                blnADO = True
            Else
                MessageBox.Show("テンプレート画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

        ' On success the work passes to a new E900F, shown with the caller and this form, then to
        ' E900_GI. E300F stays open.
        If blnADO = True Then
            PBar(4)
            PBar(1)
            E900F = New E900F
            E900Sho(E900F, frm, E300F)
            E900_GI(E900F, E300F)

            Return True
        Else
            PBar(4)
            PBar(1)
            ' The function then falls through without Return and yields False.
            E300F.Close()
        End If
    End Function

    ''' <summary>
    ''' Loads entry data for the form's current item and writes its stored template workbook to a
    ''' temporary file. frm is late-bound and must expose intTool, lngUID, lngMID and strFile.
    ''' Returns True only after the file has been written. Every failure sets strException and
    ''' returns False. lng010 is set to -1 when no saved data row exists, and the caller sees this
    ''' through ByRef.
    ''' </summary>
    Public Function E300Get(ByRef frm As Object, ByRef intTab As Short, ByRef byt010 As Byte, ByRef lng010 As Integer, ByRef lng011 As Integer, ByRef strCap As String, ByRef strException As String) As Boolean
        Dim rtn As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim objUser(1) As ADODB.Recordset
        Dim blnADO As Boolean
        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID
        Dim lngMID As Integer = frm.lngMID
        Dim strFile As String
        Dim strSQL As String
        Dim objStream As ADODB.Stream

        '選択中のリストビューのコードを取得
        strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND int001 = " & lngMID
        ' Only whether an offset-10 row exists is used; its fields are not read, but it decides
        ' the source value passed to E000GetSub.
        If rtn.Open(My.Settings.ADODB_ConnectionClass, objUser(0), strSQL) = True Then
            Try
                '全件読込するまで繰返し
                If objUser(0).BOF = False And objUser(0).EOF = False Then
                    '項目データを取得
                    If E000GetSub(frm, 10, 20, intTab, byt010, lng010) = True Then
                        ' With a saved row, E000GetSub is given source 10.
                        If E000GetDat(frm, 10, 20) = True Then
                            blnADO = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                Else
                    '作成時の空状態を取得
                    '書式設定不要（色、罫線など）
                    '項目データを取得
                    If E000GetSub(frm, 0, 20, intTab, byt010, lng010) = True Then
                        ' With no saved row, E000GetSub gets source 0 instead of 10, while
                        ' E000GetDat is called with 10 and 20 as in the other branch.
                        If E000GetDat(frm, 10, 20) = True Then
                            ' Marks the empty case for the caller, which passed its lngCode010 by
                            ' reference.
                            lng010 = -1
                            blnADO = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                End If
                ' Always True at this point, since every other branch above has already returned.
                If blnADO = True Then

                    ' The template is read through a second recordset while the first is still
                    ' open. Each is closed in its own Finally, the inner one first.
                    strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & lngMID
                    If rtn.Open(My.Settings.ADODB_ConnectionClass, objUser(1), strSQL) = True Then
                        Try
                            '全件読込するまで繰返し
                            If objUser(1).BOF = False And objUser(1).EOF = False Then
                                'テンプレートを展開するストリームを作成
                                strFile = ValidFileName(strCap) & "-" & objUser(1).Fields("int000").Value.ToString & "-" & objUser(1).Fields("int001").Value.ToString & ".xls"
                                ' ima010 holds the binary workbook. A binary stream writes it to
                                ' disk and overwrites any earlier file of the same name.
                                objStream = New ADODB.Stream
                                objStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                objStream.Open()
                                objStream.Write(objUser(1).Fields("ima010").Value)
                                ' The folder is the system temp path plus Manufacturer and the
                                ' product name.
                                objStream.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                objStream.Close()
                                objStream = Nothing

                                ' frm.strFile receives only the file name, without the temp
                                ' folder.
                                frm.strFile = strFile
                                Return True
                            Else
                                '全件読込
                                strException = "テンプレートがありません。"
                                Return False
                            End If
                        Catch ex As Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            ' objStream is Nothing if the failure came before it was created, or
                            ' after a successful write released it. So this closes only a stream
                            ' left open by an exception.
                            If objStream IsNot Nothing Then
                                If objStream.State = ADODB.ObjectStateEnum.adStateOpen Then objStream.Close()
                                objStream = Nothing
                            End If
                            rtn.Close(objUser(1))
                        End Try
                    Else
                        Log(2, rtn.Exception, EventLogEntryType.Warning)
                        ' The wrapper's message comes before the user-facing text, so the caller's
                        ' dialog shows both.
                        strException = rtn.Exception & " テンプレートがありません。"
                        Return False
                    End If

                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                ' Runs on every return inside the outer Try, including the successful one, after
                ' the inner Finally has closed the second recordset.
                rtn.Close(objUser(0))
            End Try
        Else
            Log(4, rtn.Exception, EventLogEntryType.Warning)
            strException = rtn.Exception & " ファイルが不正です。"
            Return False
        End If
    End Function
End Module
