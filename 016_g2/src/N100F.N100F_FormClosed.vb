' Saves the form's layout and settings when it closes, releases protection resources, restores the
' saved Excel window state and then ends the whole process with End. Clicking the list bar reads
' five two-digit menu codes from the selected item's name, stores them in My.Settings and passes
' them to the active MDI child's menu routine, or to this form's own. An indexed timer array runs
' one-shot checks on the other open forms, and a repeating poll for timer 2. Ctrl+left-click
' toggles a mode flag.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Partial Friend Class N100F
  Inherits System.Windows.Forms.Form

  '  [次期開発バージョンA][新規]項目の追加
  Private Sub N100F_FormClosed(eventSender As Object, eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Dim strE As String = ""
    ' Only the Normal state saves location and size, so maximized or minimized bounds never
    ' overwrite the remembered window bounds.
    If blnStart Then
      If WindowState = FormWindowState.Normal Then
        My.Settings.N100F_Location = Location
        My.Settings.N100F_Size = Size
      End If
      My.Settings.N100F_WindowState = WindowState
    End If
    My.Settings.N100F_Tool = intTool
    My.Settings.N100F_Data = intData
    My.Settings.Save()
    N100End()
    ' The form is minimized after N100End, before the slower Excel restore below.
    Me.WindowState = System.Windows.Forms.FormWindowState.Minimized

    ' -------[次期開発バージョンB][SUPERPRO暗号化対応]-------------Add Start

    '【解説】
    'SUPERPROキーの場合、プログラム終了時にライセンスを開放します。

    Select Case Protect_Type
      Case 1
      Case 2 : sksuperpro.ReleaseLicense("", 0, 0) '最初に見つかったキーを開放
      Case 3
      Case 4
    End Select
    ' -------[次期開発バージョンB][SUPERPRO暗号化対応]-------------Add End

    ' Excel窓サイズ復元
    Dim objExcel As Object = Nothing
    Try
      ' Late binding creates an Excel instance only to reapply the saved Excel_* values, then
      ' quits it in Finally.
      objExcel = CreateObject("Excel.Application")
      objExcel.WindowState = Excel_WindowState
      ' Position and size are set only when the applied state reads back as -4143.
      If objExcel.WindowState = -4143 Then
        objExcel.Left = Excel_Left
        objExcel.Top = Excel_Top
        objExcel.Width = Excel_Width
        objExcel.Height = Excel_Height
      End If
      objExcel.DisplayFormulaBar = Excel_DisplayFormulaBar
      ' The ribbon is shown again only when Excel_Version is 12 or higher.
      If Excel_Version >= 12 Then objExcel.ExecuteExcel4Macro("SHOW.TOOLBAR(""Ribbon"",True)")
    Catch ex As Exception
      Call Log(1, ex.Message, EventLogEntryType.Error)
    Finally
      If Not objExcel Is Nothing Then
        Try
          ' Quit has its own Try, so MRComObject still runs if Quit throws.
          objExcel.Quit()
        Catch exx As Exception
          Call Log(2, exx.Message, EventLogEntryType.Error)
        Finally
          Call MRComObject(objExcel)
        End Try
      End If
    End Try

    End
  End Sub

  Private Sub SSListBar_Click(sender As System.Object, e As System.EventArgs) Handles SSListBar.Click
    Dim buf As Object
    ' Each Mid takes two characters from a fixed offset. For a name such as "X0102030405", Menu0
    ' through Menu4 become 1, 2, 3, 4 and 5, and non-numeric characters give 0.
    My.Settings.N100F_Menu0 = Val(Mid(CStr(sender.SelectedItems(0).Name), 2, 2))
    My.Settings.N100F_Menu1 = Val(Mid(CStr(sender.SelectedItems(0).Name), 4, 2))
    My.Settings.N100F_Menu2 = Val(Mid(CStr(sender.SelectedItems(0).Name), 6, 2))
    My.Settings.N100F_Menu3 = Val(Mid(CStr(sender.SelectedItems(0).Name), 8, 2))
    My.Settings.N100F_Menu4 = Val(Mid(CStr(sender.SelectedItems(0).Name), 10, 2))
    Dim Name As String = "N100F"
    For Each buf In My.Application.OpenForms
      ' This matches the open form, other than N100F, whose handle equals the active MDI child's.
      If buf.Name <> Name AndAlso Not IsNothing(ActiveMdiChild) AndAlso CType(buf.Handle, IntPtr) = ActiveMdiChild.Handle Then
        Name = buf.Name
        ' A matched child other than E000F or O000F gets no call, and because Name has changed,
        ' N100F's own routine is skipped too.
        Select Case Name
          Case "E000F"
            E000B.E000Mnu(buf, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
          Case "O000F"
            O000B.O000Mnu(buf, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
        End Select
        Exit For
      End If
    Next buf
    ' This runs only when no MDI child matched.
    If Name = "N100F" Then N100B.N100Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
  End Sub

  ' データ一覧をダブルクリックしても未処理例外にならないように
  Private Sub SSListBar_DoubleClick(sender As System.Object, e As System.EventArgs) Handles SSListBar.DoubleClick
    ' シングルクリックでデータ編集を行う
    ' このイベント処理プロシージャは、何もしないダミー処理とする
  End Sub

  Private Sub Timer_Renamed_Tick(eventSender As System.Object, eventArgs As System.EventArgs) Handles Timer_Renamed.Tick
    Dim buf As Object
    ' One handler serves the whole timer array, and the index selects the branch.
    Dim Index As Short = Timer_Renamed.GetIndex(eventSender)
    Dim intFLG As Short
    Select Case Index
      Case 0
        For Each buf In My.Application.OpenForms
          ' Forms whose names start with "M", and the form whose handle is stored in this timer's
          ' Tag, do not count as other open forms.
          If buf.Name <> "N100F" And buf.Handle.ToInt32 <> CDbl(Timer_Renamed(Index).Tag) AndAlso Microsoft.VisualBasic.Left(CStr(buf.Name), 1) <> "M" Then
            intFLG = -1
            If Not Visible Then Visible = True
            Exit For
          End If
        Next buf
        ' Clearing Tag and disabling the timer make this check one-shot.
        Timer_Renamed(Index).Tag = ""
        Timer_Renamed(Index).Enabled = False
        ' mainNext runs only when no qualifying form was found.
        If intFLG = 0 Then Call mainNext(intFLG)
      Case 1
        For Each buf In My.Application.OpenForms
          If buf.Name <> "N100F" And buf.Handle.ToInt32 <> CDbl(Timer_Renamed(Index).Tag) AndAlso Microsoft.VisualBasic.Left(CStr(buf.Name), 1) <> "M" Then
            intFLG = -1
            If Not Visible Then Visible = True
            Exit For
          End If
        Next buf
        Timer_Renamed(Index).Tag = ""
        Timer_Renamed(Index).Enabled = False
        If intFLG = 0 Then
          ' With no other form open, the menu resets to 0, 1, 0, 0, 0 before menu_Events runs.
          My.Settings.N100F_Menu0 = 0
          My.Settings.N100F_Menu1 = 1
          My.Settings.N100F_Menu2 = 0
          My.Settings.N100F_Menu3 = 0
          My.Settings.N100F_Menu4 = 0
          Call menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
        End If

      Case 2 ' SentinelLM停止
        ' -------[次期開発バージョンB][SENTINEL暗号化対応]-------------Add Start

        If Sentinel_Get(enmEncode.Query) Then Timer_Renamed(Index).Enabled = False

        ' -------[次期開発バージョンB][SENTINEL暗号化対応]-------------Add End
    End Select
  End Sub

  Private Sub SSListBar_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles SSListBar.MouseUp
    Select Case e.Button
      Case Windows.Forms.MouseButtons.Left
        Select Case Control.ModifierKeys
          Case Keys.Shift
          Case Keys.Control
            ' Ctrl alone, only with bit 8 of Pro_Mode set, toggles intMode. A value of 2 becomes
            ' 1, and any other value becomes 2.
            If Pro_Mode And 8 Then
              If intMode = 1 Then intMode = 2 Else intMode = 1
            End If
          Case Keys.Alt
          Case (Keys.Control Or Keys.Alt)
        End Select
      Case Windows.Forms.MouseButtons.Right
    End Select
  End Sub
End Class
