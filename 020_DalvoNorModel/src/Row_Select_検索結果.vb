' Adds unit, price-code, score and permission fields to the shared result row in Row_Select_Base
' for each search hit, with defaults set in place.
Option Explicit On
Option Strict On
Public Class Row_Select_検索結果
    Inherits Row_Select_Base
    Public Property 階層名 As String = ""
    Public Property 単位 As String
    Public Property 単価種類 As String
    Public Property 単価コード As String
    Public Property ポイント As Decimal = 0
    Public Property 工種区分 As String = ""
    ''' <summary>
    ''' Results start out visible; only an explicit False hides one.
    ''' </summary>
    Public Property 表示権限 As Boolean = True
    Public Property bln金入りDB検索結果 As Boolean = False

    Public Property 工種番号 As String = ""

    Public Property 工種別歩掛年月日 As String = ""

End Class
