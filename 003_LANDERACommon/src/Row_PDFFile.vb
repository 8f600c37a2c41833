''' <summary>
''' Stores one PDF entry's values as plain properties, including two parallel url and ページ番号 pairs
''' and two Boolean flags. No getter or setter checks or transforms a value, and no field updates
''' another, so callers must keep related values consistent themselves, such as each url and its
''' page number.
''' </summary>
Public Class Row_PDFFile
    Private _index As Integer
    ''' <summary>
    ''' These three start as empty strings, so string methods can be called on them before any
    ''' assignment.
    ''' </summary>
    Private _属性 As String = ""
    Private _フルパス As String = ""
    Private _ファイル名 As String = ""

    ''' <summary>
    ''' The fields from here through _工事名 have no initializer and read as Nothing until they are
    ''' assigned.
    ''' </summary>
    Private _url As String
    ''' <summary>
    ''' The _金入 pair is stored apart from url and ページ番号, and setting either pair leaves the other
    ''' unchanged.
    ''' </summary>
    Private _url_金入 As String
    Private _ページ番号 As String
    Private _ページ番号_金入 As String
    Private _フォルダ内ファイル As String
    Private _単価適用日 As String
    Private _工事名 As String
    ''' <summary>
    ''' A new instance has 権限 True and 社内 False until a caller changes them.
    ''' </summary>
    Private _権限 As Boolean = True
    Private _社内 As Boolean = False
    ''' <summary>
    ''' Defaults to 0, and nothing checks its range or uniqueness.
    ''' </summary>
    Public Property index() As Integer
        Get
            Return _index
        End Get
        Set(ByVal Value As Integer)
            _index = Value
        End Set
    End Property
    Public Property 属性() As String
        Get
            Return _属性
        End Get
        Set(ByVal Value As String)
            _属性 = Value
        End Set
    End Property
    Public Property フルパス() As String
        Get
            Return _フルパス
        End Get
        Set(ByVal Value As String)
            _フルパス = Value
        End Set
    End Property
    Public Property ファイル名() As String
        Get
            Return _ファイル名
        End Get
        Set(ByVal Value As String)
            _ファイル名 = Value
        End Set
    End Property

    Public Property url() As String
        Get
            Return _url
        End Get
        Set(ByVal Value As String)
            _url = Value
        End Set
    End Property
    Public Property url_金入() As String
        Get
            Return _url_金入
        End Get
        Set(ByVal Value As String)
            _url_金入 = Value
        End Set
    End Property
    Public Property ページ番号() As String
        Get
            Return _ページ番号
        End Get
        Set(ByVal Value As String)
            _ページ番号 = Value
        End Set
    End Property
    Public Property ページ番号_金入() As String
        Get
            Return _ページ番号_金入
        End Get
        Set(ByVal Value As String)
            _ページ番号_金入 = Value
        End Set
    End Property
    Public Property フォルダ内ファイル() As String
        Get
            Return _フォルダ内ファイル
        End Get
        Set(ByVal Value As String)
            _フォルダ内ファイル = Value
        End Set
    End Property
    ''' <summary>
    ''' Returned exactly as stored, without the "00月" removal that Row_FileProperty.単価適用日 applies.
    ''' </summary>
    Public Property 単価適用日() As String
        Get
            Return _単価適用日
        End Get
        Set(ByVal Value As String)
            _単価適用日 = Value
        End Set
    End Property
    Public Property 工事名() As String
        Get
            Return _工事名
        End Get
        Set(ByVal Value As String)
            _工事名 = Value
        End Set
    End Property
    Public Property 権限() As Boolean
        Get
            Return _権限
        End Get
        Set(ByVal Value As Boolean)
            _権限 = Value
        End Set
    End Property
    Public Property 社内() As Boolean
        Get
            Return _社内
        End Get
        Set(ByVal Value As Boolean)
            _社内 = Value
        End Set
    End Property
End Class
