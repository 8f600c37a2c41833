''' <summary>
''' Title record of a list definition, referenced by Row_一覧定義リスト.rec一覧定義表題. It keeps the name, three
''' classification values, two remarks and the search method as strings. The full constructor
''' assigns them all in one step, and the empty one leaves them Nothing.
''' </summary>
Public Class Row_一覧定義表題
    Public Sub New(ByVal 一覧定義名 As String,
                   ByVal 分類１ As Integer,
                   ByVal 分類２ As String,
                   ByVal 分類３ As String,
                   ByVal 備考 As String,
                   ByVal 備考_社内 As String,
                   ByVal 検索方法 As String)

        Me._一覧定義名 = 一覧定義名
        ' 分類１ arrives as an Integer and is stored as its decimal text, so 3 becomes "3". The
        ' property returns that string, not a number.
        Me._分類１ = 分類１
        Me._分類２ = 分類２
        Me._分類３ = 分類３
        Me._備考 = 備考
        Me._備考_社内 = 備考_社内
        Me._検索方法 = 検索方法
    End Sub

    ''' <summary>
    ''' Leaves every field Nothing, including 分類１, which is not set to "0".
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property 一覧定義名() As String
        Get
            Return _一覧定義名
        End Get
        Set(ByVal value As String)
            _一覧定義名 = value
        End Set
    End Property
    Private _一覧定義名 As String

    ''' <summary>
    ''' Because it returns text, comparing two 分類１ values puts "10" before "9".
    ''' </summary>
    Public Property 分類１() As String
        Get
            Return _分類１
        End Get
        Set(ByVal value As String)
            _分類１ = value
        End Set
    End Property
    Private _分類１ As String

    Public Property 分類２() As String
        Get
            Return _分類２
        End Get
        Set(ByVal value As String)
            _分類２ = value
        End Set
    End Property
    Private _分類２ As String

    Public Property 分類３() As String
        Get
            Return _分類３
        End Get
        Set(ByVal value As String)
            _分類３ = value
        End Set
    End Property
    Private _分類３ As String

    Public Property 備考() As String
        Get
            Return _備考
        End Get
        Set(ByVal value As String)
            _備考 = value
        End Set
    End Property
    Private _備考 As String

    Public Property 備考_社内() As String
        Get
            Return _備考_社内
        End Get
        Set(ByVal value As String)
            _備考_社内 = value
        End Set
    End Property
    Private _備考_社内 As String

    Public Property 検索方法() As String
        Get
            Return _検索方法
        End Get
        Set(ByVal value As String)
            _検索方法 = value
        End Set
    End Property
    Private _検索方法 As String
End Class
