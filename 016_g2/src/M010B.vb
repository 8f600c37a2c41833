' Opens, refreshes and edits a form of four linked detail spreads, and copies, counts or deletes
' the rows behind it in four consecutive numbered tables. M010Sho either reuses an open M010F that
' has the same bytKub, lngTbl and lngRec, or builds a new one and loads its spreads through
' M010Get. It then either places the form's Frame(0) in the caller's last tab (mode 0) or shows
' the form together with an M900F (mode 1). M010Mei refills one level at a time, each level keyed
' by the active row of the level above, so its calls must run from level 0 to level 3. M010Mnu
' chains M010DelDat, the M000B calls and M010Mei for the menu commands, while M010GetDat,
' M010PutDat, M010GetCou and M010DelDat each walk tables lngTbl to lngTbl + 3, matching rows on
' tin000 = bytKub + an id offset and int000 = lngRec.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Module M010B
    '************************************************************************************************
    '* 
    '* 関数名　    :   M010Shoという関数です
    '* 
    '* 返り値　　　:   True
    '*
    '************************************************************************************************
    Public Function M010Sho(ByRef frm As M500F, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef intMode As Short, ByRef strTxt As String) As Boolean

        ' M010Sho returns True only at the end of the mode 0 or mode 1 branches. Any other
        ' intMode, a refused edit lock or an exception leaves the result False. x1 holds whichever
        ' of the four spreads the new-form loop is loading.
        Dim x1 As FarPoint.Win.Spread.FpSpread = Nothing
        Dim intLoc As Short
        ' uni15 is typed Object so that, with Option Strict Off, the M010F members of each open
        ' form can be read late-bound. After the loop breaks on a match, it still refers to the
        ' matching form.
        Dim uni15 As Object
        Dim Form15 As M900F
        Dim Form10 As M010F
        Dim my_Form As M900F
        Dim result As Boolean

        uni15 = Nothing

        ' Choose is 1-based, so intMode 0 picks the first label and intMode 1 the second. Any
        ' other intMode makes Choose return Nothing, which adds an empty string to the text.
        ModuB.PBar(-1, 5, strTxt & Choose(intMode + 1, "選択", "保守") & " 起動中")
        ModuB.PBar(4, 0)

        Try

            ' Only a form whose Name is "M010F" and whose three keys all equal the arguments
            ' counts as a match. The loop stops at the first match, so at most one existing form
            ' is reused.
            For Each uni15 In My.Application.OpenForms
                If uni15.Name = "M010F" Then
                    If uni15.bytKub = bytKub And uni15.lngTbl = lngTbl And uni15.lngRec = lngRec Then
                        result = True
                        Exit For
                    End If
                End If
            Next uni15

            ' Reuse path: the found form is reset and refilled in place instead of a second form
            ' being created for the same keys.
            If result Then

                ModuB.PBar(4, 0)


                uni15.intMode = intMode
                ModuB.PBar(4, 0)
                ModuB.PBar(4, 0)

                ' blnShown stays False for the whole refill below and is set True only after all
                ' four levels have been reloaded.
                uni15.intCancel = True
                uni15.intChange = False
                uni15.blnShown = False

                Select Case intMode
                    Case 0
                        uni15.Option_Renamed(0).Checked = True
                        ' The caller's last tab page of VSIF(0) is taken to be the page for this
                        ' form. Its Tag packs the keys separated by vbCr, for example bytKub 1,
                        ' lngTbl 2010 and lngRec 5 give "1" & vbCr & "2010" & vbCr & "5". If
                        ' VSIF(0) has no pages, index -1 throws and the Catch below logs it.
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = uni15.Text
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr & CStr(lngTbl) & vbCr & CStr(lngRec)
                        uni15.Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)
                        'データセットのデータアダプターのタイプ別にフィル
                        M010Mei(uni15, 0, 0, bytKub, lngTbl, lngRec, 0)
                        ' Levels refill in order because each call reads the ActiveRowIndex of the
                        ' spread above only after that spread's own refill has finished. bytID 0
                        ' here and 20 in mode 1 shift the tin000 filter, so with bytKub 3 mode 0
                        ' reads tin000 3 and mode 1 reads tin000 23.
                        M010Mei(uni15, 1, 0, bytKub, lngTbl, lngRec, uni15._TDBGrid_0.Sheets(0).ActiveRowIndex)
                        M010Mei(uni15, 2, 0, bytKub, lngTbl, lngRec, uni15._TDBGrid_1.Sheets(0).ActiveRowIndex)
                        M010Mei(uni15, 3, 0, bytKub, lngTbl, lngRec, uni15._TDBGrid_2.Sheets(0).ActiveRowIndex)
                        uni15.blnShown = True
                        M010Sho = True
                        Exit Function
                    Case 1
                        uni15.Option_Renamed(1).Checked = True
                        ' The Checked state just set is read back. If it did not stay True, the
                        ' form counts as being edited elsewhere: a warning is shown and the
                        ' function exits returning False, with the reused form's flags already
                        ' reset above.
                        If uni15.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", _
                              MessageBoxButtons.OK, _
                              MessageBoxIcon.Warning)
                            Exit Function
                        End If
                        ' In mode 1 the reused form is shown before its levels are refilled with
                        ' bytID 20.
                        uni15.Show()
                        M010Mei(uni15, 0, 20, bytKub, lngTbl, lngRec, 0)
                        M010Mei(uni15, 1, 20, bytKub, lngTbl, lngRec, uni15._TDBGrid_0.Sheets(0).ActiveRowIndex)
                        M010Mei(uni15, 2, 20, bytKub, lngTbl, lngRec, uni15._TDBGrid_1.Sheets(0).ActiveRowIndex)
                        M010Mei(uni15, 3, 20, bytKub, lngTbl, lngRec, uni15._TDBGrid_2.Sheets(0).ActiveRowIndex)
                        uni15.blnShown = True
                        ' A fresh M900F is created on each mode 1 call and handed, together with
                        ' the M010F, to M900Sho.
                        Form15 = New M900F
                        M900Sho(Form15, uni15)
                        M010Sho = True
                        Exit Function
                End Select
            Else
                ' New-form path. The form's frm is set to N100F before any loading, and N100F is
                ' also used as the owner whenever the form is shown.
                Form10 = New M010F
                Form10.frm = My.Forms.N100F
                '005.ここから...修正(2006/09/14) Icon
                Form10.Icon = My.Resources.ico1001
                '005.ここまで...修正(2006/09/14) Icon

                ModuB.Font_Size(Form10)

                ModuB.PBar(4, 0)
                ' The keys must sit on the form before the loading loop, because M010Get reads
                ' bytKub, lngTbl and lngRec from the form rather than from the arguments.
                Form10.Text = strTxt
                Form10.intMode = intMode
                Form10.bytKub = bytKub
                Form10.lngTbl = lngTbl
                Form10.lngRec = lngRec
                ModuB.PBar(4, 0)


                ' The grid array is reset before the loop; GridArray_Count afterwards decides how
                ' many levels are kept visible and which levels M010Mei will fill.
                Form10.GridArray_ReDim(0, 0)

                ' Each spread's Tag is set to its level number 0 to 3, and M010Get loads that
                ' level from table lngTbl + level.
                For intLoc = 0 To 3
                    Select Case intLoc
                        Case 0
                            x1 = Form10._TDBGrid_0
                            x1.Tag = 0
                        Case 1
                            x1 = Form10._TDBGrid_1
                            x1.Tag = 1
                        Case 2
                            x1 = Form10._TDBGrid_2
                            x1.Tag = 2
                        Case 3
                            x1 = Form10._TDBGrid_3
                            x1.Tag = 3
                    End Select
                    M010Get(Form10, x1, intLoc)
                Next intLoc
                ' Worked cases: a count of 4 keeps every panel; 3 collapses SplitContainer3's
                ' second panel; 2 collapses SplitContainer2's; 1 collapses SplitContainer1's; 0 or
                ' fewer collapses nothing. For example, a count of 2 gives 2 - 1 = 1, which
                ' reaches the SplitContainer2 branch.
                If Form10.GridArray_Count() - 1 >= 3 Then
                ElseIf Form10.GridArray_Count() - 1 >= 2 Then
                    Form10.SplitContainer3.Panel2Collapsed = True
                ElseIf Form10.GridArray_Count() - 1 >= 1 Then
                    Form10.SplitContainer2.Panel2Collapsed = True
                ElseIf Form10.GridArray_Count() - 1 >= 0 Then
                    Form10.SplitContainer1.Panel2Collapsed = True
                End If

                '修正
                Select Case intMode
                    Case 0
                        Form10.Option_Renamed(0).Checked = True
                        ' The new form is shown minimized with N100F as owner and hidden again at
                        ' once, so it has been shown once before its Frame(0) is moved into the
                        ' tab. The form itself stays hidden afterwards.
                        Form10.WindowState = FormWindowState.Minimized
                        Form10.Show(My.Forms.N100F)
                        Form10.Hide()
                        ' Same tab title, key Tag and Frame(0) reparenting as on the reuse path,
                        ' but using the new form.
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = Form10.Text
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr & CStr(lngTbl) & vbCr & CStr(lngRec)
                        Form10.Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)
                        'データセットのデータアダプターのタイプ別にフィル
                        With Form10
                            M010Mei(Form10, 0, 0, bytKub, lngTbl, lngRec, 0)

                            M010Mei(Form10, 1, 0, bytKub, lngTbl, lngRec, Form10._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            M010Mei(Form10, 2, 0, bytKub, lngTbl, lngRec, Form10._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            M010Mei(Form10, 3, 0, bytKub, lngTbl, lngRec, Form10._TDBGrid_2.Sheets(0).ActiveRowIndex)
                        End With

                        ' Mode 0 has no Exit Function here; it falls through to the end, and the
                        ' Finally block still runs.
                        M010Sho = True
                    Case 1
                        Form10.Option_Renamed(1).Checked = True
                        ' This is the same read-back as for a reused form. On refusal the new form
                        ' is disposed unshown and the function returns False.
                        If Form10.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", _
                              MessageBoxButtons.OK, _
                              MessageBoxIcon.Warning)
                            Form10.Dispose()
                            Exit Function
                        End If
                        ' The form is shown only after the lock check passes, and is then refilled
                        ' with bytID 20 just as a reused form is.
                        Form10.Show(My.Forms.N100F)
                        'データセットのデータアダプターのタイプ別にフィル
                        With Form10
                            M010Mei(Form10, 0, 20, bytKub, lngTbl, lngRec, 0)
                            M010Mei(Form10, 1, 20, bytKub, lngTbl, lngRec, Form10._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            M010Mei(Form10, 2, 20, bytKub, lngTbl, lngRec, Form10._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            M010Mei(Form10, 3, 20, bytKub, lngTbl, lngRec, Form10._TDBGrid_2.Sheets(0).ActiveRowIndex)
                        End With
                        my_Form = New M900F
                        '019.ここから...修正(2006/10/20) UniqueKY を取得してから M900 を表示する。
                        M900Sho(my_Form, Form10)
                        '019.ここまで...修正(2006/10/20) UniqueKY を取得してから M900 を表示する。
                        M010Sho = True
                        Exit Function
                End Select

            End If

        Catch ex As Exception

            ' Any exception on either path is logged with code 1 and the function returns whatever
            ' has been set so far, which is False unless the True assignment was already reached.
            Call Log(1, ex.Message, EventLogEntryType.Error)

        Finally

            ' Finally runs on every exit, including each Exit Function above and the exception
            ' path, so the closing PBar calls are never skipped.
            ModuB.PBar(4, 0)
            ModuB.PBar(1, 0)

        End Try

    End Function
    ''' <summary>
    ''' M010Fun acts only when frm.intLoc is -1. With intCancel 0 it simply checks option 0.
    ''' Otherwise, if intChange is -1 it asks before discarding changes, and if intChange is
    ''' anything else it checks option 0 without asking. It returns True only when the user answers
    ''' No; every other path returns False.
    ''' </summary>
    Function M010Fun(ByRef frm As M010F) As Boolean
        If frm.intLoc = -1 Then
            If frm.intCancel = 0 Then
                frm.Option_Renamed(0).Checked = True
            Else
                If frm.intChange = -1 Then
                    ' The answer is stored in My.Settings.Q000F_Action before it is tested, so the
                    ' setting keeps the most recent answer. Button2 makes No the default.
                    My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", _
                      MessageBoxButtons.YesNo, _
                      MessageBoxIcon.Question, _
                      MessageBoxDefaultButton.Button2)

                    Select Case My.Settings.Q000F_Action
                        Case DialogResult.Yes
                            ' On Yes, intChange is cleared first, so the option change that
                            ' follows no longer counts as pending edits.
                            frm.intChange = 0
                            frm.Option_Renamed(0).Checked = True

                        Case DialogResult.No
                            M010Fun = True
                            Exit Function
                    End Select
                Else
                    frm.Option_Renamed(0).Checked = True
                End If
            End If
        End If

    End Function
    '************************************************************************************************
    '* 
    '* 関数名　    :   M010Mnuという関数です
    '* 
    '* 機能　　　　:   メニュー処理を行います
    '* 
    '* 返り値　　　:   なし
    '*
    '************************************************************************************************
    Public Sub M010Mnu(ByRef frm As M010F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        ' M010Mnu dispatches on mn0 (menu) and mn1 (item). Under mn0 0, mn2 is passed on to the
        ' T200B calls. Under mn0 1, the level being worked on comes from SplitContainer1.Tag
        ' instead.
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim shoTbl As Short
        Dim shoRec As Short
        Select Case mn0
            Case 0
                'データメニュー
                bytKub = frm.bytKub
                lngTbl = frm.lngTbl
                lngRec = frm.lngRec
                ' CShort throws OverflowException for table or record numbers outside -32768 to
                ' 32767, and nothing in this method catches it.
                shoTbl = CShort(lngTbl)
                shoRec = CShort(lngRec)

                Select Case mn1
                    Case 6
                        ' Item 6 hands mn2 and the keys to T200Out; its result is not acted on.
                        If T200B.T200Out(mn2, shoRec, shoTbl) Then
                        End If
                    Case 7
                        Dim i As Short
                        ' Item 7 offsets mn2 by 10 before calling T200Ins, so mn2 2 is passed as
                        ' 12. Only a True result marks the form changed, saves it and refills it.
                        i = mn2 + 10
                        If T200B.T200Ins(i, shoRec, shoTbl) Then
                            frm.intChange = -1
                            If M000B.M000Upd(frm) Then
                                ' The counters are recomputed with bytID 20 before the refill; the
                                ' refill runs whether or not M010GetCou succeeds.
                                If M010GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) Then
                                End If
                                M010Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                M010Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                M010Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                M010Mei(frm, 3, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets(0).ActiveRowIndex)

                            End If
                        End If

                End Select
            Case 1
                '編集メニュー
                Select Case mn1
                    Case 1
                        '切り取り
                        If Len(frm.SplitContainer1.Tag) Then
                            Dim imn2 As Short
                            ' The Tag is converted implicitly to Short, giving the level 0 to 3
                            ' that the M000B calls work on.
                            imn2 = frm.SplitContainer1.Tag
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を切り取ります、よろしいですか。", "確認", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2)

                            Select Case My.Settings.Q000F_Action
                                Case DialogResult.Yes 'Work_Id
                                    ' Cut chain: clear the Work_ID copy in all four tables, save,
                                    ' copy the chosen level, delete it, mark changed, save again,
                                    ' then refill. Each step runs only if the previous one
                                    ' returned True, so a failure anywhere stops the chain without
                                    ' a refill.
                                    If M010DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) Then
                                        If M000B.M000Upd(frm) Then
                                            If M000B.M000Cop(frm, 0, imn2) Then
                                                If M000B.M000Del(frm, imn2) Then
                                                    frm.intChange = -1
                                                    If M000B.M000Upd(frm) Then
                                                        M010Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                        M010Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                        M010Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                        M010Mei(frm, 3, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If

                                Case DialogResult.No
                                    Exit Sub
                            End Select
                        Else
                            Beep()
                        End If
                    ' Item 2 runs the same M010DelDat, M000Upd and M000Cop steps as a cut, but
                    ' with no confirmation, no M000Del and no change flag. After a successful
                    ' M000Upd, the grids are refilled whatever M000Cop returns.
                    Case 2
                        '元に戻す
                        If Len(frm.SplitContainer1.Tag) Then
                            Dim imn2 As Short
                            imn2 = frm.SplitContainer1.Tag
                            If M010DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) Then
                                If M000B.M000Upd(frm) Then
                                    If M000B.M000Cop(frm, 0, imn2) Then
                                    End If
                                    M010Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                    M010Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                    M010Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                    M010Mei(frm, 3, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                End If
                            End If
                        Else
                            Beep()
                        End If
                    Case 3
                        '貼り付け
                        If Len(frm.SplitContainer1.Tag) Then
                            Dim imn2 As Short
                            imn2 = frm.SplitContainer1.Tag
                            Dim itblSou As Integer
                            ' The paste source key depends on the level. Level 0 uses 0. Level k
                            ' reads column 2 of the active row in the spread one level up; for
                            ' example, level 2 reads _TDBGrid_1's active row, which is the same
                            ' parent-key column M010Mei filters on.
                            Select Case imn2
                                Case 0
                                    itblSou = 0
                                Case 1
                                    itblSou = frm._TDBGrid_0.Sheets(0).Cells(frm._TDBGrid_0.Sheets(0).ActiveRowIndex, 2).Value
                                Case 2
                                    itblSou = frm._TDBGrid_1.Sheets(0).Cells(frm._TDBGrid_1.Sheets(0).ActiveRowIndex, 2).Value
                                Case 3
                                    itblSou = frm._TDBGrid_2.Sheets(0).Cells(frm._TDBGrid_2.Sheets(0).ActiveRowIndex, 2).Value
                            End Select
                            ' M000Pst receives the level, the parent key and -1. Only a True
                            ' result marks the form changed and leads to save and refill.
                            If M000B.M000Pst(frm, imn2, itblSou, -1) Then
                                frm.intChange = -1
                                If M000B.M000Upd(frm) Then
                                    M010Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                    M010Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                    M010Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                    M010Mei(frm, 3, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets(0).ActiveRowIndex)

                                End If
                            End If
                        Else
                            Beep()
                        End If
                    Case 8
                    ' Item 8 does nothing. Item 9 deletes the selected level after a confirmation
                    ' defaulting to No: save, delete, mark changed, save, refill. Unlike a cut, it
                    ' neither clears the Work_ID rows nor copies first.
                    Case 9
                        '削除
                        If Len(frm.SplitContainer1.Tag) Then
                            Dim imn2 As Short
                            imn2 = frm.SplitContainer1.Tag
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を削除します、よろしいですか。", "確認", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2)

                            Select Case My.Settings.Q000F_Action
                                Case DialogResult.Yes
                                    If M000B.M000Upd(frm) Then
                                        If M000B.M000Del(frm, imn2) Then
                                            frm.intChange = -1
                                            If M000B.M000Upd(frm) Then
                                                M010Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                M010Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                M010Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                M010Mei(frm, 3, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets(0).ActiveRowIndex)
                                            End If
                                        End If
                                    End If
                                Case DialogResult.No
                                    Exit Sub
                            End Select
                        Else
                            Beep()
                        End If
                End Select
            ' mn0 2, and any mn0 other than 0 or 1, does nothing.
            Case 2

        End Select
    End Sub
    ''' <summary>
    ''' M010Get loads one level's spread from table lngTbl + intInd, using the keys stored on the
    ''' form. For example, lngTbl 2010 with intInd 3 loads from table 2013.
    ''' </summary>
    Sub M010Get(ByRef frm As M010F, ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef intInd As Short)
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer

        bytKub = frm.bytKub
        lngTbl = frm.lngTbl + intInd
        lngRec = frm.lngRec

        Load_Spread_Master(frm, Spread, intInd, bytKub, lngTbl, lngRec)

    End Sub
    ''' <summary>
    ''' M010DelDat deletes, in each of the four tables lngTbl to lngTbl + 3, the rows whose tin000
    ''' equals bytKub + bytToID and whose int000 equals lngRec. Both operands are Byte, so a sum
    ''' above 255 throws OverflowException, and this function does not catch it.
    ''' </summary>
    Function M010DelDat(ByVal frm As Object, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim G1ADOCommand As ADODB_Processing.Command
        G1ADOCommand = New ADODB_Processing.Command
        Dim intTblCou As Integer
        Dim intTbl As Integer
        Dim strSQL As String
        Dim intPstRecCou As Integer
        Dim lngMaxRecCou As Integer

        intTblCou = 0
        Do
            G1ADOCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' Example: lngTbl 2010, bytKub 1, bytToID 20 and lngRec 7 give "DELETE FROM t_2010
            ' WHERE tin000 = 21 AND int000 = 7", then the same statement for t_2011, t_2012 and
            ' t_2013.
            G1ADOCommand.CommandText = _
            "DELETE FROM t_" & VB6.Format(lngTbl + intTblCou, "0000") & _
            " WHERE tin000 = " & CStr(bytKub + bytToID) & _
            " AND int000 = " & CStr(lngRec)

            ' The loop stops at the first table whose Execute returns False, logging the command's
            ' Exception and returning False; tables after it are not touched.
            If G1ADOCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
            Else
                Call Log(1, G1ADOCommand.Exception, EventLogEntryType.Warning)
                Return False
            End If

            intTblCou = intTblCou + 1
        Loop Until (intTblCou >= 4)
        Return True
    End Function
    ''' <summary>
    ''' M010GetDat copies the rows keyed by bytKub + bytFromID and lngRec into new rows keyed by
    ''' bytKub + bytToID, one table at a time. While copying it records the highest int001 per level
    ''' in the form's counters. frm is late-bound and must expose lngUser and the four
    ''' t_201x_int001_Count members.
    ''' </summary>
    Function M010GetDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim recOTbl As ADODB_Processing.Recordset
        recOTbl = New ADODB_Processing.Recordset
        Dim intTblCou As Integer
        Dim intTbl As Integer
        Dim strSQL As String
        Dim intPstRecCou As Integer
        Dim lngMaxRecCou As Integer
        Dim recALL(1) As ADODB.Recordset
        Dim recFld As ADODB.Field

        ' Counters start at frm.lngUser when N100F is in mode 2 and at 0 otherwise. They are only
        ' ever raised below, so in mode 2 they never drop under lngUser.
        If My.Forms.N100F.intMode = 2 Then
            frm.t_2010_int001_Count = frm.lngUser
            frm.t_2011_int001_Count = frm.lngUser
            frm.t_2012_int001_Count = frm.lngUser
            frm.t_2013_int001_Count = frm.lngUser
        Else
            frm.t_2010_int001_Count = 0
            frm.t_2011_int001_Count = 0
            frm.t_2012_int001_Count = 0
            frm.t_2013_int001_Count = 0
        End If
        intTblCou = 0
        Do
            lngMaxRecCou = 0
            strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTblCou, "0000"))

            ' recALL(0) is the whole target table, opened dynamic and optimistic so that AddNew
            ' and Update can append to it. recALL(1) is the read-only source selection.
            If recOTbl.Open(My.Settings.ADODB_ConnectionClass, recALL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTblCou, "0000")) & _
                             " WHERE tin000 = " & CStr(bytKub + bytFromID) & _
                             " AND int000 = " & CStr(lngRec) & _
                             " ORDER BY int001"
                    ' The ORDER BY int001 makes the last copied row the one with the largest
                    ' int001.
                    If recOTbl.Open(My.Settings.ADODB_ConnectionClass, recALL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If recOTbl.MoveFirst(recALL(1)) Then
                                Do Until recALL(1).EOF
                                    If recOTbl.AddNew(recALL(0)) Then
                                        For Each recFld In recALL(1).Fields
                                            recALL(0).Fields(recFld.Name).Value = recALL(1).Fields(recFld.Name).Value
                                        Next recFld
                                        ' Every field is copied by name first, and only then is
                                        ' tin000 overwritten, so the new row differs from its
                                        ' source only in that key.
                                        recALL(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        ' For example, source int001 values 3, 5 and 9 leave
                                        ' lngMaxRecCou at 9. If MoveFirst returns False, nothing
                                        ' is copied and it stays 0.
                                        lngMaxRecCou = recALL(1).Fields("int001").Value
                                        If recOTbl.Update(recALL(0)) Then
                                        Else
                                            Call Log(1, recOTbl.Exception, EventLogEntryType.Warning)
                                            Call recOTbl.CancelUpdate(recALL(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, recOTbl.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    recALL(1).MoveNext()
                                Loop

                            End If

                            ' The counters are chosen by loop position, not by table number, so
                            ' the first table's maximum always goes to t_2010_int001_Count
                            ' whatever lngTbl is. With lngUser 100 in mode 2, a maximum of 9
                            ' leaves the counter at 100; in other modes it becomes 9.
                            Select Case intTblCou
                                Case 0
                                    If lngMaxRecCou > frm.t_2010_int001_Count Then
                                        frm.t_2010_int001_Count = lngMaxRecCou
                                    End If
                                Case 1
                                    If lngMaxRecCou > frm.t_2011_int001_Count Then
                                        frm.t_2011_int001_Count = lngMaxRecCou
                                    End If
                                Case 2
                                    If lngMaxRecCou > frm.t_2012_int001_Count Then
                                        frm.t_2012_int001_Count = lngMaxRecCou
                                    End If
                                Case 3
                                    If lngMaxRecCou > frm.t_2013_int001_Count Then
                                        frm.t_2013_int001_Count = lngMaxRecCou
                                    End If
                            End Select
                        Catch ex As Exception

                            ' Each failure point logs a distinct code from 1 to 6 and returns
                            ' False at once. The Finally blocks still close whichever of the two
                            ' recordsets were opened.
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally

                            recOTbl.Close(recALL(1))

                        End Try
                    Else
                        Call Log(4, recOTbl.Exception, EventLogEntryType.Warning)

                        Return False
                    End If

                Catch ex As Exception

                    Call Log(5, ex.Message, EventLogEntryType.Error)

                    Return False

                Finally

                    recOTbl.Close(recALL(0))

                End Try
            Else
                Call Log(6, recOTbl.Exception, EventLogEntryType.Warning)

                Return False
            End If
            intTblCou = intTblCou + 1
        Loop Until (intTblCou >= 4)

        Return True
    End Function
    ''' <summary>
    ''' M010GetCou sets the same four counters as M010GetDat without copying anything. For each
    ''' table it reads int001 from the last row of the matching rows sorted by int001, which is
    ''' their maximum, and raises the counter for that position if it is higher.
    ''' </summary>
    Function M010GetCou(ByVal frm As Object, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim recOTbl As ADODB_Processing.Recordset
        recOTbl = New ADODB_Processing.Recordset
        Dim intTblCou As Integer
        Dim intTbl As Integer
        Dim strSQL As String
        Dim intPstRecCou As Integer
        Dim lngMaxRecCou As Integer
        Dim recALL(1) As ADODB.Recordset

        If My.Forms.N100F.intMode = 2 Then
            frm.t_2010_int001_Count = frm.lngUser
            frm.t_2011_int001_Count = frm.lngUser
            frm.t_2012_int001_Count = frm.lngUser
            frm.t_2013_int001_Count = frm.lngUser
        Else
            frm.t_2010_int001_Count = 0
            frm.t_2011_int001_Count = 0
            frm.t_2012_int001_Count = 0
            frm.t_2013_int001_Count = 0
        End If
        intTblCou = 0
        Do
            lngMaxRecCou = 0

            strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTblCou, "0000")) & _
                   " WHERE tin000 = " & CStr(bytKub + bytID) & _
                   " AND int000 = " & CStr(lngRec) & _
                   " ORDER BY int001"

            ' The source is opened with a dynamic cursor rather than forward-only, since ADO
            ' forward-only cursors cannot move to the last row.
            If recOTbl.Open(My.Settings.ADODB_ConnectionClass, recALL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try

                    ' If MoveLast returns False, for example because no rows match, lngMaxRecCou
                    ' stays 0 and the counter keeps its starting value.
                    If recOTbl.MoveLast(recALL(1)) Then
                        lngMaxRecCou = recALL(1).Fields("int001").Value
                    End If
                    Select Case intTblCou
                        Case 0
                            If lngMaxRecCou > frm.t_2010_int001_Count Then
                                frm.t_2010_int001_Count = lngMaxRecCou
                            End If
                        Case 1
                            If lngMaxRecCou > frm.t_2011_int001_Count Then
                                frm.t_2011_int001_Count = lngMaxRecCou
                            End If
                        Case 2
                            If lngMaxRecCou > frm.t_2012_int001_Count Then
                                frm.t_2012_int001_Count = lngMaxRecCou
                            End If
                        Case 3
                            If lngMaxRecCou > frm.t_2013_int001_Count Then
                                frm.t_2013_int001_Count = lngMaxRecCou
                            End If
                        Case Else

                    End Select
                Catch ex As Exception

                    Call Log(1, ex.Message, EventLogEntryType.Error)

                    Return False
                Finally

                    recOTbl.Close(recALL(1))

                End Try
            Else
                Call Log(2, recOTbl.Exception, EventLogEntryType.Warning)
                Return False
            End If
            intTblCou = intTblCou + 1
        Loop Until (intTblCou >= 4)

        Return True
    End Function
    ''' <summary>
    ''' M010PutDat performs the same four-table copy from tin000 bytKub + bytFromID to bytKub +
    ''' bytToID as M010GetDat, with the same failure codes and cleanup, but it neither sorts the
    ''' source rows nor touches the counters.
    ''' </summary>
    Function M010PutDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim recOTbl As ADODB_Processing.Recordset
        recOTbl = New ADODB_Processing.Recordset
        Dim intTblCou As Integer
        Dim intTbl As Integer
        Dim strSQL As String
        Dim intPstRecCou As Integer
        Dim recALL(1) As ADODB.Recordset
        Dim recFld As ADODB.Field

        intTblCou = 0
        Do
            strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTblCou, "0000"))

            If recOTbl.Open(My.Settings.ADODB_ConnectionClass, recALL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTblCou, "0000")) & _
                             " WHERE tin000 = " & CStr(bytKub + bytFromID) & _
                             " AND int000 = " & CStr(lngRec)

                    If recOTbl.Open(My.Settings.ADODB_ConnectionClass, recALL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If recOTbl.MoveFirst(recALL(1)) Then
                                Do Until recALL(1).EOF
                                    If recOTbl.AddNew(recALL(0)) Then
                                        For Each recFld In recALL(1).Fields
                                            recALL(0).Fields(recFld.Name).Value = recALL(1).Fields(recFld.Name).Value
                                        Next recFld
                                        recALL(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        If recOTbl.Update(recALL(0)) Then
                                        Else
                                            Call Log(1, recOTbl.Exception, EventLogEntryType.Warning)
                                            Call recOTbl.CancelUpdate(recALL(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, recOTbl.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    recALL(1).MoveNext()
                                Loop

                            End If

                        Catch ex As Exception

                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally

                            recOTbl.Close(recALL(1))

                        End Try
                    Else
                        Call Log(4, recOTbl.Exception, EventLogEntryType.Warning)

                        Return False
                    End If

                Catch ex As Exception

                    Call Log(5, ex.Message, EventLogEntryType.Error)

                    Return False

                Finally

                    recOTbl.Close(recALL(0))

                End Try
            Else
                Call Log(6, recOTbl.Exception, EventLogEntryType.Warning)

                Return False
            End If
            intTblCou = intTblCou + 1
        Loop Until (intTblCou >= 4)

        Return True
    End Function
    ''' <summary>
    ''' M010Mei refreshes one level: it saves and accepts that level's pending edits, refills its
    ''' table filtered by tin000 = bytKub + bytID, lngRec and a parent key, restores the active
    ''' cell, then reapplies highlighting. Levels 1 to 3 are skipped unless GridArray_Count shows
    ''' the form has that many levels.
    ''' </summary>
    Function M010Mei(ByVal frm As M010F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean

        Dim lngClm As Integer
        Dim lngRow As Integer
        Dim i As Integer
        Dim lngWorkRow As Integer

        Dim MyStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle
        MyStyle.BackColor = Color.LightYellow

        Select Case intInd
            Case 0
                With frm
                    lngClm = ._TDBGrid_0.Sheets(0).ActiveColumnIndex
                    lngRow = ._TDBGrid_0.Sheets(0).ActiveRowIndex
                    ' Pending grid edits are written back and accepted before FillBy, so the
                    ' refill neither loses them nor leaves them marked as changed.
                    .T_2010_TableAdapter.Update(.T_2010_DataSet.t_2010)
                    .T_2010_DataSet.t_2010.AcceptChanges()
                    ' Level 0 has no parent level, so its parent key is always 0.
                    .T_2010_TableAdapter.FillBy(.T_2010_DataSet.t_2010, CByte(bytKub + bytID), lngRec, 0)

                    ' When intLoc is -1, an unbound row labelled "*" is appended after the data
                    ' rows; level 0 always gets it in that case.
                    If frm.intLoc = -1 Then
                        ._TDBGrid_0.Sheets(0).AddUnboundRows(._TDBGrid_0.Sheets(0).RowCount, 1)
                        ._TDBGrid_0.Sheets(0).SetRowLabel(._TDBGrid_0.Sheets(0).RowCount - 1, 0, "*")
                    End If
                    ' The saved active cell is restored only if that row still exists after the
                    ' refill; otherwise the spread keeps whatever position the refill left.
                    If lngRow < ._TDBGrid_0.Sheets(0).RowCount Then
                        ._TDBGrid_0.Sheets(0).SetActiveCell(lngRow, lngClm)
                    End If

                    ' With the "*" row present, the loop stops at RowCount - 2 so that the extra
                    ' row gets no format.
                    If frm.intLoc = -1 Then
                        For lngWorkRow = 0 To ._TDBGrid_0.Sheets(0).RowCount - 2
                            ' The formula names the third column (index 2) and the 1-based row.
                            ' For example, row index 4 with lngUser 100 gives "C5 < 100", so rows
                            ' whose column-2 value is below lngUser get the light yellow MyStyle.
                            ._TDBGrid_0.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_0.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                        Next
                    Else
                        For lngWorkRow = 0 To ._TDBGrid_0.Sheets(0).RowCount - 1
                            ._TDBGrid_0.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_0.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                        Next
                    End If
                End With
            Case 1
                ' Level 1 runs only when at least two grids are in use, matching the panel
                ' collapsing done in M010Sho.
                If frm.GridArray_Count() - 1 >= 1 Then
                    With frm

                        lngClm = ._TDBGrid_1.Sheets(0).ActiveColumnIndex
                        lngRow = ._TDBGrid_1.Sheets(0).ActiveRowIndex

                        .T_2011_TableAdapter.Update(.T_2011_DataSet.t_2011)
                        .T_2011_DataSet.t_2011.AcceptChanges()
                        ' Column 2 of the parent spread holds the key that filters this level; it
                        ' is the same column the highlight formula tests and the paste command
                        ' reads.
                        Dim lngNo As Integer = 2
                        Dim blnMark As Boolean = False
                        ' lngRowIndex is checked only against the parent's RowCount. An index past
                        ' the end, or -1 from a parent with no active row, both lead to the i = -1
                        ' branch and a parent key of 0.
                        If lngRowIndex < ._TDBGrid_0.Sheets(0).RowCount Then
                            i = lngRowIndex
                        Else
                            i = -1
                        End If
                        If i = -1 Then
                            .T_2011_TableAdapter.FillBy(.T_2011_DataSet.t_2011, CByte(bytKub + bytID), lngRec, 0)
                        Else
                            ' An empty parent key cell also falls back to key 0. Only a real key
                            ' adds the "*" row, so blnMark is True only in that case.
                            If ._TDBGrid_0.Sheets(0).Cells(i, lngNo).Value = Nothing Then
                                .T_2011_TableAdapter.FillBy(.T_2011_DataSet.t_2011, CByte(bytKub + bytID), lngRec, 0)
                            Else
                                .T_2011_TableAdapter.FillBy(.T_2011_DataSet.t_2011, CByte(bytKub + bytID), lngRec, ._TDBGrid_0.Sheets(0).Cells(i, lngNo).Value)

                                If frm.intLoc = -1 Then
                                    ._TDBGrid_1.Sheets(0).AddUnboundRows(._TDBGrid_1.Sheets(0).RowCount, 1)
                                    blnMark = True
                                    ._TDBGrid_1.Sheets(0).SetRowLabel(._TDBGrid_1.Sheets(0).RowCount - 1, 0, "*")
                                End If
                            End If
                        End If


                        If lngRow < ._TDBGrid_1.Sheets(0).RowCount Then
                            ._TDBGrid_1.Sheets(0).SetActiveCell(lngRow, lngClm)
                        End If

                        ' blnMark, rather than intLoc, decides whether the last row is skipped,
                        ' because the "*" row is added here only when a parent key was used.
                        If blnMark Then
                            For lngWorkRow = 0 To ._TDBGrid_1.Sheets(0).RowCount - 2
                                ._TDBGrid_1.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_1.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        Else
                            For lngWorkRow = 0 To ._TDBGrid_1.Sheets(0).RowCount - 1
                                ._TDBGrid_1.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_1.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        End If
                    End With
                End If
            Case 2
                ' Level 2 repeats the level 1 steps one level lower: it checks that three grids
                ' exist and takes its parent key from _TDBGrid_1's row lngRowIndex.
                If frm.GridArray_Count() - 1 >= 2 Then

                    With frm
                        lngClm = ._TDBGrid_2.Sheets(0).ActiveColumnIndex
                        lngRow = ._TDBGrid_2.Sheets(0).ActiveRowIndex

                        .T_2012_TableAdapter.Update(.T_2012_DataSet.t_2012)
                        .T_2012_DataSet.t_2012.AcceptChanges()
                        Dim lngNo As Integer = 2
                        Dim blnMark As Boolean = False
                        If lngRowIndex < ._TDBGrid_1.Sheets(0).RowCount Then
                            i = lngRowIndex
                        Else
                            i = -1
                        End If
                        If i = -1 Then
                            .T_2012_TableAdapter.FillBy(.T_2012_DataSet.t_2012, CByte(bytKub + bytID), lngRec, 0)
                        Else
                            If ._TDBGrid_1.Sheets(0).Cells(i, lngNo).Value = Nothing Then
                                .T_2012_TableAdapter.FillBy(.T_2012_DataSet.t_2012, CByte(bytKub + bytID), lngRec, 0)
                            Else
                                .T_2012_TableAdapter.FillBy(.T_2012_DataSet.t_2012, CByte(bytKub + bytID), lngRec, ._TDBGrid_1.Sheets(0).Cells(i, lngNo).Value)

                                If frm.intLoc = -1 Then
                                    ._TDBGrid_2.Sheets(0).AddUnboundRows(._TDBGrid_2.Sheets(0).RowCount, 1)
                                    blnMark = True
                                    ._TDBGrid_2.Sheets(0).SetRowLabel(._TDBGrid_2.Sheets(0).RowCount - 1, 0, "*")
                                End If
                            End If
                        End If

                        If lngRow < ._TDBGrid_2.Sheets(0).RowCount Then
                            ._TDBGrid_2.Sheets(0).SetActiveCell(lngRow, lngClm)
                        End If


                        If blnMark Then
                            For lngWorkRow = 0 To ._TDBGrid_2.Sheets(0).RowCount - 2
                                ._TDBGrid_2.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_2.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        Else
                            For lngWorkRow = 0 To ._TDBGrid_2.Sheets(0).RowCount - 1
                                ._TDBGrid_2.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_2.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        End If
                    End With
                End If
            Case 3
                ' Level 3 repeats the same steps again, requiring four grids and taking its parent
                ' key from _TDBGrid_2's row lngRowIndex.
                If frm.GridArray_Count() - 1 >= 3 Then
                    With frm

                        lngClm = ._TDBGrid_3.Sheets(0).ActiveColumnIndex
                        lngRow = ._TDBGrid_3.Sheets(0).ActiveRowIndex

                        .T_2013_TableAdapter.Update(.T_2013_DataSet.t_2013)
                        .T_2013_DataSet.t_2013.AcceptChanges()
                        Dim lngNo As Integer = 2
                        Dim blnMark As Boolean = False
                        If lngRowIndex < ._TDBGrid_2.Sheets(0).RowCount Then
                            i = lngRowIndex
                        Else
                            i = -1
                        End If
                        If i = -1 Then
                            .T_2013_TableAdapter.FillBy(.T_2013_DataSet.t_2013, CByte(bytKub + bytID), lngRec, 0)
                        Else
                            If ._TDBGrid_2.Sheets(0).Cells(i, lngNo).Value = Nothing Then
                                .T_2013_TableAdapter.FillBy(.T_2013_DataSet.t_2013, CByte(bytKub + bytID), lngRec, 0)
                            Else
                                .T_2013_TableAdapter.FillBy(.T_2013_DataSet.t_2013, CByte(bytKub + bytID), lngRec, ._TDBGrid_2.Sheets(0).Cells(i, lngNo).Value)

                                If frm.intLoc = -1 Then
                                    ._TDBGrid_3.Sheets(0).AddUnboundRows(._TDBGrid_3.Sheets(0).RowCount, 1)
                                    blnMark = True
                                    ._TDBGrid_3.Sheets(0).SetRowLabel(._TDBGrid_3.Sheets(0).RowCount - 1, 0, "*")
                                End If
                            End If
                        End If

                        If lngRow < ._TDBGrid_3.Sheets(0).RowCount Then
                            ._TDBGrid_3.Sheets(0).SetActiveCell(lngRow, lngClm)
                        End If

                        If blnMark Then
                            For lngWorkRow = 0 To ._TDBGrid_3.Sheets(0).RowCount - 2
                                ._TDBGrid_3.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_3.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        Else
                            For lngWorkRow = 0 To ._TDBGrid_3.Sheets(0).RowCount - 1
                                ._TDBGrid_3.Sheets(0).SetConditionalFormat(lngWorkRow, 2, 1, ._TDBGrid_3.Sheets(0).ColumnCount, MyStyle, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (lngWorkRow + 1).ToString & " < " & frm.lngUser.ToString)
                            Next
                        End If
                    End With
                End If

        End Select


    End Function
End Module
