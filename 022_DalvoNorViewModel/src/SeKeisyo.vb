' Turns estimate rows (Row_U000_U040 lists) and a spread grid into dictionaries of ";key=value"
' strings that describe a hierarchy of design-document routes and their descendant rows.
' MakeHyoList builds dicHyo by grouping rows under their parent numbers and walking each route
' with MakeHyoList_sub. MakeKaiso calls it and then walks dicHyo with MakeKaiso_Sub to fill
' dicKaiso with parent row IDs, depths, page numbers and breadcrumb names. MakedicHenkoKey pairs
' base rows with target rows, and MakeDicItiran uses that pairing when it picks the grid rows for
' dicItiran, which MakeKaiso later reads. Each public function catches its exceptions, logs the
' message to both logs and returns False.
Imports System.Windows
Imports FenleTra.Common
Imports FenleTra.Common.Path
Imports FenleTra.Common.String
Imports FenleTra.Common.SkFile
Imports FenleTra.Common.SkLangValueSet
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.Dictionary

Imports FenleTra.Model


Imports GrapeCity.Windows.SpreadGrid
Imports GrapeCity.Windows.SpreadGrid.Helper
Imports GrapeCity.Windows.SpreadGrid.Input
Imports GrapeCity.Windows.SpreadGrid.Search
Imports DalvoNor.Model

Public Class SeKeisyo
    'ログオブジェクト作成
    Private myEventlog As SkEventLog = TryCast(Application.Current.Properties("eventlog"), SkEventLog)
    Private myFilelog As SkFileLog = TryCast(Application.Current.Properties("filelog"), SkFileLog)
    Private Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)

    Private Global_Variable As DalvoNor.Model.Global_Variable = TryCast(Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)
    Private Global_CultureInfo As System.Globalization.CultureInfo = TryCast(Application.Current.Properties("ci"), System.Globalization.CultureInfo)
    Private _dsSys As DataSet_Sys = TryCast(Application.Current.Properties("dataset_sys"), DataSet_Sys)
    Public _dsSagyo As DataSet_Sagyo = TryCast(Application.Current.Properties("dataset_sagyo"), DataSet_Sagyo)
    Public _dsSekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)

    Private _dsHyoujyun As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
    Private _dsUser As DataSet_User = TryCast(Application.Current.Properties("dataset_user"), DataSet_User)
    Private _dsSonota As DataSet_Sonota = TryCast(Application.Current.Properties("dataset_sonota"), DataSet_Sonota)

