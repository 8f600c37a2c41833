Partial Class N100F
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents _Timer_1 As System.Windows.Forms.Timer
    Public WithEvents _Timer_0 As System.Windows.Forms.Timer
    Public WithEvents _ImageList_0 As System.Windows.Forms.ImageList
    Public WithEvents Large As System.Windows.Forms.PictureBox
    Public WithEvents Small As System.Windows.Forms.PictureBox
    Public WithEvents _StatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents PictureBox As System.Windows.Forms.Panel
    Public WithEvents _ImageList_1 As System.Windows.Forms.ImageList
    Public WithEvents _ImageList_2 As System.Windows.Forms.ImageList
    Public WithEvents ImageList As Microsoft.VisualBasic.Compatibility.VB6.ImageListArray
    Public WithEvents Timer_Renamed As Microsoft.VisualBasic.Compatibility.VB6.TimerArray
End Class
