' Matches each tab page of the passed form against open record forms and, for each match, moves
' that form's Frame(0) into VSE(1). Option Strict Off allows the late-bound calls on Object.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Imports ADODB
Partial Module ModuB

    Public Sub Master_Vis(ByRef frm As Object)




        ' Tab pages are zero-based, so with three tabs i runs 1 to 3 and pages 0 to 2 are checked.
        For i As Integer = 1 To frm.VSIF(0).TabPages.Count
            For Each frmX As Object In My.Application.OpenForms

                If frmX.Name = "M000F" OrElse frmX.Name = "M010F" OrElse frmX.Name = "M020F" OrElse frmX.Name = "M030F" OrElse frmX.Name = "M040F" OrElse frmX.Name = "M050F" OrElse frmX.Name = "M060F" Then

                    ' The key joins kind, table and record with carriage returns, so the Tag must
                    ' match exactly, separators included.
                    If frmX.bytKub & vbCr & frmX.lngTbl & vbCr & frmX.lngRec = frm.VSIF(0).TabPages(i - 1).Tag Then
                        'Μπορει να κλείσει επειδή έκλεισε το apothr_ msgbox στη Syndeuses_del
                        frmX.Frame(0).Parent = frmX.VSE(1)
                        Select Case frmX.intFind
                            Case -1
                                'Do nothing
                            Case -2
                                Exit Select
                            Case Is >= 0

                        End Select
                        ' Only the first matching form is handled per tab.
                        Exit For

                    End If

                End If

            Next frmX

        Next i

    End Sub

End Module
