''' <summary>
''' Defines the fixed names and codes used to classify unit-price tables, and a lookup from a
''' price-category code to its category name. 単価種類_文字 and 損料種類_文字 hold type names, while 単価区分_文字 and
''' 単価区分_ID hold category names and codes. 単価区分_対応表 builds a list of Row_単価区分 entries, each pairing
''' a type name, a code and a category name. Its get単価区分_文字 resolves a code by trying an exact
''' match, then 5-, 4- and 2-character prefixes, and returns the first hit.
''' </summary>
Public Class 単価種類_文字
    Public Const 労務単価 As String = "新年度労務単価"
    Public Const 県農林部単価 As String = "県農林部単価"
    Public Const 県土木部単価 As String = "県土木部単価"
    Public Const 市土木部単価 As String = "市土木部単価"
    Public Const 地整土木部単価 As String = "地整土木部単価"

    Public Const 基本単価 As String = "基本単価"
    Public Const 基本単価_建築 As String = "基本単価(建築)"
    Public Const 積算資料九州版_島嶼部 As String = "積算資料九州版(島嶼部)"
    Public Const 積算資料九州版 As String = "積算資料九州版"

    Public Const 市場単価 As String = "市場単価"
    Public Const 市場単価_建築 As String = "市場単価(建築)"

    Public Const 下水道協会損料 As String = "下水道協会損料"
    Public Const 建設物価下水道損料 As String = "建設物価下水道損料"
    Public Const 経済調査会下水道損料 As String = "経済調査会下水道損料"

    Public Const 機械設備単価 As String = "機械設備単価"

    Public Const 損耗費 As String = "損耗費"

    Public Const 県処分費単価 As String = "県処分費単価"
    Public Const 県メーカー単価 As String = "県メーカー単価"

    Public Const 参考単価 As String = "参考単価"

    ''' <summary>
    ''' Written in half-width katakana, exactly as the type name of the last table entry, so
    ''' comparisons against that entry need this exact form.
    ''' </summary>
    Public Const ユーザー単価 As String = "ﾕｰｻﾞｰ単価"

End Class

Public Class 損料種類_文字
    Public Const ユーザー機械損料 As String = "ﾕｰｻﾞｰ機械損料"
    Public Const 機械損料 As String = "機械損料"
End Class


Public Class Row_単価区分
    Public Property 単価種類名 As String
    Public Property 単価区分ID As String
    Public Property 単価区分名 As String

    ''' <summary>
    ''' Stores the three strings as given, with no checks, so null or empty values pass straight
    ''' into the table.
    ''' </summary>
    Public Sub New(ByVal arg単価種類名 As String, ByVal arg単価区分ID As String, ByVal arg単価区分名 As String)
        Me.単価種類名 = arg単価種類名
        Me.単価区分ID = arg単価区分ID
        Me.単価区分名 = arg単価区分名
    End Sub
End Class

Public Class 単価区分_文字
    Public Const 未設定 As String = ""
    Public Const 労務 As String = "労務"
    Public Const 農林 As String = "農林"
    Public Const 土木 As String = "土木"
    Public Const 九州地整 As String = "九州地整"
    Public Const 中国地整 As String = "中国地整"
    Public Const 広島市土木 As String = "広島市土木"
    Public Const 建設物価 As String = "建設物価"
    Public Const 積算資料 As String = "積算資料"
    Public Const 平均 As String = "平均"
    Public Const 佐賀平均 As String = "佐賀平均"
    Public Const 国交省平均 As String = "国交省平均"
    Public Const 安値 As String = "安値"

    Public Const 広島市平均 As String = "広島市平均"
    Public Const 広島市安値 As String = "広島市安値"

    Public Const 建築安値 As String = "建築安値"
    Public Const 建築平均 As String = "建築平均"

    Public Const 土木コスト情報 As String = "土木コスト情報"
    Public Const 市場単価平均 As String = "市場単価平均"
    Public Const 市場単価佐賀平均 As String = "市場単価佐賀平均"
    Public Const 市場単価国交省平均 As String = "市場単価国交省平均"
    Public Const 市場単価安値 As String = "市場単価安値"
    Public Const 土木コスト情報優先 As String = "土木コスト情報優先"
    Public Const 土木施工単価優先 As String = "土木施工単価優先"

    Public Const 建築コスト情報 As String = "建築コスト情報"
    Public Const 市場単価建築平均 As String = "市場単価建築平均"
    Public Const 市場単価建築安値 As String = "市場単価建築安値"
    Public Const 建築コスト情報優先 As String = "市場(建築コスト情報優先)"
    Public Const 建築施工単価優先 As String = "市場(建築施工単価優先)"

    Public Const 協会平均価格 As String = "協会平均価格"
    Public Const 協会最低価格 As String = "協会最低価格"

    Public Const 下水建設物価 As String = "下水建設物価"
    Public Const 下水経済調査会 As String = "下水経済調査会"
    Public Const 下水平均 As String = "下水平均"
    Public Const 下水安値 As String = "下水安値"

    Public Const 機械設備 As String = "機械設備"

    Public Const 参考 As String = "参考"

    Public Const 損耗費 As String = "損耗費"
End Class
Public Class 単価区分_ID
    Public Const 未設定 As String = ""

    Public Const 労務 As String = "05"
    Public Const 土木 As String = "10"
    Public Const 農林 As String = "12"
    Public Const 九州地整 As String = "1063"

    Public Const 建設物価 As String = "00"
    Public Const 積算資料 As String = "01"
    Public Const 平均 As String = "70"
    ''' <summary>
    ''' Shares "70" with 平均, so the code alone cannot tell the two apart; the table lookup for "70"
    ''' returns "平均".
    ''' </summary>
    Public Const 佐賀平均 As String = "70"
    Public Const 国交省平均 As String = "71"
    Public Const 安値 As String = "77"

    Public Const 広島市平均 As String = "7034100"
    Public Const 広島市安値 As String = "7734100"

    Public Const 建築建設物価 As String = "02"
    Public Const 建築積算資料 As String = "03"

    Public Const 建築平均 As String = "40"
    Public Const 建築国交省平均 As String = "41"
    Public Const 建築安値 As String = "47"

    Public Const 土木コスト情報 As String = "62"
    Public Const 土木施工単価 As String = "63"
    Public Const 市場単価平均 As String = "80"
    ''' <summary>
    ''' Shares "80" with 市場単価平均; a lookup of "80" returns "市場単価平均".
    ''' </summary>
    Public Const 市場単価佐賀平均 As String = "80"
    Public Const 市場単価国交省平均 As String = "81"
    Public Const 市場単価安値 As String = "87"
    Public Const 土木コスト情報優先 As String = "88"
    Public Const 土木施工単価優先 As String = "89"

    Public Const 建築コスト情報 As String = "50"
    Public Const 市場単価建築平均 As String = "55"
    Public Const 市場単価建築安値 As String = "57"
    Public Const 建築コスト情報優先 As String = "58"
    Public Const 建築施工単価優先 As String = "59"

    ''' <summary>
    ''' These Int32 values are inclusive bounds: the table lists each of 6000001 to 6000005 as
    ''' 協会平均価格 and each of 6000011 to 6000015 as 協会最低価格.
    ''' </summary>
    Public Const 協会平均価格_以上 As Int32 = 6000001
    Public Const 協会平均価格_以下 As Int32 = 6000005
    Public Const 協会最低価格_以上 As Int32 = 6000011
    Public Const 協会最低価格_以下 As Int32 = 6000015

    Public Const 下水建設物価 As String = "6000006"
    Public Const 下水経済調査会 As String = "6000007"
    Public Const 下水平均 As String = "6000090"
    Public Const 下水安値 As String = "6000092"
    ''' <summary>
    ''' Both this and 下水道調査会 are "60", so they cannot be distinguished by code.
    ''' </summary>
    Public Const 下水道推進 As String = "60"
    Public Const 下水道調査会 As String = "60"

    Public Const 機械設備 As String = "61"

    Public Const 参考 As String = "90"
    Public Const 損耗費 As String = "91"

    ''' <summary>
    ''' Matches the code of the ﾕｰｻﾞｰ単価 entry in the table.
    ''' </summary>
    Public Const ユーザー基礎単価 As String = "0000000"


