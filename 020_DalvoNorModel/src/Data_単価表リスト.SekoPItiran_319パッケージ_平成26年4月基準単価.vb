' Builds and returns one fixed lookup string of construction work items, each written as a code, a
' Japanese item name and a unit of measure. The function is one member of a partial class, so the
' rest of Data_単価表リスト is defined in other files. It takes no input and reads or changes no shared
' state, so every call returns the same text. Records are joined with semicolons, and the three
' fields inside a record are joined with ASCII commas, so the table is recovered by splitting
' first on ';' and then on ','. Records appear in ascending order of the full code string, and the
' Japanese line comments between them only group the source lines; they add nothing to the
' returned text.
Option Explicit On
Option Strict On

Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

Imports FenleTra


Partial Public Class Data_単価表リスト

    ''' <summary>
    ''' Every call rebuilds the text from literals by repeated concatenation. .NET strings are
    ''' immutable, so each &amp; creates a new string whose size includes everything built so far,
    ''' and the result never varies from one call to the next.
    ''' </summary>
    Public Function SekoPItiran_319パッケージ_平成26年4月基準単価() As String
        ' Accumulator for the growing list; each later statement reassigns it with one more record
        ' appended.
        Dim strText As String = ""

        ' 共通仮設費
        strText = strText & "B3K00001-210010-00,押土(ﾙｰｽﾞ),m3"
        ' From here on every record starts with ';', while the first record above does not, so the
        ' result has no leading or trailing semicolon and splitting on ';' gives one element per
        ' record. A record inserted anywhere except first must keep that leading semicolon, or it
        ' fuses with its neighbour into one entry with six comma fields.
        strText = strText & ";B3K00001-210020-00,積込(ﾙｰｽﾞ),m3"
        strText = strText & ";B3K00001-210030-00,床掘り,m3"
        strText = strText & ";B3K00001-210070-00,掘削補助機械搬入搬出作業,回"
        strText = strText & ";B3K00001-210080-00,基面整正,m2"
        strText = strText & ";B3K00001-210100-00,掘削,m3"
        strText = strText & ";B3K00001-210110-00,土砂等運搬,m3"
        strText = strText & ";B3K00001-210260-00,転石破砕,m3"
        strText = strText & ";B3K00001-210410-00,埋戻し,m3"
        strText = strText & ";B3K00001-210450-00,タンパ締固め,m3"
        strText = strText & ";B3K00001-210510-00,路体(築堤)盛土,m3"
        strText = strText & ";B3K00001-210520-00,路床盛土,m3"
        strText = strText & ";B3K00001-210610-00,整地,m3"
        ' Names mix half-width katakana and ASCII parentheses, as in 押土(ﾙｰｽﾞ) above, with
        ' full-width text and brackets, as here. The text is returned exactly as written with no
        ' width normalisation, so code that compares names must use the same character widths.
        strText = strText & ";B3K00001-210720-00,舗装版破砕積込（小規模土工）,m2"
        strText = strText & ";B3K00001-210830-00,人力積込,m3"
        strText = strText & ";B3K00001-211110-00,人肩運搬（積込み～運搬～取卸し）土・石,m3"
        strText = strText & ";B3K00001-211120-00,人肩運搬（積込み～運搬～取卸し）セメント等,t"
        strText = strText & ";B3K00001-211130-00,人肩運搬（積込み～運搬～取卸し）積ブロック類,m2"
        strText = strText & ";B3K00001-211140-00,人肩運搬（運搬～取卸し）,m3"
        strText = strText & ";B3K00001-211150-00,小車運搬（積込み～運搬～取卸し）土・石,m3"
        strText = strText & ";B3K00001-211160-00,小車運搬（積込み～運搬～取卸し）セメント等,t"
        strText = strText & ";B3K00001-211170-00,小車運搬（積込み～運搬～取卸し）積ブロック類,m2"
        strText = strText & ";B3K00001-211180-00,小車運搬（運搬～取卸し）,m3"
        strText = strText & ";B3K00001-211310-00,ベルトコンベヤ（ポータブル）併用人力掘削（床掘り）,m3"
        strText = strText & ";B3K00001-211320-00,ベルトコンベヤ（ポータブル）併用人力積込,m3"

        ' This is the last record whose code begins B3K00001. The next one begins B3K00002, and
        ' ascending code order holds across that change as well as within each group.
        strText = strText & ";B3K00001-211410-00,安定処理,m2"
        ' 土工
        strText = strText & ";B3K00002-220010-00,法面整形,m2"

        strText = strText & ";B3K00002-220210-00,市松芝,m2"
        strText = strText & ";B3K00002-220710-00,吹付法面取壊し,m2"
        strText = strText & ";B3K00002-220810-00,プレキャストコンクリート板,枚"
        strText = strText & ";B3K00002-220820-00,ジョイント処理,箇所"

        strText = strText & ";B3K00002-220910-00,人工張芝,m2"
        strText = strText & ";B3K00002-221110-00,基礎砕石,m2"
        strText = strText & ";B3K00002-221120-00,裏込砕石,m3"
        strText = strText & ";B3K00002-221130-00,基礎栗石,m2"
        strText = strText & ";B3K00002-221140-00,裏込栗石,m3"
        strText = strText & ";B3K00002-221150-00,採取小割,m3"
        strText = strText & ";B3K00002-221810-00,石積（練石）（複合）,m2"
        strText = strText & ";B3K00002-221820-00,石張（複合）,m2"
        strText = strText & ";B3K00002-221830-00,石積（張）,m2"
        ' The name 胴込・裏込コンクリート appears again later under code B3K00002-226110-00 with the same
        ' unit m3. Names are therefore not unique keys, and only the codes tell these two records
        ' apart.
        strText = strText & ";B3K00002-221840-00,胴込・裏込コンクリート,m3"
        strText = strText & ";B3K00002-221850-00,裏込材（クラッシャラン）,m3"
        ' 無筋・鉄筋コンクリート
        strText = strText & ";B3K00002-222110-00,ﾌﾟﾚｷｬｽﾄ擁壁設置,m"
        strText = strText & ";B3K00002-222240-00,ジオテキスタイル壁面材組立・設置,m2"
        ' The commas inside this name are full-width (，), not ASCII, so a split on ',' still gives
        ' exactly three fields: the code, the whole name and m2. An ASCII comma in any name would
        ' push the unit into a fourth field.
        strText = strText & ";B3K00002-222260-00,ジオテキスタイル敷設，まき出し・敷均し，締固め,m2"

        ' Lengths inside names, such as ０．６ｍ／個, use full-width digits, point and slash. They stay
        ' inside the name field and are never cut by the ',' or ';' split.
        strText = strText & ";B3K00002-222710-00,プレキャストＬ形側溝（製品長０．６ｍ／個）,m"
        strText = strText & ";B3K00002-222760-00,ＰＣ管,m"
        strText = strText & ";B3K00002-222770-00,暗渠排水管,m"
        strText = strText & ";B3K00002-222780-00,フィルター材,m3"
        strText = strText & ";B3K00002-222790-00,管（函）渠型側溝（製品長２ｍ／個）,m"
        strText = strText & ";B3K00002-222800-00,プレキャスト集水桝,基"
        strText = strText & ";B3K00002-222830-00,コルゲートフリューム,m"
        strText = strText & ";B3K00002-222840-00,プレキャストマンホール,基"

        strText = strText & ";B3K00002-222850-00,鉄筋コンクリート台付管,m"
        strText = strText & ";B3K00002-222860-00,ヒューム管（Ｂ形管）,m"

        strText = strText & ";B3K00002-222880-00,ボックスカルバート,m"
        strText = strText & ";B3K00002-222890-00,コルゲートパイプ,m"
        strText = strText & ";B3K00002-222940-00,現場打ち水路（本体）,m"
        strText = strText & ";B3K00002-222950-00,現場打ち集水桝・街渠桝（本体）,箇所"

        strText = strText & ";B3K00002-223010-00,安定ｼｰﾄ・ﾈｯﾄ,m2"
        strText = strText & ";B3K00002-223030-00,ｻﾝﾄﾞﾏｯﾄ,m3"
        strText = strText & ";B3K00002-223110-00,粉体噴射撹拌,本"
        strText = strText & ";B3K00002-223130-00,粉体噴射撹拌（移設）,回"
        strText = strText & ";B3K00002-223140-00,粉体噴射撹拌（軸間変更）,回"
        strText = strText & ";B3K00002-223910-00,削孔（アンカー）,m"
        strText = strText & ";B3K00002-223920-00,アンカー鋼材加工・組立・挿入・緊張・定着・頭部処理（アンカー）,本"
        strText = strText & ";B3K00002-223940-00,グラウト注入（アンカー）,m3"
        strText = strText & ";B3K00002-223950-00,ボーリングマシン移設（アンカー）,回"
        ' Units are free text, not a fixed set. Besides m, m2, m3 and t, records use counting
        ' words such as 回, 本, 基 and 個, and compound units such as 空m3 here and 掛m2 further down.
        ' Code that reads units must accept whatever string appears in the third field.
        strText = strText & ";B3K00002-223970-00,足場（アンカー）,空m3"
        strText = strText & ";B3K00002-224240-00,石積取壊し(人力),m2"
        strText = strText & ";B3K00002-224250-00,ｺﾝｸﾘｰﾄはつり,m2"
        strText = strText & ";B3K00002-224260-00,積込（コンクリート殻）,m3"
        strText = strText & ";B3K00002-224710-00,目地板,m2"
        strText = strText & ";B3K00002-224720-00,吸出し防止材設置,m2"
        strText = strText & ";B3K00002-224810-00,止水板,m"
        ' コンクリートブロック工
        strText = strText & ";B3K00002-225010-00,じゃかご,m"
        strText = strText & ";B3K00002-225020-00,止杭打込,本"
        strText = strText & ";B3K00002-225030-00,ふとんかご,m"
        strText = strText & ";B3K00002-225110-00,発泡スチロール設置,m3"
        strText = strText & ";B3K00002-225120-00,コンクリート床版,m3"
        strText = strText & ";B3K00002-225140-00,支柱設置,本"
        strText = strText & ";B3K00002-225150-00,壁面材設置,m2"
        strText = strText & ";B3K00002-225160-00,裏込砕石（軽量盛土）,m3"
        ' 橋梁下部工
        strText = strText & ";B3K00002-225210-00,現場取卸（鋼桁）,t"
        strText = strText & ";B3K00002-225220-00,現場取卸（ＰＣ桁）,本"
        strText = strText & ";B3K00002-225230-00,現場取卸（鋼管杭）,t"
        ' 付属函渠工
        strText = strText & ";B3K00002-225410-00,函渠,m3"
        strText = strText & ";B3K00002-225510-00,コンクリート（場所打函渠）,m3"
        ' 石積・ブロック積
        strText = strText & ";B3K00002-226020-00,間知ﾌﾞﾛｯｸ張,m2"
        strText = strText & ";B3K00002-226030-00,平ブロック張,m2"
        strText = strText & ";B3K00002-226040-00,連節ブロック張,m2"
        strText = strText & ";B3K00002-226050-00,緑化ブロック積,m2"
        strText = strText & ";B3K00002-226060-00,コンクリートブロック積,m2"
        strText = strText & ";B3K00002-226110-00,胴込・裏込コンクリート,m3"
        strText = strText & ";B3K00002-226120-00,胴込・裏込材（砕石）,m3"
        strText = strText & ";B3K00002-226130-00,遮水シート張,m2"
        strText = strText & ";B3K00002-226140-00,吸出し防止材（全面）設置,m2"
        strText = strText & ";B3K00002-226160-00,植樹,本"
        strText = strText & ";B3K00002-226170-00,現場打基礎コンクリート,m3"
        strText = strText & ";B3K00002-226180-00,天端ｺﾝｸﾘｰﾄ,m3"
        ' 擁壁工
        strText = strText & ";B3K00002-226310-00,小型擁壁（Ｂ）,m3"
        ' Codes 226310 and 226311 differ only in the last digit of the middle segment, yet they
        ' are separate records. Ascending order keeps them adjacent, as it does the paired paving
        ' records further down.
        strText = strText & ";B3K00002-226311-00,小型擁壁(A),m3"
        strText = strText & ";B3K00002-226320-00,重力式擁壁,m3"
        strText = strText & ";B3K00002-226330-00,もたれ式擁壁,m3"
        strText = strText & ";B3K00002-226340-00,逆Ｔ型擁壁,m3"
        strText = strText & ";B3K00002-226350-00,Ｌ型擁壁,m3"
        strText = strText & ";B3K00002-226360-00,化粧型枠,m2"
        strText = strText & ";B3K00002-226410-00,コンクリート（場所打擁壁）,m3"
        strText = strText & ";B3K00002-227010-00,殻運搬,m3"
        ' コンクリート工
        strText = strText & ";B3K00004-240010-00,コンクリート,m3"
        strText = strText & ";B3K00004-240060-00,モルタル練,m3"
        '型枠工
        strText = strText & ";B3K00004-240210-00,型枠,m2"
        strText = strText & ";B3K00004-240410-00,型枠（鉄筋構造）〔省力化構造〕,m2"
        ' 波除工
        strText = strText & ";B3K00006-310010-00,消波根固めブロック製作,個"
        strText = strText & ";B3K00006-310040-00,消波根固めブロック運搬,個"
        strText = strText & ";B3K00006-310050-00,消波根固めブロック仮置,個"
        strText = strText & ";B3K00006-310070-00,消波根固めブロック据付,個"
        strText = strText & ";B3K00006-310210-00,根固めブロック撤去,個"
        strText = strText & ";B3K00006-310410-00,捨石,m3"
        strText = strText & ";B3K00006-310420-00,表面均し,m2"
        ' 塵芥処理工
        strText = strText & ";B3K00007-320210-00,不陸整正・締固め,m2"
        strText = strText & ";B3K00007-320310-00,施肥,m2"
        strText = strText & ";B3K00007-320320-00,抜根,m2"
        ' 伐木除根
        strText = strText & ";B3K00007-320510-00,伐木・伐竹（伐木除根）,m2"
        strText = strText & ";B3K00007-320530-00,除根（伐木除根）,m2"
        strText = strText & ";B3K00007-320540-00,整地（伐木除根）,m2"
        strText = strText & ";B3K00007-320550-00,集積（人力施工）（伐木除根）,m2"
        strText = strText & ";B3K00007-320560-00,集積積込み（機械施工）（伐木除根）,m2"
        strText = strText & ";B3K00007-320570-00,積込み（人力施工）（伐木除根）,m2"
        strText = strText & ";B3K00007-320580-00,運搬（伐木除根）,m2"
        strText = strText & ";B3K00007-320590-00,伐木・伐竹（複合）,m2"
        strText = strText & ";B3K00007-320710-00,散在塵芥収集,m2"
        strText = strText & ";B3K00007-320720-00,堆積塵芥収集（機械処理）,m3"
        strText = strText & ";B3K00007-320730-00,堆積塵芥収集（人力処理）,m3"

        ' グラウチング工
        strText = strText & ";B3K00007-320810-00,注入,m3"
        strText = strText & ";B3K00007-320820-00,削孔,孔"
        strText = strText & ";B3K00007-320830-00,注入設備据付・解体,回"
        strText = strText & ";B3K00007-321410-00,河床等掘削,m3"
        strText = strText & ";B3K00007-321420-00,軟弱土等運搬,m3"
        ' 雑工
        ' 巨石張工
        strText = strText & ";B3K00007-321510-00,巨石張（練）,m2"
        strText = strText & ";B3K00007-321520-00,巨石張（空）,m2"
        strText = strText & ";B3K00007-321530-00,巨石積（練）,m2"
        strText = strText & ";B3K00007-321570-00,巨石採取,個"
        strText = strText & ";B3K00007-322120-00,プレキャスト基礎,m"
        strText = strText & ";B3K00007-322140-00,中詰コンクリート打設,m3"
        strText = strText & ";B3K00007-322210-00,かごマット設置（スロープ型）,m2"
        ' 植生工
        strText = strText & ";B3K00007-322310-00,野芝種子吹付,m2"
        strText = strText & ";B3K00007-322320-00,被覆シート張,m2"
        strText = strText & ";B3K00007-322330-00,養生（散水養生）,m2"
        strText = strText & ";B3K00007-322430-00,袋詰玉石,袋"

        strText = strText & ";B3K00007-322510-00,グラウトホール,組"

        ' 光ケーブル配管工
        strText = strText & ";B3K00007-322710-00,掘削（光ｹｰﾌﾞﾙ配管）,m3"
        strText = strText & ";B3K00007-322720-00,埋戻し・締固め,m3"
        strText = strText & ";B3K00007-322780-00,配管設置（埋設部）,m"
        strText = strText & ";B3K00007-322800-00,配管設置（露出部）,m"
        strText = strText & ";B3K00007-322810-00,ハンドホール,個"
        ' 構造物とりこわし工
        strText = strText & ";B3K00007-322910-00,笠コンクリートブロック,m"

        ' 砂防土工
        strText = strText & ";B3K00008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3"
        strText = strText & ";B3K00008-330020-00,押土(ﾙｰｽﾞ)(砂防),m3"
        strText = strText & ";B3K00008-330030-00,土砂等運搬(砂防),m3"
        strText = strText & ";B3K00008-330040-00,掘削(砂防),m3"
        ' さく孔工
        strText = strText & ";B3K00009-340110-00,ボーリング,m"
        strText = strText & ";B3K00009-340120-00,保孔管,m"
        strText = strText & ";B3K00009-340130-00,ボーリング仮設機材,回"
        strText = strText & ";B3K00009-340140-00,足場（地表）,空m3"
        ' 舗装工
        strText = strText & ";B3K00010-410010-00,不陸整正,m2"
        ' Paving layers come in pairs whose codes differ by one in the last digit of the middle
        ' segment: 410030 for (車道・路肩部) and 410031 for (歩道部). Splitting
        ' B3K00010-410031-00,下層路盤(歩道部),m2 on ',' gives the code, 下層路盤(歩道部) and m2.
        strText = strText & ";B3K00010-410030-00,下層路盤(車道・路肩部),m2"
        strText = strText & ";B3K00010-410031-00,下層路盤(歩道部),m2"
        strText = strText & ";B3K00010-410040-00,上層路盤(車道・路肩部),m2"
        strText = strText & ";B3K00010-410041-00,上層路盤(歩道部),m2"
        strText = strText & ";B3K00010-410240-00,基層(車道・路肩部),m2"
        strText = strText & ";B3K00010-410241-00,基層(歩道部),m2"
        strText = strText & ";B3K00010-410250-00,中間層(車道・路肩部),m2"
        strText = strText & ";B3K00010-410251-00,中間層(歩道部),m2"
        strText = strText & ";B3K00010-410260-00,表層(車道・路肩部),m2"
        strText = strText & ";B3K00010-410261-00,表層(歩道部),m2"

        strText = strText & ";B3K00010-410330-00,ｱｽｶｰﾌﾞ,m"
        strText = strText & ";B3K00010-410510-00,排水性舗装・表層(車道・路肩部),m2"
        strText = strText & ";B3K00010-410650-00,フィルター層,m2"
        strText = strText & ";B3K00010-410660-00,透水性アスファルト舗装,m2"

        strText = strText & ";B3K00010-411010-00,踏掛版,m3"

        ' 道路付属物工
        ' 交通安全施設工
        strText = strText & ";B3K00011-420280-00,簡易ケーブルクレーン（１ｔ吊）設置・撤去,基"
        ' Half-width katakana with ASCII parentheses appears again in 基礎ﾌﾞﾛｯｸ(立入防止柵), while
        ' neighbouring records use full-width text. Both forms are kept exactly as typed in the
        ' returned name.
        strText = strText & ";B3K00011-420820-00,基礎ﾌﾞﾛｯｸ(立入防止柵),個"
        strText = strText & ";B3K00011-420830-00,支柱,本"
        strText = strText & ";B3K00011-420840-00,金網(ﾌｪﾝｽ)・支柱(立入防止柵),m"

        strText = strText & ";B3K00011-420910-00,車止めポスト,本"
        strText = strText & ";B3K00011-421010-00,防雪柵,m"
        strText = strText & ";B3K00011-421050-00,防雪柵現地張出し・収納,m"
        strText = strText & ";B3K00011-421110-00,雪崩予防柵,基"
        strText = strText & ";B3K00011-421120-00,吊柵アンカー,本"
        ' 橋梁用防護柵工
        strText = strText & ";B3K00011-421410-00,ボックスビーム,m"
        ' 高落下物等防止柵工
        strText = strText & ";B3K00011-421810-00,落下物等防止柵,m"
        ' 縁石工
        strText = strText & ";B3K00011-422510-00,歩車道境界ブロック,m"
        strText = strText & ";B3K00011-422520-00,地先境界ブロック,m"
        strText = strText & ";B3K00011-422530-00,特殊ﾌﾞﾛｯｸ舗装,m2"
        strText = strText & ";B3K00011-422540-00,歩車道境界ﾌﾞﾛｯｸ撤去,m"
        strText = strText & ";B3K00011-422550-00,地先境界ﾌﾞﾛｯｸ撤去,m"
        strText = strText & ";B3K00011-422710-00,排水桝,箇所"

        strText = strText & ";B3K00011-422720-00,橋名板取付,箇所"
        strText = strText & ";B3K00011-422740-00,橋梁用高欄,m"
        strText = strText & ";B3K00011-422750-00,飾り高欄,m"


        ' 道路標識工
        strText = strText & ";B3K00011-422910-00,距離標,本"
        ' 雪寒対策工
        strText = strText & ";B3K00011-423010-00,スノーポール設置・撤去,本"
        ' 路面切削工
        strText = strText & ";B3K00012-430010-00,路面切削,m2"
        strText = strText & ";B3K00012-430020-00,殻運搬（路面切削）,m3"
        ' 舗装打換工
        strText = strText & ";B3K00012-430310-00,舗装版破砕,m2"
        strText = strText & ";B3K00012-430510-00,舗装版切断,m"
        ' 防護柵工
        strText = strText & ";B3K00012-431010-00,素地調整,m2"
        strText = strText & ";B3K00012-431020-00,付属構造物塗替,m2"
        strText = strText & ";B3K00012-431120-00,張紙防止塗装,m2"
        strText = strText & ";B3K00012-431570-00,鋼板巻立て,m2"
        strText = strText & ";B3K00012-431580-00,現場溶接,m"

        strText = strText & ";B3K00012-431630-00,フーチングアンカー削孔・定着,箇所"
        strText = strText & ";B3K00012-431660-00,鋼板取付,m2"
        ' 修繕工
        strText = strText & ";B3K00012-431810-00,支承取替（鋼橋）,基"
        strText = strText & ";B3K00012-431820-00,支承取替（ＰＣ橋）,基"
        strText = strText & ";B3K00012-431830-00,足場,m2"
        ' 道路巡回及び清掃
        ' 路面清掃
        strText = strText & ";B3K00012-432510-00,路面清掃（路肩部・人力）,km"
        strText = strText & ";B3K00012-432520-00,路面清掃（歩道等・人力）,m2"
        '視線誘導標清掃工
        strText = strText & ";B3K00012-432810-00,視線誘導標清掃,本"
        ' 溝清掃
        strText = strText & ";B3K00012-433510-00,側溝清掃（人力清掃工）,m"
        strText = strText & ";B3K00012-433710-00,桝清掃（人力清掃工）,箇所"
        ' 鋼橋補修
        strText = strText & ";B3K00012-434210-00,チッピング（厚１～２ｃｍ）,m2"
        strText = strText & ";B3K00012-434220-00,アンカーボルト挿入,本"
        strText = strText & ";B3K00012-434320-00,芯出し素地調整,m2"
        strText = strText & ";B3K00012-434330-00,現場孔明,本"
        strText = strText & ";B3K00012-434350-00,連結板取付,箇所"
        ' 現場溶接 with unit m appeared earlier under code 431580. This record has the same name and
        ' unit but code 434360, so only the code distinguishes them.
        strText = strText & ";B3K00012-434360-00,現場溶接,m"
        strText = strText & ";B3K00012-434370-00,ボルト締め,本"
        ' 側溝等修繕
        strText = strText & ";B3K00012-434810-00,路肩整正（人力による土はね）,m2"
        strText = strText & ";B3K00012-435010-00,ガードレール復旧,m"
        strText = strText & ";B3K00012-435011-00,ガードパイプ復旧,m"
        ' コンクリート補修
        strText = strText & ";B3K00012-435810-00,コンクリート削孔,箇所"
        strText = strText & ";B3K00012-435820-00,コンクリート巻立て,m3"
        ' 掛m2 is a compound unit string, like 空m3 earlier. It is returned verbatim in the third
        ' field.
        strText = strText & ";B3K00012-435830-00,足場（適用範囲外コンクリート巻立て工）,掛m2"
        strText = strText & ";B3K00012-435840-00,下地処理（適用範囲外コンクリート巻立て工）,m2"
        strText = strText & ";B3K00012-435850-00,型枠（適用範囲外コンクリート巻立て工）,m2"
        strText = strText & ";B3K00012-435860-00,コンクリート（適用範囲外コンクリート巻立て工）,m3"

        ' Three drilling methods for one task are separate records with consecutive codes and the
        ' unit 孔; only the bracketed method in the name tells them apart. One name nests
        ' full-width ［］ inside full-width （）, and neither contains a separator character.
        strText = strText & ";B3K00012-435910-00,コンクリート削孔（コアボーリングマシン）,孔"
        strText = strText & ";B3K00012-435920-00,コンクリート削孔（ハンマドリル）,孔"
        strText = strText & ";B3K00012-435930-00,コンクリート削孔（さく岩機［ハンドドリル］）,孔"
        strText = strText & ";B3K00012-435940-00,アンカー,本"
        strText = strText & ";B3K00012-435950-00,充填補修,孔"

        ' 電線共同溝工
        strText = strText & ";B3K00013-440410-00,床掘り,m3"
        strText = strText & ";B3K00013-440420-00,埋戻し・締固め,m3"
        strText = strText & ";B3K00013-440440-00,管路材設置,m"
        strText = strText & ";B3K00013-440450-00,プレキャストボックスブロック設置,個"
        strText = strText & ";B3K00013-440460-00,蓋設置,組"
        strText = strText & ";B3K00013-440480-00,軽量鋼矢板設置・撤去,m"
        strText = strText & ";B3K00013-440490-00,覆工板設置・撤去,m2"
        strText = strText & ";B3K00013-440500-00,舗装版破砕積込,m2"
        strText = strText & ";B3K00013-440510-00,運搬（電線共同溝）,m3"
        ' 橋梁補修工
        ' コンクリート工
        strText = strText & ";B3K00015-471210-00,型枠（鋼橋床版）,m2"
        strText = strText & ";B3K00015-471220-00,養生（鋼橋床版）,m2"
        strText = strText & ";B3K00015-473310-00,コンクリートアンカーボルト設置,本"
        strText = strText & ";B3K00015-473320-00,排水管設置,m"
        ' その他 執行機関指定単価
        strText = strText & ";B3K00130-010410-00,現場発生品・支給品運搬,回"


        ' The whole list is returned as one string, and splitting it is left to the caller. Every
        ' record has exactly three ASCII-comma fields, so a split on ',' that gives any other
        ' count means a record was edited without keeping that format.
        Return strText
    End Function

End Class
