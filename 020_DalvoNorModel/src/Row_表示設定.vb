''' <summary>
''' Plain row of six properties, each stored in a private field with no validation and no change
''' notification, so later edits are not pushed to a bound view. 表示_非表示 starts as False, 優先度 starts
''' at 0, and the strings start as Nothing. Because 優先度 is an Integer, ordering rows by it is
''' numeric rather than textual.
''' </summary>
Public Class Row_表示設定
    Public Property 区分 As String
        Get
            Return _区分
        End Get
        Set(value As String)
            _区分 = value
        End Set
    End Property
    Private _区分 As String

    Public Property 説明 As String
        Get
            Return _説明
        End Get
        Set(value As String)
            _説明 = value
        End Set
    End Property
    Private _説明 As String
    Public Property 表示_非表示 As Boolean
        Get
            Return _表示_非表示
        End Get
        Set(value As Boolean)
            _表示_非表示 = value
        End Set
    End Property
    Private _表示_非表示 As Boolean
    Public Property DB保存文字 As String
        Get
            Return _DB保存文字
        End Get
        Set(value As String)
            _DB保存文字 = value
        End Set
    End Property
    Private _DB保存文字 As String
    Public Property 説明2 As String
        Get
            Return _説明2
        End Get
        Set(value As String)
            _説明2 = value
        End Set
    End Property
    Private _説明2 As String
    Public Property 優先度 As Integer
        Get
            Return _優先度
        End Get
        Set(value As Integer)
            _優先度 = value
        End Set
    End Property
    Private _優先度 As Integer
End Class
