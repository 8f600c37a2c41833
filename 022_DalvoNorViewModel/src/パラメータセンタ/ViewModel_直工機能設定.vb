Option Strict Off
Option Explicit On
Imports System.Text
Imports DalvoNor.Model.Global_Const_設定種類
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Namespace パラメータセンタ
''' <summary>
''' Supplies the templates for the direct-cost screen's settings and converts 明細種類 names to and from
''' the configured 明細種類リスト.
''' </summary>
Public Class ViewModel_直工機能設定
    Inherits ViewModel_施工パッケージ設定
    ''' <summary>
    ''' Construction only names the group. The template list and the 明細種類 helpers below read no
    ''' field declared in this class, so two instances built here differ only in what the inherited
    ''' members hold. The overridden template function and the three public helpers are the whole of
    ''' this class's own behaviour.
    ''' </summary>
    Public Sub New()
        ' _設定グループ名 is not declared in this class, so it comes from the inherited type. This
        ' literal is the only value the constructor sets. Nothing checks it against the 分類１
        ' strings used in the templates, so the two are kept in step by hand.
        _設定グループ名 = "直工機能設定"
    End Sub

    ''' <summary>
    ''' Builds a new list on every call. Each group row is followed by rows that repeat its 分類１
    ''' string, so renaming a group's 分類１ means changing every row under it. Choices in 設定値Item are
    ''' joined by "[item]".
    ''' </summary>
    Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of Model.SetteiTemplate)

        ' Rows go in exactly in the order of the .Add calls that follow, so the returned order is
        ' fixed by this function. Each group row is added immediately before the member rows that
        ' follow it, and the two design rows are always added last.
        Dim lst As New List(Of Model.SetteiTemplate)
        ' Inside this Try, only a missing Global_Variable is handled without an exception, by
        ' writing a log entry. Any other exception raised while building the rows goes to the
        ' Catch, which rethrows it, so the caller never receives a list that stops partway.
        Try
            ' Used only to assemble the 明細ユーザー集計区分リスト description further down.
            Dim str説明 As New System.Text.StringBuilder("")

            ' Every .Add below resolves against lst through this With. Locals declared inside the
            ' block, such as the two design rows and the description builders, go out of scope at
            ' End With, so they cannot be reused after the list is finished.
            With lst
                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                .名称_ID = "製品種類設定グループ",
                .名称 = "製品種類設定グループ",
                .設定Type = "group",
                .設定値Item = "",
                .初期値 = "",
                .説明 = "製品種類の設定を行います。",
                .分類１ = "製品種類設定",
                .表示区分 = Model.Row_SetteiBase_表示モード.全て
                })

                Dim cls As New Model.Global_Const_製品種類

                ' 設定レベル is 謀 here, one of several levels used in this list: 川, 謀, 参謀, 決定支援, 非表示
                ' and Debug. The group row above sets no 設定レベル, and neither does any other group
                ' row apart from 経費表示設定.
                .Add(New Model.SetteiTemplate() With {
                .名称_ID = "製品種類設定",
                .名称 = "製品種類設定",
                .設定Type = "combobox",
                .設定値Item = "設定しない" & "[item]" & "業務委託" & "[item]" & "建築",
                .初期値 = "",
                .説明 = "",
                .分類１ = "製品種類設定",
                .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                .設定レベル = Model.Row_SetteiBase_設定レベル.謀
                })
                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                .名称_ID = "直工 表示形式設定グループ",
                .名称 = "直工 表示形式設定グループ",
                .設定Type = "group",
                .設定値Item = "",
                .初期値 = "",
                .説明 = "",
                .分類１ = "表示設定",
                .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                })

                ' This row and its group row both use 表示区分 非表示, but the next row in the same 分類１
                ' uses 全て. The rows under one group therefore do not share a single 表示区分 value,
                ' and each row's visibility has to be read from the row itself.
                .Add(New Model.SetteiTemplate() With {
                .名称_ID = "初期表示形式",
                .名称 = "初期表示形式",
                .設定Type = "combobox",
                .設定値Item = "設定しない" & "[item]" & "内訳形式" & "[item]" & "階層形式",
                .初期値 = "",
                .説明 = "直工画面の表示形式の初期設定を指定します。",
                .分類１ = "表示設定",
                .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                .設定レベル = Model.Row_SetteiBase_設定レベル.川
                })

                ' This is one of four rows given 表示プログラム区分 "14". The others are
                ' 内訳表表示形式で下位レベル表示する明細種類 and the two 補正率グループ rows. The 下位レベル表示 choice here is the
                ' one that later row names in its description, so renaming this choice leaves that
                ' description out of step.
                .Add(New Model.SetteiTemplate() With {
                 .名称_ID = "内訳表表示形式",
                 .名称 = "内訳表表示形式",
                 .設定Type = "combobox",
                 .設定値Item = "設定しない" & "[item]" & "明細表示" & "[item]" & "下位レベル表示",
                 .初期値 = "",
                 .説明 = "内訳表の表示形式を設定します。" & vbCrLf &
                 "　明細表示　　　　・・・ 選択した内訳表に含まれる明細を表示します。" & vbCrLf &
                 "  下位レベル表示 ・・・ 選択した内訳表の下位に含まれている明細を同時に表示します。" & vbCrLf &
                 "                        　　1つ下の明細は、【計】の行として表示され、2つ下の明細は【計】の上に表示されます。",
                 .分類１ = "表示設定",
                 .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                 .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                         .表示プログラム区分 = "14"
                 })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                 .名称 = "直工 メニュー表示設定グループ",
                 .名称_ID = "直工 メニュー表示設定グループ",
                 .設定Type = "group",
                 .設定値Item = "",
                 .初期値 = "",
                 .説明 = "直工メニューの表示非表示設定",
                 .分類１ = "直工 メニュー表示設定",
                 .表示区分 = Model.Row_SetteiBase_表示モード.全て
                 })

                ' 名称_ID carries an extra suffix beyond 名称, so the two strings differ.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "自動計上メニューの切替",
                    .名称_ID = "自動計上メニューの切替機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" & "自動積上実行" & "[item]" & "条件自動" & "[item]" & "自動積上実行_条件自動",
                    .初期値 = "",
                    .説明 = "直工ツールバーの自動計上のための「自動」メニューを切り替えます。" & vbCrLf &
                    "自動積上実行：広島県、広島市などの自動計上で使用します。HKのエンジンを使用します。 " & vbCrLf &
                    "条件自動：PⅢ東京都　広島市「単価契約」で使用します。旧検索を使用します。 " & vbCrLf &
                    "自動積上実行_条件自動:両方を表示します。",
                    .分類１ = "直工 メニュー表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.参謀
                })

                ' Like many rows here, it offers the three choices 設定しない, 有効にしない and 有効にする with an
                ' empty 初期値, so a fresh setting starts unchosen. The internal-mode note is
                ' description text only. The row itself carries 設定レベル 川 like its neighbours.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "端数処理の簡易設定機能",
                    .名称_ID = "端数処理の簡易設定機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" & "有効にしない" & "[item]" & "有効にする",
                    .初期値 = "",
                    .説明 = "直工、単価表の明細の「数量」「単価」「金額」列を右クリックした時、メニューに「端数処理設定」を表示する。" & vbCrLf &
                    "ここから各端数処理の設定を直接表示できます。" & vbCrLf &
                    "設定した内容は、以下の場所に保存されます。" & vbCrLf &
                    "直工　　数量　明細プロパティの「計算式」-「数量」" & vbCrLf &
                    "　　　　　単価　明細プロパティの「計算式」-「単価」" & vbCrLf &
                    "　　　　　金額　明細プロパティの「明細行 端数処理」の「明細_金額」" & vbCrLf &
                    "単価表　数量　計算式タブの「数量端数処理」列" & vbCrLf &
                    "　　　　　単価　計算式タブの「単価計算式」列" & vbCrLf &
                    "　　　　　金額　明細プロパティの「端数処理」-「明細金額」" & vbCrLf &
                    "(社内モードでのみ切り替え可能)",
                    .分類１ = "直工 メニュー表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                })

                ' Uses the same three-way choice set as the row above. Its description ends with
                ' the column headings joined by vbTab, so the text shows them tab-separated, not
                ' spaced. The space after the final 備考 is part of the string.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "Excelコピー貼り付け機能",
                    .名称_ID = "Excelコピー貼り付け機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" & "有効にしない" & "[item]" & "有効にする",
                    .初期値 = "",
                    .説明 = "Excelから直工へのコピー貼り付け、直工からExcelへのコピー貼り付け機能を有効にします。" & vbCrLf &
                            "直工の明細の右クリックメニュー" & vbCrLf &
                            "　　Excelへコピー Excelから貼り付け が表示されます。" & vbCrLf & vbCrLf &
                            " Excelの書式は、以下の通りです。" & vbCrLf &
        "名称" & vbTab & "規格" & vbTab & "数量" & vbTab & "単位" & vbTab & "単価" & vbTab & "金額" & vbTab & "備考 ",
                    .分類１ = "直工 メニュー表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "直工 動作設定グループ",
                    .名称_ID = "直工 動作設定グループ",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "動作設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' Uses 表示区分 非表示 and 設定レベル 参謀, while the next row in the same 分類１ uses 全て and 川.
                ' The description's small table is aligned with full-width spaces, so changing the
                ' wording of one cell shifts every column after it.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "数量0の明細確定時に背景色を取る",
                     .名称_ID = "数量0の明細確定時に背景色を取る",
                     .設定Type = "combobox",
                     .設定値Item = "設定しない" & "[item]" & "有効にしない" & "[item]" & "有効にする",
                     .初期値 = "",
                     .説明 = "数量0の明細を編集した際に背景色のオレンジを取るか否かの設定を切り替えます。" & vbCrLf &
                             "　　　　　　　　　　　　　明細確定時　　　　数量を0以外に編集した時" & vbCrLf &
                             "　有効にしない(初期値)　　背景色変更無し　　　単価表のみ背景色を取る" & vbCrLf &
                             "　有効にする　　　　　　　背景色を取る　　　　背景色変更無し" & vbCrLf &
                             "　(No25132 No25507 No25544)",
                     .分類１ = "動作設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.参謀
                     })

                ' The second choice is one comma-separated list, not two separate choices.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "明細ダブルクリック時の置換候補画面表示対象の明細種類",
                     .名称_ID = "明細ダブルクリック時の置換候補画面表示対象の明細種類",
                     .設定Type = "editablecombobox",
                     .設定値Item = "設定しない" & "[item]" & "代価表,未設定",
                     .初期値 = "",
                     .説明 = "置き換えされていない(オレンジ色の)明細をダブルクリックした際の動作を変更します。" & vbCrLf &
                             "設定された明細種類の場合に、別のパラメータ「明細ダブルクリック時の置換候補画面表示対象」の判定に飛ばします。 " & vbCrLf &
                             "この設定が未設定の場合は、無条件に「明細ダブルクリック時の置換候補画面表示対象」の判定に飛ばします。 ",
                     .分類１ = "動作設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' 名称_ID and 名称 differ in this row, so the two strings are not interchangeable when
                ' matching it.
                .Add(New Model.SetteiTemplate() With {
                     .名称_ID = "置換候補選択画面を必ず表示する機能",
                     .名称 = "明細ダブルクリック時の置換候補画面表示",
                     .設定Type = "combobox",
                     .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にしない(「付替コード_編集」が有る時は有効)" & "[item]" &
                                "有効にする(「詳細に入る条件」の時は無効)" & "[item]" &
                                "有効にする",
                     .初期値 = "",
                     .説明 = "置き換えされていない(オレンジ色の)明細をダブルクリックした際の動作を変更します。" & vbCrLf &
                           "　設定しない　　中の明細の数量に「0」がある場合に置換え候補を表示" & vbCrLf &
                           "　有効にしない　中の明細を表示" & vbCrLf &
                           "　有効にしない(「付替コード_編集」が有る時は有効)" & vbCrLf &
                           "           「詳細に入る条件」がTrueになった場合は、詳細に入ります。 " & vbCrLf &
                           "            上記以外の場合は、以下の条件で置換候補画面が表示されます。" & vbCrLf &
                           "                     ・「付替コード_編集」が入っており、「単価」が0円または空白" & vbCrLf &
                           "                     ・「特別単価表」の中の明細が0件" & vbCrLf &
                           "                     ・「特殊基礎単価」の「単価」が0円または空白" & vbCrLf &
                           "　有効にする(「詳細に入る条件」の時は無効)" & vbCrLf &
                           "                     「詳細に入る条件」に記述の条件に一致した時は置換候補画面を出さずに中の詳細を表示します。" & vbCrLf &
                           "                     条件に一致しなかった時は、置換候補画面を表示します。" & vbCrLf &
                           "　有効にする　　置換候補画面を表示",
                     .分類１ = "動作設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' Conditions are joined by "|". Each one holds a column name followed by [演算子],
                ' [値] and [接続詞], and the last has no [接続詞]. The default matches 備考 values starting
                ' with SHK or V.
                .Add(New Model.SetteiTemplate() With {
                     .名称_ID = "詳細に入る条件",
                     .名称 = "詳細に入る条件",
                     .設定Type = "ParameterStringBuilder",
                     .初期値 = "備考[演算子]LIKE[値]'SHK*'[接続詞]OR|備考[演算子]LIKE[値]'V*'",
                     .設定値Item = "",
                     .説明 = "「明細ダブルクリック時の置換候補画面表示」に、「有効にする(「詳細に入る条件」の時は無効)」を設定している時に有効になります。" & vbCrLf &
                             " 動作は、「明細ダブルクリック時の置換候補画面表示」の「有効にする(「詳細に入る条件」の時は無効)」の説明を参照してください。" & vbCrLf & vbCrLf &
                             " 設定は、対象列、演算子、値、接続詞 を指定できます。" & vbCrLf &
                             " 例：備考列の先頭が、SHKか、Vの時に詳細に入りたい場合。（広島のエスティマ形式）" & vbCrLf &
                             "　　項目名 演算子 　値 接続詞" & vbCrLf &
                             "　　備考 　Like 　'SHK*'　OR " & vbCrLf &
                             "　　備考 　Like 　'V*'",
                     .分類１ = "動作設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The 1 in the second choice is a full-width digit. A value stored from that
                ' choice is therefore the full-width character, not an ASCII 1, and anything
                ' comparing against it has to use the same character.
                .Add(New Model.SetteiTemplate() With {
                     .名称_ID = "初期カーソル行",
                     .名称 = "初期カーソル行",
                     .設定Type = "combobox",
                     .設定値Item = "設定しない" & "[item]" & "１行目" & "[item]" & "新規行",
                     .初期値 = "",
                     .説明 = "内訳表、特別単価表を切り替えた時のカーソル位置を指定します。",
                     .分類１ = "動作設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "列表示設定",
                    .名称_ID = "列表示設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "列表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' Column entries have the form name[幅]width[表示する]flag and are joined by "|".
                ' [表示する] may hold a condition such as 表題明細種類:代価表 instead of True or False. The
                ' whole list is one choice closed by "[item]". Unlike the sibling column rows,
                ' this one is a ParameterStringBuilder whose 初期値 lists the columns with empty
                ' values.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "階層形式_表題_列設定",
                    .名称_ID = "階層形式_表題_列設定",
                    .設定Type = "ParameterStringBuilder",
                     .初期値 = "明細種類[幅][表示する]|" &
                                "備考[幅][表示する]|" &
                                "ｺｰﾄﾞ[幅][表示する]" &
                                "[item]",
                    .設定値Item = "明細種類[幅]1000[表示する]True|" &
                                "備考[幅]2500[表示する]True|" &
                                "ｺｰﾄﾞ[幅]0[表示する]False" &
                                "[item]",
                    .説明 = "階層形式の表題部分の列表示の設定を行います。" & vbCrLf &
                            "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                            "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                            "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                            "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                            "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                            "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                    .分類１ = "列表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                    })

                ' Has the same three columns and widths as the 階層形式 title row above. This row is
                ' an editablecombobox with an empty 初期値, not a ParameterStringBuilder, so the
                ' sample layout is offered only as a choice and not as the starting value.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "階層形式_明細_列設定",
                     .名称_ID = "階層形式_明細_列設定",
                     .設定Type = "editablecombobox",
                      .初期値 = "",
                     .設定値Item = "明細種類[幅]1000[表示する]True|" &
                                "備考[幅]2500[表示する]True|" &
                                "ｺｰﾄﾞ[幅]0[表示する]False" &
                               "[item]",
                     .説明 = "階層形式の明細部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Repeats the 階層形式 three-column layout unchanged. Only 名称, 名称_ID and the first
                ' line of the description differ, so changing a default width or adding a default
                ' column means editing each of these column rows separately.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "内訳表_表題_列設定",
                     .名称_ID = "内訳表_表題_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "明細種類[幅]1000[表示する]True|" &
                                "備考[幅]2500[表示する]True|" &
                                "ｺｰﾄﾞ[幅]0[表示する]False" &
                               "[item]",
                     .説明 = "内訳形式の内訳表の表題部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Has the same layout, choices and levels as the 内訳表 title row above. Its 設定レベル
                ' line is indented differently from the rest of the initializer, which has no
                ' effect on the value assigned.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "内訳表_明細_列設定",
                     .名称_ID = "内訳表_明細_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "明細種類[幅]1000[表示する]True|" &
                                "備考[幅]2500[表示する]True|" &
                                "ｺｰﾄﾞ[幅]0[表示する]False" &
                               "[item]",
                     .説明 = "内訳形式の内訳表の明細部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Unlike the three-column rows, this layout is a single column, 付替ｺｰﾄﾞ_編集 at width
                ' 1500. The description's first example matches that choice, while its condition
                ' example still names the 数量率 column, as the other rows' descriptions do.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "標準単価表_表題_列設定",
                     .名称_ID = "標準単価表_表題_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "付替ｺｰﾄﾞ_編集[幅]1500[表示する]True" &
                               "[item]",
                     .説明 = "標準単価表の表題部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：付替ｺｰﾄﾞ_編集[幅]1500[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合の条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Has the same single-column layout, choices and levels as the 標準単価表 title row
                ' above. The two rows differ only in their names and in the first line of the
                ' description.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "標準単価表_明細_列設定",
                     .名称_ID = "標準単価表_明細_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "付替ｺｰﾄﾞ_編集[幅]1500[表示する]True" &
                                "[item]",
                     .説明 = "標準単価表の明細部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：付替ｺｰﾄﾞ_編集[幅]1500[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合の条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Uses the shared three-column layout without the 代価表-conditioned columns. The
                ' 特別単価表 detail row below puts those columns in front of the same three.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "特別単価表_表題_列設定",
                     .名称_ID = "特別単価表_表題_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "明細種類[幅]1000[表示する]True|" &
                                "備考[幅]2500[表示する]True|" &
                                "ｺｰﾄﾞ[幅]0[表示する]False" &
                               "[item]",
                     .説明 = "内訳形式の特別単価表の表題部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The first three entries add [タイトル] to set the header text and carry a 代価表
                ' condition in place of True, so those columns appear only under a 代価表 title row.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "特別単価表_明細_列設定",
                     .名称_ID = "特別単価表_明細_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "数量率[タイトル]乗率[幅]1000[表示する]表題明細種類:代価表|" &
                                                     "単価率[タイトル]査定率[幅]1000[表示する]表題明細種類:代価表|" &
                                                     "単価率後[タイトル]査定率後単価[幅]1000[表示する]表題明細種類:代価表|" & 'No22580
                                   "明細種類[幅]1000[表示する]True|" &
                                   "備考[幅]2500[表示する]True|" &
                                   "ｺｰﾄﾞ[幅]0[表示する]False" &
                                "[item]",
                     .説明 = "内訳形式の特別単価表の明細部分の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
                             "表示する場合には条件を指定する事も可能です。" & vbCrLf &
                             "　例：数量率[幅]1000[表示する]表題明細種類:代価表" & vbCrLf &
                             "上記の例では、「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Four columns, none of them with a [表示する] condition. 名称／規格 gets 7000, far wider
                ' than the other three. Unlike its siblings, the description says nothing about
                ' conditions or [タイトル].
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "置換候補選択_列設定",
                     .名称_ID = "置換候補選択_列設定",
                     .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "区分[幅]500[表示する]True|" &
                                "名称／規格[幅]7000[表示する]True|" &
                                "単位[幅]500[表示する]True|" &
                                "単価[幅]1500[表示する]True" &
                                "[item]",
                     .説明 = "置換候補選択の列表示の設定を行います。" & vbCrLf &
                             "幅と表示する/しないの設定が可能です。 " & vbCrLf &
                             "　例：区分[幅]500[表示する]True" & vbCrLf &
                             "複数の列を設定するには、「|」で区切ります。",
                     .分類１ = "列表示設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Its description gives these widths in pixels, a different unit from the
                ' direct-cost column rows, so 60 and 80 are not comparable with the 1000 used
                ' elsewhere.
                .Add(New Model.SetteiTemplate() With {
.名称 = "設計書明細検索_列設定",
.名称_ID = "設計書明細検索_列設定",
.設定Type = "editablecombobox",
.初期値 = "",
.設定値Item = "数量率[タイトル]乗率[幅]60[表示する]True|" &
                          "明細種類[幅]80[表示する]True" &
                          "[item]",
.説明 = "設計書明細検索の列表示の設定を行います。" & vbCrLf &
        "幅と表示する/しないの設定が可能です。 " & vbCrLf &
        "　例：明細種類[幅]1000[表示する]True" & vbCrLf &
        "複数の列を設定するには、「|」で区切ります。" & vbCrLf &
        "表示する場合には条件を指定する事も可能です。" & vbCrLf &
        "　例：数量率[タイトル]乗率[幅]50[表示する]表題明細種類:代価表" & vbCrLf &
        "[タイトル]・・・列ヘッダーの文字を指定します。" & vbCrLf &
        "[幅]　　　・・・列の幅をピクセル数で指定します。 直工側と単位が異なるため注意してください。" & vbCrLf &
        "[表示する]・・・「明細種類」が「代価表」の時のみ「数量率」の列を表示します。",
.分類１ = "列表示設定",
.表示区分 = Model.Row_SetteiBase_表示モード.全て,
.設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The link-settings group row is hidden with 非表示, yet several of its member rows
                ' below use 全て. The group and its rows therefore do not share one 表示区分 value.
                .Add(New Model.SetteiTemplate() With {
.名称 = "リンク設定",
.名称_ID = "リンク設定",
.設定Type = "group",
.設定値Item = "",
.初期値 = "",
.説明 = "",
.分類１ = "リンク設定",
.表示区分 = Model.Row_SetteiBase_表示モード.非表示
                     })

                ' 設定レベル is 謀 here and 決定支援 in the next row, although both rows offer the same
                ' three choices and sit under the same link group. 表示区分 also differs: 非表示 here, 全て
                ' there.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "設計書自動読み込み後、自動でコピー・リンク先の指定を確認する機能",
                    .名称_ID = "設計書自動読み込み後、自動でコピー・リンク先の指定を確認する機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" & "有効にしない" & "[item]" & "有効にする",
                    .初期値 = "",
                    .説明 = "設計書自動読み込みされた設計書において、" & vbCrLf &
                            "置換え候補、選択画面等から明細を置換した後、同一コード、名称規格が設計書内に存在する場合は、自動でコピー・リンク先を指定する画面を表示します。",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.謀
                     })

                ' Differs from the row above mainly in when the confirmation screen appears, after
                ' every child row is confirmed rather than after a replacement. It uses 表示区分 全て
                ' where the row above uses 非表示.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "全ての子明細が確定後、自動でコピー・リンク先の指定を確認する機能",
                    .名称_ID = "全ての子明細が確定後、自動でコピー・リンク先の指定を確認する機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" & "有効にしない" & "[item]" & "有効にする",
                    .初期値 = "",
                    .説明 = "設計書自動読み込みされた設計書において、" & vbCrLf &
                            "特別単価表等の全ての子明細が確定した後、同一コード、名称規格が設計書内に存在する場合は、自動でコピー・リンク先を指定する画面を表示します。",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' 名称_ID is shorter than 名称. Each choice names a fixed combination of match keys,
                ' so the strings must stay exactly as written.
                .Add(New Model.SetteiTemplate() With {
.名称 = "リンク検索の項目指定",
.名称_ID = "リンク検索項目指定",
.設定Type = "combobox",
.設定値Item = "設定しない" & "[item]" &
              "付替コード" & "[item]" &
              "付替コードのみ" & "[item]" &
              "付替コード・名称・規格・条件・労務一括割増補正・明細" & "[item]" &
              "付替コード・名称・規格・条件・労務一括割増補正" & "[item]" &
              "付替コード・名称・規格(NULL除外)・条件・労務一括割増補正・明細" & "[item]" &
              "付替コード・名称・規格(NULL除外)・単位・条件・労務一括割増補正・明細" & "[item]" &
              "付替コード(NULLは親付替コード)・名称・規格・単位・条件・労務一括割増補正・明細" & "[item]" &
              "付替コード・名称・規格・単位・条件・労務一括割増補正・明細・備考" & "[item]" &
              "付替コード・名称・規格・単位・条件・労務一括割増補正・明細・明細備考",
.初期値 = "",
.説明 = "設計書自動読み込みされた設計書において、" & vbCrLf &
        "置換え候補、選択画面等から明細を置換した後、リンク先を検索するときの検索項目を指定します。" & vbCrLf &
        "設定がない場合、付替コードがあれば「付替コード」が、なければ「コード・名称・規格・条件・労務一括割増補正」が検索項目となります。" & vbCrLf &
        "「規格(NULL除外)」を含む場合、規格が空欄の明細はリンク対象にしません。「付替コード(NULLは親付替コード)」を含む場合、付替コードがない明細は親明細の付替コードでリンクし、付替コードがなく親明細にも付替コードがない明細はリンクしません。",
.分類１ = "リンク設定",
.表示区分 = Model.Row_SetteiBase_表示モード.全て,
.設定レベル = Model.Row_SetteiBase_設定レベル.謀
                     })

                ' Has four choices, the last tying this feature to 自動計上 being enabled. The
                ' description ends with a trailing vbCrLf, so the stored text closes with a line
                ' break, unlike most descriptions in this list.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "自動リンク機能",
                    .名称_ID = "自動リンク機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする" & "[item]" &
                                "自動計上が有効な場合に有効にする",
                    .初期値 = "",
                    .説明 = "特別単価表、特殊基礎単価の同一コード・名称・規格の明細をリンク状態にする機能の表示、非表示を切り替えます。" & vbCrLf &
        "1.設計書自動読み込み時のチェックボックス" & vbCrLf &
        "2.直工のツールメニューの「リンク」ボタン" & vbCrLf &
        "　直工右クリックメニューの「自動リンク実行」" & vbCrLf &
        "※「自動計上が有効な場合に、有効にする」を選択した場合は、自動計上を実行時に自動リンクを行います。" & vbCrLf,
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' 名称_ID keeps a different string from 名称. 表示プログラム区分 lists two program kinds,
                ' separated by commas.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "リンク解除機能",
                    .名称_ID = "標準単価表リンク解除機能", 'No22732　名称変更
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "リンクされている明細にて、" & vbCrLf &
                            "リンク対象の項目が変更された時、" & vbCrLf &
                            "その明細のリンクを解除するか、リンクを保持するかの確認画面を表示します。" & vbCrLf &
                            "内訳表と特別単価表の明細の「数量」の場合は、親がリンクされている場合のみ確認画面を表示します。" & vbCrLf &
                            vbCrLf &
                            "※解除確認画面自体は、土木マスター10以前から明細の右クリックメニュー→「リンクの解除」にて表示されていたが、" & vbCrLf &
                            "　この機能は、<<リンク対象の項目が変更された時>>に自動でこの確認画面を表示する所が異なる。" & vbCrLf &
                            vbCrLf &
                            "詳細は、仕様書を参照。No17621",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                    .表示プログラム区分 = "17,19"
        })

                ' One of four consecutive link rows that share 表示プログラム区分 "17,19", starting with
                ' リンク解除機能 above. The 選択クリア時リンク機能 row that follows them sets no 表示プログラム区分.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "リンク先明細指定機能",
                    .名称_ID = "リンク先明細指定機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「指定された明細」のリンク先を指定できるようにする機能",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                    .表示プログラム区分 = "17,19"
        })

                ' Has the same choices, 表示区分, 設定レベル and 表示プログラム区分 as the row above. Only the names
                ' and the one-line description differ.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "リンク明細確認・解除機能",
                    .名称_ID = "リンク明細確認・解除機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "設計書内でリンクされている全ての明細を一覧で表示し、画面上でリンク解除ができる機能",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                    .表示プログラム区分 = "17,19"
        })

                ' The last of the four rows carrying "17,19". Its description is two pieces joined
                ' with vbCrLf, and the 表示プログラム区分 line is only indented differently from the rest
                ' of the initializer.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "コピー貼付時リンク機能",
                    .名称_ID = "コピー貼付時リンク機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「貼り付け」と「リンク」メニューを" & vbCrLf &
                        "「貼り付けリンク」1つにする機能",
                    .分類１ = "リンク設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                        .表示プログラム区分 = "17,19"
                         })


                ' Carries no 表示プログラム区分, unlike the four rows before it, so that property keeps
                ' whatever value SetteiTemplate gives it on construction. The choices and levels
                ' otherwise match those rows.
                .Add(New Model.SetteiTemplate() With {
                     .名称 = "選択クリア時リンク機能",  'No20791
                     .名称_ID = "選択クリア時リンク機能",
                     .設定Type = "combobox",
                     .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                     .初期値 = "",
                     .説明 = "選択クリアをした明細と同一のコード・名称規格の明細がある場合に、リンク確認画面を表示します。" & vbCrLf &
                                " No20791",
                     .分類１ = "リンク設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                     .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "明細種類設定",
                    .名称_ID = "明細種類設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "明細種類設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て
                    })

                ' The description lists when the 明細種類 rule check runs and what it checks,
                ' including the parent-child order taken from 明細種類リスト, which is the next row. The
                ' 代価表 exception it mentions is description text only in this row.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "明細種類機能",
                    .名称_ID = "明細種類機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「明細種類機能」を有効にします。" & vbCrLf &
                            "有効にすると" & vbCrLf &
                        "1.内訳表、単価表、特別単価表の新規計上時に明細種類の選択が可能になります。" & vbCrLf &
                        "2.明細種類のルールチェックが動作するようになります。" & vbCrLf &
                        "■動作するタイミング" & vbCrLf &
                        "設計書自動読み込み" & vbCrLf &
                        "新規計上" & vbCrLf &
                        "変更" & vbCrLf &
                        "切り取り・コピー・貼り付け・ドラッグ＆ドロップ" & vbCrLf &
                        "レベルの移動" & vbCrLf &
                        "特別単価表を内訳表に変換" & vbCrLf &
                        "内訳表を特別単価表に変換" & vbCrLf &
                        vbCrLf &
                        "■チェックする内容" & vbCrLf &
                        "1.「明細種類リスト」に設定した順番の親子構造になっている事" & vbCrLf &
                        "　（変更した場合、親方向、子方向共にチェックしています。）" & vbCrLf &
                        "2.自分自身の明細種類の中に同じ明細種類を含める事はできない。" & vbCrLf &
                        " ※代価表は除く" & vbCrLf &
                        "3.親子構造の途中に明細種類未設定は存在可能",
                    .分類１ = "明細種類設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Each choice uses the format that get明細種類 and get明細種類番号 parse: comma-separated
                ' "number:name" entries, at most seven. get明細種類 maps by position and get明細種類番号 by
                ' the number before the colon, so keep each number equal to its position.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "明細種類リスト",
                    .名称_ID = "明細種類リスト",
                    .設定Type = "editablecombobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "1:工事,2:種目,3:科目,4:中科目,5:細目,6:別紙明細,7:代価表" & "[item]" &
                                "1:費目,2:工種,3:種別,4:内訳書,5:下位内訳書",
                    .初期値 = "",
                    .説明 = "明細種類の文字を設定します。" & vbCrLf &
                        "最大7個まで指定できます。",
                    .分類１ = "明細種類設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Each value is a set of comma-separated "明細区分:明細種類" pairs that use base kind
                ' names, not list names.
                .Add(New Model.SetteiTemplate() With {
                   .名称 = "明細区分毎の明細種類初期値",
                   .名称_ID = "明細区分毎_明細種類_初期値",
                   .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "標準単価表:代価表,特別単価表:別紙明細" & "[item]" &
                                   "標準単価表:代価表,特別単価表:代価表",
                     .説明 = "計上した時に自動で設定される「明細種類」を指定します。" & vbCrLf &
                             "明細区分毎に設定が可能です。" & vbCrLf &
                             " ※ここでの明細種類は、「明細種類リスト」で定義した文字ではない（被せていない）文字を設定します。" & vbCrLf &
                             vbCrLf &
                             "例" & vbCrLf &
                             "　標準単価表:代価表,特別単価表:別紙明細" & vbCrLf &
                             "上記の例では、明細区分が「標準単価表」の時、明細種類「代価表」を、" & vbCrLf &
                             "明細区分が「特別単価表」の時、明細種類「別紙明細」を自動で設定します。",
                     .分類１ = "明細種類設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                       .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

              ' The choices are the seven base names in the order get明細種類 uses, not names taken
              ' from 明細種類リスト.
              .Add(New Model.SetteiTemplate() With {
                  .名称 = "「集計行(代価表等)」を開始する明細種類",
                  .名称_ID = "「集計行(代価表等)」を開始する明細種類",
                  .設定Type = "editablecombobox",
                     .初期値 = "",
                     .設定値Item = "設定しない" &
                     "[item]" & "工事" &
                     "[item]" & "種目" &
                     "[item]" & "科目" &
                     "[item]" & "中科目" &
                     "[item]" & "細目" &
                     "[item]" & "別紙明細" &
                     "[item]" & "代価表",
                     .説明 = "「集計行(内訳等)」(内部的には内訳表)と、「集計行(代価表等)」(内部的には特別単価表)の区切りを指定します。" & vbCrLf & '2019/12/04 マスターNo.18111
                             "　　　ここで指定した明細種類を含まない上のレベルの明細種類が「集計行(内訳等)」に、" & vbCrLf &
                             "　　　ここで指定した明細種類を含む下のレベルの明細種類が「集計行(代価表等)」に表示されます。" & vbCrLf &
                             vbCrLf &
                             "　　　設計書読込時に明細種類が読めた場合は、この分類による明細区分（内訳表か特別単価表）が内部的に設定されます。" & vbCrLf &
                             "　　　　例：この設定が「細目」の場合" & vbCrLf &
                             "　　　　　　「集計行(内訳等)」には、工事・種目・科目・中科目　　が表示される。" & vbCrLf &
                             "　　　　　　「集計行(代価表等)」には、細目・別紙明細・代価表　が表示される。" & vbCrLf &
                             "　　　　　　設計書読込で、明細種類　工事・種目・科目・中科目　で読まれたものは、内部的な明細区分は「内訳表」となり。" & vbCrLf &
                             "　　　　　　　　　　　　　明細種類　細目・別紙明細・代価表　で読まれたものは、内部的な明細区分は「特別単価表」となる。" & vbCrLf &
                             vbCrLf &
                             "　　　　※1ここでの明細種類は、「明細種類リスト」で定義した文字ではない（被せていない）文字を設定します。" & vbCrLf &
                             "　　　　※2「設定しない」にした場合は、「集計行(内訳等)」、「集計行(代価表等)」に、全ての明細種類が表示されます。" & vbCrLf &
                             "　　　(No18111)",
                     .分類１ = "明細種類設定",
                     .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                       .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' "代価表,未設定" is a single choice holding a comma-separated list. Its description
                ' requires 未設定 whenever kinds are listed.
                .Add(New Model.SetteiTemplate() With {
                                         .名称 = "リンク対象を開始する明細種類",
                                         .名称_ID = "リンク対象を開始する明細種類",
                                         .設定Type = "editablecombobox",
                                         .初期値 = "",
                                         .設定値Item = "設定しない" & "[item]" &
                                                       "代価表," & "未設定",
                                         .説明 = "指定した明細種類をリンクの対象とします。" & vbCrLf &
                                                 "明細種類を指定した場合は、「未設定」（空白）も指定する必要があります。" & vbCrLf &
                                                 "この項目自体を「設定しない」にした場合は、明細種類の設定に関わらず全てがリンクの対象となります。" & vbCrLf &
                                                 "　　　(No18751)",
                                         .分類１ = "明細種類設定",
                                         .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                       .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Several kinds go into one value, separated by commas.
                .Add(New Model.SetteiTemplate() With {
                                        .名称 = "子明細に同じ明細種類を設定できる明細種類",
                                        .名称_ID = "子明細に同じ明細種類を設定できる明細種類",
                                        .設定Type = "editablecombobox",
                                         .初期値 = "",
                                         .設定値Item = "設定しない" & "[item]" &
                                                       "細目",
                                         .説明 = "子明細に同じ明細種類を設定できる明細種類を指定できます。" & vbCrLf &
                                                 "複数設定する場合は、カンマ , で区切って設定します。" & vbCrLf &
                                                 "　　　(No25220)",
                                         .分類１ = "明細種類設定",
                                         .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                       .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Offers the same seven base names, in the same order, as the previous row.
                .Add(New Model.SetteiTemplate() With {
                                       .名称 = "経費の積上明細の明細種類",
                                       .名称_ID = "経費の積上明細の明細種類",
                                       .設定Type = "editablecombobox",
                                         .初期値 = "",
                                         .設定値Item = "設定しない" &
                                                       "[item]" & "工事" &
                                                       "[item]" & "種目" &
                                                       "[item]" & "科目" &
                                                       "[item]" & "中科目" &
                                                       "[item]" & "細目" &
                                                       "[item]" & "別紙明細" &
                                                       "[item]" & "代価表",
                                         .説明 = "経費の積上明細をクリックした時に作成される内訳表の明細種類を指定します。" & vbCrLf &
                                                 "　　　(No19238)",
                                         .分類１ = "明細種類設定",
                                         .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                       .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The second choice is a single comma-separated list of base names, 工事,種目,科目, not
                ' three separate choices. Its 表示プログラム区分 "14" is the same as on the 内訳表表示形式 row
                ' that its description depends on.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "内訳表表示形式で下位レベル表示する明細種類",
                    .名称_ID = "内訳表表示形式で下位レベル表示する明細種類",
                    .設定Type = "editablecombobox",
                    .設定値Item = "設定しない" & "[item]" & "工事,種目,科目",
                    .初期値 = "",
                    .説明 = "「内訳表表示形式」で「下位レベル表示」を設定した場合の、下位レベル表示を行う明細種類を設定します。",
                    .分類１ = "明細種類設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                             .表示プログラム区分 = "14"
                         })
                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "機能使用設定",
                    .名称_ID = "機能使用設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "機能使用設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て
                    })

                ' A three-way choice under the 機能使用設定 group. As in the 端数処理 row, the internal-mode
                ' restriction is stated only in the description text.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "複数コード・名称の表示に新検索機能を利用する機能",
                    .名称_ID = "複数コード・名称の表示に新検索機能を利用する機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "複数コード・名称の表示に新検索の検索エンジンを利用します。" & vbCrLf &
                            "(社内モードでのみ切り替え可能)",
                    .分類１ = "機能使用設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The only checkbox row. 初期値 "False" pairs with 初期値Data "0", and the choices are
                ' 使用しない and 使用する instead of the usual three-way set.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "PDF表示にAcrobatReaderを使用する",
                    .名称_ID = "PDF表示にAcrobatReaderを使用する",
                    .設定Type = "checkbox",
                    .設定値Item = "使用しない" & "[item]" & "使用する",
                    .初期値 = "False",
                    .初期値Data = CStr(0),
                    .説明 = "PDFの表示にAdobe Reader 又は Adobe Acrobatを使用します。" & vbCrLf &
                            "PDFを表示する画面" & vbCrLf &
                            "「自動読込設計書表示」" & vbCrLf &
                            "「金入り設計書・発注図書検索閲覧」" & vbCrLf &
                            "※この設定を有効にした場合、PDFが表示できなくなる場合があります。" & vbCrLf &
                            "　その際、以下の設定を変更する事で表示できる場合があります。" & vbCrLf &
                            "　Adobe Reader 又は Adobe Acrobatの環境設定を開く" & vbCrLf &
                            "　→セキュリティ(拡張)" & vbCrLf &
                            "　→サンドボックスによる保護" & vbCrLf &
                            "　→起動時に保護モードを有効にする" & vbCrLf &
                            "　　のチェックを「OFF」にする。",
                    .分類１ = "機能使用設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示]
                     })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "単価・金額関連設定",
                    .名称_ID = "単価・金額関連設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "単価・金額関連設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' The middle choice, 明細単価、数値のみ, contains an ideographic comma, so it is one choice
                ' and not two. The description explains only that middle choice, and the row uses
                ' 設定レベル 謀 under a hidden group.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "単価計算式が設定されている明細への専用単価の適用",
                    .名称_ID = "単価計算式が設定されている明細への専用単価の適用",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "明細単価、数値のみ" & "[item]" &
                                "全て",
                    .初期値 = "",
                    .説明 = "明細単価、数値のみ:単価計算式に単価が直接設定されている明細へ、専用単価を適用します。" & vbCrLf &
                            " No21220",
                    .分類１ = "単価・金額関連設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.謀
                     })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                        .名称 = "小計設定",
                        .名称_ID = "小計設定",
                        .設定Type = "group",
                        .設定値Item = "",
                        .初期値 = "",
                        .説明 = "小計に関する設定を行います",
                        .分類１ = "小計設定",
                        .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                        })

                ' The first of several subtotal switches that offer the same three choices. Each
                ' description quotes the right-click menu path from which that subtotal row is
                ' created, so renaming a menu item leaves the matching description out of step.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "数量小計",
                    .名称_ID = "数量小計",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「数量小計」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニューの" & vbCrLf &
                        "　選択画面→小計行の作成→数量小計 " & vbCrLf &
                        "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The same as 数量小計 apart from the names and the menu path quoted in the
                ' description. The choices, 表示区分 and 設定レベル are identical.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "単価小計",
                    .名称_ID = "単価小計",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「単価小計」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニューの" & vbCrLf &
                        "　選択画面→小計行の作成→単価小計 " & vbCrLf &
                        "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Unlike the other subtotal rows, this one uses 表示区分 四国 and 設定レベル 決定支援.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "金額小計",
                    .名称_ID = "金額小計",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「金額小計」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニューの" & vbCrLf &
                        "　選択画面→小計行の作成→金額小計 " & vbCrLf &
                        "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.四国,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' 名称 and 名称_ID are 材料小計, but the description and the quoted menu item call the
                ' feature 材料費小計. A search for one spelling will not find the other.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "材料小計",
                    .名称_ID = "材料小計",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「材料費小計」機能を有効にします。" & vbCrLf &
                            "直工の明細の右クリックメニューの" & vbCrLf &
                            "　選択画面→小計行の作成→材料費小計 " & vbCrLf &
                            "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' As with 材料小計, the row is named 労務小計 while the description and menu path say
                ' 労務費小計, so the two spellings have to be searched separately.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "労務小計",
                    .名称_ID = "労務小計",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「労務費小計」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニューの" & vbCrLf &
                        "　選択画面→小計行の作成→労務費小計 " & vbCrLf &
                        "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' 名称 and 名称_ID are identical here. They differ from the 規定値 row below by its
                ' underscores: 明細ユーザー集計区分率掛け here against 明細ユーザー集計区分_率掛け_規定値 there, so the two
                ' keys cannot be derived from each other by simple appending.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "明細ユーザー集計区分率掛け",
                    .名称 = "明細ユーザー集計区分率掛け",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「明細ユーザー集計区分による小計」機能を有効にします。" & vbCrLf &
                            "直工の明細の右クリックメニューの" & vbCrLf &
                            "　選択画面→小計行の作成→明細ユーザー集計区分率掛け" & vbCrLf &
                            "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Description text only. The rates it quotes are the ones stored as the default of
                ' the next row.
                Dim str説明_率掛け As String = _
                    "■．形鋼振れ止め支持が必要な場合は支持材として、対象となる配管工事の工事費（材料費、労務" &
                    vbCrLf & "　　費、その他を含んだ費用をいう。以下同じ）の３％を別途に計上する。" &
                    vbCrLf & "■．配管類のためのスリーブ費は、配管工事の工事費に対し、次の率にて別途に計上する。" &
                    vbCrLf & "　・鉄筋コンクリート造の空気調和設備工事は９%()" &
                    vbCrLf & "　・鉄筋コンクリート造の給排水衛生設備工事（ガス設備工事を含む）は１０％" &
                    vbCrLf & "　・鉄骨鉄筋コンクリート造の空気調和設備工事は６%()" &
                    vbCrLf & "　・鉄骨鉄筋コンクリート造の給排水衛生設備工事（ガス設備工事を含む）は７％" &
                    vbCrLf & "■．デッキプレートの開口切断費は、配管工事の工事費に対し、次の率にて別途に計上する。" &
                    vbCrLf & "　・空気調和設備工事は２%" &
                    vbCrLf & "　・給排水衛生設備工事（ガス設備工事を含む）は４％"
                ' The rates in 初期値 follow str説明_率掛け line by line: 3, 9, 10, 6, 7, 2 and 4 percent.
                ' Changing one without the other leaves the description and the default out of
                ' step. Entries are joined by "|", and each carries [算出する費用], [構造], [種目] and [率]
                ' tokens.
                .Add(New Model.SetteiTemplate() With {
.名称 = "明細ユーザー集計区分_率掛け_規定値",
.名称_ID = "明細ユーザー集計区分_率掛け_規定値",
.設定Type = "ParameterStringBuilder",
.設定値Item = "",
                        .初期値 = "単価表[算出する費用]形鋼振れ止め支持[構造][種目][率]3%|" &
                            "単価表[算出する費用]スリーブ費[構造]鉄筋コンクリート造[種目]空気調和設備工事[率]9%|" &
                            "単価表[算出する費用][構造][種目]給排水衛生設備工事[率]10%|" &
                            "単価表[算出する費用][構造]鉄骨鉄筋コンクリート造[種目]空気調和設備工事[率]6%|" &
                            "単価表[算出する費用][構造][種目]給排水衛生設備工事[率]7%|" &
                            "単価表[算出する費用]デッキプレートの開口切断費[構造]空気調和設備工事[種目]空気調和設備工事[率]2%|" &
                            "単価表[算出する費用][構造][種目]給排水衛生設備工事[率]4%",
.説明 = str説明_率掛け,
.分類１ = "小計設定",
.表示区分 = Model.Row_SetteiBase_表示モード.全て,
.設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' Uses 設定レベル 決定支援 like the 規定値 row just above it. The description quotes 植栽 as the
                ' 明細ユーザー集計区分 value whose 金額 it sums into one row.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "明細ユーザー集計区分_率掛け_植栽",
                    .名称 = "明細ユーザー集計区分_率掛け_植栽",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "明細ユーザー集計区分='植栽'を設定している明細の「金額」を合計した行を「植栽割増費」として計上します。" & vbCrLf &
                            vbCrLf &
                            "直工の明細の右クリックメニューの" & vbCrLf &
                            "　選択画面→小計行の作成→植栽割増費作成" & vbCrLf &
                            "より計上できます。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.決定支援
                     })

                ' 名称 and 名称_ID are the generic その他, so the row is recognised only by that exact
                ' string and its shared 分類１ 小計設定. The description states that the row is added
                ' with a coefficient of 1.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "その他",
                    .名称_ID = "その他",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「その他行の計上」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニューの" & vbCrLf &
                        "　選択画面→小計行の作成→その他" & vbCrLf &
                        "より計上できます。" & vbCrLf &
                        "計上する時に係数が「1」になります。",
                    .分類１ = "小計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                '----------------------------------------------------------------------- 
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "補正率設定",
                    .名称 = "補正率設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "設計書単位の補正率の設定",
                    .分類１ = "補正率設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' 名称_ID 数量率機能 is shorter than 名称 数量率グループ設定機能. A lookup by one string will not
                ' match the other, so code reading this setting has to use the one it was stored
                ' under.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "数量率機能",
                    .名称 = "数量率グループ設定機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「数量率グループ設定」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニュー" & vbCrLf &
                        "明細設定→数量率グループ設定 が表示されます。",
                    .分類１ = "補正率設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' The default is group names followed by [率] and the rate, joined by "|". For
                ' example, 属性1 gets 0.5 and 属性2 gets 0.4.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "数量補正率グループ",
                    .名称 = "数量補正率グループ",
                    .設定Type = "ParameterStringBuilder",
                    .初期値 = "属性1[率]0.5|属性2[率]0.4",
                    .説明 = "数量率（乗率）の列で指定する率をあらかじめ登録しておく事ができます。" & vbCrLf &
                        "▼詳細をクリックして表示する画面で、グループ名と率を登録します。" & vbCrLf &
                        "登録した率は数量率（乗率）の列のコンボで選択できるようになります。" & vbCrLf &
                        "設定例：属性1[率]0.5|属性2[率]0.4",
                    .分類１ = "補正率設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                        .表示プログラム区分 = "14"
                         })

                ' Mirrors the 数量率 row: 名称_ID 単価率機能 differs from 名称 単価率グループ設定機能. The choices, 表示区分
                ' and 設定レベル are the same as there.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "単価率機能",
                    .名称 = "単価率グループ設定機能",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                "有効にしない" & "[item]" &
                                "有効にする",
                    .初期値 = "",
                    .説明 = "「単価率グループ設定」機能を有効にします。" & vbCrLf &
                        "直工の明細の右クリックメニュー" & vbCrLf &
                        "明細設定→単価率グループ設定 が表示されます。",
                    .分類１ = "補正率設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                ' Uses the same name[率]rate format as 数量補正率グループ.
                .Add(New Model.SetteiTemplate() With {
                    .名称_ID = "単価補正率グループ",
                    .名称 = "単価補正率グループ",
                    .設定Type = "ParameterStringBuilder",
                    .初期値 = "属性1[率]0.5|属性2[率]0.4",
                    .説明 = "単価率（査定率）の列で指定する率をあらかじめ登録しておく事ができます。" & vbCrLf &
                        "▼詳細をクリックして表示する画面で、グループ名と率を登録します。" & vbCrLf &
                        "登録した率は単価率（査定率）の列のコンボで選択できるようになります。" & vbCrLf &
                        "設定例：属性1[率]0.5|属性2[率]0.4",
                    .分類１ = "補正率設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川,
                        .表示プログラム区分 = "14"
                         })

                ' Only 設定しない and 有効にする are offered, with no 有効にしない. The description's tables give
                ' the resulting rate for each case.
                .Add(New Model.SetteiTemplate() With {
                                   .名称_ID = "数量率・単価率は元の値を適用する",
                                   .名称 = "数量率・単価率は元の値を適用する",
                                   .設定Type = "combobox",
                                   .設定値Item = "設定しない" & "[item]" &
                                               "有効にする",
                                   .初期値 = "",
                                   .説明 = "■置換え・上書き" & vbCrLf &
                                           "    設定値　　　置換え前の数量率・単価率　　単価表の初期値　　置換え後の数量率・単価率" & vbCrLf &
                                           "　　設定しない　　　無い　　　　　　　　　　　　無い　　　　　　　無い" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　単価表の初期値" & vbCrLf &
                                           "　　　　　　　　　　ある　　　　　　　　　　　　無い　　　　　　　値保持" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　値保持" & vbCrLf &
                                           "　　有効にする　　　無い　　　　　　　　　　　　無い　　　　　　　無い" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　単価表の初期値" & vbCrLf &
                                           "　　　　　　　　　　ある　　　　　　　　　　　　無い　　　　　　　無い" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　単価表の初期値" & vbCrLf & vbCrLf & '20200930マスターNo.23168
                                           "■コピー・貼り付け" & vbCrLf &
                                           "　　設定値　　　コピー元の数量率・単価率　　コピー先の数量率・単価率　　コピー先の数量率・単価率" & vbCrLf &
                                           "　　設定しない　　　無い　　　　　　　　　　　　無い　　　　　　　　　　　　コピー先の値" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　　　　　　コピー先の値" & vbCrLf &
                                           "　　　　　　　　　　ある　　　　　　　　　　　　無い　　　　　　　　　　　　コピー先の値" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　　　　　　コピー先の値" & vbCrLf &
                                           "　　有効にする　　　無い　　　　　　　　　　　　無い　　　　　　　　　　　　コピー元の値" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　　　　　　コピー元の値" & vbCrLf &
                                           "　　　　　　　　　　ある　　　　　　　　　　　　無い　　　　　　　　　　　　コピー元の値" & vbCrLf &
                                           "　　　　　　　　　　　　　　　　　　　　　　　　ある　　　　　　　　　　　　コピー元の値" & vbCrLf &
                                           " No23168",
                                   .分類１ = "補正率設定",
                                   .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.謀
                     })

                '----------------------------------------------------------------------- 
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "基本入力 表示設定",
                    .名称_ID = "基本入力 表示設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "基本入力 表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て
                    })

                ' The only row in the 基本入力 表示設定 group. It uses 表示区分 全て, as its group row does, and
                ' the usual three-way choice set.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "複数設計書自動表示",
                    .名称_ID = "複数設計書自動表示",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                                  "有効にしない" & "[item]" &
                                  "有効にする",
                    .初期値 = "",
                    .説明 = "基本入力画面で発注者を選択すると「③複数経費」のタブを自動で表示します。",
                    .分類１ = "基本入力 表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                '----------------------------------------------------------------------- No30515
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "集計設定",
                    .名称_ID = "集計設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "集計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' Two choices only. When unset, the description says grouping uses 付替コード, 単価, 単位
                ' and 条件 together.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "明細のグループ化条件",
                    .名称_ID = "明細のグループ化条件",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                        "付替コードの一致のみ",
                    .初期値 = "",
                    .説明 = "設計書明細検索において、「同じ内容の明細をグループ化して1行で表示」にチェックを付けた場合に、1行で表示する条件の指定を行います。" & vbCrLf &
                        "未設定の場合は、付替コード、単価、単位、条件が同じ明細が1行で表示されます。" & vbCrLf &
                        "(No21060)",
                    .分類１ = "集計設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.川
                     })

                '----------------------------------------------------------------------- mgテストNo.910
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "再計算設定",
                    .名称_ID = "再計算設定",
                    .設定Type = "group",
                    .設定値Item = "",
                    .初期値 = "",
                    .説明 = "",
                    .分類１ = "再計算設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                    })

                ' Two choices only: 設定しない and 有効にする.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "再計算時に単位変更のチェックを行わない",
                    .名称_ID = "再計算時に単位変更のチェックを行わない",
                    .設定Type = "combobox",
                    .設定値Item = "設定しない" & "[item]" &
                        "有効にする",
                    .初期値 = "",
                    .説明 = "再計算の際の基礎単価、損料単価の「単位変更のチェック」を無効にできます。" & vbCrLf &
                        vbCrLf &
                        "再計算の際の以下のようなメッセージを非表示にしたい場合に設定します。" & vbCrLf &
                        "　「単位変更のため、数量を再設定してください。(個⇒基)」" & vbCrLf &
                        "（「個」と「基」、「t」(半角）と「ｔ」（全角）、「ｔ・日」と「ｔ/日」のように、単位換算の必要がない場合などに設定してください）" & vbCrLf &
                        vbCrLf &
                        "(No23294)",
                    .分類１ = "再計算設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示] 'No20792
                     })

                ' Uses 表示区分 なし_0 with 設定レベル Debug. The next row shares this group's 分類１ and the
                ' same two values.
                .Add(New Model.SetteiTemplate() With {
                                              .名称 = "経費表示設定",
                                              .名称_ID = "経費表示設定",
                                              .設定Type = "group",
                                              .設定値Item = "",
                                              .初期値 = "",
                                              .説明 = "経費関連の表示に関する設定を行います",
                                              .分類１ = "経費表示設定",
                                              .表示区分 = Model.Row_SetteiBase_表示モード.なし_0,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.Debug
                        })

                ' The builder is shared, so it is cleared before this description is assembled.
                str説明.Clear()
                ' Append adds no line break, so this sentence runs straight into the next one. The
                ' built text therefore starts with ...表示されます設定していない（空欄の）場合は... on a single line.
                str説明.Append("明細ユーザー集計区分（処分費他）で表示するリストを設定します。設定したリストのみがコンボリストに表示されます")
                ' AppendLine appends its text and then the platform line break. From here on each
                ' piece ends its own line, and the finished text ends with a line break after
                ' となります。
                str説明.AppendLine("設定していない（空欄の）場合は通常のリストが表示されます。")
                str説明.AppendLine("設定例：")
                str説明.AppendLine("　処分費")
                str説明.AppendLine("　支給品費")
                str説明.AppendLine("　管材費")
                str説明.AppendLine("設定値は")
                ' The example value joins the three names listed just above with "|", so it is one
                ' stored value and not three lines.
                str説明.AppendLine("　処分費|支給品費|管材費")
                str説明.AppendLine("となります。")
                ' 初期値 holds only the [表示プログラム区分] token. A real value is names joined by "|", as
                ' the description shows with 処分費|支給品費|管材費.
                .Add(New Model.SetteiTemplate() With {
                    .名称 = "明細ユーザー集計区分リスト",
                    .名称_ID = "明細ユーザー集計区分リスト",
                    .設定Type = "ParameterStringBuilder",
                    .初期値 = "[表示プログラム区分]",
                    .設定値Item = "",
                    .説明 = str説明.ToString,
                    .分類１ = "経費表示設定",
                    .表示区分 = Model.Row_SetteiBase_表示モード.なし_0,
                    .設定レベル = Model.Row_SetteiBase_設定レベル.Debug
                     })

                '-----------------------------------------------------------------------
                .Add(New Model.SetteiTemplate() With {
                                         .名称 = "フォームの外観を指定する機能",
                                         .名称_ID = "フォームの外観を指定する機能",
                                         .設定Type = "editablecombobox",
                                         .設定値Item = "設定しない" & "[item]" &
                                                       "43,87,154" & "[item]" &
                                                       "#FF8C00" & "[item]" &
                                                       "#FFA500",
                                         .初期値 = "",
                                         .初期値Data = "",
                                         .説明 = "色指定の書式は、薄い黄色の時以下の何れかの書式で指定します。　土木マスター10のベースカラーは　RGB:43, 87, 154　です。" & vbCrLf &
                                                   "    RGB : 255 , 255 , 224 " & vbCrLf &
                                                   "    16進: #FFFFE0" & vbCrLf &
                                                   "    色名: Lightyellow  " & vbCrLf &
                                                   "書式 RGB :　43, 87, 154　->土木マスター10　" & vbCrLf &
                                                   "     16進:　#FF8C00      ->ダークオレンジ　" & vbCrLf &
                                                   "     色名:  orange       ->オレンジ" & vbCrLf &
                                                   "MgテストNo1707 2021/03/03",
                                         .分類１ = "デザイン設定",
                                         .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示],
                                         .表示区分 = Model.Row_SetteiBase_表示モード.全て
                                     })
                ' Two choices, 設定しない and 3D. Like the row above, it sets 初期値Data to an empty
                ' string explicitly and uses 設定レベル 非表示, while 表示区分 is 非表示 here rather than 全て.
                .Add(New Model.SetteiTemplate() With {
                                    .名称 = "ボタン・スクロールバーのデザイン",
                                    .名称_ID = "ボタン・スクロールバーのデザイン",
                                    .設定Type = "combobox",
                                    .設定値Item = "設定しない" & "[item]" &
                                                  "3D",
                                    .初期値 = "",
                                    .初期値Data = "",
                                    .説明 = "ボタン・スクロールバーのデザインを変更します。" & vbCrLf &
                                       " 設定しない：Excel 2019 のようなフラットなデザイン" & vbCrLf &
                                       " 3D　　　　：Windows 98 のような立体的なデザイン" & vbCrLf &
                                       " 2021.05   3D表示は表形式部分（Spread)のみ対応しています。" & vbCrLf &
                                       " ※反映にはシステムの再起動が必要です。" & vbCrLf &
                                       vbCrLf &
                                       "  (MgNo3611)",
                                    .分類１ = "デザイン設定",
                                    .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示],
                                    .表示区分 = Model.Row_SetteiBase_表示モード.非表示
                                })

                ' These two rows are held in variables instead of being added inline, so their
                ' DataVersion and 初期値 can be replaced below before they join the list. The choice
                ' list starts with "[item]", so its first choice is empty rather than 設定しない.
                Dim デザイン名_オフィシャル = New Model.SetteiTemplate() With {
                                         .名称 = "デザイン名設定",
                                         .名称_ID = "デザイン名",
                                         .設定Type = "combobox",
                                         .設定値Item = "[item]" & "青色系" &
                                                       "[item]" & "青色系_内訳のみ" &
                                                       "[item]" & "黄色系" &
                                                       "[item]" & "黄色系_内訳のみ" &
                                                       "[item]" & "白",
                                                         .DataVersion = "2024/02/20",
                                         .初期値 = "",
                                                .説明 = "デザイン詳細で指定された配色グループを指定します。" & vbCrLf &
                                                        "「青色系」と「青色系_内訳のみ」の相違点は、「青色系」がレベル５までの全ての階層にグラデーションがつきますが「青色系_内訳のみ」はその内、内訳表のレベルのみグラデーションの対象となります。",
                                         .分類１ = "機能設定",
                                         .表示区分 = Model.Row_SetteiBase_表示モード.なし_0,
                                         .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示]
                                 }

                ' The 初期値 here is only the column layout with empty values. The full default is
                ' assigned below for some program kinds.
                Dim デザイン詳細_オフィシャル = New Model.SetteiTemplate() With {
                                         .名称 = "デザイン詳細設定",
                                         .名称_ID = "デザイン詳細",
                                         .設定Type = "ParameterStringBuilder",
                                         .設定値Item = "",
                                                      .DataVersion = "2024/02/02",
                                         .初期値 = "項目名[文字色][背景色][目印][開始年月日][終了年月日][備考]",
                                                         .説明 = "項目別に文字色や背景色、目印となるアイコンやキーワードを指定します。「項目名」及び「目印」はプログラムとの連携が必要です。" & vbCrLf &
                                                                      "色指定の書式は、薄い黄色の時　以下の何れかの書式で指定します。" & vbCrLf &
                                                                      "    RGB : 255 , 255 , 224 " & vbCrLf &
                                                                      "    16進: #FFFFE0" & vbCrLf &
                                                                      "    色名: Lightyellow  " & vbCrLf &
                                                                      "設定例:" & vbCrLf &
                                                                      "標準[対象]自動計上できなかった行[文字色][背景色]LightYellow[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準[対象]リンクしている行[文字色]Blue[背景色][目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準[対象]レベル背景色0[文字色][背景色]#80bfff[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準[対象]レベル背景色1[文字色][背景色]#ABD6FF[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準[対象]レベル背景色2[文字色][背景色]#C0E0FF[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準[対象]レベル背景色3[文字色][背景色]#d5eaff[目印][開始年月日][終了年月日][備考]標準|" &
                                                         "標準1[対象]レベル背景色4[文字色][背景色]#eaf4ff[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]自動計上できなかった行[文字色][背景色]LightYellow[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]リンクしている行[文字色]Blue[背景色][目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]レベル背景色0[文字色][背景色]#80bfff[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]レベル背景色1[文字色][背景色]#ABD6FF[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]レベル背景色2[文字色][背景色]#C0E0FF[目印][開始年月日][終了年月日][備考]|" &
                                                                      "標準1[対象]レベル背景色3[文字色][背景色]#d5eaff[目印][開始年月日][終了年月日][備考]|" &
                                                         "標準1[対象]レベル背景色4[文字色][背景色]#eaf4ff[目印][開始年月日][終了年月日][備考]",
                                         .分類１ = "機能設定",
                                         .表示区分 = Model.Row_SetteiBase_表示モード.全て,
                                         .設定レベル = Model.Row_SetteiBase_設定レベル.[非表示]
                                     }
                ' When Global_Variable is Nothing, the defaults stay and an error is logged. Both
                ' rows are still added, so the list never lacks them.
                If IsNothing(Global_Variable) = False Then
                    ' Only program kinds 6 and 19 get the replaced defaults, and within those only
                    ' when IsIw is False. Every other kind keeps the values set above.
                    Select Case Global_Variable.Program_Kubu
                        ' Program_Kubu is matched against the numbers 6 and 19. With no Case Else,
                        ' any other value leaves both design rows exactly as they were built
                        ' above.
                        Case 6, 19
                            If Global_Variable.IsIw Then

                            Else

                                ' Both rows get the same DataVersion so that they change together.
                                ' The detail default holds levels 0 to 5 for each of 青色系, 黄色系 and
                                ' 白, the same names offered as choices by デザイン名.
                                Dim newVersion = "20240710"

                                デザイン名_オフィシャル.DataVersion = newVersion
                                デザイン名_オフィシャル.初期値 = "青色系_内訳のみ"

                                デザイン詳細_オフィシャル.DataVersion = newVersion
                                デザイン詳細_オフィシャル.初期値 =
                        "青色系[対象]レベル別背景色0[文字色][背景色]#96CCFF[目印][開始年月日][終了年月日][備考]|" &
                        "青色系[対象]レベル別背景色1[文字色][背景色]#ABD6FF[目印][開始年月日][終了年月日][備考]|" &
                        "青色系[対象]レベル別背景色2[文字色][背景色]#C0E0FF[目印][開始年月日][終了年月日][備考]|" &
                        "青色系[対象]レベル別背景色3[文字色][背景色]#d5eaff[目印][開始年月日][終了年月日][備考]|" &
                        "青色系[対象]レベル別背景色4[文字色][背景色]#eaf4ff[目印][開始年月日][終了年月日][備考]|" &
                        "青色系[対象]レベル別背景色5[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色0[文字色][背景色]#ffff91[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色1[文字色][背景色]#ffffa7[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色2[文字色][背景色]#ffffbd[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色3[文字色][背景色]#ffffd3[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色4[文字色][背景色]#ffffe9[目印][開始年月日][終了年月日][備考]|" &
                        "黄色系[対象]レベル別背景色5[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色0[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色1[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色2[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色3[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色4[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]|" &
                        "白[対象]レベル別背景色5[文字色][背景色]#ffffff[目印][開始年月日][終了年月日][備考]"
                            End If
                    End Select
                Else
                    ' Logged as an Error with event id 0. Nothing is thrown, so the rest of the
                    ' list is still returned.
                    Dim L As New SKFileLog
                    ' The message names both rows whose defaults could not be replaced. A new
                    ' SKFileLog is created just for this one entry.
                    L.Append("Global_Variableがありません。パラメーターセンター「デザイン名」と「デザイン詳細」の初期値を設定できませんでした。", EventLogEntryType.Error, 0)
                End If
                ' Added last, after the override, so the list carries whichever defaults were
                ' chosen above.
                .Add(デザイン名_オフィシャル)
                .Add(デザイン詳細_オフィシャル)

            End With

        Catch ex As Exception
            ' Rethrows the exception unchanged, so the caller gets the original exception and no
            ' partial list is returned.
            Throw
        End Try
        ' lst is returned as built. This class keeps no reference to it after returning, so the
        ' caller owns the list.
        Return lst
    End Function


    ''' <summary>
    ''' 他のパラメーターで設定した明細種類を当パラメータで設定したものに変換します。
    ''' </summary>
    ''' <param name="str明細種類"></param>
    ''' <param name="dic設定値"></param>
    ''' <returns></returns>
    Public Function get明細種類(str明細種類 As String, dic設定値 As Dictionary(Of String, Object)) As String
        ' Without a 明細種類リスト key, or with a blank value, the name comes back unchanged. The Object
        ' value is assigned to a String, which relies on Option Strict Off. A Nothing dictionary
        ' throws on ContainsKey.
        Try
            ' Starts empty, so a missing key falls straight into the blank check below.
            Dim str明細種類リスト As String = ""
            ' Indexing only after ContainsKey avoids the KeyNotFoundException that the Dictionary
            ' indexer throws for a missing key.
            If dic設定値.ContainsKey("明細種類リスト") Then
                ' A stored Nothing becomes a Nothing String and is then caught by the blank check.
                ' A numeric value is converted to its text by the late-bound conversion.
                str明細種類リスト = dic設定値("明細種類リスト")
            End If
            ' Nothing, empty and whitespace-only values all count as blank. For example, "  "
            ' returns str明細種類 unchanged, so the String overload is never reached from here with a
            ' blank list.
            If String.IsNullOrWhiteSpace(str明細種類リスト) Then
                Return str明細種類
            End If

            ' The second argument is now a String, so this call resolves to the positional
            ' overload below rather than recursing into this one.
            Return get明細種類(str明細種類, str明細種類リスト)
        Catch ex As Exception
            ' Rethrows unchanged, so callers see the original exception type, such as the
            ' NullReferenceException from a Nothing dictionary.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Maps one of the seven base kind names to the entry at the same position in a comma-separated
    ''' list. The number before the colon is ignored; only the position counts. For example, with
    ''' "1:費目,2:工種,3:種別,4:内訳書,5:下位内訳書", "科目" is at position 2 and returns "種別", and "細目" returns
    ''' "下位内訳書".
    ''' </summary>
    Public Function get明細種類(str明細種類 As String, str明細種類リスト As String) As String
        ' The Try only rethrows, so it does not change what callers see on failure.
        Try
            Dim strData As New FenleTra.Common.ObraNex.DalviLin
            ' Split on an empty list gives one empty entry. A direct call with "" therefore maps
            ' "工事" to an empty string, while the other names come back unchanged. The dictionary
            ' overload returns before reaching this point.
            Dim strArr() As String = Split(str明細種類リスト, ",")
            ' i is the zero-based index of the current base name in the array below, and it is
            ' used directly as the index into strArr.
            Dim i As Integer = 0
            ' This order fixes which list position each base name reads, and it must match the 1
            ' to 7 order offered by 明細種類リスト. Entries after the seventh are never read.
            For Each s As String In New String() {"工事", "種目", "科目", "中科目", "細目", "別紙明細", "代価表"}
                ' Both names are trimmed before comparing, but the list entry is not, so any
                ' spaces around a name in the list stay in the returned text. A name past the end
                ' of the list falls through unchanged: with the five-entry list above, "別紙明細" and
                ' "代価表" come back as given. A Nothing str明細種類 throws on Trim once the list has an
                ' entry, and the exception is rethrown.
                If strArr.Count > i AndAlso str明細種類.Trim = s.Trim Then
                    ' Only the text after the first colon and before any second colon is returned.
                    ' An entry with no colon is returned whole, so a plain "費目,工種" list also works
                    ' by position.
                    If Split(strArr(i), ":").Count > 1 Then
                        ' Spaces before the number do not matter, because only the part after the
                        ' colon is taken. " 3:種別" returns "種別", but "3: 種別" returns " 種別" with its
                        ' leading space.
                        Return Split(strArr(i), ":")(1)
                    Else
                        ' For a plain list "費目,工種,種別", "科目" matches position 2 and returns "種別".
                        Return strArr(i)
                    End If
                End If
                ' Incremented for every base name, matched or not, so i stays equal to that name's
                ' position in the array.
                i += 1
            Next
            ' Reached for names outside the seven and for names already converted. With the
            ' five-entry list, "種別" or "その他" comes back exactly as given.
            Return str明細種類
        Catch ex As Exception
            ' Rethrows unchanged.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 他のパラメーターで設定した明細種類を変換した時の、変換後の明細種類 1,2,3,4,5,6,7 のどれかを返します。
    ''' </summary>
    ''' <param name="str明細種類"></param>
    ''' <param name="dic設定値"></param>
    ''' <returns></returns>
    Public Function get明細種類番号(str明細種類 As String, dic設定値 As Dictionary(Of String, Object)) As Integer
        ' Reverse lookup: finds the entry whose text after the colon equals str明細種類 exactly, with
        ' no trimming, and returns the number before the colon. For example, with
        ' "1:費目,2:工種,3:種別", "工種" returns 2. Unlike get明細種類, the result comes from the prefix text,
        ' not from the entry's position.
        Try
            ' Starts empty, so a missing key leads to the -1 result at the end.
            Dim str明細種類リスト As String = ""
            ' There is no blank check here, unlike the other dictionary overload, because an empty
            ' list simply finds no match and yields -1.
            If dic設定値.ContainsKey("明細種類リスト") Then
                ' Uses the same late-bound conversion of the stored Object as get明細種類, so a
                ' non-String value is turned into text before the split.
                str明細種類リスト = dic設定値("明細種類リスト")
            End If
            ' With "1:費目,2:工種,3:種別" this gives three entries. Each entry is tested whole,
            ' including any spaces left next to the commas.
            Dim strArr() As String = Split(str明細種類リスト, ",")
            ' Entries are tried in order and the first match returns. For "1:工種,2:工種", "工種"
            ' therefore gives 1.
            For Each s As String In strArr
                ' Entries with no colon, more than one colon, or a non-numeric prefix are skipped,
                ' so "工種" inside "2:工種:x" is never matched.
                If Split(s, ":").Count = 2 AndAlso
                   IsNumeric(Split(s, ":")(0)) AndAlso
                   Split(s, ":")(1) = str明細種類 Then
                    ' The String prefix is converted to the Integer return type implicitly, which
                    ' Option Strict Off allows. IsNumeric also accepts a prefix such as "2.5",
                    ' which is rounded rather than rejected.
                    Return Split(s, ":")(0)
                End If
            Next
            ' Also reached when the key is missing or the value is empty, because Split then
            ' yields a single empty entry with no colon.
            Return -1
        Catch ex As Exception
            ' Rethrows unchanged.
            Throw
        End Try
    End Function


End Class
End Namespace
