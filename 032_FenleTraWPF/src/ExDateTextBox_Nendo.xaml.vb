' Shows a date and a drop-down button that opens a popup holding an ExCalendarNendo. Its DateValue
' reaches the embedded calendar both through a binding made in New and by a direct assignment in
' the setter. The button and a double-click on the calendar both toggle the popup. Gaining focus
' keeps the popup open, and losing focus lets it close on an outside click.
Option Strict On
Option Explicit On
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Input

Public Class ExDateTextBox_Nendo

    Private _popupOpend As Boolean = False
    Public Shared ReadOnly DateValueProperty As DependencyProperty =
        DependencyProperty.Register(
            "DateValue", GetType(Date?),
            GetType(ExDateTextBox_Nendo))

    Private Sub DropDownOpen()

        ' This is a toggle, so a double-click on the calendar while the popup is open closes it.
        If popup1.IsOpen Then
            popup1.IsOpen = False
        Else
            popup1.IsOpen = True
        End If

    End Sub

    Private Sub Button_DropDown_Click(sender As Object, e As RoutedEventArgs) Handles Button_DropDown.Click
        DropDownOpen()
    End Sub

    Private _DateValue As Date?

    Public Property DateValue As Date?
        Get
            Return CType(GetValue(DateValueProperty), Date?)
        End Get
        Set(value As Date?)
            _DateValue = value
            SetValue(DateValueProperty, value)
            ' The date is also assigned straight to the embedded calendar, in addition to the
            ' binding made in New.
            Me.ExCalendar1.DateValue = value
        End Set

    End Property

    Private Sub popup1_Closed(sender As Object, e As EventArgs) Handles popup1.Closed
    End Sub

    Private Sub popup1_Loaded(sender As Object, e As RoutedEventArgs) Handles popup1.Loaded
    End Sub

    Private Sub popup1_Opened(sender As Object, e As EventArgs) Handles popup1.Opened
        ' This flag is set whenever the popup opens.
        _popupOpend = True
    End Sub

    Private Sub ExDateTextBox_Nendo_GotFocus(sender As Object, e As RoutedEventArgs) Handles Me.GotFocus
        ' Setting StaysOpen to True keeps the popup from closing on clicks outside it while this
        ' control has focus.
        popup1.StaysOpen = True
    End Sub

    Private Sub ExDateTextBox_Nendo_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

    End Sub


    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Dim BD4 As New Binding("DateValue")
        BD4.Source = Me

        ' Binds the embedded calendar's DateValue to this control's DateValue.
        ExCalendar1.SetBinding(ExCalendarNendo.DateValueProperty, BD4)

    End Sub

    Private Sub ExCalendar1_Calendar_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles ExCalendar1.Calendar_MouseDoubleClick
        DropDownOpen()
    End Sub

    Private Sub ExDateTextBox_Nendo_LostFocus(sender As Object, e As RoutedEventArgs) Handles Me.LostFocus
        ' With StaysOpen False, the next click outside closes the popup.
        popup1.StaysOpen = False
    End Sub

End Class
