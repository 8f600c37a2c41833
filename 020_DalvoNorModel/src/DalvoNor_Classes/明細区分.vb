' Four independent Boolean flags, each backed by a private field that starts as False. Nothing
' ties them together, so any combination of them, including several at once or none, can be set.
Namespace DalvoNor_Classes
Public Class 明細区分
    Public Property bln単価表 As Boolean
        Get
            Return _bln単価表
        End Get
        Set(value As Boolean)
            _bln単価表 = value
        End Set
    End Property

    ''' <summary>
    ''' Setting one flag leaves the other three untouched. Callers that want exactly one flag on
    ''' must clear the rest themselves.
    ''' </summary>
    Private _bln単価表 As Boolean
    Public Property bln基礎単価 As Boolean
        Get
            Return _bln基礎単価
        End Get
        Set(value As Boolean)
            _bln基礎単価 = value
        End Set
    End Property

    Private _bln基礎単価 As Boolean

    Public Property bln損料単価 As Boolean
        Get
            Return _bln損料単価
        End Get
        Set(value As Boolean)
            _bln損料単価 = value
        End Set
    End Property

    Private _bln損料単価 As Boolean

    Public Property bln機械運転 As Boolean
        Get
            Return _bln機械運転
        End Get
        Set(value As Boolean)
            _bln機械運転 = value
        End Set
    End Property

    Private _bln機械運転 As Boolean

End Class
End Namespace
