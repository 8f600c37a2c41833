' Loads the templates selected in the calling form's active list view into an E400F edit form,
' then opens an E900F screen over it. For modes 0 and 1 it first checks permission and prepares
' the work area for every selected item, then reads each item into the work area with E400Get. For
' modes 2 and 3 it only reads the existing work state through E900GetTmp. A final pass reads each
' item's row under tool code intTool + 20, creates a tab per item with E900Tab, fills it with
' E400Set, and then builds the screen with E900Tmp. Each pass stops at the first failure, and the
' single flag Ent carries success from pass to pass.
Partial Module E400B

    ''' <summary>
    ''' Returns True only when every pass succeeds and E900F has been shown and filled. On any
    ''' failure the E400F shown at the start is closed again and False is returned. Any intMode
    ''' other than 0 to 3 matches no Case, leaves Ent False, and so closes the form.
    ''' </summary>
    Public Function E400Sho(ByRef E400F As E400F,
                            ByRef frm As E000F,
                            ByRef intMode As Short) As Boolean

        'ＤＢ設定
        Dim Adodb As New ADODB_Processing.Recordset

        Dim Temp As Boolean

        'テーブル用
        Dim Rs(1) As ADODB.Recordset

        Dim ErrD As String = ""

        Dim intGNo As Short

        Dim strFormCD As String = ""

        'コード
        Dim bytTmpTyp As Byte
        Dim lngTmpUID As Integer
        Dim lngTmpMID As Integer

        'タイトル
        Dim strTitle As String

        Dim strSQL As String

        ' Starts False, so if no list item is selected no loop sets it and the function ends on
        ' the closing branch.
        Dim Ent As Boolean

        Dim subSplit As Short

        Dim strTmpNam As String
        Dim strFileN As String

        Dim intGNo2 As Short
        Dim intC As Short
        Dim intR As Short

        Dim Sp As System.Windows.Forms.SplitContainer
        Dim lvw As System.Windows.Forms.ListView
        Dim item As System.Windows.Forms.ListViewItem

        Dim Ex As Exception
        Dim Ex2 As Exception
        Dim Ex3 As Exception

        Dim frm900 As E900F

        '------------------------------------------------------------
        '初期処理
        '------------------------------------------------------------
        Call PBar(-1, 4, "階層表 入力編集 読込中")
        Call PBar(4, 0, "")

        ' The form is shown modeless and owned by N100F before any data is loaded, which is why
        ' the failure branch at the end has to close it.
        E400F.Show(N100F)
        E400F.Icon = My.Resources.ico1001
        Font_Size(E400F)

        Call PBar(4, 0, "")

        ' The queries below build their WHERE clauses from intTool and lngUID, so these copies
        ' from the caller must be set before any loop runs.
        E400F.frm = frm
        E400F.intTool = frm.intTool
        E400F.intMode = intMode
        E400F.lngUID = frm.lngUID
        E400F.intTyp = 2

        Call PBar(4, 0, "")

        '------------------------------------------------------------
        'テンプレート作成
        '------------------------------------------------------------

        '配列初期化
        E400F.TabPageArray_ReDim(0)
        E400F.ControlArray_ReDim(0)
        E400F.GridArray_ReDim(0, 0)

        'アクティブシートを確認
        subSplit = frm.VSIT(0).SelectedIndex
        ' The list is found by naming convention: the selected index of VSIT(0) also picks the tab
        ' page, and its controls carry that index as a suffix, so index 2 gives SplitContainer2
        ' and, in its Panel2, ListView2.
        Sp = frm.TabControl1.TabPages.Item(subSplit).Controls("SplitContainer" & subSplit.ToString)
        lvw = Sp.Panel2.Controls("ListView" & subSplit.ToString)

        Select Case intMode
            Case 0, 1
                ReDim LoadArray(0)
                For Each item In lvw.Items
                    If item.Selected Then
                        ' Reset for each selected item, and every failure below leaves with Exit
                        ' For, so after the loop Ent is True only if all selected items passed.
                        Ent = False

                        ' The key is the item name after its first character. For a name such as
                        ' x15, Mid returns "15", which is converted to the integer MID.
                        E400F.lngMID = Mid(item.Name, 2)

                        'コード取得
                        strSQL = SQL_SELECT_FROM("t_0010") &
                                  " WHERE tin000 = " & CStr(E400F.intTool + 10) &
                                  " AND int000 = " & CStr(E400F.lngUID) &
                                  " AND int001 = " & CStr(E400F.lngMID)

                        '取得
                        If Adodb.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                            ' The row under tool code intTool + 10 links this item to its template
                            ' through tin010, int010 and int011. Finally closes the recordset even
                            ' when the body leaves the loop with Exit For.
                            Try

                                ' An empty result leaves the loop with no message, so the user
                                ' only sees the form close.
                                If Rs(0).BOF = False And Rs(0).EOF = False Then
                                    bytTmpTyp = Rs(0).Fields("tin010").Value
                                    lngTmpUID = Rs(0).Fields("int010").Value
                                    lngTmpMID = Rs(0).Fields("int011").Value

                                    'ワーク作成
                                    If Check_Temp(bytTmpTyp, lngTmpUID, lngTmpMID) = True Then
                                        ' The work area is prepared only after Check_Temp allows
                                        ' the template, and Ent is set only when both steps
                                        ' succeed.
                                        If E000DelDat(E400F, 10, 20) = True Then
                                            Ent = True
                                        Else
                                            MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit For
                                        End If
                                    Else
                                        MessageBox.Show("このテンプレートの使用権限がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If

                                Else
                                    Exit For
                                End If
                            Catch Ex
                                Call Log(1, Ex.Message, EventLogEntryType.Error)
                                Exit For
                            Finally
                                'クローズ
                                Adodb.Close(Rs(0))
                            End Try

                        Else
                            ' When Open fails no recordset was opened, so this branch only logs
                            ' the text of Adodb.Exception.
                            Call Log(2, Adodb.Exception, EventLogEntryType.Warning)
                            Exit For
                        End If

                    End If
                Next

                ' This second pass repeats the same lookup for each selected item and also reads
                ' the title vch010. It runs only if every selected item passed the permission and
                ' work-area step.
                If Ent = True Then
                    ReDim LoadArray(0)
                    For Each item In lvw.Items
                        If item.Selected Then
                            Ent = False

                            E400F.lngMID = Mid(item.Name, 2)

                            'コード取得
                            strSQL = SQL_SELECT_FROM("t_0010") &
                                      " WHERE tin000 = " & CStr(E400F.intTool + 10) &
                                      " AND int000 = " & CStr(E400F.lngUID) &
                                      " AND int001 = " & CStr(E400F.lngMID)

                            '取得
                            If Adodb.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                                Try
                                    If Rs(0).BOF = False And Rs(0).EOF = False Then
                                        bytTmpTyp = Rs(0).Fields("tin010").Value
                                        lngTmpUID = Rs(0).Fields("int010").Value
                                        lngTmpMID = Rs(0).Fields("int011").Value
                                        ' E400Get receives the tab index subSplit together with
                                        ' the template keys and title. When it fails, the text
                                        ' left in ErrD is what the user is shown.
                                        strTitle = Rs(0).Fields("vch010").Value

                                        'ワークに読み込み
                                        If E400Get(E400F, subSplit, bytTmpTyp, lngTmpUID, lngTmpMID, strTitle, ErrD) = True Then
                                            Ent = True
                                        Else
                                            MessageBox.Show(ErrD, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit For
                                        End If

                                    Else
                                        ' Unlike the first pass, a missing row here is reported to
                                        ' the user rather than skipped silently.
                                        MessageBox.Show("このテンプレートはタイトルがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If
                                Catch Ex2
                                    Call Log(7, Ex2.Message, EventLogEntryType.Error)
                                    ' The exception is both logged under code 7 and shown to the
                                    ' user, with its message appended after a blank line.
                                    MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & Ex2.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                Finally
                                    'クローズ
                                    Adodb.Close(Rs(0))
                                End Try

                            Else
                                Call Log(8, Adodb.Exception, EventLogEntryType.Warning)
                                MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & Adodb.Exception, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If

                        End If
                    Next
                End If
            Case 2, 3
                For Each item In lvw.Items
                    If item.Selected Then
                        ' Here a failure also leaves the loop, so Ent ends True only when every
                        ' selected item passed.
                        Ent = False

                        ' E900GetTmp receives only the form, so the MID stored here is what
                        ' selects the item it reads.
                        E400F.lngMID = Mid(item.Name, 2)

                        'ワーク状態取得
                        If E900GetTmp(E400F) = True Then
                            Ent = True
                        Else
                            Exit For
                        End If
                    End If
                Next

        End Select

        If Ent = True Then

            ' Cleared before the pass that builds one tab per selected item.
            ReDim ItemArray(0)

            For Each item In lvw.Items
                If item.Selected Then
                    Ent = False

                    E400F.lngMID = Mid(item.Name, 2)

                    'コード取得
                    strSQL = SQL_SELECT_FROM("t_0010") &
                              " WHERE tin000 = " & CStr(E400F.intTool + 20) &
                              " AND int000 = " & CStr(E400F.lngUID) &
                              " AND int001 = " & CStr(E400F.lngMID)

                    '取得
                    If Adodb.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strSQL, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                        ' This pass reads the rows under tool code intTool + 20 instead of + 10,
                        ' taking the group number sin010 and the display name vch010.
                        Try
                            If Rs(0).BOF = False And Rs(0).EOF = False Then
                                intGNo2 = Rs(0).Fields("sin010").Value
                                strTmpNam = Rs(0).Fields("vch010").Value

                                ' The names are joined with underscores to form the window
                                ' caption, so items named A and B give A_B. Because strFormCD
                                ' starts empty, the first name gets no leading underscore.
                                If Len(strFormCD) = 0 Then
                                    strFormCD = strTmpNam
                                Else
                                    strFormCD = strFormCD & "_" & strTmpNam
                                End If

                                subSplit = intGNo

                                ' The tab's file name has the form name-int000-int001.xls. If
                                ' ValidFileName returns Plan and the row holds int000 5 and int001
                                ' 12, the result is Plan-5-12.xls.
                                strFileN = ValidFileName(strTmpNam) & "-" & Rs(0).Fields("int000").Value.ToString & "-" & Rs(0).Fields("int001").Value.ToString & ".xls"

                                'タブ作成
                                If E900Tab(E400F, strFileN, intGNo, intGNo2) = True Then
                                    'ワークに読み込み
                                    If E400Set(E400F, -1, subSplit, intR, intC) = True Then
                                        ' Set only when both the tab and its contents have been
                                        ' built.
                                        Ent = True
                                    Else
                                        MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If
                                Else
                                    MessageBox.Show("画面タブを作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            Else
                                ' A missing row leaves the loop silently, as in the first pass.
                                Exit For
                            End If
                        Catch Ex3
                            Call Log(9, Ex3.Message, EventLogEntryType.Error)
                            Exit For
                        Finally
                            'クローズ
                            Adodb.Close(Rs(0))
                        End Try

                    Else
                        Call Log(10, Adodb.Exception, EventLogEntryType.Warning)
                        Exit For
                    End If

                End If
            Next

            '画面作成
            If Ent = True Then
                ' Cleared again so that a failure in E900Tmp alone still sends the function to the
                ' closing branch.
                Ent = False
                ' The caption is the underscore-joined list of names gathered in the pass above.
                E400F.Text = strFormCD

                '900を呼び出し
                If E900Tmp(E400F) = True Then
                    Ent = True
                Else
                    MessageBox.Show("テンプレート画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        End If

        ' Both endings call PBar(4, 0, "") and then PBar(1, 0, ""), so the progress display is
        ' finished the same way on success and failure.
        If Ent = True Then
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
            ' E900Sho runs before E900_GI, so the new screen is shown against the caller and E400F
            ' before E900_GI sets its data from E400F.
            frm900 = New E900F
            Call E900.E900Sho(frm900, frm, E400F)

            'データセット
            Call E900.E900_GI(frm900, E400F)

            ' Temp is set only here, so on the closing branch it keeps its default False.
            Temp = True
        Else
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
            ' The form was shown before any data was loaded, so on failure it is closed here.
            E400F.Close()
        End If

        E400Sho = Temp

    End Function

End Module
