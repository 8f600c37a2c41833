' Decides whether an orderer's condition value matches a master record's condition text, returning
' the record name on a match or an empty string otherwise. The public five-argument method
' normalises both strings and then tries, in order, a substring test for one title, an exact
' comparison, a required-word gate, and an absent/present word test. The absent/present test runs
' through a pre-check and a three-argument overload. The required-word gates split both sides into
' pieces and pass each pair to a shared checker, which reports its verdict through a ByRef flag.
' Exceptions are written to the event log and the file log and count as a non-match.
Option Strict Off
Option Explicit On

Imports FenleTra.WPF.SKWpfClass
Imports DalvoNor.Model
Imports FenleTra.Model.SKMC_Common_Model
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_Kensaku
    ''' <summary>
    ''' Backing field for HikitugiKubun. When it holds "経費", the five-argument match rejects any
    ''' pair that did not already match exactly.
    ''' </summary>
    Private _HikitugiKubun As String
    Public Property HikitugiKubun() As String
        Get
            Return _HikitugiKubun
        End Get
        Set(value As String)
            _HikitugiKubun = value
        End Set
    End Property

    ''' <summary>
    ''' Returns rec_Name when the orderer value str発注者条件値 matches the master condition strName_org,
    ''' and an empty string otherwise. Each success path except the 損率補正 shortcut appends a
    ''' tab-separated tag to str自動確定ログ.
    ''' </summary>
    Public Function GetHacyuJyokenValue_条件値一致(ByVal strTitle As String, ByVal strName_org As String, ByVal str発注者条件値 As String, ByVal rec_Name As String, ByRef str自動確定ログ As String) As String
        Try

            Dim str発注者条件 As String

            str発注者条件 = strName_org

            '発注者条件が複数の時は、先頭のデータを使用
            If Split(str発注者条件, "［，］").Count > 1 Then
                ' Only the first ［，］ entry is used, and within it only the text after the first
                ' ［＿］ and before any ［絞込. For example, "A［＿］B［絞込X［，］C" becomes "B". Text with a
                ' single entry is left unchanged.
                str発注者条件 = Split(str発注者条件, "［，］")(0)
                If Split(str発注者条件, "［＿］").Count > 1 Then
                    str発注者条件 = Split(str発注者条件, "［＿］")(1)
                    If Split(str発注者条件, "［絞込").Count > 1 Then
                        str発注者条件 = Split(str発注者条件, "［絞込")(0)
                    End If
                End If
            End If

            ' For 損率補正, the condition matches if its full-width form contains the full-width value
            ' as a substring; none of the later checks run.
            If strTitle = "損率補正" AndAlso StrConv(str発注者条件, VbStrConv.Wide).Contains(StrConv(str発注者条件値, VbStrConv.Wide)) Then
                Trace.WriteLine(DateTime.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & "  条件の照合：" & rec_Name & "=" & str発注者条件)
                Return rec_Name
            End If
            '被包含関係やNo＿xxというデータが先頭にあるときはその内容を除去して判定する
            Dim strHacyu As String = StrConv(str発注者条件, VbStrConv.Wide)
            Dim strRName As String = StrConv(str発注者条件値, VbStrConv.Wide)
            ' The symbol-removal and number-extraction helpers run on a newly constructed
            ' instance, not on this one.
            Dim objVM As New ViewModel_Kensaku
            ' The first character is a leading hyphen (tested in narrow form), so it is saved and
            ' put back in front of the symbol-stripped text. The space inserted after it is
            ' removed again two lines down.
            If Not String.IsNullOrWhiteSpace(strHacyu) AndAlso StrConv(strHacyu, VbStrConv.Narrow).StartsWith("-") Then
                Dim strHeadKigo As String = strHacyu.Substring(0, 1)
                strHacyu = objVM.記号除去(strHacyu)
                strHacyu = strHeadKigo + " " + strHacyu
            Else
                strHacyu = objVM.記号除去(strHacyu)
            End If
            ' Full-width and half-width spaces are both removed, so spacing never affects the
            ' comparison.
            strHacyu = skData.skReplace(skData.skReplace(strHacyu, "　", ""), " ", "")
            ' The orderer value gets the same normalisation, so both sides are compared in one
            ' form.
            If Not String.IsNullOrWhiteSpace(strRName) AndAlso StrConv(strRName, VbStrConv.Narrow).StartsWith("-") Then
                Dim strHeadKigo As String = strRName.Substring(0, 1)
                strRName = objVM.記号除去(strRName)
                strRName = strHeadKigo + " " + strRName
            Else
                strRName = objVM.記号除去(strRName)
            End If
            strRName = skData.skReplace(skData.skReplace(strRName, "　", ""), " ", "")
            ' Equality after normalisation is the first success path.
            If strHacyu = strRName Then
                Trace.WriteLine(DateTime.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & "  条件の照合：" & rec_Name & "=" & str発注者条件)
                str自動確定ログ = str自動確定ログ + vbTab + "共通①文字列比較[,]成功"
                Return rec_Name
            End If
            ' The "著" gate receives the original strName_org, not the trimmed condition.
            If Not GetHacyuJyokenValue_sub_判定_必須文字_文字列(str発注者条件値, strName_org, strTitle) Then Return ""
            Dim str発注者条件値数値() As String
            ' Each array starts as one Nothing element. The test below treats a non-Nothing first
            ' element as meaning numbers were found.
            ReDim str発注者条件値数値(0)
            Dim str数字() As String
            ReDim str数字(0)
            ' 数値が含まれている条件、発注者条件値も数値を取り出す
            Call objVM.GetHacyuJyokenValue_数値取り出し_施工P条件(str発注者条件値, str発注者条件値数値)
            Call objVM.GetHacyuJyokenValue_数値取り出し_施工P条件(str発注者条件, str数字)
            ' 条件に数字が入っている場合、発注者条件値は数字入っているか判定する。数字がある場合は False
            If str発注者条件値数値.Count > 0 AndAlso Not IsNothing(str発注者条件値数値(0)) OrElse str数字.Count > 0 AndAlso Not IsNothing(str数字(0)) Then Return ""
            '物件選択区分（経費）の場合
            If HikitugiKubun IsNot Nothing Then
                If HikitugiKubun = "経費" Then Return ""
            End If
            '無筋の場合　無筋はヒットしない
            If str発注者条件値.Contains("無筋") OrElse str発注者条件.Contains("無筋") Then Return ""

            If str発注者条件値.Contains("有する") OrElse str発注者条件.Contains("有する") Then Return ""

            '■ まず値があるか調べる
            If Not GetHacyuJyokenValue_有無判定事前チェック(str発注者条件値, str発注者条件) Then Return ""
            Dim 発注者条件有F As Boolean = False
            Dim マスタ有F As Boolean = False
            Dim str無System As String = ""
            Dim str有System As String = ""
            ' Entries starting with @ must equal the whole trimmed text; all other entries match
            ' as substrings (see the three-argument overload).
            str無System = "@無,割増無,不要,設置しない,必要無,制約無,補正無,安全ネット無,作業無,押土無,階段無,受けない,ｃｏ無,計上しない"
            str有System = "@有,割増有,必要,設置する,制約有,補正有,安全ネット有,作業有,押土有,階段有,受ける,計上する"

            ' For example, title "安全ネットの有無" with condition "無" gives "安全ネット無", which the lists
            ' below can then match.
            If str発注者条件 = "無" OrElse str発注者条件 = "有" Then
                If strTitle.Contains("の有無") Then
                    str発注者条件 = skData.skReplace(strTitle, "の有無", "").Trim & str発注者条件
                End If
            End If

            マスタ有F = GetHacyuJyokenValue_条件値一致(str無System, str発注者条件値, str発注者条件)
            発注者条件有F = GetHacyuJyokenValue_条件値一致(str有System, str発注者条件値, str発注者条件)

            ' Both True is rejected. For example, "必要無" on both sides hits 必要無 in the absent list
            ' and also 必要, a substring, in the present list.
            If 発注者条件有F Then
                If マスタ有F Then
                    Return ""
                End If
            End If
            ' A match requires exactly one list to hit on both sides; when neither does, the
            ' result is empty.
            If 発注者条件有F <> マスタ有F Then
                str自動確定ログ = str自動確定ログ + vbTab + "共通②有無判定[,]成功"
                Return rec_Name
            End If

            Return ""

        Catch ex As Exception
            ' Any failure is logged and treated as no match.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try

    End Function

    '含まれているかの事前チェック　否定の条件は返さない
    Private Function GetHacyuJyokenValue_有無判定事前チェック(ByVal str発注者条件値 As String, ByVal strName As String) As Boolean
        Dim str発注者Ｆ As String = ""
        Dim strMstＦ As String = ""
        GetHacyuJyokenValue_有無確認(str発注者条件値, strName, str発注者Ｆ, strMstＦ)
        If str発注者Ｆ = Boolean.FalseString Then Return False
        If strMstＦ = Boolean.FalseString Then Return False
        If str発注者Ｆ = Boolean.TrueString Then Return False
        If strMstＦ = Boolean.TrueString Then Return False
        Return True
    End Function
    '含まれているかの事前チェック　否定の条件は返さない
    Private Function GetHacyuJyokenValue_包含関係事前チェック(ByVal str発注者条件値 As String, ByVal strName As String) As Boolean
        Dim str発注者Ｆ As String = ""
        Dim strMstＦ As String = ""
        GetHacyuJyokenValue_有無確認(str発注者条件値, strName, str発注者Ｆ, strMstＦ)
        If str発注者Ｆ = Boolean.TrueString Then Return False
        If strMstＦ = Boolean.TrueString Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Sets each ByRef flag to "True" when both lists hit that side, or "False" when neither does.
    ''' When exactly one list hits, the flag keeps the caller's value, which both callers initialise
    ''' to empty.
    ''' </summary>
    Private Function GetHacyuJyokenValue_有無確認(ByVal str発注者条件値 As String, ByVal strName As String, ByRef str発注者条件値F As String, ByRef strマスタF As String) As Boolean
        Try
            Dim str無System As String = ""
            Dim str有System As String = ""
            ' These are short stems. "不" and "必" catch words such as 不要 and 必要. "しない" does not
            ' contain "する", so 設置しない hits only the absent list.
            str無System = "無,不,しない,受けない"
            str有System = "有,必,する,受ける"
            Dim str発注者条件有F As Boolean = False
            Dim マスタ有F As Boolean = False

            ' Here str発注者条件有F holds the absent-list hit and マスタ有F the present-list hit. The empty
            ' third argument selects the single-string branch.
            str発注者条件有F = GetHacyuJyokenValue_条件値一致(str無System, str発注者条件値, "")
            マスタ有F = GetHacyuJyokenValue_条件値一致(str有System, str発注者条件値, "")

            If マスタ有F = str発注者条件有F Then str発注者条件値F = マスタ有F.ToString
            str発注者条件有F = GetHacyuJyokenValue_条件値一致(str無System, strName, "")
            マスタ有F = GetHacyuJyokenValue_条件値一致(str有System, strName, "")

            If マスタ有F = str発注者条件有F Then strマスタF = マスタ有F.ToString

            Return True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' When strName is blank, returns True if str発注者条件値 hits any entry. Otherwise it returns True
    ''' once both strings have hit some entry, and the flags carry over between entries.
    ''' </summary>
    Private Function GetHacyuJyokenValue_条件値一致(ByVal str判定文字列 As String, ByVal str発注者条件値 As String, ByVal strName As String) As Boolean
        Try
            Dim str発注者条件値Ｆ As Boolean = False
            Dim strマスタＦ As Boolean = False

            If String.IsNullOrWhiteSpace(strName) Then
                Dim strSystem() As String

                strSystem = Split(str判定文字列, ",")
                Dim strVal As String

                For Each strVal In strSystem
                    ' The blank test keeps Substring from failing on an empty entry. An @ entry
                    ' compares the whole trimmed string, so "@無" matches "無" but not "割増無".
                    If Not String.IsNullOrWhiteSpace(strVal) AndAlso strVal.Substring(0, 1) = "@" Then
                        If str発注者条件値.Trim = skData.skReplace(strVal, "@", "").Trim Then
                            str発注者条件値Ｆ = True
                        End If
                    Else
                        ' Other entries are substring tests, so "無" in the short list matches any
                        ' text containing 無.
                        If str発注者条件値.Contains(strVal.Trim) Then
                            str発注者条件値Ｆ = True
                        End If
                    End If
                Next
                Return str発注者条件値Ｆ
            Else
                Dim strSystem() As String

                strSystem = Split(str判定文字列, ",")
                Dim strVal As String

                For Each strVal In strSystem
                    If Not String.IsNullOrWhiteSpace(strVal) AndAlso strVal.Substring(0, 1) = "@" Then
                        If str発注者条件値.Trim = skData.skReplace(strVal, "@", "").Trim Then
                            str発注者条件値Ｆ = True
                        End If
                        If strName.Trim = skData.skReplace(strVal, "@", "").Trim Then
                            strマスタＦ = True
                        End If
                        ' Either flag may have been set in an earlier iteration, because the flags
                        ' are never reset inside the loop.
                        If str発注者条件値Ｆ AndAlso strマスタＦ Then Return True
                    Else
                        If str発注者条件値.Contains(strVal.Trim) Then
                            str発注者条件値Ｆ = True
                        End If
                        If strName.Trim.Contains(strVal.Trim) Then
                            strマスタＦ = True
                        End If
                        If str発注者条件値Ｆ Then
                            If strマスタＦ Then
                                Return True
                            End If
                        End If
                    End If
                Next
                Return False
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the title, or the part before its single の, appears in str選択値_org. It also
    ''' returns True when some piece of the orderer side and some piece of the master side pass the
    ''' shared checker.
    ''' </summary>
    Public Function GetHacyuJyokenValue_sub_判定_必須文字(ByVal str発注者条件値 As String, ByVal str選択値 As String, ByVal str選択値_org As String, ByVal strName As String, strRec_Disp As String, strタイトル As String) As Boolean
        Try
            Dim str発注者条件値_w As String = StrConv(StrConv(str発注者条件値, VbStrConv.Uppercase), VbStrConv.Wide)
            Dim strName_w As String = StrConv(StrConv(strName, VbStrConv.Uppercase), VbStrConv.Wide)
            Dim strタイトル_w As String = StrConv(StrConv(strタイトル, VbStrConv.Uppercase), VbStrConv.Wide)
            ' A full-width ｒ or 再生 in the lowercased raw value is treated as 再生, which is appended
            ' so the required word is present. Values containing 面ｒ are excluded from this.
            If Not LCase(str発注者条件値).Contains("面ｒ") Then
                If LCase(str発注者条件値).Contains("ｒ") OrElse LCase(str発注者条件値).Contains("再生") Then str発注者条件値_w = str発注者条件値_w + "再生"
            End If
            ' The master name gets the same treatment, without the 面ｒ exclusion.
            If LCase(strName).Contains("ｒ") OrElse LCase(strName).Contains("再生") Then strName_w = strName_w + "再生"

            If str選択値_org.Contains(strタイトル) Then Return True

            ' Exactly two parts means the title contains one の. For example, "安全ネットの有無" checks
            ' str選択値_org for "安全ネット".
            If Split(strタイトル, "の").Count = 2 Then
                If Not String.IsNullOrWhiteSpace(Split(strタイトル, "の")(0)) Then
                    Dim strtit As String = Split(strタイトル, "の")(0)
                    If str選択値_org.Contains(strtit) Then Return True
                End If
            End If

            Dim blnF_w As Boolean
            Dim blnF_発注者 As Boolean = False
            Dim blnF_マスタ As Boolean = False
            ' Words are joined with half-width "[,]". The wide conversion at the end turns every
            ' separator into ［，］, which is what the checker splits on.
            Dim str必須文字 As String = "軽量[,]クロラクレン[,]トラッククレン[,]ラフタレンクレン[,]ジブ[,]再生[,]細粒[,]粗粒[,]密粒[,]ギャップ[,]２０ｆ[,]１３ｆ[,]５ｆ[,]改質[,]高機能砕石[,]ｃｓ[,]横断[,]固定[,]ゴム[,]ノン[,]嵩上[,]かさ上[,]細目[,]蓋[,]開閉[,]鎖付[,]落込"
            str必須文字 = str必須文字 + "[,]水セメント"
            str必須文字 = str必須文字 + "[,]処理"
            str必須文字 = str必須文字 + "[,]昼"
            str必須文字 = str必須文字 + "[,]夜"
            str必須文字 = str必須文字 + "[,]交替"
            str必須文字 = str必須文字 + "[,]ｄｉｄ"
            str必須文字 = str必須文字 + "[,]ｗ／ｃ"
            str必須文字 = str必須文字 + "[,]対策"
            str必須文字 = str必須文字 + "[,]割増"
            str必須文字 = str必須文字 + "[,]著"　'計上対象の係員
            str必須文字 = str必須文字 + "[,]小型"　'構造等級　　５００程度以上７００程度未満のＢＯｘは使えない
            str必須文字 = str必須文字 + "[,]ｏ型"　'密閉型枠工　密閉のｏ型は使えない
            str必須文字 = str必須文字 + "[,]平面"
            str必須文字 = str必須文字 + "[,]透水"
            str必須文字 = str必須文字 + "[,]根巻"
            str必須文字 = str必須文字 + "[,]障害"
            str必須文字 = str必須文字 + "[,]保護"
            str必須文字 = str必須文字 + "[,]充填"
            str必須文字 = str必須文字 + "[,]養生"
            str必須文字 = str必須文字 + "[,]塗装"
            str必須文字 = str必須文字 + "[,]ライニング"
            str必須文字 = str必須文字 + "[,]特殊"
            str必須文字 = str必須文字 + "[,]荷卸"
            str必須文字 = str必須文字 + "[,]既設"
            str必須文字 = str必須文字 + "[,]利用"
            str必須文字 = str必須文字 + "[,]補助"
            str必須文字 = str必須文字 + "[,]砂"
            str必須文字 = str必須文字 + "[,]冬季"
            str必須文字 = str必須文字 + "[,]締固"
            str必須文字 = str必須文字 + "[,]金具"
            str必須文字 = str必須文字 + "[,]安全"
            str必須文字 = str必須文字 + "[,]材"
            str必須文字 = str必須文字 + "[,]幹巻"
            str必須文字 = str必須文字 + "[,]金網"
            str必須文字 = str必須文字 + "[,]基礎"
            str必須文字 = str必須文字 + "[,]計算"
            str必須文字 = str必須文字 + "[,]水替"
            str必須文字 = str必須文字 + "[,]火打"
            str必須文字 = str必須文字 + "[,]制約"
            str必須文字 = str必須文字 + "[,]水抜"
            str必須文字 = str必須文字 + "[,]除根"
            str必須文字 = str必須文字 + "[,]報告"
            str必須文字 = str必須文字 + "[,]均"
            str必須文字 = str必須文字 + "[,]悪路"
            str必須文字 = str必須文字 + "[,]防護"
            str必須文字 = str必須文字 + "[,]地区"
            str必須文字 = str必須文字 + "[,]小口"
            str必須文字 = str必須文字 + "[,]運搬"
            str必須文字 = str必須文字 + "[,]騒音"
            str必須文字 = str必須文字 + "[,]積込"
            str必須文字 = str必須文字 + "[,]土砂"
            str必須文字 = str必須文字 + "[,]その他"
            str必須文字 = str必須文字 + "[,]利用料"
            str必須文字 = str必須文字 + "[,]深夜"
            str必須文字 = str必須文字 + "[,]修理"
            str必須文字 = str必須文字 + "[,]打合"
            str必須文字 = str必須文字 + "[,]無筋"　'構任意　無筋の施工量
            str必須文字 = str必須文字 + "[,]瀝青質"
            str必須文字 = str必須文字 + "[,]瀝青繊維"
            str必須文字 = str必須文字 + "[,]呼"
            str必須文字 = str必須文字 + "[,]深さ"
            str必須文字 = str必須文字 + "[,]標準１．０"
            str必須文字 = str必須文字 + "[,]切削"
            str必須文字 = str必須文字 + "[,]間隔"
            str必須文字 = str必須文字 + "[,]規格"
            str必須文字 = str必須文字 + "[,]種類"
            str必須文字 = str必須文字 + "[,]装置付"
            str必須文字 = str必須文字 + "[,]砕石"
            str必須文字 = str必須文字 + "[,]山積"
            str必須文字 = str必須文字 + "[,]整形"
            str必須文字 = str必須文字 + "[,]ビム式"
            str必須文字 = str必須文字 + "[,]距離"

            str必須文字 = str必須文字 + "[,]ａ種"
            str必須文字 = str必須文字 + "[,]ｂ種"
            str必須文字 = str必須文字 + "[,]ｃ種"
            str必須文字 = str必須文字 + "[,]ｐｋ"
            str必須文字 = str必須文字 + "[,]＋ｄ"
            str必須文字 = str必須文字 + "[,]超"
            str必須文字 = str必須文字 + "[,]未満"
            str必須文字 = str必須文字 + "[,]か所"
            str必須文字 = str必須文字 + "[,]箇所"
            str必須文字 = str必須文字 + "[,]ヶ所"
            str必須文字 = str必須文字 + "[,]個所"
            str必須文字 = str必須文字 + "[,]カ所"
            str必須文字 = str必須文字 + "[,]山積"
            ' After widening, the checker turns ＿ back into _ and splits on it, so 算定 and ヶ所 are
            ' tested as separate parts.
            str必須文字 = str必須文字 + "[,]算定_ヶ所"
            str必須文字 = str必須文字 + "[,]算定_箇所"
            str必須文字 = str必須文字 + "[,]算定_カ所"
            ' Converts to uppercase and then full width. The checker lowercases entries and inputs
            ' again before comparing.
            str必須文字 = StrConv(StrConv(str必須文字, VbStrConv.Uppercase), VbStrConv.Wide)

            blnF_w = False

            ' The orderer side is the widened value plus both selected values; the master side is
            ' the widened name plus the display text. Each ［，］ or [,] entry becomes its own piece.
            Dim str発注者 As String() = Split(skData.skReplace(str発注者条件値_w, "［，］", "[,]") + "[,]" + str選択値 + "[,]" + str選択値_org, "[,]")
            Dim strマスタ As String() = Split(skData.skReplace(strName_w, "［，］", "[,]") + "[,]" + strRec_Disp, "[,]")
            For Each str発注者条件値_w0 In str発注者
                For Each strName_w0 In strマスタ
                    ' blnF is only ever set to True by the checker, so the first pair that passes
                    ' ends the search.
                    Call GetHacyuJyokenValue_sub_判定_必須文字須文字列判定(str必須文字, blnF_w, blnF_発注者, blnF_マスタ, str発注者条件値_w0, strName_w0, strタイトル_w)
                    If blnF_w Then Return True
                Next
            Next

            Return False

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The same gate with "著" as the only required word, applied to the raw strings split on
    ''' half-width "[,]".
    ''' </summary>
    Public Function GetHacyuJyokenValue_sub_判定_必須文字_文字列(ByVal str発注者条件値 As String, ByVal strRec_Disp As String, ByVal strタイトル As String) As Boolean
        Try
            Dim str発注者条件値_w As String = StrConv(StrConv(str発注者条件値, VbStrConv.Uppercase), VbStrConv.Wide)
            Dim strRec_Disp_w As String = StrConv(StrConv(strRec_Disp, VbStrConv.Uppercase), VbStrConv.Wide)
            Dim strタイトル_w As String = StrConv(StrConv(strタイトル, VbStrConv.Uppercase), VbStrConv.Wide)
            Dim str必須文字 As String = "著" '計上対象の係員
            str必須文字 = StrConv(StrConv(str必須文字, VbStrConv.Uppercase), VbStrConv.Wide)

            Dim blnF_w As Boolean = False
            Dim blnF_発注者 As Boolean = False
            Dim blnF_マスタ As Boolean = False

            Dim str発注者 As String() = Split(str発注者条件値, "[,]")
            Dim strマスタ As String() = Split(strRec_Disp, "[,]")
            For Each str発注者条件値_w0 In str発注者
                For Each strName_w0 In strマスタ
                    Call GetHacyuJyokenValue_sub_判定_必須文字須文字列判定(str必須文字, blnF_w, blnF_発注者, blnF_マスタ, str発注者条件値_w0, strName_w0, strタイトル_w)
                    If blnF_w Then Return True
                Next
            Next
            Return False
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reports its verdict through blnF; the return value is True unless an exception occurs. A
    ''' pair passes when both sides contain required words, when neither does, or when the value is
    ''' blank and the name and title both hold a required word.
    ''' </summary>
    Private Function GetHacyuJyokenValue_sub_判定_必須文字須文字列判定(ByVal str必須文字列 As String, ByRef blnF As Boolean, ByRef blnF_発注者 As Boolean, ByRef blnF_マスタ As Boolean, str発注者条件値_w As String, strName_w As String, strタイトル_w As String) As Boolean
        Try
            ' Only these two flags are reset per call. Within a call they accumulate across
            ' entries, so a value holding 昼 and a name holding 夜 together set both flags and pass.
            blnF_発注者 = False
            blnF_マスタ = False
            Dim blnMasterOnly As Boolean = False
            Dim strSystem() As String
            strSystem = Split(str必須文字列, "［，］")
            Dim strVal As String
            Dim StrVal_W0 As String
            For Each strVal In strSystem
                ' Each entry is trimmed, widened and lowercased so it can be compared with the
                ' LCase'd inputs. Full-width ＿ is restored to _ so that compound entries split
                ' into parts.
                strVal = StrConv(StrConv(strVal.Trim, VbStrConv.Wide), VbStrConv.Lowercase)
                strVal = skData.skReplace(strVal, "＿", "_")
                Dim strSystemNode() As String
                strSystemNode = Split(strVal, "_")
                For Each StrVal_W0 In strSystemNode
                    '発注者条件を判定する
                    If LCase(str発注者条件値_w).Contains(StrVal_W0) Then
                        blnF_発注者 = True
                    End If
                    'マスタを判定する
                    If LCase(strName_w).Contains(StrVal_W0) Then
                        blnF_マスタ = True
                    End If
                    ' A title hit counts for the master side only after the value has matched.
                    ' Before that, it only records that a word found on the master side alone may
                    ' be allowed.
                    If LCase(strタイトル_w).Contains(StrVal_W0) AndAlso blnF_発注者 Then
                        '発注者のタイトルが含まれているときはマスタの条件を満たしたものとする
                        blnF_マスタ = True
                    ElseIf LCase(strタイトル_w).Contains(StrVal_W0) AndAlso Not blnF_発注者 Then
                        '発注者のタイトルが含まれていないときはマスタのみにある必須文字は許容する
                        blnMasterOnly = True
                    End If

                Next
                If blnF_発注者 Then
                    If blnF_マスタ Then
                        blnF = True
                        Exit For
                    End If

                End If
                If String.IsNullOrWhiteSpace(str発注者条件値_w) Then
                    If blnF_マスタ Then
                        If blnMasterOnly Then
                            '発注者の条件が無ければマスタのみにある必須文字は許容する
                            blnF = True
                            Exit For
                        End If
                    End If
                End If

            Next
            ' When neither side holds any required word there is nothing to enforce, so the pair
            ' passes.
            If Not blnF_発注者 AndAlso Not blnF_マスタ Then
                blnF = True
            End If
            Return True

        Catch ex As Exception
            ' On an exception blnF keeps its current value; both callers ignore the False that is
            ' returned.
            Return False
        End Try
    End Function

End Class
