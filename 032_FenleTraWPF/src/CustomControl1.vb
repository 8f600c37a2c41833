' Makes WPF look up this control's default template from a theme style keyed by its own type.
Imports System.Windows
Imports System.Windows.Controls

Public Class CustomControl1
    Inherits Control

    Shared Sub New()
        DefaultStyleKeyProperty.OverrideMetadata(GetType(CustomControl1), New FrameworkPropertyMetadata(GetType(CustomControl1)))
    End Sub

End Class
