' Builds the detail-property parameter list, choosing its content from the program kind held in
' Global_Variable. For kinds 3, 9, 15 and 18, the override returns at once with a single 経費設定 row.
' Otherwise, including when Global_Variable is Nothing, it returns a group header and five
' comboboxes covering expense-rate targets, aggregation and the management-cost class. Each call
' builds a new list.
Imports DalvoNor.Model
Imports FenleTra.WPF
Namespace パラメータセンタ
''' <summary>
''' 「明細プロパティ」パラメータセンタ設定項目
''' </summary>
Public Class ViewModel_明細プロパティ
   Inherits ViewModel_施工パッケージ設定
   Sub New()
      _設定グループ名 = "明細プロパティ"
   End Sub

   Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
      Dim list As New List(Of SetteiTemplate)
      Try
         ' When Global_Variable is Nothing, the early-return branch is skipped and the method
         ' yields the full six-row list.
         If Global_Variable IsNot Nothing Then
            ' Only the four listed codes take the short path. Any other Program_Kubu value leaves
            ' the Select, which has no Case Else, and continues to the full list.
            Select Case Global_Variable.Program_Kubu
               '地耐(3),地調(9),地先(15),法面(18)は            constがcProgram_KubuCodeで定義されていないので数字を打ち込むしかない？
               '明細プロパティの設定項目を「経費設定」のみ表示する。
               '他の機能使用設定項目は表示しない。
               Case 3, 9, 15, 18
                  ' This row shares 名称_ID 明細ユーザー集計区分 with the 処分費他 row below. Because the Return
                  ' follows at once, a single list never contains both.
                  list.Add(New SetteiTemplate With {.名称_ID = "明細ユーザー集計区分",
                                                    .名称 = "経費設定",
                                                    .設定Type = cSetteiType.combobox.ToString,
                                                    .設定値Item = "設定しない", '再計算で使用していないのでhidden
                                                    .初期値 = "",
                                                    .説明 = "支給品費を指定します。",
                                                    .分類１ = "機能使用設定",
                                                    .表示区分 = Row_SetteiBase_表示モード.標準表示,
                                                    .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

                  ' The one-row list is returned directly, so none of the rows below are added for
                  ' these program kinds.
                  Return list

            End Select
         End If

         'キーはコード
         '名称 設定名称ここに表示する文字列
         '設定Type setting.設定値Itemの入力形式
         '設定値Item ;で区切った入力候補この情報で上書きされる
         '初期値 setting.設定値Dataが空白の場合にここの情報が設定される
         '説明 このパラメータを選択した場合に説明欄に表示する
         list.Add(New SetteiTemplate With {.名称_ID = cParameterItem.機能使用設定.ToString,
                                           .名称 = "機能使用設定",
                                           .設定Type = cSetteiType.group.ToString,
                                           .設定値Item = "",
                                           .初期値 = "",
                                           .説明 = "機能使用設定を行います",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示})

         ' The three rate-target rows that start here share the same three-choice pattern, each
         ' hidden with level 標準非表示.
         list.Add(New SetteiTemplate With {.名称_ID = "共通仮設費率対象",
                                           .名称 = "共通仮設費率対象",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]対象にしない[item]対象にする",
                                           .初期値 = "",
                                           .説明 = "経費の共通仮設費の計算の集計対象にするかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

         ' Same shape as the previous row, for the site-management cost target.
         list.Add(New SetteiTemplate With {.名称_ID = "現場管理費率対象",
                                           .名称 = "現場管理費率対象",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]対象にしない[item]対象にする",
                                           .初期値 = "",
                                           .説明 = "経費の現場管理費の計算の集計対象にするかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

         ' Same shape again, for the general-management cost target.
         list.Add(New SetteiTemplate With {.名称_ID = "一般管理費率対象",
                                           .名称 = "一般管理費率対象",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]対象にしない[item]対象にする",
                                           .初期値 = "",
                                           .説明 = "経費の一般管理費の計算の集計対象にするかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

         ' This row has the same ID as the short-path row but is named 処分費他. Its only choice is
         ' 設定しない, so 設定値Item offers nothing else to pick.
         list.Add(New SetteiTemplate With {.名称_ID = "明細ユーザー集計区分",
                                           .名称 = "処分費他",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない", '再計算で使用していないのでhidden
                                           .初期値 = "",
                                           .説明 = "処分費や、その他集計用のキーワードを指定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

         ' The choices are 設定しない plus six codes. Per the description, code 5 drops the
         ' common-temporary and site-management targets but keeps general management, and code 9
         ' drops all three.
         list.Add(New SetteiTemplate With {.名称_ID = "管理費区分",
                                           .名称 = "管理費区分",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]1[item]2[item]5[item]7[item]9[item]T",
                                           .初期値 = "",
                                           .説明 = "管理費区分番号を登録します。
1:共通仮設費対象にしない-現場管理費率対象にする-一般管理費対象にする
2:工場塗装費
5:共通仮設費対象にしない-現場管理費率対象にしない-一般管理費対象にする
7:工場製作費
9:共通仮設費対象にしない-現場管理費率対象にしない-一般管理費対象にしない
T:処分費",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.標準非表示})

      Catch ex As Exception
         ' The bare Throw rethrows unchanged, including for a failure in the early-return branch.
         Throw
      End Try
      Return list
   End Function
End Class
End Namespace
