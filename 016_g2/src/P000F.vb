' Dialog form that restores and saves its window placement through My.Settings and reports its
' outcome in public fields. Load resets intCancel to -1 and intChange to 0, and only the OK button
' sets intCancel to 0, so any other way of closing leaves it at -1. Radio-button changes set
' intChange to -1 only when the user made them on this active form. Every close attempt passes
' through P000Fun, whose result decides whether the form really closes.
Option Strict Off
Option Explicit On
Friend Class P000F
    Inherits System.Windows.Forms.Form
    'Option
    Public intTool As Short
    '呼出し元のUID
    Public lngUID As Integer
    Public PrintOut As Short
    Public PrintMode As Short

    'キャンセルされたかのフラグ
    Public intCancel As Short
    '内容を編集したかのフラグ
    Public intChange As Short
	'**********************************************************************
	'処 理 名：Command_Renamed_Click
	'処理説明：OK/キャンセルボタン押下時の処理
	'**********************************************************************
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' Index 0 of the button array is OK and 1 is Cancel.
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0
                'OK
                intCancel = 0
                ' Close raises FormClosing, so P000Fun can still keep the form open after
                ' intCancel is cleared.
                Me.Close()

            Case 1
                'キャンセル
                Me.Close()

        End Select
    End Sub
    Private Sub P000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.P000F_WindowState = FormWindowState.Normal Then
            ' A default Point (0,0) means nothing was saved yet, so the designer location and size
            ' stay.
            If Not My.Settings.P000F_Location.Equals(New System.Drawing.Point) Then
                ' The saved bounds are used only when Screen_Check returns True for the saved X
                ' and Y.
                If ModuB.Screen_Check(My.Settings.P000F_Location.X, My.Settings.P000F_Location.Y) = True Then
                    Me.Location = My.Settings.P000F_Location
                    Me.Size = My.Settings.P000F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.P000F_WindowState

        '初期値は"-1"
        intCancel = -1
        '初期値は"0"
        intChange = 0
    End Sub
    Private Sub P000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A True return from P000Fun becomes eventArgs.Cancel and keeps the form open.
        Cancel = P000Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub P000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are stored only in Normal state, so maximized or minimized bounds never replace
        ' the restorable ones.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.P000F_Location = Me.Location
            My.Settings.P000F_Size = Me.Size
        End If
        My.Settings.P000F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
    Private Sub Option0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option0.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option0.GetIndex(eventSender)
            ' These checks skip changes made by code, so intChange marks only user edits.
            If System.Windows.Forms.Form.ActiveForm Is Me Then
                If TypeOf Me.ActiveControl Is System.Windows.Forms.RadioButton Then
                    intChange = -1
                End If
            End If
            ' VSE(2) is enabled only while Option0(0) is the checked button, because this runs for
            ' each newly checked button.
            VSE(2).Enabled = (Index = 0)

        End If
    End Sub
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            If System.Windows.Forms.Form.ActiveForm Is Me Then
                If TypeOf Me.ActiveControl Is System.Windows.Forms.RadioButton Then
                    intChange = -1
                End If
            End If

        End If
    End Sub
End Class
