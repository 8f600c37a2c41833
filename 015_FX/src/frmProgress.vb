''' <summary>
''' Progress window: a bar with its message, a main and a sub message, and 中止 that sets IsAborting.
''' </summary>
Public Class frmProgress
    Inherits System.Windows.Forms.Form

    Private WithEvents ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Top}
    Private lblMain As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private lblSub As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private lblMsg As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private WithEvents btnAbort As New Button With {.Dock = DockStyle.Bottom, .Text = "中止"}
    ''' <summary>
    ''' Only 中止 sets this, and nothing clears it, so once True it stays True for the life of this
    ''' form.
    ''' </summary>
    Private _blnAborting As Boolean

    Public Sub New()
        Me.Text = "処理中"
        Me.ClientSize = New Size(360, 120)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        ' Docking runs from the end of the collection, so from the top this stacks lblMain,
        ' lblSub, the bar and lblMsg, with 中止 at the bottom. Reordering this array moves them.
        Me.Controls.AddRange(New Control() {lblMsg, ProgressBar1, lblSub, lblMain, btnAbort})
    End Sub

    Public Property ProgressMax() As Integer
        Get
            Return ProgressBar1.Maximum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Maximum = value
        End Set
    End Property

    Public Property ProgressMin() As Integer
        Get
            Return ProgressBar1.Minimum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Minimum = value
        End Set
    End Property

    Public Property ProgressValue() As Integer
        Get
            Return ProgressBar1.Value
        End Get
        Set(ByVal value As Integer)
            ' Values out of range are clamped instead of throwing: with a range of 0 to 100, 120
            ' shows as 100 and -5 shows as 0. DoEvents repaints the window and lets a 中止 click
            ' through during a long loop on the UI thread.
            ProgressBar1.Value = Math.Min(Math.Max(value, ProgressBar1.Minimum), ProgressBar1.Maximum)
            Application.DoEvents()
        End Set
    End Property

    Public Property ProgressMsg() As String
        Get
            Return lblMsg.Text
        End Get
        Set(ByVal value As String)
            lblMsg.Text = value
        End Set
    End Property

    Public Property MainMsg() As String
        Get
            Return lblMain.Text
        End Get
        Set(ByVal value As String)
            lblMain.Text = value
        End Set
    End Property

    Public Property SubMsg() As String
        Get
            Return lblSub.Text
        End Get
        Set(ByVal value As String)
            lblSub.Text = value
        End Set
    End Property

    Public ReadOnly Property IsAborting() As Boolean
        Get
            Return _blnAborting
        End Get
    End Property

    Public Sub PerformStep()
        ' The bar advances by its Step, which this form leaves at the default of 10.
        ProgressBar1.PerformStep()
        Application.DoEvents()
    End Sub

    Private Sub btnAbort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbort.Click
        _blnAborting = True
        ' When the form is shown with ShowDialog, setting DialogResult also closes it.
        Me.DialogResult = DialogResult.Abort
    End Sub
End Class
