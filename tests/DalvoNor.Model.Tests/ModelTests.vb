Imports DalvoNor.Model
Imports DalvoNor.Model.画像PDFConv

''' <summary>
''' 画像PDF変換の帳票定義と誤認識辞書（018/011 が使う）
''' </summary>
Public Class PDFConvTests

    <Fact>
    Public Sub Get全帳票種類_EveryLayoutHasANameAndOrderedRectangles()
        Dim 全帳票定義 As New H2_全帳票定義Class
        ' Get全帳票種類 fills the container passed in.
        Call New set帳票定義().Get全帳票種類(全帳票定義)

        Assert.True(全帳票定義.lst帳票定義.Count > 40)
        Dim names = 全帳票定義.lst帳票定義.Select(Function(d) d.帳票名).ToList
        Assert.Contains("東京都水道_内訳書", names)
        Assert.Contains("神奈川県土木_登録単価一覧表", names)
        Assert.DoesNotContain(names, Function(n) String.IsNullOrEmpty(n))
        ' set座標 orders each pair, and the scaled copies keep the order
        For Each d In 全帳票定義.lst帳票定義.Where(Function(x) x.lst帳票判定 IsNot Nothing)
            For Each h In d.lst帳票判定.Where(Function(x) x.座標 IsNot Nothing)
                ' The message names the form and the test that failed.
                Assert.True(h.座標.x <= h.座標.x1 AndAlso h.座標.y <= h.座標.y1, d.帳票名 & " " & h.名称)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Get全帳票種類_NoTwoColumnsOfATableReadTheSameCell()
        Dim 全帳票定義 As New H2_全帳票定義Class
        Call New set帳票定義().Get全帳票種類(全帳票定義)

        ' such as 単価 and 単価年月 of 神奈川県横浜市土木_登録単価一覧表_2, each in a cell of its own
        For Each d In 全帳票定義.lst帳票定義.Where(Function(x) x.lst表 IsNot Nothing)
            For Each t In d.lst表.Where(Function(x) x.lst列 IsNot Nothing)
                ' Each column is keyed by its "row,col" cell, so a repeated key means two columns
                ' read the same cell.
                Dim cells = t.lst列.Select(Function(c) c.row & "," & c.col).ToList
                Assert.True(cells.Distinct.Count = cells.Count, d.帳票名 & " " & String.Join(" ", cells))
            Next
        Next
    End Sub

    <Fact>
    Public Sub Get全帳票種類_個別設定TakesOnlyTheDefinitionsOfTheImagesKind()
        Dim 全帳票定義 As New H2_全帳票定義Class
        ' The number of definitions in the default mode, which a 内訳書 image in individual mode does
        ' not change.
        Dim countDefault = 121
        Try
            ' These globals are shared state, so Finally restores them whatever the asserts do.
            g_Cnst.ImageConv.座標取得 = "個別設定(内訳書)"
            g_MyImagePath = "a_page1.jpg"
            積算_全体工種関連.項目_K(g_MyImagePath) = 1
            Call New set帳票定義().Get全帳票種類(全帳票定義)
            ' 項目_K 1 leaves the full set in place.
            Assert.Equal(countDefault, 全帳票定義.lst帳票定義.Count)
            ' a 内訳書 image: only the individually set 内訳書 definitions, of which there are none
            積算_全体工種関連.項目_K(g_MyImagePath) = 2
            Call New set帳票定義().Get全帳票種類(全帳票定義)
            ' The list is emptied rather than added to: the same container went from 121 to 0.
            Assert.Empty(全帳票定義.lst帳票定義)
        Finally
            g_Cnst.ImageConv.座標取得 = Nothing
            g_MyImagePath = Nothing
            積算_全体工種関連.項目_K.Clear()
        End Try
        Call New set帳票定義().Get全帳票種類(全帳票定義)
        ' With the globals cleared, the same container is filled again with 121 definitions.
        Assert.Equal(countDefault, 全帳票定義.lst帳票定義.Count)
    End Sub

    <Fact>
    Public Sub Get全帳票種類_EachDefinitionKeepsTheTableRegionSetForIt()
        Dim 全帳票定義 As New H2_全帳票定義Class
        Call New set帳票定義().Get全帳票種類(全帳票定義)

        ' Looks up a definition by name and reads the x of its first table's region.
        Dim x = Function(name As String) 全帳票定義.lst帳票定義.First(Function(d) d.帳票名 = name).lst表(0).領域座標.x
        Assert.Equal({172, 173, 181, 195}, {x("広島県_総括情報表_縮尺1"), x("広島県_工種別内訳_縮尺1"), x("広島県_施工パッケージ__縮尺1"), x("施工単価表_縮尺1")})
        ' no region is shared, so building a later definition leaves the earlier ones as they were
        Dim regions = 全帳票定義.lst帳票定義.Where(Function(d) d.lst表 IsNot Nothing AndAlso d.lst表(0).領域座標 IsNot Nothing).Select(Function(d) d.lst表(0).領域座標).ToList
        ' Equal counts mean that Distinct found no region repeated among the definitions with a
        ' table region.
        Assert.Equal(regions.Count, regions.Distinct.Count)
    End Sub

    <Fact>
    Public Sub Get全帳票種類_YokohamaNextPageKeepsItsElevenTextFields()
        Dim 全帳票定義 As New H2_全帳票定義Class
        Call New set帳票定義().Get全帳票種類(全帳票定義)

        ' This form's next page keeps all 11 text fields, and 主たる工種 comes first.
        Dim 次頁 = 全帳票定義.lst帳票定義.First(Function(d) d.帳票名 = "神奈川県横浜市_表紙次頁")
        Assert.NotNull(次頁.lst文字)
        Assert.Equal(11, 次頁.lst文字.Count)
        Assert.Equal("主たる工種", 次頁.lst文字(0).名称)
    End Sub

    <Fact>
    Public Sub GenerateScaled帳票定義s_ScalesACloneAndKeepsTheSource()
        Dim 帳票 As New H2_帳票定義Class With {.帳票名 = "A", .lst帳票判定 = New List(Of H2_帳票判定Class), .lst表 = New List(Of H2_表Class) From {New H2_表Class}}
        Dim setter As New set帳票定義
        帳票.lst帳票判定.Add(New H2_帳票判定Class With {.名称 = "判定", .座標 = setter.set座標(300, 100, 40, 20)})

        ' set座標 ordered the pair to x 100, x1 300, y 20, y1 40. x scales by 0.5 and gains 10:
        ' 100×0.5+10 = 60 and 300×0.5+10 = 160. y scales by 2: 20×2 = 40 and 40×2 = 80. The 5
        ' reaches no coordinate.
        Dim scaled = setter.GenerateScaled帳票定義s(New List(Of H2_帳票定義Class) From {帳票}, "_縮小", "0", 0, 10, 5, 0.5D, 2D)

        Assert.Equal("A_縮小", scaled(0).帳票名)
        Dim s = scaled(0).lst帳票判定(0).座標
        ' 位置 is not "下", so only x takes the offset
        Assert.Equal({60, 160, 40, 80}, {s.x, s.x1, s.y, s.y1})
        Dim o = 帳票.lst帳票判定(0).座標
        ' The source's coordinates are untouched, so the scaled copy does not share them.
        Assert.Equal({100, 300, 20, 40}, {o.x, o.x1, o.y, o.y1})
    End Sub

    <Fact>
    Public Sub 誤認識辞書_FileMergedWithSystemReplacesRecognisedText()
        Dim setter As New set帳票定義
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".txt")
        Dim strMes As String = ""
        ' a missing file is no error: the system dictionary comes back as it was
        Dim dicSystem = setter.set誤認識辞書_システム("広島県")
        Dim countSystem = dicSystem.Count
        ' Assert.Same shows that the very instance passed in comes back when the file is missing.
        Assert.Same(dicSystem, setter.set誤認識辞書読込_FromFile(path, dicSystem, strMes))

        Try
            ' "口[:]排水" is a replacement with a condition word after [:].
            Assert.True(setter.set誤認識辞書保存_ToFile(path, New Dictionary(Of String, String) From {{"工亊", "工事"}, {"ロ", "口[:]排水"}}))
            Dim dic = setter.set誤認識辞書読込_FromFile(path, dicSystem, strMes)
            ' Both keys are new to the 広島県 system dictionary, so the merge adds 2.
            Assert.Equal(countSystem + 2, dic.Count)
            Assert.Equal("道路工事", setter.認識結果置換_分割("広島県", "道路工亊", dic))
            ' a "[:]" condition replaces only where one of its words is in the text
            Assert.Equal("排水口", setter.認識結果置換_分割("広島県", "排水ロ", dic))
            ' "ロ" alone has no 排水 in it, so it stays.
            Assert.Equal("ロ", setter.認識結果置換_分割("広島県", "ロ", dic))
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Theory>
    <InlineData("東京都")>
    <InlineData("広島県")>
    Public Sub 誤認識辞書_EveryKeyIsAppliedAfterManyReplacementsOfAnother(str発注者 As String)
        Dim setter As New set帳票定義
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".txt")
        Dim strMes As String = ""
        Try
            setter.set誤認識辞書保存_ToFile(path, New Dictionary(Of String, String) From {{"舗裝", "舗装"}})
            ' The file's entry is merged with each orderer's system dictionary.
            Dim dic = setter.set誤認識辞書読込_FromFile(path, setter.set誤認識辞書_システム(str発注者), strMes)
            Assert.Equal("アスファルト舗装工", setter.認識結果置換_分割(str発注者, "アスファルト舗裝工", dic))
            ' a cell of many lines: twenty 十工 before it must not use up the replacements of 舗裝
            Dim strLines As String = String.Concat(Enumerable.Repeat("十工【改行】", 20))
            ' 【改行】 separates the lines of one cell. Every 十工 becomes 土工 for both orderers, and 舗裝
            ' at the end is still replaced.
            Assert.Equal(strLines.Replace("十工", "土工") & "アスファルト舗装工", setter.認識結果置換_分割(str発注者, strLines & "アスファルト舗裝工", dic))
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub 誤認識辞書_KeyAfterHalfWidthVoicedKanaReplacesOnlyTheKey()
        Dim setter As New set帳票定義
        ' Only this one entry is used; no system dictionary is merged in.
        Dim dic As New Dictionary(Of String, String) From {{"工亊", "工事"}}
        ' "ｶﾞ" is two characters, but one once widened for the search
        Assert.Equal("ｶﾞｽ工事", setter.認識結果置換_分割("広島県", "ｶﾞｽ工亊", dic))
    End Sub

    <Fact>
    Public Sub 誤認識辞書_FromText_SkipsBadLinesAndPutsBlankReplacementsLast()
        Dim setter As New set帳票定義
        Dim dic As New Dictionary(Of String, String) From {{"ＡＢ", "x"}}
        Dim strMes As String = ""
        ' Each line is a key, then [,], then its replacement, and lines end in CRLF.
        Dim text = "ab[,]y" & vbCrLf & "c[,]" & vbCrLf & "d[,]e" & vbCrLf & "f[,]f" & vbCrLf & "g[,]h[,]i" & vbCrLf & "noseparator"

        ' Keys are widened to full width: "ab" becomes "ＡＢ", "c" becomes "Ｃ", "d" becomes "Ｄ".
        ' Lines with a replacement equal to their key, with two separators or with no separator
        ' are skipped.
        Dim result = setter.set誤認識辞書読込_FromText(text, dic, strMes)

        ' "ab" collides with "ＡＢ" after widening; "f" equals its replacement; "g" has two separators
        Assert.Contains("ＡＢ", strMes)
        ' Ｃ has a blank replacement and moves after Ｄ, although it came first in the text.
        Assert.Equal({"ＡＢ", "Ｄ", "Ｃ"}, result.Keys.ToArray)
        Assert.Equal("", result("Ｃ"))
    End Sub

End Class

''' <summary>
''' 埋め込みのコード一覧・定数・変換
''' </summary>
Public Class CodeListTests

    <Fact>
    Public Sub 施工パッケージ一覧_EntriesAreCodeNameUnitWithUniqueCodes()
        ' The list starts with ";", and then its entries are separated by ";".
        Dim list = New Data_単価表リスト().SekoPItiran_412パッケージ_令和6年4月基準単価(New Dictionary(Of String, Object))
        Assert.StartsWith(";", list)
        Dim entries = list.Substring(1).Split(";"c)
        Assert.Contains("B3K00001-210100-00,掘削,m3", entries)
        Assert.All(entries, Sub(e) Assert.Equal(3, e.Split(","c).Length))
        ' Counting the distinct first fields shows that no code repeats.
        Assert.Equal(entries.Length, entries.Select(Function(e) e.Split(","c)(0)).Distinct.Count)
    End Sub

    <Fact>
    Public Sub 発注者名称規格_基礎単価_AppendsOsakaThenHirakataNineFieldLines()
        Dim strErr As String = ""
        ' The result is the empty string passed in, followed by lines that each begin with CRLF.
        ' So the split gives an empty first piece and 211 lines.
        Dim lines = New Data_発注者名称規格().発注者名称規格_基礎単価("", strErr).Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal(212, lines.Length)
        Assert.Equal("", lines(0))
        ' Each line has nine fields separated by [,].
        Assert.All(lines.Skip(1), Sub(l) Assert.Equal(9, l.Split({"[,]"}, StringSplitOptions.None).Length))
        Assert.Contains("【大阪府】", lines(1))
        Assert.Contains("【枚方市】", lines(211))
    End Sub

    <Fact>
    Public Sub 週休補正係数_TakesOnlyTheCoefficientEntriesAndSetReplacesThem()
        ' Only keys beginning 週休補正係数_ are taken, in the order given; 週休補正区分 is dropped.
        Dim dic = 週休補正.Generate週休補正係数Dictionary("週休補正区分=1;週休補正係数_労務=1.05;週休補正係数_機械=1.02")
        Assert.Equal({"週休補正係数_労務", "週休補正係数_機械"}, dic.Keys.ToArray)
        Assert.Equal("1.05", dic("週休補正係数_労務"))

        Dim row As New Row_T031_設計書_積算 With {.T031_M900_M_予備8 = "A=1;週休補正係数_旧=9"}
        ' The old 週休補正係数_ entries are removed and other entries such as A=1 are kept. Only the
        ' coefficient entries of the argument are added, so X=2 is dropped.
        row.Set週休補正係数("X=2;週休補正係数_労務=1.05")
        Assert.Equal("A=1;週休補正係数_労務=1.05", row.T031_M900_M_予備8)
    End Sub

