' Acts on the first open form named E900F or M900F; if neither is open, nothing happens. Mode -1
' shows frm, and unless intSet is -1 it first sets up that form's two option controls once. Mode 0
' calls Master_End when frm's selected tab is marked as being edited or selected.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module ModuB

#Region "マスターセット"
    Public Sub Master_Get_Set(ByRef frm As Object, ByRef intMode As Short, ByRef intSet As Short)

        Dim c As Object

        For Each c In My.Application.OpenForms
            If c.Name = "E900F" Or c.Name = "M900F" Then
                Select Case intMode
                    Case -1
                        Select Case intSet
                            Case -1
                                frm.Visible = True
                            Case Else
                                ' The form's Tag is set to True below, so this setup runs only
                                ' once per form.
                                If c.tag Is Nothing Then
                                    c.Option_Renamed(0).Visible = True
                                    c.Option_Renamed(1).Visible = True
                                    ' Option 0's Tag is True only during the Option_Value_Set
                                    ' call, then cleared.
                                    c.Option_Renamed(0).Tag = True
                                    Option_Value_Set(c.Option_Renamed, 0)
                                    c.Option_Renamed(0).Tag = "" 'OptiioB.Option_ClickでTrue
                                    c.tag = True
                                End If
                                frm.Visible = True
                        End Select
                    ' Tab text with neither prefix leaves frm open.
                    Case 0
                        'End
                        If frm.VSIF(0).TabPages(frm.VSIF(0).SelectedIndex).Text.StartsWith("(編集中)") = True Then '(編集中)だったら
                            Call Master_End(frm)
                        ElseIf frm.VSIF(0).TabPages(frm.VSIF(0).SelectedIndex).Text.StartsWith("(選択中)") = True Then '(選択中)だったら
                            Call Master_End(frm)
                        End If
                End Select

                Exit For
            End If
        Next

    End Sub
#End Region
End Module
