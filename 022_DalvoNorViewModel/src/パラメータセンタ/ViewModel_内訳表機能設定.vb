' Defines the parameters for the breakdown-table group. The constructor sets the inherited group
' name, and the template override returns a new list on each call. The list holds one group header
' followed by two checkbox options, and all three rows use the same 分類１ text. Both checkboxes
' default to "False" and leave 初期値Data blank.
Imports DalvoNor.Model
Imports FenleTra.WPF
Namespace パラメータセンタ
''' <summary>
''' 「内訳表機能設定」パラメータセンタ設定項目
''' </summary>
Public Class ViewModel_内訳表機能設定
   Inherits ViewModel_施工パッケージ設定
   Sub New()
      _設定グループ名 = "内訳表機能設定"
   End Sub

   'ここをオーバーライドしてテンプレートをロードできるテンプレートをロードします。
   'テンプレートは機能使用、表示非表示、表示優先度、説明を行います。
   Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
      Dim list As New List(Of SetteiTemplate)
      Try
         'キーはコード
         '名称 設定名称ここに表示する文字列
         '設定Type setting.設定値Itemの入力形式
         '設定値Item ;で区切った入力候補この情報で上書きされる
         '初期値 setting.設定値Dataが空白の場合にここの情報が設定される
         '説明 このパラメータを選択した場合に説明欄に表示する
         With list
            ' This is the group header row and holds no value of its own, so 初期値, 設定値Item and 説明
            ' are blank. The two rows below repeat its 分類１ text exactly.
            .Add(New SetteiTemplate With {.名称_ID = "端数処理設定",
                                           .名称 = "端数処理設定",
                                           .設定Type = cSetteiType.group.ToString,
                                           .設定値Item = "",
                                           .初期値 = "",
                                           .説明 = "",
                                           .分類１ = "端数処理設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})
            ' The same long sentence fills both 名称_ID and 名称, so editing the displayed wording
            ' also changes the ID.
            .Add(New SetteiTemplate With {.名称_ID = "内訳表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                                         .名称 = "内訳表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                                          .設定Type = cSetteiType.checkbox.ToString,
                                         .設定値Item = "",
                                          .初期値 = "False",
                                          .初期値Data = "", '空白の時の初期値はターゲットとなった項目情報のYes，No
                                         .説明 = "内訳表の作成時、プロパティ「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。
（新規計上時、自動読込み時共通）

内訳表の諸雑費行以下を合計額に含めない場合に設定します。
(No26386)",
                                          .分類１ = "端数処理設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})

            ' This row differs from the previous one only by 率または端数処理 in place of 率＋端数処理. The two
            ' IDs must stay distinct, or the two options could not be told apart by ID.
            .Add(New SetteiTemplate With {.名称_ID = "内訳表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                                         .名称 = "内訳表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                                          .設定Type = cSetteiType.checkbox.ToString,
                                         .設定値Item = "",
                                          .初期値 = "False",
                                          .初期値Data = "", '空白の時の初期値はターゲットとなった項目情報のYes，No
                                         .説明 = "内訳表の作成時、プロパティ「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。
（新規計上時、自動読込み時共通）

内訳表の諸雑費行以下を合計額に含めない場合に設定します。
(No27510)",
                                          .分類１ = "端数処理設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})

         End With


      Catch ex As Exception
         ' A bare Throw rethrows the caught exception with its original stack trace.
         Throw
      End Try
      Return list
   End Function
End Class
End Namespace
