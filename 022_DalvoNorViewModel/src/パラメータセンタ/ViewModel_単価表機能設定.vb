' Defines two parameter-center setting groups, one for unit-price sheets (単価表) and one for
' rental-rate unit prices (損料単価). Each is a subclass of ViewModel_施工パッケージ設定 and differs from it in
' two ways: the group name its constructor stores, and the template list returned by its override
' of GetList施工パッケージ設定テンプレート. Each override builds a new List of SetteiTemplate on every call. It
' adds 'group' header entries, each followed by the settings that repeat its 分類１ value. The kind
' of each setting comes from 設定Type: combobox choices are one string joined with '[item]',
' checkbox defaults are the text 'False', and ParameterStringBuilder defaults are a row key
' followed by bracketed column names.
Namespace パラメータセンタ
    ''' <summary>
    ''' Unit-price sheet settings: initial values, feature switches, hierarchy search priority,
    ''' rounding properties, exceptions, rules, conditions and display.
    ''' </summary>
    Public Class ViewModel_単価表機能設定
        Inherits ViewModel_施工パッケージ設定


        ''' <summary>
        ''' MyBase.New() runs first, so the base constructor finishes before the group name below is
        ''' written.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Written after the base constructor, so this value replaces anything the base left in
            ' _設定グループ名.
            Me._設定グループ名 = "単価表機能設定"
        End Sub
        ''' <summary>
        ''' Nothing is cached: each call allocates a new list and new SetteiTemplate objects, so a
        ''' caller that edits the result does not change what later calls return.
        ''' </summary>
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of DalvoNor.Model.SetteiTemplate)
            Dim list = New List(Of DalvoNor.Model.SetteiTemplate)
            Try
                '追加は記載順にも気を付けてください。画面の表示順になります。

                '初期値設定 ------------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "初期値設定", .名称 = "初期値設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "", .分類１ = "初期値設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Ten choices with 設定しない first. Per the description, the chosen lower, middle
                ' (rounded up, down or to nearest) or upper bound of the value range seeds the
                ' calculator in the other-rate input, and the '＋１' variants add one. It is the
                ' only template in this class that sets 表示プログラム区分.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "その他率の初期値", .名称 = "その他率の初期値", .設定Type = "combobox", .設定値Item = "設定しない[item]下限値[item]中間値（切り上げ）[item]中間値（切り捨て）[item]中間値（四捨五入）[item]上限値[item]下限値＋１[item]中間値（切り上げ）＋１[item]中間値（切り捨て）＋１[item]中間値（四捨五入）＋１", .初期値 = "",
                             .説明 = "単価表の条件の「その他率の入力」において、電卓が表示された時の初期値を、値の範囲から下限値、中間値、上限値を計算してセットします。" & vbCrLf & "(No20829)",
                             .分類１ = "初期値設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.スーパーユーザー設定, .表示プログラム区分 = "14"})
                '機能設定 -------------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "機能使用設定", .名称 = "機能使用設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "機能使用設定を行います",
                             .分類１ = "機能使用設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Developer-level switch with three choices, so leaving it unset (設定しない) is a
                ' separate choice from explicitly turning it off (有効にしない).
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "明細直接編集機能", .名称 = "明細直接編集機能", .設定Type = "combobox", .設定値Item = "設定しない[item]有効にしない[item]有効にする", .初期値 = "",
                             .説明 = "単価表の明細の各項目をエンターする事で、直接編集ができます。", .分類１ = "機能使用設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.開発者設定})
                ' 名称_ID and 名称 are the same long sentence, so a lookup by ID needs this exact
                ' text. Per the description, the search runs in the design document rather than
                ' the master, and when there is no exact match the top row is a special basic unit
                ' price instead.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "単価表の条件一覧から開く基礎単価の一覧で、登録単価の名称・規格で完全一致すればその標準基礎単価を一番上に表示する機能",
                    .名称 = "単価表の条件一覧から開く基礎単価の一覧で、登録単価の名称・規格で完全一致すればその標準基礎単価を一番上に表示する機能",
                    .設定Type = "combobox", .設定値Item = "設定しない[item]有効にしない[item]有効にする", .初期値 = "",
                             .説明 = "単価表の条件一覧から開く基礎単価の一覧で、" & vbCrLf &
                                     "登録単価の名称・規格で完全一致すれば、その標準基礎単価を一番上に表示する。" & vbCrLf &
                                     "（マスターで無く、設計書の中を検索する）" & vbCrLf &
                                     "完全一致しない場合は、特殊基礎単価として一番上に表示する。",
                             .分類１ = "機能使用設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.開発者設定})

                '優先順設定 -------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "優先順設定", .名称 = "優先順設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "優先順設定設定を行います",
                             .分類１ = "優先順設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
                ' The default is the empty row layout. In the description's example, two filled
                ' rows are joined with '|', and each row gives a value after each bracketed column
                ' name. A partial hierarchy path matches by prefix. The 0 to 90 range for 加算ポイント
                ' is stated only in 説明; this template carries no limit.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "階層優先順", .名称 = "階層優先順", .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "階層[階層][優先][加算ポイント][開始年月日][終了年月日][備考]",
                             .説明 = "単価表階層の検索順を指定します。" & vbCrLf & "「優先」列に'優先'(シングルコーテーションは不要です)と指定すると検索画面や、置換候補画面で3000ポイント加算するなど指定の階層から優先的に表示されます。" & vbCrLf & "階層毎の加算ポイント指定：[優先][非優先]共に最大90ポイントです。0から90の間で自由に設定できます。" & vbCrLf &
                                     vbCrLf &
                                     "設定例　以下の文字列を、読み込んで利用できます。階層の一部のみ記述しても、前方一致として動作します。" & vbCrLf & " " &
                                     "階層[階層]公共建築,建築工事市場単価[優先]優先[加算ポイント]20[開始年月日][終了年月日][備考]|" &
                                     "階層[階層]公共建築,建築〔公共建築工事積算基準〕[優先]優先[加算ポイント]0[開始年月日][終了年月日][備考]",
                             .分類１ = "優先順設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.システム設定})

                ' This and the next three checkboxes share 分類１ 端数処理設定 and the default 'False'.
                ' They differ only in standard versus special sheet and in '率＋端数処理' versus
                ' '率または端数処理'. Per the descriptions, they apply both when an entry is newly booked
                ' and when it is loaded automatically.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "標準単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .名称 = "標準単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .設定Type = "checkbox", .設定値Item = "", .初期値 = "False", .初期値Data = "",
                             .説明 = "標準単価表の作成時、プロパティ「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。" & vbCrLf &
                                     "（新規計上時、自動読込み時共通）" & vbCrLf &
                                     vbCrLf &
                                     "標準単価表の諸雑費行以下を合計額に含めない場合に設定します。" & vbCrLf &
                                     "(No26766)",
                             .分類１ = "端数処理設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})

                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "特別単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .名称 = "特別単価表に「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .設定Type = "checkbox", .設定値Item = "", .初期値 = "False", .初期値Data = "",
                             .説明 = "特別単価表の作成時、プロパティ「「率＋端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。" & vbCrLf &
                                     "（新規計上時、自動読込み時共通）" & vbCrLf &
                                     vbCrLf &
                                     "特別単価表の諸雑費行以下を合計額に含めない場合に設定します。" & vbCrLf &
                                     "(No26386)",
                             .分類１ = "端数処理設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})

                ' The '率または端数処理' pair repeats the shape of the '率＋端数処理' pair above, one for
                ' standard sheets and one for special sheets.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "標準単価表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .名称 = "標準単価表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .設定Type = "checkbox", .設定値Item = "", .初期値 = "False", .初期値Data = "",
                             .説明 = "標準単価表の作成時、プロパティ「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。" & vbCrLf &
                                     "（新規計上時、自動読込み時共通）" & vbCrLf &
                                     vbCrLf &
                                     "標準単価表の諸雑費行以下を合計額に含めない場合に設定します。" & vbCrLf &
                                     "(No27510)",
                             .分類１ = "端数処理設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})

                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "特別単価表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .名称 = "特別単価表に「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を設定する",
                             .設定Type = "checkbox", .設定値Item = "", .初期値 = "False", .初期値Data = "",
                             .説明 = "特別単価表の作成時、プロパティ「「率または端数処理」は諸雑費行までの合計額で端数処理をする。」を自動で設定します。" & vbCrLf &
                                     "（新規計上時、自動読込み時共通）" & vbCrLf &
                                     vbCrLf &
                                     "特別単価表の諸雑費行以下を合計額に含めない場合に設定します。" & vbCrLf &
                                     "(No27510)",
                             .分類１ = "端数処理設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})

                '例外設定  --------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "例外設定", .名称 = "例外設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "設計書単位の例外設定",
                             .分類１ = "例外設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})

                ' Each row names one 単価表 code, with optional start and end dates. This is the only
                ' template in this class that leaves 設定値Item unassigned.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "諸雑費を計上しない単価表", .名称 = "諸雑費を計上しない単価表", .設定Type = "ParameterStringBuilder", .初期値 = "単価表[コード][開始年月日][終了年月日][備考]",
                             .説明 = "諸雑費を計上しない単価表のコードを指定します。",
                             .分類１ = "例外設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.システム設定})

                'ルール設定  --------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "ルール設定", .名称 = "ルール設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "設計書単位のルール設定",
                             .分類１ = "ルール設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
                ' Offers only one choice besides 設定しない: take the correction rate from the 歩掛 year
                ' plus one. Per the description, without it the 歩掛 year is used unchanged.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "基準補正単価年度ルール", .名称 = "基準補正単価年度ルール", .設定Type = "combobox", .初期値 = "", .設定値Item = "設定しない[item]歩掛年度＋1",
                             .説明 = "建築マスター 小田原市では、基準補正単価の補正率について、1年先の歩掛年度の値を利用する。" & vbCrLf &
                                     " 小田原市以外では、歩掛年度の年度の値をそのまま利用する。" & vbCrLf &
                                     " 上記を切り替えるための設定。" & vbCrLf &
                                     " (No18432)",
                             .分類１ = "ルール設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})
                ' Rows follow 設定[単価表コード][基礎単価種類][ルール]. When the named sheet is booked to direct
                ' work, a basic unit price of the given kind that matches the rule becomes its
                ' 最優先基礎単価 property. If no price matches, nothing is set.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "最優先基礎単価指定", .名称 = "最優先基礎単価指定", .設定Type = "ParameterStringBuilder", .初期値 = "設定[単価表コード][基礎単価種類][ルール]", .設定値Item = "",
                             .説明 = "指定した単価表を直工に計上した際に、指定した単価の種類の基礎単価がプロパティの「最優先基礎単価」に自動的に設定されます。" & vbCrLf &
                                     "設定される基礎単価は、ルールと一致した基礎単価です。" & vbCrLf &
                                     "ルールに一致する基礎単価がない場合は、何も設定されません。" & vbCrLf &
                                     " (No25305)",
                             .分類１ = "ルール設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK, .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定})


                '条件設定  --------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "条件設定", .名称 = "条件設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "", .分類１ = "条件設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})

                ' The only combobox in this class with a non-empty 初期値, and '選択しない' is also its
                ' first choice. 名称_ID lacks the 'の' found in 名称, so the ID and the display name
                ' are not interchangeable as keys.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "単価表施工日数算出", .名称 = "単価表の施工日数算出", .設定Type = "combobox", .設定値Item = "選択しない[item]選択する", .DataVersion = "20170801", .初期値 = "選択しない",
                             .説明 = "積上単価表の条件画面で、施工日数を算出するための条件を選択するか、しないかを変更できます。" & vbCrLf & "※金額に影響はありません。" & vbCrLf & "　選択しない・・条件画面で施工日数算出のための条件は表示されず、「算出しない」固定になります。" & vbCrLf & "　選択する・・・条件画面で施工日数算出のための条件を選択できます。 " & vbCrLf & vbCrLf & "  (No20988)",
                             .分類１ = "条件設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.一般設定})

                '表示設定  --------
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "表示設定", .名称 = "表示設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "表示設定", .分類１ = "表示設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' The default row names only the condition grid, with an empty フォントサイズ column.
                ' This template and the one above are the only ones in this class that set
                ' DataVersion.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "フォントサイズ", .名称 = "フォントサイズ", .設定Type = "ParameterStringBuilder", .設定値Item = "", .DataVersion = "20170710", .初期値 = "条件グリッド[フォントサイズ]",
                             .説明 = "対象項目のフォントサイズを指定します。" & vbCrLf,
                             .分類１ = "表示設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.一般設定})
                ' 最大文字数 = 1 matches the one-character default '_'. Per the description, '?' stands
                ' for a half-width space, and a space entered directly counts as unset.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "規格間の表示文字", .名称 = "規格間の表示文字", .設定Type = "text", .設定値Item = "", .初期値 = "_",
                             .説明 = "標準単価表、施工パッケージ単価表の表題の規格間の表示文字を指定します。(1文字のみ)" & vbCrLf & "例：鋼管杭打工(ﾊﾟｲﾙﾊﾝﾏ)" & vbCrLf & "　　油圧ﾊﾟｲﾙﾊﾝﾏ6.5～8t_10mを超え16m以下_φ500mm以上800mm未満_板厚8～10mm_ﾔｯﾄｺ無_補助ｸﾚｰﾝ有_継杭有4回" & vbCrLf &
                                     " 上記の_(アンダーバー)の部分の文字を指定できます。" & vbCrLf &
                                     "規格間の表示文字を半角スペースにしたい時は?を設定してください。" & vbCrLf &
                                     "スペースを設定した場合、未設定と同じになります。" & vbCrLf,
                             .分類１ = "表示設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.一般設定, .最大文字数 = 1})

            Catch ex As Exception
                ' A bare Throw rethrows the same exception with its stack trace intact. A failure
                ' while building any template therefore reaches the caller, and no partial list is
                ' returned.
                Throw
            End Try
            ' Reached only when every Add succeeded, so the list always holds the full set in the
            ' order the entries were added.
            Return list
        End Function


    End Class

    ''' <summary>
    ''' Rental-rate group built the same way as the class above: a constructor that sets the group
    ''' name, and an override that returns one header and one combobox.
    ''' </summary>
    Public Class ViewModel_損料単価機能設定
        Inherits ViewModel_施工パッケージ設定

        Public Sub New()
            MyBase.New()
            ' Also set after MyBase.New(), for the same reason as in the unit-price class.
            Me._設定グループ名 = "損料単価機能設定"
        End Sub
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of DalvoNor.Model.SetteiTemplate)
            Dim list = New List(Of DalvoNor.Model.SetteiTemplate)
            Try

                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "初期値設定", .名称 = "初期値設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "損料単価に関する初期値設定", .分類１ = "初期値設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})

                ' Developer-level default for the 単価欄 column in the selection and
                ' replacement-candidate screens. Per its text, the last choice uses column 13 and
                ' falls back to column 15 when 13 is absent.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "単価欄設定", .名称 = "単価欄設定", .設定Type = "combobox", .初期値 = "", .設定値Item = "設定しない[item] 9欄（h、日）[item]11欄（供用日）[item]13欄（h、日）[item]15欄（供用日）[item]13欄（なければ15欄）",
                             .説明 = "選択画面、置換候補画面での損料単価の「単価欄」の初期値を指定します。" & vbCrLf & "(No21624)",
                             .分類１ = "初期値設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない, .設定レベル = Model.Row_SetteiBase_設定レベル.開発者設定})


            Catch
                ' Rethrows unchanged, so callers never receive a partly filled list.
                Throw
            End Try
            Return list
        End Function
    End Class

End Namespace
