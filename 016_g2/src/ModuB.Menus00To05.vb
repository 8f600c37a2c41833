' Dispatches the main form's menu choices for menus 0 to 5, reading the chosen item from
' My.Settings.N100F_Menu1 (and often a sub-item from N100F_Menu2) and acting on g2.N100F. menu00
' opens entry screens through T000Sho, E000Sho and O000Sho, and when a picker returns a jump code
' it rewrites the N100F_Menu0..4 settings and re-enters menu_Events. menu02 toggles bar
' visibility, and menu03 routes master-file requests either into an M500F form or a standalone
' M0x0Sho screen and also runs system output. menu04 arranges MDI children, and menu05 opens help,
' version and web pages. The menu settings must be written before any of these subs is called,
' since they take no arguments and read only those settings.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module ModuB
    ''' <summary>
    ''' intTool supplies the function code, and intData selects the E000Sho path (0) or the O000Sho
    ''' path (1) in items 0 and 1.
    ''' </summary>
    Public Sub menu00()
        Dim intCap_Func As Short
        Dim intWork As Integer, intInk As Short
        ' intCancel starts at 0, so the re-dispatch after the picker runs only when T000Sho
        ' reported a cancel or jump code.
        Dim intCancel As Short
        intCap_Func = CType(g2.N100F.intTool, Short)
        intInk = CType(g2.N100F.intData, Short)
        Select Case My.Settings.N100F_Menu1
            Case 0
                'No1:顧客
                Select Case intInk
                    Case 0
                        Call E000Sho(0, intCap_Func, 0, 0, 0, 0)
                    Case 1
                        Call O000Sho(0, CType(g2.N100F.intMode - 1, Short), 0)
                End Select
            Case 1
                'No2:仕入先
                Select Case intInk
                    Case 0
                        Dim SDT As T000F = New T000F
                        ' After T000Sho, SDT.intCancel is 0 on OK, positive for a jump code, or
                        ' -2; on OK, lngRec(0) holds the chosen record.
                        Call T000Sho(SDT, 0, intInk, intCap_Func, 0, Nothing)
                        If SDT.intCancel = 0 Then
                            'OK時
                            intWork = SDT.lngRec(0) 'GS_TORI
                            ' A zero record opens E000Sho in mode 0 with no record; any other
                            ' value opens mode 1 with that record.
                            If intWork = 0 Then
                                Call E000Sho(0, intCap_Func, intWork, 0, 0, 0)
                            Else
                                Call E000Sho(1, intCap_Func, intWork, 0, 0, 0)
                            End If
                        ElseIf SDT.intCancel > 0 Then
                            intCancel = SDT.intCancel
                        ElseIf SDT.intCancel = -2 Then
                            intCancel = -2
                        End If
                        ' lngKID is checked whatever the OK or cancel outcome; a positive value
                        ' opens E000Sho again with function 1 and that value as its fifth
                        ' argument.
                        intWork = SDT.lngKID
                        SDT = Nothing
                        If intWork > 0 Then
                            Call E000Sho(0, 1, 0, 0, intWork, 0)
                        End If

                        ' -2 re-runs menu_Events with the unchanged settings, and negatives other
                        ' than -2 leave intCancel at 0. A positive code is split into menu and
                        ' item: 23 gives N100F_Menu1 = 2 and N100F_Menu2 = 3, with Menu0, Menu3
                        ' and Menu4 cleared before the dispatch.
                        If intCancel = -2 Then
                            menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, _
                                        My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                        ElseIf intCancel <> 0 Then
                            My.Settings.N100F_Menu0 = 0
                            My.Settings.N100F_Menu1 = CType(intCancel \ 10, Short)
                            My.Settings.N100F_Menu2 = CType(intCancel Mod 10, Short)
                            My.Settings.N100F_Menu3 = 0
                            My.Settings.N100F_Menu4 = 0
                            menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, _
                                        My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                        End If
                    Case 1
                        'No2-2:仕入先納品先
                        intCap_Func = CType(g2.N100F.intMode - 1, Short)
                        Dim SDT As T000F = New T000F
                        Call T000Sho(SDT, 0, intInk, intCap_Func, 0, Nothing)
                        If SDT.intCancel = 0 Then
                            'OK時
                            intCap_Func = SDT.bytKub(0)
                            intWork = SDT.lngRec(0) 'GS_TORI
                            ' A zero record opens O000Sho in mode 0. Otherwise the mode is 1,
                            ' except -1 when N100F.intMode is 2 and the returned kind is 0.
                            If intWork = 0 Then
                                Call O000Sho(0, intCap_Func, intWork)
                            Else
                                If g2.N100F.intMode = 2 And intCap_Func = 0 Then
                                    Call O000Sho(-1, intCap_Func, intWork)
                                Else
                                    Call O000Sho(1, intCap_Func, intWork)
                                End If
                            End If
                        ElseIf SDT.intCancel > 0 Then
                            intCancel = SDT.intCancel
                        ElseIf SDT.intCancel = -2 Then
                            intCancel = -2
                        End If
                        SDT = Nothing
                        ' Uses the same cancel handling as the other branch, but without the
                        ' lngKID follow-up.
                        If intCancel = -2 Then
                            menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, _
                                        My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                        ElseIf intCancel <> 0 Then
                            My.Settings.N100F_Menu0 = 0
                            My.Settings.N100F_Menu1 = CType(intCancel \ 10, Short)
                            My.Settings.N100F_Menu2 = CType(intCancel Mod 10, Short)
                            My.Settings.N100F_Menu3 = 0
                            My.Settings.N100F_Menu4 = 0
                            menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, _
                                        My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                        End If

                End Select
                'No7:前回入力の呼出し
            Case 6
                ' The result of T200Out is ignored; timer 1 is restarted with Tag reset to 0
                ' either way.
                If T200Out(My.Settings.N100F_Menu2, intCap_Func, intInk) Then
                End If
                g2.N100F.Timer_Renamed(1).Tag = 0
                g2.N100F.Timer_Renamed(1).Enabled = True
                'No8:先頭行にデータを残す
            Case 7
                ' The item is offset by 10 before T200Ins, so Menu2 = 1 passes 11.
                If T200Ins(CType(My.Settings.N100F_Menu2 + 10, Short), intCap_Func, intInk) Then
                End If
                g2.N100F.Timer_Renamed(1).Tag = 0
                g2.N100F.Timer_Renamed(1).Enabled = True
            Case 8
                '通常使用するプリンタ選択
                Call Set_Printer(1, 0, 0, 0)
            ' Items 20 to 29 are accepted but do nothing.
            Case Is = 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
            Case 30
                g2.N100F.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Both listed cases are empty, so menu01 changes nothing.
    ''' </summary>
    Sub menu01()
        Select Case My.Settings.N100F_Menu1
            Case Is = 30 'ボタン編集中
            Case Is = 31 '普通浮動
        End Select
    End Sub
    Sub menu02()
        Select Case My.Settings.N100F_Menu1
            Case Is = 0 'ToolBar
                ' Only the setting flips in this branch; unlike the status bar and list bar cases,
                ' no control visibility is assigned here.
                If My.Settings.N100F_ToolStripPanel_Visible = False Then
                    My.Settings.N100F_ToolStripPanel_Visible = True
                Else
                    My.Settings.N100F_ToolStripPanel_Visible = False
                End If
            Case Is = 1 'Status Bar
                If My.Settings.N100F_StatusBar_Visible = False Then
                    My.Settings.N100F_StatusBar_Visible = True
                Else
                    My.Settings.N100F_StatusBar_Visible = False
                End If
                g2.N100F.PictureBox.Visible = My.Settings.N100F_StatusBar_Visible
            Case Is = 2
                If My.Settings.N100F_SSListBar_Visible = False Then
                    My.Settings.N100F_SSListBar_Visible = True
                Else
                    My.Settings.N100F_SSListBar_Visible = False
                End If
                g2.N100F.SSListBar.Visible = My.Settings.N100F_SSListBar_Visible
        End Select
    End Sub
    Sub menu03()
        'Menu03(ｳｨﾝﾄﾞｳ)
        Dim frm As Object = Nothing
        Select Case My.Settings.N100F_Menu1
            Case 0 To 6 'ﾒﾆｭｰ表示
                Dim E900F_open As Boolean, M500F_open As Boolean
                Dim intWork As Integer, intMenu2 As Int16
                ' Because the loop stops at M500F, E900F is recorded only if it comes earlier in
                ' OpenForms. Afterwards frm holds the found M500F, or a new M500F created below
                ' when only E900F is open, so frm is M500F whenever Master_Get_Sub is called.
                For Each frm In My.Application.OpenForms
                    Select Case frm.Name
                        Case Is = "E900F"
                            E900F_open = True
                        Case Is = "M500F"
                            ' Selects the last tab of M500F's first VSIF control, and is skipped
                            ' when there are no tabs so the index is never -1.
                            If frm.VSIF(0).TabPages.Count > 0 Then
                                frm.VSIF(0).SelectTab(frm.VSIF(0).TabPages.Count - 1)
                            End If
                            M500F_open = True
                            Exit For
                    End Select
                Next
                If E900F_open = True Then
                    If M500F_open = False Then
                        Dim f As M500F = New M500F
                        f.Icon = My.Resources.ico1001
                        Font_Size(f)
                        f.Show()
                        frm = CType(f, Object)
                    End If
                End If
                ' Each item maps to master code 2000 + 10 × item and passes Menu2 + 1 as the
                ' sub-index; for example, item 4 with Menu2 = 0 gives Master_Get_Sub(frm, 0, 0, 0,
                ' 2040, 1). Without M500F or E900F open, the matching M0x0Sho opens standalone,
                ' and N100F is hidden when it returns True.
                Select Case My.Settings.N100F_Menu1
                    Case Is = 0 '顧客マスター
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2000, intWork)
                        Else
                            If M000Sho(Nothing, 0, 2000, intWork, 1, master_Caption(0, 2000, intWork)) = True Then g2.N100F.Visible = False
                        End If
                    Case Is = 1 'ﾌﾘｶﾞﾅﾏｽﾀｰ
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2010, intWork)
                        Else
                            If M010Sho(Nothing, 0, 2010, intWork, 1, master_Caption(0, 2010, intWork)) = True Then g2.N100F.Visible = False
                        End If
                    Case Is = 2 '郵便番号マスター
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2020, intWork)
                        Else
                            If M020Sho(Nothing, 0, 2020, intWork, 1, master_Caption(0, 2020, intWork)) = True Then g2.N100F.Visible = False
                        End If
                    ' Item 3 has no standalone screen: it does nothing unless M500F or E900F is
                    ' open, and then it hides N100F without checking a result.
                    Case Is = 3 '(UPS)
                        'No3:郵便番号
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2030, intWork)
                            g2.N100F.Visible = False
                        End If
                    Case Is = 4 '特値マスター
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2040, intWork)
                        Else
                            If M040Sho(Nothing, 0, 2040, intWork, 1, master_Caption(0, 2040, intWork)) = True Then g2.N100F.Visible = False
                        End If
                    Case Is = 5 '売上ｺｰﾄﾞマスター
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2050, intWork)
                        Else
                            If M050Sho(Nothing, 0, 2050, intWork, 1, master_Caption(0, 2050, intWork)) = True Then g2.N100F.Visible = False
                        End If
                    Case Is = 6 'Pｸﾞﾙｰﾌﾟﾏｽﾀｰ
                        intMenu2 = My.Settings.N100F_Menu2
                        intWork = My.Settings.N100F_Menu2 + 1

                        If M500F_open Or E900F_open Then
                            Call Master_Get_Sub(frm, 0, 0, 0, 2060, intWork)
                        Else
                            If M060Sho(Nothing, 0, 2060, intWork, 1, master_Caption(0, 2060, intWork)) = True Then g2.N100F.Visible = False
                        End If
                End Select
            Case 90 To 91
                'ｼｽﾃﾑ出力
                Dim SSSSD As H000F = New H000F
                ' Menu1 90 or 91 becomes output kind 0 or 1 for H000Sho; its OK or cancel result
                ' is not acted on.
                Call H000Sho(SSSSD, 1, My.Settings.N100F_Menu1 - 90, -1, -1)
                If SSSSD.intCancel = 0 Then
                    'OK時
                End If
                SSSSD = Nothing
                ' After output, the E000F or O000F form matching intData is refreshed through
                ' E000Aba or O000Aba; frm stays Nothing in this branch until one is found.
                If g2.N100F.intData = 0 Then 'ﾋﾟｯｷﾝｸﾞﾘｽﾄ
                    Dim frmE As E000F
                    For Each f As Object In My.Application.OpenForms
                        If f.Name = "E000F" Then
                            frmE = CType(f, E000F)
                            E000Aba(frmE)
                            frm = CType(frmE, Object)
                            Exit For
                        End If
                    Next
                ElseIf g2.N100F.intData = 1 Then 'ﾋﾟｯｷﾝｸﾞﾘｽﾄ
                    Dim frmO As O000F
                    For Each f As Object In My.Application.OpenForms
                        If f.Name = "O000F" Then
                            frmO = CType(f, O000F)
                            O000Aba(frmO)
                            frm = CType(frmO, Object)
                            Exit For
                        End If
                    Next
                End If
                ' When no matching entry form is open, or intData is neither 0 nor 1, N100F itself
                ' is refreshed instead.
                If frm Is Nothing Then
                    N100Aba(My.Forms.N100F)
                End If
        End Select
    End Sub
    Sub menu04()
        Select Case My.Settings.N100F_Menu1
            ' Items 0 to 2 return without action; only item 3 cascades the MDI children.
            Case 0 To 2
                Exit Sub
            Case 3 '整列(C)
                g2.N100F.LayoutMdi(MdiLayout.Cascade)
        End Select
    End Sub
    Sub menu05()
        'HELP
        Dim helpPath As String = My.Application.Info.DirectoryPath.ToString & "\" & My.Application.Info.ProductName & ".pdf"
        Select Case My.Settings.N100F_Menu1
            Case Is = 0
                Try
                    ' Process.Start hands the PDF to its associated viewer; on failure it logs
                    ' (code 1 here, 2 for item 1), beeps and shows the exception text.
                    System.Diagnostics.Process.Start(helpPath)
                Catch ex As Exception
                    Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                    Beep()
                    MessageBox.Show("ﾍﾙﾌﾟ(PDF)ﾌｧｲﾙを表示することが出来ません。" & vbCr & vbCr & _
                                "ﾍﾙﾌﾟ(PDF)ﾌｧｲﾙを表示するためにはAcrobatReaderをｲﾝｽﾄｰﾙする必要があります。" & vbCr & vbCr & ex.Message, _
                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case Is = 1
                Try
                    System.Diagnostics.Process.Start(helpPath)
                Catch ex As Exception
                    Call GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                    Beep()
                    MessageBox.Show("ﾍﾙﾌﾟ(PDF)ﾌｧｲﾙを表示することが出来ません。" & vbCr & vbCr & _
                                    "ﾍﾙﾌﾟ(PDF)ﾌｧｲﾙを表示するためにはAcrobatReaderをｲﾝｽﾄｰﾙする必要があります。" & vbCr & vbCr & ex.Message, _
                                    "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case Is = 2 'ﾊﾞｰｼﾞｮﾝ情報
                ' The version dialog is shown modally after font scaling.
                Dim frm As A020F = New A020F
                With frm
                    Font_Size(frm)
                    .ShowDialog()
                End With
                frm = Nothing
            Case Is = 3 'Web-Page
                ' There is no Try here, so a failure to start the URL propagates to the caller.
                System.Diagnostics.Process.Start(My.Settings.S100F_Web_URL)
            Case Is = 10 'ｵﾝﾗｲﾝﾍﾙﾌﾟ
                ' ShowHelp receives the same PDF path together with an htm topic name.
                Help.ShowHelp(g2.N100F.menuStrip, helpPath, HelpNavigator.Topic, "01導入編/013起動/dn03startm.htm")
            Case Is = 60 'My-Page
                ' An empty URL setting skips the open entirely; otherwise MyPage(1) is appended to
                ' it.
                If My.Settings.S100F_MyPage_URL.Length > 0 Then
                    Dim strURL As String = My.Settings.S100F_MyPage_URL & MyPage(1)
                    Try
                        System.Diagnostics.Process.Start(strURL)
                    Catch exNoBrowser As System.ComponentModel.Win32Exception When exNoBrowser.ErrorCode = -2147467259
                        MessageBox.Show(exNoBrowser.Message)
                    Catch exOther As System.ComponentModel.Win32Exception
                        MessageBox.Show(exOther.Message)
                    End Try
                End If
        End Select
    End Sub
End Module
