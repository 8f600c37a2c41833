''' <summary>
''' A notification panel whose title, body and colour properties read and write straight through to
''' the named TextBlock_Title, TextBlock_Body and Grid1 elements, so the values live nowhere but in
''' those elements. Setting foreColor paints both text blocks, while reading it returns only the
''' title's brush. When Grid_PreviewMouseUp runs, it collapses the panel before raising
''' TaskbarNotifier_MouseUp, so listeners see it already hidden. The event is declared Shadows, so
''' it hides any base member with the same name rather than overriding it.
''' </summary>
Public Class ExTaskbarNotifier
    Public Shadows Event TaskbarNotifier_MouseUp()
    Public Property windowTitle As String
        Set(value As String)
            Me.TextBlock_Title.Text = value
        End Set
        Get
            Return Me.TextBlock_Title.Text
        End Get
    End Property
    Public Property body As String
        Set(value As String)
            Me.TextBlock_Body.Text = value
        End Set
        Get
            Return Me.TextBlock_Body.Text
        End Get
    End Property
    Public Property foreColor As System.Windows.Media.Brush
        Set(value As System.Windows.Media.Brush)
            Me.TextBlock_Title.Foreground = value
            Me.TextBlock_Body.Foreground = value
        End Set
        Get
            Return Me.TextBlock_Title.Foreground
        End Get
    End Property
    Public Property backColor As System.Windows.Media.Brush
        Set(value As System.Windows.Media.Brush)
            Me.Grid1.Background = value
        End Set
        Get
            Return Me.Grid1.Background
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化の処理を追加します。
    End Sub

    Private Sub Grid_PreviewMouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        MyBase.Visibility = System.Windows.Visibility.Collapsed
        RaiseEvent TaskbarNotifier_MouseUp()
    End Sub
End Class