#Region "階層作成関連"
    ''' <summary>
    ''' Builds dicKaiso for design numbers 1 through 50 in order, after MakeHyoList has filled
    ''' dicHyo from T000_T040. For each number it expands the direct-work route tree. For print
    ''' types 2 and 3 it then expands every level-1 expense roll-up tree, and for print type 1 it
    ''' places the expense lines found in dicItiran. Keys are row indices into T000_T040, so
    ''' dicKaiso.Add throws on a row reached twice. The Catch then shows a message, logs it and
    ''' returns False, leaving dicKaiso partly filled.
    ''' </summary>
    Public Function MakeKaiso(ByVal blnMode As Boolean, ByRef dicKaiso As Dictionary(Of Decimal, String), ByRef dicHyo As Dictionary(Of Decimal, String), ByRef dicItiran As Dictionary(Of Decimal, String), T000_T040 As List(Of Row_U000_U040), intOyaID As Integer, intPrintType As Integer, ByRef dic定数 As Dictionary(Of String, Object)) As Boolean

        Dim intSekkeiNo As Integer
        Dim sd As New DalviLin

        Try
            Dim SkDic As New Dictionary
            '直工積上
            Dim StrLevel_1_Meisyo As String = ""
            Dim str明細種類 As String = ""

            ' dicHyo must be complete before the route search and MakeKaiso_Sub read it, and
            ' MakeKaiso_Sub also rewrites its 明細種別 values.
            If MakeHyoList(blnMode, dicHyo, T000_T040, dic定数) = False Then Return False


            'ハイパーリンク・キー
            Dim dicL002_L003 As New Dictionary(Of Integer, Integer)

            'for ループ前のkey・value取得
            For i As Integer = 0 To T000_T040.Count - 1
                ' Maps a hierarchy count number to the index of the first row carrying it. Parent
                ' numbers are later turned into 親レコードID row indices through this map. Example:
                ' rows 0..2 with count numbers 12, 40, 40 give {12:0, 40:1}.
                Dim key As Integer = T000_T040(i).U000_L002_設計書階層カウントNo

                If dicL002_L003.ContainsKey(key) = False Then
                    dicL002_L003.Add(key, i)
                End If
            Next

            'ここに表用ディクショナリーを作る
            Dim stT_HyoText As New Dictionary(Of String, String)

            ' The loops below iterate over this string-keyed copy, so MakeKaiso_Sub can rewrite
            ' dicHyo entries without changing the collection being enumerated. The string keys are
            ' converted back to row indices wherever they index T000_T040.
            For Each kvp As KeyValuePair(Of Decimal, String) In dicHyo
                stT_HyoText.Add(kvp.Key, kvp.Value)
            Next

            ' For each design number, StrLevel_1_Meisyo経費積上 starts empty. The direct-work
            ' MakeKaiso_Sub call fills it through its ByRef argument with the name of the last
            ' level-1 node of that tree. The expense entries of the same number then carry that
            ' name in their レベル名称.
            For intSekkeiNo = 1 To 50

                Dim StrLevel_1_Meisyo経費積上 As String = ""

                For Each strVal As KeyValuePair(Of String, String) In stT_HyoText
                    ' Only the first entry in dictionary order whose text contains 直工ルート plus the
                    ' number is expanded, and Exit For runs whether or not the expansion
                    ' succeeded. The root is added with its count ID only when dicItiran also
                    ' holds it. MakeKaiso_Sub adds its descendants either way.
                    If strVal.Value.Contains("直工ルート" & Trim(intSekkeiNo)) Then
                        If dicItiran.ContainsKey(strVal.Key) Then
                            dicKaiso.Add(strVal.Key, dicItiran(strVal.Key) & ";カウントID=" & T000_T040(strVal.Key).U000_L002_設計書階層カウントNo)
                        End If

                        If MakeKaiso_Sub(dicItiran, dicKaiso, dicHyo, T000_T040, strVal.Key, 1, "直工積上", intSekkeiNo, StrLevel_1_Meisyo, StrLevel_1_Meisyo経費積上, str明細種類) = False Then
                            MessageBox.Show("直工積上の階層作成に失敗しました。")
                            Exit For
                        End If
                        Exit For
                    End If

                Next

                ' Print types 2 and 3 add every expense roll-up entry of this design number that
                ' sits at depth 1 as a root. Its 親レコードID is the first row carrying its parent
                ' number, and its subtree is expanded through MakeKaiso_Sub at level 1.
                If intPrintType = 2 OrElse intPrintType = 3 Then
                    For Each strVal As KeyValuePair(Of String, String) In stT_HyoText

                        If sd.PrmGet(strVal.Value, "明細種別").Contains("経費積上") And Trim(sd.PrmGet(strVal.Value, "設計番号")) = Trim(intSekkeiNo) And Trim(sd.PrmGet(strVal.Value, "階層の深さ")) = "1" Then

                            Dim intOyaNo As Integer
                            ' The parent number must be a count number present in T000_T040.
                            ' Otherwise the dictionary lookup throws and the whole build returns
                            ' False.
                            intOyaNo = dicL002_L003(T000_T040(strVal.Key).U000_L004_設計書階層親No)

                            dicKaiso.Add(strVal.Key, strVal.Value & ";カウントID=" & T000_T040(strVal.Key).U000_L002_設計書階層カウントNo & ";親レコードID=" & intOyaNo.ToString)
                            If MakeKaiso_Sub(dicItiran, dicKaiso, dicHyo, T000_T040, strVal.Key, 1, "経費積上", intSekkeiNo, StrLevel_1_Meisyo, "", str明細種類) = False Then
                                MessageBox.Show("経費積上の階層作成に失敗しました。")
                            End If

                        End If

                    Next

                End If

                ' Print type 1 takes its expense lines from dicItiran instead of dicHyo. Only
                ' entries whose 明細種別 contains 経費 and whose 設計番号 equals the current number are
                ' placed.
                If intPrintType = 1 Then

                    Dim str積算明細名 As String = ""

                    '基準積算のkeyが変わった場合に対応
                    If IsNumeric(dic定数("基準積算")) Then
                        ' The constant name is built from 基準積算 plus one. For example, 基準積算 = 0 and
                        ' design number 2 give 定数_積算1設計書2経費区分名.
                        str積算明細名 = "定数_積算" & CInt(dic定数("基準積算") + 1).ToString.Trim & "設計書" & intSekkeiNo.ToString & "経費区分名"
                    End If

                    Dim str積算明細名値 As String = ""

                    If dic定数.ContainsKey(str積算明細名) Then
                        str積算明細名値 = dic定数(str積算明細名)

                        '積算明細名使用時
                        If dic定数.ContainsKey("dicItiran") Then
                            If dic定数("dicItiran").ContainsKey(str積算明細名値) = True Then
                                ' dic定数 holds Object values, so the nested dicItiran dictionary is
                                ' reached late-bound. When it has an entry for this constant's
                                ' value, SkDic.dicCopy is called with dicItiran and that entry
                                ' before dicItiran is scanned.
                                Call SkDic.dicCopy(dicItiran, dic定数("dicItiran")(str積算明細名値))
                            End If
                        End If
                    End If


                    For Each strVal As KeyValuePair(Of Decimal, String) In dicItiran
                        ' The test is trimmed and case-insensitive, so True, true and " TRUE" all
                        ' mark a leaf that is skipped here.
                        If LCase(Trim(sd.PrmGet(strVal.Value, "最終階層"))) = LCase("True") Then
                            'Do Nothing
                        ElseIf sd.PrmGet(strVal.Value, "明細種別").Contains("経費") And CInt(sd.PrmGet(strVal.Value, "設計番号")) = intSekkeiNo Then
                            ' Negative keys cannot index T000_T040. They are given depth 1, an
                            ' empty parent, an empty level-1 name and an empty count ID, plus a
                            ' レベル名称 of 経費明細 followed by the direct-work level-1 name.
                            If strVal.Key < 0 Then
                                dicKaiso.Add(strVal.Key, strVal.Value & ";階層の深さ=1;親レコードID=;レベル１名称=;レベル名称=経費明細[レベル名称]" & StrLevel_1_Meisyo経費積上 & ";カウントID=")
                            Else
                                Dim str階層の深さ As String = ""
                                Dim str値 As String = ""

                                ' A depth of 1 is supplied only when the dicItiran text lacks one;
                                ' otherwise the existing depth is kept.
                                If strVal.Value.Contains("階層の深さ") = False Then
                                    str階層の深さ = ";階層の深さ=1"
                                End If

                                If dicHyo.ContainsKey(strVal.Key) = False Then
                                    MessageBox.Show("dicItiranのkeyが不正です")
                                Else
                                    str値 = sd.PrmGet(dicHyo(strVal.Key), "レベル１名称")

                                End If

                                Dim intOyaNo As Integer = 0
                                ' Parent numbers of 10 or less leave 親レコードID at 0. Larger ones are
                                ' mapped to the first row with that count number.
                                If T000_T040(strVal.Key).U000_L004_設計書階層親No > 10 Then
                                    intOyaNo = dicL002_L003(T000_T040(strVal.Key).U000_L004_設計書階層親No)
                                End If
                                ' A line that is not itself a roll-up of this design is matched by
                                ' name against the depth-1 expense roll-up entries of the same
                                ' design. The first match not yet in dicKaiso is added with this
                                ' line's parent and its own name as レベル１名称, then expanded at level
                                ' 2, and it takes the line's place. i経費積上耳無し stays 0 when no such
                                ' match exists, and the line is then added as a plain expense
                                ' line.
                                If Not (sd.PrmGet(strVal.Value, "明細種別").Contains("経費積上") And Trim(sd.PrmGet(strVal.Value, "設計番号")) = Trim(intSekkeiNo)) Then
                                    Dim i経費積上耳無し As Integer = 0
                                    For Each kvp As KeyValuePair(Of Decimal, String) In dicItiran
                                        If sd.PrmGet(kvp.Value, "明細種別").Contains("経費積上") And Trim(sd.PrmGet(kvp.Value, "設計番号")) = Trim(intSekkeiNo) And Trim(sd.PrmGet(kvp.Value, "階層の深さ")) = "1" Then
                                            If T000_T040(strVal.Key).U040_A011_名称 = T000_T040(kvp.Key).U040_A011_名称 Then

                                                StrLevel_1_Meisyo = T000_T040(kvp.Key).U040_A011_名称
                                                If dicKaiso.ContainsKey(kvp.Key) = False Then
                                                    dicKaiso.Add(kvp.Key, kvp.Value & str階層の深さ & ";親レコードID=" & intOyaNo & ";レベル１名称=" & StrLevel_1_Meisyo & ";カウントID=" & T000_T040(kvp.Key).U000_L002_設計書階層カウントNo)
                                                    If MakeKaiso_Sub(dicItiran, dicKaiso, dicHyo, T000_T040, kvp.Key, 2, "経費積上", intSekkeiNo, StrLevel_1_Meisyo, "", str明細種類) = False Then
                                                        MessageBox.Show("経費積上の階層作成に失敗しました。")
                                                    End If
                                                    i経費積上耳無し = 1
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    Next
                                    If i経費積上耳無し = 0 Then
                                        dicKaiso.Add(strVal.Key, strVal.Value & str階層の深さ & ";親レコードID=" & intOyaNo & ";レベル１名称=" & str値 & ";レベル名称=経費明細[レベル名称]" & StrLevel_1_Meisyo経費積上 & ";カウントID=" & T000_T040(strVal.Key).U000_L002_設計書階層カウントNo)

                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            Return True
        Catch ex As Exception
            MessageBox.Show("dicKaisoの作成に失敗しました。")
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recursively adds the children of row intOyaID to dicKaiso, one entry per row index listed in
    ''' its 明細レコード番号, each at depth intLevel, then descends with intLevel + 1. strLevelMeisyo and
    ''' str明細種類 are ByVal, so each call extends its own copy of the breadcrumb and siblings never
    ''' see each other's names. Rows absent from sortDic are leaves and end the recursion with True.
    ''' Example: root P with children C1 and C2, called at level 1, gives both children depth 1 and
    ''' the レベル名称 values P[レベル名称]C1 and P[レベル名称]C2.
    ''' </summary>
    Public Function MakeKaiso_Sub(ByRef dicItiran As Dictionary(Of Decimal, String), ByRef dicKaiso As Dictionary(Of Decimal, String), sortDic As Dictionary(Of Decimal, String), T000_T040 As List(Of Row_U000_U040), intOyaID As Integer, intLevel As Integer, strMeisaisyubetu As String, intSekkeiNo As Integer, strLevelMeisyo As String, ByRef StrLevel_1_Meisyo As String, str明細種類 As String) As Boolean

        Try
            Dim sd As New DalviLin

            If strLevelMeisyo <> "" Then
                strLevelMeisyo = strLevelMeisyo & "[レベル名称]"
            End If

            If str明細種類 <> "" Then
                str明細種類 = str明細種類 & "[明細種類]"
            End If

            ' The parent's name and its 明細種類 are appended only after the separator checks above,
            ' so the first level has no leading [レベル名称] or [明細種類]. The 明細種類 is read from
            ' U040_M900_M_予備2 and joined to the name with [:].
            strLevelMeisyo = strLevelMeisyo & T000_T040(intOyaID).U040_A011_名称
            str明細種類 = str明細種類 & sd.PrmGet(T000_T040(intOyaID).U040_M900_M_予備2, "明細種類") & "[:]" & T000_T040(intOyaID).U040_A011_名称

            ' The ByRef StrLevel_1_Meisyo is overwritten for every depth-1 node of a direct-work
            ' tree, before the leaf check, so after the walk it holds the last such name. Callers
            ' that pass a literal do not receive it.
            If strMeisaisyubetu.Contains("直工積上") And intLevel = 2 Then
                StrLevel_1_Meisyo = T000_T040(intOyaID).U040_A011_名称
            End If

            If sortDic.ContainsKey(intOyaID) = False Then
                Return True
            End If

            ' sortDic is the same object as MakeKaiso's dicHyo, so writing this tree's 明細種別 into
            ' the parent's entry is visible to the caller.
            sortDic(intOyaID) = sd.PrmSet(sortDic(intOyaID), "明細種別=" & strMeisaisyubetu)

            ' The list may begin with a colon, for example :4:7. The resulting empty element is
            ' skipped by the Trim check.
            Dim strItem() As String = Split(sd.PrmGet(sortDic(intOyaID), "明細レコード番号"), ":")


            'レコードNoの最小値は、２という前提で。
            For k As Integer = 0 To strItem.Count - 1
                If Trim(strItem(k)) <> "" Then
                    Dim intID As Integer = strItem(k)
                    Dim intPage As Integer = 0
                    ' The page number comes from the child's dicItiran entry when that value is
                    ' numeric. A child missing from dicItiran, or with a non-numeric page, gets 0.
                    If dicItiran.ContainsKey(intID) Then
                        If IsNumeric(sd.PrmGet(dicItiran(intID), "ページ番号")) Then
                            intPage = sd.PrmGet(dicItiran(intID), "ページ番号")
                        End If
                    End If


                    ' An empty 区分 on the child row is set to W on the row object itself, so the
                    ' change remains in T000_T040 after the call.
                    If T000_T040(Int(strItem(k))).U040_A006_区分 = "" Then
                        T000_T040(Int(strItem(k))).U040_A006_区分 = "W"
                    End If

                    ' Each child record carries its parent row index, depth, tree kind, design
                    ' number, count ID and page number. It also holds the breadcrumb plus its own
                    ' name, and the 明細種類 path plus its own kind and name. A child index already in
                    ' dicKaiso makes Add throw, which ends this call with False.
                    dicKaiso.Add(intID, "親レコードID=" & intOyaID & ";階層の深さ=" & intLevel & ";明細種別=" & strMeisaisyubetu & ";設計番号=" & intSekkeiNo & ";カウントID=" & T000_T040(intID).U000_L002_設計書階層カウントNo & ";ページ番号=" & intPage & ";レベル名称=" & strLevelMeisyo & "[レベル名称]" & T000_T040(Int(strItem(k))).U040_A011_名称 & ";明細種類=" & str明細種類 & "[明細種類]" & sd.PrmGet(T000_T040(Int(strItem(k))).U040_M900_M_予備2, "明細種類") & "[:]" & T000_T040(Int(strItem(k))).U040_A011_名称)

                    ' The recursive result is not checked. A failure deeper down is logged in that
                    ' call, and the loop continues with the next child.
                    MakeKaiso_Sub(dicItiran, dicKaiso, sortDic, T000_T040, intID, intLevel + 1, strMeisaisyubetu, intSekkeiNo, strLevelMeisyo, StrLevel_1_Meisyo, str明細種類)
                End If
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds dicHyo, keyed by row index into lstT000_T040, in three stages. First, dicSagyo
    ''' receives one header per route number found among the rows, plus the colon-joined indices of
    ''' the children under each parent number. Next, route rows are located per design number.
    ''' Finally, each design's direct-work tree, expense-detail lines and optional expense-route
    ''' tree are written into dicHyo. 設計数 is also recorded in dic定数. Any exception, including a
    ''' duplicate dicHyo key, is shown and logged, and the function returns False.
    ''' </summary>
    Public Function MakeHyoList(ByVal blnMode As Boolean, ByRef dicHyo As Dictionary(Of Decimal, String), lstT000_T040 As List(Of Row_U000_U040), ByRef dic定数 As Dictionary(Of String, Object)) As Boolean
        Try

            Dim sd As New DalviLin
            '(SpreadSheetのソースを変えるときは要注意！行番号がずれる可能性あり。
            Dim dicSagyo As New Dictionary(Of Integer, String)
            Dim skDic As New Dictionary
            Dim j As Integer
            ' 最大工事番号 (default 10) sets the scan range. Exactly 10 stops at 60; any other value
            ' extends the scan to 239, which admits the 110–139 and 210–239 routes for design
            ' numbers 11 to 30.
            Dim j_max As Integer = skDic.ValueGet(dic定数, "最大工事番号", "10")
            If j_max = 10 Then
                j = 60
            Else
                j = 239
            End If
            For i As Integer = 10 To j

                '以下の番号は利用していない
                If i <> 50 And i >= 40 And i < 110 Then Continue For
                If i >= 140 And i < 210 Then Continue For
                If i >= 140 And i < 210 Then Continue For

                '実際に設計書番号を持つ工種レコードが存在する時は登録する
                If MakeHyoList_Serch(i, lstT000_T040) < 0 Then Continue For

                Dim strMeisaisyubetu As String = ""
                ' The last two digits of a route number choose its kind, and i Mod 10 + (i \ 100)
                ' * 10 + 1 gives its design number. For example, 12 gives 直工ルート3, 25 gives 経費ルート6,
                ' 137 gives 経費明細ルート18, and 50 gives 合算ルート1.
                Dim intWk As Integer = i Mod 100

                If intWk < 10 Then
                    Stop
                ElseIf intWk < 20 Then
                    strMeisaisyubetu = "直工ルート" & Trim(i Mod 10 + i \ 100 * 10 + 1)  '直工ルート（積上）
                    ' 設計数 is overwritten for every direct-work route, so it ends as the design
                    ' number of the highest one found.
                    Call skDic.ValueSet(dic定数, "設計数", Trim(i Mod 10 + i \ 100 * 10 + 1)) '設計数を定数Dicに追加
                ElseIf intWk < 30 Then
                    strMeisaisyubetu = "経費ルート" & Trim(i Mod 10 + i \ 100 * 10 + 1)      '経費ルート(単価連動）
                ElseIf intWk < 40 Then
                    strMeisaisyubetu = "経費明細ルート" & Trim(i Mod 10 + i \ 100 * 10 + 1)  '経費明細ルート
                ElseIf intWk = 50 Then
                    strMeisaisyubetu = "合算ルート" & Trim(i Mod 10 + i \ 100 * 10 + 1)      '合算ルート(1-30の合計）
                Else
                    Stop
                End If

                ' Each header starts at depth 0 with an empty 明細レコード番号. The next loop fills that
                ' field with the indices of the rows whose parent number equals the route number.
                dicSagyo.Add(i, "明細種別=" & strMeisaisyubetu & ";階層の深さ=0;設計番号=" & Trim(i Mod 10 + i \ 100 * 10 + 1) & ";明細レコード番号=")

            Next

            '明細レコード番号の出力(親ID管理）
            For intRow As Integer = 0 To lstT000_T040.Count - 1
                ' Groups children by parent number. The first child creates an entry holding just
                ' its index, and later children are appended with a colon. For example, rows 4 and
                ' 7 under parent 75 give 4:7, while under a route header they give :4:7.
                If Not dicSagyo.ContainsKey(lstT000_T040(intRow).U000_L004_設計書階層親No) Then
                    dicSagyo.Add(lstT000_T040(intRow).U000_L004_設計書階層親No, "明細レコード番号=" & intRow)
                Else
                    Dim strMeisaiNo As String
                    strMeisaiNo = sd.PrmGet(dicSagyo(lstT000_T040(intRow).U000_L004_設計書階層親No), "明細レコード番号")
                    strMeisaiNo = strMeisaiNo & ":" & intRow
                    dicSagyo(lstT000_T040(intRow).U000_L004_設計書階層親No) = sd.PrmSet(dicSagyo(lstT000_T040(intRow).U000_L004_設計書階層親No), "明細レコード番号=" & strMeisaiNo)
                End If
            Next


            ' Three tables of row indices for design numbers 1 to 50, where -1 means not found:
            ' direct-work route rows, expense route rows, and expense-detail route rows, with the
            ' summing route stored in slot 50.
            Dim intSaisyo_Check(50), intSaisyo_Tyokusetu_Check(50), intSaisyo_Keihi_Michi_Check(50) As Integer

            For i As Integer = 1 To 50
                intSaisyo_Check(i) = -1
                intSaisyo_Tyokusetu_Check(i) = -1
                intSaisyo_Keihi_Michi_Check(i) = -1
            Next

            Dim dicHyoList As New Dictionary(Of Decimal, String)

            For intRow As Integer = 0 To lstT000_T040.Count - 1
                ' A row enters dicHyoList when its own count number has an entry in dicSagyo, that
                ' is, when it is a route header or a parent of other rows. It takes over that
                ' entry's text.
                If dicSagyo.ContainsKey(lstT000_T040(intRow).U000_L002_設計書階層カウントNo) Then
                    dicHyoList.Add(intRow, dicSagyo(lstT000_T040(intRow).U000_L002_設計書階層カウントNo))

                    Dim str明細種別 As String

                    str明細種別 = sd.PrmGet(dicHyoList(intRow), "明細種別")

                    ' The digits after the route prefix select the table slot, so 直工ルート3 stores
                    ' this row index in slot 3.
                    If str明細種別.Contains("直工ルート") Then
                        intSaisyo_Tyokusetu_Check(Replace(str明細種別, "直工ルート", "")) = intRow
                    End If

                    If str明細種別.Contains("経費ルート") Then
                        intSaisyo_Keihi_Michi_Check(Replace(str明細種別, "経費ルート", "")) = intRow
                    End If

                    If str明細種別.Contains("経費明細ルート") Then
                        intSaisyo_Check(Replace(str明細種別, "経費明細ルート", "")) = intRow
                    End If

                    If str明細種別.Contains("合算ルート") Then
                        intSaisyo_Check(50) = intRow
                    End If

                End If
            Next

            Dim dicHyoList_sub As New Dictionary(Of Integer, String)

            ' Design numbers without a direct-work route row are skipped entirely. The exception
            ' is 50, which handles only the summing route.
            For intSekkeiCount As Integer = 1 To 50
                If intSekkeiCount <> 50 Then
                    If intSaisyo_Tyokusetu_Check(intSekkeiCount) < 0 Then
                        Continue For
                    End If

                    ' Level -1 makes the route row itself depth 0 and its children depth 1.
                    Call MakeHyoList_sub(blnMode, lstT000_T040, intSaisyo_Tyokusetu_Check(intSekkeiCount), dicHyoList, dicHyo, "直工積上", -1, intSekkeiCount, "")
                End If
                ' intChangeValue is the route number of this design's expense-detail header.
                ' Designs 1–10 map to 30–39, 11–20 to 130–139 and 21–30 to 230–239; for example,
                ' design 12 gives 30 + 11 + 90 = 131. Design 50 maps to the summing route 50,
                ' while 31 to 49 only show a message and keep 30 + (n − 1).
                Dim intChangeValue As Integer = 30 + (intSekkeiCount - 1)

                Select Case intSekkeiCount

                    Case Is <= 10
                        intChangeValue = 30 + (intSekkeiCount - 1)

                    Case Is <= 20
                        intChangeValue = 30 + (intSekkeiCount - 1) + 100 - 10
                    Case Is <= 30
                        intChangeValue = 30 + (intSekkeiCount - 1) + 200 - 20

                    Case 50
                        intChangeValue = 50

                    Case Else
                        MessageBox.Show("対応しない設計書番号です。→" & intSekkeiCount)
                End Select

                ' Design 50 is skipped when no summing route was found. Other numbers need their
                ' header in dicSagyo; otherwise the indexer throws and MakeHyoList returns False.
                If intChangeValue = 50 AndAlso dicSagyo.ContainsKey(intChangeValue) = False Then
                    Continue For
                End If

                ' The header is stored under the row index of the expense-detail (or summing)
                ' route row. Each of its children then becomes a 経費明細 entry at depth 1.
                dicHyo.Add(intSaisyo_Check(intSekkeiCount), dicSagyo(intChangeValue))

                '明細の追加経費明細名称の上書き
                Dim strMeisaiNo() As String
                strMeisaiNo = Split(sd.PrmGet(dicSagyo(intChangeValue), "明細レコード番号"), ":")
                For i As Integer = 0 To strMeisaiNo.Length - 1
                    Dim s As String
                    s = strMeisaiNo(i)

                    If s = "" Then
                        Continue For
                    End If
                    Dim intRowno As Integer = 0

                    ' A child whose 設計書階引用ID is negative and points at another count number is a
                    ' reference. The last row carrying that count number is expanded as an expense
                    ' roll-up, using the child's name as レベル１名称. The child then takes that row's
                    ' 明細レコード番号, with レベル１名称 set to 非表示.
                    If lstT000_T040(CInt(s)).U000_L005_設計書階引用ID < 0 And Math.Abs(lstT000_T040(CInt(s)).U000_L005_設計書階引用ID) <> lstT000_T040(CInt(s)).U000_L002_設計書階層カウントNo Then

                        For lstRowno As Integer = 0 To lstT000_T040.Count - 1
                            If Math.Abs(lstT000_T040(CInt(s)).U000_L005_設計書階引用ID) = lstT000_T040(lstRowno).U000_L002_設計書階層カウントNo Then
                                intRowno = lstRowno
                            End If
                        Next

                        ' Passing level 0 writes the referenced row itself at depth 1 and its
                        ' descendants at depth 2 and below.
                        Call MakeHyoList_sub(blnMode, lstT000_T040, intRowno, dicHyoList, dicHyo, "経費積上", 0, intSekkeiCount, lstT000_T040(CInt(s)).U040_A011_名称)

                        dicHyo.Add(s, "明細種別=経費明細" & ";階層の深さ=1" & ";設計番号=" & intSekkeiCount & ";レベル１名称=非表示" & ";明細レコード番号=" & sd.PrmGet(dicHyo(intRowno), "明細レコード番号"))

                    Else
                        dicHyo.Add(s, "明細種別=経費明細" & ";階層の深さ=1" & ";設計番号=" & intSekkeiCount & ";レベル１名称=" & lstT000_T040(CInt(s)).U040_A011_名称)

                    End If
                Next


                ' The expense route of designs below 50 is also expanded, as a roll-up starting at
                ' depth 0, only when 比較_発注図書 is 発注図書.
                If dic定数.ContainsKey("比較_発注図書") AndAlso dic定数("比較_発注図書") = "発注図書" _
                    AndAlso intSekkeiCount < 50 AndAlso intSaisyo_Keihi_Michi_Check(intSekkeiCount) >= 0 Then
                    Call MakeHyoList_sub(blnMode, lstT000_T040, intSaisyo_Keihi_Michi_Check(intSekkeiCount), dicHyoList, dicHyo, "経費積上", -1, intSekkeiCount, "")
                End If


            Next

            Return True

        Catch ex As Exception
            MessageBox.Show("HyoListの作成に失敗しました。" & ex.StackTrace & " " & ex.Message)
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Copies one subtree from the parameter named dicHyo (MakeHyoList passes its dicHyoList here)
    ''' into the parameter named dicHyoList (MakeHyoList's dicHyo), raising intLevel by one per
    ''' level. Parent rows carry their grouping text plus 明細種別, 階層の深さ, 設計番号 and レベル１名称. Other rows
    ''' are added with 最終階層=True, and only when they qualify. An entry already in the target is
    ''' neither rewritten nor descended into, so the first tree that reaches a row decides its
    ''' entry. Errors are shown and logged; nothing is returned.
    ''' </summary>
    Private Sub MakeHyoList_sub(ByVal blnMode As Boolean, lstT000_T040 As List(Of Row_U000_U040), ByRef OyaID As Integer, ByRef dicHyo As Dictionary(Of Decimal, String), ByRef dicHyoList As Dictionary(Of Decimal, String), strMeisaisyubetu As String, intLevel As Integer, intSekkeiNo As Integer, strTumiageMeisyo As String)
        Try
            Dim sd As New DalviLin
            If dicHyo.ContainsKey(OyaID) Then
                intLevel = intLevel + 1
                Dim strItem() As String = Split(sd.PrmGet(dicHyo(OyaID), "明細レコード番号"), ":")

                If dicHyoList.ContainsKey(OyaID) = False Then
                    dicHyoList.Add(OyaID, dicHyo(OyaID) & ";明細種別=" & strMeisaisyubetu & ";階層の深さ=" & intLevel & ";設計番号=" & intSekkeiNo & ";レベル１名称=" & strTumiageMeisyo)

                    For Each s As String In strItem
                        If Trim(s) <> "" Then
                            MakeHyoList_sub(blnMode, lstT000_T040, s, dicHyo, dicHyoList, strMeisaisyubetu, intLevel, intSekkeiNo, strTumiageMeisyo)
                        End If
                    Next
                End If

            Else
                ' A Nothing 区分 becomes an empty string, so the Contains and Trim calls below have
                ' a value to work on.
                If String.IsNullOrEmpty(lstT000_T040(OyaID).U040_A006_区分) Then
                    lstT000_T040(OyaID).U040_A006_区分 = ""
                End If
                ' And binds tighter than Or, so the test reads blnMode Or (区分 is part of ABCI and
                ' not blank). The blank check is needed because ABCI contains the empty string.
                ' With blnMode False, 区分 B or AB passes, while W or an empty value does not.
                If blnMode = True Or "ABCI".Contains(lstT000_T040(OyaID).U040_A006_区分) And Trim(lstT000_T040(OyaID).U040_A006_区分) <> "" Then
                    intLevel = intLevel + 1
                    '追加項目
                    '明細種別,階層の深さ,設計番号,レベル１名称
                    If dicHyoList.ContainsKey(OyaID) = False Then
                        dicHyoList.Add(OyaID, "明細種別=" & strMeisaisyubetu & ";階層の深さ=" & intLevel & ";設計番号=" & intSekkeiNo & ";レベル１名称=" & strTumiageMeisyo & ";最終階層=True")
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("MakeHyoList_sub " & ex.StackTrace & " " & ex.Message)
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Linear scan that returns the index of the first row whose count number equals intID, or -1
    ''' when none does. MakeHyoList uses the result only as an existence test.
    ''' </summary>
    Private Function MakeHyoList_Serch(intID As Integer, T000_T040 As List(Of Row_U000_U040)) As Integer

        For intRow As Integer = 0 To T000_T040.Count - 1
            If T000_T040(intRow).U000_L002_設計書階層カウントNo = intID Then
                Return intRow
            End If
        Next
        Return -1
    End Function


