' Hosts an Excel application for a dialog and uses intMode to decide how its workbook is saved and
' how the dialog ends. Excel events raised through cAppExcel set shared flags. SheetChange marks
' intChange, and WorkbookBeforeClose sets blnBeforeClose. WorkbookDeactivate then enables Timer1,
' whose tick closes the form with DialogResult.OK. Escape and Button1 either quit Excel, which
' leaves that event chain to close the form, or close the form at once. On FormClosed the
' workbook, the workbook collection and the application are released in that order.
Imports System.Windows.Forms.Application
Imports Microsoft.VisualBasic

Public Class C000F
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object
    Public intID As Integer

    ''' <summary>
    ''' Every handler branches on this value for modes 0, 2, 3 and 4; any other value makes Escape
    ''' and Button1 do nothing.
    ''' </summary>
    Public intMode As Short
    ''' <summary>
    ''' SheetChange sets this to True, which this Short stores as -1, so in mode 0 the test in
    ''' WorkbookBeforeClose then saves.
    ''' </summary>
    Public intChange As Short
    Public intFrPg As Short
    Public intToPg As Short
    Public intCopy As Short

    Public WithEvents cAppExcel As Microsoft.Office.Interop.Excel.Application

    Public Sub New()
        InitializeComponent()
        AddHandler Shown, AddressOf C000F_Shown
    End Sub

    Private Sub C000F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If cBookExcel IsNot Nothing Then
            Try
                ' Closes without saving, and Finally releases the reference whether or not Close
                ' throws.
                cBookExcel.Close(False)
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(cBookExcel)
            End Try
        End If

        If cBooksExcel IsNot Nothing Then
            Try
                cBooksExcel.Close()
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
            Finally
                MRComObject(cBooksExcel)
            End Try
        End If

        If cAppExcel IsNot Nothing Then
            Try
                Select Case intMode
                    Case 2, 4
                        Preview_Close_Object(cAppExcel)
                End Select

                cAppExcel.Quit()
                cAppExcel = Nothing
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                MRComID(intID)
            End Try
        End If
    End Sub

    Private Sub C000F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Select Case intMode
                Case 0, 3
                    ' While Excel is running, modes 0 and 3 only quit it here; the form closes
                    ' later through the workbook events and Timer1.
                    If cAppExcel IsNot Nothing Then
                        cAppExcel.Quit()
                    Else
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                Case 2, 4
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
            End Select
        End If
    End Sub

    Dim blnBeforeClose As Boolean
    Private Sub cAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean) Handles cAppExcel.WorkbookBeforeClose
        ' 変更されたドキュメントを保存
        blnBeforeClose = True
        Select Case intMode
            Case 0
                ' Marking the workbook as saved keeps Excel from prompting. Only mode 0 writes
                ' changes, and only after SheetChange has set intChange.
                Wb.Saved = True
                If intChange = True Then
                    Wb.Save()
                End If
            Case 2
                Wb.Saved = True
            Case 3
                Wb.Saved = True
            Case 4
                Wb.Saved = True
        End Select
    End Sub

    Delegate Sub Timer_Enabledw()
    Private Sub cAppExcel_WorkbookDeactivate(ByVal Wb As Object) Handles cAppExcel.WorkbookDeactivate
        If blnBeforeClose = True Then
            ' Control.Invoke runs Timer_Enabled on the form's thread. A deactivation only counts
            ' after WorkbookBeforeClose has set the flag.
            Me.Invoke(New Timer_Enabledw(AddressOf Timer_Enabled))
        End If
    End Sub

    Private Sub cAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range) Handles cAppExcel.SheetChange
        intChange = True
    End Sub

    Private Sub Timer_Enabled()
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick fire once, and closing from the tick keeps
        ' Me.Close out of the Excel event handlers.
        sender.Enabled = False
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case intMode
            Case 0, 3
                If cAppExcel IsNot Nothing Then
                    cAppExcel.Quit()
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Case 2, 4
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
        End Select
    End Sub


End Class
