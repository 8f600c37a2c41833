' Dialog form with a checkbox array and OK/Cancel buttons that keeps two flags for F103Fun:
' intCancel is 0 only after OK, and intChange becomes -1 once a checkbox changes after Load.
' Closing defers the save-or-confirm choice to F103Fun, then stores window placement in settings.
Option Strict Off
Option Explicit On
Friend Class F103F
	Inherits System.Windows.Forms.Form
	Public intCancel As Short
	Public intChange As Short
	
	Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
		Dim Index As Short = Check.GetIndex(CType(sender, System.Windows.Forms.CheckBox))
		intChange = -1
		
	End Sub
	
	Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
		Dim Index As Short = Command_Renamed.GetIndex(CType(eventSender, System.Windows.Forms.Button))
		
		' Cancel (index 1), like closing from the title bar, leaves intCancel at the -1 set in
		' Load, so F103Fun treats it as a cancel.
		Select Case Index
			Case 0 'OK
				'変更の有無はファンクション内にゆだねる
				intCancel = 0
				Me.Close()
				
			Case 1 'キャンセル
				'変更の有無はファンクション内にゆだねる
				Me.Close()
				
		End Select
	End Sub
	
	Private Sub F103F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Stored location and size are reapplied only for a Normal window whose saved point is not
		' (0,0) and passes Screen_Check.
		If My.Settings.F103F_WindowState = FormWindowState.Normal Then
			If My.Settings.F103F_Location = Nothing Then
			Else
                If ModuB.Screen_Check(My.Settings.F103F_Location.X, My.Settings.F103F_Location.Y) Then
                    Me.Location = My.Settings.F103F_Location
                    Me.Size = My.Settings.F103F_Size
                End If
			End If
		End If
		Me.WindowState = My.Settings.F103F_WindowState
		intCancel = -1
		intChange = 0
		
	End Sub
	
	Private Sub F103F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Cancel = F103Fun(Me)
		eventArgs.Cancel = Cancel
		
	End Sub
	
	Private Sub F103F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		' Placement is recorded only in the Normal state so maximized or minimized bounds don't
		' replace the stored ones; the window state itself is always saved.
		If Me.WindowState = FormWindowState.Normal Then
			My.Settings.F103F_Location = Me.Location
			My.Settings.F103F_Size = Me.Size
		End If
		My.Settings.F103F_WindowState = Me.WindowState
		My.Settings.Save()
		
	End Sub
End Class