End Class

''' <summary>
''' 施工パッケージのコード一覧と仕様レコードの読み取り（022 の検索・Jacic 変換が使う）
''' </summary>
Public Class SPModelTests

    <Fact>
    Public Sub 施工パッケージ一覧_409_SaboAndBoringEntriesAreCodeNameUnitWithoutBlanks()
        ' Substring(1) drops the leading ";".
        Dim entries = New Data_単価表リスト().SekoPItiran_409パッケージ_令和2年4月基準単価(New Dictionary(Of String, Object)).Substring(1).Split(";"c)
        Assert.Contains("B3K00008-330100-00,掘削（砂防）（ＩＣＴ）,m3", entries)
        Assert.Contains("B3K40009-340130-00,SP ボーリング仮設機材,回", entries)
        Assert.Contains("B3K40009-340140-00,SP 足場（地表）,空m3", entries)
        ' No field has spaces at its ends, but spaces inside a name, as in "SP ボーリング仮設機材", are
        ' kept.
        Assert.All(entries, Sub(e) Assert.All(e.Split(","c), Sub(f) Assert.Equal(f.Trim, f)))
    End Sub

    <Fact>
    Public Sub Get_SP_keisu_ReadsARecordThatEndsAfterRem1()
        ' 140 fields: code, branch, name, unit, ..., the SP names up to field 137, then Flag and Rem1
        Dim fields = Enumerable.Range(0, 140).Select(Function(i) "f" & i).ToArray
        fields(0) = "B3K00001-210100-00" : fields(2) = "掘削" : fields(3) = "m3"

        Dim r = New H2_SP_Models().Get_SP_keisu(String.Join(ControlChars.Tab, fields))

        Assert.NotNull(r)
        ' With no field after Rem1, Itiran is empty.
        Assert.Equal({"B3K00001-210100-00", "掘削", "m3", "f138", "f139", ""}, {r.C_code, r.C_Name, r.C_Tani, r.Flag, r.Rem1, r.Itiran})
    End Sub

End Class

''' <summary>
''' DataManager の DataSet 上の仕事（OleDb を使わない部分）
''' </summary>
Public Class DataManagerTests

    <Fact>
    Public Sub GetList_T000_T040_L000_JoinsHierarchyRowsThatHaveADetail()
        Dim ds As New DataSet_Sekkeisyo
        ' Each tuple holds 設計書No, 積算No, カウントNo, 親No and 行.
        For Each k In {(1, 1, 10, 0, 2), (1, 1, 11, 10, 1), (1, 2, 20, 0, 1), (1, 1, 12, 10, 3), (2, 1, 10, 0, 1)}
            Dim r = ds.T000.NewT000Row
            r.L000_設計書No = k.Item1 : r.L001_設計書階層積算No = k.Item2 : r.L002_設計書階層カウントNo = k.Item3
            r.L004_設計書階層親No = k.Item4 : r.L003_設計書階層行 = k.Item5
            ds.T000.AddT000Row(r)
        Next
        ' Each tuple holds 設計書No, 積算No, 階層ID and 名称. A T000 row joins the T040 row of the same
        ' design and 積算No whose 階層ID equals its カウントNo.
        For Each k In {(1, 1, 10, "表"), (1, 1, 11, "明細"), (1, 2, 20, "積算2"), (2, 1, 10, "他")}
            Dim r = ds.T040.NewT040Row
            r.L000_設計書No = k.Item1 : r.L001_積算No = k.Item2 : r.L002_階層ID = k.Item3 : r.A011_名称 = k.Item4
            ds.T040.AddT040Row(r)
        Next
        Dim lst As New List(Of Row_U000_U040)

        ' Only 設計書No 1 is read. カウント 10 (parent 0, row 2), 11 (parent 10, row 1) and 20 (積算No 2)
        ' have detail rows, and 12 has none.
        Assert.True(New DataManager_Sekkeisyo("").GetList_T000_T040_L000(ds, lst, 1))

        ' 12 has no detail; design 2 is another document; order is 積算No, parent, row
        Assert.Equal({"表", "明細", "積算2"}, lst.Select(Function(x) x.U040_A011_名称).ToArray)
        Assert.Equal(10, lst(1).U000_L004_設計書階層親No)
        Dim one As New List(Of Row_U000_U040)
        ' This variant also filters on 積算No 2.
        Assert.True(New DataManager_Sekkeisyo("").GetList_T000_T040_L000_L001(ds, one, 1, 2))
        Assert.Equal("積算2", one.Single.U040_A011_名称)
    End Sub

    <Fact>
    Public Sub User_T230_T246_CopyFromStandardAndLinkRecordsAreNumbered()
        Dim dsH As New DataSet_Hyoujyun, dsU As New DataSet_User
        Dim r130 = dsH.T130.NewT130Row
        r130.L000_設計書No = 5 : r130.A008_初期値名称 = "標準" : r130.A020_事業名 = "事業"
        dsH.T130.AddT130Row(r130)
        Dim dm As New DataManager_User("")

        ' The standard row of design "5" is copied under number 10000001. The name passed replaces
        ' 初期値名称, and 事業名 is copied as it was.
        Assert.True(dm.Copy_T130ToT230(dsH, dsU, "5", "10000001", "ユーザー"))
        Dim r230 As DataSet_User.T230Row = Nothing
        Assert.True(dm.GetRow_T230_L000(dsU, r230, 10000001))
        Assert.Equal({"ユーザー", "事業"}, {r230.A008_初期値名称, r230.A020_事業名})
        ' No standard row has design "6", so nothing is copied.
        Assert.False(dm.Copy_T130ToT230(dsH, dsU, "6", "10000002", ""))

        ' a link record needs a row of its design number to take the period from
        Assert.False(dm.Insert_T246_リンクレコード(dsU, 2, "V", "A1", "0"))
        Dim r246 = dsU.T246.NewT246Row
        ' The period of this existing row is what the new link record takes.
        r246.L000_設計書No = 2 : r246.L001_カウントNo = 7 : r246.D000_運用開始年月 = #2024/04/01# : r246.D001_有効終了年月 = #2099/12/31#
        r246.L002_親No = 0 : r246.L003_行 = 4 : r246.L004_0階層1明細 = 0 : r246.A007_標準ユーザー = "1" : r246.A010_内訳表ID = "P"
        dsU.T246.AddT246Row(r246)

        Assert.True(dm.Insert_T246_リンクレコード(dsU, 2, "V", "A1", "0"))
        Dim added As DataSet_User.T246Row = Nothing
        Assert.True(dm.GetRow_T246_L000_A010(dsU, added, 2, "A1"))
        ' The new record gets カウントNo 7+1 = 8 and 行 4+1 = 5.
        Assert.Equal({8, 5}, {added.L001_カウントNo, added.L003_行})
        Assert.Equal(#2024/04/01#, added.D000_運用開始年月)
        ' The copy numbers on from the new record: カウントNo 9 and 行 6, as checked after the delete.
        Assert.True(dm.Copy_T246_リンクレコード(dsU, 2, "A1", "A2", "0", "0"))
        Assert.True(dm.Delete_T246_L000_L004_A007_A010(dsU, 2, 1, "1", "A1"))
        Assert.False(dm.GetRow_T246_L000_A010(dsU, added, 2, "A1"))
        Assert.True(dm.GetRow_T246_L000_A010(dsU, added, 2, "A2"))
        Assert.Equal({9, 6}, {added.L001_カウントNo, added.L003_行})
    End Sub

    <Fact>
    Public Sub Sekkeisyo_T031_SectionsRemovedBeforeSavingLetOthersBeAddedAndRemoved()
        Dim ds As New DataSet_Sekkeisyo
        For Each l001 In {1, 2}
            Dim r = ds.T031.NewT031Row
            r.L000_設計書No = 1 : r.L001_積算No = l001
            ds.T031.AddT031Row(r)
        Next
        ' With the rows Unchanged, Delete marks them Deleted and they stay in the table.
        ds.AcceptChanges()
        Dim dm As New DataManager_Sekkeisyo("")

        Assert.True(dm.Delete_T031_L000_L001(ds, 1, 1))
        Assert.True(dm.AddNew_T031_L000_L001(ds, 1, 3))
        ' 設計書No 1, 積算No 3 already exists, so the second add fails.
        Assert.False(dm.AddNew_T031_L000_L001(ds, 1, 3))
        ' Row 2 is still deleted, with the deleted row 1 present in the table.
        Assert.True(dm.Delete_T031_L000_L001(ds, 1, 2))
        Assert.Equal({3}, ds.T031.Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r.L001_積算No).ToArray)
    End Sub

    <Fact>
    Public Sub Gakusyu_T330_RowsMarkedDeletedAreSkippedByLookupAndDelete()
        Dim ds As New DataSet_Gakusyu
        For Each k In {"住所", "TEL"}
            Dim r = ds.T330.NewT330Row
            r.L000_領域区分 = 2 : r.A000_Form = "INI" : r.I000_Index = -1 : r.A001_KeyName = k : r.M010_値 = k & "値"
            ds.T330.AddT330Row(r)
        Next
        ' After AcceptChanges, the delete below marks 住所 Deleted rather than taking it out.
        ds.AcceptChanges()
        Dim dm As New DataManager_Gakusyu("")

        Assert.True(dm.Delete_T330_L000_A000_I000_A001(ds, 2, "INI", -1, "住所"))
        Dim found As DataSet_Gakusyu.T330Row = Nothing
        Assert.True(dm.GetRow_T330_L000_A000_I000_A001(ds, found, 2, "INI", -1, "TEL"))
        Assert.Equal("TEL値", found.M010_値)
        ' The deleted 住所 row is not found by the lookup.
        Assert.False(dm.GetRow_T330_L000_A000_I000_A001(ds, found, 2, "INI", -1, "住所"))
        Assert.True(dm.Delete_T330_L000_A000_I000_A001(ds, 2, "INI", -1, "TEL"))
    End Sub

    <Fact>
    Public Sub Sagyo_SectionsRemovedBeforeSavingLetOthersBeRemovedAndAdded()
        Dim ds As New DataSet_Sagyo
        Dim tables As DataTable() = {ds.U031, ds.U000, ds.U040, ds.U041, ds.U042, ds.U043}
        For Each t In tables
            For Each l001 In {1, 2}
                Dim r = t.NewRow
                For Each c As DataColumn In t.Columns
                    ' Every column that does not allow DBNull gets 0, so Rows.Add does not fail on
                    ' it.
                    If Not c.AllowDBNull Then r(c) = 0
                Next
                r("L000_設計書No") = 1
                ' U000 names its 積算No column differently from the other tables.
                r(If(t Is ds.U000, "L001_設計書階層積算No", "L001_積算No")) = l001
                t.Rows.Add(r)
            Next
        Next
        ' Deletes now mark rows Deleted and leave them in place, which the later add of 1, 1 must
        ' step past.
        ds.AcceptChanges()
        Dim dm As New DataManager_Sagyo("")

        For Each l001 In {1, 2}
            Assert.True(dm.Delete_U031_L000_L001(ds, 1, l001))
            Assert.True(dm.Delete_U000_L000_L001(ds, 1, l001))
            Assert.True(dm.Delete_U040_L000_L001(ds, 1, l001))
            Assert.True(dm.Delete_U041_L000_L001(ds, 1, l001))
            Assert.True(dm.Delete_U042_L000_L001(ds, 1, l001))
            Assert.True(dm.Delete_U043_L000_L001(ds, 1, l001))
        Next
        Assert.True(dm.AddNew_U031_L000_L001(ds, 1, 1))
        Dim found As DataSet_Sagyo.U031Row = Nothing
        Assert.True(dm.GetRow_U031_L000_L001(ds, found, 1, 1))
        Assert.Equal(DataRowState.Added, found.RowState)
        ' Select() with no filter returns only current rows, leaving out Deleted ones. So only
        ' U031's re-added row counts.
        Assert.Equal({1, 0, 0, 0, 0, 0}, tables.Select(Function(t) t.Select().Length).ToArray)
    End Sub

End Class
