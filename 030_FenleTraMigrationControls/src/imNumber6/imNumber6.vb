' Defines helper classes for a numeric input control that keep assigned settings instead of
' discarding them. Caption and Key are plain holders backed by private fields. DropDown can be
' linked to an ImNumber through SetParentImnumber. Once it is linked, Enabled reads and writes the
' parent's Enabled, and Visible switches the parent's ShowDropDownButton, while Position stays
' local.
Namespace imNumber6

Public Class Caption
    Public Property Font() As System.Drawing.Font
        Get
            Return _Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            _Font = value
        End Set
    End Property

    Public Property Size() As System.Int16
        Get
            Return _Size
        End Get
        Set(ByVal value As System.Int16)
            _Size = value
        End Set
    End Property

    Public Property Spacing() As System.Int16
        Get
            Return _Spacing
        End Get
        Set(ByVal value As System.Int16)
            _Spacing = value
        End Set
    End Property

    Public Property Text() As System.String
        Get
            Return _Text
        End Get
        Set(ByVal value As System.String)
            _Text = value
        End Set
    End Property
    Private _Font As System.Drawing.Font
    Private _Size As System.Int16
    Private _Spacing As System.Int16
    Private _Text As System.String
End Class

Public Class DropDown
    ''' <summary>
    ''' Until this is called, Enabled and Visible only update local fields and affect no control.
    ''' </summary>
    Public Sub SetParentImnumber(ByVal imnumber As ImNumber)
        _parentimnumber6 = imnumber
    End Sub
    Dim _parentimnumber6 As ImNumber

    Public Property Enabled() As Boolean
        Get
            ' A linked parent is the source of truth, so a value set before linking is not
            ' reported once a parent is attached.
            If Not _parentimnumber6 Is Nothing Then
                Return _parentimnumber6.Enabled
            Else
                Return _Enabled
            End If
        End Get
        Set(ByVal Value As Boolean)
            _Enabled = Value
            If Not _parentimnumber6 Is Nothing Then
                _parentimnumber6.Enabled = Value
            End If
        End Set
    End Property


    Public Property Position() As imDropPosConst
        Get
            Return _Position
        End Get
        Set(ByVal Value As imDropPosConst)
            _Position = Value
        End Set
    End Property

    Public Property Visible() As imVisibleConst
        Get
            Return _VisibleVB6
        End Get
        Set(ByVal Value As imVisibleConst)
            _VisibleVB6 = Value

            If Not _parentimnumber6 Is Nothing Then
                ' imShowOnFocus is treated like imShowAlways and turns the button on. Any other
                ' value leaves the button as it was, while still being stored in _VisibleVB6.
                Select Case Value
                    Case imVisibleConst.imNotShown
                        _parentimnumber6.ShowDropDownButton = False
                    Case imVisibleConst.imShowAlways
                        _parentimnumber6.ShowDropDownButton = True
                    Case imVisibleConst.imShowOnFocus
                        _parentimnumber6.ShowDropDownButton = True
                End Select
            End If
        End Set
    End Property
    Private _Enabled As Boolean
    Private _Position As imDropPosConst
    Private _VisibleVB6 As imVisibleConst
End Class

Public Class Key
    Public Property Clear() As String
        Get
            Return _Clear
        End Get
        Set(ByVal value As System.String)
            _Clear = value
        End Set
    End Property
    Private _Clear As System.String
End Class


End Namespace
