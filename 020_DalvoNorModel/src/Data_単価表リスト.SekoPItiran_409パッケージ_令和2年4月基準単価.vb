' Builds one semicolon-separated text of catalogue entries and returns it. Each entry is a
' "code,name,unit" triple written out literally in the source. A long common list, followed by a
' block whose codes use the B3K4xxxx group prefix and whose names start with "SP ", is appended on
' every call before the settings are read. The trimmed 発注者 value from the settings dictionary then
' picks extra entries: one shared set of 13 for several prefectures and 広島市, nine "EH" entries for
' 東京都, and seven more for 広島市 only. The StringBuilder is local to the call, so every call builds
' its text from scratch and no state is shared between calls.
Option Explicit On

Partial Public Class Data_単価表リスト

    ''' <summary>
    ''' Reads only the "発注者" key of dic設定 and never writes to the dictionary. dic設定 must not be
    ''' Nothing, because ContainsKey is called on it. On a normal return the result always holds the
    ''' common and SP entries, so it is never empty. It always begins with the separator character.
    ''' </summary>
    Public Function SekoPItiran_409パッケージ_令和2年4月基準単価(dic設定 As Dictionary(Of String, Object)) As String
        Const THIS_METHOD As String = NameOf(SekoPItiran_409パッケージ_令和2年4月基準単価)
        Dim ret = ""
        ' A new builder is created for each call and is not stored anywhere else. Two calls
        ' therefore never mix their entries, even when they run at the same time.
        Dim sb As New System.Text.StringBuilder
        ' The separator goes before each entry, not after it. For two entries the text is
        ' ";A,B,C;D,E,F", so splitting on ";" gives an empty first element followed by one element
        ' per entry. The text never ends with a separator.
        Dim k As String = ";"
        ' Every exit runs through this Try: the normal fall-through, the GoTo Final jump and any
        ' exception. The Finally block below therefore always clears the builder.
        Try
            sb.Clear()

            ' This is the first entry, so the returned string starts with ";". Names are stored
            ' exactly as typed. Here it is half-width katakana "ﾙｰｽﾞ", while other entries use
            ' full-width text, and nothing in this method normalizes the width.
            sb.Append(k) : sb.Append("B3K00001-210010-00,押土(ﾙｰｽﾞ),m3")
            sb.Append(k) : sb.Append("B3K00001-210020-00,積込(ﾙｰｽﾞ),m3")
            ' The middle number 210030 also appears in the code "B3K00001-210030-ICT" near the end
            ' of the common list. Codes that share digits are still different entries, so a code
            ' must be compared as a whole string.
            sb.Append(k) : sb.Append("B3K00001-210030-00,床掘り,m3")
            sb.Append(k) : sb.Append("B3K00001-210070-00,掘削補助機械搬入搬出,回")
            sb.Append(k) : sb.Append("B3K00001-210080-00,基面整正,m2")
            sb.Append(k) : sb.Append("B3K00001-210100-00,掘削,m3")
            sb.Append(k) : sb.Append("B3K00001-210110-00,土砂等運搬,m3")
            ' Full-width "（ＩＣＴ）" is part of the name text itself. A name compared against another
            ' source matches only if that source uses the same characters.
            sb.Append(k) : sb.Append("B3K00001-210120-00,掘削（ＩＣＴ）,m3")
            sb.Append(k) : sb.Append("B3K00001-210260-00,転石破砕,m3")
            sb.Append(k) : sb.Append("B3K00001-210410-00,埋戻し,m3")
            sb.Append(k) : sb.Append("B3K00001-210450-00,タンパ締固め,m3")
            sb.Append(k) : sb.Append("B3K00001-210510-00,路体(築堤)盛土,m3")
            sb.Append(k) : sb.Append("B3K00001-210520-00,路床盛土,m3")
            sb.Append(k) : sb.Append("B3K00001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3")
            sb.Append(k) : sb.Append("B3K00001-210580-00,路床盛土（ＩＣＴ）,m3")
            sb.Append(k) : sb.Append("B3K00001-210610-00,整地,m3")
            sb.Append(k) : sb.Append("B3K00001-210720-00,舗装版破砕積込（小規模土工）,m2")
            sb.Append(k) : sb.Append("B3K00001-210830-00,人力積込,m3")
            sb.Append(k) : sb.Append("B3K00001-211150-00,人力運搬（積込み～運搬～取卸し）,m3")
            sb.Append(k) : sb.Append("B3K00001-211180-00,人力運搬（運搬～取卸し）,m3")
            sb.Append(k) : sb.Append("B3K00001-211410-00,安定処理,m2")

            ' The first code segment changes from B3K00001 to B3K00002 at this point. The blank
            ' lines in the source have no effect: entries reach the string strictly in source
            ' order.
            sb.Append(k) : sb.Append("B3K00002-220010-00,法面整形,m2")
            sb.Append(k) : sb.Append("B3K00002-220070-00,法面整形（ＩＣＴ）,m2")
            sb.Append(k) : sb.Append("B3K00002-220210-00,市松芝,m2")
            sb.Append(k) : sb.Append("B3K00002-220710-00,吹付法面取壊し,m2")
            sb.Append(k) : sb.Append("B3K00002-220810-00,プレキャストコンクリート板,枚")
            sb.Append(k) : sb.Append("B3K00002-220820-00,ジョイント処理,箇所")
            sb.Append(k) : sb.Append("B3K00002-220910-00,人工張芝,m2")
            sb.Append(k) : sb.Append("B3K00002-221110-00,基礎砕石,m2")
            sb.Append(k) : sb.Append("B3K00002-221120-00,裏込砕石,m3")
            sb.Append(k) : sb.Append("B3K00002-221810-00,石積（練石）（複合）,m2")
            sb.Append(k) : sb.Append("B3K00002-221820-00,石張（複合）,m2")
            sb.Append(k) : sb.Append("B3K00002-221830-00,石積（張）,m2")
            ' The name and unit "胴込・裏込コンクリート,m3" appear again further down under code 226110. A
            ' name alone does not identify an entry; only the code column tells these apart.
            sb.Append(k) : sb.Append("B3K00002-221840-00,胴込・裏込コンクリート,m3")
            sb.Append(k) : sb.Append("B3K00002-221850-00,裏込材（クラッシャラン）,m3")
            sb.Append(k) : sb.Append("B3K00002-221910-00,平石張,m2")
            sb.Append(k) : sb.Append("B3K00002-222110-00,ﾌﾟﾚｷｬｽﾄ擁壁設置,m")
            sb.Append(k) : sb.Append("B3K00002-222210-00,補強土壁壁面材組立・設置,m2")
            sb.Append(k) : sb.Append("B3K00002-222220-00,補強材取付,m")
            ' The full-width comma "，" inside this name is not the ASCII field separator.
            ' Splitting the entry on "," still yields exactly three fields: code, name, unit.
            sb.Append(k) : sb.Append("B3K00002-222230-00,まき出し・敷均し，締固め,m3")
            sb.Append(k) : sb.Append("B3K00002-222240-00,ジオテキスタイル壁面材組立・設置,m2")
            sb.Append(k) : sb.Append("B3K00002-222260-00,ジオテキスタイル敷設,m2")
            ' This entry has the same name and unit as 222230 a few lines above; only the codes
            ' 222230 and 222270 differ. Anything that keys on the name would merge the two.
            sb.Append(k) : sb.Append("B3K00002-222270-00,まき出し・敷均し，締固め,m3")
            sb.Append(k) : sb.Append("B3K00002-222710-00,プレキャストＬ形側溝（製品長０．６ｍ／個）,m")
            sb.Append(k) : sb.Append("B3K00002-222760-00,ＰＣ管,m")
            sb.Append(k) : sb.Append("B3K00002-222770-00,暗渠排水管,m")
            sb.Append(k) : sb.Append("B3K00002-222780-00,フィルター材,m3")
            sb.Append(k) : sb.Append("B3K00002-222790-00,管（函）渠型側溝,m")
            sb.Append(k) : sb.Append("B3K00002-222800-00,プレキャスト集水桝,基")
            sb.Append(k) : sb.Append("B3K00002-222830-00,コルゲートフリューム,m")
            sb.Append(k) : sb.Append("B3K00002-222840-00,プレキャストマンホール,基")
            sb.Append(k) : sb.Append("B3K00002-222850-00,鉄筋コンクリート台付管,m")
            sb.Append(k) : sb.Append("B3K00002-222860-00,ヒューム管（Ｂ形管）,m")
            sb.Append(k) : sb.Append("B3K00002-222880-00,ボックスカルバート,m")
            sb.Append(k) : sb.Append("B3K00002-222890-00,コルゲートパイプ,m")
            sb.Append(k) : sb.Append("B3K00002-222940-00,現場打ち水路（本体）,m")
            sb.Append(k) : sb.Append("B3K00002-222950-00,現場打ち集水桝・街渠桝（本体）,箇所")
            sb.Append(k) : sb.Append("B3K00002-223030-00,ｻﾝﾄﾞﾏｯﾄ,m3")
            sb.Append(k) : sb.Append("B3K00002-223110-00,粉体噴射撹拌,本")
            sb.Append(k) : sb.Append("B3K00002-223130-00,粉体噴射撹拌（移設）,回")
            sb.Append(k) : sb.Append("B3K00002-223140-00,粉体噴射撹拌（軸間変更）,回")
            sb.Append(k) : sb.Append("B3K00002-223910-00,削孔（アンカー）,m")
            ' This is a long name with several "・" separators but no ASCII comma, so it remains a
            ' single name field.
            sb.Append(k) : sb.Append("B3K00002-223920-00,アンカー鋼材加工・組立・挿入・緊張・定着・頭部処理（アンカー）,本")
            sb.Append(k) : sb.Append("B3K00002-223940-00,グラウト注入（アンカー）,m3")
            sb.Append(k) : sb.Append("B3K00002-223950-00,ボーリングマシン移設（アンカー）,回")
            ' The unit is free text of more than one character. Units are not limited to simple
            ' symbols such as m, m2 or m3.
            sb.Append(k) : sb.Append("B3K00002-223970-00,足場（アンカー）,空m3")
            sb.Append(k) : sb.Append("B3K00002-224250-00,ｺﾝｸﾘｰﾄはつり,m2")
            sb.Append(k) : sb.Append("B3K00002-224260-00,積込（コンクリート殻）,m3")
            sb.Append(k) : sb.Append("B3K00002-224410-00,コンクリート削孔（電動ハンマドリル）,孔")
            sb.Append(k) : sb.Append("B3K00002-224420-00,コンクリート削孔（さく岩機）,孔")
            sb.Append(k) : sb.Append("B3K00002-224430-00,コンクリート削孔（コンクリート穿孔機）,孔")
            sb.Append(k) : sb.Append("B3K00002-224710-00,目地板,m2")
            sb.Append(k) : sb.Append("B3K00002-224720-00,吸出し防止材設置,m2")
            sb.Append(k) : sb.Append("B3K00002-224810-00,止水板,m")
            sb.Append(k) : sb.Append("B3K00002-224910-00,高欄撤去,m")
            sb.Append(k) : sb.Append("B3K00002-224920-00,アスファルト舗装版破砕・積込み,m3")
            sb.Append(k) : sb.Append("B3K00002-224930-00,床版１次破砕・撤去,m3")
            sb.Append(k) : sb.Append("B3K00002-224940-00,桁１次切断・撤去,t")
            sb.Append(k) : sb.Append("B3K00002-224970-00,床版１次及び２次破砕・撤去,m3")
            sb.Append(k) : sb.Append("B3K00002-224980-00,桁１次及び２次切断・撤去,t")
            sb.Append(k) : sb.Append("B3K00002-224990-00,アスファルト塊運搬,m3")
            sb.Append(k) : sb.Append("B3K00002-225000-00,床版運搬,m3")
            sb.Append(k) : sb.Append("B3K00002-225010-00,じゃかご,m")
            sb.Append(k) : sb.Append("B3K00002-225020-00,止杭打込,本")
            sb.Append(k) : sb.Append("B3K00002-225030-00,ふとんかご,m")
            sb.Append(k) : sb.Append("B3K00002-225110-00,発泡スチロール設置,m3")
            sb.Append(k) : sb.Append("B3K00002-225120-00,コンクリート床版,m3")
            sb.Append(k) : sb.Append("B3K00002-225140-00,支柱設置,本")
            sb.Append(k) : sb.Append("B3K00002-225150-00,壁面材設置,m2")
            sb.Append(k) : sb.Append("B3K00002-225160-00,裏込砕石（軽量盛土）,m3")
            sb.Append(k) : sb.Append("B3K00002-225210-00,現場取卸（鋼桁）,t")
            sb.Append(k) : sb.Append("B3K00002-225220-00,現場取卸（ＰＣ桁）,本")
            sb.Append(k) : sb.Append("B3K00002-225230-00,現場取卸（鋼管杭）,t")
            sb.Append(k) : sb.Append("B3K00002-225410-00,函渠,m3")
            sb.Append(k) : sb.Append("B3K00002-225510-00,コンクリート（場所打函渠）,m3")
            sb.Append(k) : sb.Append("B3K00002-226020-00,間知ﾌﾞﾛｯｸ張,m2")
            sb.Append(k) : sb.Append("B3K00002-226030-00,平ブロック張,m2")
            sb.Append(k) : sb.Append("B3K00002-226040-00,連節ブロック張,m2")
            sb.Append(k) : sb.Append("B3K00002-226050-00,緑化ブロック積,m2")
            sb.Append(k) : sb.Append("B3K00002-226060-00,コンクリートブロック積,m2")
            sb.Append(k) : sb.Append("B3K00002-226110-00,胴込・裏込コンクリート,m3")
            sb.Append(k) : sb.Append("B3K00002-226120-00,胴込・裏込材（砕石）,m3")
            sb.Append(k) : sb.Append("B3K00002-226130-00,遮水シート張,m2")
            sb.Append(k) : sb.Append("B3K00002-226140-00,吸出し防止材（全面）設置,m2")
            sb.Append(k) : sb.Append("B3K00002-226160-00,植樹,本")
            sb.Append(k) : sb.Append("B3K00002-226170-00,現場打基礎コンクリート,m3")
            sb.Append(k) : sb.Append("B3K00002-226180-00,天端ｺﾝｸﾘｰﾄ,m3")
            sb.Append(k) : sb.Append("B3K00002-226220-00,プレキャスト基礎ブロック,m")
            sb.Append(k) : sb.Append("B3K00002-226230-00,大型ブロック積,m2")
            sb.Append(k) : sb.Append("B3K00002-226311-00,小型擁壁,m3")
            sb.Append(k) : sb.Append("B3K00002-226320-00,重力式擁壁,m3")
            sb.Append(k) : sb.Append("B3K00002-226330-00,もたれ式擁壁,m3")
            sb.Append(k) : sb.Append("B3K00002-226340-00,逆Ｔ型擁壁,m3")
            sb.Append(k) : sb.Append("B3K00002-226350-00,Ｌ型擁壁,m3")
            sb.Append(k) : sb.Append("B3K00002-226360-00,化粧型枠,m2")
            sb.Append(k) : sb.Append("B3K00002-226410-00,コンクリート（場所打擁壁）,m3")
            ' The same "殻運搬,m3" text is appended again with a 広島市 code and appears with an "SP "
            ' prefix in the SP block. Each copy is a separate entry with its own code.
            sb.Append(k) : sb.Append("B3K00002-227010-00,殻運搬,m3")

            ' The B3K00003 group has a single entry here. The next line moves straight on to
            ' B3K00004, so the groups are not equal in size.
            sb.Append(k) : sb.Append("B3K00003-230960-00,コンクリート打設（深礎工）,m3")
            ' The name "コンクリート" with unit m3 occurs again under B3K00012-431730 and under
            ' "B3K00004-CD240010-00". The code is the only field that separates them.
            sb.Append(k) : sb.Append("B3K00004-240010-00,コンクリート,m3")
            sb.Append(k) : sb.Append("B3K00004-240060-00,モルタル練,m3")
            sb.Append(k) : sb.Append("B3K00004-240210-00,型枠,m2")
            sb.Append(k) : sb.Append("B3K00004-240410-00,型枠（鉄筋構造）〔省力化構造〕,m2")


            ' The unit "個" counts pieces. Every entry in this B3K00006 group except 表面均し is
            ' counted in 個.
            sb.Append(k) : sb.Append("B3K00006-310010-00,消波根固めブロック製作,個")
            sb.Append(k) : sb.Append("B3K00006-310040-00,消波根固めブロック運搬,個")
            sb.Append(k) : sb.Append("B3K00006-310070-00,消波根固めブロック据付け,個")
            sb.Append(k) : sb.Append("B3K00006-310100-00,消波根固めブロック横取り,個")
            sb.Append(k) : sb.Append("B3K00006-310180-00,消波根固めブロック積込み,個")
            sb.Append(k) : sb.Append("B3K00006-310190-00,消波根固めブロック荷卸,個")
            sb.Append(k) : sb.Append("B3K00006-310210-00,根固めブロック撤去,個")
            sb.Append(k) : sb.Append("B3K00006-310410-00,捨石,m3")
            sb.Append(k) : sb.Append("B3K00006-310420-00,表面均し,m2")

            sb.Append(k) : sb.Append("B3K00007-320010-00,除草,m2")
            sb.Append(k) : sb.Append("B3K00007-320030-00,集草,m2")
            sb.Append(k) : sb.Append("B3K00007-320040-00,積込・荷卸,m2")
            sb.Append(k) : sb.Append("B3K00007-320050-00,運搬（堤防除草）,m2")
            ' The name holds three full-width commas "，". Because they are not ASCII, a "," split
            ' still keeps them all inside the name field.
            sb.Append(k) : sb.Append("B3K00007-320070-00,除草，集草（人力），梱包，積込・荷卸（総合）,m2")
            sb.Append(k) : sb.Append("B3K00007-320080-00,除草，集草（機械），梱包，積込・荷卸（総合）,m2")
            sb.Append(k) : sb.Append("B3K00007-320090-00,梱包,m2")
            sb.Append(k) : sb.Append("B3K00007-320210-00,不陸整正・締固め,m2")
            sb.Append(k) : sb.Append("B3K00007-320310-00,施肥,m2")
            sb.Append(k) : sb.Append("B3K00007-320320-00,抜根,m2")
            sb.Append(k) : sb.Append("B3K00007-320510-00,伐木・伐竹（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320530-00,除根（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320540-00,整地（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320550-00,集積（人力施工）（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320560-00,集積積込み（機械施工）（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320570-00,積込み（人力施工）（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320580-00,運搬（伐木除根）,m2")
            sb.Append(k) : sb.Append("B3K00007-320590-00,伐木・伐竹（複合）,m2")
            sb.Append(k) : sb.Append("B3K00007-320710-00,散在塵芥収集,m2")
            sb.Append(k) : sb.Append("B3K00007-320720-00,堆積塵芥収集（機械処理）,m3")
            sb.Append(k) : sb.Append("B3K00007-320730-00,堆積塵芥収集（人力処理）,m3")
            sb.Append(k) : sb.Append("B3K00007-320810-00,注入,m3")
            sb.Append(k) : sb.Append("B3K00007-320820-00,削孔,孔")
            sb.Append(k) : sb.Append("B3K00007-320830-00,注入設備据付・解体,回")
            sb.Append(k) : sb.Append("B3K00007-321410-00,河床等掘削,m3")
            sb.Append(k) : sb.Append("B3K00007-321420-00,軟弱土等運搬,m3")
            sb.Append(k) : sb.Append("B3K00007-321510-00,巨石張（練）,m2")
            sb.Append(k) : sb.Append("B3K00007-321520-00,巨石張（空）,m2")
            sb.Append(k) : sb.Append("B3K00007-321530-00,巨石積（練）,m2")
            sb.Append(k) : sb.Append("B3K00007-321570-00,巨石採取,個")
            sb.Append(k) : sb.Append("B3K00007-321710-00,木杭打,本")
            sb.Append(k) : sb.Append("B3K00007-322120-00,プレキャスト基礎,m")
            sb.Append(k) : sb.Append("B3K00007-322140-00,中詰コンクリート打設,m3")
            sb.Append(k) : sb.Append("B3K00007-322210-00,かごマット設置（スロープ型）,m2")
            sb.Append(k) : sb.Append("B3K00007-322310-00,野芝種子吹付,m2")
            sb.Append(k) : sb.Append("B3K00007-322320-00,被覆シート張,m2")
            sb.Append(k) : sb.Append("B3K00007-322330-00,養生（散水養生）,m2")
            sb.Append(k) : sb.Append("B3K00007-322430-00,袋詰玉石,袋")
            sb.Append(k) : sb.Append("B3K00007-322510-00,グラウトホール,組")
            sb.Append(k) : sb.Append("B3K00007-322710-00,掘削（光ｹｰﾌﾞﾙ配管）,m3")
            sb.Append(k) : sb.Append("B3K00007-322720-00,埋戻し・締固め,m3")
            sb.Append(k) : sb.Append("B3K00007-322780-00,配管設置（埋設部）,m")
            sb.Append(k) : sb.Append("B3K00007-322800-00,配管設置（露出部）,m")
            sb.Append(k) : sb.Append("B3K00007-322810-00,ハンドホール,個")
            sb.Append(k) : sb.Append("B3K00007-322910-00,笠コンクリートブロック,m")

            ' The order is not sorted by code: 330100 is appended between 330010 and 330030.
            ' Consumers that need sorted output have to sort it themselves.
            sb.Append(k) : sb.Append("B3K00008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3")
            sb.Append(k) : sb.Append("B3K00008-330100-00,掘削（砂防）（ＩＣＴ）,m3")
            sb.Append(k) : sb.Append("B3K00008-330030-00,土砂等運搬(砂防),m3")
            sb.Append(k) : sb.Append("B3K00008-330040-00,掘削(砂防),m3")
            sb.Append(k) : sb.Append("B3K00008-332610-00,粒径処理,m3")
            sb.Append(k) : sb.Append("B3K00008-332620-00,撹拌混合,m3")
            sb.Append(k) : sb.Append("B3K00008-332630-00,混合材料敷均し・締固め,m3")

            sb.Append(k) : sb.Append("B3K00009-340110-00,ボーリング,m")
            sb.Append(k) : sb.Append("B3K00009-340120-00,保孔管,m")
            sb.Append(k) : sb.Append("B3K00009-340130-00,ボーリング仮設機材,回")
            sb.Append(k) : sb.Append("B3K00009-340140-00,足場（地表）,空m3")

            sb.Append(k) : sb.Append("B3K00010-410010-00,不陸整正,m2")
            sb.Append(k) : sb.Append("B3K00010-410030-00,下層路盤(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410031-00,下層路盤(歩道部),m2")
            sb.Append(k) : sb.Append("B3K00010-410040-00,上層路盤(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410041-00,上層路盤(歩道部),m2")
            sb.Append(k) : sb.Append("B3K00010-410060-00,不陸整正（ＩＣＴ）,m2")
            sb.Append(k) : sb.Append("B3K00010-410080-00,下層路盤（車道・路肩部）（ＩＣＴ）,m2")
            sb.Append(k) : sb.Append("B3K00010-410090-00,上層路盤（車道・路肩部）（ＩＣＴ）,m2")
            sb.Append(k) : sb.Append("B3K00010-410240-00,基層(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410241-00,基層(歩道部),m2")
            sb.Append(k) : sb.Append("B3K00010-410250-00,中間層(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410251-00,中間層(歩道部),m2")
            sb.Append(k) : sb.Append("B3K00010-410260-00,表層(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410261-00,表層(歩道部),m2")
            ' The half-width katakana name "ｱｽｶｰﾌﾞ" differs in character width from the SP copy
            ' "SP アスカーブ" later on. A comparison that ignores codes would see them as different
            ' words.
            sb.Append(k) : sb.Append("B3K00010-410330-00,ｱｽｶｰﾌﾞ,m")
            sb.Append(k) : sb.Append("B3K00010-410410-00,セメントミルク浸透,m2")
            sb.Append(k) : sb.Append("B3K00010-410510-00,排水性舗装・表層(車道・路肩部),m2")
            sb.Append(k) : sb.Append("B3K00010-410650-00,フィルター層,m2")
            sb.Append(k) : sb.Append("B3K00010-410660-00,透水性アスファルト舗装,m2")
            sb.Append(k) : sb.Append("B3K00010-411010-00,踏掛版,m3")

            sb.Append(k) : sb.Append("B3K00011-420280-00,簡易ケーブルクレーン（１ｔ吊）設置・撤去,基")
            sb.Append(k) : sb.Append("B3K00011-420820-00,基礎ブロック，鋼管基礎,基")
            sb.Append(k) : sb.Append("B3K00011-420830-00,支柱（立入防止柵）,本")
            sb.Append(k) : sb.Append("B3K00011-420840-00,金網・支柱（立入防止柵）,m")
            sb.Append(k) : sb.Append("B3K00011-420850-00,門扉,基")
            sb.Append(k) : sb.Append("B3K00011-420860-00,箱抜き,m")
            sb.Append(k) : sb.Append("B3K00011-420910-00,車止めポスト設置,本")
            sb.Append(k) : sb.Append("B3K00011-421010-00,防雪柵,m")
            sb.Append(k) : sb.Append("B3K00011-421050-00,防雪柵現地張出し・収納,m")
            sb.Append(k) : sb.Append("B3K00011-421110-00,雪崩予防柵,基")
            sb.Append(k) : sb.Append("B3K00011-421120-00,吊柵アンカー,本")
            sb.Append(k) : sb.Append("B3K00011-421410-00,ボックスビーム,m")
            sb.Append(k) : sb.Append("B3K00011-421810-00,落下物等防止柵,m")
            sb.Append(k) : sb.Append("B3K00011-422220-00,支柱アンカー,m")
            sb.Append(k) : sb.Append("B3K00011-422230-00,支柱建込,m")
            sb.Append(k) : sb.Append("B3K00011-422240-00,しゃ音板・透光板取付,m2")
            sb.Append(k) : sb.Append("B3K00011-422250-00,笠木取付,m")
            sb.Append(k) : sb.Append("B3K00011-422260-00,水切板取付,m")
            sb.Append(k) : sb.Append("B3K00011-422270-00,外装板取付,m2")
            sb.Append(k) : sb.Append("B3K00011-422280-00,土留板取付,m2")
            sb.Append(k) : sb.Append("B3K00011-422510-00,歩車道境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00011-422520-00,地先境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00011-422530-00,特殊ﾌﾞﾛｯｸ舗装,m2")
            sb.Append(k) : sb.Append("B3K00011-422540-00,歩車道境界ﾌﾞﾛｯｸ撤去,m")
            sb.Append(k) : sb.Append("B3K00011-422550-00,地先境界ﾌﾞﾛｯｸ撤去,m")
            sb.Append(k) : sb.Append("B3K00011-422610-00,組立歩道組立据付,m")
            sb.Append(k) : sb.Append("B3K00011-422710-00,排水桝,箇所")
            sb.Append(k) : sb.Append("B3K00011-422720-00,橋名板等取付,枚")
            sb.Append(k) : sb.Append("B3K00011-422740-00,橋梁用高欄,m")
            sb.Append(k) : sb.Append("B3K00011-422810-00,トンネル内装板設置,m2")
            sb.Append(k) : sb.Append("B3K00011-422910-00,距離標,枚")
            sb.Append(k) : sb.Append("B3K00011-423010-00,スノーポール設置・撤去,本")

            sb.Append(k) : sb.Append("B3K00012-430010-00,路面切削,m2")
            sb.Append(k) : sb.Append("B3K00012-430020-00,殻運搬（路面切削）,m3")
            sb.Append(k) : sb.Append("B3K00012-430310-00,舗装版破砕,m2")
            sb.Append(k) : sb.Append("B3K00012-430510-00,舗装版切断,m")
            sb.Append(k) : sb.Append("B3K00012-430920-00,クラック補修,m")
            sb.Append(k) : sb.Append("B3K00012-430930-00,クラック防止シート張,m")
            sb.Append(k) : sb.Append("B3K00012-431010-00,素地調整,m2")
            sb.Append(k) : sb.Append("B3K00012-431020-00,付属構造物塗替,m2")
            sb.Append(k) : sb.Append("B3K00012-431120-00,張紙防止塗装,m2")
            sb.Append(k) : sb.Append("B3K00012-431570-00,鋼板巻立て,m2")
            sb.Append(k) : sb.Append("B3K00012-431580-00,現場溶接,m")
            sb.Append(k) : sb.Append("B3K00012-431630-00,フーチングアンカー削孔・定着,箇所")
            sb.Append(k) : sb.Append("B3K00012-431660-00,鋼板取付,m2")
            sb.Append(k) : sb.Append("B3K00012-431710-00,とりこわし,m3")
            sb.Append(k) : sb.Append("B3K00012-431720-00,鉄筋,t")
            sb.Append(k) : sb.Append("B3K00012-431730-00,コンクリート,m3")
            sb.Append(k) : sb.Append("B3K00012-431740-00,足場・防護,m2")
            sb.Append(k) : sb.Append("B3K00012-431810-00,支承取替（鋼橋）,基")
            sb.Append(k) : sb.Append("B3K00012-431820-00,支承取替（ＰＣ橋）,基")
            sb.Append(k) : sb.Append("B3K00012-431830-00,足場,m2")
            sb.Append(k) : sb.Append("B3K00012-431840-00,沓座コンクリートはつり（支承直下部以外）,m3")
            sb.Append(k) : sb.Append("B3K00012-431850-00,下部工ブラケット取付,基")
            sb.Append(k) : sb.Append("B3K00012-431860-00,現場孔明（鋼構造物）,本")
            sb.Append(k) : sb.Append("B3K00012-431910-00,現場溶接鋼桁補強,m")
            sb.Append(k) : sb.Append("B3K00012-432110-00,除草,m2")
            sb.Append(k) : sb.Append("B3K00012-432140-00,集草,m2")
            sb.Append(k) : sb.Append("B3K00012-432150-00,積込運搬,m2")
            sb.Append(k) : sb.Append("B3K00012-432160-00,機械除草（肩掛式）・集草・積込運搬,m2")
            sb.Append(k) : sb.Append("B3K00012-432170-00,機械除草（ハンドガイド式）・集草・積込運搬,m2")
            sb.Append(k) : sb.Append("B3K00012-432180-00,機械除草（肩掛式）・集草,m2")
            sb.Append(k) : sb.Append("B3K00012-432190-00,機械除草（ハンドガイド式）・集草,m2")
            ' This is the only entry in the list measured in km. Any consumer that maps units to a
            ' fixed set must accept it.
            sb.Append(k) : sb.Append("B3K00012-432510-00,路面清掃（路肩部・人力）,km")
            sb.Append(k) : sb.Append("B3K00012-432520-00,路面清掃（歩道等・人力）,m2")
            sb.Append(k) : sb.Append("B3K00012-433510-00,側溝清掃（人力清掃工）,m")
            sb.Append(k) : sb.Append("B3K00012-433710-00,桝清掃（人力清掃工）,箇所")
            sb.Append(k) : sb.Append("B3K00012-434010-00,面導水,m2")
            sb.Append(k) : sb.Append("B3K00012-434030-00,線導水,m")
            sb.Append(k) : sb.Append("B3K00012-434210-00,チッピング（厚２ｃｍ以下）,m2")
            sb.Append(k) : sb.Append("B3K00012-434220-00,アンカー筋挿入,本")
            sb.Append(k) : sb.Append("B3K00012-434230-00,鉄筋（沓座拡幅工）,t")
            sb.Append(k) : sb.Append("B3K00012-434240-00,型枠（沓座拡幅工）,m2")
            sb.Append(k) : sb.Append("B3K00012-434250-00,コンクリート（沓座拡幅工）,m3")
            sb.Append(k) : sb.Append("B3K00012-434810-00,路肩整正（人力による土はね）,m2")
            sb.Append(k) : sb.Append("B3K00012-435010-00,ガードレール復旧,m")
            sb.Append(k) : sb.Append("B3K00012-435011-00,ガードパイプ復旧,m")
            sb.Append(k) : sb.Append("B3K00012-435810-00,コンクリート削孔,箇所")
            sb.Append(k) : sb.Append("B3K00012-435820-00,コンクリート巻立て,m3")
            ' The unit "掛m2" is another multi-character unit and is carried through verbatim.
            sb.Append(k) : sb.Append("B3K00012-435830-00,足場（適用範囲外コンクリート巻立て工）,掛m2")
            sb.Append(k) : sb.Append("B3K00012-435840-00,下地処理（適用範囲外コンクリート巻立て工）,m2")
            sb.Append(k) : sb.Append("B3K00012-435850-00,型枠（適用範囲外コンクリート巻立て工）,m2")
            sb.Append(k) : sb.Append("B3K00012-435860-00,コンクリート（適用範囲外コンクリート巻立て工）,m3")
            sb.Append(k) : sb.Append("B3K00012-435910-00,コンクリート削孔（電動式コアボーリングマシン）,孔")
            sb.Append(k) : sb.Append("B3K00012-435920-00,コンクリート削孔（電動ハンマドリル）,孔")
            sb.Append(k) : sb.Append("B3K00012-435930-00,コンクリート削孔（さく岩機［ハンドドリル（空圧式）］）,孔")
            sb.Append(k) : sb.Append("B3K00012-435940-00,アンカー,本")
            sb.Append(k) : sb.Append("B3K00012-435950-00,充填補修,孔")

            sb.Append(k) : sb.Append("B3K00013-440410-00,床掘り,m3")
            sb.Append(k) : sb.Append("B3K00013-440420-00,埋戻し・締固め,m3")
            sb.Append(k) : sb.Append("B3K00013-440440-00,管路材設置,m")
            sb.Append(k) : sb.Append("B3K00013-440450-00,プレキャストボックスブロック設置,個")
            sb.Append(k) : sb.Append("B3K00013-440460-00,蓋設置,組")
            sb.Append(k) : sb.Append("B3K00013-440480-00,軽量鋼矢板設置・撤去,m")
            sb.Append(k) : sb.Append("B3K00013-440490-00,覆工板設置・撤去,m2")
            sb.Append(k) : sb.Append("B3K00013-440500-00,舗装版破砕積込,m2")
            sb.Append(k) : sb.Append("B3K00013-440510-00,運搬（電線共同溝）,m3")
            ' "床掘り,m3" appears for the third time: under 210030, under 440410 and here under
            ' 440710. The last two even share the group prefix B3K00013.
            sb.Append(k) : sb.Append("B3K00013-440710-00,床掘り,m3")
            sb.Append(k) : sb.Append("B3K00013-440720-00,埋戻し,m3")
            sb.Append(k) : sb.Append("B3K00013-440740-00,埋設部管路材設置,m")
            sb.Append(k) : sb.Append("B3K00013-440750-00,露出部管路材設置,m")
            sb.Append(k) : sb.Append("B3K00013-440780-00,ハンドホール,個")
            sb.Append(k) : sb.Append("B3K00013-440820-00,舗装版破砕,m2")
            sb.Append(k) : sb.Append("B3K00013-440840-00,基礎材,m2")

            sb.Append(k) : sb.Append("B3K00015-471210-00,型枠（鋼橋床版）,m2")
            sb.Append(k) : sb.Append("B3K00015-471220-00,養生（鋼橋床版）,m2")
            sb.Append(k) : sb.Append("B3K00015-473310-00,コンクリートアンカーボルト設置,本")
            sb.Append(k) : sb.Append("B3K00015-473320-00,排水管設置,m")
            ' A B3K00130 code sits among the B3K00015 lines. The first code segment is not in
            ' ascending order through the string.
            sb.Append(k) : sb.Append("B3K00130-010410-00,現場発生品・支給品運搬,回")

            ' The last segment is "ICT" instead of "00", but the first two segments match the
            ' earlier 210030 entry. Code suffixes vary, so they cannot be assumed to be numeric.
            sb.Append(k) : sb.Append("B3K00001-210030-ICT,床掘り（ＩＣＴ）,m3")
            sb.Append(k) : sb.Append("B3K00001-211410-ICT,安定処理（ＩＣＴ）,m2")
            sb.Append(k) : sb.Append("B3K00007-321410-ICT,河床等掘削（ＩＣＴ）,m3")
            ' This code uses a different prefix shape, "B3U0010-C9120010-00". Code segments do not
            ' all have the same length, so parsing a code by fixed character positions would fail
            ' on this entry.
            sb.Append(k) : sb.Append("B3U0010-C9120010-00,根固めブロック製作,個")
            ' The "-N" suffix gives a separate entry from "B3K00001-210510-00". It has its own
            ' name text, "盛土・埋戻" rather than "盛土".
            sb.Append(k) : sb.Append("B3K00001-210510-N,路体（築堤）盛土・埋戻,m3")
            sb.Append(k) : sb.Append("B3K00002-222800-N,コンクリート分水槽,基")
            sb.Append(k) : sb.Append("B3K00002-222860-N,遠心力鉄筋コンクリート管（Ｂ形）,m")
            sb.Append(k) : sb.Append("B3K00007-321710-N,多自然型護岸工,本")
            ' This entry and the next one carry the same name and unit as "B3K00011-422510-00" in
            ' the common list. The three differ only in the middle segment (422510, CD422510,
            ' CDW422510).
            sb.Append(k) : sb.Append("B3K00011-CD422510-00,歩車道境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00011-CDW422510-00,歩車道境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00011-CD422520-00,地先境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00011-CDW422520-00,地先境界ブロック,m")
            sb.Append(k) : sb.Append("B3K00004-CD240010-00,コンクリート,m3")

            'SP単価
            sb.Append(k) : sb.Append("B3K40001-210010-00,SP 押土（ルーズ）,m3")
            ' The SP block reuses the middle numbers of the common list under the group prefix
            ' B3K4xxxx. For example, 210020 appears both as B3K00001-210020-00 and as
            ' B3K40001-210020-00, so the two stay distinct entries.
            sb.Append(k) : sb.Append("B3K40001-210020-00,SP 積込（ルーズ）,m3")
            sb.Append(k) : sb.Append("B3K40001-210030-00,SP 床掘り,m3")
            sb.Append(k) : sb.Append("B3K40001-210070-00,SP 掘削補助機械搬入搬出,回")
            sb.Append(k) : sb.Append("B3K40001-210080-00,SP 基面整正,m2")
            sb.Append(k) : sb.Append("B3K40001-210100-00,SP 掘削,m3")
            sb.Append(k) : sb.Append("B3K40001-210110-00,SP 土砂等運搬,m3")
            sb.Append(k) : sb.Append("B3K40001-210410-00,SP 埋戻し,m3")
            ' The middle dot here is the half-width "･", while the "-N" entry in the common list
            ' uses the full-width "・". The texts are stored as typed and do not compare equal.
            sb.Append(k) : sb.Append("B3K40001-210510-00,SP 路体（築堤）盛土･埋戻,m3")
            sb.Append(k) : sb.Append("B3K40001-210520-00,SP 路床盛土,m3")
            sb.Append(k) : sb.Append("B3K40001-210610-00,SP 整地,m3")
            sb.Append(k) : sb.Append("B3K40001-210720-00,SP 舗装版破砕積込（小規模土工）,m2")
            sb.Append(k) : sb.Append("B3K40001-210830-00,SP 人力積込,m3")
            sb.Append(k) : sb.Append("B3K40001-211410-00,SP 安定処理,m2")
            sb.Append(k) : sb.Append("B3K40002-220010-00,SP 法面整形,m2")
            sb.Append(k) : sb.Append("B3K40002-220710-00,SP 吹付法面取壊し,m2")
            sb.Append(k) : sb.Append("B3K40002-221110-00,SP 基礎砕石,m2")
            sb.Append(k) : sb.Append("B3K40002-221120-00,SP 裏込砕石,m3")
            sb.Append(k) : sb.Append("B3K40002-221810-00,SP 石積（練石）（複合）,m2")
            sb.Append(k) : sb.Append("B3K40002-221820-00,SP 石張（複合）,m2")
            sb.Append(k) : sb.Append("B3K40002-221830-00,SP 石積（張）,m2")
            sb.Append(k) : sb.Append("B3K40002-221840-00,SP 胴込・裏込コンクリート（石積（張）工）,m3")
            sb.Append(k) : sb.Append("B3K40002-221850-00,SP 裏込材（クラッシャラン）（石積（張）工）,m3")
            sb.Append(k) : sb.Append("B3K40002-222110-00,SP プレキャスト擁壁設置,m")
            sb.Append(k) : sb.Append("B3K40002-222210-00,SP 補強土壁壁面材組立・設置,m2")
            sb.Append(k) : sb.Append("B3K40002-222220-00,SP 補強材取付,m")
            sb.Append(k) : sb.Append("B3K40002-222230-00,SP 補強土土壁まき出し・敷均し，締固め,m3")
            sb.Append(k) : sb.Append("B3K40002-222240-00,SP ジオテキスタイル壁面材組立・設置,m2")
            sb.Append(k) : sb.Append("B3K40002-222260-00,SP ジオテキスタイル敷設,m2")
            sb.Append(k) : sb.Append("B3K40002-222270-00,SP ジオテキスタイルまき出し・敷均し、締固め,m3")
            sb.Append(k) : sb.Append("B3K40002-222710-00,SP プレキャストＬ形側溝（製品長０．６ｍ／個）,m")
            sb.Append(k) : sb.Append("B3K40002-222770-00,SP 暗渠排水管,m")
            sb.Append(k) : sb.Append("B3K40002-222780-00,SP フィルター材,m3")
            ' The "-N" suffix also occurs inside the SP block. The matching code with the B3K00002
            ' prefix is in the common list.
            sb.Append(k) : sb.Append("B3K40002-222800-N,SP コンクリート分水槽据付,基")
            sb.Append(k) : sb.Append("B3K40002-222840-00,SP プレキャストマンホール,基")
            sb.Append(k) : sb.Append("B3K40002-222860-N,SP 遠心力鉄筋コンクリート管（Ｂ形）,m")
            sb.Append(k) : sb.Append("B3K40002-222880-00,SP ボックスカルバート機械据付,m")
            sb.Append(k) : sb.Append("B3K40002-223110-00,SP 粉体噴射撹拌,本")
            sb.Append(k) : sb.Append("B3K40002-223130-00,SP 粉体噴射撹拌（移設）,回")
            sb.Append(k) : sb.Append("B3K40002-223140-00,SP 粉体噴射撹拌（軸間変更）,回")
            sb.Append(k) : sb.Append("B3K40002-223910-00,SP 削孔（アンカー）,m")
            sb.Append(k) : sb.Append("B3K40002-223920-00,SP アンカー鋼材加工・組立・挿入・緊張・定着・頭部処理（アンカー）,本")
            sb.Append(k) : sb.Append("B3K40002-223940-00,SP グラウト注入（アンカー）,m3")
            sb.Append(k) : sb.Append("B3K40002-223950-00,SP ボーリングマシン移設（アンカー）,回")
            sb.Append(k) : sb.Append("B3K40002-223970-00,SP 足場（アンカー）,空m3")
            sb.Append(k) : sb.Append("B3K40002-224710-00,SP 目地板,m2")
            sb.Append(k) : sb.Append("B3K40002-224720-00,SP 吸出し防止材設置,m2")
            sb.Append(k) : sb.Append("B3K40002-224810-00,SP 止水板,m")
            sb.Append(k) : sb.Append("B3K40002-225010-00,SP じゃかご,m")
            sb.Append(k) : sb.Append("B3K40002-225020-00,SP 止杭打込,本")
            sb.Append(k) : sb.Append("B3K40002-225030-00,SP ふとんかご,m")
            sb.Append(k) : sb.Append("B3K40002-226020-00,SP 間知ブロック張,m2")
            sb.Append(k) : sb.Append("B3K40002-226030-00,SP 平ブロック張,m2")
            sb.Append(k) : sb.Append("B3K40002-226040-00,SP 連節ブロック張,m2")
            sb.Append(k) : sb.Append("B3K40002-226060-00,SP コンクリートブロック積,m2")
            sb.Append(k) : sb.Append("B3K40002-226110-00,SP 胴込・裏込コンクリート,m3")
            sb.Append(k) : sb.Append("B3K40002-226120-00,SP 胴込・裏込材（砕石）,m3")
            sb.Append(k) : sb.Append("B3K40002-226130-00,SP 遮水シート張,m2")
            sb.Append(k) : sb.Append("B3K40002-226140-00,SP 吸出し防止材（全面）設置,m2")
            sb.Append(k) : sb.Append("B3K40002-226170-00,SP 現場打基礎コンクリート,m3")
            sb.Append(k) : sb.Append("B3K40002-226180-00,SP 天端コンクリート,m3")
            sb.Append(k) : sb.Append("B3K40002-226220-00,SP プレキャスト基礎ブロック,m")
            sb.Append(k) : sb.Append("B3K40002-226230-00,SP 大型ブロック積,m2")
            sb.Append(k) : sb.Append("B3K40002-227010-00,SP 殻運搬,m3")
            sb.Append(k) : sb.Append("B3K40004-240010-00,SP コンクリート,m3")
            sb.Append(k) : sb.Append("B3K40004-240210-00,SP 型枠,m2")
            sb.Append(k) : sb.Append("B3K40006-310010-00,SP 消波根固めブロック製作,個")
            sb.Append(k) : sb.Append("B3K40006-310040-00,SP 消波根固めブロック運搬,個")
            sb.Append(k) : sb.Append("B3K40006-310070-00,SP 消波根固めブロック据付け,個")
            sb.Append(k) : sb.Append("B3K40006-310100-00,SP 消波根固めブロック横取り,個")
            sb.Append(k) : sb.Append("B3K40006-310180-00,SP 消波根固めブロック積込み,個")
            sb.Append(k) : sb.Append("B3K40006-310190-00,SP 消波根固めブロック荷卸,個")
            sb.Append(k) : sb.Append("B3K40006-310410-00,SP 捨石,m3")
            sb.Append(k) : sb.Append("B3K40006-310420-00,SP 表面均し,m2")
            sb.Append(k) : sb.Append("B3K40007-321710-00,SP 多自然型護岸工(木杭打工）,本")
            sb.Append(k) : sb.Append("B3K40008-330030-00,SP 土砂等運搬（砂防）,m3")
            sb.Append(k) : sb.Append("B3K40009-340110-00,SP ボーリング,m")
            sb.Append(k) : sb.Append("B3K40009-340120-00,SP 保孔管,m")
            sb.Append(k) : sb.Append("B3K40009-340130-00,SP ボーリング仮設機材,回")
            sb.Append(k) : sb.Append("B3K40009-340140-00,SP 足場（地表）,空m3")
            sb.Append(k) : sb.Append("B3K40010-410010-00,SP 不陸整正,m2")
            sb.Append(k) : sb.Append("B3K40010-410030-00,SP 下層路盤（車道・路肩部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410031-00,SP 下層路盤（歩道部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410040-00,SP 上層路盤（車道・路肩部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410041-00,SP 上層路盤（歩道部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410240-00,SP 基層（車道・路肩部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410241-00,SP 基層（歩道部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410250-00,SP 中間層（車道・路肩部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410251-00,SP 中間層（歩道部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410260-00,SP 表層（車道・路肩部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410261-00,SP 表層（歩道部）,m2")
            sb.Append(k) : sb.Append("B3K40010-410330-00,SP アスカーブ,m")
            sb.Append(k) : sb.Append("B3K40011-421010-00,SP 防雪柵,m")
            sb.Append(k) : sb.Append("B3K40011-421050-00,SP 防雪柵現地張出し・収納,m")
            sb.Append(k) : sb.Append("B3K40011-422510-00,SP 歩車道境界ブロック,m")
            sb.Append(k) : sb.Append("B3K40011-422520-00,SP 地先境界ブロック,m")
            sb.Append(k) : sb.Append("B3K40011-422540-00,SP 歩車道境界ブロック撤去,m")
            sb.Append(k) : sb.Append("B3K40011-422550-00,SP 地先境界ブロック撤去,m")
            sb.Append(k) : sb.Append("B3K40011-422740-00,SP 橋梁用高欄,m")
            sb.Append(k) : sb.Append("B3K40012-430310-00,SP 舗装版破砕,m2")
            sb.Append(k) : sb.Append("B3K40012-430510-00,SP 舗装版切断,m")
            sb.Append(k) : sb.Append("B3K40015-471210-00,SP 型枠（鋼橋床版）,m2")
            sb.Append(k) : sb.Append("B3K40015-471220-00,SP 養生（鋼橋床版）,m2")
            sb.Append(k) : sb.Append("B3K40015-473310-00,SP コンクリートアンカーボルト設置,本")
            ' This is the last entry appended on every call. Everything before this line is
            ' included whatever the settings hold; everything after depends on 発注者.
            sb.Append(k) : sb.Append("B3K40015-473320-00,SP 排水管設置,m")

            ' ContainsKey guards the indexer, so a missing key never raises KeyNotFoundException.
            ' AndAlso skips the Nothing check in that case. A missing key or a Nothing value
            ' leaves the result as the common and SP entries only.
            If (dic設定.ContainsKey("発注者") = True AndAlso dic設定("発注者") IsNot Nothing) Then
                ' The value is held as Object. The Trim calls below are therefore resolved at run
                ' time against whatever type is actually stored under the key.
                Dim txt As Object = dic設定("発注者")
                ' Only a String value is tested for blankness. A value of any other type goes
                ' straight to the Select Case and to the 広島市 test.
                If (TypeOf txt Is String) Then
                    ' A blank or whitespace-only 発注者, such as "  ", jumps to Final. That skips
                    ' both the Select Case and the 広島市 block, so the result is the same as for a
                    ' missing key.
                    If (String.IsNullOrWhiteSpace(dic設定("発注者")) = True) Then
                        '発注者が無い場合は何もしないで処理終了
                        GoTo Final
                    End If
                End If
                '発注者が有る場合
                Select Case txt.Trim
                    ' The value is trimmed before matching, so " 宮城県 " still selects this case. A
                    ' value that matches no Case appends nothing in this block.
                    Case "岩手県", "宮城県", "福島県"
                        sb.Append(k) : sb.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3")
                        sb.Append(k) : sb.Append("B3KH0001-210100-00,掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210510-00,路体(築堤)盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210520-00,路床盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210610-00,整地,m3")
                        sb.Append(k) : sb.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3")
                        sb.Append(k) : sb.Append("B3KH0007-321410-00,河床等掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330040-00,掘削(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330100-00,掘削（砂防）（ＩＣＴ）,m3")
                    ' 熊本県 receives the same 13 B3KH entries, in the same order, as the case above.
                    ' The lists are separate literal copies: editing one does not change the
                    ' other.
                    Case "熊本県"
                        sb.Append(k) : sb.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3")
                        sb.Append(k) : sb.Append("B3KH0001-210100-00,掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210510-00,路体(築堤)盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210520-00,路床盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210610-00,整地,m3")
                        sb.Append(k) : sb.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3")
                        sb.Append(k) : sb.Append("B3KH0007-321410-00,河床等掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330040-00,掘削(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330100-00,掘削（砂防）（ＩＣＴ）,m3")
                    ' 広島県 and 広島市 share this third copy of the 13 B3KH entries. 広島市 then also
                    ' passes the separate test after End Select.
                    Case "広島県", "広島市"
                        sb.Append(k) : sb.Append("B3KH0001-210020-00,積込(ﾙｰｽﾞ),m3")
                        sb.Append(k) : sb.Append("B3KH0001-210100-00,掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210120-00,掘削（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210510-00,路体(築堤)盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210520-00,路床盛土,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210570-00,路体（築堤）盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210580-00,路床盛土（ＩＣＴ）,m3")
                        sb.Append(k) : sb.Append("B3KH0001-210610-00,整地,m3")
                        sb.Append(k) : sb.Append("B3KH0002-224260-00,積込（コンクリート殻）,m3")
                        sb.Append(k) : sb.Append("B3KH0007-321410-00,河床等掘削,m3")
                        sb.Append(k) : sb.Append("B3KH0008-330010-00,積込(ﾙｰｽﾞ)(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330040-00,掘削(砂防),m3")
                        sb.Append(k) : sb.Append("B3KH0008-330100-00,掘削（砂防）（ＩＣＴ）,m3")
                    ' 東京都 gets none of the B3KH entries. Instead it receives nine codes ending in
                    ' "EH" that reuse middle numbers from the common list, for example 225410 and
                    ' 240010.
                    Case "東京都"
                        sb.Append(k) : sb.Append("B3K00002-225410-EH,函渠（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-225510-EH,函渠工（２）（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226311-EH,小型擁壁（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226320-EH,重力式擁壁（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226330-EH,もたれ式擁壁（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226340-EH,逆Ｔ型擁壁（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226350-EH,Ｌ型擁壁（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00002-226410-EH,場所打擁壁工（２）（Ｗ/Ｃ指定）,m3")
                        sb.Append(k) : sb.Append("B3K00004-240010-EH,コンクリート（Ｗ/Ｃ指定）,m3")
                End Select
                ' This test runs after the Select Case and reads and trims the dictionary value
                ' again. For 広島市, the seven entries below are appended after the 13 shared ones,
                ' giving 20 extra entries. For 広島県 the test is false and only the 13 are added.
                If (dic設定("発注者").Trim = "広島市") Then
                    ' These codes have four hyphen-separated segments, and the second one is the
                    ' text 広島市. Code that splits on "-" and expects three parts would misread
                    ' them.
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211110-00,人肩運搬（積込み～運搬～取卸し）土・石,m3")
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211120-00,人肩運搬（積込み～運搬～取卸し）セメント等,t")
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211130-00,人肩運搬（積込み～運搬～取卸し）積ブロック類,m2")
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211140-00,人肩運搬（運搬～取卸し）,m3")
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211160-00,小車運搬（積込み～運搬～取卸し）セメント等,t")
                    sb.Append(k) : sb.Append("B3K00001-広島市-K01211170-00,小車運搬（積込み～運搬～取卸し）積ブロック類,m2")
                    ' This is the last conditional entry. Its name "殻運搬" duplicates the name of
                    ' the common-list entry B3K00002-227010-00, but the code is different.
                    sb.Append(k) : sb.Append("B3K00002-広島市-K02227010-00,殻運搬,m3")
                End If
            End If



        ' Both the normal fall-through and the GoTo from the blank-orderer check arrive here. They
        ' finish with the same conversion to a string.
        Final:

            If (sb IsNot Nothing) Then
                ' ToString produces a new string from the builder's contents. Clearing the builder
                ' in Finally afterwards does not change ret.
                ret = sb.ToString
            End If
            ' The value is returned from inside the Try. The Finally block runs after ret has
            ' already been captured.
            Return ret
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace, without wrapping
            ' or logging. For example, a NullReferenceException from a Nothing dic設定 reaches the
            ' caller as it was raised.
            Throw
        Finally
            ' This runs on both success and failure. It empties the builder, which is never handed
            ' out of the method, so the list text is not kept once the call ends.
            If (sb IsNot Nothing) Then
                sb.Clear()
                sb = Nothing
            End If
        End Try
    End Function

End Class
