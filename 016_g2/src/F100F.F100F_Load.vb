' Restores the form's saved layout when it loads: window placement, the column widths and order of
' four spreads read from an XML setting, and the splitter positions. On closing, the form sets
' blnClose to True and then calls F100Fun, whose result decides whether the close is cancelled. If
' the close goes ahead, the framer control in each listed tab page is closed. If it is cancelled,
' blnClose is set back to False.
Imports System.Xml
Imports System.Diagnostics
Imports System.Data.OleDb.OleDbCommand
Imports FenleTra
Imports FenleTra.FarPoint
Imports System.Math
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports FarPoint.Win.ComplexBorders
Imports Microsoft.Office.Interop
Imports AxDSOFramer
Imports FarPoint.Win.VisualStyles

Partial Friend Class F100F
  Inherits System.Windows.Forms.Form

  Private Sub F100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    ' The saved location and size are applied only when the saved state is Normal; for any other
    ' state the form goes straight to setting WindowState.
    If My.Settings.F100F_WindowState = FormWindowState.Normal Then
      ' Point is a structure, so this comparison is also true for a saved location of (0,0). Such
      ' a location falls back to the default placement: the top-left corner, the working-area
      ' width less 140, and the full height.
      If My.Settings.F100F_Location = Nothing Then
        Me.Location = New Point(0, 0)
        Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
      Else
        ' If Screen_Check returns False for the saved X and Y, the saved bounds are discarded and
        ' the default placement is used.
        If ModuB.Screen_Check(My.Settings.F100F_Location.X, My.Settings.F100F_Location.Y) = True Then
          Me.Location = My.Settings.F100F_Location
          Me.Size = My.Settings.F100F_Size
        Else
          Me.Location = New Point(0, 0)
          Me.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
        End If
      End If
    End If
    Me.WindowState = My.Settings.F100F_WindowState

    ' Any failure while reading the column XML is logged and loading continues. Changes made
    ' before the failure are kept.
    Try
      ' Column moving is enabled for spreads 1, 2, 3 and 5, the same four the XML restores.
      ' FpSpread4 is left out of both.
      FpSpread1.AllowColumnMove = True
      FpSpread2.AllowColumnMove = True
      FpSpread3.AllowColumnMove = True
      FpSpread5.AllowColumnMove = True

      ' The setting is read as F100F, then Spread-100, then Spread1/2/3/5, then entries whose
      ' first letter picks the kind of entry. Entries starting with any other letter are ignored.
      Dim xml As XmlDocument = My.Settings.F100F_FpSpread_Columns
      If Not IsNothing(xml) Then
        For Each forms As XmlNode In xml.ChildNodes
          If forms.Name = "F100F" Then
            For Each spreadNode As XmlNode In forms.ChildNodes
              If spreadNode.Name = "Spread-100" Then
                For Each column As XmlNode In spreadNode.ChildNodes
                  Select Case column.Name
                    Case "Spread1"
                      For Each column2 As XmlNode In column.ChildNodes
                        Select Case column2.Name.Substring(0, 1)
                          Case "W"
                            ' For width entries, the characters from the sixth onward are
                            ' converted to the column index. For example, a W-entry whose name
                            ' ends in "3" after five characters, with inner text 120, sets column
                            ' 3 to width 120. Non-numeric text throws and is caught below.
                            Dim intColumn As Integer = column2.Name.Substring(5)
                            FpSpread1.Sheets(0).Columns(intColumn).Width = CType(column2.InnerText, Integer)
                          Case "V"
                            ' For order entries, the characters after the fourth are the model
                            ' column and the inner text is the view column it is shown at.
                            Dim intColumn As Integer = column2.Name.Substring(4)
                            FpSpread1.Sheets(0).SetModelColumnForViewColumn(CType(column2.InnerText, Integer), intColumn)
                        End Select
                      Next
                    ' Spread2, Spread3 and Spread5 follow the same W/V scheme on their own
                    ' spreads' first sheet.
                    Case "Spread2"
                      For Each column2 As XmlNode In column.ChildNodes
                        Select Case column2.Name.Substring(0, 1)
                          Case "W"
                            Dim intColumn As Integer = column2.Name.Substring(5)
                            FpSpread2.Sheets(0).Columns(intColumn).Width = CType(column2.InnerText, Integer)
                          Case "V"
                            Dim intColumn As Integer = column2.Name.Substring(4)
                            FpSpread2.Sheets(0).SetModelColumnForViewColumn(CType(column2.InnerText, Integer), intColumn)
                        End Select
                      Next
                    Case "Spread3"
                      For Each column2 As XmlNode In column.ChildNodes
                        Select Case column2.Name.Substring(0, 1)
                          Case "W"
                            Dim intColumn As Integer = column2.Name.Substring(5)
                            FpSpread3.Sheets(0).Columns(intColumn).Width = CType(column2.InnerText, Integer)
                          Case "V"
                            Dim intColumn As Integer = column2.Name.Substring(4)
                            FpSpread3.Sheets(0).SetModelColumnForViewColumn(CType(column2.InnerText, Integer), intColumn)
                        End Select
                      Next
                    Case "Spread5"
                      For Each column2 As XmlNode In column.ChildNodes
                        Select Case column2.Name.Substring(0, 1)
                          Case "W"
                            Dim intColumn As Integer = column2.Name.Substring(5)
                            FpSpread5.Sheets(0).Columns(intColumn).Width = CType(column2.InnerText, Integer)
                          Case "V"
                            Dim intColumn As Integer = column2.Name.Substring(4)
                            FpSpread5.Sheets(0).SetModelColumnForViewColumn(CType(column2.InnerText, Integer), intColumn)
                        End Select
                      Next
                  End Select
                Next
                Exit For
              End If
            Next
            Exit For
          End If
        Next
      End If
    Catch ex As Exception
      Log(1, ex.Message, EventLogEntryType.Error)
    Finally

    End Try

    ' These are set outside the Try, so an out-of-range saved distance is not caught here.
    SplitContainer1.SplitterDistance = My.Settings.F100F_SplitContainer1_SplitterDistance
    SplitContainer2.SplitterDistance = My.Settings.F100F_SplitContainer2_SplitterDistance
    SplitContainer4.SplitterDistance = My.Settings.F100F_SplitContainer4_SplitterDistance

    intCancel = -1
    intChange = 0

    ' Visual styles are switched on for all five spreads, including FpSpread4.
    FpSpread1.VisualStyles = VisualStyles.On
    FpSpread2.VisualStyles = VisualStyles.On
    FpSpread3.VisualStyles = VisualStyles.On
    FpSpread4.VisualStyles = VisualStyles.On
    FpSpread5.VisualStyles = VisualStyles.On
  End Sub

  Private Sub F100F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    blnClose = True
    ' A True result from F100Fun keeps the form open.
    eventArgs.Cancel = F100Fun(Me)
    If eventArgs.Cancel = False Then 'We are closing this form
      ' The loop covers indices 0 to count-2, one fewer than TabPageArray_Count returns. For
      ' example, a count of 4 visits tabs 0, 1 and 2, and a count of 1 or less visits none.
      For intX = 0 To TabPageArray_Count() - 2

        ' The panel is found by the name "Panel" plus the same index as its tab page. If it is
        ' missing, pnl is Nothing and the error at the next lookup is caught and logged.
        Dim pnl As Panel = CType(TabControl2.TabPages(intX).Controls.Item("Panel" & intX), Panel)
        Try
          Dim framer As AxFramerControl = CType(pnl.Controls("AxFramer" & intX), AxFramerControl)
          ' A failure to close one framer is logged, and the loop moves on to the next tab.
          framer.Close()
          framer = Nothing
        Catch ex As Exception
          Log(1, ex.Message, EventLogEntryType.Error)
        Finally

        End Try


        pnl = Nothing
      Next
    Else
      blnClose = False
    End If
  End Sub

End Class
