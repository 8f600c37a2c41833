Partial Public Class C000F
    ''' <summary>
    ''' Runs the job the caller set in intMode once the dialog is up: 2 and 4 show Excel's print
    ''' preview of the workbook and 3 prints it (pages intFrPg to intToPg, intCopy copies; 0 means
    ''' all pages), then the dialog closes. Mode 0 leaves the workbook to the user; the dialog
    ''' closes when Excel closes it.
    ''' </summary>
    Private Sub C000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Select Case intMode
                Case 2, 4
                    cBookExcel.PrintPreview()
                Case 3
                    If intFrPg > 0 Then
                        cBookExcel.PrintOut(From:=intFrPg, To:=intToPg, Copies:=Math.Max(intCopy, 1))
                    Else
                        cBookExcel.PrintOut(Copies:=Math.Max(intCopy, 1))
                    End If
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            Log(4, ex.Message, EventLogEntryType.Error)
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