End Class
Public Class 単価区分_対応表

    ''' <summary>
    ''' Public and filled once by the constructor. As built, every code in it is distinct, so each
    ''' lookup pass finds at most one entry and list order does not change the result.
    ''' </summary>
    Public lst単価区分 As List(Of Row_単価区分)
    Public Sub New()
        lst単価区分 = New List(Of Row_単価区分)
        lst単価区分.Add(New Row_単価区分("未設定", "", ""))
        lst単価区分.Add(New Row_単価区分("新年度労務単価", "05", "労務"))
        lst単価区分.Add(New Row_単価区分("県農林部単価", "12", "農林"))
        lst単価区分.Add(New Row_単価区分("県土木部単価", "10", "土木"))
        ' Both "10" and "11" map to 土木 under 県土木部単価, so either two-digit prefix resolves to 土木.
        lst単価区分.Add(New Row_単価区分("県土木部単価", "11", "土木"))
        lst単価区分.Add(New Row_単価区分("県土木部単価", "1063", "九州地整"))
        lst単価区分.Add(New Row_単価区分("県土木部単価", "1064", "中国地整"))
        lst単価区分.Add(New Row_単価区分("県土木部単価", "10343", "広島市土木"))
        ' These seven-digit codes start with "10343" and need an exact match; a code such as
        ' "1034350", which is not listed, falls to the 5-character pass and returns 広島市土木.
        lst単価区分.Add(New Row_単価区分("市土木部単価", "1034340", "土木"))
        lst単価区分.Add(New Row_単価区分("市土木部単価", "1034360", "土木"))
        lst単価区分.Add(New Row_単価区分("市土木部単価", "1034370", "土木"))
        lst単価区分.Add(New Row_単価区分("基本単価", "00", "建設物価"))
        lst単価区分.Add(New Row_単価区分("基本単価", "01", "積算資料"))
        lst単価区分.Add(New Row_単価区分("基本単価", "70", "平均"))
        lst単価区分.Add(New Row_単価区分("基本単価", "71", "国交省平均"))
        lst単価区分.Add(New Row_単価区分("基本単価", "77", "安値"))
        lst単価区分.Add(New Row_単価区分("基本単価", "78", "建設物価優先"))
        lst単価区分.Add(New Row_単価区分("基本単価", "79", "積算資料優先"))
        lst単価区分.Add(New Row_単価区分("基本単価(建築)", "02", "建築建設物価"))
        lst単価区分.Add(New Row_単価区分("基本単価(建築)", "03", "建築積算資料"))
        lst単価区分.Add(New Row_単価区分("基本単価(建築)", "40", "建築平均"))
        lst単価区分.Add(New Row_単価区分("基本単価(建築)", "41", "建築国交省平均"))
        lst単価区分.Add(New Row_単価区分("基本単価(建築)", "47", "建築安値"))

        lst単価区分.Add(New Row_単価区分("市場単価", "62", "土木コスト情報"))
        lst単価区分.Add(New Row_単価区分("市場単価", "80", "市場単価平均"))
        lst単価区分.Add(New Row_単価区分("市場単価", "81", "市場単価国交省平均"))
        lst単価区分.Add(New Row_単価区分("市場単価", "87", "市場単価安値"))
        lst単価区分.Add(New Row_単価区分("市場単価", "88", "土木コスト情報優先"))
        lst単価区分.Add(New Row_単価区分("市場単価", "89", "土木施工単価優先"))
        lst単価区分.Add(New Row_単価区分("市場単価(建築)", "50", "建築コスト情報"))
        lst単価区分.Add(New Row_単価区分("市場単価(建築)", "55", "市場単価建築平均"))
        lst単価区分.Add(New Row_単価区分("市場単価(建築)", "57", "市場単価建築安値"))
        lst単価区分.Add(New Row_単価区分("市場単価(建築)", "58", "建築コスト情報優先"))
        lst単価区分.Add(New Row_単価区分("市場単価(建築)", "59", "建築施工単価優先"))

        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000001", "協会平均価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000002", "協会平均価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000003", "協会平均価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000004", "協会平均価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000005", "協会平均価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000011", "協会最低価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000012", "協会最低価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000013", "協会最低価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000014", "協会最低価格"))
        lst単価区分.Add(New Row_単価区分("下水道協会損料", "6000015", "協会最低価格"))

        lst単価区分.Add(New Row_単価区分("建設物価下水道損料", "6000006", "下水建設物価"))
        lst単価区分.Add(New Row_単価区分("建設物価下水道損料", "6000090", "下水平均"))
        lst単価区分.Add(New Row_単価区分("建設物価下水道損料", "6000092", "下水安値"))
        lst単価区分.Add(New Row_単価区分("経済調査会下水道損料", "6000007", "下水経済調査会"))

        lst単価区分.Add(New Row_単価区分("機械設備単価", "61", "機械設備"))

        lst単価区分.Add(New Row_単価区分("損耗費", "91", "損耗費"))

        ' An unlisted code such as "1034299" finds nothing in the 5- and 4-character passes and
        ' ends at the "10" prefix, returning 土木.
        lst単価区分.Add(New Row_単価区分("県処分費単価", "1034210", "土木"))

        lst単価区分.Add(New Row_単価区分("県メーカー単価", "1034240", "土木"))

        lst単価区分.Add(New Row_単価区分("参考単価", "90", "参考"))

        lst単価区分.Add(New Row_単価区分("ﾕｰｻﾞｰ単価", "0000000", ""))
    End Sub
    ''' <summary>
    ''' Returns the category name for a code, preferring the longest match: exact, then the first 5,
    ''' 4 and 2 characters. It returns "" when nothing matches.
    ''' </summary>
    Public Function get単価区分_文字(ByVal 単価区分_県_地区コード As String) As String

        ' The input must not be Nothing, because reading Length on it would throw a
        ' NullReferenceException.
        Dim s単価区分ID As String = 単価区分_県_地区コード

        ' Codes shorter than 4 characters return "" at once, so "05" yields "" even though the
        ' table lists "05". This early exit also keeps the 4-character Substring below in range.
        If s単価区分ID.Length < 4 Then
            Return ""
        End If

        ' An exact hit wins first; for example, "6000012" returns 協会最低価格.
        Dim rSyubestuWk As Row_単価区分 = (From cSyubetsu As Row_単価区分 In lst単価区分 Where cSyubetsu.単価区分ID = s単価区分ID).FirstOrDefault
        If rSyubestuWk IsNot Nothing Then
            Return rSyubestuWk.単価区分名
        End If

        ' The Length >= 5 guard keeps Substring in range for 4-character input; for example,
        ' "1034399" matches "10343" and returns 広島市土木.
        Dim rSyubestuWk4 As Row_単価区分 = (From cSyubetsu As Row_単価区分 In lst単価区分 Where cSyubetsu.単価区分ID.Length = 5 AndAlso s単価区分ID.Length >= 5 AndAlso cSyubetsu.単価区分ID = s単価区分ID.Substring(0, 5)).FirstOrDefault
        If rSyubestuWk4 IsNot Nothing Then
            Return rSyubestuWk4.単価区分名
        End If

        ' For example, "106312" has no exact or 5-character match, so "1063" returns 九州地整.
        Dim rSyubestuWk3 As Row_単価区分 = (From cSyubetsu As Row_単価区分 In lst単価区分 Where cSyubetsu.単価区分ID.Length = 4 AndAlso cSyubetsu.単価区分ID = s単価区分ID.Substring(0, 4)).FirstOrDefault
        If rSyubestuWk3 IsNot Nothing Then
            Return rSyubestuWk3.単価区分名
        End If

        ' Shorter prefixes run last, so "1034399" stops at 広島市土木 before "10" could return 土木. By
        ' contrast, "7012345" returns 平均 and "1099" returns 土木.
        Dim rSyubestuWk2 As Row_単価区分 = (From cSyubetsu As Row_単価区分 In lst単価区分 Where cSyubetsu.単価区分ID.Length = 2 AndAlso cSyubetsu.単価区分ID = s単価区分ID.Substring(0, 2)).FirstOrDefault
        If rSyubestuWk2 IsNot Nothing Then
            Return rSyubestuWk2.単価区分名
        End If

        ' A code with no match also returns "", the same as a too-short code, so callers cannot
        ' tell the two cases apart.
        Return ""

    End Function
End Class
