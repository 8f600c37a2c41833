''' <summary>
''' データベース（MDB）ごとの定数：基準テーブル名・単価テーブル名・パスワード
''' </summary>
Public Class Global_Const

    Public Class CT_SYS_TBL
        Public Const PASSWORD As String = "<LINK_DB_PASSWORD>"
    End Class

    Public Class CT_SEKKEISYO_TBL
        ''' <summary>
        ''' This class names only a base table and has no TANKA_TABLE, unlike the four unit-price
        ''' classes below.
        ''' </summary>
        Public Const KIJUN_TABLE As String = "T030"
        Public Const PASSWORD As String = "<LINK_DB_PASSWORD>"
    End Class

    Public Class CT_HYOUJYUN_KISOTANKA_TBL
        ''' <summary>
        ''' In each unit-price class, the base and unit-price constants name the same table, so code
        ''' reading either one reaches it; they diverge only if one of them is edited.
        ''' </summary>
        Public Const KIJUN_TABLE As String = "T110"
        Public Const TANKA_TABLE As String = "T110"
        Public Const PASSWORD As String = "<LINK_DB_PASSWORD>"
    End Class

    ''' <summary>
    ''' This class and the two after it declare no PASSWORD constant.
    ''' </summary>
    Public Class CT_USER_KISOTANKA_TBL
        Public Const KIJUN_TABLE As String = "T210"
        Public Const TANKA_TABLE As String = "T210"
    End Class

    Public Class CT_HYOUJYUN_SONRYOUTANKA_TBL
        Public Const KIJUN_TABLE As String = "T120"
        Public Const TANKA_TABLE As String = "T120"
    End Class

    Public Class CT_USER_SONRYOUTANKA_TBL
        Public Const KIJUN_TABLE As String = "T220"
        Public Const TANKA_TABLE As String = "T220"
    End Class

End Class

''' <summary>
''' 製品種類設定（設定しない・業務委託・建築）を表すクラス。直工機能設定のテンプレートが作ります。
''' </summary>
Public Class Global_Const_製品種類
End Class
