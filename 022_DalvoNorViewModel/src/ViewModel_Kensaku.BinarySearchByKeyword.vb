' Runs a keyword code search over a list of search targets and turns the hits into display
' records. Before searching, it may reload the base-price detail list, which happens when the
' hierarchy name read from the parameter-center settings differs from the last one stored in
' Global_Variable. The hits are then narrowed by the configured hierarchy priority and copied into
' new 検索対象 records, with 名称 looked up from skData. When there is more than one hit, duplicates by
' A010 are also removed unless a parameter-center flag says otherwise. Shared state lives in
' Global_Variable and in Application.Current.Properties under "T116_基礎単価_明細" and "variable". Every
' method catches its own exceptions, writes the message to myEventlog and myFilelog, and returns a
' fallback value instead of throwing.
Imports System.Windows
Imports FenleTra
Imports DalvoNor.Model

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' Runs the whole search pipeline: optional reload, then コード検索_二分探索, then 絞込_指定階層, then
    ''' projection into display records, then optional de-duplication. bln完全一致 is only forwarded to
    ''' the code search. The caller's list variable is never replaced, because lst検索対象 is taken
    ''' ByVal. A reload therefore changes only this method's own reference, and that reference is
    ''' what the search below uses.
    ''' </summary>
    Public Function 二分探索による検索(ByVal strKyeWord As String,
                                   ByVal lst検索対象 As List(Of Model.検索対象),
                                   ByVal dic設定 As Dictionary(Of String, Object),
                                   ByVal dic階層All As Dictionary(Of Integer, String),
                                   ByVal rec検索キーワード As Model.Row_Select_検索キーワード,
                                   Optional bln完全一致 As Boolean = True
                                  ) As List(Of Model.検索対象)

        ' This starts as an empty list so the Catch block has something to return. If the code
        ' search itself throws, the caller gets an empty list rather than Nothing.
        Dim lst新検索結果 As New List(Of Model.検索対象)
        Try
            '###2054 直接入力時に再度読み込む対象がある時に再度読み込むプログラムへ変更する。
            HK追加データ再読込(lst検索対象, rec検索キーワード)

            ' lst検索対象 may already point at the reloaded T116 list at this point, because
            ' HK追加データ再読込 takes it ByRef. The reload must therefore run first.
            lst新検索結果 = Me.コード検索_二分探索(strKyeWord, lst検索対象, rec検索キーワード, bln完全一致)
            Dim dic階層優先順 As Dictionary(Of String, Integer)
            ' The hierarchy priority map is derived from the same dic設定 that is passed to the
            ' filter on the next line.
            dic階層優先順 = 絞込_指定階層_取得(dic設定)
            ' The filter receives a freshly created keyword record rather than rec検索キーワード, so none
            ' of the caller's keyword settings reach this step.
            lst新検索結果 = 絞込_指定階層(lst新検索結果, dic設定, dic階層優先順, dic階層All, New Model.Row_Select_検索キーワード)

            Dim lst検索結果表示用 As New List(Of Model.検索対象)

            ' Each hit is copied into a new record, so the display list never shares record
            ' instances with the search target list.
            For Each rec検索対象 In lst新検索結果
                Dim rec検索結果表示用 As New Model.検索対象
                rec検索結果表示用.A010 = rec検索対象.A010
                rec検索結果表示用.D000 = rec検索対象.D000
                rec検索結果表示用.D001 = rec検索対象.D001
                rec検索結果表示用.L000 = rec検索対象.L000
                rec検索結果表示用.L001 = rec検索対象.L001
                rec検索結果表示用.L002 = rec検索対象.L002
                rec検索結果表示用.M900 = rec検索対象.M900
                rec検索結果表示用.pdfコード = rec検索対象.pdfコード
                ' T110_M900 is filled from the source's A010 rather than from any T110_M900 value
                ' on the source.
                rec検索結果表示用.T110_M900 = rec検索対象.A010
                rec検索結果表示用.ポイント = rec検索対象.ポイント
                rec検索結果表示用.予備2 = rec検索対象.予備2
                rec検索結果表示用.単位 = rec検索対象.単位
                ' 名称 is not copied from the hit. It is looked up again through skData.PrmGet using
                ' the hit's M900 and the item name "名称_規格".
                rec検索結果表示用.名称 = skData.PrmGet(rec検索対象.M900, "名称_規格") '20201207
                lst検索結果表示用.Add(rec検索結果表示用)
            Next

            ' De-duplication is considered only when there are at least two display records,
            ' because zero or one record cannot contain duplicates. The parameter-center
            ' dictionary is only fetched in this case.
            If lst検索結果表示用.Count > 1 Then
                '######################################################################
                'HK新
                Dim dic As New Dictionary(Of String, Object)
                ' This may fall back to the built-in settings text and show a message box when no
                ' parameter center is held in memory. The built-in text contains no
                ' HKコード検索結果を複数返す機能フラグ entry.
                Me.dicパラメータセンタ設定_get(dic)
                ' The key has the form section[,]entry, matching the [区分1]/[区分2] layout used in
                ' dicパラメータセンタ設定_get. "" is passed as the third argument.
                Dim strMulti As String = skDic.valueGet2(dic, "検索機能設定[,]HKコード検索結果を複数返す機能フラグ", "")
                ' Multiple hits with the same A010 are kept only when the trimmed flag value is
                ' exactly "有効にする". Any other value, including an empty one, leads to
                ' de-duplication.
                If strMulti.Trim() <> "有効にする" Then
                    Dim dic_M900 As New Dictionary(Of String, String)
                    Dim lst新検索対象 As New List(Of Model.検索対象)
                    ' The first record for each A010 wins and order is preserved. For example,
                    ' hits with A010 values P, P, Q, P become P, Q, where P is the first of the
                    ' three P records.
                    For Each rec新検索対象 In lst検索結果表示用
                        If dic_M900.ContainsKey(rec新検索対象.A010) = False Then
                            dic_M900.Add(rec新検索対象.A010, "")
                            lst新検索対象.Add(rec新検索対象)
                        End If
                    Next
                    ' The de-duplicated list replaces the display list. Only the kept records
                    ' reach the caller.
                    lst検索結果表示用 = lst新検索対象
                    '##########################################################################
                End If
            End If

            '##########################################################################
            Return lst検索結果表示用

        Catch ex As Exception
            ' Errors are logged as warnings with event ID 1, both to the event log and to the file
            ' log.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1) '####7
            ' The value returned here is whatever lst新検索結果 held when the exception occurred.
            ' Depending on where it happened, that is the empty initial list, the raw search hits
            ' or the hierarchy-filtered hits, never the display copies built from them.
            Return lst新検索結果
        End Try

    End Function


    ''' <summary>
    ''' Reloads the base-price detail list into lst検索対象 (ByRef) when the hierarchy name setting has
    ''' changed since the last reload. It returns True when the check completes, False on an
    ''' exception, and also False for non-"D" keyword records.
    ''' </summary>
    Public Function HK追加データ再読込(ByRef lst検索対象 As List(Of Model.検索対象),
                                ByVal rec検索キーワード As Model.Row_Select_検索キーワード) As Boolean
        Try
            ' Exit Try jumps past the Return True to the end of the function. Any マスター区分 other
            ' than "D" therefore returns the Boolean default False without touching the list.
            If rec検索キーワード.マスター区分 <> "D" Then Exit Try '###2725？
            Dim dic As New Dictionary(Of String, Object)
            '####2037--->
            If IsNothing(Global_Variable) = False Then
                ' Without parameter-center settings in memory no hierarchy name can be read, so
                ' the list is left as it is and True is returned.
                If Global_Variable.dicパラメータセンタ_優先順.Count > 0 Then
                    dic = Global_Variable.dicパラメータセンタ_優先順

                    ' The county price hierarchy priority is read from the 基礎単価機能設定 section, with
                    ' "" passed as the third argument.
                    Dim str階層名優先順 As String = skDic.valueGet2(dic, "基礎単価機能設定[,]県単価階層優先順", "")
                    Dim arrCondition_new As String()
                    Dim str新階層名 As String = ""
                    ' The "|"-separated priority entries are passed to
                    ' skData.ParameterCenter_PrmGet. Only the first element of the returned array
                    ' is used below.
                    arrCondition_new = skData.ParameterCenter_PrmGet(Split(str階層名優先順, "|"))
                    If IsNothing(arrCondition_new) = False Then
                        ' Without a first element that has text, no hierarchy name can be derived,
                        ' so no reload happens.
                        If String.IsNullOrWhiteSpace(arrCondition_new(0)) = False Then '###2646
                            '####3092--->
                            If IsNothing(arrCondition_new) = False Then
                                If String.IsNullOrWhiteSpace(arrCondition_new(0)) = False Then
                                    ' The first element is treated as CRLF-separated lines of
                                    ' tab-separated fields. The loop stops at the first line whose
                                    ' first field is "階層" and that has a second field, and takes
                                    ' that second field as the new name. For example, the line
                                    ' "階層<TAB>X" gives X. If no such line exists, the name stays
                                    ' empty and the comparison below still runs with it.
                                    For Each str行 In Split(arrCondition_new(0), vbCrLf)
                                        If Split(str行, vbTab)(0) = "階層" Then
                                            ' A "階層" line with no tab has only one field, so it is
                                            ' skipped rather than indexed past its end.
                                            If Split(str行, vbTab).Count > 1 Then
                                                str新階層名 = Split(str行, vbTab)(1)
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                            '<----

                            If str新階層名 <> Global_Variable.str発注者階層名_old Then '###2646
                                ' This runs only when the derived name differs from the one stored
                                ' at the last reload. The list is taken from the application-wide
                                ' property "T116_基礎単価_明細". TryCast yields Nothing if that entry is
                                ' absent or of another type.
                                lst検索対象 = TryCast(System.Windows.Application.Current.Properties("T116_基礎単価_明細"), List(Of Model.検索対象))
                                ' The stored T116 record count is handed to the loader together
                                ' with the list.
                                Dim int件数 As Integer = Global_Variable.int基礎単価T116件数

                                Dim rec検索キーワード_TEMP As New Model.Row_Select_検索キーワード
                                rec検索キーワード_TEMP.マスター区分 = "D"
                                ' A temporary keyword record with マスター区分 "D" drives the loader, so
                                ' the caller's keyword record is not altered. The same list
                                ' reference that was just assigned to lst検索対象 is passed in.
                                Me.テキストファイル_To_KensakuTaisyoMeisai_Model_追加(rec検索キーワード_TEMP, lst検索対象, int件数) '###2724

                                ' The new name is stored only after the load call returns. A later
                                ' call with the same name therefore skips the reload. If the
                                ' loader throws, the old name stays and the next call tries again.
                                Global_Variable.str発注者階層名_old = str新階層名 '###2646
                                ' ArrayList_基礎単価 is emptied, when it exists, only on the path
                                ' where the hierarchy name changed.
                                If IsNothing(Global_Variable.ArrayList_基礎単価) = False Then Global_Variable.ArrayList_基礎単価.Clear()
                            End If
                        End If
                    End If
                    '####2037<---
                End If
            End If '####2037<---

            ' This is reached both after a reload and when no reload was needed.
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1) '####7
            ' False signals that an exception was logged. Whatever lst検索対象 held at that moment
            ' stays with the caller.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Places the parameter-center settings dictionary into the ByRef argument. Any dictionary the
    ''' caller passed in is replaced by the reference held in Global_Variable. When that is missing
    ''' or empty, built-in settings text is used instead.
    ''' </summary>
    Public Function dicパラメータセンタ設定_get(ByRef dicパラメータセンタ設定 As Dictionary(Of String, Object)) As Boolean
        Try
            ' The Global_Variable instance is read from Application.Current.Properties("variable")
            ' here, not from the Global_Variable member that HK追加データ再読込 uses. A missing entry
            ' leads to the Catch block, which shows and logs the error and returns False.
            Dim variable1 As Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Model.Global_Variable)
            ' The caller receives the same dictionary reference that Global_Variable holds, not a
            ' copy built here.
            dicパラメータセンタ設定 = variable1.dicパラメータセンタ_優先順
            ' The fallback runs both when the held dictionary is Nothing and when it has no
            ' entries.
            If IsNothing(dicパラメータセンタ設定) OrElse dicパラメータセンタ設定.Count = 0 Then
                '2022/02/19　タスクNo17774　メモリー上にパラメータセンタが記録されていないときの動作を修正しました。
                MessageBox.Show("パラメータセンタ　自力")
                '###6095 環境設定　ネットワーク上のパラメータセンタの読込処理を実行し
                '　パラメータセンタが読み込めない環境でパラメータセンタを読み込まないよう都度処理が入るため、これを廃止する。
                '　あわせて、ローカルにパラメータセンタがない場合についても対処する
                Dim str設定 As String = ""
                ' The built-in settings are serialized text. "[区分1]name[,1][Dic]" opens a section,
                ' and "[区分2]name[,2]value" adds an entry to the current section. Within a value,
                ' "|" separates records and bracketed labels such as [幅] or [開始年月日] name the
                ' fields. For example, the 検索機能設定 section holds 直工のコード入力に新検索エンジンを使用する with the
                ' value 有効にする. This text also holds the 県単価階層優先順 entry under 基礎単価機能設定, which has
                ' the same key as the one HK追加データ再読込 reads.
                str設定 = "[区分1]直工機能設定[,1][Dic]" &
                                            "[区分2]製品種類設定[,2]" &
                                            "[区分2]初期表示形式[,2]内訳形式[区分2]" &
                                            "内訳表表示形式[,2]" &
                                            "[区分2]自動計上メニューの切替機能[,2]条件自動" &
                                            "[区分2]端数処理の簡易設定機能[,2]有効にする" &
                                            "[区分2]Excelコピー貼り付け機能[,2]" &
                                            "[区分2]数量0の明細確定時に背景色を取る[,2]有効にする" &
                                            "[区分2]明細ダブルクリック時の置換候補画面表示対象の明細種類[,2]" &
                                            "[区分2]置換候補選択画面を必ず表示する機能[,2]有効にしない(「付替コード_編集」が有る時は有効)" &
                                            "[区分2]詳細に入る条件[,2]備考[演算子]LIKE[値]'SHK*'[接続詞]OR|備考[演算子]LIKE[値]'V*'" &
                                            "[区分2]初期カーソル行[,2]" &
                                            "[区分2]階層形式_表題_列設定[,2]付替ｺｰﾄﾞ_編集[幅]1500[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]階層形式_明細_列設定[,2]単価率[タイトル]単価補正係数[幅]1200[表示する]True|単価率後[タイトル]単価[幅]1500[表示する]True|単価[タイトル]補正前単価[幅]0[表示する]True|付替ｺｰﾄﾞ_編集[幅]1000[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]内訳表_表題_列設定[,2]付替ｺｰﾄﾞ_編集[幅]1500[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]内訳表_明細_列設定[,2]単価率[タイトル]単価補正係数[幅]1200[表示する]True|単価率後[タイトル]単価[幅]1500[表示する]True|単価[タイトル]補正前単価[幅]0[表示する]True|付替ｺｰﾄﾞ_編集[幅]1000[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]標準単価表_表題_列設定[,2]付替ｺｰﾄﾞ_編集[幅]1500[表示する]True" &
                                            "[区分2]標準単価表_明細_列設定[,2]" &
                                            "[区分2]特別単価表_表題_列設定[,2]付替ｺｰﾄﾞ_編集[幅]1500[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]特別単価表_明細_列設定[,2]単価率[タイトル]単価補正係数[幅]1200[表示する]True|単価率後[タイトル]単価[幅]1500[表示する]True|単価[タイトル]補正前単価[幅]0[表示する]True|付替ｺｰﾄﾞ_編集[幅]1000[表示する]True|明細種類[幅]1000[表示する]True" &
                                            "[区分2]置換候補選択_列設定[,2]ポイント[幅]0[表示する]False|ﾀｲﾌﾟ[幅]0[表示する]False|工種[幅]2000[表示する]True|歩掛年度[幅]0[表示する]False|単価世代[幅]0[表示する]False|工事名[幅]3000[表示する]True|単価適用日[幅]1300[表示する]True" &
                                            "[区分2]設計書明細検索_列設定[,2]区分_[幅]0[表示する]True|ｺｰﾄﾞ[幅]0[表示する]True|明細種類[幅]80[表示する]True" &
                                            "[区分2]設計書自動読み込み後、自動でコピー・リンク先の指定を確認する機能[,2]" &
                                            "[区分2]全ての子明細が確定後、自動でコピー・リンク先の指定を確認する機能[,2]有効にする" &
                                            "[区分2]リンク検索項目指定[,2]" &
                                            "[区分2]自動リンク機能[,2]有効にする" &
                                            "[区分2]標準単価表リンク解除機能[,2]有効にする" &
                                            "[区分2]リンク先明細指定機能[,2]有効にする" &
                                            "[区分2]リンク明細確認・解除機能[,2]有効にする" &
                                            "[区分2]コピー貼付時リンク機能[,2]有効にする" &
                                            "[区分2]選択クリア時リンク機能[,2]有効にする" &
                                            "[区分2]明細種類機能[,2]有効にする" &
                                            "[区分2]明細種類リスト[,2]1:費目[カンマ]2:工種[カンマ]3:種別[カンマ]4:細別[カンマ]5:内訳書" &
                                            "[区分2]明細区分毎_明細種類_初期値[,2]特別単価表:代価表" &
                                            "[区分2]「集計行(代価表等)」を開始する明細種類[,2]代価表" &
                                            "[区分2]リンク対象を開始する明細種類[,2]代価表[カンマ]未設定" &
                                            "[区分2]子明細に同じ明細種類を設定できる明細種類[,2]" &
                                            "[区分2]経費の積上明細の明細種類[,2]細目" &
                                            "[区分2]内訳表表示形式で下位レベル表示する明細種類[,2]" &
                                            "[区分2]複数コード・名称の表示に新検索機能を利用する機能[,2]有効にする" &
                                            "[区分2]PDF表示にAcrobatReaderを使用する[,2]0" &
                                            "[区分2]単価計算式が設定されている明細への専用単価の適用[,2]明細単価、数値のみ" &
                                            "[区分2]数量小計[,2]" &
                                            "[区分2]単価小計[,2]" &
                                            "[区分2]金額小計[,2]" &
                                            "[区分2]材料小計[,2]" &
                                            "[区分2]労務小計[,2]" &
                                            "[区分2]明細ユーザー集計区分率掛け[,2]" &
                                            "[区分2]明細ユーザー集計区分_率掛け_規定値[,2]単価表[算出する費用]形鋼振れ止め支持[構造][種目][率]3%|単価表[算出する費用]スリーブ費[構造]鉄筋コンクリート造[種目]空気調和設備工事[率]9%|単価表[算出する費用][構造][種目]給排水衛生設備工事[率]10%|単価表[算出する費用][構造]鉄骨鉄筋コンクリート造[種目]空気調和設備工事[率]6%|単価表[算出する費用][構造][種目]給排水衛生設備工事[率]7%|単価表[算出する費用]デッキプレートの開口切断費[構造]空気調和設備工事[種目]空気調和設備工事[率]2%|単価表[算出する費用][構造][種目]給排水衛生設備工事[率]4%" &
                                            "[区分2]明細ユーザー集計区分_率掛け_植栽[,2]" &
                                            "[区分2]その他[,2]" &
                                            "[区分2]数量率機能[,2]" &
                                            "[区分2]数量補正率グループ[,2]属性1[率]0.5|属性2[率]0.4" &
                                            "[区分2]単価率機能[,2]" &
                                            "[区分2]単価補正率グループ[,2]属性1[率]0.5|属性2[率]0.4" &
                                            "[区分2]数量率・単価率は元の値を適用する[,2]" &
                                            "[区分2]複数設計書自動表示[,2]" &
                                            "[区分2]明細のグループ化条件[,2]付替コードの一致のみ" &
                                            "[区分2]再計算時に単位変更のチェックを行わない[,2]" &
                                            "[区分2]明細ユーザー集計区分リスト[,2][表示プログラム区分]" &
                                            "[区分2]フォームの外観を指定する機能[,2]" &
                                            "[区分2]ボタン・スクロールバーのデザイン[,2]" &
                                            "[区分2]ユニバーサルデザイン[,2]項目名[文字色][背景色][目印][開始年月日][終了年月日][備考]" &
                                            "[区分1]単価表機能設定[,1][Dic]" &
                                            "[区分2]その他率の初期値[,2]" &
                                            "[区分2]明細直接編集機能[,2]有効にする" &
                                            "[区分2]単価表の条件一覧から開く基礎単価の一覧で、登録単価の名称・規格で完全一致すればその標準基礎単価を一番上に表示する機能[,2]有効にする" &
                                            "[区分2]階層優先順[,2]階層[階層]横浜市[カンマ]水道工事積算基準[優先]最優先|階層[階層]横浜市[カンマ]土木工事積算基準[優先]最優先|階層[階層]横浜市[カンマ]下水道工事積算基準[優先]最優先|階層[階層]横浜市[カンマ]公園緑地工事積算基準[優先]最優先|階層[階層]横浜市[カンマ]電気通信設備工事積算基準[優先]最優先|階層[階層]横浜市[カンマ]港湾局積算基準[優先]最優先|階層[階層]横浜市[優先]最優先" &
                                            "[区分2]標準単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する[,2]1" &
                                            "[区分2]特別単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する[,2]1" &
                                            "[区分2]諸雑費を計上しない単価表[,2]単価表[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]基準補正単価年度ルール[,2]" &
                                            "[区分2]最優先基礎単価指定[,2]設定[単価表コード][基礎単価種類][ルール]" &
                                            "[区分2]単価表施工日数算出[,2]選択しない" &
                                            "[区分2]フォントサイズ[,2]条件グリッド[フォントサイズ]" &
                                            "[区分2]規格間の表示文字[,2]_" &
                                            "[区分1]基礎単価機能設定[,1][Dic]" &
                                            "[区分2]県単価階層優先順[,2]階層[階層]横浜市役所[カンマ]水道局・土木工事資材等単価表[優先]最優先|階層[階層]横浜市役所[カンマ]道路局・土木工事資材等単価表[優先]最優先|階層[階層]横浜市役所[カンマ]環境創造局・土木工事資材等単価表[優先]最優先|階層[階層]横浜市役所[カンマ]港湾局・資材単価表[優先]最優先|階層[階層]神奈川県[カンマ]土木工事資材単価表【県土整備局】[優先]最優先" &
                                            "[区分1]施工パッケージ設定[,1][Dic]" &
                                            "[区分2]発注明細による明細自動チェック及び自動置換機能使用フラグ[,2]0" &
                                            "[区分2]条件自動設定機能使用フラグ[,2]1" &
                                            "[区分2]自動積算権限優先フラグ[,2]1" &
                                            "[区分2]子単価表自動詳細機能使用フラグ[,2]0" &
                                            "[区分2]ＩＣＴ活用機能使用フラグ[,2]単価表ごとに指定" &
                                            "[区分2]条件設定チェックフラグ[,2]使用しない" &
                                            "[区分2]歩車道境界ブロック等基準単位変更フラグ[,2]1" &
                                            "[区分2]算定単位を1から1000に変換する機能使用フラグ[,2]単価表[コード][単位][開始年月日][終了年月日][備考]" &
                                            "[区分2]構成比から条件を特定する機能使用フラグ[,2]0" &
                                            "[区分2]単価一覧自動表示機能使用フラグ[,2]損料は開かない" &
                                            "[区分2]単価一覧に見積単価の表示フラグ[,2]表示する" &
                                            "[区分2]単価一覧コンボリスト県コード表示追加機能使用フラグ[,2]使用する" &
                                            "[区分2]タイヤ損耗費選択機能使用フラグ[,2]単価表[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]検索時の基礎単価階層指定機能使用フラグ[,2]横浜市役所:環境 横浜市 神奈川県 発注者親階層_横浜市" &
                                            "[区分2]支給品計算方法関する機能使用フラグ[,2]神奈川県仕様" &
                                            "[区分2]規格にキーワードを計上する機能使用フラグ[,2]" &
                                            "[区分2]材料の条件コンボリスト追加機能使用フラグ[,2]全て使用する" &
                                            "[区分2]単価一覧コンボリスト表示機能使用フラグ[,2]1" &
                                            "[区分2]条件選択名変更一覧機能使用フラグ[,2]" &
                                            "単価表[コード]B3K00011-CDW422510-00[変更前]両面c180/240×300×600[変更後]両面(C)180/240×300×600[開始年月日][終了年月日]|" &
                                            "単価表[コード]B3K00011-CDW422510-00[変更前]片面再生c180/210×300×600[変更後]片面再生(C)180/210×300×600[開始年月日][終了年月日]|" &
                                            "単価表[コード]B3K00011-CD422510-00[変更前]両面c180/240×300×600[変更後]両面(C)180/240×300×600[開始年月日][終了年月日]|" &
                                            "単価表[コード]B3K00011-CD422510-00[変更前]片面再生c180/210×300×600[変更後]片面再生(C)180/210×300×600[開始年月日][終了年月日]" &
                                            "[区分2]登録単価一覧機能使用フラグ[,2]設定しない" &
                                            "[区分2]治山労務選択機能使用フラグ[,2]単価表[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]タイヤ損耗費自動設定機能使用フラグ[,2]0" &
                                            "[区分2]夜間割増自動設定機能使用フラグ[,2]アスコン　生コン" &
                                            "[区分2]小型車割増自動設定機能使用フラグ[,2]アスコン　生コン" &
                                            "[区分2]冬季割増自動設定機能使用フラグ[,2]0" &
                                            "[区分2]山岳割増自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]生ｺﾝｸﾘｰﾄ割増自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]賃料補正自動設定機能使用フラグ[,2]1" &
                                            "[区分2]損率補正対象単価表[,2]単価表[コード][指定条件][開始年月日][終了年月日][備考]" &
                                            "[区分2]損率補正対象基礎単価コード[,2]基礎単価先頭一致[コード][分類][開始年月日][終了年月日][備考]" &
                                            "[区分2]施工量補正自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]施工量補正指定単価表大都市[,2]単価表[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]施工量補正指定単価表その他地域[,2]単価表[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]鉄筋工補正自動設定機能使用フラグ[,2]有効にする" &
                                            "[区分2]締固め密度補正自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]瀝青材散布量補正自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]賃料長期補正自動設定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]１日未満補正自動設定機能使用フラグ[,2]有効にする_条件未確定" &
                                            "[区分2]１日未満補正解除指定機能使用フラグ[,2]費用の内訳" &
                                            "[区分2]夜間割増引継フラグ[,2]0" &
                                            "[区分2]施工量補正引継フラグ[,2]引継しない" &
                                            "[区分2]施工量補正選択リスト[,2]" &
                                            "[区分2]ｱｽﾌｧﾙﾄ夜間割増初期値[,2]" &
                                            "[区分2]生ｺﾝ夜間割増初期値[,2]" &
                                            "[区分2]ｱｽﾌｧﾙﾄ小型車割増初期値[,2]" &
                                            "[区分2]生ｺﾝ小型車割増初期値[,2]" &
                                            "[区分2]砕石小型車割増初期値[,2]" &
                                            "[区分2]生ｺﾝ冬季割増初期値[,2]" &
                                            "[区分2]生ｺﾝ冬山岳増初期値[,2]" &
                                            "[区分2]施工量補正初期値[,2]1" &
                                            "[区分2]適用基準単価[,2]横浜市" &
                                            "[区分2]施工パッケージ計算ブロック端数処理[,2]小数5位止め6位四捨五入" &
                                            "[区分2]路盤材端数処理[,2]単価表[コード][開始年月日][終了年月日][設定値][備考]" &
                                            "[区分2]路盤材基準単価端数処理[,2]単価表[コード][開始年月日][終了年月日][設定値][備考]" &
                                            "[区分2]その他行等非表示機能使用フラグ[,2]1" &
                                            "[区分2]明細の参考数量算方法選択使用フラグ[,2]その他行の金額を機労材に案分しない" &
                                            "[区分2]単価表明細補正列表示[,2]0" &
                                            "[区分2]選択リストに★を表示機能使用フラグ[,2]表示する" &
                                            "[区分2]指定の基準コードの時選択リストに★を表示しない機能使用フラグ[,2]基礎単価先頭一致[コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]発注図書の明細表示機能使用フラグ[,2]使用しない" &
                                            "[区分2]明細コード列初期幅[,2]100" &
                                            "[区分2]条件リスト改行[,2]使用しない" &
                                            "[区分2]施工パッケージパラメータバージョン[,2]" &
                                            "[区分2]明細ユーザー集計区分機能使用フラグ[,2]1" &
                                            "[区分2]経費率対象設定機能使用フラグ[,2]表示しない" &
                                            "[区分2]管理費区分設定機能使用フラグ[,2]表示しない" &
                                            "[区分2]フォントサイズ変更機能使用フラグ[,2]条件コンボリスト[フォントサイズ][行の高さ][適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|条件グリッド[フォントサイズ][行の高さ][適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|発注者条件[フォントサイズ][行の高さ][適用製品区分][適用基準単価][開始年月日][終了年月日][備考]" &
                                            "[区分2]フォントサイズ選択メニューフラグ[,2]条件タブ[メニュータイプ]グリッド[適用製品区分]CT[適用基準単価][開始年月日][終了年月日][備考]|発注者条件[メニュータイプ]グリッド[適用製品区分]EH[適用基準単価][開始年月日][終了年月日][備考]|単価表_表題[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]|単価表_明細[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]|単価表_登録単価[メニュータイプ]グリッド[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]" &
                                            "[区分2]条件選択表示幅調整機能[,2]使用する" &
                                            "[区分2]採用する単価の指定機能使用フラグ[,2]" &
                                            "[区分2]被災地補正に対応する機能使用フラグ[,2]" &
                                            "[区分1]検索機能設定[,1][Dic]" &
                                            "[区分2]検索機能使用フラグ[,2]" &
                                            "[区分2]ユーザー基礎T214検索機能使用フラグ[,2]" &
                                            "[区分2]直工のコード入力に新検索エンジンを使用する[,2]有効にする" &
                                            "[区分2]標準置換に新検索エンジンを使用する[,2]有効にする" &
                                            "[区分2]置換え候補に新検索を利用する[,2]" &
                                            "[区分2]旧置換え候補に新検索エンジンを使用する[,2]有効にする" &
                                            "[区分2]置換え候補で明細区分別にタブを分けて表示する[,2]有効にする" &
                                            "[区分2]旧置換え候補の完全一致機能を使用する[,2]有効にする" &
                                            "[区分2]旧置換え候補で1回以上選択した明細のポイントを上げる[,2]1" &
                                            "[区分2]単価コードに優先順の一番上のみを採用する[,2]" &
                                            "[区分2]全設計書からの過去データ検索機能[,2]有効にする" &
                                            "[区分2]検索時の県単価階層名[,2]" &
                                            "[区分2]検索時の基本単価階層区分[,2]" &
                                            "[区分2]置換候補画面を処分場モードで開く機能を使用する[,2]キーワード[キーワード][開始年月日][終了年月日][備考]" &
                                            "[区分2]置換候補画面を処分場モードで開くコンボリストの一覧を使用する[,2]キーワード[キーワード][開始年月日][終了年月日][備考]" &
                                            "[区分2]条件構成検索機能を使用する[,2]単価表名[単価表名][開始年月日][終了年月日][備考]" &
                                            "[区分2]規格の文字の有無でPoint加算する機能を使用する[,2]ポイント加算[区分][キーワード][有無][加算ポイント][除外キーワード][開始年月日][終了年月日][備考]" &
                                            "[区分2]基本単価階層区分毎の階層名リスト[,2]土木[階層] (00~09)共通[[セミコロン]](10~19)土木[項目]上水[階層](00~09)共通[[セミコロン]](10~19)土木[[セミコロン]](50~59)機械･配管[[セミコロン]](90~98)工事費" &
                                            "[区分2]金入り設計書検索_レベル2名称[,2]" &
                                            "[区分2]金入り設計書検索_レベル3名称[,2]" &
                                            "[区分2]検索結果を名称規格一致で絞り込む機能フラグ[,2]" &
                                            "[区分1]自動計上設定[,1][Dic]" &
                                            "[区分2]条件確定開始時のダイアログ表示切替機能[,2]様式２" &
                                            "[区分2]自動計上実行中のダイアログ表示切替機能[,2]様式１" &
                                            "[区分2]自動計上終了時のダイアログ表示切替機能[,2]様式１" &
                                            "[区分2]積上単価表とマスターの直接照合による自動計上機能[,2]する_全て_継続" &
                                            "[区分2]自動計上開始時に補正の初期値を指定機能使用フラグ[,2]有効にしない" &
                                            "[区分2]自動計上対象指定機能[,2]コード一致_施工P＋積上単価表＋標準基礎＋特殊基礎" &
                                            "[区分2]自動読込後自動計上するフラグ[,2]自動読込後連続して自動計上を開始する" &
                                            "[区分2]自動計上時の特殊基礎は新しい単価を計上する機能使用フラグ[,2]新しいものを計上する" &
                                            "[区分2]引継ぎによる自動計上フラグ[,2]0" &
                                            "[区分2]過去の設計書を複写して自動計上された背景色[,2]ブルーにする" &
                                            "[区分2]条件引継ぎにより自動計上された背景色[,2]白にする" &
                                            "[区分2]特殊基礎単価の明細を特別単価表にする動作[,2]0" &
                                            "[区分2]名称規格単位一致で自動計上する機能[,2]コード[コード_マスタ][名称_マスタ][規格_マスタ][単位_マスタ][名称_発注図書][規格_発注図書][単位_発注図書][開始年月日][終了年月日][備考]" &
                                            "[区分2]金入データベースからの自動計上[,2]有効にしない" &
                                            "[区分2]金入データベースからの自動計上除外名称[,2]" &
                                            "[区分2]置換候補一覧表示除外コード等[,2]単価表[コード][名称][規格][単位][開始年月日][終了年月日][備考]" &
                                            "[区分2]金入データベースからの自動計上その他条件[,2]" &
                                            "[区分2]自動読込処分費他有効フラグ[,2]" &
                                            "[区分2]自動読込被集計有効フラグ[,2]" &
                                            "[区分2]自動読込内訳レベル設定表示フラグ[,2]" &
                                            "[区分2]自動読込で標準変換する[,2]有効にする" &
                                            "[区分2]自動読込の標準変換で発注図書の明細にコードがあればコードのみで引き当てする[,2]有効にする" &
                                            "[区分2]積上単価表の条件突合せ自動計上する単価表と指定条件の一覧[,2]単価表[コード][名称][単位][比較条件][指定条件][開始年月日][終了年月日][備考]" &
                                            "[区分2]条件なしでも自動計上する単価表の一覧[,2]単価表[コード][名称][単位][開始年月日][終了年月日][備考]" &
                                            "[区分2]施工P同名判定[,2]単価表[名称][キーワード][コード][開始年月日][終了年月日][備考]" &
                                            "[区分2]自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動動計上する機能[,2]" &
                                            "[区分1]設計書比較設定[,1][Dic]" &
                                            "[区分2]設計書比較使用フラグ[,2]0" &
                                            "[区分1]印刷等出力機能設定[,1][Dic]" &
                                            "[区分2]PDF出力時のプリンターの指定[,2]" &
                                            "[区分2]スプレッドを使用した高速化機能指定[,2]" &
                                            "[区分2]印刷対象のファイル形式指定[,2]" &
                                            "[区分2]印刷機能設定[,2]プレビュー画面ページ移動方法[指定機能]マウススクロールによるページ移動をしない[適用製品区分][適用基準単価][開始年月日][終了年月日][備考]" &
                                            "[区分1]基本入力設定[,1][Dic]" &
                                            "[区分2]週休補正_前年度適用[,2]" &
                                            "[区分2]工種別歩掛年月日[,2]歩掛[key][歩掛年月日][開始年月日][終了年月日][備考]" &
                                            "[区分2]工種番号指定機能[,2]単価表[階層名][工種番号][開始年月日][終了年月日][備考]" &
                                            "[区分2]経費区分_絞込キーワード[,2]" &
                                            "[区分1]損料単価機能設定[,1][Dic]" &
                                            "[区分2]単価欄設定[,2]" &
                                            "[区分1]自動読込設定[,1][Dic]" &
                                            "[区分2]自動読込後の確認画面の表示機能[,2]" &
                                            "[区分2]エスティマ様式の集計行対応[,2]" &
                                            "[区分1]内訳表機能設定[,1][Dic]" &
                                            "[区分2]内訳表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する[,2]1"

                ' The built-in text and the dictionary variable are handed to
                ' skDic.dicserializeReverce with a first argument of 0, to turn the text back into
                ' dictionary entries.
                skDic.dicserializeReverce(0, dicパラメータセンタ設定, str設定)
            End If
            ' True is returned both when the in-memory settings were used and when the fallback
            ' text was applied.
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1) '####7
            ' Unlike the other methods here, failures in this method are also shown to the user in
            ' a message box before False is returned.
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function
End Class
