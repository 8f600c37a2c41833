' Supports a form with a tree view and a list view. T000Tmp checks whether a stored record exists
' for the two combo-box choices, then either saves or loads it and refreshes the list. T000Del
' removes every row keyed by one work ID from a fixed set of tables. T000MeiCop locks a table,
' calls T000Del to empty the work rows, and then has T000MeiCopSub fill them once for each chosen
' entry. Forms are passed late-bound, and the form's name decides which of two ADODB connections
' in My.Settings is used. Failures are written with Log and reported as a False result.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module T000B

    ''' <summary>
    ''' Returns False only when the lookup query cannot be opened or reading it throws. A failed
    ''' save or load is shown in a message box, but the function still refreshes the list and
    ''' returns True.
    ''' </summary>
    Function T000Tmp(ByRef frm As T000F) As Boolean

        Dim shtF As Integer
        Dim shtG As Integer
        Dim shtM As Integer
        Dim rs As New ADODB_Processing.Recordset
        Dim strSql As String
        Dim rds(0) As ADODB.Recordset
        Dim rtn As Boolean
        Dim lstView As System.Windows.Forms.ListView
        Dim tvw2 As System.Windows.Forms.TreeView
        ' Stays 0 unless the query finds a row, in which case it becomes -1. This flag chooses
        ' between saving and loading below.
        Dim shtID As Short

        ' An index other than 0 or 1, such as -1 when nothing is selected, leaves shtF at 0.
        Select Case frm.ComboBox1.SelectedIndex
            Case 0
                shtF = 0
            Case 1
                shtF = 1
        End Select

        ' An index other than 0 or 1 leaves shtG at 0.
        Select Case frm.ComboBox2.SelectedIndex
            Case 0
                shtG = 1
            Case 1
                shtG = 2
        End Select

        ' Packs both choices into one key: shtF 1 and shtG 2 give (1+1)*10+2 = 22. The four valid
        ' combinations give 11, 12, 21 and 22, and with nothing selected in either box the key is
        ' 10.
        shtM = (shtF + 1) * 10 + shtG

        ' Looks for a row in t_1010 with tin000 0, the packed key and int001 1. Only whether any
        ' row exists is used.
        strSql = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = 0 AND " & "int000 = " & shtM.ToString & " AND " & "int001 = 1"
        With rs
            '内部レコードセットオープン
            rtn = .Open(My.Settings.ADODB_ConnectionClass, rds(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1)
            '内部レコードセットのオープン結果を調べる
            If rtn Then
                '-- オープンに成功した
                Try
                    ' A recordset that is neither at BOF nor at EOF holds at least one row.
                    If rds(0).BOF = False And rds(0).EOF = False Then
                        shtID = -1
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    T000Tmp = False
                    Exit Function
                Finally
                    ' Finally closes the recordset even when the Catch block leaves the function.
                    rs.Close(rds(0))
                End Try
            Else
                '-- オープンに失敗した
                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                T000Tmp = False
                Exit Function
            End If
        End With

        ' An existing row means the current data is saved through T000PutTmp; otherwise T000GetTmp
        ' loads it.
        Select Case shtID
            Case -1
                '存在する場合
                If T000PutTmp(frm, shtF, shtG) = True Then
                    'ok
                Else
                    Beep()
                    MessageBox.Show("更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            Case 0
                '存在しない場合
                If T000GetTmp(frm, shtF, shtG) = True Then
                Else
                    Beep()
                    MessageBox.Show("読み込みできませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
        End Select

        ' The list is cleared and refilled for the selected tree node whichever branch ran, so it
        ' shows the saved or loaded data. With no node selected it is left empty.
        tvw2 = frm.TreeView(0)
        lstView = frm.ListView(0)
        lstView.Items.Clear()
        If tvw2.SelectedNode Is Nothing = False Then
            Call T000Lst(frm, 0, tvw2.SelectedNode.Name)
        End If

        T000Tmp = True
    End Function

    ''' <summary>
    ''' Deletes every row whose tin000 equals frm.intTool + bytToID; for example, intTool 3 and
    ''' bytToID 2 give the condition tin000 = 5. It stops at the first failing DELETE and returns
    ''' False, and tables already processed stay deleted because no transaction is opened here. An
    ''' intData other than 0 or 1 deletes nothing and returns True.
    ''' </summary>
    Function T000Del(ByVal frm As Object, ByRef bytToID As Byte) As Boolean

        Dim i As Short
        Dim j As Short
        ' Stays Nothing when the form name is neither T000F nor T200F.
        Dim objCnn As ADODB.Connection = Nothing
        Dim objCom As New ADODB_Processing.Command

        '接続ADO生成
        Select Case frm.Name
            Case "T000F"
                objCnn = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                objCnn = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' intData 0 covers 27 tables numbered below 1000, while intData 1 covers the five tables
        ' t_1000 and t_1010 to t_1013.
        Select Case frm.intData
            Case 0
                i = 0
                With objCom
                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                    ' Format pads the table number to four digits, so 0 becomes t_0000 and 13
                    ' becomes t_0013.
                    .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                    '実行
                    If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                    Else
                        ' Each table group logs with its own code, 1 to 8, so the group that
                        ' failed can be identified.
                        Call Log(1, objCom.Exception, EventLogEntryType.Warning)
                        T000Del = False
                        Exit Function
                    End If
                End With
                For i = 10 To 13
                    With objCom
                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                        .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                        '実行
                        If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(2, objCom.Exception, EventLogEntryType.Warning)
                            T000Del = False
                            Exit Function
                        End If
                    End With
                Next
                i = 20
                With objCom
                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                    .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                    '実行
                    If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                    Else
                        Call Log(3, objCom.Exception, EventLogEntryType.Warning)
                        T000Del = False
                        Exit Function
                    End If
                End With
                For i = 30 To 38
                    With objCom
                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                        .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                        '実行
                        If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(4, objCom.Exception, EventLogEntryType.Warning)
                            T000Del = False
                            Exit Function
                        End If
                    End With
                Next
                ' These table numbers are not consecutive, so the loop index is mapped to 40, 45,
                ' 50, 51, 55 and 60.
                For i = 1 To 6
                    Select Case i
                        Case 1
                            j = 40
                        Case 2
                            j = 45
                        Case 3
                            j = 50
                        Case 4
                            j = 51
                        Case 5
                            j = 55
                        Case 6
                            j = 60
                    End Select
                    With objCom
                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                        .CommandText = "DELETE FROM t_" & VB6.Format(j, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                        '実行
                        If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(5, objCom.Exception, EventLogEntryType.Warning)
                            T000Del = False
                            Exit Function
                        End If
                    End With
                Next
                For i = 100 To 105
                    With objCom
                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                        .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                        '実行
                        If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(6, objCom.Exception, EventLogEntryType.Warning)
                            T000Del = False
                            Exit Function
                        End If
                    End With
                Next
            Case 1
                i = 0
                With objCom
                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                    ' Adding 1000 moves to the other table set: i = 0 gives t_1000, and 10 to 13
                    ' give t_1010 to t_1013.
                    .CommandText = "DELETE FROM t_" & VB6.Format(i + 1000, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                    '実行
                    If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                    Else
                        Call Log(7, objCom.Exception, EventLogEntryType.Warning)
                        T000Del = False
                        Exit Function
                    End If
                End With
                For i = 10 To 13
                    With objCom
                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                        .CommandText = "DELETE FROM t_" & VB6.Format(i + 1000, "0000") & " WHERE " & "tin000 = " & CStr(frm.intTool + bytToID)
                        '実行
                        If .Execute(objCnn, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(8, objCom.Exception, EventLogEntryType.Warning)
                            T000Del = False
                            Exit Function
                        End If
                    End With
                Next
        End Select
        T000Del = True
    End Function

    ''' <summary>
    ''' When strText is given, its entries name the items to copy and no confirmation is asked.
    ''' Otherwise the selected list items are copied once the user confirms. Returns True also when
    ''' the user declines.
    ''' </summary>
    Function T000MeiCop(ByRef frm As Object, Optional ByRef strText() As String = Nothing) As Boolean

        'データベース接続用
        Dim tmpADODB_Processing As New Common.Tool
        Dim cnn As ADODB.Connection = Nothing

        Dim strCop As String = ""
        Dim shtF As Short
        Dim shtG As Short
        Dim frm2 As Object = Nothing
        Dim atvw As System.Windows.Forms.TreeView = frm.TreeView(0)
        Dim alst As System.Windows.Forms.ListView = frm.ListView(0)
        Dim i As Integer
        Dim j As Integer

        ' The value 6 matches DialogResult.Yes, so passing strText behaves as if the user had
        ' answered Yes.
        If strText IsNot Nothing Then
            My.Settings.Q000F_Action = 6
        Else
            Dim itm As System.Windows.Forms.ListViewItem
            For Each itm In alst.Items
                If itm.Selected = True Then
                    j += 1
                End If
            Next
            ' Stores the DialogResult as a number, where Yes is 6 and No is 7, and the Select Case
            ' below branches on it. The default button is No.
            My.Settings.Q000F_Action = MessageBox.Show(j & "件のデータをコピーします。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        End If

        Select Case My.Settings.Q000F_Action
            Case 6
                ' intData picks the table to lock and the lock key. 0 locks t_0000 under intTool,
                ' and 1 locks t_1000 under the single character at position 2 of the first entry's
                ' name or the selected node's name.
                shtG = frm.intData
                Select Case shtG
                    Case 0
                        shtF = frm.intTool
                        strCop = "t_0000"
                    Case 1
                        If strText IsNot Nothing Then
                            ' Only strText(0) decides shtF, so every entry is copied under that
                            ' one key.
                            shtF = Mid(strText(0), 2, 1)
                        Else
                            shtF = Mid(atvw.SelectedNode.Name, 2, 1)
                        End If
                        strCop = "t_1000"
                End Select

                Select Case frm.Name
                    Case "T000F"
                        frm2 = frm
                        cnn = My.Settings.ADODB_ConnectionClass
                    Case "T200F"
                        ' For T200F the progress bar runs on the form held in its frm member
                        ' rather than on frm itself.
                        frm2 = frm.frm
                        cnn = My.Settings.ADODB_ConnectionClass_Other
                End Select

                'テーブルロック
                If tmpADODB_Processing.Lock(cnn, strCop, shtF) Then
                    '-- ロックに成功した
                    Call T000PBar(frm2, -1, 2, "コピー中")
                    Call T000PBar(frm2, 4, 0, "")

                    Try
                        ' The work rows for My.Settings.Work_ID are cleared first so the copy
                        ' starts from empty tables. If clearing fails, nothing is copied.
                        If T000Del(frm, My.Settings.Work_ID) Then
                            If strText IsNot Nothing Then
                                For i = 0 To strText.Length - 1
                                    ' The record ID is the text from the third character onward;
                                    ' for example, "ab123" gives 123. CInt throws if that part is
                                    ' not numeric, and the Catch turns the throw into False.
                                    frm.lngUID = CInt(Mid(strText(i), 3))
                                    If T000MeiCopSub(frm, shtF, shtG) = True Then
                                        'ok
                                    Else
                                        ' The first failed entry ends the copy, and entries
                                        ' already copied stay copied.
                                        Return False
                                    End If
                                Next
                            Else
                                Dim itm As System.Windows.Forms.ListViewItem
                                For Each itm In alst.Items
                                    If itm.Selected = True Then
                                        frm.lngUID = CInt(Mid(itm.Name, 3))
                                        If T000MeiCopSub(frm, shtF, shtG) = True Then
                                            'ok
                                        Else
                                            Return False
                                        End If
                                    End If
                                Next
                            End If
                        Else
                            Return False
                        End If
                    Catch ex As Exception
                        Call Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        'レイヤーコモンダイアログの停止・非表示
                        Call T000PBar(frm2, 4, 0, "")
                        'プログレスバーの停止・非表示
                        Call T000PBar(frm2, 1, 0, "")

                        'テーブルアンロック
                        If tmpADODB_Processing.UnLock(cnn, strCop, shtF) Then
                        Else
                            ' A failed unlock is only logged and does not change the result.
                            Call Log(2, tmpADODB_Processing.Exception, EventLogEntryType.Warning)
                        End If
                    End Try
                Else
                    '-- ロックに失敗した
                    Call Log(3, tmpADODB_Processing.Exception, EventLogEntryType.Warning)
                    ' A refused lock is taken to mean the data is being edited on another machine,
                    ' and the user is told so.
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case 7 'いいえの場合
                Return True
        End Select

        ' Reached after a successful copy, and also when Q000F_Action holds any value other than 6
        ' or 7.
        Return True

    End Function

End Module
