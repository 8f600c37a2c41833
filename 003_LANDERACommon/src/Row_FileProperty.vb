''' <summary>
''' Keeps a 単価適用日 both as text and as a Date, and setting one never updates the other.
''' </summary>
Public Class Row_FileProperty
    Private _単価適用日 As String = ""
    Private _date単価適用日 As Date
    Public Property 単価適用日 As String
        Get
            ' Removes every "00月", so "X00月" reads back as "X". The "" start value gives Replace a
            ' string before any set.
            Return _単価適用日.Replace("00月", "")
        End Get
        Set(ByVal Value As String)
            _単価適用日 = Value
        End Set
    End Property
    Public Property date単価適用日 As Date
        Get
            Return _date単価適用日
        End Get
        Set(ByVal Value As Date)
            _date単価適用日 = Value
        End Set
    End Property

End Class
