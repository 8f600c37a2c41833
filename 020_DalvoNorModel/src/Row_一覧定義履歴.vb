''' <summary>
''' Holds one revision entry of a list definition, as gathered in Row_一覧定義リスト.lst一覧定義履歴. All nine
''' fields, from 改訂年度 to 備考_社内, are stored as strings with no checks. The full constructor's Decimal
''' year is therefore turned into text on assignment, and 改訂年度 is read back as a String. The empty
''' constructor leaves every field as Nothing.
''' </summary>
Public Class Row_一覧定義履歴

    Public Sub New(ByVal 改訂年度 As Decimal,
        ByVal 改訂区分 As String,
        ByVal 改定内容_社内 As String,
        ByVal 改定内容_社外 As String,
        ByVal 担当者 As String,
        ByVal 資料名 As String,
        ByVal 資料頁 As String,
        ByVal 備考 As String,
        ByVal 備考_社内 As String)

        ' This is an implicit Decimal-to-String conversion: 2024D is stored as "2024". A value
        ' with a fractional part keeps it, and its decimal separator follows the current culture.
        Me._改訂年度 = 改訂年度
        Me._改訂区分 = 改訂区分
        Me._改定内容_社内 = 改定内容_社内
        Me._改定内容_社外 = 改定内容_社外
        Me._担当者 = 担当者
        Me._資料名 = 資料名
        Me._資料頁 = 資料頁
        Me._備考 = 備考
        Me._備考_社内 = 備考_社内
    End Sub

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Typed as String although the constructor takes a Decimal. Callers who sort or compare years
    ''' therefore get text order, in which "999" sorts after "2024".
    ''' </summary>
    Public Property 改訂年度() As String
        Get
            Return _改訂年度
        End Get
        Set(ByVal value As String)
            _改訂年度 = value
        End Set
    End Property
    Private _改訂年度 As String

    Public Property 改訂区分() As String
        Get
            Return _改訂区分
        End Get
        Set(ByVal value As String)
            _改訂区分 = value
        End Set
    End Property
    Private _改訂区分 As String

    Public Property 改定内容_社内() As String
        Get
            Return _改定内容_社内
        End Get
        Set(ByVal value As String)
            _改定内容_社内 = value
        End Set
    End Property
    Private _改定内容_社内 As String

    Public Property 改定内容_社外() As String
        Get
            Return _改定内容_社外
        End Get
        Set(ByVal value As String)
            _改定内容_社外 = value
        End Set
    End Property
    Private _改定内容_社外 As String

    Public Property 担当者() As String
        Get
            Return _担当者
        End Get
        Set(ByVal value As String)
            _担当者 = value
        End Set
    End Property
    Private _担当者 As String

    Public Property 資料名() As String
        Get
            Return _資料名
        End Get
        Set(ByVal value As String)
            _資料名 = value
        End Set
    End Property
    Private _資料名 As String

    Public Property 資料頁() As String
        Get
            Return _資料頁
        End Get
        Set(ByVal value As String)
            _資料頁 = value
        End Set
    End Property
    Private _資料頁 As String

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
End Class
