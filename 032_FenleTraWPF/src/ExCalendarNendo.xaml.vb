' Hosts a WPF Calendar inside a user control and exposes its selected date as the nullable
' DateValue dependency property, to which Calendar1.SelectedDate is bound in the constructor. A
' ViewModel_Date found in the control's resources under "ViewModel_Date1" feeds its DateValue
' changes into that property through PropertyChanged. The calendar's double-click is re-raised as
' this control's own event. ViewModel_Date keeps a nullable date that starts at today and derives
' 歩掛年度 from it by moving back three months.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Input

Public Class ExCalendarNendo

    Public Shared ReadOnly DateValueProperty As DependencyProperty =
        DependencyProperty.Register(
            "DateValue", GetType(Date?),
            GetType(ExCalendarNendo))

    Public Property DateValue As Date?
        Get
            ' When nothing has been set, this returns Nothing, because the registration gives no
            ' default value.
            Return CType(GetValue(DateValueProperty), Date?)
        End Get
        Set(value As Date?)

            Dim v = Me.Resources("ViewModel_Date1")
            ' Writing the dependency property is what moves Calendar1 through the binding set up
            ' in New.
            SetValue(DateValueProperty, value)

        End Set

    End Property

    Private Sub vmDateValue_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)

        ' The setter raises this handler twice, once for "DateValue" and once for "歩掛年度", and only
        ' the first is passed on.
        If e.PropertyName = "DateValue" Then
            Dim v = TryCast(sender, ViewModel_Date)
            SetValue(DateValueProperty, v.DateValue)
        End If

    End Sub

    Public Property ViewModel_Date As ViewModel_Date
        Get
            Dim vm As ViewModel_Date
            vm = TryCast(Me.Resources("ViewModel_Date1"), ViewModel_Date)

            Return vm
        End Get
        Set(value As ViewModel_Date)
            Dim vm As Object
            vm = Me.Resources("ViewModel_Date1")
        End Set
    End Property


    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim vm1 As ViewModel_Date
        ' The lookup comes after InitializeComponent because that call loads the control's XAML
        ' resources.
        vm1 = TryCast(Me.Resources("ViewModel_Date1"), ViewModel_Date)
        AddHandler vm1.PropertyChanged, AddressOf vmDateValue_PropertyChanged

        ' Calendar1.SelectedDate follows this control's DateValue, so the calendar shows any date
        ' set from outside or pushed in by the view model.
        Dim BD4 As New Binding("DateValue")
        BD4.Source = Me
        Calendar1.SetBinding(Calendar.SelectedDateProperty, BD4)


    End Sub
    'ユーザーコントール内にカレンダーのMouseDoubleClickを継承する
    Public Shadows Event Calendar_MouseDoubleClick(sender As Object, e As Input.MouseButtonEventArgs)
    Private Sub Calendar1_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles Calendar1.MouseDoubleClick
        ' The original sender and arguments are passed on, so a host can react to a double-click
        ' without reaching into Calendar1.
        RaiseEvent Calendar_MouseDoubleClick(sender, e)
    End Sub

    Private Sub ExCalendarNendo_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Trace.WriteLine("ExCalendarNendo_Loaded開始　日付 = " & Calendar1.SelectedDate)

        Calendar1.UpdateLayout()

    End Sub
End Class

Public Class ViewModel_Date
    Implements INotifyPropertyChanged

    Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' It starts at today, so 歩掛年度 has a value before anything is assigned.
    ''' </summary>
    Private _DateValue As Date? = Today

    Public Property DateValue As Date?
        Get
            Return _DateValue
        End Get
        Set(value As Date?)
            _DateValue = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DateValue"))
            ' 歩掛年度 is derived from _DateValue, so any change to the date also changes it.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("歩掛年度"))
        End Set
    End Property
    ''' <summary>
    ''' This stores the date without raising PropertyChanged, so the owning control and any bindings
    ''' keep showing the old value.
    ''' </summary>
    Public Sub SetDataValue(value As Date?)
        _DateValue = value
    End Sub
    Public ReadOnly Property 歩掛年度 As Date?
        Get
            ' The result is three months earlier: a day in April maps to the same day in January,
            ' and a day in March maps to December of the previous year. A Nothing date stays
            ' Nothing.
            If _DateValue.HasValue = True Then
                Return _DateValue.Value.AddMonths(-3)
            Else
                Return _DateValue
            End If

        End Get
    End Property


End Class
