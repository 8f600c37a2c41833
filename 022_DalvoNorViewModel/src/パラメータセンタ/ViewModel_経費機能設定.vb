' Three settings view models, each derived from ViewModel_施工パッケージ設定, name their settings group in
' the constructor through the inherited _設定グループ名 field and supply that group's
' Model.SetteiTemplate rows by overriding GetList施工パッケージ設定テンプレート. Each list is a flat sequence in
' which a row with 設定Type "group" heads a section and the following rows share its 分類１ value to
' fall under it. Item rows are either "combobox" rows, whose 設定値Item lists choices separated by
' "[item]", or "ParameterStringBuilder" rows, whose 初期値 gives a record name followed by bracketed
' column names. Any exception while building is rethrown unchanged.
Namespace パラメータセンタ
    Public Class ViewModel_経費機能設定
        Inherits ViewModel_施工パッケージ設定
        Public Sub New()
            ' Each of the three classes writes a different group name into this inherited field,
            ' and it is the only state their constructors set.
            _設定グループ名 = "経費機能設定"
        End Sub
#Region "コンストラクタから呼ばれる"
        ''' <summary>
        ''' Returns a new empty list, so this group contributes no templates; the Try block holds no
        ''' statements and the Catch only rethrows with Throw, which keeps the original stack trace.
        ''' </summary>
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of Model.SetteiTemplate)
            Dim lst As New List(Of Model.SetteiTemplate)
            Try

            Catch ex As Exception
                Throw
            End Try
            Return lst
        End Function
#End Region
    End Class
    Public Class ViewModel_基礎単価機能設定
        Inherits ViewModel_施工パッケージ設定
        Public Sub New()
            _設定グループ名 = "基礎単価機能設定"
        End Sub
        ''' <summary>
        ''' Builds three sections, 補正設定, 優先順設定 and コード設定, each a group row followed by its item rows
        ''' in display order.
        ''' </summary>
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of Model.SetteiTemplate)
            Dim lst As New List(Of Model.SetteiTemplate)
            Try
                With lst
#Region "補正設定"
                    ' Group header row: 設定Type "group" with empty 設定値Item and 初期値, and no 設定レベル
                    ' set, unlike the item rows beneath it.
                    lst.Add(New Model.SetteiTemplate With {.名称_ID = "補正設定", .名称 = "補正設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "",
                                                           .分類１ = "補正設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム})
                    ' Combobox with three choices split on "[item]": 設定しない, 有効にしない and 有効にする, with
                    ' an empty 初期値. Per its description, the first two both correct rows whose
                    ' 週休補正区分 is 労務費, and only 有効にする switches to the 集計区分.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "週休補正を集計区分「労務費」に適用", .名称 = "週休補正を集計区分「労務費」に適用", .設定Type = "combobox", .初期値 = "",
                                                        .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                                        .説明 = "基本入力で設定した「週休2日の補正」の労務費補正の適用範囲を切り替える事が出来ます。" + vbCrLf _
+ "　設定しない/有効にしない" + vbTab + "基礎単価の　週休補正区分=労務費　を補正" + vbCrLf _
+ "　有効にする" + vbTab + vbTab + "            基礎単価の　集計区分　　=労務費　を補正" + vbCrLf _
+ "　(No27456)",
                                                        .分類１ = "補正設定",
                                                        .表示区分 = Model.Row_SetteiBase_表示モード._システム,
                                                         .設定レベル = Model.Row_SetteiBase_設定レベル._優先順設定})
#End Region


