' Builds the parameter list for the search-function group, which the constructor labels 検索機能設定.
' The override fills a new list on each call with two group headers and the rows added after each,
' in the order they are added. Most rows are comboboxes whose first choice is 設定し中ない. Others are
' free text, editable comboboxes, or ParameterStringBuilder rows whose 初期値 is a bracketed column
' template. Every row carries 分類１ 機能使用設定 except the hierarchy-name list and the two level-name
' rows.
Imports DalvoNor.Model
Imports FenleTra.WPF

Namespace パラメータセンタ
''' <summary>
''' 「基礎単価検索設定」パラメータセンタ設定項目
''' </summary>
Public Class ViewModel_基礎単価検索設定
   Inherits ViewModel_施工パッケージ設定
   Sub New()
      ' The group name set here is 検索機能設定, which differs from the class's own title.
      _設定グループ名 = "検索機能設定"
   End Sub

   Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
      ' A new list and new SetteiTemplate objects are created on every call, so two calls never
      ' return shared entries.
      Dim list As New List(Of SetteiTemplate)
      Try
         'キーはコード
         '名称 設定名称ここに表示する文字列
         '設定Type setting.設定値Itemの入力形式
         '設定値Item ;で区切った入力候補この情報で上書きされる
         '初期値 setting.設定値Dataが空白の場合にここの情報が設定される
         '説明 このパラメータを選択した場合に説明欄に表示する
         With list
            ' This is the first group header, and its ID comes from the cParameterItem enum name.
            ' It omits 設定レベル, so that property keeps whatever default SetteiTemplate gives it.
            .Add(New SetteiTemplate With {.名称_ID = cParameterItem.機能使用設定.ToString,
                                           .名称 = "機能使用設定",
                                           .設定Type = cSetteiType.group.ToString,
                                           .設定値Item = "",
                                           .初期値 = "",
                                           .説明 = "HK検索に関して機能を使用するかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準表示})

            ' This is the typical three-way combobox. The [item] marker joins the choices 設定しない,
            ' 有効にしない and 有効にする, and 初期値 and 初期値Data are both blank.
            .Add(New SetteiTemplate With {.名称_ID = "検索機能使用フラグ",
                                           .名称 = "新検索機能の使用",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                           .初期値 = "",
                                           .初期値Data = "",
                                           .説明 = "新しい基礎単価検索機能を検索画面で使用するかどうかを設定します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.高度な設定})

            ' It has the same choices as the row above, but 設定レベル is 機能OFF rather than 高度な設定. The
            ' long description records its speed and priority limits.
            .Add(New SetteiTemplate With {.名称_ID = "ユーザー基礎T214検索機能使用フラグ",
                                           .名称 = "ユーザー基礎T214検索機能",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                           .初期値 = "",
                                           .初期値Data = "",
                                           .説明 = "ユーザー基礎単価のT214を新検索（HK）の検索結果に含めるかどうかしています。
ユーザー基礎単価のHKでの利用は、T216を使用するものとT214を使用するものの2種類があります。
EHでは、後者のT216を対象に検索します。これは標準のT116に対する検索と同じで、階層による優先付けを行います。
それ以外は、簡易に検索時にT214を読み込んで検索を行います。
※T214の読込はテキストからではなくマスターから直接読み込みます。
　1万件程度なら問題ありませんが、件数が増えると初回の速度が低下します。
　また、階層の優先順位を考慮しないので、検索結果を階層指定によって制御することができません。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.機能OFF})

            ' Here the cParameterItem enum name supplies 名称 while 名称_ID is a literal, the reverse
            ' of the group header. Renaming the enum member therefore changes only the displayed
            ' name, not the ID.
            .Add(New SetteiTemplate() With {.名称_ID = "直工のコード入力に新検索エンジンを使用する",
                                           .名称 = cParameterItem.直工のコード入力に新検索エンジンを使用する.ToString,
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                           .初期値 = "",
                                           .初期値Data = "",
                                           .説明 = "直工のコード入力に、新検索エンジンを使用するかどうかを設定します。
　対象：直工　明細 「コード」列への入力
　　　　直工　階層形式　「備考」列へのコード入力
(No26593)",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.機能OFF})


            ' This follows the previous row's pattern: a literal ID, an enum-derived name, hidden
            ' by default, with level 機能OFF.
            .Add(New SetteiTemplate() With {.名称_ID = "標準置換に新検索エンジンを使用する",
                                           .名称 = cParameterItem.標準置換に新検索エンジンを使用する.ToString,
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                           .初期値 = "",
                                           .初期値Data = "",
                                           .説明 = "読み込み時の標準置換に、新検索エンジンを使用するかどうかを設定します。
(No26833)",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.機能OFF})

            ' Its choices list 有効にする before 有効にしない, the reverse of every other three-way combobox
            ' in this list. Code that maps choices by position would read this row differently
            ' from the rest.
            .Add(New SetteiTemplate With {.名称_ID = "HKコード検索結果を複数返す機能フラグ",
                                          .名称 = "HKコード検索結果を複数返す機能",
                                          .設定Type = cSetteiType.combobox.ToString,
                                          .設定値Item = "設定しない[item]有効にする[item]有効にしない",
                                          .初期値 = "",
                                          .初期値Data = "",
                                          .説明 = "HK検索エンジンを「コード検索」モードで指定のコードで名称や規格が異なるレコードがあった場合は該当する複数のコードを返します。",
                                          .分類１ = "機能使用設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準非表示, '基礎設定では使える状態だが、機能を無効にするため、隠す
                                          .設定レベル = Row_SetteiBase_設定レベル.微調整})

            ' The ID is a literal and stays distinct from the enum-based 旧置換え候補 row that follows.
            .Add(New SetteiTemplate With {.名称_ID = "置換え候補に新検索を利用する",
                                          .名称 = "置換え候補に新検索を利用する",
                                          .設定Type = cSetteiType.combobox.ToString,
                                          .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                          .初期値 = "",
                                          .初期値Data = "",
                                          .説明 = "置換え候補に新しい基礎単価検索機能を使用するかどうかを設定します。",
                                          .分類１ = "機能使用設定",
                                          .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.高度な設定})

            ' Both 名称_ID and 名称 come from the same enum member, so they always match.
            .Add(New SetteiTemplate With {.名称_ID = cParameterItem.旧置換え候補に新検索エンジンを使用する.ToString,
                                          .名称 = cParameterItem.旧置換え候補に新検索エンジンを使用する.ToString,
                                          .設定Type = cSetteiType.combobox.ToString,
                                          .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                          .初期値 = "",
                                          .初期値Data = "",
                                          .説明 = "旧置き換え候補に、新検索エンジンを使用するかどうかを設定します。
(No17122)",
                                          .分類１ = "機能使用設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.機能OFF})

            .Add(New SetteiTemplate With {.名称_ID = cParameterItem.置換え候補で明細区分別にタブを分けて表示する.ToString,
                                          .名称 = cParameterItem.置換え候補で明細区分別にタブを分けて表示する.ToString,
                                          .設定Type = cSetteiType.combobox.ToString,
                                          .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                          .初期値 = "",
                                          .初期値Data = "",
                                          .説明 = "置換え候補で明細区分別にタブを分けて表示します。",
                                          .分類１ = "機能使用設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.機能OFF})

            ' It is hidden by default but at level 高度な設定, unlike the 機能OFF rows just before it.
            .Add(New SetteiTemplate With {.名称_ID = "旧置換え候補の完全一致機能を使用する",
                                                     .名称 = "旧置換え候補の完全一致機能を使用する",
                                                     .設定Type = cSetteiType.combobox.ToString,
                                                     .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                                     .初期値 = "",
                                                     .初期値Data = "",
                                                     .説明 = "旧置換え候補の完全一致機能を有効にします。
(No21768)",
                                                     .分類１ = "機能使用設定",
                                                     .表示区分 = Row_SetteiBase_表示モード.標準非表示,
                                                     .設定レベル = Row_SetteiBase_設定レベル.高度な設定})

            ' This is the only checkbox in this list, so it has no 設定値Item choices. Its default
            ' "True" means the point-raising behaviour starts switched on.
            .Add(New SetteiTemplate With {.名称_ID = "旧置換え候補で1回以上選択した明細のポイントを上げる",
                                                     .名称 = "旧置換え候補で1回以上選択した明細のポイントを上げる",
                                                     .設定Type = cSetteiType.checkbox.ToString,
                                                     .設定値Item = "",
                                                     .初期値 = "True",
                                                     .初期値Data = "", '空白の時の初期値はターゲットとなった項目情報のYes，No
                                                     .説明 = "旧置換え候補で1回以上選択した明細のポイントを上げる処理の有効/無効を切り替える事が出来ます。
(No21414)",
                                                     .分類１ = "機能使用設定",
                                                     .表示区分 = Row_SetteiBase_表示モード.標準非表示, '基礎設定では使える状態だが、機能を無効にするため、隠す
                                                     .設定レベル = Row_SetteiBase_設定レベル.高度な設定})

            ' It is the only row in the first group that pairs 高度な設定表示 with level 使い方に慣れる設定.
            .Add(New SetteiTemplate With {.名称_ID = "単価コードに優先順の一番上のみを採用する",
                                                     .名称 = "単価コードに優先順の一番上のみを採用する",
                                                     .設定Type = cSetteiType.combobox.ToString,
                                                     .設定値Item = "設定しない[item]有効にしない[item]有効にする",
                                                     .初期値 = "",
                                                     .初期値Data = "",
                                                     .説明 = "直工明細のコード入力、置換候補画面の基礎単価・損料単価の単価コードに優先順の一番上のみを採用する。
(No18893)",
                                                     .分類１ = "機能使用設定",
                                                     .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                                     .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})


            ' This is one of two four-choice comboboxes. 有効にする_歩掛年月対応 adds a further enabled
            ' variant after the usual three choices.
            .Add(New SetteiTemplate With {.名称_ID = "全設計書からの過去データ検索機能",
                                           .名称 = "全設計書からの過去データ検索機能",
                                           .設定Type = cSetteiType.combobox.ToString,
                                           .設定値Item = "設定しない[item]有効にしない[item]有効にする[item]有効にする_歩掛年月対応",
                                           .初期値 = "",
                                           .初期値Data = "",
                                           .説明 = "置換え候補画面で、全設計書からの過去データ検索機能を有効にします。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.常時使用})

            ' This editable combobox's 設定値Item begins with the [item] marker, so the first
            ' candidate is blank. According to its description, several names separated by spaces
            ' are searched together, and the leftmost ranks highest.
            .Add(New SetteiTemplate With {.名称_ID = "検索時の県単価階層名",
                                           .名称 = "検索時の県単価階層名（未使用）",
                                           .設定Type = cSetteiType.editablecombobox.ToString,
                                           .設定値Item = "[item]広島県[item]広島市 広島県[item]岡山県",
                                           .初期値 = "",
                                           .説明 = "検索時の基礎単価階層名を指定します。(文字列部分一致)

スペース区切りで複数の指定があるものは、複数の階層を同時に検索対象とします。
左側に指定した階層の方が優先度が高い指定となります。

この設定が未指定(空白)の場合は、表示非表示の設定が有効となります。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.トレーニング})


            ' It uses the same editable pattern: a blank candidate followed by six division names,
            ' with no 初期値Data set.
            .Add(New SetteiTemplate With {.名称_ID = "検索時の基本単価階層区分",
                                           .名称 = "検索時の基本単価階層区分",
                                           .設定Type = cSetteiType.editablecombobox.ToString,
                                           .設定値Item = "[item]土木[item]下水[item]上水[item]建築[item]電気[item]機械",
                                           .初期値 = "",
                                           .説明 = "検索時の基本単価階層名を指定します。

スペース区切りで複数の指定も可能です。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.トレーニング})

            ' ParameterStringBuilder rows leave 設定値Item unset and put a template in 初期値. The
            ' template is a row name followed by bracketed column headers; here that is キーワード with
            ' five columns.
            .Add(New SetteiTemplate With {.名称_ID = "置換候補画面を処分場モードで開く機能を使用する",
                                           .名称 = "置換候補画面を処分場モードで開く機能を使用する",
                                           .設定Type = cSetteiType.ParameterStringBuilder.ToString,
                                           .初期値 = "キーワード[キーワード][除外][開始年月日][終了年月日][備考]",
                                           .初期値Data = "",
                                           .説明 = "直工明細の名称が「アスファルト殻処分費」等、処分場に関する場合、置換候補画面を「処分場検索モード」で開きます。
照合は全角・大文字に変換して部分一致で行います。「アスファルト殻処分費」の場合は、「処分費」だけでも大丈夫です。
「キーワード」列で設定した値を含む場合でも、例外として「処分場検索モード」にしたくない場合は、そのキーワードを「除外」列に設定してください。
備考欄には何でも記入できます。処理には影響ありません。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.微調整})

            ' This template has four columns. The description's sample joins four rows (分類, エリア,
            ' 無筋有筋 and 昼夜) with | into one value, with comma-separated keywords written after
            ' [キーワード].
            .Add(New SetteiTemplate With {.名称_ID = "置換候補画面を処分場モードで開くコンボリストの一覧を使用する",
                                           .名称 = "置換候補画面を処分場モードで開くコンボリストの一覧",
                                           .設定Type = cSetteiType.ParameterStringBuilder.ToString,
                                           .初期値 = "キーワード[キーワード][開始年月日][終了年月日][備考]",
                                           .初期値Data = "",
                                           .説明 = "置換候補画面を処分場モードで開いたとき[分類][エリア][無筋有筋][昼夜]のリストに表示するキーワードを指定します。
例：分類[キーワード]発生土,発生木材,アスファルトコンクリート塊,コンクリート塊[開始年月日][終了年月日][備考]|エリア[キーワード][開始年月日][終了年月日][備考]|無筋有筋[キーワード][開始年月日][終了年月日][備考]|昼夜[キーワード][開始年月日][終了年月日][備考]
備考欄には何でも記入できます。処理には影響ありません",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.トレーニング})


            ' This template is keyed by 単価表名 and has four columns: the name, two dates and a free
            ' remark.
            .Add(New SetteiTemplate With {.名称_ID = "条件構成検索機能を使用する",
                                           .名称 = "条件構成検索機能を使用する",
                                           .設定Type = cSetteiType.ParameterStringBuilder.ToString,
                                           .初期値 = "単価表名[単価表名][開始年月日][終了年月日][備考]",
                                           .初期値Data = "",
                                           .説明 = "施工Pで、発注図書の明細に基準単価表名とは異なる名称計上されているとき、条件の構成で検索する単価表名を登録します。自動計上は失敗させます。
例：広島市では、「床掘」の名称で、「掘削」の単価表が使用されるときがあります。この場合「掘削」の名称をここに登録します。",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.トレーニング})

            ' This is an eight-column template. In the description's sample, the first row adds
            ' 10000 points for 区分 D when SA or J0 is absent from the specification. The second row
            ' does the same for 区分 B when they are present, and the two rows are again joined by
            ' |.
            .Add(New SetteiTemplate With {.名称_ID = "規格の文字の有無でPoint加算する機能を使用する",
                                           .名称 = "規格の文字の有無でPoint加算する機能を使用する",
                                           .設定Type = cSetteiType.ParameterStringBuilder.ToString,
                                           .初期値 = "ポイント加算[区分][キーワード][有無][加算ポイント][除外キーワード][開始年月日][終了年月日][備考]",
                                           .初期値Data = "",
                                           .説明 = "発注図書の規格に、「SA」「J0」等のキーワードがあったとき、検索結果にポイントを加算します。
[区分]には、基礎単価:D　単価表:B　を　登録します。
[キーワード]は、大文字、小文字を区別しません。
[有無]はキーワードが、発注図書の規格に有or無を判断して、検索結果にポイントを加算します。
[加算ポイント]は、上記条件が揃ったときに加算されるポイントです。空白の時は10000が採用されます。
[除外キーワード]は、特定の名称について、上記処理を除外します。
[備考欄]は何でも記入できます。処理には影響ありません
設定例 ポイント加算[区分]D[キーワード]SA　J0[有無]無[加算ポイント]10000[除外キーワード]支柱　残土等処分[開始年月日][終了年月日][備考]|ポイント加算[区分]Ｂ[キーワード]SA　J0[有無]有[加算ポイント]10000[除外キーワード][開始年月日][終了年月日][備考]",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.微調整})
            ' The plain-text default nests three separators: [項目] splits divisions, [階層] splits a
            ' division name from its ranges, and [;] splits ranges. So the default yields 土木 with
            ' two ranges, (00~09) and (10~19), and 上水 with four, ending in (90~98).
            .Add(New SetteiTemplate With {.名称_ID = "基本単価階層区分毎の階層名リスト",
                                           .名称 = "基本単価階層区分毎の階層名リスト",
                                           .設定Type = cSetteiType.text.ToString,
                                           .初期値 = "土木[階層] (00~09)共通[;](10~19)土木[項目]上水[階層](00~09)共通[;](10~19)土木[;](50~59)機械･配管[;](90~98)工事費",
                                           .説明 = " ",
                                           .分類１ = "基本単価階層設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.常時使用})

            '新検索（HK）エンジンを使用する場合にこれらの階層名が検索対象外になっていると検索結果が得られないので
            '検索時の基本単価階層区分毎の優先階層をおこなえるようにする。
            '土木処理タブで行っていた構成階層の設定もこれでおこなう
            'なお、土木.iniの＠基本単価固定階層名には階層名を設定してもこれらも同時に処理されて順番にならぶ

            .Add(New SetteiTemplate With {.名称_ID = "金入り設計書・発注図書検索閲覧機能設定",
                                          .名称 = "金入り設計書・発注図書検索閲覧機能設定",
                                          .設定Type = cSetteiType.group.ToString,
                                          .設定値Item = "",
                                          .初期値 = "",
                                          .説明 = "金入り設計書・発注図書検索閲覧機能設定に関して機能を使用するかどうかを設定します。",
                                          .分類１ = "金入り設計書・発注図書検索閲覧機能設定",
                                          .表示区分 = Row_SetteiBase_表示モード.標準表示})

            ' Only this row and the next carry the second group header's 分類１ text. The rows added
            ' after them go back to 機能使用設定.
            .Add(New SetteiTemplate With {.名称_ID = "金入り設計書検索_レベル2名称",
                                          .名称 = "レベル2名称",
                                          .設定Type = cSetteiType.text.ToString,
                                          .初期値 = "",
                                          .説明 = " ",
                                          .分類１ = "金入り設計書・発注図書検索閲覧機能設定",
                                          .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})

            ' Like the row above, this is a text field with a blank default. Its 説明 is a single
            ' space rather than empty.
            .Add(New SetteiTemplate With {.名称_ID = "金入り設計書検索_レベル3名称",
                                          .名称 = "レベル3名称",
                                          .設定Type = cSetteiType.text.ToString,
                                          .初期値 = "",
                                          .説明 = " ",
                                          .分類１ = "金入り設計書・発注図書検索閲覧機能設定",
                                          .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.使い方に慣れる設定})

            ' It has four choices, including one that enables the filter except when the orderer
            ' code starts with SA. 分類１ is 機能使用設定 again, even though the row follows the 金入り
            ' header.
            .Add(New SetteiTemplate With {.名称_ID = "検索結果を名称規格一致で絞り込む機能フラグ",
                                          .名称 = "検索結果を名称規格一致で絞り込む機能",
                                          .設定Type = cSetteiType.combobox.ToString,
                                          .設定値Item = "設定しない[item]有効にする[item]発注者コードの先頭がSAの時以外有効にする[item]有効にしない",
                                          .初期値 = "",
                                          .初期値Data = "",
                                          .説明 = "検索結果で、3000番台（優先階層）で、名称規格、単位が完全一致でA001が1種類のケースでこの処理をします。
優先階層の複数の下位階層に同じデータがあってもこの処理をします。
名称規格、単位が完全一致でも、つながっているA001が異なる場合は絞り込まず従来の動きをします。",
                                          .分類１ = "機能使用設定",
                                          .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                          .設定レベル = Row_SetteiBase_設定レベル.微調整})

            ' This editable combobox has a blank first candidate. Its level, 調整用, appears on no
            ' other row in this list.
            .Add(New SetteiTemplate With {.名称_ID = "AI学習データ",
                                           .名称 = "AI学習データ",
                                           .設定Type = cSetteiType.editablecombobox.ToString,
                                           .設定値Item = "[item]出力する[item]出力しない",
                                           .初期値 = "",
                                           .説明 = "AI学習テキストを書きだす。->　C¥work¥AI学習\AI学習データ.txt

出力する項目は「照合元」と「候補」からなり2つの情報は [区切]で仕切られる
詳細は仕様書を確認すること",
                                           .分類１ = "機能使用設定",
                                           .表示区分 = Row_SetteiBase_表示モード.高度な設定表示,
                                           .設定レベル = Row_SetteiBase_設定レベル.調整用})

         End With

      Catch ex As Exception
         ' A bare Throw passes any exception raised while building the list to the caller with its
         ' original stack trace.
         Throw
      End Try
      Return list
   End Function
End Class
End Namespace
