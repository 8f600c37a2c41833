' Holds the search conditions for a keyword lookup as a plain set of auto-properties with no logic
' of their own. Most string fields start as empty strings, so callers can read them without null
' checks. The fields with no initializer start as Nothing.
Option Explicit On
Public Class Row_Select_検索キーワード
    Public Property 検索モード As String
    Public Property マスター区分 As String
    Public Property 階層 As String = ""
    Public Property 階層キーワード As String = ""
    Public Property 名称_規格_変換前 As String = ""
    Public Property 名称_規格 As String = ""
    Public Property 名称_規格_検索使用文字列 As String = ""

    Public Property 名称_規格_元 As String = ""

    Public Property 名称 As String = ""
    Public Property 規格 As String = ""
    Public Property 物調名称_規格 As String = ""
    Public Property 経調名称_規格 As String = ""
    Public Property 物調検索キーワード As String = ""
    Public Property 経調検索キーワード As String = ""
    Public Property 物調Page As String = ""
    Public Property 経調Page As String = ""
    Public Property 単位 As String = ""
    Public Property 除外キーワード As String = ""
    Public Property 最大検索結果件数 As Integer = 0
    Public Property 単位_元 As String = ""
    Public Property 単価 As Decimal?
    Public Property コード As String = ""
    Public Property コード_元 As String = ""
    Public Property 歩掛年月日 As Date
    Public Property 一覧定義名 As String
    Public Property 数値換算 As String
    Public Property 数値範囲 As String = ""
    Public Property 検索対象TankaName As Row_TankaName
    Public Property 発注者名 As String
    Public Property ユーザー優先 As String
    Public Property 表示設定 As String

    Public Property M900 As String = ""

    ''' <summary>
    ''' With Option Strict off in this file, the string literal is implicitly converted to a Date,
    ''' giving a default lower bound for the search period.
    ''' </summary>
    Public Property 開始年月日 As Date = "2000/01/01"


    ''' <summary>
    ''' Default upper bound of the period, converted from a string in the same way as 開始年月日.
    ''' </summary>
    Public Property 終了年月日 As Date = "2099/12/31"

End Class
