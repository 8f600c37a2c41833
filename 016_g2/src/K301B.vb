' Loads the detail rows of a design document, held in a DataSet, into the detail table behind an
' open E310F or E410F form and replaces that form's existing lines. K301_GIPut picks the first
' such form showing the same tab and checks whether lines already exist. It then asks whether to
' overwrite them (for E900F it decides without asking), deletes them inside a transaction and
' walks the top-level rows of the 明細情報 table. Rows of kind D or E with 集計区分 0 become table lines,
' or are added to an existing line with the same name and spec. Rows of kind A, B, C or J pass a
' scaled ratio to K301_GIUpd, which does the same work one level down and calls itself for deeper
' levels. Both functions number new lines from the form's shared t_0040_int002_Count or
' t_0050_int002_Count counter and write through the one open transaction, which is committed only
' after the whole tree is written and, for kind 1, renumbered.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Keeps no state of its own: both functions work through the ADODB connection in My.Settings, the
''' open form objects passed or found at run time, and the Database_District value.
''' </summary>
Module K301B
    ''' <summary>
    ''' frm supplies intTool, lngUID and Name, and for callers other than E900F its TabControl1.
    ''' strNo is numeric text for the kind of line (1, 5, 6, 7 and 15 write columns). strSet is the
    ''' colon-separated token list used for kind 15, and intTab gives E900F its tab. Returns True on
    ''' success, when no matching form is open, and when E900F passes ds as Nothing after the
    ''' overwrite check. Returns False on a No answer, a refused E900F overwrite or any failure.
    ''' </summary>
    Public Function K301_GIPut(ByRef frm As Object, ByVal ds As System.Data.DataSet, ByRef strNo As String, ByRef strSet As String, Optional ByRef intTab As Short = Nothing) As Boolean

        Dim cmd As ADODB_Processing.Command = New ADODB_Processing.Command
        Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim f As ADODB.Field
        Dim dblRatio As Double
        Dim dblTanka As Double
        Dim typGrid As ModuB.GridColumn_Parameter
        Dim str045 As String
        Dim shtIO As Short
        Dim shtIO2 As Short
        Dim shtTool As Short
        Dim shtTab As Short
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngUID As Integer
        Dim lngKey As Integer
        Dim rs(3) As ADODB.Recordset
        Dim blnNewRec As Short
        Dim intI As Integer
        Dim strHinmei As String = ""
        Dim Kekka3 As Decimal
        Dim Suryo As Decimal

        ' These two values key every query below: tin000 = shtTool + 20 and int000 = lngUID, so
        ' intTool 1 selects rows with tin000 21.
        shtTool = frm.intTool
        lngUID = frm.lngUID
        ' This conversion runs before the Try, so a strNo that is not numeric or falls outside the
        ' Short range raises to the caller instead of being logged.
        shtIO = CShort(strNo)
        ' Top-level rows use their quantities unscaled; only children get a derived ratio,
        ' computed from their parent row below.
        dblRatio = 1
        Dim r1 As String
        Dim r2 As String
        Dim kanren As String
        Dim strKubun As String
        Dim strRing As String
        Dim strWork As String
        Dim Value1 As Object
        Dim ex As Exception
        Dim Dr As DataRow()
        Dim ex2 As Exception
        Dim ex3 As Exception
        Dim ex4 As Exception
        Dim sts2 As Short
        ' The form whose lines are being replaced in an open transaction, and its int002 count
        ' before the delete.
        Dim TrnForm As Object = Nothing
        Dim intCount As Integer

        ' The Finally block ends with modes 4 and 1, so the progress display goes through the same
        ' closing calls on every exit, including a failure.
        sts2 = -1
        PBar(sts2, 4, "設計書 読込中")
        sts2 = 4
        PBar(sts2, 0, "")

        ' For E900F the tab comes from intTab, which is 0 when omitted, instead of the form's
        ' selected tab.
        If frm.Name = "E900F" Then
            shtTab = intTab
        Else
            shtTab = frm.TabControl1.SelectedIndex
        End If

        Try
            ' Only the first open E310F or E410F whose intTab equals shtTab is handled, because of
            ' the Exit For below. If no form matches, nothing is read or written and the function
            ' still returns True.
            For Each Value1 In My.Application.OpenForms
                If Value1.Name = "E310F" Or Value1.Name = "E410F" Then
                    '同じタブのみ対象
                    If Value1.intTab = shtTab Then
                        ' shtTab is reused as the grid index stored in the spread's Tag. Row 0 of
                        ' that grid supplies the kind byte, the table number and the record number
                        ' that key all detail lines.
                        shtTab = CInt(Value1.FpSpread1.Tag)

                        Call Value1.Frm.GridArray_Get(shtTab, 0, typGrid)

                        bytKub = typGrid.bytKub
                        ' The table name is built as t_ plus four digits, so 40 gives t_0040. Only
                        ' 40 and 50 have counters and refresh code below.
                        lngTbl = typGrid.lngTbl
                        lngRec = typGrid.lngRec

                        ' データの削除
                        My.Settings.Q000F_Action = 6

                        ' Q000F_Action was just preset to 6, the value of DialogResult.Yes. So
                        ' when no lines exist, or E900F is allowed to overwrite, the code goes on
                        ' as if the user had answered Yes.
                        kanren = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                 " WHERE tin000 = " & CStr(shtTool + 20) & _
                                 " AND int000 = " & CStr(lngUID) & _
                                 " AND tin001 = " & CStr(bytKub) & _
                                 " AND int001 = " & CStr(lngRec) & _
                                 " AND int002 > 0"

                        ' rs1 reports a failed ADODB call by returning False, with the error text
                        ' in rs1.Exception; every failure path logs that text and returns False.
                        If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(3), kanren, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                ' MoveFirst succeeding means at least one line already exists, and
                                ' only then is the overwrite question handled.
                                If rs1.MoveFirst(rs(3)) = True Then

                                    If frm.Name = "E900F" Then

                                        'master.blnSys (False:ユーザーマスター True:システムマスター)
                                        '2010.05.21 コメント あまり良い修正では無いがシステムマスタは上書き、ユーザマスターは追加
                                        If Value1.blnDefault = False Then
                                            ' E900F replaces existing lines only when both
                                            ' blnDefault and blnSys are True on the target form;
                                            ' otherwise it returns False before anything is
                                            ' deleted.
                                            K301_GIPut = False
                                            Exit Function
                                        End If

                                        If Value1.blnSys = False Then
                                            K301_GIPut = False
                                            Exit Function
                                        End If

                                    Else

                                        ' Button2 makes No the default answer. The DialogResult
                                        ' (Yes 6, No 7) is stored in Q000F_Action for the Select
                                        ' Case below.
                                        Beep()
                                        'メッセージ画面の表示
                                        My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", _
                                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                                    End If

                                End If

                            Catch ex
                                ' A failure here returns before the delete, so there is nothing to
                                ' roll back; Finally still closes rs(3).
                                Log(1, ex.Message, EventLogEntryType.Error)
                                K301_GIPut = False
                                Exit Function
                            Finally
                                ' rs(3) has to be closed here because it is reopened on the same
                                ' query after the delete.
                                rs1.Close(rs(3))
                            End Try

                        Else
                            Log(2, rs1.Exception, EventLogEntryType.Warning)
                            K301_GIPut = False
                            Exit Function
                        End If

                        ' 6 goes on to delete and reload, and 7 aborts. The paths above can
                        ' produce no other value.
                        Select Case My.Settings.Q000F_Action

                            Case 6

                                ' E900F with no DataSet stops after the overwrite decision and
                                ' returns True without deleting anything.
                                If frm.Name = "E900F" Then
                                    If ds Is Nothing Then
                                        K301_GIPut = True
                                        Exit Function
                                    End If
                                End If

                                '追加 2007.09.18
                                '新規項目を追加されてから、元の設計書に新規追加項目があるまま実行を行うと
                                'ロジック上エラーになるため新規項目を削除する
                                sts2 = 4
                                PBar(sts2, 0, "")

                                '明細のクリア
                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                ' The old detail lines are deleted before any new line is written,
                                ' in one transaction committed once the lines are written and
                                ' renumbered, so a failure keeps the old lines. The WHERE clause
                                ' must stay identical to the existence check, the reload and the
                                ' renumbering, so that all four act on the same set of rows.
                                cmd.CommandText = _
                                    "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                                    " WHERE tin000 = " & CStr(shtTool + 20) & _
                                    " AND int000 = " & CStr(lngUID) & _
                                    " AND tin001 = " & CStr(bytKub) & _
                                    " AND int001 = " & CStr(lngRec) & _
                                    " AND int002 > 0"

                                ' A delete failure is rolled back right here because TrnForm is
                                ' not yet set, so the Finally block would not roll it back.
                                My.Settings.ADODB_ConnectionClass.BeginTrans()
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                                    'レコードセットのクリア
                                    Select Case lngTbl
                                        Case 40
                                            ' The counter is reset to 0 so that the first line
                                            ' written below gets int002 = 1. The old value is kept
                                            ' in intCount so it can be restored if the load fails.
                                            intCount = Value1.t_0040_int002_Count
                                            Value1.t_0040_int002_Count = 0
                                        Case 50
                                            intCount = Value1.t_0050_int002_Count
                                            Value1.t_0050_int002_Count = 0
                                    End Select
                                    ' TrnForm is set only after the delete succeeds. From here
                                    ' until the commit, every exit path rolls back the
                                    ' transaction.
                                    TrnForm = Value1
                                Else
                                    Log(3, cmd.Exception, EventLogEntryType.Warning)
                                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                    K301_GIPut = False
                                    Exit Function
                                End If

                                sts2 = 4
                                PBar(sts2, 0, "")

                                ' Inside the transaction the reopened recordset starts empty, and
                                ' lines added through it stay in it. The MoveFirst search below
                                ' therefore finds lines written earlier in this load, so a later
                                ' row with the same name and spec is added to the earlier line.
                                kanren = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                         " WHERE tin000 = " & CStr(shtTool + 20) & _
                                         " AND int000 = " & CStr(lngUID) & _
                                         " AND tin001 = " & CStr(bytKub) & _
                                         " AND int001 = " & CStr(lngRec) & _
                                         " AND int002 > 0"

                                If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(3), kanren, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        ' ParentID 0 marks top-level rows, sorted by Line. Inside
                                        ' the loop lngKey is reused to hold each row's ID1, which
                                        ' becomes the ParentID searched for that row's children.
                                        ' Dr is already fixed, so this does not change which rows
                                        ' are visited.
                                        lngKey = 0
                                        For Each dt As DataTable In ds.Tables
                                            If dt.TableName = "明細情報" Then
                                                ' With no table named 明細情報 no line is written, yet
                                                ' the transaction still commits, leaving the old
                                                ' lines deleted.
                                                Dr = dt.Select("ParentID = " + lngKey.ToString, "Line")
                                                For intI = 0 To Dr.GetUpperBound(0)

                                                    '追加
                                                    lngKey = CInt(Dr(intI).Item("ID1"))

                                                    ' A null name or spec becomes "" for matching. A
                                                    ' null 数量 or 算定数量 becomes 0, so a parent with no
                                                    ' 算定数量 passes a ratio of 0 to its children.
                                                    If IsDBNull(Dr(intI).Item("名称")) = False Then
                                                        r1 = CStr(Dr(intI).Item("名称"))
                                                    Else
                                                        r1 = ""
                                                    End If

                                                    If IsDBNull(Dr(intI).Item("規格")) = False Then
                                                        r2 = CStr(Dr(intI).Item("規格"))
                                                    Else
                                                        r2 = ""
                                                    End If

                                                    If IsDBNull(Dr(intI).Item("数量")) = False Then
                                                        Kekka3 = CDec(Dr(intI).Item("数量"))
                                                    Else
                                                        Kekka3 = Nothing
                                                    End If

                                                    If IsDBNull(Dr(intI).Item("算定数量")) = False Then
                                                        Suryo = CDec(Dr(intI).Item("算定数量"))
                                                    Else
                                                        Suryo = Nothing
                                                    End If

                                                    sts2 = 2
                                                    PBar(sts2, 0, "設計書 読込中 " & r1 & " " & r2)
                                                    '明細の作成

                                                    If IsDBNull(Dr(intI).Item("区分")) = False Then
                                                        ' A missing 区分 becomes a blank, which matches none
                                                        ' of the kinds tested below, so the row is neither
                                                        ' written nor expanded.
                                                        strKubun = CType(Dr(intI).Item("区分"), String)
                                                    Else
                                                        strKubun = " "
                                                    End If

                                                    If IsDBNull(Dr(intI).Item("集計区分")) = False Then
                                                        If IsNumeric(Dr(intI).Item("集計区分")) = True Then
                                                            ' A 集計区分 that is null or not numeric becomes -1,
                                                            ' which keeps the row from being written, since only
                                                            ' 0 qualifies.
                                                            shtIO2 = CShort(Dr(intI).Item("集計区分"))
                                                        Else
                                                            shtIO2 = -1
                                                        End If
                                                    Else
                                                        shtIO2 = -1
                                                    End If

                                                    ' Only D or E rows with 集計区分 0 produce table lines.
                                                    ' A, B, C and J rows only pass a ratio to their
                                                    ' children, and any other row is skipped.
                                                    If (strKubun = "D" Or strKubun = "E") And shtIO2 = 0 Then

                                                        ' False means a new line will be added. It turns
                                                        ' True once the row has been merged into an existing
                                                        ' line, and for kind 15 when no token of strSet
                                                        ' occurs in the name.
                                                        blnNewRec = False

                                                        If IsDBNull(Dr(intI).Item("単位")) = False Then
                                                            str045 = CType(Dr(intI).Item("単位"), String)
                                                        Else
                                                            str045 = ""
                                                        End If

                                                        Select Case shtIO
                                                            Case 15
                                                                '機械損料は名称がring形式で同一のレコードを持つことがある
                                                                'ringの中に設定値がある場合は、同一レコードに加算
                                                                '設定値がない場合は、別レコードに作成
                                                                blnNewRec = True
                                                                ' strSet is read as colon-terminated tokens: "X:Y:"
                                                                ' tests "X" and then "Y". Text after the last colon
                                                                ' is never tested, and the loop also stops at an
                                                                ' empty token because it needs a colon at an index
                                                                ' above 0. If the name contains a token, a new line
                                                                ' may be added; otherwise the row can only be merged
                                                                ' into a line with the same name and spec, and is
                                                                ' dropped when there is none.
                                                                strWork = strSet
                                                                Do While strWork.IndexOf(":") > 0
                                                                    strRing = strWork.Substring(0, strWork.IndexOf(":"))
                                                                    If r1.IndexOf(strRing) > -1 Then
                                                                        'ringの中に設定値が存在したときレコードを作成する
                                                                        blnNewRec = False
                                                                        Exit Do
                                                                    End If
                                                                    strWork = strWork.Substring(strWork.IndexOf(":") + 1)
                                                                Loop
                                                        End Select

                                                        '区分"D","E"および集計区分以外の時は明細の内容を更新する

                                                        If rs1.MoveFirst(rs(3)) = True Then

                                                            ' A linear scan that stops at the first line whose
                                                            ' vch010 and vch011 equal this row's name and spec.
                                                            Do Until rs(3).EOF

                                                                If (r1 = rs(3).Fields("vch010").Value) And _
                                                                   (r2 = rs(3).Fields("vch011").Value) Then

                                                                    Select Case shtIO
                                                                        Case 1
                                                                            rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRatio))
                                                                        Case 5
                                                                            '見積入力は品名のみ表示なので品名・規格でレコードは分割されず
                                                                            '同一品名・規格にまとまるため処理を行わない
                                                                        Case 6
                                                                            ' For kind 6 the amount goes into int011 instead of
                                                                            ' mon010.
                                                                            rs(3).Fields("int011").Value = rs(3).Fields("int011").Value + Int(CDbl(Kekka3) * (dblRatio))
                                                                        Case 7
                                                                            ' For kind 7 the column depends on the district: 86
                                                                            ' adds to int011 and 88 adds to mon010. For 87 and
                                                                            ' 89 nothing changes, but the match still counts as
                                                                            ' merged.
                                                                            Select Case Database_District
                                                                                Case 86
                                                                                    rs(3).Fields("int011").Value = rs(3).Fields("int011").Value + Int(CDbl(Kekka3) * (dblRatio))
                                                                                Case 87 '関西支社
                                                                                Case 88
                                                                                    rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRatio))
                                                                                Case 89
                                                                            End Select
                                                                        Case 15
                                                                            rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRatio))
                                                                    End Select

                                                                    ' Update runs even when nothing was changed (kind
                                                                    ' 5), and the match still prevents a duplicate line.
                                                                    ' On failure the pending edit is cancelled and the
                                                                    ' load is rolled back through the outer Finally.
                                                                    If rs1.Update(rs(3)) = True Then
                                                                    Else
                                                                        Log(4, rs1.Exception, EventLogEntryType.Warning)
                                                                        rs1.CancelUpdate(rs(3))
                                                                        K301_GIPut = False
                                                                        Exit Function
                                                                    End If
                                                                    ' The row is absorbed by this line, so no new line
                                                                    ' is added for it.
                                                                    blnNewRec = True
                                                                    Exit Do
                                                                End If
                                                                rs(3).MoveNext()

                                                            Loop

                                                        End If

                                                        If blnNewRec = False Then

                                                            '新規レコードの初期化
                                                            If rs1.AddNew(rs(3)) = True Then
                                                                ' Each column of the new line gets a default chosen
                                                                ' by the first three letters of its name. Numeric
                                                                ' prefixes get 0, dat gets today's date, vch and tex
                                                                ' get "", and ima or any other prefix is left as the
                                                                ' provider sets it.
                                                                For Each f In rs(3).Fields
                                                                    Select Case Left(f.Name, 3)

                                                                        Case "tin", "mon", "sin", "int", "rea"
                                                                            rs(3).Fields(f.Name).Value = 0

                                                                        Case "dat"
                                                                            rs(3).Fields(f.Name).Value = Today

                                                                        Case "ima"

                                                                        Case "vch", "tex"
                                                                            rs(3).Fields(f.Name).Value = ""

                                                                    End Select
                                                                Next

                                                                ' The key columns match the WHERE clause, so the
                                                                ' line is part of the set that is searched,
                                                                ' renumbered, and deleted on the next load.
                                                                rs(3).Fields("tin000").Value = shtTool + 20
                                                                rs(3).Fields("int000").Value = lngUID
                                                                rs(3).Fields("tin001").Value = bytKub
                                                                rs(3).Fields("int001").Value = lngRec

                                                                ' int002 takes the form's next counter value, so
                                                                ' this function and K301_GIUpd share one sequence:
                                                                ' 1, 2, 3 and so on. For other table numbers int002
                                                                ' keeps its default 0, so the int002 > 0 filter
                                                                ' never selects those lines.
                                                                Select Case lngTbl
                                                                    Case 40
                                                                        Value1.t_0040_int002_Count = Value1.t_0040_int002_Count + 1
                                                                        rs(3).Fields("int002").Value = Value1.t_0040_int002_Count
                                                                    Case 50
                                                                        Value1.t_0050_int002_Count = Value1.t_0050_int002_Count + 1
                                                                        rs(3).Fields("int002").Value = Value1.t_0050_int002_Count
                                                                End Select

                                                                ' Which columns get the name, spec, unit and
                                                                ' quantity depends on the kind. Kind 1 with 数量 2.5
                                                                ' at ratio 1 stores mon010 = Int(3.0) = 3. Kinds not
                                                                ' listed here, such as 8 to 14, get only the key
                                                                ' columns and int002.
                                                                Select Case shtIO
                                                                    Case 1
                                                                        rs(3).Fields("vch010").Value = r1
                                                                        rs(3).Fields("vch011").Value = r2
                                                                        rs(3).Fields("vch014").Value = str045
                                                                        rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRatio) + 0.5)
                                                                        Select Case Database_District
                                                                            Case 86
                                                                            Case 87 '関西支社
                                                                            Case 88
                                                                                rs(3).Fields("vch017").Value = ""
                                                                            Case 89
                                                                        End Select
                                                                    ' Kind 5 writes the name and spec only for district
                                                                    ' 87 and never a quantity.
                                                                    Case 5
                                                                        Select Case Database_District
                                                                            Case 86
                                                                            Case 87 '関西支社
                                                                                rs(3).Fields("vch010").Value = r1
                                                                                rs(3).Fields("vch011").Value = r2
                                                                            Case 88
                                                                            Case 89
                                                                        End Select

                                                                    Case 6
                                                                        rs(3).Fields("vch010").Value = r1
                                                                        rs(3).Fields("vch011").Value = r2
                                                                        rs(3).Fields("vch012").Value = str045
                                                                        rs(3).Fields("int011").Value = Int(CDbl(Kekka3) * (dblRatio) + 0.5)

                                                                    Case 7
                                                                        Select Case Database_District
                                                                            Case 86
                                                                                rs(3).Fields("vch010").Value = r1
                                                                                rs(3).Fields("vch011").Value = r2
                                                                                rs(3).Fields("vch012").Value = str045
                                                                                rs(3).Fields("int011").Value = Int(CDbl(Kekka3) * (dblRatio) + 0.5)
                                                                            Case 87 '関西支社
                                                                            Case 88
                                                                                rs(3).Fields("vch010").Value = r1
                                                                                rs(3).Fields("vch011").Value = r2
                                                                                rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRatio) + 0.5)
                                                                            Case 89
                                                                        End Select

                                                                    ' Kind 15 stores the spec in vch010 and leaves
                                                                    ' vch011 empty. A later row therefore merges with
                                                                    ' this line only when its name equals that spec and
                                                                    ' its own spec is empty.
                                                                    Case 15
                                                                        rs(3).Fields("vch010").Value = r2
                                                                        rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRatio) + 0.5)
                                                                End Select

                                                                If rs1.Update(rs(3)) = True Then
                                                                Else
                                                                    Log(5, rs1.Exception, EventLogEntryType.Warning)
                                                                    rs1.CancelUpdate(rs(3))
                                                                    K301_GIPut = False
                                                                    Exit Function
                                                                End If
                                                            Else
                                                                ' AddNew failing leaves no pending edit to cancel,
                                                                ' so the function just returns False.
                                                                Log(6, rs1.Exception, EventLogEntryType.Warning)
                                                                K301_GIPut = False
                                                                Exit Function
                                                            End If
                                                        End If
                                                    End If

                                                    '材料集計社内名称"A","B","C","J"の時は数量等の整理を行う

                                                    If strKubun = "A" Or strKubun = "B" Or strKubun = "C" Or strKubun = "J" Then
                                                        ' The ratio passed to the children of an A, B, C or
                                                        ' J row is ratio × 数量 ÷ 算定数量, or 0 when 算定数量 is 0.
                                                        ' Example: 1 × 10 ÷ 4 = 2.5, so a child with 数量 2
                                                        ' becomes a new line Int(2 × 2.5 + 0.5) = 5.
                                                        If Suryo = 0 Then
                                                            dblTanka = 0
                                                        Else
                                                            dblTanka = dblRatio * Kekka3 / Suryo
                                                        End If
                                                    Else
                                                        dblTanka = dblRatio * Kekka3 * Suryo
                                                    End If


                                                    '数量の集計を行う

                                                    If strKubun = "A" Or strKubun = "B" Or strKubun = "C" Or strKubun = "J" Then
                                                        ' strHinmei keeps its value from row to row. An A
                                                        ' row sets it to its spec, while B, C and J rows
                                                        ' pass on the last A row's spec, or "" before any A
                                                        ' row.
                                                        If strKubun = "A" Then
                                                            strHinmei = r2
                                                        End If

                                                        ' Writes the rows whose ParentID is this row's ID1.
                                                        ' False from any level aborts the whole load, which
                                                        ' the outer Finally rolls back.
                                                        If K301_GIUpd(Value1, dt, shtIO, shtTool, lngUID, bytKub, lngTbl, lngRec, lngKey, dblTanka, strHinmei, strSet) = False Then
                                                            K301_GIPut = False
                                                            Exit Function
                                                        End If
                                                    End If
                                                Next
                                            End If
                                        Next
                                    Catch ex4
                                        ' Any exception while writing ends the load. Finally
                                        ' closes rs(3), and the outer Finally rolls back the
                                        ' delete.
                                        Log(7, ex4.Message, EventLogEntryType.Error)
                                        K301_GIPut = False
                                        Exit Function
                                    Finally
                                        rs1.Close(rs(3))
                                    End Try
                                Else
                                    Log(8, rs1.Exception, EventLogEntryType.Warning)
                                    K301_GIPut = False
                                    Exit Function
                                End If

                                ' Only kind 1 lines are renumbered into name and spec order; the
                                ' other kinds keep the order in which they were written.
                                Select Case shtIO
                                    Case 1
                                        Select Case lngTbl
                                            Case 40
                                                ' The counter now equals the highest int002 given
                                                ' out in this load, N. The first pass numbers the
                                                ' lines N+1 to N+M in vch010, vch011 order, and the
                                                ' second pass subtracts N. With N = 3, lines written
                                                ' as 1, 2, 3 become 4, 5, 6 in sorted order, then 1,
                                                ' 2, 3. Because of the offset, no line is given a
                                                ' number another line still holds during a pass.
                                                lngKey = Value1.t_0040_int002_Count
                                            Case 50
                                                lngKey = Value1.t_0050_int002_Count
                                        End Select

                                        '品名・規格の順に行番号を振り直す
                                        kanren = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                                 " WHERE tin000 = " & CStr(shtTool + 20) & _
                                                 " AND int000 = " & CStr(lngUID) & _
                                                 " AND tin001 = " & CStr(bytKub) & _
                                                 " AND int001 = " & CStr(lngRec) & _
                                                 " AND int002 > 0 ORDER BY vch010, vch011"

                                        ' Same key as the other queries, plus ORDER BY vch010,
                                        ' vch011; a separate rs(1) is used.
                                        If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(1), kanren, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                            Try
                                                If rs1.MoveFirst(rs(1)) = True Then
                                                    Do Until rs(1).EOF
                                                        lngKey = lngKey + 1
                                                        rs(1).Fields("int002").Value = lngKey
                                                        If rs1.Update(rs(1)) = True Then
                                                        Else
                                                            Log(9, rs1.Exception, EventLogEntryType.Warning)
                                                            rs1.CancelUpdate(rs(1))
                                                            K301_GIPut = False
                                                            Exit Function
                                                        End If
                                                        rs(1).MoveNext()
                                                    Loop
                                                End If

                                                Select Case lngTbl
                                                    Case 40
                                                        ' The counter is read again, unchanged, as the
                                                        ' offset to subtract.
                                                        lngKey = Value1.t_0040_int002_Count
                                                    Case 50
                                                        lngKey = Value1.t_0050_int002_Count
                                                End Select

                                                If rs1.MoveFirst(rs(1)) = True Then
                                                    Do Until rs(1).EOF
                                                        rs(1).Fields("int002").Value = rs(1).Fields("int002").Value - lngKey
                                                        Select Case lngTbl
                                                            Case 40
                                                            Case 50
                                                                ' For table 50, sin010 also receives the final line
                                                                ' number; table 40 updates only int002.
                                                                rs(1).Fields("sin010").Value = rs(1).Fields("int002").Value
                                                        End Select
                                                        If rs1.Update(rs(1)) = True Then
                                                        Else
                                                            Log(10, rs1.Exception, EventLogEntryType.Warning)
                                                            rs1.CancelUpdate(rs(1))
                                                            K301_GIPut = False
                                                            Exit Function
                                                        End If
                                                        rs(1).MoveNext()
                                                    Loop
                                                End If

                                            Catch ex3
                                                Log(11, ex3.Message, EventLogEntryType.Error)
                                                K301_GIPut = False
                                                Exit Function
                                            Finally
                                                rs1.Close(rs(1))
                                            End Try
                                        Else
                                            Log(12, rs1.Exception, EventLogEntryType.Warning)
                                            K301_GIPut = False
                                            Exit Function
                                        End If
                                    Case 5
                                    Case 6
                                    Case 7
                                    Case 8
                                    Case 9
                                    Case 10
                                    Case 11
                                    Case 12
                                    Case 13
                                    Case 14
                                    Case 15
                                End Select

                                ' The commit comes only after every line is written and
                                ' renumbered. Clearing TrnForm stops the Finally block from
                                ' rolling back, and the form's counter keeps its new value.
                                My.Settings.ADODB_ConnectionClass.CommitTrans()
                                TrnForm = Nothing
                                Select Case lngTbl
                                    Case 40
                                        '数量の集計を行う
                                        If M000B.M000Upd(Value1) = True Then
                                            ' The grids are refreshed only if M000Upd succeeds;
                                            ' table 40 uses E300B with FpSpread1's tab and active
                                            ' row.
                                            shtTab = CInt(Value1.FpSpread1.Tag)
                                            Call E300B.E300Mei(Value1, shtTab, 20, bytKub, lngTbl, lngRec, 0)
                                            Call E300B.E300Ole(Value1, shtTab, 20, bytKub, lngTbl, lngRec, Value1.FpSpread1.Sheets(0).ActiveRowIndex)
                                        End If

                                    Case 50

                                        '数量の集計を行う
                                        If M000B.M000Upd(Value1) = True Then
                                            ' Table 50 refreshes both spreads through E400B, each
                                            ' with its own Tag as the tab.
                                            shtTab = CInt(Value1.FpSpread1.Tag)
                                            Call E400B.E400Mei(Value1, shtTab, 20, bytKub, lngTbl, lngRec, 0)
                                            Call E400B.E400Ole(Value1, shtTab, 20, bytKub, lngTbl, lngRec, Value1.FpSpread1.Sheets(0).ActiveRowIndex)
                                            shtTab = CInt(Value1.FpSpread2.Tag)
                                            Call E400B.E400Mei(Value1, shtTab, 20, bytKub, lngTbl, lngRec, Value1.FpSpread1.Sheets(0).ActiveRowIndex)
                                            Call E400B.E400Ole(Value1, shtTab, 20, bytKub, lngTbl, lngRec, Value1.FPspread2.Sheets(0).ActiveRowIndex)
                                        End If
                                End Select

                            Case 7      '中止

                                ' A No answer returns before any delete, so there is nothing to
                                ' roll back.
                                K301_GIPut = False
                                Exit Function

                        End Select

                        ' Stops after the first matching form, whatever the outcome.
                        Exit For

                    End If

                End If

            Next

        Catch ex2
            ' Late-bound calls on the form objects and any other exception not caught inside land
            ' here. Finally then rolls back any open delete.
            Log(13, ex2.Message, EventLogEntryType.Error)
            K301_GIPut = False
            Exit Function
        Finally

            ' This also runs on every Exit Function inside the Try, so the progress display is
            ' reset on failure too, and a load that failed after the delete is rolled back with
            ' the form's count.
            If TrnForm IsNot Nothing Then GIPutRollback(TrnForm, lngTbl, intCount)
            sts2 = 4
            PBar(sts2, 0, "")

            sts2 = 1
            PBar(sts2, 0, "")

        End Try

        ' Reached after a commit, after an E900F call that found no existing lines and had no
        ' DataSet, and when no form matched.
        K301_GIPut = True

    End Function
    ''' <summary>
    ''' Recursive worker for one level of the tree: writes the children of row lng004 from dt, with
    ''' quantities scaled by dblRit, into the caller's open transaction. Hyofrm's counter must
    ''' already be set, since it numbers new lines. strB01 carries a name down: an A child passes
    ''' its spec, other kinds pass strB01 unchanged. Returns False on any failure without rolling
    ''' back, leaving that to the caller. ParentID links must form a tree; a cycle would recurse
    ''' without end.
    ''' </summary>
    Public Function K301_GIUpd(ByRef Hyofrm As Object, ByVal dt As DataTable, ByRef intKub As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lng004 As Integer, ByRef dblRit As Double, ByRef strB01 As String, ByRef strSet As String) As Boolean

        Dim rs1 As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim f As ADODB.Field
        Dim str045 As String
        Dim shtIO2 As Short
        Dim rs(3) As ADODB.Recordset

        Dim strHinmei As String
        Dim strKikaku As String
        Dim strUnit As String
        Dim strRing As String
        Dim strWork As String
        Dim strNext As String
        Dim kanren As String
        Dim KingakuTmp As Double

        Dim Suryo As Decimal
        Dim Kekka3 As Decimal
        Dim Dr As DataRow()
        Dim lngKey As Integer
        Dim intI As Integer
        Dim ex4 As Exception
        Dim sts2 As Short

        ' The same key as the caller's queries. It is opened fresh at each level, so it includes
        ' lines already written by the caller and by earlier calls in this transaction, and merges
        ' can find them.
        kanren = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                 " WHERE tin000 = " & CStr(intTool + 20) & _
                 " AND int000 = " & CStr(lngUID) & _
                 " AND tin001 = " & CStr(bytKub) & _
                 " AND int001 = " & CStr(lngRec) & _
                 " AND int002 > 0"

        If rs1.Open(My.Settings.ADODB_ConnectionClass, rs(3), kanren, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

            Try

                ' Children of lng004 sorted by Line; each child's ID1 becomes the parent key for
                ' the next level.
                Dr = dt.Select("ParentID = " + lng004.ToString, "Line")

                For intI = 0 To Dr.GetUpperBound(0)

                    lngKey = CInt(Dr(intI).Item("ID1"))

                    If IsDBNull(Dr(intI).Item("名称")) = False Then
                        strHinmei = CStr(Dr(intI).Item("名称"))
                    Else
                        strHinmei = ""
                    End If

                    If IsDBNull(Dr(intI).Item("規格")) = False Then
                        strKikaku = CStr(Dr(intI).Item("規格"))
                    Else
                        strKikaku = ""
                    End If

                    ' A null 数量 or 算定数量 becomes 0, so a null 算定数量 gives the next level a ratio of
                    ' 0.
                    If IsDBNull(Dr(intI).Item("数量")) = False Then
                        Kekka3 = CDec(Dr(intI).Item("数量"))
                    Else
                        Kekka3 = Nothing
                    End If

                    If IsDBNull(Dr(intI).Item("算定数量")) = False Then
                        Suryo = CDec(Dr(intI).Item("算定数量"))
                    Else
                        Suryo = Nothing
                    End If

                    sts2 = 2
                    PBar(sts2, 0, "設計書 読込中 " & strHinmei & " " & strKikaku)

                    '明細の作成
                    If IsDBNull(Dr(intI).Item("区分")) = False Then
                        strUnit = CType(Dr(intI).Item("区分"), String)
                    Else
                        ' A missing 区分 becomes a blank that matches no kind, so the row is
                        ' ignored.
                        strUnit = " "
                    End If

                    If IsDBNull(Dr(intI).Item("集計区分")) = False Then
                        If IsNumeric(Dr(intI).Item("集計区分")) = True Then
                            shtIO2 = CShort(Dr(intI).Item("集計区分"))
                        Else
                            shtIO2 = -1
                        End If
                    Else
                        shtIO2 = -1
                    End If

                    ' The same rule as the caller: only D or E rows with 集計区分 0 become lines.
                    If (strUnit = "D" Or strUnit = "E") And shtIO2 = 0 Then

                        Dim blnNewRec As Short
                        blnNewRec = False

                        If IsDBNull(Dr(intI).Item("単位")) = False Then
                            str045 = CType(Dr(intI).Item("単位"), String)
                        Else
                            str045 = ""
                        End If

                        ' Same token test as the caller, applied to this row's name. Without a
                        ' matching token the row can only merge into an existing line.
                        Select Case intKub
                            Case 15
                                '機械損料は名称がring形式で同一のレコードを持つことがある
                                'ringの中に設定値がある場合は、同一レコードに加算
                                '設定値がない場合は、別レコードに作成
                                blnNewRec = True
                                strWork = strSet
                                Do While strWork.IndexOf(":") > 0
                                    strRing = strWork.Substring(0, strWork.IndexOf(":"))
                                    If strHinmei.IndexOf(strRing) > -1 Then
                                        'ringの中に設定値が存在したときレコードを作成する
                                        blnNewRec = False
                                        Exit Do
                                    End If
                                    strWork = strWork.Substring(strWork.IndexOf(":") + 1)
                                Loop
                        End Select

                        '区分"D","E"および集計区分以外の時は明細の内容を更新する
                        If rs1.MoveFirst(rs(3)) = True Then

                            Do Until rs(3).EOF

                                ' First line with an equal name and spec absorbs the quantity,
                                ' truncated with Int.
                                If (strHinmei = rs(3).Fields("vch010").Value) And _
                                   (strKikaku = rs(3).Fields("vch011").Value) Then

                                    Select Case intKub
                                        Case 1
                                            rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRit))
                                            Select Case Database_District
                                                Case 86
                                                Case 87 '関西支社
                                                Case 88
                                                    ' In district 88 a kind 1 merge appends " " and
                                                    ' strB01 to vch017 unless vch017 already contains
                                                    ' it: "P" plus "Q" gives "P Q", and a second "Q" is
                                                    ' not appended.
                                                    If InStr(rs(3).Fields("vch017").Value, strB01) = 0 Then
                                                        rs(3).Fields("vch017").Value = rs(3).Fields("vch017").Value & " " & strB01
                                                    End If
                                                Case 89
                                            End Select
                                        Case 5
                                            '見積入力は品名のみ表示なので品名・規格でレコードは分割されず
                                            '同一品名・規格にまとまるため処理を行わない
                                        Case 6
                                            ' Kind 6 accumulates into int011, as in the caller.
                                            rs(3).Fields("int011").Value = rs(3).Fields("int011").Value + Int(CDbl(Kekka3) * (dblRit))
                                        Case 7
                                            Select Case Database_District
                                                Case 86
                                                    rs(3).Fields("int011").Value = rs(3).Fields("int011").Value + Int(CDbl(Kekka3) * (dblRit))
                                                Case 87 '関西支社
                                                Case 88
                                                    rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRit))
                                                Case 89
                                            End Select
                                        Case 15
                                            rs(3).Fields("mon010").Value = rs(3).Fields("mon010").Value + Int(CDbl(Kekka3) * (dblRit))
                                    End Select

                                    ' On failure the pending edit is cancelled; Finally closes
                                    ' rs(3) and the caller rolls back.
                                    If rs1.Update(rs(3)) = True Then
                                    Else
                                        Log(1, rs1.Exception, EventLogEntryType.Warning)
                                        rs1.CancelUpdate(rs(3))
                                        Return False
                                    End If
                                    blnNewRec = True
                                    Exit Do
                                End If
                                rs(3).MoveNext()
                            Loop
                        End If

                        If blnNewRec = False Then

                            '新規レコードの初期化
                            If rs1.AddNew(rs(3)) = True Then
                                ' New line defaults follow the column prefix, exactly as in the
                                ' caller.
                                For Each f In rs(3).Fields
                                    Select Case Left(f.Name, 3)

                                        Case "tin", "mon", "sin", "int", "rea"
                                            rs(3).Fields(f.Name).Value = 0

                                        Case "dat"
                                            rs(3).Fields(f.Name).Value = Today

                                        Case "ima"

                                        Case "vch", "tex"
                                            rs(3).Fields(f.Name).Value = ""

                                    End Select
                                Next

                                rs(3).Fields("tin000").Value = intTool + 20
                                rs(3).Fields("int000").Value = lngUID
                                rs(3).Fields("tin001").Value = bytKub
                                rs(3).Fields("int001").Value = lngRec

                                ' The counter lives on Hyofrm, so numbering continues the caller's
                                ' sequence with no gaps or repeats between levels.
                                Select Case lngTbl
                                    Case 40
                                        Hyofrm.t_0040_int002_Count = Hyofrm.t_0040_int002_Count + 1
                                        rs(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count
                                    Case 50
                                        Hyofrm.t_0050_int002_Count = Hyofrm.t_0050_int002_Count + 1
                                        rs(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count
                                End Select

                                Select Case intKub
                                    Case 1
                                        rs(3).Fields("vch010").Value = strHinmei
                                        rs(3).Fields("vch011").Value = strKikaku
                                        rs(3).Fields("vch014").Value = str045
                                        rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRit) + 0.5)
                                        Select Case Database_District
                                            Case 86
                                            Case 87 '関西支社
                                            Case 88
                                                ' A new kind 1 line in district 88 records the
                                                ' carried name in vch017; later merges only append
                                                ' to it.
                                                rs(3).Fields("vch017").Value = strB01
                                            Case 89
                                        End Select
                                    Case 5
                                        Select Case Database_District
                                            Case 86
                                            Case 87 '関西支社
                                                rs(3).Fields("vch010").Value = strHinmei
                                                rs(3).Fields("vch011").Value = strKikaku
                                            Case 88
                                            Case 89
                                        End Select

                                    Case 6
                                        rs(3).Fields("vch010").Value = strHinmei
                                        rs(3).Fields("vch011").Value = strKikaku
                                        rs(3).Fields("vch012").Value = str045
                                        rs(3).Fields("int011").Value = Int(CDbl(Kekka3) * (dblRit) + 0.5)

                                    Case 7
                                        Select Case Database_District
                                            Case 86
                                                rs(3).Fields("vch010").Value = strHinmei
                                                rs(3).Fields("vch011").Value = strKikaku
                                                rs(3).Fields("vch012").Value = str045
                                                rs(3).Fields("int011").Value = Int(CDbl(Kekka3) * (dblRit) + 0.5)
                                            Case 87 '関西支社
                                            Case 88
                                                ' Kind 7 in district 88 writes the name but not the
                                                ' spec, so a later row merges with this line only
                                                ' when its own spec is empty.
                                                rs(3).Fields("vch010").Value = strHinmei
                                                rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRit) + 0.5)
                                            Case 89
                                        End Select

                                    Case 15
                                        ' Kind 15 puts the spec in vch010 and leaves vch011 empty,
                                        ' as in the caller.
                                        rs(3).Fields("vch010").Value = strKikaku
                                        rs(3).Fields("mon010").Value = Int(CDbl(Kekka3) * (dblRit) + 0.5)

                                End Select

                                If rs1.Update(rs(3)) = True Then
                                Else
                                    Log(2, rs1.Exception, EventLogEntryType.Warning)
                                    rs1.CancelUpdate(rs(3))
                                    Return False
                                End If
                            Else
                                Log(3, rs1.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    End If

                    '材料集計社内名称"A","B","C","J"の時は数量等の整理を行う
                    '2011.03.04 2.4.7より社内名称が削除された為ハイフンの品名に集計するよう変更
                    If strUnit = "A" Or strUnit = "B" Or strUnit = "C" Or strUnit = "J" Then
                        ' Ratios multiply down the tree. A level at ratio 2.5 with an A row of 数量
                        ' 4 and 算定数量 2 passes 2.5 × 4 ÷ 2 = 5 to that row's children; 算定数量 0
                        ' passes 0.
                        If Suryo = 0 Then
                            KingakuTmp = 0
                        Else
                            KingakuTmp = dblRit * Kekka3 / Suryo
                        End If
                    Else
                        KingakuTmp = dblRit * Kekka3 * Suryo
                    End If


                    '数量の集計を行う

                    If strUnit = "A" Or strUnit = "B" Or strUnit = "C" Or strUnit = "J" Then
                        ' An A row starts a new carried name from its spec; B, C and J rows pass
                        ' on the name they received.
                        If strUnit = "A" Then
                            strNext = strKikaku
                        Else
                            strNext = strB01
                        End If

                        ' Descends one level for this row's children; a False from any depth
                        ' travels back up unchanged.
                        If K301_GIUpd(Hyofrm, dt, intKub, intTool, lngUID, bytKub, lngTbl, lngRec, lngKey, KingakuTmp, strNext, strSet) = False Then
                            Return False
                        End If
                    End If

                Next

            Catch ex4
                ' The exception is logged and False returned; Finally still closes this level's
                ' recordset.
                Log(4, ex4.Message, EventLogEntryType.Error)
                K301_GIUpd = False
                Exit Function
            Finally
                ' Each level closes its own recordset before returning, so the caller's rs(3) is
                ' left open and intact.
                rs1.Close(rs(3))
            End Try

        Else
            Log(5, rs1.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' True only when every child at this level and below has been written.
        Return True

    End Function

End Module
