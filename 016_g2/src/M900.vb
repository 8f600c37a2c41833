''' <summary>
''' Opens M900F for a calling form and, on a function key, passes that form's active grid column to
''' Master_Set. M900Sho must run first, because it links the two forms in both directions, and
''' M900Cmd uses frm.frmWork to find the caller among open forms.
''' </summary>
Module M900
#Region "M900Sho"
    ''' <summary>
    ''' For M060F the dialog stays on top and relabels three buttons; any other caller owns it
    ''' instead.
    ''' </summary>
    Sub M900Sho(ByRef M900F As M900F, ByRef frmWork As Object)
        Select Case frmWork.Name
            Case "M060F"
                M900F.TopMost = True
                M900F._Command_20.Text = "ﾈｰﾑ更新"
                M900F._Command_21.Text = "ｼｰﾄ更新"
                M900F._Command_22.Text = "ｼｰﾄ削除"
            Case Else
                frmWork.AddOwnedForm(M900F)
        End Select
        frmWork.frmM900 = M900F
        M900F.Icon = My.Resources.ico1001
        Font_Size(M900F)
        M900F.frmWork = frmWork

        M900F.RadioButtonArray(0).Checked = True
        M900F.Show()
    End Sub
#End Region
#Region "M900Fun"

    Function M900Fun(ByRef frm As M900F) As Boolean

        ' Always returns False.
        M900Fun = False

    End Function

#End Region
#Region "M900Cmd"
    'キー制御
    'ﾌｧﾝｸｼｮﾝｷｰ処理の内容
    Function M900Cmd(ByRef frm As M900F) As Boolean
        Dim NowTabNo As Integer
        Dim Frm1 As Object

        ' Only a form with one of six listed names and the stored handle is handled, then the loop
        ' ends.
        For Each Frm1 In My.Application.OpenForms
            Select Case Frm1.Name
                Case "M000F", "M010F", "M020F", "M040F", "M050F", "M060F"

                Case Else
                    GoTo Continue_Frm
            End Select

            If Frm1.Handle <> frm.frmWork.Handle Then
                GoTo Continue_Frm
            End If

            ' Tags 0 to 3 pick a grid; other values skip Master_Set but still reset the radio
            ' button.
            NowTabNo = Frm1.SplitContainer1.Tag

            Select Case NowTabNo
                Case 0
                    Master_Set(Frm1, frm.frmWork, -1, NowTabNo, Frm1._TDBGrid_0.Sheets(0).ActiveColumnIndex)
                Case 1
                    Master_Set(Frm1, frm.frmWork, -1, NowTabNo, Frm1._TDBGrid_1.Sheets(0).ActiveColumnIndex)
                Case 2
                    Master_Set(Frm1, frm.frmWork, -1, NowTabNo, Frm1._TDBGrid_2.Sheets(0).ActiveColumnIndex)
                Case 3
                    Master_Set(Frm1, frm.frmWork, -1, NowTabNo, Frm1._TDBGrid_3.Sheets(0).ActiveColumnIndex)
            End Select

            frm.RadioButtonArray(0).Checked = True
            Exit For
Continue_Frm:
        Next Frm1

        ' Returns True even when no form matched.
        M900Cmd = True

    End Function
#End Region
End Module
