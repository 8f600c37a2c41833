' Builds replacement dictionaries that map a text fragment to the text that should replace it,
' from two sources: a built-in table assembled by set誤認識辞書_システム and user-supplied text parsed by
' set誤認識辞書読込_FromText. Both read the same line format: one entry per CRLF-separated line, written
' as key[,]replacement and optionally followed by [:] and further text that stays inside the
' stored value. Both store keys after converting them to full-width, then upper case, then trimmed
' form. The text loader adds to a dictionary passed ByRef, reports key clashes through strMes, and
' returns a reordered copy whose empty-replacement entries come last, while the built-in builder
' gives up on any clash and returns an empty dictionary.
Imports DalvoNor.Model.DBClass
Imports FenleTra.Common.ObraNex
Imports System.Data.SqlClient
Imports gi
Imports System.Web.UI.WebControls

Namespace 画像PDFConv
    Partial Public Class set帳票定義
        ''' <summary>
        ''' Parses str誤認識辞書文字列 into dic誤認識辞書 in place and returns a new dictionary holding the same
        ''' entries, with non-empty replacements first. The duplicate message it can write says keys
        ''' may clash with keywords registered beforehand, so the dictionary is expected to arrive
        ''' already filled. Both the mutated argument and the returned copy carry the new entries.
        ''' strMes is only assigned on a clash and otherwise keeps whatever the caller put in it.
        ''' </summary>
        Public Function set誤認識辞書読込_FromText(ByVal str誤認識辞書文字列 As String, ByRef dic誤認識辞書 As Dictionary(Of String, String),
                                                  ByRef strMes As String) As Dictionary(Of String, String)

            Try
                ' Only CRLF separates entries, so a text with bare LF line ends arrives as one
                ' long line. That line usually holds more than one [,] and is then dropped by the
                ' count check below.
                Dim strs() As String = Split(str誤認識辞書文字列, vbCrLf)

                For Each strLine As String In strs
                    ' Exactly one [,] is required. A line with none or with several, such as a
                    ' replacement that itself contains [,], is skipped without a message. The
                    ' built-in table differs here: it accepts extra separators and reads only the
                    ' first two pieces.
                    If Split(strLine, "[,]").Count = 2 Then
                        ' Blank keys are rejected, so an empty line or one written as [,]value
                        ' adds nothing. An empty replacement is still allowed, and the reordering
                        ' at the end deals with it.
                        If String.IsNullOrWhiteSpace(Split(strLine, "[,]")(0)) = False Then
                            ' This check uses the raw key, before normalization. If the dictionary
                            ' already holds exactly that text, the line is skipped silently. For
                            ' example, a line starting with full-width Ｙ１１ when Ｙ１１ is present
                            ' produces no message, while half-width Y11 passes here and is caught
                            ' as a duplicate below.
                            If dic誤認識辞書.ContainsKey(Split(strLine, "[,]")(0)) = False Then
                                ' A line whose key equals its own replacement (the part before
                                ' [:]) is skipped, because replacing a fragment by itself changes
                                ' nothing. The comparison is on raw text, so a[,]A still passes
                                ' here even though the stored key later becomes Ａ.
                                If Split(strLine, "[,]")(0) <> Split(Split(strLine, "[,]")(1), "[:]")(0) Then
                                    ' Keys are converted to full-width, then upper case, then
                                    ' trimmed, in the same order the built-in table uses, so keys
                                    ' from both sources compare equal. For example, " y11 "
                                    ' becomes Ｙ１１: the spaces also turn full-width and Trim
                                    ' removes them. The replacement value is stored without this
                                    ' conversion.
                                    Dim str修正キーワード As String = StrConv(StrConv(Split(strLine, "[,]")(0), VbStrConv.Wide), VbStrConv.Uppercase).Trim

                                    ' A clash only records the message and continues with the next
                                    ' line. When several keys clash, strMes ends up naming the
                                    ' last one.
                                    If dic誤認識辞書.ContainsKey(str修正キーワード) = True Then
                                        strMes = "誤認識置換辞書に重複するキーワード[" & str修正キーワード & "]があります。このファイル上（文字列）では重複していなくても、あらかじめシステムに登録しているキーワードと重複していることもあります。"
                                    Else
                                        ' The whole text after [,] is stored, including any [:]
                                        ' part, so the value has the same shape as in the built-in
                                        ' table. Unlike the built-in values, it is not passed
                                        ' through skReplace and not trimmed.
                                        dic誤認識辞書.Add(str修正キーワード, Split(strLine, "[,]")(1))
                                    End If
                                End If
                            End If
                        End If
                    End If


                Next

                ' The reordering copies every entry of dic誤認識辞書 into two groups and then joins
                ' them in dicOut. This covers the entries present on entry as well as the ones
                ' just added.
                Dim dicHoldBlank As New Dictionary(Of String, String)
                Dim dicOut As New Dictionary(Of String, String)

                '空白文字を置換候補にしたものを先ではなくレコードの最後の方に回す-空白が優先されて置換されるとうまく事が運ばない

                For Each dic As KeyValuePair(Of String, String) In dic誤認識辞書
                    ' Only Nothing or zero-length values go to the back group, so a value made of
                    ' spaces counts as non-blank and keeps its place. For example, a built-in
                    ' entry such as 剛－ with an empty replacement ends up after every entry with
                    ' text. Within each group, entries keep their relative order.
                    If IsNothing(dic.Value) = True OrElse (IsNothing(dic.Value) = False AndAlso dic.Value.Length = 0) Then
                        dicHoldBlank.Add(dic.Key, dic.Value)
                    Else
                        dicOut.Add(dic.Key, dic.Value)
                    End If

                Next

                ' These Add calls cannot clash, because every key in both groups came from the one
                ' dictionary dic誤認識辞書.
                For Each dic As KeyValuePair(Of String, String) In dicHoldBlank
                    dicOut.Add(dic.Key, dic.Value)
                Next

                ' The caller gets a fresh dictionary, and dic誤認識辞書 keeps its own order.
                Return dicOut
            Catch ex As Exception
                ' Any exception ends here with an empty dictionary and strMes untouched, for
                ' example a Nothing dic誤認識辞書 failing at ContainsKey. Entries added to dic誤認識辞書
                ' before the failure stay in it.
                Return New Dictionary(Of String, String)
            End Try


        End Function

        ''' <summary>
        ''' Builds the fixed replacement table for the given str発注者 and parses it with stricter
        ''' rules than the text loader. Two entries whose keys match after normalization, or an
        ''' entry whose key equals its own replacement, make the whole result an empty dictionary.
        ''' So an edit that introduces such a line silently disables every built-in replacement. Any
        ''' other str発注者 value gets only the common entries.
        ''' </summary>
        Public Function set誤認識辞書_システム(ByVal str発注者 As String) As Dictionary(Of String, String)

            Try
                ' DalviLin is used only for its skReplace call on the replacement values below.
                Dim sksd As New DalviLin

                Dim strString As String = ""

                ' The block for the matched case is appended first and the common block after it,
                ' so the parsing loop sees them in that order. Keys must be unique across both
                ' blocks for the chosen case.
                Select Case str発注者
                    ' Several entries here carry a [:] suffix, e.g. O[,]0[:]SQ##. The loop below
                    ' compares only the part before [:] with the key and keeps the suffix in the
                    ' stored value.
                    Case "広島県"
                        strString += vbCrLf & "Y11[,]Y1I" &
                                    vbCrLf & "YH0I[,]Y1I01" &
                                    vbCrLf & "YH0[,]Y1I0" &
                                    vbCrLf & "YHO[,]Y1I0" &
                                    vbCrLf & "YIT0[,]Y1I0" &
                                    vbCrLf & "YIG0[,]Y1G0" &
                                    vbCrLf & "YIE0[,]Y1E0" &
                                    vbCrLf & "VD圏[,]VDRM" &
                                    vbCrLf & "VD閣[,]VDRM" &
                                    vbCrLf & "単第Ｏ一[,]単第0-" &
                                    vbCrLf & "肌第[,]単第" &
                                    vbCrLf & "巾第[,]単第" &
                                    vbCrLf & "巾.第[,]単第" &
                                    vbCrLf & "1卜第[,]単第" &
                                    vbCrLf & "単笛[,]単第" &
                                    vbCrLf & "S【】T[,]SDT" &
                                    vbCrLf & "前Ｌ止代[,]前世代" &
                                    vbCrLf & "総折回報[,]総括情報" &
                                    vbCrLf & "説[,]表[:]単第" &
                                    vbCrLf & "叫第(卜[,]単第0-" &
                                    vbCrLf & "叫第[,]単第" &
                                    vbCrLf & "単笥[,]単第" &
                                    vbCrLf & "中.笥[,]単第" &
                                    vbCrLf & "中.第[,]単第" &
                                    vbCrLf & "肌笛[,]単第" &
                                    vbCrLf & "服第[,]単第" &
                                    vbCrLf & "胆第[,]単第" &
                                    vbCrLf & "財第[,]単第" &
                                    vbCrLf & "裳[,]表[:]単第" &
                                    vbCrLf & "震[,]表[:]単第" &
                                    vbCrLf & "O[,]0[:]SQ##" &
                                    vbCrLf & "()[,]0[:]SPK##" &
                                    vbCrLf & "/1[,]4[:]SPK## SQ##"
                    Case "神奈川県"
                        strString += vbCrLf & "Tユ[,]TJ" &
                                    vbCrLf & "Sユ[,]SJ" &
                                    vbCrLf & "CICB[,]C1CB" &
                                    vbCrLf & "CB∠T[,]CB4" &
                                    vbCrLf & "第 00N 号[,]第0011号" &
                                    vbCrLf & "O[,]0[:]共SJ##号 SJ## TJ## D## Z## ##号" &
                                    vbCrLf & "N[,]11[:]共SJ##号 SJ## TJ## D## Z## ##号" &
                                    vbCrLf & "L[,]1[:]共SJ##号 SJ## TJ## D## Z## ##号" &
                                    vbCrLf & "I[,]1[:]共SJ##号 SJ## TJ## D## Z## ##号"
                End Select

                ' Every line, as in the case blocks, starts with vbCrLf, so the first piece after
                ' splitting is an empty string that the separator check drops. Entries ending in
                ' [,] map a key to an empty replacement, e.g. コ号[,] gives key コ号 with value "". A
                ' trailing space in a key, as in 上中建込 [,]土中建込 , disappears through the Wide
                ' conversion and Trim.
                strString += vbCrLf & "番目·工種[,]費目·工種" &
                            vbCrLf & "費日[,]費目" &
                            vbCrLf & "レペル[,]レベル" &
                            vbCrLf & "∠↓[,]４" &
                            vbCrLf & "イ立[,]位" &
                            vbCrLf & "巾場[,]市場" &
                            vbCrLf & "幾械[,]機械" &
                            vbCrLf & "甲,第[,]単第" &
                            vbCrLf & "衣[,]表[:]第" &
                            vbCrLf & "質上[,]質土" &
                            vbCrLf & "性上[,]性土" &
                            vbCrLf & "ブロックエ[,]ブロック工" &
                            vbCrLf & "版摩[,]版厚" &
                            vbCrLf & "り摩[,]り厚" &
                            vbCrLf & "上摩[,]上厚" &
                            vbCrLf & "均摩[,]均厚" &
                            vbCrLf & "体摩[,]体厚" &
                            vbCrLf & "正摩[,]正厚" &
                            vbCrLf & "切干[,]切土" &
                            vbCrLf & "レ・くノレ[,]レベル" &
                            vbCrLf & "レ/くノレ[,]レベル" &
                            vbCrLf & "頁O[,]頁0" &
                            vbCrLf & "土上[,]土工" &
                            vbCrLf & "コーラ[,]ローラ" &
                            vbCrLf & "質玉[,]質土" &
                            vbCrLf & "皿SK[,]JISK" &
                            vbCrLf & "8づ0[,]8-40" &
                            vbCrLf & "上木[,]土木" &
                            vbCrLf & "カック[,]カッタ" &
                            vbCrLf & "材柿[,]材料" &
                            vbCrLf & "DTD[,]DID" &
                            vbCrLf & "シヤ[,]シャ" &
                            vbCrLf & "巾S[,]JIS" &
                            vbCrLf & "白走[,]自走" &
                            vbCrLf & "残生[,]残土" &
                            vbCrLf & "Λ[,]A" &
                            vbCrLf & "「/」ヽ[,]（小" &
                            vbCrLf & "/」ヽ[,]小" &
                            vbCrLf & "月ヽ[,]小" &
                            vbCrLf & "ｲﾔ業[,]作業" &
                            vbCrLf & "用上[,]用土" &
                            vbCrLf & "入上[,]入土" &
                            vbCrLf & "作業十工[,]作業土工" &
                            vbCrLf & "イ寸[,]付" &
                            vbCrLf & "イ乍[,]作" &
                            vbCrLf & "甲.第[,]単第" &
                            vbCrLf & "斜O-[,]単第0-" &
                            vbCrLf & "単第O[,]単第0" &
                            vbCrLf & "単第 O[,]単第0" &
                            vbCrLf & "ホ規模[,]小規模" &
                            vbCrLf & "「ノ」ヽ[,]小" &
                            vbCrLf & "ノ」ヽ[,]小" &
                            vbCrLf & "吋ヽ[,]小" &
                            vbCrLf & "ノト型[,]小型" &
                            vbCrLf & "肱[,]幅" &
                            vbCrLf & "コンクジート[,]コンクリート" &
                            vbCrLf & "十砂[,]土砂" &
                            vbCrLf & "砂十[,]砂土" &
                            vbCrLf & "十質[,]土質" &
                            vbCrLf & "基木運賃[,]基本運賃" &
                            vbCrLf & "り十[,]り土" &
                            vbCrLf & "十木[,]土木" &
                            vbCrLf & "十量[,]土量" &
                            vbCrLf & "運描[,]運搬" &
                            vbCrLf & "目未満[,]日未満" &
                            vbCrLf & "卜記[,]上記" &
                            vbCrLf & "卜般[,]一般" &
                            vbCrLf & "残上[,]残土" &
                            vbCrLf & "白由[,]自由" &
                            vbCrLf & "白山勾配[,]自由勾配" &
                            vbCrLf & "フィルクー[,]フィルター" &
                            vbCrLf & "すりっけ[,]すりつけ" &
                            vbCrLf & "D工D[,]DID" &
                            vbCrLf & "着日・[,]費目・" &
                            vbCrLf & "着日[,]費目" &
                            vbCrLf & "普目[,]費目" &
                            vbCrLf & "丁種・[,]工種・" &
                            vbCrLf & "丁種[,]工種" &
                            vbCrLf & "上種[,]工種" &
                            vbCrLf & "千種[,]工種" &
                            vbCrLf & "工.種[,]工種" &
                            vbCrLf & "丁.種[,]工種" &
                            vbCrLf & "/jヽ[,]小" &
                            vbCrLf & "俳」[,]排水" &
                            vbCrLf & "土K処[,]土処" &
                            vbCrLf & "yjヽ[,]小" &
                            vbCrLf & "十工[,]土工" &
                            vbCrLf & "押十[,]押土" &
                            vbCrLf & "篠質[,]礫質" &
                            vbCrLf & "舗版[,]舗装版" &
                            vbCrLf & "上屑[,]上層" &
                            vbCrLf & "下屑[,]下層" &
                            vbCrLf & "基屑[,]基層" &
                            vbCrLf & "旅毒工[,]側溝工" &
                            vbCrLf & "クイプ[,]タイプ" &
                            vbCrLf & "マンボづレ[,]マンホール" &
                            vbCrLf & "搬管理[,]一般管理" &
                            vbCrLf & "マンボうレ[,]マンホール" &
                            vbCrLf & "ブミ[,]ゴミ" &
                            vbCrLf & "ダミ[,]ゴミ" &
                            vbCrLf & "ダンア[,]ダンプ" &
                            vbCrLf & "フしム[,]ブーム" &
                            vbCrLf & "敷均し十締固め[,]敷均し＋締固め" &
                            vbCrLf & "処理上[,]処理土" &
                            vbCrLf & "（粘性生）[,]（粘性土）" &
                            vbCrLf & "がードレール[,]ガードレール" &
                            vbCrLf & "仕り厚[,]仕上り厚" &
                            vbCrLf & "什卜り[,]仕上り" &
                            vbCrLf & "氷満[,]未満" &
                            vbCrLf & "末満[,]未満" &
                            vbCrLf & "コンクリーブ[,]コンクリート" &
                            vbCrLf & "コンクリード[,]コンクリート" &
                            vbCrLf & "土のＷ[,]土のう" &
                            vbCrLf & "仕椿え[,]仕侟え" &
                            vbCrLf & "仕?え[,]仕侟え" &
                            vbCrLf & "土－般[,]土木一般" &
                            vbCrLf & "－般[,]一般" &
                            vbCrLf & "ロメンマックH[,]ロメンマックⅡ" &
                            vbCrLf & "フィニシャ[,]フィニッシャ" &
                            vbCrLf & "振ローラ[,]振動ローラ" &
                            vbCrLf & "再改質[,]再生改質" &
                            vbCrLf & "アスファルト乳JISシャK2208)[,]アスファルト乳剤（JISK2208)" &
                            vbCrLf & "JISシャK5665_3種1号[,]JISK5665_3種1号" &
                            vbCrLf & "土木般[,]土木一般" &
                            vbCrLf & "押玉[,]押土" &
                            vbCrLf & "胡|足材正[,]補足材整正" &
                            vbCrLf & "|ズ画線[,]区画線" &
                            vbCrLf & "警備貝[,]警備員" &
                            vbCrLf & "昼間コ容融式[,]昼間_溶融式" &
                            vbCrLf & "押上の有無[,]押土の有無" &
                            vbCrLf & "パTヽロール[,]パトロール" &
                            vbCrLf & "モルクル[,]モルタル" &
                            vbCrLf & "石小型車割増[,]石材小型車割増" &
                            vbCrLf & "01しオンロード[,]011_オンロード" &
                            vbCrLf & "運転手－般)[,]運転手（一般）" &
                            vbCrLf & "痛質生[,]礫質土" &
                            vbCrLf & "旅費工[,]側溝工" &
                            vbCrLf & "発生十[,]発生土" &
                            vbCrLf & "発生生[,]発生土" &
                            vbCrLf & "積込小規模土工）[,]積込（小規模土工）" &
                            vbCrLf & "以ト[,]以上" &
                            vbCrLf & "土木－般伊話役[,]土木一般世話役" &
                            vbCrLf & "クラシャーラン[,]クラッシャーラン" &
                            vbCrLf & "土のW　つ[,]土のう" &
                            vbCrLf & "（運搬~取卸O[,]（運搬～取卸し）" &
                            vbCrLf & "ハヶ[,]ハケ" &
                            vbCrLf & "渥青[,]瀝青" &
                            vbCrLf & "補足材料均[,]補足材料平均" &
                            vbCrLf & "j牡道[,]車道" &
                            vbCrLf & "押土有無[,]押土の有無" &
                            vbCrLf & "軟岩(ID[,]軟岩（ⅠⅠ）" &
                            vbCrLf & "榛質[,]礫質" &
                            vbCrLf & "軟岩H[,]軟岩Ⅱ" &
                            vbCrLf & "切十部[,]切土部" &
                            vbCrLf & "切上部[,]切土部" &
                            vbCrLf & "-般養生[,]一般養生" &
                            vbCrLf & "-般構造物[,]一般構造物" &
                            vbCrLf & "現場条件工II[,]現場条件Ⅲ" &
                            vbCrLf & "薄肉管(VO[,]薄肉管（VU）" &
                            vbCrLf & "盛十[,]盛土" &
                            vbCrLf & "伐木(粗八[,]伐木(粗)(" &
                            vbCrLf & "レ質土[,]レキ質土" &
                            vbCrLf & "プレキヤスト[,]プレキャスト" &
                            vbCrLf & "娃砂[,]硅砂" &
                            vbCrLf & "胼第O[,]単第0" &
                            vbCrLf & "代衣[,]代表" &
                            vbCrLf & "k皿[,]Km" &
                            vbCrLf & "工鼎[,]工事" &
                            vbCrLf & "ネ甫正[,]補正" &
                            vbCrLf & "山積0.28m3(平積0.1[,]山積0.28m3(平積0.2" &
                            vbCrLf & "7スファルト[,]アスファルト" &
                            vbCrLf & "文字コ5cm換算[,]文字_15cm換算" &
                            vbCrLf & "山積0.28m3（平積Ｏ二[,]山積0.28m3(平積0.2" &
                            vbCrLf & "排水耕[,]排水枡" &
                            vbCrLf & "摩さ[,]厚さ" &
                            vbCrLf & "実線」5cm[,]実線_15cm" &
                            vbCrLf & "破線」5cm[,]破線_15cm" &
                            vbCrLf & "管坪工[,]管理工" &
                            vbCrLf & "衣層[,]表層" &
                            vbCrLf & "ほぐU[,]ほぐし)" &
                            vbCrLf & "百資源[,]再資源" &
                            vbCrLf & "ド層[,]下層" &
                            vbCrLf & "令仕上[,]全仕上" &
                            vbCrLf & "万一ド[,]ガード" &
                            vbCrLf & "質生[,]質土" &
                            vbCrLf & "椿え[,]拵え" &
                            vbCrLf & "cmm[,]cm" &
                            vbCrLf & "施T必称[,]施工名称" & vbCrLf & "施丁．名称[,]施工名称" & vbCrLf & "··柿·施工[,]・工種・施工" & vbCrLf & "・種・施工[,]工種・施工" & vbCrLf & "SD345コ〕[,]SD345_D" &
                            vbCrLf & "作j昆[,]作業" &
                            vbCrLf & "施二[[,]施工" &
                            vbCrLf & "スノり[,]スパン" &
                            vbCrLf & "含江[,]含む" &
                            vbCrLf & "含払[,]含む" &
                            vbCrLf & "仲間[,](中間" &
                            vbCrLf & "発生上[,]発生土" &
                            vbCrLf & "戻上[,]戻土" &
                            vbCrLf & "注人[,]注入" &
                            vbCrLf & "加上[,]加工" &
                            vbCrLf & "柵レ[,]ホール" &
                            vbCrLf & "ふ｜｜口[,]台" &
                            vbCrLf & "スクツッア[,]スクラップ" &
                            vbCrLf & "t二[,]t=" &
                            vbCrLf & "紬別[,]細別" &
                            vbCrLf & "贋報[,]情報" &
                            vbCrLf & "人力上工[,]人力土工" &
                            vbCrLf & "十運搬[,]土運搬" &
                            vbCrLf & "変史[,]変更" &
                            vbCrLf & "適川日[,]適用日" &
                            vbCrLf & "(:東京[,](東京" &
                            vbCrLf & "時間的肖[,]時間的" &
                            vbCrLf & "‘り約なし[,]制約なし" &
                            vbCrLf & "‘り約あり[,]制約あり" &
                            vbCrLf & "を用[,]_" &
                            vbCrLf & "囲削[,]掘削" &
                            vbCrLf & "オーノニレイ[,]オーバーレイ" &
                            vbCrLf & ".0バO)[,].01(0)" &
                            vbCrLf & "n12[,]m2[単位]" &
                            vbCrLf & "n13[,]m3[単位]" &
                            vbCrLf & "↓[,]1[:]第" &
                            vbCrLf & "皿以下[,]mm以下[:]層" &
                            vbCrLf & "おり[,]あり[:]制約 ブロック 補正" &
                            vbCrLf & "JISK5665コ種1号[,]JISK5665_3種1号[:]溶融型" &
                            vbCrLf & "JlSR3301コ号[,]JlSR3301_1号" &
                            vbCrLf & "全て川[,]全ての費用[:]1" &
                            vbCrLf & "臼[,]白[:]破線 実線" &
                            vbCrLf & "N3[,]m3[:]平積 山積" &
                            vbCrLf & "皿[,]mm[:]φ" &
                            vbCrLf & "よろめ[,]まるめ" &
                            vbCrLf & "し入力条件][,][入力条件]" &
                            vbCrLf & "オーハ≒レイ[,]オーバーレイ" &
                            vbCrLf & "オーハしレイ[,]オーバーレイ" &
                            vbCrLf & "改質H型[,]改質Ⅱ型" &
                            vbCrLf & "ホ)マー[,]ポリマー" &
                            vbCrLf & "クックコート[,]タックコート" &
                            vbCrLf & "七[,]t" &
                            vbCrLf & "アスフカレト[,]アスファルト" &
                            vbCrLf & "クトン[,]クレーン" &
                            vbCrLf & "タイフ討[,]タイプ１" &
                            vbCrLf & "り‘ククイル[,]ダクタイル" &
                            vbCrLf & "ダククイル[,]ダクタイル" &
                            vbCrLf & "ホイリレ[,]ホイール" &
                            vbCrLf & "フうイムコート[,]プライムコート" &
                            vbCrLf & "歩道部亘人力[,]歩道部)(人力" &
                            vbCrLf & "カ？ドトル[,]ガードレール" &
                            vbCrLf & "カしトゾイプ[,]ガードパイプ" &
                            vbCrLf & "コンクトト[,]コンクリート" &
                            vbCrLf & "ハノフ⊃[,](パイプ)" &
                            vbCrLf & "フoレキヤ対[,]プレキャスト" &
                            vbCrLf & "フ)ツク建込[,]ブロック建込" &
                            vbCrLf & "ヒしム式[,]ビーム式" &
                            vbCrLf & "アスファノレト[,]アスファルト" &
                            vbCrLf & "がードレづレ[,]ガードレール" &
                            vbCrLf & "がードハノプ[,]ガードパイプ" &
                            vbCrLf & "上中建込 [,]土中建込 " &
                            vbCrLf & "エアレキバトコンクトト[,]プレキャストコンクリート" &
                            vbCrLf & "コアホしリンダ[,]コアボーリング" &
                            vbCrLf & "単価-卜[,]単価コード" &
                            vbCrLf & "タイア[,]タイプ[:]側溝 設置 雨水 " &
                            vbCrLf & "川ヽ[,]小" &
                            vbCrLf & "カ≒ドトル[,]ガードレール" &
                            vbCrLf & "フ)ツク[,]ブロック" &
                            vbCrLf & "八坤レ式[,]パネル式" &
                            vbCrLf & "アスフアノレト[,]アスファルト" &
                            vbCrLf & "がードハノナ[,]ガードパイプ" &
                            vbCrLf & "力しトゾイプ[,]ガードパイプ" &
                            vbCrLf & "トアロツク[,]ブロック" &
                            vbCrLf & "道)30m､[,]道)30mm," &
                            vbCrLf & "道)40m､[,]道)40mm," &
                            vbCrLf & "道)50m､[,]道)50mm," &
                            vbCrLf & "【30m】[,]【30mm】" &
                            vbCrLf & "【40m】[,]【40mm】" &
                            vbCrLf & "【50m】[,]【50mm】" &
                            vbCrLf & "29m以上34m未満[,]29mm以上34mm未満" &
                            vbCrLf & "無U[,]無し" &
                            vbCrLf & "ダンフ[,]ダンプ" &
                            vbCrLf & "いラック[,]トラック" &
                            vbCrLf & "オントド[,]オンロード" &
                            vbCrLf & "テ∩－ゼル[,]ディーゼル" &
                            vbCrLf & "ダヶセ勺レ[,]ディーゼル" &
                            vbCrLf & "付の巣[,]ハチの巣" &
                            vbCrLf & "ススりノぐチ[,]スズメバチ" &
                            vbCrLf & "材ススりバナ[,]オオスズメバチ" &
                            vbCrLf & "八⊃ク坤[,]バックホウ" &
                            vbCrLf & "八づクホウ[,]バックホウ" &
                            vbCrLf & "(ルーズ⊃[,]（ルーズ）" &
                            vbCrLf & "フ詣ック[,]ブロック" &
                            vbCrLf & "目八実[,]目）（実" &
                            vbCrLf & "目口実[,]目）（実" &
                            vbCrLf & "ホ〕クスかレハし卜[,]ボックスカルバート" &
                            vbCrLf & "がツクス加レバート[,]ボックスカルバート" &
                            vbCrLf & "ラフテトン[,]ラフトレン" &
                            vbCrLf & "コンクドト[,]コンクリート" &
                            vbCrLf & "ホづクスカルハし卜[,]ボックスカルバート" &
                            vbCrLf & "オン叶ド[,]オンロード" &
                            vbCrLf & "テシードル[,]ディーゼル" &
                            vbCrLf & "ダンナ[,]ダンプ" &
                            vbCrLf & "ドラッグ[,]トラック" &
                            vbCrLf & "テ∩千ル[,]ディーゼル" &
                            vbCrLf & "テ∩-ビル[,]ディーゼル" &
                            vbCrLf & "ダ汀トラック[,]ダンプトラック" &
                            vbCrLf & "登用の内訳[,]費用の内訳" &
                            vbCrLf & "令ての[,]全ての" &
                            vbCrLf & "一般型枠小型構造物[,]一般型枠,小型構造物" &
                            vbCrLf & "コづ[,]コード" &
                            vbCrLf & "不要, 厚[,]不要_厚" &
                            vbCrLf & "勇定[,]剪定" &
                            vbCrLf & "勢定[,]剪定" &
                            vbCrLf & "豹定[,]剪定" &
                            vbCrLf & "暫定[,]剪定" &
                            vbCrLf & "肪定[,]剪定" &
                            vbCrLf & "首定[,]剪定" &
                            vbCrLf & "具定[,]剪定" &
                            vbCrLf & "典定[,]剪定" &
                            vbCrLf & "蒔定[,]剪定" &
                            vbCrLf & "訪定[,]剪定" &
                            vbCrLf & "有定[,]剪定" &
                            vbCrLf & "薦定[,]剪定" &
                            vbCrLf & "前定[,]剪定" &
                            vbCrLf & "約定[,]剪定" &
                            vbCrLf & "賃定[,]剪定" &
                            vbCrLf & "翁定[,]剪定" &
                            vbCrLf & "特除[,]剪除" &
                            vbCrLf & "勇除[,]剪除" &
                            vbCrLf & "薦除[,]剪除" &
                            vbCrLf & "ロークリ[,]ロータリ" &
                            vbCrLf & "沖密生[,]中密生" &
                            vbCrLf & "材ススりバナ性[,]オオスズメバチ" &
                            vbCrLf & "町の巣[,]ハチの巣" &
                            vbCrLf & "傾斜本[,]傾斜木" &
                            vbCrLf & "ほくt[,]ほぐし" &
                            vbCrLf & "粗架[,]粗朶" &
                            vbCrLf & "伐採本[,]伐採木" &
                            vbCrLf & "泥々U[,]泥なし）" &
                            vbCrLf & "昔目[,]費目" &
                            vbCrLf & "大都市巾[,]大都市（１）" &
                            vbCrLf & "DID補正八２)[,]DID補正)(２)" &
                            vbCrLf & "剛－[,]" &
                            vbCrLf & "コ号[,]" &
                            vbCrLf & "コ種[,]" &
                            vbCrLf & "実線コ[,]" &
                            vbCrLf & "破線コ[,]" &
                            vbCrLf & "puト[,]" &
                            vbCrLf & "1.m[,]" &
                            vbCrLf & "1.cm[,]" &
                            vbCrLf & "1.k[,]" &
                            vbCrLf & "コ冊高[,]" &
                            vbCrLf & "ト層[,]" &
                            vbCrLf & "卜層[,]"

                ' The dictionary is filled in table order. The first duplicate or self-mapping
                ' stops the loop and discards everything collected so far.
                Dim dic誤認識辞書 As New Dictionary(Of String, String)

                For Each strLine As String In Split(strString, vbCrLf)
                    ' Unlike the text loader, two or more [,] pieces are accepted and only the
                    ' first two are read. An empty key such as one from a line [,]x is not
                    ' rejected here.
                    If Split(strLine, "[,]").Count >= 2 Then
                        ' This uses the same normalization as the text loader, full-width then
                        ' upper case then trimmed, so both dictionaries share one key form. For
                        ' example, YH0 becomes ＹＨ０.
                        Dim strRe As String = StrConv(StrConv(Split(strLine, "[,]")(0), VbStrConv.Wide), VbStrConv.Uppercase).Trim
                        ' The value goes through skReplace with a full-width and a half-width
                        ' space as arguments and is then trimmed. For example, 土中建込 with a
                        ' trailing space is stored as 土中建込.
                        Dim FromTo As String = sksd.skReplace(Split(strLine, "[,]")(1), "　", " ").Trim

                        ' Duplicates are compared after normalization. YHO and ｙｈｏ would both
                        ' become ＹＨＯ, and the second would end the parse with an empty dictionary
                        ' instead of a message.
                        If dic誤認識辞書.ContainsKey(strRe) Then
                            Return New Dictionary(Of String, String)
                        Else
                            ' Only the trimmed text before [:] is compared with the key. The key
                            ' is normalized and the value is not, so Λ[,]A passes because Λ and A
                            ' differ, while a line ＡＢ[,]ＡＢ would return an empty dictionary.
                            If strRe.Trim = Split(FromTo, "[:]")(0).Trim Then
                                Return New Dictionary(Of String, String)
                            Else
                                ' The stored value keeps its [:] suffix, so for example key 説 maps
                                ' to 表[:]単第.
                                dic誤認識辞書.Add(strRe, FromTo)
                            End If
                        End If

                    End If
                Next

                ' Entries come out in table order, with empty replacements mixed in among the
                ' others. Moving those to the end is done by the text loader's reordering.
                Return dic誤認識辞書

            Catch ex As Exception
                ' Exceptions are rethrown, so a failure here reaches the caller. The text loader,
                ' by contrast, turns failures into an empty dictionary.
                Throw ex
            End Try
        End Function

    End Class

End Namespace
