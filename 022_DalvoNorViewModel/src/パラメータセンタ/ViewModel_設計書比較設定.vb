' Supplies the design-document comparison group. The constructor sets the group name, and the
' override returns a new list on each call. The list holds a group header, an on/off checkbox for
' comparison, and a three-way combobox for recording condition-selection information. All three
' rows use 高度な設定表示.
Imports DalvoNor.Model
Imports FenleTra.WPF
Namespace パラメータセンタ
''' <summary>
''' 「設計書比較設定」パラメータセンタ設定項目
''' </summary>
Public Class ViewModel_設計書比較設定
   Inherits ViewModel_施工パッケージ設定
   Sub New()
      _設定グループ名 = "設計書比較設定"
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
            .Add(New SetteiTemplate With {.名称_ID = cParameterItem.機能使用設定.ToString,
                                           .名称 = "機能使用設定",
                                           .設定Type = cSetteiType.group.ToString,
                                           .設定値Item = "",
                                           .初期値 = "",
                                           .説明 = "設計書比較を使用するかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示})

            ' Unlike the checkboxes in the other groups shown, this one also fills 設定値Item with
            ' two choices. It also sets 初期値Data to "0" alongside 初期値 "False".
            .Add(New SetteiTemplate With {.名称_ID = "設計書比較使用フラグ",
                                           .名称 = "設計書比較の使用",
                                           .設定Type = cSetteiType.checkbox.ToString,
                                           .設定値Item = "有効にしない[item]有効にする",
                                           .初期値 = "False",
                                           .初期値Data = "0",
                                           .説明 = "設計書比較を使用するかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.調整用})

            ' 初期値 here is the text of the first choice, 設定しない, rather than blank, and no 初期値Data
            ' is set. The description gives the stored format: 条件名[_]選択条件名 pairs joined by [:] in
            ' the header row's M900.
            .Add(New SetteiTemplate With {.名称_ID = "設計書条件選択情報登録機能フラグ",
                                           .名称 = "設計書条件選択情報登録機能の使用",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                           .初期値 = "設定しない",
                                           .説明 = "自動計上による条件未確定の単価表の条件付き合わせ情報と、手入力などによる条件選択完了情報を設計書比較機能によって判定するための情報を付加するかどうかを指定します。
1.手入力などによる正解（比較元）の設計書の再計算時に従来の条件選択情報に加え、ヘダー行のM900に　条件選択情報=条件名1[_]選択条件名[:]条件名2[_]選択条件名[:]条件名3[_]選択条件[:]名条件名4[_]選択条件名 の書式で条件選択情報を保存します。
  ※注意：条件未確定の単価表では[2]の対応で作成された条件選択情報は再計算処理で失われます。
2.「条件の付き合わせ」による条件自動計上時に、すべての条件が確定しなくても、突き合わせに成功した情報をに成功した条件選択情報を　条件選択情報=条件名1[_]選択条件名[:]条件名2[_]選択条件名[:]条件名3[_]選択条件[:]名条件名4[_]選択条件名 の書式でヘダー行のM900に保存します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.調整用})

         End With

      Catch ex As Exception
         ' The bare Throw keeps the exception's original stack trace.
         Throw
      End Try
      Return list
   End Function
End Class
End Namespace
