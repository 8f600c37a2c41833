' Shows a text in Label_Main, with Label_Tag as a second label beside it that shows a tag text.
' Every property here reads or writes one of those two labels: Tag maps to Label_Tag's text and
' the rest map to Label_Main, so the control keeps no state of its own. The constructor reads the
' Tag that the designer set on Label_Main and decides from it whether Label_Tag is shown.
Imports FenleTra.Migration.Controls
Namespace Global.FenleTra.Migration
Public Class VB6ExLabel_UserControl

    Public Property Tag As String
        Get
            Return Label_Tag.Text
        End Get
        Set(value As String)
            Label_Tag.Text = value
        End Set
    End Property

    Public Property Caption As String
        Get
            Return Label_Main.Text
        End Get
        Set(ByVal Value As String)
            Label_Main.Text = Value
        End Set
    End Property

    Public Property ToolTipText As String
        Get
            Return Label_Main.ToolTipText
        End Get
        Set(ByVal Value As String)
            Label_Main.ToolTipText = Value
        End Set
    End Property

    Public Property VB6_BackColor As Integer
        Get
            Return Label_Main.VB6_BackColor
        End Get
        Set(ByVal value As Integer)
            Label_Main.VB6_BackColor = value
        End Set
    End Property

    Public Property FlatStyle As FlatStyle
        Get
            Return Label_Main.FlatStyle
        End Get
        Set(ByVal value As FlatStyle)
            Label_Main.FlatStyle = value
        End Set
    End Property

    Public Property TextAlign As ContentAlignment
        Get
            Return Label_Main.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Label_Main.TextAlign = value
        End Set
    End Property

    Public Property BorderStyle As BorderStyle
        Get
            Return Label_Main.BorderStyle
        End Get
        Set(value As BorderStyle)
            Label_Main.BorderStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Only Label_Main is resized here; neither Label_Tag nor the user control itself changes
    ''' width.
    ''' </summary>
    Public Property Label_Width As Integer
        Get
            Return Label_Main.Width
        End Get
        Set(ByVal Value As Integer)
            Label_Main.Width = Value
        End Set
    End Property

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' When the designer left Label_Main.Tag as Nothing or blank, Label_Tag is collapsed to
        ' zero width and the control is shrunk to the main label's width. Otherwise the tag text
        ' is copied into Label_Tag once, and later Tag writes change only Label_Tag.
        If String.IsNullOrWhiteSpace(Label_Main.Tag) Then
            Label_Tag.Width = 0
            Me.Width = Label_Main.Width
        Else
            Label_Tag.Text = CStr(Label_Main.Tag)
        End If
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
End Namespace
