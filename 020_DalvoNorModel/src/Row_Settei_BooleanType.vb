' Boolean setting that stores "True" or "False" as its string value but exposes caller-chosen
' objects for each state. GetConverted設定値 maps the stored string to TrueValue or FalseValue.
' Set設定値 maps an incoming object back to the string.
Option Explicit On
Public Class Row_Settei_BooleanType : Inherits Row_Settei_Base

    Protected _TrueValue As Object
    Protected _FalseValue As Object

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal 新名称ID As String)
        MyBase.New(新名称ID)

    End Sub

    ''' <summary>
    ''' Falls back to the Boolean True when no custom value has been set.
    ''' </summary>
    Property TrueValue As Object
        Get
            If _TrueValue Is Nothing Then Return True
            Return _TrueValue
        End Get
        Set(value As Object)
            _TrueValue = value
        End Set
    End Property
    Property FalseValue As Object
        Get
            If _FalseValue Is Nothing Then Return False
            Return _FalseValue
        End Get
        Set(value As Object)
            _FalseValue = value
        End Set
    End Property


    ''' <summary>
    ''' Boolean.TryParse ignores case, so "true" also counts. Any unparsable or empty string yields
    ''' FalseValue.
    ''' </summary>
    Public Overrides Function GetConverted設定値() As Object
        Dim blnValue As Boolean
        If Not Boolean.TryParse(設定値, blnValue) Then blnValue = False
        If blnValue Then
            Return TrueValue
        Else
            Return FalseValue
        End If
    End Function
    ''' <summary>
    ''' Only a match with TrueValue stores "True". This is tested by late-bound equality or by
    ''' comparing the value's string form. Nothing, any other value, or an exception during
    ''' comparison stores "False".
    ''' </summary>
    Public Overrides Sub Set設定値(ByVal Value As Object)
        Try
            If Value Is Nothing Then
                設定値 = Boolean.FalseString
            ElseIf Value = TrueValue OrElse Object.Equals(Value.ToString, TrueValue) Then
                設定値 = Boolean.TrueString
            Else
                設定値 = Boolean.FalseString
            End If
        Catch ex As Exception
            設定値 = Boolean.FalseString
        End Try
    End Sub

End Class
