Option Strict Off
Option Explicit On

Imports SK.Classes.Model
Imports SK.Classes.Common
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

Partial Public Class Data_単価表リスト

    ''' <summary>
    ''' Returns one string of entries in the form "code,name,unit", joined by ";", with a leading
    ''' ";" and no trailing one. The only setting read is the key "発注者", and the dictionary is not
    ''' modified. dic設定 must not be Nothing, because ContainsKey would then throw. The output order
    ''' is fixed: base items, then the 平成21年度 items, the SP items, the 平成25年度 item, any regional
    ''' items, the 平成29年度 ICT items, the 平成31年度 CD items, and finally any 東京都 items.
    ''' </summary>
    Public Function SekoPItiran_415パッケージ_平成31年4月基準単価(dic設定 As Dictionary(Of String, Object)) As String
        ' Ret stays as declared until the builder's text is copied into it after every group has
        ' been appended, so any value the function returns is the complete list for the given
        ' settings.
        Dim Ret As String = ""
        ' One builder receives every group in the order the Append calls are written. Nothing
        ' later sorts, filters or removes entries, so callers see exactly this source order,
        ' duplicate names included.
        Dim SB As New System.Text.StringBuilder
        ' Entries are separated by ";" and the fields inside an entry by an ASCII comma. An item
        ' name therefore must contain neither character. Names that need a comma use the
        ' full-width "，" instead.
        Dim C As String = ";"
        ' The Try encloses the fixed appends and both reads of dic設定. A failure at any point, such
        ' as a missing dictionary, therefore leaves through the Catch and Finally below instead of
        ' reaching the Return.
        Try
            '作成。
            SB.Clear()
            ' The list opens with a separator, so the result always starts with ";" and splitting
            ' it on ";" gives an empty first element before the first item. For example, the
            ' output begins ";B3K00001-210010-00,押土(ﾙｰｽﾞ),m3;B3K00001-210020-00,...". Every later
            ' group follows the same rule: a separator goes before the group, and the group's last
            ' item has none after it.
            SB.Append(C)
            ' Each entry has exactly three fields: code, name and unit. Units are free text, such
            ' as m3, 回, 空m3 or 掛m2, and are not checked.
            SB.Append("B3K00001-210010-00,押土(ﾙｰｽﾞ),m3") : SB.Append(C)
            ' Each line pairs an entry with a separator, giving "entry;". If the C were dropped
            ' from any middle line, two entries would run together, e.g.
            ' "...,m3B3K00001-210030-00,...". That would make one element whose comma split gives
            ' five fields instead of three.
            SB.Append("B3K00001-210020-00,積込(ﾙｰｽﾞ),m3") : SB.Append(C)
            SB.Append("B3K00001-210030-00,床掘り,m3") : SB.Append(C)
            SB.Append("B3K00001-210070-00,掘削補助機械搬入搬出,回") : SB.Append(C)
            SB.Append("B3K00001-210080-00,基面整正,m2") : SB.Append(C)
            SB.Append("B3K00001-210100-00,掘削,m3") : SB.Append(C)
            SB.Append("B3K00001-210110-00,土砂等運搬,m3") : SB.Append(C)
            ' This ICT variant 210120 sits next to plain 掘削 210100 and marks ICT only in its name,
            ' with the usual -00 tail. The later ICT group marks it in the code tail instead, as
            ' in B3K00001-210030-ICT.
            SB.Append("B3K00001-210120-00,掘削（ＩＣＴ）,m3") : SB.Append(C)
            SB.Append("B3K00001-210260-00,転石破砕,m3") : SB.Append(C)
            SB.Append("B3K00001-210410-00,埋戻し,m3") : SB.Append(C)
            SB.Append("B3K00001-210450-00,タンパ締固め,m3") : SB.Append(C)
            ' This base name uses half-width parentheses and plain 盛土. The -N entry with the same
            ' middle part reads 路体（築堤）盛土・埋戻, and the SP entry uses a half-width middle dot. The
            ' three spellings cannot be matched to each other as text.
            SB.Append("B3K00001-210510-00,路体(築堤)盛土,m3") : SB.Append(C)
            SB.Append("B3K00001-210520-00,路床盛土,m3") : SB.Append(C)
            SB.Append("B3K00001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3") : SB.Append(C)
            SB.Append("B3K00001-210580-00,路床盛土（ＩＣＴ）,m3") : SB.Append(C)
            SB.Append("B3K00001-210610-00,整地,m3") : SB.Append(C)
            SB.Append("B3K00001-210720-00,舗装版破砕積込（小規模土工）,m2") : SB.Append(C)
            SB.Append("B3K00001-210830-00,人力積込,m3") : SB.Append(C)
            ' Names may hold full-width brackets and the wave dash ～. Only the ASCII comma and the
            ' semicolon split the string, so these characters pass through as part of the name.
            SB.Append("B3K00001-211110-00,人肩運搬（積込み～運搬～取卸し）土・石,m3") : SB.Append(C)
            SB.Append("B3K00001-211120-00,人肩運搬（積込み～運搬～取卸し）セメント等,t") : SB.Append(C)
            SB.Append("B3K00001-211130-00,人肩運搬（積込み～運搬～取卸し）積ブロック類,m2") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00001-211140-00,人肩運搬（運搬～取卸し）,m3") : SB.Append(C)
            SB.Append("B3K00001-211150-00,小車運搬（積込み～運搬～取卸し）土・石,m3") : SB.Append(C)
            SB.Append("B3K00001-211160-00,小車運搬（積込み～運搬～取卸し）セメント等,t") : SB.Append(C)
            SB.Append("B3K00001-211170-00,小車運搬（積込み～運搬～取卸し）積ブロック類,m2") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00001-211180-00,小車運搬（運搬～取卸し）,m3") : SB.Append(C)
            SB.Append("B3K00001-211410-00,安定処理,m2") : SB.Append(C)
            ' The prefix changes here from B3K00001 to B3K00002, and the middle part from the
            ' 21xxxx range to 22xxxx. In the base entries each prefix group keeps to one such
            ' range, and the groups follow in ascending order, with B3K00130 last.
            SB.Append("B3K00002-220010-00,法面整形,m2") : SB.Append(C)
            SB.Append("B3K00002-220070-00,法面整形（ＩＣＴ）,m2") : SB.Append(C)
            SB.Append("B3K00002-220210-00,市松芝,m2") : SB.Append(C)
            SB.Append("B3K00002-220710-00,吹付法面取壊し,m2") : SB.Append(C)
            SB.Append("B3K00002-220810-00,プレキャストコンクリート板,枚") : SB.Append(C)
            SB.Append("B3K00002-220820-00,ジョイント処理,箇所") : SB.Append(C)
            SB.Append("B3K00002-220910-00,人工張芝,m2") : SB.Append(C) ' 平成23年度新設
            SB.Append("B3K00002-221110-00,基礎砕石,m2") : SB.Append(C)
            SB.Append("B3K00002-221120-00,裏込砕石,m3") : SB.Append(C)
            SB.Append("B3K00002-221810-00,石積（練石）（複合）,m2") : SB.Append(C)
            SB.Append("B3K00002-221820-00,石張（複合）,m2") : SB.Append(C)
            SB.Append("B3K00002-221830-00,石積（張）,m2") : SB.Append(C)
            SB.Append("B3K00002-221840-00,胴込・裏込コンクリート,m3") : SB.Append(C)
            SB.Append("B3K00002-221850-00,裏込材（クラッシャラン）,m3") : SB.Append(C)
            SB.Append("B3K00002-221910-00,平石張,m2") : SB.Append(C)
            ' The name is in half-width katakana. The SP entry B3K40002-222110-00 spells the same
            ' words in full-width katakana, so stripping "SP " from it would still not give this
            ' exact text.
            SB.Append("B3K00002-222110-00,ﾌﾟﾚｷｬｽﾄ擁壁設置,m") : SB.Append(C)
            SB.Append("B3K00002-222210-00,補強土壁壁面材組立・設置,m2") : SB.Append(C)
            SB.Append("B3K00002-222220-00,補強材取付,m") : SB.Append(C)
            ' The full-width "，" keeps this name in one field; an ASCII comma would split the
            ' entry into four fields. The same name appears again at 222270, so only the code
            ' tells these two apart.
            SB.Append("B3K00002-222230-00,まき出し・敷均し，締固め,m3") : SB.Append(C)
            SB.Append("B3K00002-222240-00,ジオテキスタイル壁面材組立・設置,m2") : SB.Append(C)
            SB.Append("B3K00002-222260-00,ジオテキスタイル敷設,m2") : SB.Append(C)
            SB.Append("B3K00002-222270-00,まき出し・敷均し，締固め,m3") : SB.Append(C)
            ' The full-width digits, full-width period and full-width slash in this name are not
            ' separators, so the name stays one field.
            SB.Append("B3K00002-222710-00,プレキャストＬ形側溝（製品長０．６ｍ／個）,m") : SB.Append(C)
            SB.Append("B3K00002-222760-00,ＰＣ管,m") : SB.Append(C)
            SB.Append("B3K00002-222770-00,暗渠排水管,m") : SB.Append(C)
            SB.Append("B3K00002-222780-00,フィルター材,m3") : SB.Append(C)
            SB.Append("B3K00002-222790-00,管（函）渠型側溝,m") : SB.Append(C)
            SB.Append("B3K00002-222800-00,プレキャスト集水桝,基") : SB.Append(C)
            SB.Append("B3K00002-222830-00,コルゲートフリューム,m") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00002-222840-00,プレキャストマンホール,基") : SB.Append(C)
            SB.Append("B3K00002-222850-00,鉄筋コンクリート台付管,m") : SB.Append(C) ' 平成25年度より追加
            ' Code 222860-00 is ヒューム管（Ｂ形管）, while the -N entry with the same middle part is named
            ' 遠心力鉄筋コンクリート管（Ｂ形）. Here the tail alone separates two differently named items.
            SB.Append("B3K00002-222860-00,ヒューム管（Ｂ形管）,m") : SB.Append(C)
            SB.Append("B3K00002-222880-00,ボックスカルバート,m") : SB.Append(C)
            SB.Append("B3K00002-222890-00,コルゲートパイプ,m") : SB.Append(C) ' 平成29年度より追加
            SB.Append("B3K00002-222940-00,現場打ち水路（本体）,m") : SB.Append(C)
            SB.Append("B3K00002-222950-00,現場打ち集水桝・街渠桝（本体）,箇所") : SB.Append(C)
            ' Half-width katakana names such as this one are kept as written. The method does no
            ' width normalisation, so a lookup by name must use the same character widths.
            SB.Append("B3K00002-223010-00,安定ｼｰﾄ・ﾈｯﾄ,m2") : SB.Append(C)
            SB.Append("B3K00002-223030-00,ｻﾝﾄﾞﾏｯﾄ,m3") : SB.Append(C)
            SB.Append("B3K00002-223110-00,粉体噴射撹拌,本") : SB.Append(C)
            SB.Append("B3K00002-223130-00,粉体噴射撹拌（移設）,回") : SB.Append(C)
            SB.Append("B3K00002-223140-00,粉体噴射撹拌（軸間変更）,回") : SB.Append(C)
            SB.Append("B3K00002-223910-00,削孔（アンカー）,m") : SB.Append(C)
            ' No length limit applies to a name. This long one is appended like any other, and its
            ' SP counterpart differs only by the "SP " prefix.
            SB.Append("B3K00002-223920-00,アンカー鋼材加工・組立・挿入・緊張・定着・頭部処理（アンカー）,本") : SB.Append(C)
            SB.Append("B3K00002-223940-00,グラウト注入（アンカー）,m3") : SB.Append(C)
            SB.Append("B3K00002-223950-00,ボーリングマシン移設（アンカー）,回") : SB.Append(C)
            ' The unit 空m3 also appears on B3K00009-340140-00 and on the SP copy of this item.
            ' Together with 掛m2 later on, it shows that units cannot be assumed to be bare m, m2
            ' or m3.
            SB.Append("B3K00002-223970-00,足場（アンカー）,空m3") : SB.Append(C)
            SB.Append("B3K00002-224240-00,石積とりこわし（人力）,m2") : SB.Append(C)
            SB.Append("B3K00002-224250-00,ｺﾝｸﾘｰﾄはつり,m2") : SB.Append(C)
            SB.Append("B3K00002-224260-00,積込（コンクリート殻）,m3") : SB.Append(C)
            SB.Append("B3K00002-224410-00,コンクリート削孔（電動ハンマドリル４０ｍｍ）,孔") : SB.Append(C)
            SB.Append("B3K00002-224420-00,コンクリート削孔（さく岩機）,孔") : SB.Append(C)
            SB.Append("B3K00002-224430-00,コンクリート削孔（コンクリート穿孔機）,孔") : SB.Append(C)
            SB.Append("B3K00002-224710-00,目地板,m2") : SB.Append(C)
            SB.Append("B3K00002-224720-00,吸出し防止材設置,m2") : SB.Append(C) ' 平成25年度追加
            SB.Append("B3K00002-224810-00,止水板,m") : SB.Append(C)
            SB.Append("B3K00002-224910-00,高欄撤去,m") : SB.Append(C)
            SB.Append("B3K00002-224920-00,アスファルト舗装版破砕・積込み,m3") : SB.Append(C)
            SB.Append("B3K00002-224930-00,床版１次破砕・撤去,m3") : SB.Append(C)
            ' Units vary freely within one prefix group: this entry uses t while its neighbours
            ' use m3. A unit has to be read from each entry and never inferred from the code
            ' range.
            SB.Append("B3K00002-224940-00,桁１次切断・撤去,t") : SB.Append(C)
            SB.Append("B3K00002-224970-00,床版１次及び２次破砕・撤去,m3") : SB.Append(C)
            SB.Append("B3K00002-224980-00,桁１次及び２次切断・撤去,t") : SB.Append(C)
            SB.Append("B3K00002-224990-00,アスファルト塊運搬,m3") : SB.Append(C)
            SB.Append("B3K00002-225000-00,床版運搬,m3") : SB.Append(C)
            SB.Append("B3K00002-225010-00,じゃかご,m") : SB.Append(C)
            SB.Append("B3K00002-225020-00,止杭打込,本") : SB.Append(C)
            SB.Append("B3K00002-225030-00,ふとんかご,m") : SB.Append(C)
            SB.Append("B3K00002-225110-00,発泡スチロール設置,m3") : SB.Append(C)
            SB.Append("B3K00002-225120-00,コンクリート床版,m3") : SB.Append(C)
            SB.Append("B3K00002-225140-00,支柱設置,本") : SB.Append(C)
            SB.Append("B3K00002-225150-00,壁面材設置,m2") : SB.Append(C)
            SB.Append("B3K00002-225160-00,裏込砕石（軽量盛土）,m3") : SB.Append(C)
            SB.Append("B3K00002-225210-00,現場取卸（鋼桁）,t") : SB.Append(C)
            SB.Append("B3K00002-225220-00,現場取卸（ＰＣ桁）,本") : SB.Append(C)
            SB.Append("B3K00002-225230-00,現場取卸（鋼管杭）,t") : SB.Append(C) ' B3K00002-225210-00と同様
            ' Tail 225410 is reused by the three-prefecture branch as B3KH0002-225410-00 and by
            ' the 東京都 block as B3K00002-225410-EH, each time with its own name. This base entry is
            ' present in every output.
            SB.Append("B3K00002-225410-00,函渠,m3") : SB.Append(C) ' 平成31年度より追加
            SB.Append("B3K00002-225510-00,コンクリート（場所打函渠）,m3") : SB.Append(C) ' 平成31年度より追加
            SB.Append("B3K00002-226020-00,間知ﾌﾞﾛｯｸ張,m2") : SB.Append(C)
            SB.Append("B3K00002-226030-00,平ブロック張,m2") : SB.Append(C)
            SB.Append("B3K00002-226040-00,連節ブロック張,m2") : SB.Append(C)
            SB.Append("B3K00002-226050-00,緑化ブロック積,m2") : SB.Append(C)
            SB.Append("B3K00002-226060-00,コンクリートブロック積,m2") : SB.Append(C)
            ' The name 胴込・裏込コンクリート also belongs to 221840. These two base entries differ only in
            ' code, and so do their B3KH copies in the three-prefecture branch.
            SB.Append("B3K00002-226110-00,胴込・裏込コンクリート,m3") : SB.Append(C)
            SB.Append("B3K00002-226120-00,胴込・裏込材（砕石）,m3") : SB.Append(C)
            SB.Append("B3K00002-226130-00,遮水シート張,m2") : SB.Append(C)
            SB.Append("B3K00002-226140-00,吸出し防止材（全面）設置,m2") : SB.Append(C)
            SB.Append("B3K00002-226160-00,植樹,本") : SB.Append(C)
            SB.Append("B3K00002-226170-00,現場打基礎コンクリート,m3") : SB.Append(C)
            SB.Append("B3K00002-226180-00,天端ｺﾝｸﾘｰﾄ,m3") : SB.Append(C)
            SB.Append("B3K00002-226220-00,プレキャスト基礎ブロック,m") : SB.Append(C)
            SB.Append("B3K00002-226230-00,大型ブロック積,m2") : SB.Append(C)
            ' Code 226310 writes （Ｂ） in full-width letters, while 226311 writes (A) in half-width.
            ' A code ending in 1 follows its neighbour ending in 0, the same pattern as
            ' 410030/410031 and 435010/435011.
            SB.Append("B3K00002-226310-00,小型擁壁（Ｂ）,m3") : SB.Append(C)
            SB.Append("B3K00002-226311-00,小型擁壁(A),m3") : SB.Append(C)
            SB.Append("B3K00002-226320-00,重力式擁壁,m3") : SB.Append(C)
            SB.Append("B3K00002-226330-00,もたれ式擁壁,m3") : SB.Append(C)
            SB.Append("B3K00002-226340-00,逆Ｔ型擁壁,m3") : SB.Append(C)
            SB.Append("B3K00002-226350-00,Ｌ型擁壁,m3") : SB.Append(C)
            SB.Append("B3K00002-226360-00,化粧型枠,m2") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00002-226410-00,コンクリート（場所打擁壁）,m3") : SB.Append(C) '平成31年度追加
            SB.Append("B3K00002-227010-00,殻運搬,m3") : SB.Append(C)
            SB.Append("B3K00003-230960-00,コンクリート打設（深礎工）,m3") : SB.Append(C)
            ' コンクリート is the name of several codes: this one, B3K00012-431730-00,
            ' B3K00004-CD240010-00 at the end of the fixed part, and the B3KH copies of 240010 and
            ' 431730. Only the code identifies the item.
            SB.Append("B3K00004-240010-00,コンクリート,m3") : SB.Append(C)
            SB.Append("B3K00004-240060-00,モルタル練,m3") : SB.Append(C)
            SB.Append("B3K00004-240210-00,型枠,m2") : SB.Append(C)
            SB.Append("B3K00004-240410-00,型枠（鉄筋構造）〔省力化構造〕,m2") : SB.Append(C)
            ' The 消波根固めブロック series is counted in 個. The SP group repeats six of these middle parts
            ' under B3K40006 with the same unit, but leaves out 310210.
            SB.Append("B3K00006-310010-00,消波根固めブロック製作,個") : SB.Append(C)
            SB.Append("B3K00006-310040-00,消波根固めブロック運搬,個") : SB.Append(C)
            SB.Append("B3K00006-310070-00,消波根固めブロック据付け,個") : SB.Append(C)
            SB.Append("B3K00006-310100-00,消波根固めブロック横取り,個") : SB.Append(C)
            SB.Append("B3K00006-310180-00,消波根固めブロック積込み,個") : SB.Append(C)
            SB.Append("B3K00006-310190-00,消波根固めブロック荷卸,個") : SB.Append(C)
            SB.Append("B3K00006-310210-00,根固めブロック撤去,個") : SB.Append(C) ' 平成22年度新設
            SB.Append("B3K00006-310410-00,捨石,m3") : SB.Append(C)
            SB.Append("B3K00006-310420-00,表面均し,m2") : SB.Append(C)
            ' 除草 and 集草 here share their names with B3K00012-432110-00 and B3K00012-432140-00. The
            ' two pairs differ in prefix and range, not in wording.
            SB.Append("B3K00007-320010-00,除草,m2") : SB.Append(C)
            SB.Append("B3K00007-320030-00,集草,m2") : SB.Append(C)
            SB.Append("B3K00007-320040-00,積込・荷卸,m2") : SB.Append(C)
            SB.Append("B3K00007-320050-00,運搬（堤防除草）,m2") : SB.Append(C)
            ' This name contains three full-width commas, and each must stay full-width. With
            ' ASCII commas, the entry's field count would rise from three to six.
            SB.Append("B3K00007-320070-00,除草，集草（人力），梱包，積込・荷卸（総合）,m2") : SB.Append(C) ' 平成31年度より追加
            SB.Append("B3K00007-320080-00,除草，集草（機械），梱包，積込・荷卸（総合）,m2") : SB.Append(C) ' 平成31年度より追加
            SB.Append("B3K00007-320090-00,梱包,m2") : SB.Append(C) ' 平成31年度より追加
            SB.Append("B3K00007-320210-00,不陸整正・締固め,m2") : SB.Append(C)
            SB.Append("B3K00007-320310-00,施肥,m2") : SB.Append(C)
            SB.Append("B3K00007-320320-00,抜根,m2") : SB.Append(C)
            SB.Append("B3K00007-320510-00,伐木・伐竹（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320530-00,除根（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320540-00,整地（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320550-00,集積（人力施工）（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320560-00,集積積込み（機械施工）（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320570-00,積込み（人力施工）（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320580-00,運搬（伐木除根）,m2") : SB.Append(C)
            SB.Append("B3K00007-320590-00,伐木・伐竹（複合）,m2") : SB.Append(C)
            ' 散在塵芥収集 is measured in m2, while the two 堆積塵芥収集 entries after it use m3. Neighbouring
            ' entries here switch units.
            SB.Append("B3K00007-320710-00,散在塵芥収集,m2") : SB.Append(C)
            SB.Append("B3K00007-320720-00,堆積塵芥収集（機械処理）,m3") : SB.Append(C)
            SB.Append("B3K00007-320730-00,堆積塵芥収集（人力処理）,m3") : SB.Append(C)
            SB.Append("B3K00007-320810-00,注入,m3") : SB.Append(C)
            ' 削孔 here is counted in 孔, while B3K00012-435810-00 コンクリート削孔 uses 箇所. Similar names do
            ' not imply the same unit.
            SB.Append("B3K00007-320820-00,削孔,孔") : SB.Append(C)
            SB.Append("B3K00007-320830-00,注入設備据付・解体,回") : SB.Append(C)
            SB.Append("B3K00007-321410-00,河床等掘削,m3") : SB.Append(C)
            SB.Append("B3K00007-321420-00,軟弱土等運搬,m3") : SB.Append(C)
            SB.Append("B3K00007-321510-00,巨石張（練）,m2") : SB.Append(C)
            SB.Append("B3K00007-321520-00,巨石張（空）,m2") : SB.Append(C)
            SB.Append("B3K00007-321530-00,巨石積（練）,m2") : SB.Append(C)
            SB.Append("B3K00007-321570-00,巨石採取,個") : SB.Append(C)
            SB.Append("B3K00007-321710-00,木杭打,本") : SB.Append(C)
            SB.Append("B3K00007-322120-00,プレキャスト基礎,m") : SB.Append(C) ' 名称に基礎捨石工と表示する事！ 平成25年度より 1号 2号 物を合成
            SB.Append("B3K00007-322140-00,中詰コンクリート打設,m3") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00007-322210-00,かごマット設置（スロープ型）,m2") : SB.Append(C) ' 平成25年度より 1 スロープ型の方は複合単価 2016詳細 リスト
            SB.Append("B3K00007-322310-00,野芝種子吹付,m2") : SB.Append(C) ' 平成25 年度より名称統一の為名称変更
            SB.Append("B3K00007-322320-00,被覆シート張,m2") : SB.Append(C)
            SB.Append("B3K00007-322330-00,養生（散水養生）,m2") : SB.Append(C) ' 平成25年度より名称統一の為名称変更(被服シート)
            SB.Append("B3K00007-322430-00,袋詰玉石,袋") : SB.Append(C) ' 平成23年度より追加
            SB.Append("B3K00007-322510-00,グラウトホール,組") : SB.Append(C) ' 平成23年度より追加
            SB.Append("B3K00007-322710-00,掘削（光ｹｰﾌﾞﾙ配管）,m3") : SB.Append(C) ' 平成22年度新設
            ' 埋戻し・締固め is also the name of B3K00013-440420-00, and ハンドホール below recurs as
            ' B3K00013-440780-00. These utility-duct items have name twins in a later group.
            SB.Append("B3K00007-322720-00,埋戻し・締固め,m3") : SB.Append(C) ' 平成22年度新設
            SB.Append("B3K00007-322780-00,配管設置（埋設部）,m") : SB.Append(C) ' 平成22年度新設
            SB.Append("B3K00007-322800-00,配管設置（露出部）,m") : SB.Append(C) ' 平成22年度新設
            SB.Append("B3K00007-322810-00,ハンドホール,個") : SB.Append(C) ' 平成22年度新設
            SB.Append("B3K00007-322910-00,笠コンクリートブロック,m") : SB.Append(C) ' 平成31年度より追加
            ' The (砂防) entries repeat the 210020, 210110 and 210100 names with a suffix, under a
            ' different prefix and range. The B3KH branches copy 330010 and 330040 of them, but
            ' not 330030.
            SB.Append("B3K00008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3") : SB.Append(C)
            SB.Append("B3K00008-330030-00,土砂等運搬(砂防),m3") : SB.Append(C)
            SB.Append("B3K00008-330040-00,掘削(砂防),m3") : SB.Append(C)
            SB.Append("B3K00008-332610-00,粒径処理,m3") : SB.Append(C) ' 平成25年度より追加
            SB.Append("B3K00008-332620-00,撹拌混合,m3") : SB.Append(C)
            SB.Append("B3K00008-332630-00,混合材料敷均し・締固め,m3") : SB.Append(C)
            ' B3K00009 holds only the four 3401xx boring entries. The last of them shares the 空m3
            ' unit with the anchor scaffold B3K00002-223970-00.
            SB.Append("B3K00009-340110-00,ボーリング,m") : SB.Append(C)
            SB.Append("B3K00009-340120-00,保孔管,m") : SB.Append(C)
            SB.Append("B3K00009-340130-00,ボーリング仮設機材,回") : SB.Append(C)
            SB.Append("B3K00009-340140-00,足場（地表）,空m3") : SB.Append(C)
            ' B3K00010 opens the 41xxxx range. A middle part ending in 1, such as 410031, is the
            ' 歩道部 entry that follows the 車道・路肩部 entry ending in 0.
            SB.Append("B3K00010-410010-00,不陸整正,m2") : SB.Append(C)
            SB.Append("B3K00010-410030-00,下層路盤(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410031-00,下層路盤(歩道部),m2") : SB.Append(C)
            SB.Append("B3K00010-410040-00,上層路盤(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410041-00,上層路盤(歩道部),m2") : SB.Append(C)
            SB.Append("B3K00010-410060-00,不陸整正（ＩＣＴ）,m2") : SB.Append(C)
            SB.Append("B3K00010-410080-00,下層路盤（車道・路肩部）（ＩＣＴ）,m2") : SB.Append(C)
            SB.Append("B3K00010-410090-00,上層路盤（車道・路肩部）（ＩＣＴ）,m2") : SB.Append(C)
            SB.Append("B3K00010-410240-00,基層(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410241-00,基層(歩道部),m2") : SB.Append(C)
            SB.Append("B3K00010-410250-00,中間層(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410251-00,中間層(歩道部),m2") : SB.Append(C)
            SB.Append("B3K00010-410260-00,表層(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410261-00,表層(歩道部),m2") : SB.Append(C)
            ' ｱｽｶｰﾌﾞ is in half-width here, while the SP entry B3K40010-410330-00 reads アスカーブ in
            ' full-width.
            SB.Append("B3K00010-410330-00,ｱｽｶｰﾌﾞ,m") : SB.Append(C)
            SB.Append("B3K00010-410410-00,セメントミルク浸透,m2") : SB.Append(C)
            SB.Append("B3K00010-410510-00,排水性舗装・表層(車道・路肩部),m2") : SB.Append(C)
            SB.Append("B3K00010-410650-00,フィルター層,m2") : SB.Append(C)
            SB.Append("B3K00010-410660-00,透水性アスファルト舗装,m2") : SB.Append(C)
            SB.Append("B3K00010-411010-00,踏掛版,m3") : SB.Append(C)
            SB.Append("B3K00011-420280-00,簡易ケーブルクレーン（１ｔ吊）設置・撤去,基") : SB.Append(C) ' 平成23年度新設 2014削除 現在2017
            ' The full-width comma joins two product names in one field. With an ASCII comma, this
            ' entry would split into four fields.
            SB.Append("B3K00011-420820-00,基礎ブロック，鋼管基礎,基") : SB.Append(C)
            SB.Append("B3K00011-420830-00,支柱（立入防止柵）,本") : SB.Append(C)
            SB.Append("B3K00011-420840-00,金網・支柱（立入防止柵）,m") : SB.Append(C)
            SB.Append("B3K00011-420850-00,門扉,基") : SB.Append(C)
            SB.Append("B3K00011-420910-00,車止めポスト,本") : SB.Append(C)
            SB.Append("B3K00011-421010-00,防雪柵,m") : SB.Append(C)
            SB.Append("B3K00011-421050-00,防雪柵現地張出し・収納,m") : SB.Append(C)
            SB.Append("B3K00011-421110-00,雪崩予防柵,基") : SB.Append(C)
            SB.Append("B3K00011-421120-00,吊柵アンカー,本") : SB.Append(C)
            SB.Append("B3K00011-421410-00,ボックスビーム,m") : SB.Append(C)
            SB.Append("B3K00011-421810-00,落下物等防止柵,m") : SB.Append(C)
            SB.Append("B3K00011-422220-00,支柱アンカー,m") : SB.Append(C)
            SB.Append("B3K00011-422230-00,支柱建込,m") : SB.Append(C)
            SB.Append("B3K00011-422240-00,しゃ音板・透光板取付,m2") : SB.Append(C)
            SB.Append("B3K00011-422250-00,笠木取付,m") : SB.Append(C)
            SB.Append("B3K00011-422260-00,水切板取付,m") : SB.Append(C)
            SB.Append("B3K00011-422270-00,外装板取付,m2") : SB.Append(C)
            SB.Append("B3K00011-422280-00,土留板取付,m2") : SB.Append(C)
            SB.Append("B3K00011-422510-00,歩車道境界ブロック,m") : SB.Append(C) ' 　平成25年度より
            SB.Append("B3K00011-422520-00,地先境界ブロック,m") : SB.Append(C) ' 　平成25年度より
            SB.Append("B3K00011-422530-00,特殊ﾌﾞﾛｯｸ舗装,m2") : SB.Append(C) ' 　平成25年度より
            SB.Append("B3K00011-422540-00,歩車道境界ﾌﾞﾛｯｸ撤去,m") : SB.Append(C) ' 　平成24年度は歩道ブロック撤去 １ラデン整形タイプ(既設品を存置しない)
            SB.Append("B3K00011-422550-00,地先境界ﾌﾞﾛｯｸ撤去,m") : SB.Append(C) ' 　１ラデン整形タイプ(既設品を存置しない)
            SB.Append("B3K00011-422610-00,組立歩道組立据付,m") : SB.Append(C) ' 平成25年度より歩道橋上部工の物を統合
            SB.Append("B3K00011-422710-00,排水桝,箇所") : SB.Append(C)
            SB.Append("B3K00011-422720-00,橋名板等取付,枚") : SB.Append(C)
            SB.Append("B3K00011-422740-00,橋梁用高欄,m") : SB.Append(C)
            SB.Append("B3K00011-422810-00,トンネル内装板設置,m2") : SB.Append(C)
            SB.Append("B3K00011-422910-00,距離標,枚") : SB.Append(C) ' 平成29年度追加
            SB.Append("B3K00011-423010-00,スノーポール設置・撤去,本") : SB.Append(C) ' 平成29年度追加
            SB.Append("B3K00012-430010-00,路面切削,m2") : SB.Append(C)
            SB.Append("B3K00012-430020-00,殻運搬（路面切削）,m3") : SB.Append(C) ' 平成25年度より追加
            ' 舗装版破砕 under 430310 recurs as B3K00013-440820-00, both in m2. Only the prefix and
            ' range tell them apart.
            SB.Append("B3K00012-430310-00,舗装版破砕,m2") : SB.Append(C)
            SB.Append("B3K00012-430510-00,舗装版切断,m") : SB.Append(C)
            SB.Append("B3K00012-430920-00,クラック補修,m") : SB.Append(C)
            SB.Append("B3K00012-430930-00,クラック防止シート張,m") : SB.Append(C)
            SB.Append("B3K00012-431010-00,素地調整,m2") : SB.Append(C)
            SB.Append("B3K00012-431020-00,付属構造物塗替,m2") : SB.Append(C)
            SB.Append("B3K00012-431120-00,張紙防止塗装,m2") : SB.Append(C)
            SB.Append("B3K00012-431570-00,鋼板巻立て,m2") : SB.Append(C)
            SB.Append("B3K00012-431580-00,現場溶接,m") : SB.Append(C)
            SB.Append("B3K00012-431630-00,フーチングアンカー削孔・定着,箇所") : SB.Append(C)
            SB.Append("B3K00012-431660-00,鋼板取付,m2") : SB.Append(C)
            SB.Append("B3K00012-431710-00,とりこわし,m3") : SB.Append(C)
            ' 鉄筋 is counted in t, as is 鉄筋（沓座拡幅工） further on, while the nearby concrete works use
            ' m3 and 足場・防護 uses m2.
            SB.Append("B3K00012-431720-00,鉄筋,t") : SB.Append(C)
            SB.Append("B3K00012-431730-00,コンクリート,m3") : SB.Append(C)
            SB.Append("B3K00012-431740-00,足場・防護,m2") : SB.Append(C)
            SB.Append("B3K00012-431810-00,支承取替（鋼橋）,基") : SB.Append(C)
            SB.Append("B3K00012-431820-00,支承取替（ＰＣ橋）,基") : SB.Append(C)
            SB.Append("B3K00012-431830-00,足場,m2") : SB.Append(C)
            SB.Append("B3K00012-431840-00,沓座コンクリートはつり（支承直下部以外）,m3") : SB.Append(C)
            SB.Append("B3K00012-431850-00,下部工ブラケット取付,基") : SB.Append(C)
            SB.Append("B3K00012-431860-00,現場孔明（鋼構造物）,本") : SB.Append(C)
            SB.Append("B3K00012-431910-00,現場溶接鋼桁補強,m") : SB.Append(C) ' 　平成30年度新設
            SB.Append("B3K00012-432110-00,除草,m2") : SB.Append(C)
            SB.Append("B3K00012-432140-00,集草,m2") : SB.Append(C)
            SB.Append("B3K00012-432150-00,積込運搬,m2") : SB.Append(C)
            SB.Append("B3K00012-432160-00,機械除草（肩掛式）・集草・積込運搬,m2") : SB.Append(C)
            SB.Append("B3K00012-432170-00,機械除草（ハンドガイド式）・集草・積込運搬,m2") : SB.Append(C)
            SB.Append("B3K00012-432180-00,機械除草（肩掛式）・集草,m2") : SB.Append(C)
            SB.Append("B3K00012-432190-00,機械除草（ハンドガイド式）・集草,m2") : SB.Append(C)
            ' This is the only entry in km. The next entry, also 路面清掃, uses m2, so quantities for
            ' the two 路面清掃 items are in different units.
            SB.Append("B3K00012-432510-00,路面清掃（路肩部・人力）,km") : SB.Append(C) ' 　平成27年度新設
            SB.Append("B3K00012-432520-00,路面清掃（歩道等・人力）,m2") : SB.Append(C) ' 　平成27年度新設
            SB.Append("B3K00012-433510-00,側溝清掃（人力清掃工）,m") : SB.Append(C)
            SB.Append("B3K00012-433710-00,桝清掃（人力清掃工）,箇所") : SB.Append(C)
            SB.Append("B3K00012-434010-00,面導水,m2") : SB.Append(C)
            SB.Append("B3K00012-434030-00,線導水,m") : SB.Append(C)
            SB.Append("B3K00012-434210-00,チッピング（厚２ｃｍ以下）,m2") : SB.Append(C)
            SB.Append("B3K00012-434220-00,アンカー筋挿入,本") : SB.Append(C)
            SB.Append("B3K00012-434230-00,鉄筋（沓座拡幅工）,t") : SB.Append(C)
            SB.Append("B3K00012-434240-00,型枠（沓座拡幅工）,m2") : SB.Append(C)
            SB.Append("B3K00012-434250-00,コンクリート（沓座拡幅工）,m3") : SB.Append(C)
            SB.Append("B3K00012-434810-00,路肩整正（人力による土はね）,m2") : SB.Append(C)
            SB.Append("B3K00012-435010-00,ガードレール復旧,m") : SB.Append(C)
            SB.Append("B3K00012-435011-00,ガードパイプ復旧,m") : SB.Append(C) ' 　平成29年度新設
            SB.Append("B3K00012-435810-00,コンクリート削孔,箇所") : SB.Append(C)
            SB.Append("B3K00012-435820-00,コンクリート巻立て,m3") : SB.Append(C)
            ' 掛m2 appears only on this entry. Like 空m3, it is a unit string with one character
            ' before the plain unit.
            SB.Append("B3K00012-435830-00,足場（適用範囲外コンクリート巻立て工）,掛m2") : SB.Append(C)
            SB.Append("B3K00012-435840-00,下地処理（適用範囲外コンクリート巻立て工）,m2") : SB.Append(C)
            SB.Append("B3K00012-435850-00,型枠（適用範囲外コンクリート巻立て工）,m2") : SB.Append(C)
            SB.Append("B3K00012-435860-00,コンクリート（適用範囲外コンクリート巻立て工）,m3") : SB.Append(C)
            SB.Append("B3K00012-435910-00,コンクリート削孔（電動式コアボーリングマシン）,孔") : SB.Append(C)
            SB.Append("B3K00012-435920-00,コンクリート削孔（電動ハンマドリル）,孔") : SB.Append(C)
            SB.Append("B3K00012-435930-00,コンクリート削孔（さく岩機［ハンドドリル（空圧式）］）,孔") : SB.Append(C)
            SB.Append("B3K00012-435940-00,アンカー,本") : SB.Append(C)
            SB.Append("B3K00012-435950-00,充填補修,孔") : SB.Append(C)
            ' B3K00013 opens the 44xxxx range. Its two sub-series, 4404xx–4405xx and
            ' 4407xx–4408xx, list similar steps, such as 舗装版破砕積込 at 440500 and 舗装版破砕 at 440820.
            SB.Append("B3K00013-440410-00,床掘り,m3") : SB.Append(C)
            SB.Append("B3K00013-440420-00,埋戻し・締固め,m3") : SB.Append(C)
            SB.Append("B3K00013-440440-00,管路材設置,m") : SB.Append(C)
            SB.Append("B3K00013-440450-00,プレキャストボックスブロック設置,個") : SB.Append(C)
            SB.Append("B3K00013-440460-00,蓋設置,組") : SB.Append(C)
            SB.Append("B3K00013-440480-00,軽量鋼矢板設置・撤去,m") : SB.Append(C)
            SB.Append("B3K00013-440490-00,覆工板設置・撤去,m2") : SB.Append(C)
            SB.Append("B3K00013-440500-00,舗装版破砕積込,m2") : SB.Append(C)
            SB.Append("B3K00013-440510-00,運搬（電線共同溝）,m3") : SB.Append(C)
            ' 床掘り also appears under 210030 and 440410. Item names repeat across the list, so
            ' lookups have to use the code, not the name.
            SB.Append("B3K00013-440710-00,床掘り,m3") : SB.Append(C)
            SB.Append("B3K00013-440720-00,埋戻し,m3") : SB.Append(C)
            SB.Append("B3K00013-440740-00,埋設部管路材設置,m") : SB.Append(C)
            SB.Append("B3K00013-440750-00,露出部管路材設置,m") : SB.Append(C)
            SB.Append("B3K00013-440780-00,ハンドホール,個") : SB.Append(C)
            SB.Append("B3K00013-440820-00,舗装版破砕,m2") : SB.Append(C)
            SB.Append("B3K00013-440840-00,基礎材,m2") : SB.Append(C)
            ' B3K00015 has only these 47xxxx entries. B3KH0015-471220-00, the last item of the
            ' three-prefecture branch, copies 471220.
            SB.Append("B3K00015-471210-00,型枠（鋼橋床版）,m2") : SB.Append(C)
            SB.Append("B3K00015-471220-00,養生（鋼橋床版）,m2") : SB.Append(C)
            SB.Append("B3K00015-473310-00,コンクリートアンカーボルト設置,本") : SB.Append(C) ' 平成27年度新設
            SB.Append("B3K00015-473320-00,排水管設置,m") : SB.Append(C) ' 平成27年度新設
            ' The last base entry has prefix B3K00130 and middle part 010410, lower than every
            ' middle part above it, so the base part is ordered by prefix group first. Its
            ' trailing C lets the -N group follow without a separator of its own.
            SB.Append("B3K00130-010410-00,現場発生品・支給品運搬,回") : SB.Append(C)

            ' 平成21年度 新設
            SB.Append("B3K00001-210510-N,路体（築堤）盛土・埋戻,m3") : SB.Append(C)
            ' The "-N" suffix makes these codes distinct from the "-00" entries with the same
            ' middle part, for example 222800-00 プレキャスト集水桝 and 222800-N コンクリート分水槽. Both stay in
            ' the list.
            SB.Append("B3K00002-222800-N,コンクリート分水槽,基") : SB.Append(C)
            ' These -N entries keep the base prefix B3K0. The SP group copies two of them under
            ' B3K40002, keeping the -N tails on 222800 and 222860.
            SB.Append("B3K00002-222860-N,遠心力鉄筋コンクリート管（Ｂ形）,m") : SB.Append(C)
            ' Middle part 321710 appears three times: 木杭打 with -00, 多自然型護岸工 with -N here, and
            ' B3K40007-321710-00 in the SP group named SP 多自然型護岸工(木杭打工）. All three are counted in
            ' 本.
            SB.Append("B3K00007-321710-N,多自然型護岸工,本") : SB.Append(C)

            ' 新単価表 平成21年度から -- 現行現場管理上から７掛 -- 国交省積算基準は対象外 -- 請負業対応
            SB.Append("B3K40001-210010-00,SP 押土（ルーズ）,m3") : SB.Append(C)
            ' SP entries change the B3K0 prefix to B3K4, keep the middle part and tail, and put
            ' "SP " with an ASCII space before the name. B3K40001-210020-00 is the SP copy of
            ' B3K00001-210020-00, with 積込（ルーズ） in full-width where the base has 積込(ﾙｰｽﾞ).
            SB.Append("B3K40001-210020-00,SP 積込（ルーズ）,m3") : SB.Append(C)
            SB.Append("B3K40001-210030-00,SP 床掘り,m3") : SB.Append(C)
            SB.Append("B3K40001-210070-00,SP 掘削補助機械搬入搬出,回") : SB.Append(C)
            SB.Append("B3K40001-210080-00,SP 基面整正,m2") : SB.Append(C)
            SB.Append("B3K40001-210100-00,SP 掘削,m3") : SB.Append(C)
            SB.Append("B3K40001-210110-00,SP 土砂等運搬,m3") : SB.Append(C)
            SB.Append("B3K40001-210410-00,SP 埋戻し,m3") : SB.Append(C)
            ' This SP name uses a half-width middle dot and follows the -N entry's wording rather
            ' than the base 210510-00 name, even though its code keeps the -00 tail.
            SB.Append("B3K40001-210510-00,SP 路体（築堤）盛土･埋戻,m3") : SB.Append(C)
            SB.Append("B3K40001-210520-00,SP 路床盛土,m3") : SB.Append(C)
            SB.Append("B3K40001-210610-00,SP 整地,m3") : SB.Append(C)
            SB.Append("B3K40001-210720-00,SP 舗装版破砕積込（小規模土工）,m2") : SB.Append(C)
            SB.Append("B3K40001-210830-00,SP 人力積込,m3") : SB.Append(C)
            SB.Append("B3K40001-211410-00,SP 安定処理,m2") : SB.Append(C)
            SB.Append("B3K40002-220010-00,SP 法面整形,m2") : SB.Append(C)
            SB.Append("B3K40002-220710-00,SP 吹付法面取壊し,m2") : SB.Append(C)
            SB.Append("B3K40002-221110-00,SP 基礎砕石,m2") : SB.Append(C)
            SB.Append("B3K40002-221120-00,SP 裏込砕石,m3") : SB.Append(C)
            SB.Append("B3K40002-222110-00,SP プレキャスト擁壁設置,m") : SB.Append(C)
            SB.Append("B3K40002-222210-00,SP 補強土壁壁面材組立・設置,m2") : SB.Append(C)
            SB.Append("B3K40002-222220-00,SP 補強材取付,m") : SB.Append(C)
            ' The wording adds 補強土土壁 compared with the base 222230 name. SP names are therefore
            ' not always the base name with "SP " in front.
            SB.Append("B3K40002-222230-00,SP 補強土土壁まき出し・敷均し，締固め,m3") : SB.Append(C)
            SB.Append("B3K40002-222240-00,SP ジオテキスタイル壁面材組立・設置,m2") : SB.Append(C)
            SB.Append("B3K40002-222260-00,SP ジオテキスタイル敷設,m2") : SB.Append(C)
            ' This name has a half-width middle dot before 締固め where the base 222270 name has a
            ' full-width comma. It stays one field either way, because neither character is a
            ' separator.
            SB.Append("B3K40002-222270-00,SP ジオテキスタイルまき出し・敷均し･締固め,m3") : SB.Append(C)
            SB.Append("B3K40002-222710-00,SP プレキャストＬ形側溝（製品長０．６ｍ／個）,m") : SB.Append(C)
            SB.Append("B3K40002-222770-00,SP 暗渠排水管,m") : SB.Append(C)
            SB.Append("B3K40002-222780-00,SP フィルター材,m3") : SB.Append(C)
            SB.Append("B3K40002-222800-N,SP コンクリート分水槽据付,基") : SB.Append(C)
            SB.Append("B3K40002-222840-00,SP プレキャストマンホール,基") : SB.Append(C)
            SB.Append("B3K40002-222860-N,SP 遠心力鉄筋コンクリート管（Ｂ形）,m") : SB.Append(C)
            ' The SP name adds 機械据付 to the base ボックスカルバート, another case where the SP wording is
            ' more than the base name plus a prefix.
            SB.Append("B3K40002-222880-00,SP ボックスカルバート機械据付,m") : SB.Append(C)
            SB.Append("B3K40002-223110-00,SP 粉体噴射撹拌,本") : SB.Append(C)
            SB.Append("B3K40002-223130-00,SP 粉体噴射撹拌（移設）,回") : SB.Append(C)
            SB.Append("B3K40002-223140-00,SP 粉体噴射撹拌（軸間変更）,回") : SB.Append(C)
            SB.Append("B3K40002-223910-00,SP 削孔（アンカー）,m") : SB.Append(C)
            SB.Append("B3K40002-223920-00,SP アンカー鋼材加工・組立・挿入・緊張・定着・頭部処理（アンカー）,本") : SB.Append(C)
            SB.Append("B3K40002-223940-00,SP グラウト注入（アンカー）,m3") : SB.Append(C)
            SB.Append("B3K40002-223950-00,SP ボーリングマシン移設（アンカー）,回") : SB.Append(C)
            SB.Append("B3K40002-223970-00,SP 足場（アンカー）,空m3") : SB.Append(C)
            SB.Append("B3K40002-224710-00,SP 目地板,m2") : SB.Append(C)
            SB.Append("B3K40002-224810-00,SP 止水板,m") : SB.Append(C)
            SB.Append("B3K40002-225010-00,SP じゃかご,m") : SB.Append(C)
            SB.Append("B3K40002-225020-00,SP 止杭打込,本") : SB.Append(C)
            SB.Append("B3K40002-225030-00,SP ふとんかご,m") : SB.Append(C)
            SB.Append("B3K40002-226020-00,SP 間知ブロック張,m2") : SB.Append(C)
            SB.Append("B3K40002-226030-00,SP 平ブロック張,m2") : SB.Append(C)
            SB.Append("B3K40002-226040-00,SP 連節ブロック張,m2") : SB.Append(C)
            SB.Append("B3K40002-226060-00,SP コンクリートブロック積,m2") : SB.Append(C)
            SB.Append("B3K40002-226110-00,SP 胴込・裏込コンクリート,m3") : SB.Append(C)
            SB.Append("B3K40002-226120-00,SP 胴込・裏込材（砕石）,m3") : SB.Append(C)
            SB.Append("B3K40002-226130-00,SP 遮水シート張,m2") : SB.Append(C)
            SB.Append("B3K40002-226140-00,SP 吸出し防止材（全面）設置,m2") : SB.Append(C)
            SB.Append("B3K40002-226230-00,SP 大型ブロック積,m2") : SB.Append(C)
            SB.Append("B3K40002-227010-00,SP 殻運搬,m3") : SB.Append(C)
            ' The SP group takes only 240010 and 240210 from the base 24xxxx range. The SP set
            ' covers some base middle parts, not all of them.
            SB.Append("B3K40004-240010-00,SP コンクリート,m3") : SB.Append(C)
            SB.Append("B3K40004-240210-00,SP 型枠,m2") : SB.Append(C)
            SB.Append("B3K40006-310010-00,SP 消波根固めブロック製作,個") : SB.Append(C)
            SB.Append("B3K40006-310040-00,SP 消波根固めブロック運搬,個") : SB.Append(C)
            SB.Append("B3K40006-310070-00,SP 消波根固めブロック据付け,個") : SB.Append(C)
            SB.Append("B3K40006-310100-00,SP 消波根固めブロック横取り,個") : SB.Append(C)
            SB.Append("B3K40006-310180-00,SP 消波根固めブロック積込,個") : SB.Append(C)
            SB.Append("B3K40006-310190-00,SP 消波根固めブロック荷卸,個") : SB.Append(C)
            SB.Append("B3K40006-310410-00,SP 捨石,m3") : SB.Append(C)
            SB.Append("B3K40006-310420-00,SP 表面均し,m2") : SB.Append(C)
            SB.Append("B3K40007-321710-00,SP 多自然型護岸工(木杭打工）,本") : SB.Append(C)
            SB.Append("B3K40010-410010-00,SP 不陸整正,m2") : SB.Append(C)
            SB.Append("B3K40010-410030-00,SP 下層路盤（車道・路肩部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410031-00,SP 下層路盤（歩道部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410040-00,SP 上層路盤（車道・路肩部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410041-00,SP 上層路盤（歩道部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410240-00,SP 基層（車道・路肩部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410241-00,SP 基層（歩道部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410250-00,SP 中間層（車道・路肩部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410251-00,SP 中間層（歩道部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410260-00,SP 表層（車道・路肩部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410261-00,SP 表層（歩道部）,m2") : SB.Append(C)
            SB.Append("B3K40010-410330-00,SP アスカーブ,m") : SB.Append(C)
            SB.Append("B3K40011-421010-00,SP 防雪柵,m") : SB.Append(C)
            SB.Append("B3K40011-421050-00,SP 防雪柵現地張出し・収納,m") : SB.Append(C)
            SB.Append("B3K40011-422510-00,SP 歩車道境界ブロック,m") : SB.Append(C)
            SB.Append("B3K40011-422520-00,SP 地先境界ブロック,m") : SB.Append(C)
            ' The removal items keep the base 4225x0 middle parts, but the SP names spell ブロック in
            ' full-width where the base uses ﾌﾞﾛｯｸ.
            SB.Append("B3K40011-422540-00,SP 歩車道境界ブロック撤去,m") : SB.Append(C)
            SB.Append("B3K40011-422550-00,SP 地先境界ブロック撤去,m") : SB.Append(C) ' 　１ラデン整形タイプ(既設品を存置しない)
            SB.Append("B3K40012-430310-00,SP 舗装版破砕,m2") : SB.Append(C)
            ' The last SP entry still ends with C. The item appended next has a differently shaped
            ' code, with a B3U prefix and a letter in its middle part, so code parsing cannot
            ' assume every code starts with B3K.
            SB.Append("B3K40012-430510-00,SP 舗装版切断,m") : SB.Append(C)
            ' 平成25年度追加
            SB.Append("B3U0010-C9120010-00,根固めブロック製作,個")

            '●都道府県独自単価
            If dic設定.ContainsKey("発注者") AndAlso dic設定("発注者") IsNot Nothing Then
                ' The empty Then part means a blank or whitespace-only string adds no regional
                ' items. Only a value that is not a String, or is a non-blank String, reaches the
                ' Select below.
                If TypeOf (dic設定("発注者")) Is String AndAlso String.IsNullOrWhiteSpace(dic設定("発注者")) Then
                Else
                    ' The value is typed Object, so Trim is resolved at run time, and the file
                    ' relies on Option Strict Off for that. Trimming lets " 熊本県 " match. The text
                    ' must otherwise equal a Case label exactly, so "熊本" matches nothing.
                    Select Case dic設定("発注者").Trim

                        ' These three prefectures share the largest regional set, 47 entries. Each
                        ' one repeats a base code with the B3K0 prefix changed to B3KH and keeps
                        ' the same name. The base entry is not removed, so for example both
                        ' B3K00001-210100-00 and B3KH0001-210100-00 appear as 掘削.
                        Case "岩手県", "宮城県", "福島県"
                            ' The branch opens with a separator because the item before it ends
                            ' without one. The branch's last item also has none, so it hands off
                            ' cleanly to the separator that opens the next fixed group.
                            SB.Append(C)
                            ' The set starts with 210020, not 210010, and skips base items such as
                            ' 210030 床掘り, so only the listed codes get B3KH copies. Its codes
                            ' follow the same ascending order as the base part.
                            SB.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3") : SB.Append(C)
                            SB.Append("B3KH0001-210100-00,掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210510-00,路体(築堤)盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210520-00,路床盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210610-00,整地,m3") : SB.Append(C)
                            SB.Append("B3KH0002-221810-00,石積（練石）（複合）,m2") : SB.Append(C)
                            SB.Append("B3KH0002-221820-00,石張（複合）,m2") : SB.Append(C)
                            ' 胴込・裏込コンクリート appears twice in this branch, under 221840 and 226110,
                            ' mirroring the two base entries with that name.
                            SB.Append("B3KH0002-221840-00,胴込・裏込コンクリート,m3") : SB.Append(C)
                            SB.Append("B3KH0002-222760-00,ＰＣ管,m") : SB.Append(C)
                            SB.Append("B3KH0002-222860-00,ヒューム管（Ｂ形管）,m") : SB.Append(C)
                            SB.Append("B3KH0002-222940-00,現場打ち水路（本体）,m") : SB.Append(C)
                            SB.Append("B3KH0002-222950-00,現場打ち集水桝・街渠桝（本体）,箇所") : SB.Append(C)
                            SB.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3") : SB.Append(C)
                            SB.Append("B3KH0002-225120-00,コンクリート床版,m3") : SB.Append(C)
                            ' Tails 225410 and 225510 exist here as B3KH copies and in the 東京都
                            ' block as -EH entries. One call can emit only one of these sets,
                            ' because both Select blocks read the same 発注者 value and 東京都 has no
                            ' label in this Select.
                            SB.Append("B3KH0002-225410-00,函渠,m3") : SB.Append(C)
                            SB.Append("B3KH0002-225510-00,コンクリート（場所打函渠）,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226020-00,間知ﾌﾞﾛｯｸ張,m2") : SB.Append(C)
                            SB.Append("B3KH0002-226050-00,緑化ブロック積,m2") : SB.Append(C)
                            SB.Append("B3KH0002-226110-00,胴込・裏込コンクリート,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226170-00,現場打基礎コンクリート,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226180-00,天端ｺﾝｸﾘｰﾄ,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226310-00,小型擁壁（Ｂ）,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226311-00,小型擁壁(A),m3") : SB.Append(C)
                            SB.Append("B3KH0002-226320-00,重力式擁壁,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226330-00,もたれ式擁壁,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226340-00,逆Ｔ型擁壁,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226350-00,Ｌ型擁壁,m3") : SB.Append(C)
                            SB.Append("B3KH0002-226410-00,コンクリート（場所打擁壁）,m3") : SB.Append(C)
                            SB.Append("B3KH0003-230960-00,コンクリート打設（深礎工）,m3") : SB.Append(C)
                            ' For one of these three prefectures, コンクリート names five codes in the
                            ' output: base 240010 and 431730, the B3KH copies of 240010 and
                            ' 431730, and CD240010.
                            SB.Append("B3KH0004-240010-00,コンクリート,m3") : SB.Append(C)
                            SB.Append("B3KH0006-310010-00,消波根固めブロック製作,個") : SB.Append(C)
                            SB.Append("B3KH0007-321410-00,河床等掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0007-322120-00,プレキャスト基礎,m") : SB.Append(C)
                            SB.Append("B3KH0007-322140-00,中詰コンクリート打設,m3") : SB.Append(C)
                            SB.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3") : SB.Append(C)
                            SB.Append("B3KH0008-330040-00,掘削(砂防),m3") : SB.Append(C)
                            SB.Append("B3KH0010-411010-00,踏掛版,m3") : SB.Append(C)
                            SB.Append("B3KH0011-422510-00,歩車道境界ブロック,m") : SB.Append(C)
                            SB.Append("B3KH0011-422520-00,地先境界ブロック,m") : SB.Append(C)
                            SB.Append("B3KH0012-431730-00,コンクリート,m3") : SB.Append(C)
                            SB.Append("B3KH0012-434250-00,コンクリート（沓座拡幅工）,m3") : SB.Append(C)
                            SB.Append("B3KH0012-435820-00,コンクリート巻立て,m3") : SB.Append(C)
                            SB.Append("B3KH0012-435860-00,コンクリート（適用範囲外コンクリート巻立て工）,m3") : SB.Append(C)
                            ' This is the last regional entry and has no trailing separator. The
                            ' separator that opens the next fixed group follows it.
                            SB.Append("B3KH0015-471220-00,養生（鋼橋床版）,m2")
                        ' This branch's 12 entries are identical to the 広島県/広島市 branch below. Edit
                        ' both together if they are meant to stay the same.
                        Case "熊本県"
                            ' Each of the 12 codes here also occurs in the three-prefecture branch
                            ' with the same name: the eight 21xxxx entries plus 224260, 321410,
                            ' 330010 and 330040. A given B3KH code therefore carries one name,
                            ' whichever branch emits it.
                            SB.Append(C)
                            SB.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3") : SB.Append(C)
                            SB.Append("B3KH0001-210100-00,掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210510-00,路体(築堤)盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210520-00,路床盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210610-00,整地,m3") : SB.Append(C)
                            SB.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3") : SB.Append(C)
                            SB.Append("B3KH0007-321410-00,河床等掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3") : SB.Append(C)
                            ' This is the last entry of this branch and has no trailing separator,
                            ' for the same reason as the other branches.
                            SB.Append("B3KH0008-330040-00,掘削(砂防),m3")
                        ' Both labels share one branch and get the same 12 entries as 熊本県.
                        Case "広島県", "広島市"
                            ' Select Case compares the trimmed value with each label, so 広島市 is
                            ' accepted as an authority alongside the prefecture names. It is the
                            ' only city label in either Select.
                            SB.Append(C)
                            SB.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3") : SB.Append(C)
                            SB.Append("B3KH0001-210100-00,掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210510-00,路体(築堤)盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210520-00,路床盛土,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3") : SB.Append(C)
                            SB.Append("B3KH0001-210610-00,整地,m3") : SB.Append(C)
                            SB.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3") : SB.Append(C)
                            SB.Append("B3KH0007-321410-00,河床等掘削,m3") : SB.Append(C)
                            SB.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3") : SB.Append(C)
                            ' This is the last entry of this branch and has no trailing separator,
                            ' for the same reason as the other branches.
                            SB.Append("B3KH0008-330040-00,掘削(砂防),m3")
                        ' Any other authority adds no regional items, including 東京都. The 東京都 items
                        ' come only from the later block.
                        Case Else

                    End Select
                End If
            End If

            ' 平成29年度 新設
            SB.Append(C)
            ' "ICT" replaces the usual "00" tail. B3K00001-210030-00 and B3K00001-210030-ICT are
            ' both in the list as separate entries.
            SB.Append("B3K00001-210030-ICT,床掘り（ＩＣＴ）,m3") : SB.Append(C)
            ' 安定処理（ＩＣＴ） uses the ICT tail on 211410. Base 211410-00 安定処理 and SP B3K40001-211410-00
            ' stay in the list beside it.
            SB.Append("B3K00001-211410-ICT,安定処理（ＩＣＴ）,m2") : SB.Append(C)
            ' For callers that receive regional items, 河床等掘削 appears under three codes: base
            ' 321410-00, its B3KH copy and this -ICT entry.
            SB.Append("B3K00007-321410-ICT,河床等掘削（ＩＣＴ）,m3") : SB.Append(C)

            '**** 平成31年度国交省基準単価
            SB.Append("B3K00011-CD422510-00,歩車道境界ブロック,m") : SB.Append(C)
            ' The CD and CDW markers sit in front of the middle part rather than in the tail.
            ' 422510 therefore appears as B3K00011-422510-00, B3K00011-CD422510-00 and
            ' B3K00011-CDW422510-00, all with the same name and unit m.
            SB.Append("B3K00011-CDW422510-00,歩車道境界ブロック,m") : SB.Append(C)
            ' 地先境界ブロック follows the same CD/CDW pairing on 422520. For a three-prefecture caller it
            ' also appears as B3KH0011-422520-00, so four codes share this exact name, besides the
            ' SP entry with its prefix.
            SB.Append("B3K00011-CD422520-00,地先境界ブロック,m") : SB.Append(C)
            SB.Append("B3K00011-CDW422520-00,地先境界ブロック,m") : SB.Append(C)
            ' This is the last item of the fixed part and carries no separator. When the 東京都 block
            ' adds nothing, the returned string ends here with no trailing ";". Anything appended
            ' after this line must start with a separator.
            SB.Append("B3K00004-CD240010-00,コンクリート,m3")

            '不可労度を込まない単価
            If dic設定.ContainsKey("発注者") AndAlso dic設定("発注者") IsNot Nothing Then
                ' Unlike the regional block above, this block only looks at non-blank String
                ' values. A value of any other type adds no items here.
                If TypeOf (dic設定("発注者")) Is String AndAlso Not String.IsNullOrWhiteSpace(dic設定("発注者")) Then
                    ' The TypeOf test above has already required a String, so Trim here acts on a
                    ' string, and the result must equal 東京都 exactly after trimming.
                    Select Case dic設定("発注者").Trim
                        ' These EH entries reuse the base tail codes 225410, 225510,
                        ' 226310–226350, 226410 and 240010, with EH in place of 00. The base
                        ' entries stay in the list, so both appear side by side; for example,
                        ' B3K00002-225410-00 and B3K00002-225410-EH are both present.
                        Case "東京都"
                            ' A 東京都 caller reaches this point with no regional items, because the
                            ' earlier Select has no 東京都 label. The fixed part is followed directly
                            ' by these ten -EH entries.
                            SB.Append(C)
                            ' The -EH entries keep the base prefix B3K0 and use EH as the tail.
                            ' Names add （Ｗ/Ｃ指定）, and for 225510 and 226410 they reword the base
                            ' name, e.g. コンクリート（場所打函渠） becomes 函渠工（２）（Ｗ/Ｃ指定）.
                            SB.Append("B3K00002-225410-EH,函渠（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-225510-EH,函渠工（２）（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226310-EH,小型擁壁（Ｂ）（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            ' This name writes （Ａ） in full-width letters, whereas the base 226311
                            ' entry writes (A) in half-width.
                            SB.Append("B3K00002-226311-EH,小型擁壁（Ａ）（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226320-EH,重力式擁壁（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226330-EH,もたれ式擁壁（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226340-EH,逆Ｔ型擁壁（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226350-EH,Ｌ型擁壁（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            SB.Append("B3K00002-226410-EH,場所打擁壁工（２）（Ｗ/Ｃ指定）,m3") : SB.Append(C)
                            ' The last -EH entry has no separator after it. For a 東京都 caller, the
                            ' returned string ends with コンクリート（Ｗ/Ｃ指定）,m3 and no trailing ";".
                            SB.Append("B3K00004-240010-EH,コンクリート（Ｗ/Ｃ指定）,m3")
                        ' Every other authority, including those that received regional items
                        ' above, adds nothing here. Its output ends with the B3K00004-CD240010-00
                        ' entry.
                        Case Else
                    End Select
                End If
            End If
            ' The string is taken before the Finally block clears the builder. ToString returns a
            ' separate string, so clearing SB afterwards does not empty Ret.
            If SB IsNot Nothing Then Ret = SB.ToString
        Catch ex As Exception
            ' The exception is rethrown with its original stack, so no partial list is ever
            ' returned. If dic設定 is Nothing, ContainsKey throws after the fixed items are already
            ' built. The caller then gets the exception, not the partial text.
            Throw
        Finally
            ' This runs on both the normal and the exception path. It has no effect on Ret, which
            ' already holds its own copy of the text.
            If SB IsNot Nothing Then
                ' Clearing and dropping the local builder only releases its buffer. Nothing
                ' outside this method holds a reference to it, so the caller sees no effect.
                SB.Clear()
                SB = Nothing
            End If
        End Try
        ' Counting the Append calls, the fixed part holds 422 entries. The three-prefecture branch
        ' adds 47, the 熊本県 and 広島 branches 12 each, and 東京都 10. Splitting the result on ";" gives
        ' one element more than there are entries, with an empty first one; for 東京都 that is 433
        ' elements.
        Return Ret
    End Function

End Class
