' Stand-in for ComponentOne's input controls (C1.Win.C1Input) as 030's imNumber6 and imDate6 use them: text boxes
' that hold a typed Value shown through a custom format, check it against value intervals when the user leaves
' the box (raising OnValidationError on a bad entry), and raise the drop-down events of their drop-down (F4 opens
' and closes it; there is no list or modal dialog to show).
Imports System.Globalization

Namespace C1Input
    Public Enum FormatTypeEnum
        DefaultFormat = 0
        CustomFormat = 1
    End Enum

    Public Enum InitialSelectionEnum
        SelectAll = 0
        CaretAtEnd = 1
    End Enum

    Public Enum PostValidationTypeEnum
        None = 0
        ValuesAndIntervals = 1
    End Enum

    Public Enum VerticalAlignEnum
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    ''' <summary>Why an entry was refused: 2 it is not a value of the box's type, 4 it lies outside every interval.</summary>
    Public Enum ErrorReasonEnum
        NotAValue = 2
        OutOfRange = 4
    End Enum

    ''' <summary>What follows a refused entry: 0 the last good value comes back, 2 the text stays as typed.</summary>
    Public Enum ErrorActionEnum
        ResetValue = 0
        None = 2
    End Enum

    Public Class FormatInfo
        Public Property CustomFormat As String = ""
        Public Property FormatType As FormatTypeEnum
    End Class

    Public Class ValueInterval
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property IncludeMin As Boolean
        Public Property IncludeMax As Boolean

        Public Sub New(minValue As Object, maxValue As Object, includeMin As Boolean, includeMax As Boolean)
            Me.MinValue = minValue
            Me.MaxValue = maxValue
            Me.IncludeMin = includeMin
            Me.IncludeMax = includeMax
        End Sub

        Friend Function Holds(v As Object) As Boolean
            Dim c1 = Comparer.Default.Compare(v, Convert.ChangeType(MinValue, v.GetType()))
            Dim c2 = Comparer.Default.Compare(v, Convert.ChangeType(MaxValue, v.GetType()))
            Return If(IncludeMin, c1 >= 0, c1 > 0) AndAlso If(IncludeMax, c2 <= 0, c2 < 0)
        End Function
    End Class

    Public Class ValueIntervalCollection
        Inherits Collection(Of ValueInterval)
    End Class

    Public Class PostValidation
        Public Property Validation As PostValidationTypeEnum
        Public ReadOnly Property Intervals As New ValueIntervalCollection
    End Class

    Public Class ErrorInfo
        Public Property ShowErrorMessage As Boolean = True
        Public Property ErrorAction As ErrorActionEnum
        Public Property ErrorMessage As String = ""
    End Class

    Public Class ValidationErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Reason As ErrorReasonEnum
        Public ReadOnly Property ErrorInfo As New ErrorInfo

        Public Sub New(reason As ErrorReasonEnum, message As String)
            Me.Reason = reason
            ErrorInfo.ErrorMessage = message
        End Sub
    End Class

    Public Class DropDownClosedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A text box holding a typed Value; Text shows it through DisplayFormat (EditFormat while focused).</summary>
    Public MustInherit Class C1ValueBox
        Inherits TextBox
        Private _value As Object = DBNull.Value
        Private _dropped As Boolean

        Public Property DisplayFormat As New FormatInfo
        Public Property EditFormat As New FormatInfo
        Public Property PostValidation As New PostValidation
        Public Property InitialSelection As InitialSelectionEnum
        Public Property VerticalAlign As VerticalAlignEnum
        Public Property ShowDropDownButton As Boolean = True
        ''' <summary>When True, Text and Value are set apart and neither follows the other.</summary>
        Public Property TextDetached As Boolean

        Public Event ModalButtonClick As EventHandler
        Public Event DropDownOpened As EventHandler
        Public Event DropDownClosed As EventHandler(Of DropDownClosedEventArgs)

        Protected MustOverride Function Parse(text As String) As Object

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = If(v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = ""), DBNull.Value, v)
                If Not TextDetached Then MyBase.Text = Shown(If(Focused, EditFormat, DisplayFormat))
            End Set
        End Property

        Private Function Shown(f As FormatInfo) As String
            If _value Is DBNull.Value Then Return ""
            Dim fmt = If(f.FormatType = FormatTypeEnum.CustomFormat, f.CustomFormat, "")
            Dim fv = TryCast(_value, IFormattable)
            Return If(fv Is Nothing OrElse fmt = "", CStr(_value), fv.ToString(fmt, CultureInfo.CurrentCulture))
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If Not TextDetached Then MyBase.Text = Shown(EditFormat)
            If InitialSelection = InitialSelectionEnum.CaretAtEnd Then SelectionStart = TextLength Else SelectAll()
            MyBase.OnGotFocus(e)
        End Sub

        ''' <summary>Takes the typed text as the Value, unless it is no value of the box or lies outside every interval.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If Not TextDetached Then
                Dim v = If(MyBase.Text.Trim() = "", DBNull.Value, Parse(MyBase.Text.Trim()))
                Dim err As ValidationErrorEventArgs = Nothing
                If v Is Nothing Then
                    err = New ValidationErrorEventArgs(ErrorReasonEnum.NotAValue, "The entry is not a valid value.")
                ElseIf v IsNot DBNull.Value AndAlso PostValidation.Validation = PostValidationTypeEnum.ValuesAndIntervals AndAlso PostValidation.Intervals.Count > 0 AndAlso Not PostValidation.Intervals.Any(Function(i) i.Holds(v)) Then
                    err = New ValidationErrorEventArgs(ErrorReasonEnum.OutOfRange, "The value is out of range.")
                End If
                If err Is Nothing Then
                    Value = v
                Else
                    OnValidationError(err)
                    If err.ErrorInfo.ShowErrorMessage Then MessageBox.Show(err.ErrorInfo.ErrorMessage)
                    If err.ErrorInfo.ErrorAction = ErrorActionEnum.ResetValue Then Value = _value
                End If
            End If
            MyBase.OnValidating(e)
        End Sub

        Protected Overridable Sub OnValidationError(e As ValidationErrorEventArgs)
        End Sub

        ''' <summary>F4 opens and closes the drop-down (there is no list to show, only the events).</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 AndAlso ShowDropDownButton Then
                _dropped = Not _dropped
                If _dropped Then RaiseEvent DropDownOpened(Me, EventArgs.Empty) Else RaiseEvent DropDownClosed(Me, New DropDownClosedEventArgs())
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class C1NumericEdit
        Inherits C1ValueBox
        Public Property NegativeForeColor As Color = Color.Empty

        Protected Overrides Function Parse(text As String) As Object
            Dim d As Decimal
            Return If(Decimal.TryParse(text, NumberStyles.Number Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, d), CObj(d), Nothing)
        End Function
    End Class

    Public Class C1DateEdit
        Inherits C1ValueBox

        Protected Overrides Function Parse(text As String) As Object
            Dim d As Date
            Return If(Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d), CObj(d), Nothing)
        End Function
    End Class
End Namespace