#Region "優先順設定"
                    .Add(New Model.SetteiTemplate With {.名称_ID = "優先順設定", .名称 = "優先順設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "優先順設定設定を行います",
                                .分類１ = "優先順設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム})
                    ' 初期値 is the record template: record name 階層 followed by six columns from 階層
                    ' to 備考. In the example in 説明, each value follows its bracketed column name
                    ' and records are joined with "|". Stored at the _施工パッケージ level.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "県単価階層優先順", .名称 = "県単価階層優先順", .設定Type = "ParameterStringBuilder", .初期値 = "階層[階層][優先][加算ポイント][開始年月日][終了年月日][備考]", .設定値Item = "",
                                .説明 = "基礎単価階層の検索順を指定します。" & vbCrLf _
                                      & "「優先」列に'優先'(シングルコーテーションは不要です)と指定すると検索画面や、置換候補画面で3000ポイント加算するなど指定の階層から優先的に表示されます。" & vbCrLf _
                                      & "階層毎の加算ポイント指定：[優先][非優先]共に最大90ポイントです。0から90の間で自由に設定できます。全て行で指定しなければ、上から順に+10されます。" & vbCrLf _
                                      & vbCrLf _
                                      & "設定例　以下の文字列を、読み込んで利用できます。階層の一部のみ記述しても、前方一致として動作します。" & vbCrLf _
                                      & " 階層[階層]広島市[優先]優先[加算ポイント]30[開始年月日][終了年月日][備考]|階層[階層]広島県[優先][加算ポイント]30[開始年月日][終了年月日][備考]|階層[階層](00~09)共通[優先][加算ポイント]10[開始年月日][終了年月日][備考]|階層[階層](10~19)土木[優先][加算ポイント][開始年月日][終了年月日][備考]",
                                .分類１ = "優先順設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム, .設定レベル = Model.Row_SetteiBase_設定レベル._施工パッケージ})
                    ' The only row in this file with 表示区分 _表示分離, set at the _システム level; 名称_ID
                    ' ends in 機能 while 名称 does not, so the two keys differ. Its 初期値 has eleven
                    ' columns after the record name 基礎単価.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "HK対応県単価名称規格追加機能",
                                                        .名称 = "HK対応県単価名称規格追加",
                        .設定Type = "ParameterStringBuilder",
                        .初期値 = "基礎単価[削除][発注者コード][標準コード][発注者名][名称][規格][単位][A6_7_8][適用開始][適用終了][備考]",
                        .設定値Item = "",
                                                        .説明 = "【設定変更後は再起動が必要です】" & vbCrLf _
 & "HKで採用する名称規格は通常T116やT156の階層データに登録された情報を使用しますが、大阪府のように発注者から公開データでは不十分な時、これとは別に、プログラムにハードコードしたり、この機能に登録することができます。" & vbCrLf _
 & "削除        ：プログラムにハードコードしたデータを削除したいとき全く同じ内容を登録してこの項目に「削除」と登録します。" & vbCrLf _
 & "発注者コード：発注者コードです。登録は任意です。登録すると発注者コードで呼び出すことができるようになります。" & vbCrLf _
 & "標準コード  ：土木マスターの標準コードです。必須" & vbCrLf _
 & "発注者名    ：この計算設定を使用する発注者マスターに登録された発注者名を登録します。" & vbCrLf _
 & "名称        ：発注者名称を登録します。必須" & vbCrLf _
 & "規格        ：発注者規格を登録します。" & vbCrLf _
 & "単位        ：発注者単位を登録します。" & vbCrLf _
 & "A6_7_8      ：T116テーブルの　A005,A006,A007フィールドの値を　D0K　D0　等と3文字で登録します。必須" & vbCrLf _
 & "適用開始    ：T116テーブル上のD000フィールドに該当する開始日を登録します。" & vbCrLf _
 & "適用終了    ：T116テーブル上のD001フィールドに該当する開始日を登録します。" & vbCrLf _
 & "登録例 " _
 & "基礎単価[削除][発注者コード]T55555[標準コード]D011010600100000000000[発注者名]大阪府[名称]フィルター材[規格][単位]m3[A6_7_8]D0[適用開始]1997/1/1[適用終了]2022/9/30[備考]" _
 & "|基礎単価[削除]削除[発注者コード][標準コード]D011010600100000000000[発注者名]大阪府[名称]フィルター砂  0.075mm篩い通過率5%以下[規格][単位]m3[A6_7_8]D0[適用開始]1997/1/1[適用終了]2022/9/30[備考]",
                                                        .分類１ = "優先順設定",
                                                        .表示区分 = Model.Row_SetteiBase_表示モード._表示分離,
                                                        .設定レベル = Model.Row_SetteiBase_設定レベル._システム
                    })

#End Region

#Region "コード設定"
                    .Add(New Model.SetteiTemplate With {.名称_ID = "コード設定", .名称 = "コード設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "",
                                                        .分類１ = "コード設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム})
                    ' Two-column record, 置き換え元コード and 置き換え先コード, with an empty 説明; it is the only
                    ' row here set at the _ユーザー level.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "コードの置き換え", .名称 = "コードの置き換え", .設定Type = "ParameterStringBuilder",
                                                        .初期値 = "コード[置き換え元コード][置き換え先コード]",
                                                        .設定値Item = "",
                                                        .説明 = "",
                                                        .分類１ = "コード設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム,
                                                         .設定レベル = Model.Row_SetteiBase_設定レベル._ユーザー})