#End Region

#Region "MakeDicItiran"
    ''' <summary>
    ''' Selects grid rows for dicItiran, keyed by the first comma-separated part of each row's
    ''' レコードID. The value lists 明細種別, code, page, depth, edit texts, 設計番号, 最終階層, 出力 and 名称.
    ''' Zero-amount 経費明細 rows are dropped unless the definition asks for them or the paired target
    ''' row has a nonzero amount; the pairing comes from MakedicHenkoKey through dicL002_L003. The
    ''' method also writes 出力 = True back into the grid for routes whose start level is 0. A
    ''' duplicate key or an unmapped index ends it with False after logging.
    ''' </summary>
    Public Function MakeDicItiran(ByRef dicItiran As Dictionary(Of Decimal, String), gcSS As GrapeCity.Windows.SpreadGrid.GcSpreadGrid, str定義情報 As String, dicL002_L003 As Dictionary(Of Integer, Integer), lstU000_U040_Taisyo As List(Of Row_U000_U040), dic定数 As Dictionary(Of String, Object)) As Boolean

        Try
            Dim int設計番号 As Integer
            Dim sd As New DalviLin
            Dim blnAddItiran As Boolean
            Dim skDic As New Dictionary

            Dim str経費明細金額0円行の出力 As String = sd.PrmGet(str定義情報, "経費明細金額0円行の出力")
            Dim str直工積上開始レベル As String = sd.PrmGet(str定義情報, "直工積上開始レベル")
            Dim str経費積上開始レベル As String = sd.PrmGet(str定義情報, "経費積上開始レベル")
            Dim str特殊な様式 As String = sd.PrmGet(str定義情報, "特殊な様式")
            Dim strSekkeibango As String = "単独設計書"
            Dim jj直工ルート最初のrow As Integer = -1
            For i As Integer = 0 To gcSS.RowCount - 1
                int設計番号 = sd.PrmGet(gcSS.Cells(i, "レコードID").Value, "設計番号")
                ' strSekkeibango switches to 複数設計書 at the first row whose design number is between
                ' 2 and 最大工事番号 (default 30). It never switches back, so it affects only that row
                ' and the rows after it.
                If int設計番号 > 1 And int設計番号 < CInt(skDic.ValueGet(dic定数, "最大工事番号", "30")) + 1 Then
                    strSekkeibango = "複数設計書"
                End If

                ' Rows with design numbers up to 最大工事番号 + 1 are processed, for example up to 31
                ' with the default. Higher numbers pass only when 合算時の特殊な処理 names the ｢経費詳細｣定義.
                If int設計番号 <= CInt(skDic.ValueGet(dic定数, "最大工事番号", "30")) + 1 OrElse sd.PrmGet(str定義情報, "合算時の特殊な処理").Contains("｢経費詳細｣定義") Then
                    '1020 gcss作成にて、金額0円の経費明細を非表示にチェックしているので、ここでは省略をgcssで管理。
                    If (gcSS.Cells(i, "明細種別").Value = "経費明細" And gcSS.Cells(i, "金額").Value = 0) AndAlso str経費明細金額0円行の出力.Contains("出力する") = False Then
                        ' A zero-amount expense line is kept when the target row paired with its
                        ' first レコードID part has a nonzero 金額, or failing that, the row paired with
                        ' its 明細レコード番号. When there is no target list, both checks fail and the
                        ' line is skipped.
                        Dim strMeisainum() As String = Split(gcSS.Cells(i, "レコードID").Value, ",")
                        Dim strMeisainum_sub As String = sd.PrmGet(gcSS.Cells(i, "レコードID").Value, "明細レコード番号")
                        blnAddItiran = False
                        If lstU000_U040_Taisyo IsNot Nothing Then
                            If lstU000_U040_Taisyo.Count > 0 Then
                                If IsNumeric(strMeisainum(0)) Then
                                    ' A value of -1 in dicL002_L003 means the base row has no
                                    ' counterpart in the target list.
                                    If dicL002_L003(strMeisainum(0)) > -1 Then
                                        '選択行が登録されていない、かつ金額が０円の場合は表示しない（１つ表示しているところがあったり・・・印刷は除く）
                                        If lstU000_U040_Taisyo(dicL002_L003(strMeisainum(0))).U040_C012_金額 <> 0 Then blnAddItiran = True
                                    End If

                                End If
                            End If
                        End If

                        If blnAddItiran = False Then
                            If IsNumeric(strMeisainum_sub) Then
                                If lstU000_U040_Taisyo IsNot Nothing Then
                                    If lstU000_U040_Taisyo.Count > 0 Then
                                        If dicL002_L003(strMeisainum_sub) > -1 Then
                                            '選択行が登録されていない、かつ金額が０円の場合は表示しない（１つ表示しているところがあったり・・・印刷は除く）
                                            If lstU000_U040_Taisyo(dicL002_L003(strMeisainum_sub)).U040_C012_金額 <> 0 Then blnAddItiran = True
                                        End If
                                    End If
                                End If
                            End If
                            If blnAddItiran = False Then Continue For
                        End If
                    End If
                    Dim str設計数 As String = ""
                    Dim str書式 As String = ""
                    Dim str名称編集 As String = ""
                    Dim str規格編集 As String = ""
                    Dim str数量編集 As String = ""
                    Dim str単位編集 As String = ""
                    Dim str出力 As String = ""
                    Dim str明細の出力 As String = ""

                    str設計数 = "明細種別=" & gcSS.Cells(i, "明細種別").Value
                    str書式 = ";設計番号=" & int設計番号.ToString

                    Dim strページ番号 As String = ""
                    Dim stI階層の深さ As String = ""
                    Dim str最終階層 As String = ""
                    Dim str補助最終階層 As String = ""

                    ' Remembers the first direct-work row. Every direct-work row after it reads
                    ' 名称編集, 規格編集, 数量編集 and 単位編集 from that row instead of its own.
                    If jj直工ルート最初のrow = -1 Then
                        If str設計数.Contains("直工ルート") Then
                            jj直工ルート最初のrow = i
                        End If
                    End If

                    str最終階層 = ";最終階層=" & sd.PrmGet(gcSS.Cells(i, "レコードID").Value, "最終階層")

                    If IsNumeric(gcSS.Cells(i, "ページ番号").Value) Then
                        strページ番号 = ";ページ番号=" & gcSS.Cells(i, "ページ番号").Value
                    End If
                    If IsNumeric(gcSS.Cells(i, "レベル").Value) Then
                        stI階層の深さ = ";階層の深さ=" & gcSS.Cells(i, "レベル").Value
                    End If
                    str補助最終階層 = ";コード=" & gcSS.Cells(i, "コード").Value & ";strA001=" & gcSS.Cells(i, "strA001").Value
                    If Trim(gcSS.Cells(i, "コード_編集").Value) <> "" Then
                        str名称編集 = ";コード_編集=" & gcSS.Cells(i, "コード_編集").Value
                    End If
                    Dim flg値yy As Integer
                    flg値yy = i
                    If str設計数.Contains("直工ルート") Then
                        flg値yy = jj直工ルート最初のrow
                    End If
                    ' str名称編集 first holds the コード_編集 text and is replaced when 名称編集 is filled. So
                    ' コード_編集 survives only when 名称編集 is blank.
                    If Trim(gcSS.Cells(flg値yy, "名称編集").Value) <> "" Then
                        str名称編集 = ";名称編集=" & gcSS.Cells(flg値yy, "名称編集").Value
                    End If
                    If Trim(gcSS.Cells(flg値yy, "規格編集").Value) <> "" Then
                        str規格編集 = ";規格編集=" & gcSS.Cells(flg値yy, "規格編集").Value
                    End If
                    If Trim(gcSS.Cells(flg値yy, "数量編集").Value) <> "" Then
                        str数量編集 = ";数量編集=" & gcSS.Cells(flg値yy, "数量編集").Value
                    End If
                    If Trim(gcSS.Cells(flg値yy, "単位編集").Value) <> "" Then
                        str単位編集 = ";単位編集=" & gcSS.Cells(flg値yy, "単位編集").Value
                    End If
                    str出力 = ";出力=" & gcSS.Cells(i, "出力").Value
                    ' Unless 経費明細の追加明細出力初期値 says 出力しない, two kinds of row are forced to output:
                    ' direct-work rows when 直工積上開始レベル is 0, and expense-detail rows when 経費積上開始レベル
                    ' is 0. The change is made both in the string and in the grid cell, and the
                    ' cell value is what the test below reads.
                    If sd.PrmGet(str定義情報, "経費明細の追加明細出力初期値").Contains("出力しない") = False Then
                        If str設計数.Contains("直工ルート") AndAlso IsNumeric(str直工積上開始レベル) AndAlso CInt(str直工積上開始レベル) = 0 Then
                            str出力 = ";出力=" & True
                            gcSS.Cells(i, "出力").Value = True
                        End If
                        If str設計数.Contains("経費明細ルート") AndAlso IsNumeric(str経費積上開始レベル) AndAlso CInt(str経費積上開始レベル) = 0 Then
                            str出力 = ";出力=" & True
                            gcSS.Cells(i, "出力").Value = True
                        End If
                    End If

                    str明細の出力 = ";名称=" & gcSS.Cells(i, "名称").Value

                    ' A row is kept when its 出力 cell is True or the special layout is one of the
                    ' three bracketed names. The brackets stop a partial name from matching.
                    If gcSS.Cells(i, "出力").Value = True OrElse "[リビック中科目別内訳][リビック別紙明細][リビック代価表]".Contains("[" & str特殊な様式.Trim & "]") Then
                        '新しい階層レコードを追加する場合・・・スペイン用
                        If CDbl(Split(gcSS.Cells(i, "レコードID").Value, ",")(0)) < 0 Then

                            If strSekkeibango = "複数設計書" Then
                                dicItiran.Add(Split(gcSS.Cells(i, "レコードID").Value, ",")(0), Split(gcSS.Cells(i, "レコードID").Value, ",")(1) & stI階層の深さ & str名称編集 & str規格編集 & str数量編集 & str単位編集 & str書式 & str最終階層 & str出力 & str明細の出力)
                            End If

                        Else    'ノーマルな場合・・・日本

                            dicItiran.Add(Split(gcSS.Cells(i, "レコードID").Value, ",")(0), str設計数 & str補助最終階層 & strページ番号 & stI階層の深さ & str名称編集 & str規格編集 & str数量編集 & str単位編集 & str書式 & str最終階層 & str出力 & str明細の出力)
                        End If

                    End If
                End If
            Next

            Return True

        Catch ex As Exception

            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End Try
    End Function

