' Remembers the tool form's window placement and restores it on the next load. When the form
' closes, it first closes the form whose handle matches frmWork, copying that form's fields into
' shared variables. It then closes M500F. If either form stays open, this close is cancelled;
' otherwise E900Fun's result decides. Option Strict Off lets the loosely typed f reach those
' members at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class E900F
	Inherits System.Windows.Forms.Form
	'================================================================================
	'  功能:工具选择
	'================================================================================
#Region "Windows 窗体设计器生成的代码 "
#End Region
    'T005F用
    '新建档案名 

	Private Sub E900F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '记忆窗体大小和位置
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            ' Bounds are saved only in Normal state, so maximized or minimized bounds never
            ' overwrite the restore position.
            My.MySettings.Default.E900F_Location = Me.Location
            My.MySettings.Default.E900F_Size = Me.Size
        End If
        My.MySettings.Default.E900F_WindowState = Me.WindowState
        My.MySettings.Default.Save()

        ' Shows N100F again once this form has closed.
        N100F.Visible = True
    End Sub

	Private Sub E900F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim pos As Object
        Dim f As Object

        '先找到调用本窗体(E900F)的那个窗体的名称
        Do Until Me.Owner Is Nothing '先退出父窗体以下的各个子窗体
            ' RemoveOwnedForm clears Owner, so this loop ends after one pass.
            Me.Owner.RemoveOwnedForm(Me)
        Loop

        ' The work form is matched by window handle, not by name.
        pos = frmWork.Handle
        f = Nothing

        For Each f In My.Application.OpenForms
            If f.Handle = pos Then
                ' Reads the work form's state before closing it, and passes it the current
                ' intCancel.
                intChange = f.intChange
                strFile = f.strFile
                intChk = f.intChk
                strNam = f.strNam
                f.intCancel = intCancel

                If Not (f.Owner Is Nothing) Then
                    f.Owner.RemoveOwnedForm(f)
                End If

                f.Close()
                Exit For
            End If
        Next f

        If Not (f Is Nothing) Then
            f = Nothing
        End If

        ' If the work form is still open after Close, for example because it cancelled its own
        ' closing, this form stays open too.
        For Each f In My.Application.OpenForms
            If f.Handle = pos Then
                eventArgs.Cancel = True
                Exit For
            End If
        Next f

		If Not eventArgs.Cancel Then
            f = Nothing

            For Each f In My.Application.OpenForms
                If f.Name = "M500F" Then
                    If Not (f.Owner Is Nothing) Then
                        f.Owner.RemoveOwnedForm(f)
                    End If
                    f.Close()
                    Exit For
                End If
            Next f

            If Not (f Is Nothing) Then
                f = Nothing
            End If

            ' The same check applies to M500F.
            For Each f In My.Application.OpenForms
                If f.Name = "M500F" Then
                    eventArgs.Cancel = True
                    Exit For
                End If
            Next f

            ' Only once both forms are gone does E900Fun decide whether to cancel.
            If Not eventArgs.Cancel Then eventArgs.Cancel = E900Fun(Me)
		End If
	End Sub
	Private Sub E900F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Add 2012-05-15 窗体大小，位置自动记忆
        If My.MySettings.Default.E900F_WindowState = FormWindowState.Normal Then
            ' A zero point means nothing was saved yet. The default is a 140-pixel strip on the
            ' right edge at full working-area height; a right edge of 1920 gives X = 1780.
            If My.MySettings.Default.E900F_Location = New Point Then
                Me.Location = New Point(SystemInformation.WorkingArea.Right - 140, SystemInformation.WorkingArea.Top)
                Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
            Else
                ' If the saved point fails Screen_Check, the default strip is used instead.
                If ModuB.Screen_Check(My.MySettings.Default.E900F_Location.X, My.MySettings.Default.E900F_Location.Y) Then
                    Me.Location = My.MySettings.Default.E900F_Location
                    Me.Size = My.MySettings.Default.E900F_Size
                Else '上一次记忆的位置，屏保已经不存在,则归为默认值
                    Me.Location = New Point(SystemInformation.WorkingArea.Right - 140, SystemInformation.WorkingArea.Top)
                    Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
                End If
            End If
        End If
        ' Saved bounds are applied only for Normal state, but the saved state is always applied.
        Me.WindowState = My.MySettings.Default.E900F_WindowState
        'Add 2012-05-15 End
        intCancel = -1
		intChange = 0
	End Sub
End Class
