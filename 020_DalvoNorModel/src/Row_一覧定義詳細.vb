''' <summary>
''' Holds one detail condition of a list definition, gathered in Row_一覧定義リスト.lst一覧定義詳細. Every field
''' is a String, so the full constructor's Integer 階層 and its Decimal 単位, 除外単位 and 除外コード are turned
''' into text on assignment and read back as strings. No field is checked or required.
''' </summary>
Public Class Row_一覧定義詳細

    Public Sub New(ByVal 区分 As String, _
        ByVal 階層 As Integer, _
        ByVal キーワード As String,
        ByVal 除外キーワード As String,
        ByVal 単位 As Decimal,
        ByVal 除外単位 As Decimal,
        ByVal 除外コード As Decimal,
        ByVal 備考 As String
        )

        Me._区分 = 区分
        ' Integer to String: 2 is stored as "2", so a caller that needs the number must parse it
        ' back.
        Me._階層 = 階層
        Me._キーワード = キーワード
        Me._除外キーワード = 除外キーワード
        ' Decimal to String follows the current culture, so 1.5D may be stored as "1.5" or as
        ' "1,5".
        Me._単位 = 単位
        Me._除外単位 = 除外単位
        Me._除外コード = 除外コード
        Me._備考 = 備考

    End Sub

    ''' <summary>
    ''' Leaves every field Nothing, not "0", including the ones that hold numbers.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property 区分() As String
        Get
            Return _区分
        End Get
        Set(ByVal value As String)
            _区分 = value
        End Set
    End Property
    Private _区分 As String

    Public Property 階層() As String
        Get
            Return _階層
        End Get
        Set(ByVal value As String)
            _階層 = value
        End Set
    End Property
    Private _階層 As String

    Public Property キーワード() As String
        Get
            Return _キーワード
        End Get
        Set(ByVal value As String)
            _キーワード = value
        End Set
    End Property
    Private _キーワード As String

    Public Property 除外キーワード() As String
        Get
            Return _除外キーワード
        End Get
        Set(ByVal value As String)
            _除外キーワード = value
        End Set
    End Property
    Private _除外キーワード As String

    Public Property 単位() As String
        Get
            Return _単位
        End Get
        Set(ByVal value As String)
            _単位 = value
        End Set
    End Property
    Private _単位 As String

    Public Property 除外単位() As String
        Get
            Return _除外単位
        End Get
        Set(ByVal value As String)
            _除外単位 = value
        End Set
    End Property
    Private _除外単位 As String

    Public Property 除外コード() As String
        Get
            Return _除外コード
        End Get
        Set(ByVal value As String)
            _除外コード = value
        End Set
    End Property
    Private _除外コード As String

    Public Property 備考() As String
        Get
            Return _備考
        End Get
        Set(ByVal value As String)
            _備考 = value
        End Set
    End Property
    Private _備考 As String

End Class