#End Region
                End With

            Catch ex As Exception
                Throw
            End Try
            Return lst
        End Function
    End Class
    Public Class ViewModel_設計書自動読込機能設定
        Inherits ViewModel_施工パッケージ設定
        Public Sub New()
            _設定グループ名 = "自動読込設定"
        End Sub
        ''' <summary>
        ''' Builds two sections, 表示設定 and 機能設定; lst starts as Nothing so the Catch can tell whether
        ''' the list was ever created.
        ''' </summary>
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of Model.SetteiTemplate)
            Dim lst As List(Of Model.SetteiTemplate) = Nothing
            Try
                lst = New List(Of Model.SetteiTemplate)
                lst.Clear()

                With lst
                    ' This group and its item use 表示区分 _標準, while the 機能設定 section below uses
                    ' _システム.
                    lst.Add(New Model.SetteiTemplate With {.名称_ID = "表示設定", .名称 = "表示設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "設計書読込画面の表示に関する設定をします。",
                                                           .分類１ = "表示設定", .表示区分 = Model.Row_SetteiBase_表示モード._標準})

                    ' The description is built in a variable that is reused for a later item;
                    ' reassigning it afterwards does not change this template's 説明, because the
                    ' property already holds this string and the variable is only pointed at a new
                    ' one.
                    Dim str説明 As String = "ＰＤＦやエクセルの発注図書電子データを自動読込している時の、確認編集画面の「表示」、「非表示」を設定します。" & vbCrLf _
                                                & "この確認編集画面では、自動読み込みした結果の確認や内訳レベルの設定、読み込みされた明細の編集ができます。" & vbCrLf _
                                                & "設定が設定しない（既定値）の場合は表示されます。"
                    ' Combobox offering 設定しない, 表示する and 表示しない; per its description, the empty
                    ' default 設定しない means the confirmation screen is shown.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "自動読込後の確認画面の表示機能", .名称 = "自動読込後の確認画面の表示", .設定Type = "combobox", .設定値Item = "設定しない[item]表示する[item]表示しない", .初期値 = "",
                                        .説明 = str説明,
                                        .分類１ = "表示設定", .表示区分 = Model.Row_SetteiBase_表示モード._標準, .設定レベル = Model.Row_SetteiBase_設定レベル._システム})



                    .Add(New Model.SetteiTemplate With {.名称_ID = "機能設定", .名称 = "機能設定", .設定Type = "group", .設定値Item = "", .初期値 = "", .説明 = "設計書読込時に実行する機能の設定をします。",
                                                        .分類１ = "機能設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム})

                    str説明 = "内訳表のレベルの途中に集計行がある場合、自動読込時に以下の処理が実行される設定を行います。" & vbCrLf _
                                        & "　1.集計行・・・・・・・・集計行以下の指定の明細ユーザー集計区分が設定された明細の金額を合計し、親の内訳表レベルと同じ端数処理を適用します。 集計行自体の金額は親の内訳表の合計に含みます。" & vbCrLf _
                                        & "　2.集計行以下の明細・・・親の内訳表の合計からは除外します。(「1」が合計対象になっているため。)。対象は指定の明細ユーザー集計区分が設定された明細です。" & vbCrLf _
                                        & "※2020.02時点で、明細ユーザー集計区分が「処分費」のみに対応"
                    ' Same three-choice pattern and _優先順設定 level as the 週休補正 item in the 基礎単価
                    ' class.
                    .Add(New Model.SetteiTemplate With {.名称_ID = "エスティマ様式の集計行対応", .名称 = "エスティマ様式の集計行対応", .設定Type = "combobox", .設定値Item = "設定しない[item]有効にしない[item]有効にする", .初期値 = "",
                                .説明 = str説明,
                                .分類１ = "機能設定", .表示区分 = Model.Row_SetteiBase_表示モード._システム, .設定レベル = Model.Row_SetteiBase_設定レベル._優先順設定})
                End With

            Catch ex As Exception
                ' On failure the partly filled list is emptied before the exception is rethrown,
                ' so the Return below is not reached.
                If lst IsNot Nothing Then
                    lst.Clear()
                End If
                Throw
            End Try
            Return lst
        End Function
    End Class
End Namespace
