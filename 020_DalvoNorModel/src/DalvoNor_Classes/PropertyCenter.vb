' A plain holder for ten String values, each kept in a private field declared right after its
' property. Getters and setters pass values through unchanged, with no validation, conversion or
' change notification. Nothing in the class fills it, so callers assign the properties they need
' and read them back later. Every field starts as Nothing, so a property that was never assigned
' reads as Nothing rather than as empty text.
Namespace DalvoNor_Classes
''' <summary>DB_Centerからの情報を集めるクラス</summary>
Public Class PropertyCenter
#Region "Publicプロパティー定義"
    ''' <summary>種類</summary>
    Public Property 種類 As String
        Get
            Return _種類
        End Get
        Set(value As String)
            _種類 = value
        End Set
    End Property

    Private _種類 As String
    ''' <summary>設定項目</summary>
    Public Property 設定項目 As String
        Get
            Return _設定項目
        End Get
        Set(value As String)
            _設定項目 = value
        End Set
    End Property

    Private _設定項目 As String
    ''' <summary>優先</summary>
    Public Property 優先 As String
        Get
            Return _優先
        End Get
        Set(value As String)
            _優先 = value
        End Set
    End Property

    ''' <summary>
    ''' 優先 is stored as text like every other value here. Comparing or sorting by it is textual
    ''' unless the caller converts it, so "10" sorts before "9".
    ''' </summary>
    Private _優先 As String
    ''' <summary>システム</summary>
    Public Property システム As String
        Get
            Return _システム
        End Get
        Set(value As String)
            _システム = value
        End Set
    End Property

    Private _システム As String
    ''' <summary>発注者</summary>
    Public Property 発注者 As String
        Get
            Return _発注者
        End Get
        Set(value As String)
            _発注者 = value
        End Set
    End Property

    Private _発注者 As String
    ''' <summary>積算</summary>
    Public Property 積算 As String
        Get
            Return _積算
        End Get
        Set(value As String)
            _積算 = value
        End Set
    End Property

    Private _積算 As String
    ''' <summary>表題</summary>
    Public Property 表題 As String
        Get
            Return _表題
        End Get
        Set(value As String)
            _表題 = value
        End Set
    End Property

    Private _表題 As String
    ''' <summary>明細</summary>
    Public Property 明細 As String
        Get
            Return _明細
        End Get
        Set(value As String)
            _明細 = value
        End Set
    End Property

    Private _明細 As String
    ''' <summary>優先順位</summary>
    Public Property 優先順位 As String
        Get
            Return _優先順位
        End Get
        Set(value As String)
            _優先順位 = value
        End Set
    End Property

    ''' <summary>
    ''' 優先順位 is also a String, so any numeric ordering has to be done by the caller after
    ''' converting.
    ''' </summary>
    Private _優先順位 As String
    ''' <summary>備考</summary>
    Public Property 備考 As String
        Get
            Return _備考
        End Get
        Set(value As String)
            _備考 = value
        End Set
    End Property

#End Region

#Region "Privateプロパティー定義"
    ''' <summary>
    ''' This field sits apart from its property in the Private region but behaves the same way as
    ''' the others. Its position has no effect at run time.
    ''' </summary>
    Private _備考 As String
#End Region
End Class
End Namespace
