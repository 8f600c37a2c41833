' Opens or reuses the single M500F window and feeds it entries described by a text string taken
' from the calling form. The string comes from a grid column or a control parameter of frm, chosen
' by intSet. It is a run of segments of the form first.second.third, each ended by a colon.
' Segments whose second field is 20 go through a T000F dialog; its results are written back with
' Master_Set_Dat and its record locks are then released. All other segments go to Master_Get_Sub
' against the M500F window. intSet is ByRef and may become -2, which re-enables the first tab
' control of M500F at the end.
Partial Module ModuB

    Public Sub Master_Get(ByRef frm As Object, ByRef intSet As Short, ByRef intInd As Short, ByRef intCol As Short)

        Dim objBas As New Common.Data
        Dim p_Control As Control_Parameter = Nothing, p_Column As GridColumn_Parameter, strGet As String
        Dim sngMin As Object, intGet As Byte, intZer As Short, intTab As Short, intKub As Short
        Dim intFrm As Integer, intNum As Integer
        Dim lngTag As Integer
        Dim tmp As Object
        Dim blnTab As Boolean
        Dim strWrk As String

        strGet = ""
        p_Column = Nothing
        p_Control = Nothing

        tmp = Nothing

        blnTab = False

        '既に開いているかチェック！
        For Each tmp In My.Application.OpenForms
            ' After Exit For, tmp keeps the matching form. If none matches, blnTab stays False and
            ' tmp is not used further.
            If tmp.Name = "M500F" Then
                blnTab = True
                Exit For
            End If
        Next
        Dim objFrm As M500F
        Dim objTag As Object
        If blnTab = True Then
            ' Layout is restored only when the existing window was last set up with a different
            ' intSet. With the same value, the window is reused as it is.
            If tmp.intSet <> intSet Then
                Select Case intSet
                    Case 3
                        ' Saved position and size are used only for a Normal saved state. With no
                        ' saved location, or one Screen_Check rejects, the window sits at the left
                        ' edge, one third down the working area. For 1920x1080 that gives location
                        ' (0,360) and size (593,720), since (1920-140)/3 = 593.33 rounds to 593.
                        If My.Settings.M503F_WindowState = Windows.Forms.FormWindowState.Normal Then
                            If My.Settings.M503F_Location = Nothing Then
                                tmp.Location = New System.Drawing.Point(0, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 3))
                                tmp.Size = New System.Drawing.Size(CInt((System.Windows.Forms.SystemInformation.WorkingArea.Width - 140) / 3), CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 3 * 2))
                            Else
                                If Screen_Check(My.Settings.M503F_Location.X, My.Settings.M503F_Location.Y) = True Then '2014.12.09 UPD
                                    tmp.Location = My.Settings.M503F_Location
                                    tmp.Size = My.Settings.M503F_Size
                                Else
                                    tmp.Location = New System.Drawing.Point(0, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 3))
                                    tmp.Size = New System.Drawing.Size(CInt((System.Windows.Forms.SystemInformation.WorkingArea.Width - 140) / 3), CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 3 * 2))
                                End If
                            End If
                        End If
                        ' The saved window state is applied even when the position step was
                        ' skipped.
                        tmp.WindowState = My.Settings.M503F_WindowState

                    Case Else
                        If My.Settings.M500F_WindowState = Windows.Forms.FormWindowState.Normal Then
                            If My.Settings.M500F_Location = Nothing Then
                                ' This is the default for intSet values other than 3: full width
                                ' less 140, in the lower two fifths. For 1920x1080 that is (0,648)
                                ' with size (1780,432).
                                tmp.Location = New System.Drawing.Point(0, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 3))
                                tmp.Size = New System.Drawing.Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 2))
                            Else
                                If Screen_Check(My.Settings.M500F_Location.X, My.Settings.M500F_Location.Y) = True Then '2014.12.09 UPD
                                    tmp.Location = My.Settings.M500F_Location
                                    tmp.Size = My.Settings.M500F_Size
                                Else
                                    tmp.Location = New System.Drawing.Point(0, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 3))
                                    tmp.Size = New System.Drawing.Size(System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, CInt(System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 2))
                                End If
                            End If
                        End If
                        tmp.WindowState = My.Settings.M500F_WindowState
                End Select
                ' Stored so that a later call with the same intSet skips the layout step.
                tmp.intSet = intSet
            End If
            objTag = tmp
        Else
            objFrm = New M500F
            objFrm.intSet = intSet
            objFrm.Icon = My.Resources.ico1001
            Font_Size(objFrm)

            objFrm.WindowState = Windows.Forms.FormWindowState.Minimized

            ' The form is shown with N100F as owner and hidden at once, so it is loaded and owned
            ' without staying on screen.
            objFrm.Show(N100F)
            objFrm.Hide()
            objTag = objFrm
        End If

        Select Case intSet
            Case -1
                '全項目
                Call frm.GridArray_Get(intInd, intCol, p_Column)
                strGet = p_Column.strGet

                If frm.Visible = True Then
                Else
                    ' This applies when the calling form is hidden and any of the listed E/F forms
                    ' is open. intSet then becomes -2, which the caller also sees and which
                    ' triggers the re-enable at the end.
                    For Each frmOpn As Object In My.Application.OpenForms
                        sngMin = frmOpn.Name
                        'Noを初期化
                        If sngMin = "E100F" OrElse sngMin = "E200F" OrElse sngMin = "E300F" OrElse sngMin = "E400F" OrElse sngMin = "E500F" OrElse sngMin = "F100F" OrElse sngMin = "F200F" Then
                            intSet = -2
                            Exit For
                        End If
                    Next
                End If

            Case 0
                '（未使用）
                '単体項目
                Call frm.ControlArray_Get(intInd, p_Control)
                strGet = p_Control.strGet

            ' In this case the grid lookup goes through frm.frm rather than through frm itself.
            Case 1, 2
                '必須チェック
                '編集対象を全てセットする
                Call frm.frm.GridArray_Get(intInd, intCol, p_Column)
                strGet = p_Column.strGet

            Case 3
                '単体項目
                Call frm.ControlArray_Get(intInd, p_Control)
                strGet = p_Control.strGet

            Case 101
                '単体項目
                Call frm.GridArray_Get(intInd, intCol, p_Column)
                strGet = p_Column.strGet


        End Select

        If Not objTag Is Nothing Then
            intZer = -1

            ' Each pass handles one segment up to the next colon, and text after the last colon is
            ' ignored. For example, "3.10.5:7.20.0:" gives (3,10,5) for Master_Get_Sub, then
            ' (7,20,0) for the T000F dialog.
            Do Until InStr(strGet, ":") = 0
                If objTag.VSIF(0).TabPages.Count > 0 Then
                    objTag.VSIF(0).SelectTab(objTag.VSIF(0).TabPages.Count - 1)
                End If
                strWrk = strGet
                ' Each segment needs two dots before its colon; otherwise InStr returns 0, Left
                ' gets length -1 and throws. intGet is a Byte, so a first field outside 0 to 255
                ' overflows.
                intGet = CShort(Left(strWrk, InStr(strWrk, ".") - 1))
                strWrk = Mid(strWrk, InStr(strWrk, ".") + 1)
                intFrm = CInt(Left(strWrk, InStr(strWrk, ".") - 1))
                strWrk = Mid(strWrk, InStr(strWrk, ".") + 1)
                intNum = CInt(Left(strWrk, InStr(strWrk, ":") - 1))

                If intFrm = 20 Then

                    Dim spr As New T000F

                    Call T000B.T000Sho(spr, 3, 0, CShort(intGet), 0, Nothing)
                    If spr.intCancel = 0 Then
                        'キャンセル以外なら

                        '2015.10.08 項目：追加・複写【４００，５００】　区分変更時の不具合対応 ----->
                        Dim objNam As Object = frm.Name
                        ' For E310F and E410F, the form's frm is the target and frm is passed
                        ' second. Other forms are passed alone with Nothing.
                        If objNam = "E310F" OrElse objNam = "E410F" Then
                            Call Master_Set_Dat(frm.frm, frm, spr, intSet, intInd, intCol)
                        Else
                            Call Master_Set_Dat(frm, Nothing, spr, intSet, intInd, intCol)
                        End If
                        '2015.10.08 <-----

                        For idx As Integer = 0 To UBound(spr.lngRec) - 1
                            ' Releases the t_0020 lock for each kind and record pair from index 0
                            ' through UBound - 1. A failed unlock is logged as a warning and the
                            ' loop goes on.
                            intKub = spr.bytKub(idx)
                            lngTag = spr.lngRec(idx)
                            If objBas.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intKub, lngTag) = False Then
                                Call GlobB.Log(1, objBas.Exception, EventLogEntryType.Warning)
                            End If
                        Next
                    End If

                    spr = Nothing

                Else
                    Call Master_Get_Sub(objTag, intSet, intTab, intGet, intFrm, intNum)


                    ' Only the intTab value left after the first non-20 segment is kept, so the
                    ' final tab follows that segment.
                    If intZer = -1 Then
                        intZer = intTab
                    End If

                End If
                strGet = Mid(strGet, InStr(strGet, ":") + 1)
            Loop

            ' intZer stays -1 when there were no segments or every one had second field 20. The
            ' tab selection is then left as set inside the loop.
            If intZer > -1 Then
                objTag.VSIF(0).SelectTab(intZer - 1)
            End If

        End If

        ' The value -2 comes only from the hidden-form check in case -1.
        If intSet = -2 Then
            objTag.VSIF(0).Enabled = True
        End If

    End Sub

End Module
