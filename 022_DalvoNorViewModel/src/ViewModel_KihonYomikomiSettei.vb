Imports DalvoNor.Model

''' <summary>
''' The settings of the automatic reading of design documents (設計書自動読込設定) that
''' ViewModel_環境設定 keeps as one string in T330: four flags, read and written through Get設定.
''' The defaults are the ones its properties use when a flag is missing.
''' </summary>
Public Class ViewModel_KihonYomikomiSettei
    Inherits ViewModel_施工パッケージ設定

    Public Sub New()
        _設定グループ名 = "設計書自動読込設定"
    End Sub

    Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
        Return New List(Of SetteiTemplate) From {
            New SetteiTemplate With {.名称_ID = "新規作成時機能使用フラグ", .名称 = "新規作成時に設計書自動読込を起動する",
                                     .設定Type = cSetteiType.checkbox.ToString, .設定値Item = "", .初期値 = "False"},
            New SetteiTemplate With {.名称_ID = "設計書自動読込表示フラグ", .名称 = "基本入力に設計書読込を表示する",
                                     .設定Type = cSetteiType.checkbox.ToString, .設定値Item = "", .初期値 = "True"},
            New SetteiTemplate With {.名称_ID = "基本情報自動読込結果表示フラグ", .名称 = "基本情報の自動読込結果を表示する",
                                     .設定Type = cSetteiType.checkbox.ToString, .設定値Item = "", .初期値 = "True"},
            New SetteiTemplate With {.名称_ID = "自動読込後経費遷移フラグ", .名称 = "自動読込後に経費へ移る",
                                     .設定Type = cSetteiType.checkbox.ToString, .設定値Item = "", .初期値 = "True"}}
    End Function

End Class
