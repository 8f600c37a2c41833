''' <summary>
''' Select row that adds one free-text Memo, kept in a private field, to Row_Select_Base.
''' </summary>
Public Class Row_CyouhyouPatternMaster
    Inherits Row_Select_Base

    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(value As String)
            _Memo = value
        End Set
    End Property
    Private _Memo As String



End Class