#End Region


#Region "MakedicHenkoKey"
    ''' <summary>
    ''' Fills dicL002_L003 so that each base row's index in lstU000_U040_Kijyun maps to the index of
    ''' the target row in lstU000_U040_Taisyo with the same parent number and hierarchy row, or to
    ''' -1 when there is none. Both lists are sorted by those two values and walked together like a
    ''' merge, with intII pointing into the sorted target list. Empty base data shows a message and
    ''' returns False. Empty target data returns True and leaves dicL002_L003 unchanged.
    ''' </summary>
    Public Function MakedicHenkoKey(ByRef dicL002_L003 As Dictionary(Of Integer, Integer), lstU000_U040_Kijyun As List(Of Row_U000_U040), lstU000_U040_Taisyo As List(Of Row_U000_U040)) As Boolean

        Try
            If lstU000_U040_Kijyun.Count = 0 Then
                MessageBox.Show("基準枠の積算にデータが登録されていません。")
                Return False
            End If
            If lstU000_U040_Taisyo.Count = 0 Then
                Return True
            End If

            ' Each row's original index is stored in U040_C015_C_予備1 before sorting, so the map
            ' can report positions in the unsorted lists. This overwrites that field on the
            ' callers' rows.
            For i As Integer = 0 To lstU000_U040_Kijyun.Count - 1
                lstU000_U040_Kijyun(i).U040_C015_C_予備1 = i
            Next

            For i As Integer = 0 To lstU000_U040_Taisyo.Count - 1
                lstU000_U040_Taisyo(i).U040_C015_C_予備1 = i
            Next

            Dim lstU000_U040_Kijyun_sort = (From u000_u040 As Row_U000_U040 In lstU000_U040_Kijyun
                                            Order By u000_u040.U000_L004_設計書階層親No, u000_u040.U000_L003_設計書階層行
                                            Select u000_u040).ToList

            Dim lstU000_U040_Taisyo_sort = (From u000_u040 As Row_U000_U040 In lstU000_U040_Taisyo
                                            Order By u000_u040.U000_L004_設計書階層親No, u000_u040.U000_L003_設計書階層行
                                            Select u000_u040).ToList

            Dim intI As Integer
            Dim intII As Integer

            intI = 0
            intII = 0
            dicL002_L003.Clear()

            ' Worked example with (parent, row) keys: base (10,1), (10,2), (10,3) against target
            ' (10,1), (10,3). (10,1) matches target 0 and intII moves to 1. (10,2) is behind
            ' target (10,3), so no branch records it and it gets -1. (10,3) then matches target 1.
            ' With lists already in sorted order, the map is 0→0, 1→-1, 2→1.
            For Each U000_U040 As Row_U000_U040 In lstU000_U040_Kijyun_sort
                '次の階層
                If (U000_U040.U000_L004_設計書階層親No = lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No) AndAlso (U000_U040.U000_L003_設計書階層行 = lstU000_U040_Taisyo_sort(intII).U000_L003_設計書階層行) Then

                    dicL002_L003.Add(U000_U040.U040_C015_C_予備1, lstU000_U040_Taisyo_sort(intII).U040_C015_C_予備1)
                    intII = intII + 1

                ElseIf U000_U040.U000_L004_設計書階層親No = lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No Then '同階層の次

                    ' The parent is the same but the target row is behind. intII advances through
                    ' that parent's rows until it reaches or passes the base row, and equality
                    ' records a match.
                    If U000_U040.U000_L003_設計書階層行 > lstU000_U040_Taisyo_sort(intII).U000_L003_設計書階層行 Then

                        While (U000_U040.U000_L004_設計書階層親No = lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No) AndAlso (U000_U040.U000_L003_設計書階層行 > lstU000_U040_Taisyo_sort(intII).U000_L003_設計書階層行)
                            intII = intII + 1
                            If intII >= lstU000_U040_Taisyo_sort.Count Then Exit While

                            If (U000_U040.U000_L004_設計書階層親No = lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No) AndAlso (U000_U040.U000_L003_設計書階層行 = lstU000_U040_Taisyo_sort(intII).U000_L003_設計書階層行) Then
                                dicL002_L003.Add(U000_U040.U040_C015_C_予備1, lstU000_U040_Taisyo_sort(intII).U040_C015_C_予備1)
                                intII = intII + 1
                                If intII + 1 >= lstU000_U040_Taisyo_sort.Count Then Exit While
                            End If
                        End While
                    End If

                ElseIf U000_U040.U000_L004_設計書階層親No > lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No Then      '次の番の親の階層

                    ' The target pointer is on an earlier parent. It advances until the parent
                    ' numbers meet, recording a match when both parent and row agree. A target
                    ' parent ahead of the base parent leaves the pointer in place and the base row
                    ' unmatched.
                    While (U000_U040.U000_L004_設計書階層親No > lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No)
                        intII = intII + 1
                        If intII >= lstU000_U040_Taisyo_sort.Count Then Exit While

                        If U000_U040.U000_L004_設計書階層親No = lstU000_U040_Taisyo_sort(intII).U000_L004_設計書階層親No _
                            AndAlso U000_U040.U000_L003_設計書階層行 = lstU000_U040_Taisyo_sort(intII).U000_L003_設計書階層行 Then
                            dicL002_L003.Add(U000_U040.U040_C015_C_予備1, lstU000_U040_Taisyo_sort(intII).U040_C015_C_予備1)
                            intII = intII + 1
                            If intII + 1 >= lstU000_U040_Taisyo_sort.Count Then Exit While
                        End If
                    End While
                End If
                ' intII is clamped to the last target index so the next base row can still be
                ' compared. Once the target list is used up, later base rows are compared against
                ' its last row.
                If intII > lstU000_U040_Taisyo_sort.Count - 1 Then
                    intII = lstU000_U040_Taisyo_sort.Count - 1
                End If

                ' Every base row ends with exactly one entry, set to -1 when no branch recorded a
                ' match.
                If dicL002_L003.ContainsKey(U000_U040.U040_C015_C_予備1) = False Then
                    dicL002_L003.Add(U000_U040.U040_C015_C_予備1, -1)
                End If

                intI = intI + 1
            Next

            Return True

        Catch ex As Exception

            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning)
            Return False
        End Try

    End Function

#End Region

End Class
