' Supplies the setting definitions for the 自動計上設定 group: the constructor names the group, and the
' overridden template function returns one SetteiTemplate per setting. Each template carries an
' ID, a display name, an editor type, a choice list, a default, help text, a category, a
' visibility mode and a level. Combobox-style entries pack their choices into one string separated
' by [item], while ParameterStringBuilder entries hold a bracketed field template as their
' default. Rows of type group act as headings, and each other row names its heading through 分類１,
' which matches that heading's 名称_ID. The list is rebuilt from scratch on each call, so editing a
' template here changes what the base class receives from this override.
Imports DalvoNor.Model

''' <summary>
''' Derives from the 施工パッケージ設定 view model and adds only a constructor and one override, so all other
''' behaviour comes from the base class.
''' </summary>
Public Class ViewModel_自動計上設定
    Inherits ViewModel_施工パッケージ設定

    ''' <summary>
    ''' VB requires MyBase.New() to run first, so the inherited group-name field is overwritten only
    ''' after the base constructor has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This string is the same as the 名称_ID and 分類１ of the 自動計上設定 heading row added below; keep
        ' the two spellings identical when renaming either one.
        _設定グループ名 = "自動計上設定"
    End Sub
    ''' <summary>
    ''' Creates a new list and new SetteiTemplate objects on each call and caches nothing, so a
    ''' caller can modify the result without affecting later calls. Entries keep the order of the
    ''' Add calls, and heading rows are mixed in among their members rather than placed first.
    ''' </summary>
    Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
        Dim r As New List(Of SetteiTemplate)
        ' Any exception raised while building a template reaches the Catch below and is rethrown
        ' there, so this Try adds no recovery of its own.
        Try

            ' With r makes each .Add target the same list, and each entry lands at the end in call
            ' order.
            With r
                ' Splitting the combobox string on [item] gives three choices: 設定しない, 様式１ and 様式２.
                ' 初期値 is left empty rather than naming one of these choices.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件確定開始時のダイアログ表示切替機能" _
                        , .名称 = "条件確定開始時のダイアログ表示切替" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]様式１[item]様式２" _
                        , .初期値 = "" _
                        , .説明 = "条件確定メニューから実行したときの自動計上開始時のダイアログの表示を切り替えます。" & vbCrLf _
                        & "様式１：単契用のダイアログを表示します。" & vbCrLf _
                        & "様式２：自動計上メニューから実行したときに表示するダイアログと同様のダイアログを表示します。" & vbCrLf _
                        & "※自動計上メニューから実行したときの、ダイアログ切り替え機能はありません。" & vbCrLf _
                        & "※自動計上メニュー：自動計上マスターの絞込にＨＫの機能を使用する場合のメニューです。" & vbCrLf _
                        & "    パラメータセンター「旧置き換え候補に新検索エンジンを使用する」が有効にするになっているとき利用できます。" & vbCrLf _
                        & "※条件確定メニュー：自動計上マスターの絞込に旧検索のコード一致の機能を使用する場合のメニューです。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })
                ' Counterpart of the previous entry for the 自動置換 menu, with the same three choices
                ' and level 10. Unlike the first entry, 名称 keeps the 機能 suffix here, so the ID and
                ' the display name are the same string.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動置換開始時のダイアログ表示切替機能" _
                        , .名称 = "自動置換開始時のダイアログ表示切替機能" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]様式１[item]様式２" _
                        , .初期値 = "" _
                        , .説明 = "自動置換メニューから実行したときの自動計上開始時のダイアログの表示を切り替えます。" & vbCrLf _
                        & "様式１：処分費登録用のダイアログを表示します。" & vbCrLf _
                        & "様式２：自動計上メニューから実行したときに表示するダイアログと同様のダイアログを表示します。" & vbCrLf _
                        & "※自動計上メニューから実行したときの、ダイアログ切り替え機能はありません。" & vbCrLf _
                        & "※自動計上メニュー：自動計上マスターの絞込にＨＫの機能を使用する場合のメニューです。" & vbCrLf _
                        & "    パラメータセンター「旧置き換え候補に新検索エンジンを使用する」が有効にするになっているとき利用できます。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })
                ' Third dialog switch, covering the progress display during a run. Its help text
                ' says it applies to runs started from either menu, and it uses the same choices
                ' and level as the two entries above.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上実行中のダイアログ表示切替機能" _
                        , .名称 = "自動計上実行中のダイアログ表示の切替" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]様式１[item]様式２" _
                        , .初期値 = "" _
                        , .説明 = "自動計上実行中のダイアログの表示を切り替えます。" & vbCrLf _
                        & "様式１：自動計上対象の明細に対する計上率のバーと、全体の進捗率のバーを画面下部に表示します。" & vbCrLf _
                        & "　　　　進捗率100%になったとき自動計上が完了するので残り時間を予測できます。" & vbCrLf _
                        & "　　　　自動計上の状態がリアルタイムに表示されるので実行中にどの程度自動計上されるのか予測できます。" & vbCrLf _
                        & "様式２：従来の様式で自動計上した分ウィンドウ全体のプログレスバーが進みますが、プログレスバーは進捗率を表していないので注意して下さい。" & vbCrLf _
                        & "※自動計上メニューから実行したとき、条件確定メニューから実行したときとも共通です。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })

                ' Five choices, adding 様式３ and 様式４. Worked example from the help text: with 20
                ' checked rows, 10 targets and 8 successes, 様式１ shows 8÷10 = 80%, 様式２ shows 8÷20 =
                ' 40%, 様式３ shows both rates, and 様式４ shows only the counts 10 and 8.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上終了時のダイアログ表示切替機能" _
                        , .名称 = "自動計上終了時のダイアログ表示の切替" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]様式１[item]様式２[item]様式３[item]様式４" _
                        , .初期値 = "" _
                        , .説明 = "自動計上終了時のダイアログの表示を切り替えます。" & vbCrLf _
                        & "様式１：チェック件数、対象件数、成功件数　計上率（成功件数÷対象件数）％　等を表示します。" & vbCrLf _
                        & "様式２：様式１の計上率の計算の分母が　チェックした明細数になります。" & vbCrLf _
                        & "様式３：単価表の計上率（成功件数÷対象件数）と全明細の計上率（成功件数÷チェックした明細数）を表示します。" & vbCrLf _
                        & "様式４：様式１の計上率を表示しない（対象件数と成功件数のみを表示する）様式になります。" & vbCrLf _
                        & "※自動計上メニューから実行したとき、条件確定メニューから実行したときとも共通です。" & vbCrLf _
                        & "※自動計上メニュー：自動計上マスターの絞込にＨＫの機能を使用する場合のメニューです。" & vbCrLf _
                        & "    パラメータセンター「旧置き換え候補に新検索エンジンを使用する」が有効にするになっているとき利用できます。" & vbCrLf _
                        & "※条件確定メニュー：自動計上マスターの絞込に旧検索のコード一致の機能を使用する場合のメニューです。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })

                ' editablecombobox lets the user type a value outside the list. A value is the
                ' direct-works level, an underscore and the expenses level. With 5_3, final-level
                ' rows at level 5 or above in direct works and level 3 or above in expenses are
                ' counted, while 99_99 counts final rows at any level.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上計上率計算の階層指定機能" _
                        , .名称 = "自動計上計上率計算の階層指定" _
                        , .設定Type = "editablecombobox" _
                        , .設定値Item = "設定しない[item]5_3[item]5_5[item]4_4[item]99_99" _
                        , .初期値 = "" _
                        , .説明 = "自動計上完了後に設計書の明細をチェックして計上率を計算する対象の階層番号を指定します。" & vbCrLf _
                        & "設定しない:従来の自動計上終了時のダイアログ表示の様式に対応した計算をします。" & vbCrLf _
                        & "5_3:直工の指定レベルが5、経費明細の指定レベルが3です。指定レベル以上の最終階層の明細が確定か未確定かで計上率を計算します。" & vbCrLf _
                        & "99_99:直工の指定レベルが99、経費明細の指定レベルが99とは、レベルに関係なく最終階層（レベル）が確定か未確定か計上率を計算します。" & vbCrLf _
                        & "※この項目は直接編集できます。任意の指定レベルに書き換えることができます。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })
                ' First heading row: its 設定Type is group and its 分類１ equals its own 名称_ID. It is
                ' added after the entries that name it, so grouping comes from matching 分類１ text
                ' and not from list position. Like the other headings shown to 誰でも, it sets no
                ' 設定レベル.
                .Add(New SetteiTemplate With {
                        .名称_ID = "機能使用設定" _
                        , .名称 = "機能使用設定" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動計上機能に関して機能を使用するかどうかを設定します。" _
                        , .分類１ = "機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })
                ' Heading for the general auto-posting options. Its ID is the same string the
                ' constructor stores in _設定グループ名.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上設定" _
                        , .名称 = "自動計上設定" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動計上に関する設定をします。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })
                ' Heading for the carry-over (引継) options; the two entries with this 分類１ are added
                ' further down.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動引継機能" _
                        , .名称 = "自動引継機能" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "積み上げ単価表の自動引継に関する設定をします。" _
                        , .分類１ = "自動引継機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })
                ' Heading for the stacked unit-price table options; six later entries use this
                ' 分類１.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動積上機能" _
                        , .名称 = "自動積上機能" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "積み上げ単価表の自動計上に関する設定をします。" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })

                ' Heading for the standard-replacement options, named by four later entries.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動標準置換機能" _
                        , .名称 = "自動標準置換機能" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動計上での標準置換機能に関する設定をします。" _
                        , .分類１ = "自動標準置換機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })


                ' Heading for the correction initial-value option; only one entry names it as its
                ' 分類１.
                .Add(New SetteiTemplate With {
                        .名称_ID = "補正自動設定" _
                        , .名称 = "補正自動設定" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動計上開始時の補正初期値の確認及び指定機能に関する設定をします。" _
                        , .分類１ = "補正自動設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })

                ' Heading for the auto-load options, named by six later entries.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込機能" _
                        , .名称 = "自動読込機能" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動読込機能に関する設定をします。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })
                ' Heading for the options that use priced design documents (金入設計書); three later
                ' entries name it.
                .Add(New SetteiTemplate With {
                        .名称_ID = "金入設計書使用設定" _
                        , .名称 = "金入設計書使用設定" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動計上で金入設計書の使用に関する設定をします。" _
                        , .分類１ = "金入設計書使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.誰でも
                    })

                ' Thirteen choices. The コード一致 variants match by code only, and the help text says
                ' basic unit prices are covered only under those variants. This entry is one of
                ' six set to level 11.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上対象指定機能" _
                        , .名称 = "自動計上対象指定機能" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]施工P[item]施工P＋積上単価表[item]施工P＋積上単価表＋標準基礎[item]施工P＋積上単価表＋標準基礎＋特殊基礎[item]コード一致_施工P[item]コード一致_施工P＋積上単価表[item]コード一致_施工P＋積上単価表＋標準基礎[item]コード一致_施工P＋積上単価表＋標準基礎＋特殊基礎[item]広島県[item]広島市[item]尾道市_世羅町_庄原市" _
                        , .初期値 = "" _
                        , .説明 = "No24840 自動計上する明細区分を指定します。" & vbCrLf _
                            & "施工Pと積上単価表でマスターが条件なしの時はそのまま確定します。" & vbCrLf _
                            & "「コード一致」とは、発注図書にコードがあるとき、コードのみで照合します。コードで照合できないときは自動計上しません。高速です。" & vbCrLf _
                            & "「コード一致」指定がないときは、名称、規格、単位の情報も使って対象のマスターを判定します。" & vbCrLf _
                            & "※基礎単価はコード一致の時のみ対象になります。" & vbCrLf _
                            & "※施工P　のみの指定の時も、「積上単価表の条件突合せ自動計上する単価表と指定条件の一覧」に指定があるときは、その情報に基づく自動計上は実行されます。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' For a ParameterStringBuilder entry, 初期値 holds the field template 単価表[コード]…[備考]
                ' that each row fills in, and 初期値Data is empty. The help text says only [コード] is
                ' matched and the other fields are notes, as its example row shows.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上しない単価表" _
                        , .名称 = "自動計上しない単価表の一覧" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][発注者コード][名称][単位][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "自動計上しない単価表のコードを指定します。発注者コード、名称、単位は備考扱いです。" & vbCrLf _
                            & vbCrLf _
                            & "登録例：単価表[コード]B0K00241-821210-00[発注者コード][名称]区画線設置[単位][開始年月日][終了年月日][備考]" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' Only two choices and no 設定しない option, and 初期値 names the first choice. The
                ' setting decides what happens when several special basic unit prices share the
                ' same name and spec.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上時の特殊基礎は新しい単価を計上する機能使用フラグ" _
                        , .名称 = "自動計上時の特殊基礎は新しい単価を計上する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "新しいものを計上する[item]自動計上しない" _
                        , .初期値 = "新しいものを計上する" _
                        , .説明 = "自動計上の時、名称、規格が同じ特殊基礎単価が有った時（候補が複数あった時）、新しいものを計上するかどうかを設定します。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Background colour for rows posted by copying an earlier design document. Its
                ' default is ブルーにする, unlike the carry-over colour below.
                .Add(New SetteiTemplate With {
                        .名称_ID = "過去の設計書を複写して自動計上された背景色" _
                        , .名称 = "過去の設計書を複写して自動計上された場合の背景色を指定する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "白にする[item]ブルーにする" _
                        , .初期値 = "ブルーにする" _
                        , .説明 = "過去の設計書を複写して自動計上された場合の背景色を設定します。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })


                ' Counterpart of the entry above for rows posted through condition carry-over. It
                ' defaults to 白にする, and the third choice 水色にする appears only here.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件引継ぎにより自動計上された背景色" _
                        , .名称 = "条件引継ぎにより自動計上された場合の背景色を指定する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "白にする[item]ブルーにする[item]水色にする" _
                        , .初期値 = "白にする" _
                        , .説明 = "条件引継ぎにより自動計上された場合の背景色を設定します。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })


                ' Checkbox entries give 初期値 as the text False and 初期値Data as 0. 設定値Item still
                ' lists two labels, for the unchecked and checked states in that order.
                .Add(New SetteiTemplate With {
                        .名称_ID = "特殊基礎単価の明細を特別単価表にする動作" _
                        , .名称 = "自動計上後、特殊基礎単価の明細を特別単価表にした場合、特別単価表の明細１行目に、元の特殊基礎単価を置く" _
                        , .設定Type = "checkbox" _
                        , .設定値Item = "有効にしない[item]有効にする" _
                        , .初期値 = "False" _
                        , .初期値Data = "0" _
                        , .説明 = "自動計上後、特殊基礎単価の明細を特別単価表にした場合、特別単価表の明細１行目に、元の特殊基礎単価を置くかを設定します。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })


                ' No 設定レベル is set, so this entry keeps whatever default SetteiTemplate provides;
                ' it is the only non-heading entry here without one. Its help text notes that even
                ' 使用しない still makes the check fail an automatic posting.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件設定チェックフラグ" _
                        , .名称 = "条件設定チェック" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]使用しない[item]使用する(条件設定完了時_表示)[item]使用する(条件設定完了時_表示)_社内モード" _
                        , .初期値 = "使用しない" _
                        , .説明 = "この機能は発注図書に明細があるとき、条件選択が完了した単価表に対して明細情報を使って検証を行い、条件や材料の選択いがあったときメッセージを表示する機能です。" & vbCrLf _
                            & "現在は広島県、神奈川県、大阪府、枚方市などが対象です。2022/07/24現在" & vbCrLf _
                            & "チェックの内容は、発注者によって異なります。発注図書明細にコードがあるときはシステムが作成した明細と発注図書の明細をコードで照合します。（土木マスターが発注者コードに対応していない機械損料などチェックの対象外があります）" & vbCrLf _
                            & "積上単価表では明細数、明細に数量があるときは数量のチェックを行います。施工Pでは、明細数と発注図書に基準構成比があるときは基準構成比のチェックを行います。" & vbCrLf _
                            & "1.使用しない                              :この機能を有効にしません。※ただしこのモードでも自動計上は失敗させます。" & vbCrLf _
                            & "2.使用する(条件設定完了時_表示)           :単価表作成後の検証により誤計上の可能性があるときその内容を表示します。" & vbCrLf _
                            & "3.使用する(条件設定完了時_表示)_社内モード:社内モードの時だけ表示します。" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上
                    })

                ' Exclusion list for the check above, matched by unit-price table code, with
                ' optional start and end dates. The trailing & "" in 説明 appends nothing.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件設定チェック対象外指定機能" _
                        , .名称 = "条件設定チェック対象外指定" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "自動計上に関する「条件設定チェックフラグ」機能で、チェック結果の動作を指定しますが、この機能では単価表コードを指定してチェック自体を行わない指定ができます。" _
                            & "" _
                        , .分類１ = "自動計上設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Checkbox in the same False / 0 form as the earlier checkbox. It switches on
                ' posting from carry-over data for tables or market unit prices.
                .Add(New SetteiTemplate With {
                        .名称_ID = "引継ぎによる自動計上フラグ" _
                        , .名称 = "引継ぎデータによる自動計上を有効にする" _
                        , .設定Type = "checkbox" _
                        , .設定値Item = "有効にしない[item]有効にする" _
                        , .初期値 = "False" _
                        , .初期値Data = "0" _
                        , .説明 = "引継ぎデータがあった場合に、対象の単価表または市場単価を自動計上するかどうかを設定します。" _
                        , .分類１ = "自動引継機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' The help text says a [コード] value of 全て applies exact matching to every table
                ' that has carry-over conditions, and blank dates make a row valid for all
                ' periods.
                .Add(New SetteiTemplate With {
                        .名称_ID = "引継条件完全一致判定単価表コード指定機能" _
                        , .名称 = "引継条件完全一致判定単価表コード指定" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][名称][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "引継条件完全一致判定単価表コード指定をコード列に登録します。" & vbCrLf _
                            & "コード列に「全て」と登録すると引継条件が指定されている全ての単価表で安全一致で照合します。" & vbCrLf _
                            & "適用期間を指定するときは適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。" & vbCrLf _
                            & "名称項目は備考扱いです。" _
                        , .分類１ = "自動引継機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Seven choices for matching stacked tables directly against the master. The _継続
                ' suffix resumes matching after a condition mismatch, and _全て goes beyond the
                ' tables registered in the 条件突合せ list. する_東京都様式 handles lettered conditions such
                ' as A3 or B1.
                .Add(New SetteiTemplate With {
                        .名称_ID = "積上単価表とマスターの直接照合による自動計上機能" _
                        , .名称 = "積上単価表とマスターの直接照合による自動計上" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]しない[item]する[item]する_継続[item]する_全て[item]する_全て_継続[item]する_東京都様式" _
                        , .初期値 = "" _
                        , .説明 = "積上単価表の自動計上には" & vbCrLf _
                        & "①引継情報を使って自動計上" & vbCrLf _
                        & "②引継情報を定義しないで、発注図書とマスターデータを直接照合して自動計上" & vbCrLf _
                        & "があります。この項目の指定は②を対象にします。以下の説明で「特に様式の指定がない」とは、東京都の様にA1 B3 の指定が無いことを言います。" & vbCrLf _
                        & "する　　　　　 ：特に様式の指定が必要なく、「積上単価表の条件突合せ自動計上する単価表と指定条件の一覧」で指定された単価表のみを対象にしたいときに指定します。" & vbCrLf _
                        & "　　　　　　　 　条件自動モード(読み込み時にコード置換するモード)でこの指定（する_継続も同様）すると「条件自動のとき自動計上する単価表」項目で指定した単価表のみが対象になります。2022/05/02ｓ仕様追加" & vbCrLf _
                        & "する_継続　　　：「する」の機能に加えて「直接計上」の時、途中で条件不一致で止まっても次の条件から再度条件の突合せを行います。" & vbCrLf _
                        & "する_全て　　　：特に様式の指定が必要ないときに指定します。「積上単価表の条件突合せ自動計上する単価表と指定条件の一覧」への登録の有無にかかわらず、検索エンジン（HK）により単価表が特定できた時対象になります。" & vbCrLf _
                        & "する_全て_継続 ：「する_全て」の機能に加えて「直接計上」の時、途中で条件不一致で止まっても次の条件から再度条件の突合せを行います。" & vbCrLf _
                        & "する_東京都様式：全ての明細が対象です。東京都の条件項目の先頭にA,Bなどの記号、項目リストの先頭に1,2,3等の項目番号、発注図書に、A3,B1のような記号で条件が明記されているときに指定します。" & vbCrLf _
                        & "　　　      　　 その他、発注図書に条件が指定されていないときの特殊な処理も行います。" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })

                ' Narrows the _継続 behaviour chosen above. The help text says an empty list applies
                ' continuation to all tables and a non-empty list only to the listed codes; its
                ' example joins several rows with |.
                .Add(New SetteiTemplate With {
                        .名称_ID = "積上単価表の直接照合に継続を適用する単価表" _
                        , .名称 = "積上単価表の直接照合に継続を適用する単価表の一覧" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][名称][単位][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "積上単価表のコードで対象の単価表を特定します。名称、単位はメモ扱いです。" & vbCrLf _
                            & "[積上単価表とマスターの直接照合による自動計上]の指定で、[する_全て_継続]など、[継続]のキーワードがあるとき、" & vbCrLf _
                            & "このリストに登録がないときは全ての単価表を対象に、リストに指定があるときは指定の単価表のみ[継続]の処理をします。" & vbCrLf _
                            & "[継続]とは、条件全てが確定しなかったとき、直接計上した単価表の突き合わせできた条件は自動で確定する機能です。" & vbCrLf _
                            & "登録例：単価表[コード]B0K00241-821210-00[名称]区画線設置 [単位][開始年月日][終了年月日][備考]" _
                            & "|単価表[コード]B2K014-D1WB251920[名称]覆工板賃料[単位][開始年月日][終了年月日][備考]" _
                            & "|単価表[コード]B2K014-Y02-D40AA05380[名称]発生土・改良土運搬工 (仮置場⇔プラント)[単位][開始年月日][終了年月日][備考]" _
                            & "|単価表[コード]B2K014-03524[名称]消火栓設置工[単位][開始年月日][終了年月日][備考]" _
                            & "|単価表[コード]B0K31000-R08013-00[名称]反転・引込工[単位][開始年月日][終了年月日][備考]" _
                            & "|単価表[コード]B0K31000-R08014-00[名称]硬化・形成工 [単位][開始年月日][終了年月日][備考]" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' The help text of the direct-matching entry says that in condition-auto mode with
                ' する or する_継続, only the tables listed here are posted.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件自動のとき自動計上する単価表" _
                        , .名称 = "条件自動のとき自動計上する単価表の一覧" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][発注者コード][名称][単位][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "積条件自動のとき自動計上する単価表のコードを指定します。発注者コード、名称、単位は備考扱いです。" & vbCrLf _
                            & vbCrLf _
                            & "登録例：単価表[コード]B0K00241-821210-00[発注者コード][名称]区画線設置 [単位][開始年月日][終了年月日][備考]" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' The largest field template here, with ten bracketed fields. In [比較条件], @
                ' separates terms and a space separates clauses. With and=あ@い not=う, a name, spec
                ' or condition containing both あ and い is a target, but text that also contains う
                ' is excluded. [特殊な処理] takes keywords such as 明細は自動計上しない.
                .Add(New SetteiTemplate With {
                        .名称_ID = "積上単価表の条件突合せ自動計上する単価表と指定条件の一覧" _
                        , .名称 = "積上単価表の条件突合せ自動計上する単価表と指定条件の一覧" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][名称][単位][算定数量][比較条件][指定条件][特殊な処理][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "積上単価表で、名称・規格・単位から対象の単価表を特定して計上する単価表と、指定条件の一覧、および適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。" & vbCrLf _
                            & "比較条件の書式： And=あ@い            説明：名称、規格、条件のいずれかに、[あ]と[い]両方があるとき対象" & vbCrLf _
                            & "比較条件の書式： or=あ@い             説明：名称、規格、条件のいずれかに、[あ]又は[い]両方があるとき対象" & vbCrLf _
                            & "比較条件の書式： not=あ@い            説明：名称、規格、条件のいずれかに、[あ]と[い]両方がないとき対象" & vbCrLf _
                            & "比較条件の書式： and=あ@い not=う     説明：名称、規格、条件のいずれかに、[あ]と[い]両方があって[う]がないとき対象[and]条件と[not]条件の間に空白スペースを入れる" & vbCrLf _
                            & "比較条件の書式： 条件1and=あ　条件and=あ　[条件1and=]としたときは、発注図書の1つ目の条件のみチェックします。名称規格はチェックしません。[条件and=]としたときは発注図書の条件全体をチェックします。[条件1not=][条件not=]も使用できます　" & vbCrLf _
                            & "単位及び算定数量に表記の揺れがあるとき： 台@回　1　説明：@で、揺れの単位を区切ります。" & vbCrLf _
                            & "「指定条件」列には発注図書に有って、マスターにない条件の指定を行います。例　広島県B0K00231-812220-00" & vbTab & "標識板撤去 m2 で「J01=案内標識版」の指定をしたいとき　案内標識版　と記入。　複数項目を指定したいときは、空白で区切ります。" & vbCrLf _
                            & "「特殊な処理」列には、この単価表が絞り込まれたときに行う特殊な処理に対応したキーワードを登録します。" & vbCrLf _
                            & " 明細は自動計上しない：No29275自動計上に失敗したときその明細の自動計上は行わない。（施工Pは通常この処理なので結果適用は積み上げ単価表のみになります）" & vbCrLf _
                            & " 　　今後、特殊な処理が新たに必要になった時、対応するキーワードを決めてここに登録します。" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Lists the condition titles that require exact matching. Blank start and end
                ' dates make a row valid for every period.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件付合完全一致判定条件タイトル指定機能" _
                        , .名称 = "条件付合完全一致判定条件タイトル指定" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[条件タイトル][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "条件付合完全一致判定をする条件タイトルを条件タイトル列に登録します。" & vbCrLf _
                            & "適用期間を指定するときは適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Lets condition-less 施工P and stacked tables be posted. Matching uses [コード] only,
                ' and the code itself is resolved through the 条件突合せ list above.
                .Add(New SetteiTemplate With {
                        .名称_ID = "条件なしでも自動計上する単価表の一覧" _
                        , .名称 = "条件なしでも自動計上する単価表の一覧" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][名称][単位][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "施工P、積上単価表で、条件なし単価表の内、自動計上対象にする単価表の一覧を登録します。" _
                        & "及び適用開始・終了年月日を登録します。空白の時は、すべての期間で有効となります。" & vbCrLf _
                        & "※判定は、コード列で行います。[名称][単位]は備考の扱いです。コードの特定は、「積上単価表の条件突合せ自動計上する単価表と指定条件の一覧」で特定します。" & vbCrLf _
                        & "施工Pについては施工Pや市場単価、標準単価などのコードの特定はプログラムに書き込まれた情報も使用します。" & vbCrLf _
                        & "※広島県などの様に発注図書に単価表の明細がある場合はこの指定は不要です。明細のありの時は自動計上対象と判定します。" _
                        , .分類１ = "自動積上機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' The field template has separate master and order-document columns for name, spec
                ' and unit, so differing spellings can be paired. The help text says blank fields
                ' are skipped and a row holding only a code matches by code.
                .Add(New SetteiTemplate With {
                        .名称_ID = "名称規格単位一致で自動計上する機能" _
                        , .名称 = "名称規格単位一致で自動計上" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "コード[コード_マスタ][名称_マスタ][規格_マスタ][単位_マスタ][名称_発注図書][規格_発注図書][単位_発注図書][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "通常の検索結果に対して名称_マスタ・規格_マスタ・単位_マスタの一致で自動計上する単価表や基礎単価を指定します。" & vbCrLf _
                            & "マスタの登録と発注図書の表記が違うときは、名称_発注図書、規格_発注図書、単位_発注図書に発注図書の表記と合わせて記入してください。" & vbCrLf _
                            & "通常は、確実な処理のためマスタ及び発注図書の名称、規格、単位項目すべてを記入してください。空白にした項目はチェックしません。コードで指定する場合は、コード項目のみ登録してください。" & vbCrLf _
                            & "※マスター名称、規格、単位にに発注者名称、規格、単位が被せてあるときは被せてある名称などを指定してください。" & vbCrLf _
                            & "開始年月日及び終了年月日が空白の時は、すべての期間で有効となります。" & vbCrLf _
                            & "例：コード[コード_マスタ]D090010210980000000000[名称_マスタ]環境庁告示第46号溶出試験[規格_マスタ]六価ｸﾛﾑ溶出試験費 試験方法1[単位_マスタ]検体[名称_発注図書]環境庁告示第46号溶出試験[規格_発注図書]六価ｸﾛﾑ溶出試験費 試験方法1[単位_発注図書]試料[開始年月日][終了年月日][備考] " _
                        , .分類１ = "自動標準置換機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Rows here hide unit-price tables or basic unit prices from the replacement
                ' candidate list. Blank fields are not checked.
                .Add(New SetteiTemplate With {
                        .名称_ID = "置換候補一覧表示除外コード等" _
                        , .名称 = "置換候補一覧表示除外コード等" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[コード][名称][規格][単位][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "置換候補一覧に表示しない単価表や基礎単価を指定します。空白にした項目はチェックしません。コードで指定する場合は、コード項目のみ登録してください。開始年月日及び終了年月日が空白の時は、すべての期間で有効となります。" & vbCrLf _
                            & "例　コード：B0K00001-210080-00　名称:基面整正 開始年月日:2016/09/04　 " _
                        , .分類１ = "自動標準置換機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Resolves same-named tables inside one 施工パッケージ by comparing the [キーワード] field
                ' with the conditions in the order document. The help text says each code-prefix
                ' variant needs its own row.
                .Add(New SetteiTemplate With {
                        .名称_ID = "施工P同名判定" _
                        , .名称 = "施工P同名判定" _
                        , .設定Type = "ParameterStringBuilder" _
                        , .設定値Item = "" _
                        , .初期値 = "単価表[名称][キーワード][コード][開始年月日][終了年月日][備考]" _
                        , .初期値Data = "" _
                        , .説明 = "自動計上で、発注図書の明細の施工パッケージ名称から引き当てるとき、対象の施工パッケージに複数の同名の単価表があるとき、発注図書にある条件データ情報を使って判定します。" & vbCrLf _
                            & "B3K0　B3K1　などは、別々に登録が必要です。" & vbCrLf _
                            & "適用開始・終了年月日は任意の項目です。空白の時は、すべての期間で有効となります。" _
                        , .分類１ = "自動標準置換機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Four choices. The help text says that under 有効にする_名称規格単位の完全一致, a basic unit
                ' price scoring 3000 is posted on a code match or on an exact name, spec and unit
                ' match, while one scoring 2999 is posted on a code match only.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動計上する機能" _
                        , .名称 = "自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動計上する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする[item]有効にする_名称規格単位の完全一致" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動動計上します。" & vbCrLf _
                        & "自動計上実行時に判定します。" & vbCrLf _
                        & "※「有効にする_名称規格単位の完全一致」の指定で基礎単価かつポイントが3000以上のときは、コード一致に加え、名称・規格・単位が完全一致の時も自動計上する" _
                        , .分類１ = "自動標準置換機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' The only entry under 補正自動設定. It has two choices and defaults to 有効にしない.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上開始時に補正の初期値を指定機能使用フラグ" _
                        , .名称 = "自動計上開始時に補正の初期値を指定機能の使用" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "有効にしない[item]有効にする" _
                        , .初期値 = "有効にしない" _
                        , .説明 = "設計書明細自動計上開始時のウインドウに、補正初期値の確認及び指定機能を表示するかどうかの指定。小型車割増が発注図書に確実に指定されていなかったり、指定されていても小型車割増の指定が有るときのみの時に使用する。" _
                        , .分類１ = "補正自動設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' 初期値 is empty, but 初期値Data is 0, the same Data value the checkbox entries use.
                ' The last choice starts posting without the confirmation dialog that 有効にする shows.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込後自動計上するフラグ" _
                        , .名称 = "自動読込後に自動計上を開始する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "有効にしない[item]有効にする[item]自動読込と自動計上の連続実行ボタンを表示[item]自動読込後連続して自動計上を開始する" _
                        , .初期値 = "" _
                        , .初期値Data = "0" _
                        , .説明 = "有効にする                              :自動読込が完了した後に自動的に自動計上を開始するかどうか確認するダイアログを表示します。" & vbCrLf _
                        & "自動読込と自動計上の連続実行ボタンを表示:自動読み込みに続けて、自動計上を実行するモードのボタンを表示します。自動計上は、「自動積上」「条件自動」いずれかのボタンが表示されているときのみ有効になります。" & vbCrLf _
                        & "自動読込後連続して自動計上を開始する    :(IH版)自動読込完了後確認用のダイアログを表示せずに連続して自動計上を開始します。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' This entry and the next are the only ones at level 3. It applies the
                ' management-cost classes read from the order document to direct-works rows.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込処分費他有効フラグ" _
                        , .名称 = "自動読込した処分費他等の設定を設計書に反映する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "設計書自動読込において、発注図書の明細の管理費区分などを読込した場合、直工の明細のプロパティの明細ユーザー集計区分や集計対象の共通仮設費・現場管理費・一般管理費へ設定を反映します。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル3
                    })

                ' Companion to the entry above for sub-total markers such as [1] or Σ[1]*0.10 in
                ' the order document.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込被集計有効フラグ" _
                        , .名称 = "自動読込した被集計の設定を設計書に反映する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "設計書自動読込において、発注図書の明細に[1]やΣ[1]*0.10のように記述されている諸雑費等の被集計処理を反映します。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル3
                    })

                ' Controls whether the breakdown-level screen opens during auto-load of a new
                ' document. It is set to level 11.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込内訳レベル設定表示フラグ" _
                        , .名称 = "自動読込時に内訳置換レベル設定画面を表示する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "設計書自動読込（新規作成時の自動読込）において、内訳レベル設定画面を表示するかどうかを設定します。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' Three-way behaviour per the help text: 有効にする hides the checkbox and replaces,
                ' 有効にしない hides it and skips replacement, and leaving it unset shows the checkbox
                ' and follows its state.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込で標準変換する" _
                        , .名称 = "自動読込で標準変換する" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "自動読込で「読み込み時に、明細行を標準データに置換しない」のチェックボックスの表示切り替えをし、チェックボックスの設定に関係なく標準置換をするかどうかを設定します。" & vbCrLf _
                        & "　有効にする　　                  ⇒　チェックボックスを非表示にし、自動読込で標準置換する。" & vbCrLf _
                        & "　有効にしない　                  ⇒　チェックボックスを非表示にし、自動読込で標準置換しない。" & vbCrLf _
                        & "　未設定　　　　                  ⇒　チェックボックスを表示します。チェックボックスの設定に従います。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル10
                    })


                ' Speeds up auto-load by matching on code. The _コードないときは標準変換しない choice skips
                ' conversion for rows without a code instead of falling back to name and spec.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動読込の標準変換で発注図書の明細にコードがあればコードのみで引き当てする" _
                        , .名称 = "自動読込の標準変換で発注図書の明細にコードがあればコードのみで引き当てする" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にしない[item]有効にする[item]有効にする_コードないときは標準変換しない" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "自動読込の標準変換で発注図書の明細にコードがあればコードのみで引き当て" & vbCrLf _
                           & "無ければ、名称・規格で一致させ、読み込みを高速化する。" & vbCrLf _
                           & "有効にする_コードないときは標準変換しない:「有効にする」と異なり、発注図書にコードがないときは、標準変換しません。" _
                        , .分類１ = "自動読込機能" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル11
                    })

                ' Free-text setting. The help text says each function is written as [機能] followed
                ' by keywords joined with |, and functions are separated by the literal marker
                ' [改行], for example [指定の単位は計上しない]式[改行].
                .Add(New SetteiTemplate With {
                        .名称_ID = "金入データベースからの自動計上その他条件" _
                        , .名称 = "金入データベースからの自動計上その他条件" _
                        , .設定Type = "text" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "金入データベースからの自動計上する際のその他の条件を指定します。指定方法は[機能]に続けてキーワードを登録します。[機能]のみでキーワードのない場合もあります。機能と機能の区切りは[改行]を入れます。" & vbCrLf _
                            & "例　[規格が空白でも計上]管明示工|表層[改行][指定の単位は計上しない]式[改行]" & vbCrLf _
                            & "規格が空白でも計上:通常は、規格空白の時は計上しませんが、指定されたキーワードの名称の場合は計上します。" & vbCrLf _
                            & "指定の単位は計上しない：名称規格が完全一致した場合でも、指定された単位の場合は計上しません。" & vbCrLf _
                            & "指定のキーワードを含む時は計上しない：名称規格が完全一致した場合でも、指定された単位の場合は計上しません。" & vbCrLf _
                            & "※計上には、下位の階層がある場合には、下位の階層の全ての情報の照合も行います。その上で一致した場合に計上します。" _
                        , .分類１ = "金入設計書使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })


                ' Six choices that pick which kinds are posted from the priced-document database:
                ' tables, basic unit prices, or tables with conditions. The default is 有効にしない.
                .Add(New SetteiTemplate With {
                        .名称_ID = "金入データベースからの自動計上" _
                        , .名称 = "金入データベースからの自動計上" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "有効にしない[item]単価表_基礎単価[item]単価表[item]単価表条件付_基礎単価[item]単価表条件付[item]基礎単価" _
                        , .初期値 = "有効にしない" _
                        , .初期値Data = "" _
                        , .説明 = "金入データベースからの自動計上するかどうかを選択します。「単価表条件付」の時は、名称規格単位が完全一致の時、金入DBから、単価表を条件付きで読込みます。" & vbCrLf _
                        & "施工パッケージは、条件の突合せ計上による自動計上で、金入データベースから参照はしません。" _
                        , .分類１ = "金入設計書使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })

                ' Free text listing names that are excluded from that posting, separated by | as
                ' the example in 説明 shows.
                .Add(New SetteiTemplate With {
                        .名称_ID = "金入データベースからの自動計上除外名称" _
                        , .名称 = "金入データベースからの自動計上除外名称" _
                        , .設定Type = "text" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "金入データベースからの自動計上から除外する名称を指定します。" & vbCrLf _
                            & "例　交通誘導員|残土処分|基面整正|生コン人力打設|コンクリート工(人力打設)|処分費|暗渠排水管|目地板|止水板" _
                        , .分類１ = "金入設計書使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル2
                    })


                ' The test heading differs from the other headings: it uses 設計初心者以上 instead of 誰でも
                ' and carries 設定レベル1.
                .Add(New SetteiTemplate With {
                        .名称_ID = "テスト機能使用設定" _
                        , .名称 = "テスト機能使用設定" _
                        , .設定Type = "group" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .説明 = "自動テストに関するテストモードでの設定をします。" _
                        , .分類１ = "テスト機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル1
                    })

                ' Only two choices, at level 1 like the rest of the test group.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上テストモード" _
                        , .名称 = "自動計上テストモード" _
                        , .設定Type = "combobox" _
                        , .設定値Item = "設定しない[item]有効にする" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "自動読込をテストモードで実行するかどうかを指定する" _
                        , .分類１ = "テスト機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル1
                    })

                ' Free-text CSV path. The help text says a fixed path is used when it is left
                ' blank.
                .Add(New SetteiTemplate With {
                        .名称_ID = "自動計上テストCSVパス" _
                        , .名称 = "自動計上テストCSVパス" _
                        , .設定Type = "text" _
                        , .設定値Item = "" _
                        , .初期値 = "" _
                        , .初期値Data = "" _
                        , .説明 = "自動読込をテストモード時に経費区分等を確定する為のcsvファイルのパスを指定する。指定がない場合は固定のパスで行う。" _
                        , .分類１ = "テスト機能使用設定" _
                        , .表示区分 = Row_SetteiBase_表示モード.設計初心者以上 _
                        , .設定レベル = Row_SetteiBase_設定レベル.設定レベル1
                    })

            End With
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, so the
            ' caller of this function sees the failure unchanged.
            Throw
        End Try


        ' Reached only after every Add above has succeeded; a failure leaves through the Catch
        ' instead.
        Return r
    End Function

End Class
