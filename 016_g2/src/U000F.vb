''' <summary>
''' Runs a three-page dialog that the user steps through with previous and next buttons or by
''' clicking the matching labels, and that has a finish button and a close button. Load restores the
''' saved window placement and resets intCancel to -1 and intChange to 0. The finish button sets
''' intCancel to 0 before closing, and a date edit made while the form is active sets intChange to
''' -1. Tab changes drive which buttons are enabled and which label is highlighted. U000Fun decides
''' whether a close goes ahead, and after closing the placement is written back to the settings.
''' </summary>
Friend Class U000F
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Stays -1 unless the finish button (index 3) sets it to 0, so closing by button 0 or the window
  ''' frame leaves it at -1.
  ''' </summary>
  Public intCancel As Short
  ''' <summary>
  ''' Set to -1 only by a date change made while this form is the active form.
  ''' </summary>
  Public intChange As Short
  Public strCap As String
  Public frm As Object

  Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
    ' The button index picks the action: 0 closes, 1 moves to the previous tab, 2 moves to the
    ' next tab and 3 finishes.
    Dim Index As Short = Command_Renamed.GetIndex(eventSender)
    Select Case Index
      Case Is = 0
        Me.Close()
      Case Is = 1
        ' Stepping back always leaves a later tab, so next is re-enabled; from tab 1, one click
        ' lands on tab 0 and disables this button.
        Me.Command_Renamed(2).Enabled = True
        If TabControl1.SelectedIndex > 0 Then
          TabControl1.SelectedIndex = TabControl1.SelectedIndex - 1
          If TabControl1.SelectedIndex = 0 Then
            Me.Command_Renamed(Index).Enabled = False
          Else
            Me.Command_Renamed(Index).Enabled = True
          End If
        Else
          Me.Command_Renamed(Index).Enabled = False
        End If
      Case Is = 2
        Me.Command_Renamed(1).Enabled = True
        ' Tab 2 is the last page, so from tab 1 one click lands on tab 2 and disables next.
        If TabControl1.SelectedIndex < 2 Then
          TabControl1.SelectedIndex = TabControl1.SelectedIndex + 1
          If TabControl1.SelectedIndex = 2 Then
            Me.Command_Renamed(Index).Enabled = False
          Else
            Me.Command_Renamed(Index).Enabled = True
          End If
        Else
          Me.Command_Renamed(Index).Enabled = False
        End If
      Case Is = 3
        '完了
        intCancel = 0
        Me.Close()
    End Select
  End Sub

  Private Sub U000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
    Dim wApiSize As System.Drawing.Point

    ' Placement is restored only when the saved state was Normal, the saved location differs from
    ' the default Point held in wApiSize, and Screen_Check accepts it.
    If My.Settings.U000F_WindowState = FormWindowState.Normal Then
      If My.Settings.U000F_Location <> wApiSize Then
        If Screen_Check(My.Settings.U000F_Location.X, My.Settings.U000F_Location.Y) Then
          Me.Location = My.Settings.U000F_Location
          Me.Size = My.Settings.U000F_Size
        End If
      End If
    End If
    Me.WindowState = My.Settings.U000F_WindowState

    intCancel = -1
    intChange = 0
  End Sub

  Private Sub U000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Dim Cancel As Boolean = eventArgs.Cancel
    Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
    ' A True result from U000Fun cancels the close and keeps the form open.
    Cancel = U000Fun(Me)
    eventArgs.Cancel = Cancel
  End Sub

  Private Sub U000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Bounds are saved only in the Normal state, so maximised bounds never overwrite them. A
    ' minimised state is not stored, so the next load never starts minimised.
    If Me.WindowState = FormWindowState.Normal Then
      My.Settings.U000F_Location = Me.Location
      My.Settings.U000F_Size = Me.Size
    End If
    If Me.WindowState <> FormWindowState.Minimized Then My.Settings.U000F_WindowState = Me.WindowState
    My.Settings.Save()
  End Sub


  Private Sub _ImDate_0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImDate_0.GotFocus
    Got_Focus(sender)
  End Sub
  Private Sub _ImDate_0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImDate_0.LostFocus
    Lost_Focus(sender)
  End Sub
  Private Sub ImText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImText_0.GotFocus, _ImText_1.GotFocus, _ImText_2.GotFocus, _ImText_3.GotFocus
    Got_Focus(sender)
  End Sub
  Private Sub ImText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImText_0.LostFocus, _ImText_1.LostFocus, _ImText_2.LostFocus, _ImText_3.LostFocus
    Lost_Focus(sender)
  End Sub

  Private Sub Label_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label.Click
    ' Label indexes 0 to 2 match the tab indexes.
    Dim index As Short = Label.GetIndex(eventSender)
    TabControl1.SelectedIndex = index
  End Sub

  Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    ' Repeats the button enabling from the click handler, so tab changes made through the labels
    ' get the same states; only the current page's label gets the active colour.
    Select Case sender.SelectedIndex
      Case 0
        Command_Renamed(1).Enabled = False
        Command_Renamed(2).Enabled = True
        Label(0).BackColor = My.Settings.S100F_Color_Active
        Label(1).BackColor = System.Drawing.SystemColors.Control
        Label(2).BackColor = System.Drawing.SystemColors.Control
      Case 1
        Command_Renamed(1).Enabled = True
        Command_Renamed(2).Enabled = True
        Label(0).BackColor = System.Drawing.SystemColors.Control
        Label(1).BackColor = My.Settings.S100F_Color_Active
        Label(2).BackColor = System.Drawing.SystemColors.Control
      Case 2
        Command_Renamed(1).Enabled = True
        Command_Renamed(2).Enabled = False
        Label(0).BackColor = System.Drawing.SystemColors.Control
        Label(1).BackColor = System.Drawing.SystemColors.Control
        Label(2).BackColor = My.Settings.S100F_Color_Active
    End Select
  End Sub

  Private Sub _ImDate_0_ValueChanged(sender As Object, e As System.EventArgs) Handles _ImDate_0.ValueChanged
    ' Value changes that happen while another form is active are ignored and leave intChange
    ' unchanged.
    If System.Windows.Forms.Form.ActiveForm Is Me Then
      Dim Context_date As DateTime
      Dim JapaneseCalendar As New System.Globalization.JapaneseCalendar
      Dim CultureJPN As New System.Globalization.CultureInfo("ja-JP")

      ' When the format has an era token, the era and year from the Japanese calendar are written
      ' in as fixed text. The settings format from its sixth character onward is then appended
      ' after them.
      If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
        CultureJPN.DateTimeFormat.Calendar = JapaneseCalendar
        CultureJPN.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
        Context_date = sender.Value
        sender.CustomFormat = Context_date.ToString("gg yy", CultureJPN) & My.Settings.S100F_date_format.Substring(5)
      End If
      intChange = -1
    End If

  End Sub

End Class
