' Supplies the parameter list for the system group. The constructor sets the inherited group name.
' The overridden template method builds a new one-entry list on each call: a numeric interval
' setting whose default is the string "4".
Imports DalvoNor.Model
Imports FenleTra.WPF
Namespace パラメータセンタ
Public Class ViewModel_システム
   Inherits DalvoNor.ViewModel.ViewModel_施工パッケージ設定
   Public Sub New()
      _設定グループ名 = "システム"
   End Sub
   Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
      Dim list As New List(Of SetteiTemplate)
      Try
         ' The number type keeps its default as text. Its description says a value of 0 or less
         ' turns the confirmation screen off.
         list.Add(New SetteiTemplate With {.名称_ID = "メンテナンスの確認画面表示間隔[時間]",
                                           .名称 = "メンテナンスの確認画面表示間隔[時間]",
                                           .設定Type = cSetteiType.number.ToString,
                                           .設定値Item = "",
                                           .初期値 = "4",
                                           .説明 = "メンテナンスの確認画面の表示間隔を時間単位で設定します。
0以下は、メンテナンスの確認画面を表示しません。
変更を反映するには土木マスターの再起動が必要です。",
                                           .分類１ = "メンテナンス",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.常時使用})


      Catch ex As Exception
         Throw
      End Try
      Return list

   End Function
End Class
End Namespace
