''' <summary>
''' A search-result row that extends Row_Select_検索結果 with unit-price columns, each held in a private
''' field behind a plain get/set property. Setters store values exactly as given, with no
''' validation, conversion or change notification. The price values are nullable Decimal, so an
''' absent price reads as Nothing instead of 0. The remaining columns, including the difference
''' column and the overhead flags, are held as strings. Any formatting or parsing therefore happens
''' in whatever code fills or reads the row.
''' </summary>
Public Class Row_Select_検索結果_基礎単価
    Inherits Row_Select_検索結果


    Private _物調_名称規格 As String


    Property 物調_名称規格 As String
        Get
            Return _物調_名称規格
        End Get
        Set(value As String)
            _物調_名称規格 = value
        End Set
    End Property

    Private _経調_名称規格 As String
    Property 経調_名称規格 As String
        Get
            Return _経調_名称規格
        End Get
        Set(value As String)
            _経調_名称規格 = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so a row with no price keeps Nothing and stays distinct from a real price of 0;
    ''' the same holds for the other Decimal? prices below.
    ''' </summary>
    Private _単価 As Decimal?

    Property 単価 As Decimal?
        Get
            Return _単価
        End Get
        Set(value As Decimal?)
            _単価 = value
        End Set
    End Property

    Private _物調単価 As Decimal?
    Property 物調単価 As Decimal?
        Get
            Return _物調単価
        End Get
        Set(value As Decimal?)
            _物調単価 = value
        End Set
    End Property

    Private _経調単価 As Decimal?
    Property 経調単価 As Decimal?
        Get
            Return _経調単価
        End Get
        Set(value As Decimal?)
            _経調単価 = value
        End Set
    End Property

    Private _単価2 As Decimal?
    Property 単価2 As Decimal?
        Get
            Return _単価2
        End Get
        Set(value As Decimal?)
            _単価2 = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, not a number, so the difference cannot be used in arithmetic without parsing
    ''' it first.
    ''' </summary>
    Private _単価の差 As String
    Property 単価の差 As String
        Get
            Return _単価の差
        End Get
        Set(value As String)
            _単価の差 = value
        End Set
    End Property

    Private _単価地区 As String
    Property 単価地区 As String
        Get
            Return _単価地区
        End Get
        Set(value As String)
            _単価地区 = value
        End Set
    End Property

    Private _単価区分 As String
    Public Property 単価区分 As String
        Get
            Return _単価区分
        End Get
        Set(ByVal value As String)
            _単価区分 = value
        End Set
    End Property


    ''' <summary>
    ''' Plain string with no date parsing or format check; whatever text is assigned is returned
    ''' unchanged.
    ''' </summary>
    Private _単価年月 As String
    Public Property 単価年月 As String
        Get
            Return _単価年月
        End Get
        Set(ByVal value As String)
            _単価年月 = value
        End Set
    End Property

    Private _採用単価名2 As String
    Public Property 採用単価名2 As String
        Get
            Return _採用単価名2
        End Get
        Set(ByVal value As String)
            _採用単価名2 = value
        End Set
    End Property

    Private _採用単価名 As String
    Property 採用単価名 As String
        Get
            Return _採用単価名
        End Get
        Set(value As String)
            _採用単価名 = value
        End Set
    End Property

    Private _資料名 As String
    Property 資料名 As String
        Get
            Return _資料名
        End Get
        Set(value As String)
            _資料名 = value
        End Set
    End Property

    Private _取引区分 As String
    Property 取引区分 As String
        Get
            Return _取引区分
        End Get
        Set(value As String)
            _取引区分 = value
        End Set
    End Property

    Private _特殊製品 As String
    Property 特殊製品 As String
        Get
            Return _特殊製品
        End Get
        Set(value As String)
            _特殊製品 = value
        End Set
    End Property

    ''' <summary>
    ''' These overhead flags are strings here, while Row_T114 stores the matching settings as Short
    ''' codes; nothing in this class converts between the two.
    ''' </summary>
    Private _共通仮設費 As String
    Property 共通仮設費 As String
        Get
            Return _共通仮設費
        End Get
        Set(value As String)
            _共通仮設費 = value
        End Set
    End Property

    Private _現場管理費 As String
    Property 現場管理費 As String
        Get
            Return _現場管理費
        End Get
        Set(value As String)
            _現場管理費 = value
        End Set
    End Property

    Private _一般管理費 As String
    Property 一般管理費 As String
        Get
            Return _一般管理費
        End Get
        Set(value As String)
            _一般管理費 = value
        End Set
    End Property

    Private _諸経費 As String
    Property 諸経費 As String
        Get
            Return _諸経費
        End Get
        Set(value As String)
            _諸経費 = value
        End Set
    End Property

End Class
