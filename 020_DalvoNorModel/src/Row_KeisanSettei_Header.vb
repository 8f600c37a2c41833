''' <summary>
''' Holds one header record: three Integer keys, the String 計算設定ID, three text fields, and a list of
''' Row_KeisanSettei_Meisai rows belonging to it. Every property just stores and returns its backing
''' field, without validation or notification. The keys start at 0, and the strings and the list
''' start as Nothing. A caller must therefore assign a List before adding detail rows, or Add throws
''' NullReferenceException. The list setter keeps the reference it receives, so later changes to
''' that same list show through this header.
''' </summary>
Public Class Row_KeisanSettei_Header
#Region "Publicプロパティー定義"

    ''' <summary>設計書No</summary>
    Public Property 設計書No As Integer
        Get
            Return _設計書No
        End Get
        Set(value As Integer)
            _設計書No = value
        End Set
    End Property
    Private _設計書No As Integer
    ''' <summary>積算No</summary>
    Public Property 積算No As Integer
        Get
            Return _積算No
        End Get
        Set(value As Integer)
            _積算No = value
        End Set
    End Property
    Private _積算No As Integer
    ''' <summary>階層ID</summary>
    Public Property 階層ID As Integer
        Get
            Return _階層ID
        End Get
        Set(value As Integer)
            _階層ID = value
        End Set
    End Property

    Private _階層ID As Integer
    ''' <summary>計算設定ID</summary>
    Public Property 計算設定ID As String
        Get
            Return _計算設定ID
        End Get
        Set(value As String)
            _計算設定ID = value
        End Set
    End Property

    Private _計算設定ID As String
    ''' <summary>分類　１</summary>
    Public Property 分類１ As String
        Get
            Return _分類１
        End Get
        Set(value As String)
            _分類１ = value
        End Set
    End Property

    Private _分類１ As String
    ''' <summary>備考</summary>
    Public Property 備考 As String
        Get
            Return _備考
        End Get
        Set(value As String)
            _備考 = value
        End Set
    End Property

    Private _備考 As String
    ''' <summary>社内備考</summary>
    Public Property 社内備考 As String
        Get
            Return _社内備考
        End Get
        Set(value As String)
            _社内備考 = value
        End Set
    End Property

    Private _社内備考 As String

    Public Property Row_KeisanSettei_Meisai1 As List(Of Row_KeisanSettei_Meisai)
        Get
            Return _Row_KeisanSettei_Meisai1
        End Get
        Set(value As List(Of Row_KeisanSettei_Meisai))
            _Row_KeisanSettei_Meisai1 = value
        End Set
    End Property
    Private _Row_KeisanSettei_Meisai1 As List(Of Row_KeisanSettei_Meisai)
#End Region

End Class
