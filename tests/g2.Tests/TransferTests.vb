''' <summary>P100F's page/title numbering update, T200F's document import, Q010F's cancel window.</summary>
Public Class TransferTests
    Inherits G2Session

    ''' <summary>P100F on document 1 with template 5 checked, page numbering from page 3 and title numbering from 2; then what the user does.</summary>
    Private Shared Sub Update(ByVal doc As E000F, ByVal user As Action(Of P100F))
        Dim frm As New P100F
        AddHandler frm.Shown, Sub()
                                  frm.ListView(0).Items("T5").Checked = True
                                  frm.Option0(0).Checked = True
                                  frm._ImNumber_0.Value = 3
                                  frm.Option1(0).Checked = True
                                  frm._ImNumber_1.Value = 2
                                  user(frm)
                                  frm.Command_Renamed(0).PerformClick()
                              End Sub
        P100Sho(frm, doc, 0)
    End Sub

    <Fact>
    Public Sub P100_Update_WritesPageAndTitleNumbersAndTableOfContents()
        ' template 6 is the table of contents: its item (kind 10) keeps the contents in t_0040, kub 1, record 1
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, sin001) VALUES (11, 1, 0, 0)",
                         "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, tin010, int010, int011, vch000, vch010, vch011, dat010) VALUES (11, 1, 6, 0, 10, 0, 0, 0, 0, 1, 40, 1, '', '目次', '', '2024-04-01 00:00:00')",
                         "INSERT INTO t_0011 (tin000, int000, int001, sin010) VALUES (11, 1, 6, 0)",
                         "INSERT INTO t_0012 (tin000, int000, int001, int002, sin000, tin010, int010, int011) VALUES (11, 1, 6, 1, 10, 1, 40, 1)")
        Dim doc = EditorTests.DocumentWith("見積書", 0)
        Dim sure = G2Fixture.Answer("確認")
        Dim counting = G2Fixture.Activate("ﾍﾟｰｼﾞ番号、ﾀｲﾄﾙ番号の更新　（目次の更新） カウント中")
        Update(doc, Sub(frm)
                        frm.Option2(0).Checked = True
                        frm.Command_Renamed(4).PerformClick()
                    End Sub)
        Assert.NotNull(sure.Result)
        Assert.NotNull(counting.Result)
        Dim row = G2Fixture.Rows("SELECT sin020, sin022 FROM t_0010 WHERE tin000 = 11 AND int000 = 1 AND int001 = 5").Rows(0)
        Assert.Equal(3, CInt(row("sin020")))
        Assert.Equal(2, CInt(row("sin022")))
        Dim contents = G2Fixture.Rows("SELECT vch010, sin010, sin011 FROM t_0040 WHERE tin000 = 11 AND int000 = 1 AND tin001 = 1 AND int001 = 1 AND int002 > 0").Rows.Cast(Of DataRow)().Single()
        Assert.Equal({"見積書", "3", "2"}, contents.ItemArray.Select(Function(v) CStr(v)))
        ' the cancel window, shown on a thread of its own, is gone when the count ends
        Assert.Empty(Application.OpenForms.OfType(Of Q010F)())
    End Sub

    <Fact>
    Public Sub T200_ImportDocument_CopiesTheExportedFolderIntoTheDatabase()
        ' the file as the program's export makes it: folder 1 with document 1 (template 5)
        Dim file As String = Path.Combine(G2Fixture.Folder, "import.accdb")
        EditorTests.Document()
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 1, 0, 1, 0, '見積')",
                         "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, vch010) VALUES (1, 1, 5, 0, 0, '見積書')")
        Dim chosen = G2Fixture.ChooseFile("工事書類 ｴｸｽﾎﾟｰﾄ", file)
        Dim moved = G2Fixture.OnForm("書類をｴｸｽﾎﾟｰﾄ",
            Sub(f)
                Dim frm = CType(f, T000F)
                frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                frm.frm.TreeView(0).SelectedNode = frm.frm.TreeView(0).Nodes(0)
                frm.frm.Command_Renamed(2).PerformClick()
                frm.Command_Renamed(0).PerformClick()
            End Sub)
        Dim done = G2Fixture.Answer("確認")
        Assert.True(T200Out(0, 1, 0))
        Assert.NotNull(done.Result)

        ' a fresh database: the user imports the exported folder (T12 of the file) under 工事書類ﾃﾞｰﾀ (T11)
        G2Fixture.Open()
        chosen = G2Fixture.ChooseFile("工事書類 ｲﾝﾎﾟｰﾄ", file)
        moved = G2Fixture.OnForm("書類をｲﾝﾎﾟｰﾄ",
            Sub(f)
                Dim frm = CType(f, T000F)
                frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                Dim src As T200F = frm.frm
                src.TreeView(0).SelectedNode = src.TreeView(0).Nodes.Find("T12", True).Single()
                src.Command_Renamed(4).PerformClick()
                frm.Command_Renamed(0).PerformClick()
            End Sub)
        done = G2Fixture.Answer("確認")
        Assert.True(T200Ins(10, 1, 0))
        Assert.NotNull(chosen.Result)
        Assert.NotNull(moved.Result)
        Assert.NotNull(done.Result)
        Dim folder = G2Fixture.Rows("SELECT int000, vch010 FROM t_0000 WHERE tin000 = 1 AND int001 = 1").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("工事書類ﾃﾞｰﾀ", CStr(folder("vch010")))
        Dim doc = G2Fixture.Rows("SELECT int000, int001, vch010 FROM t_0020 WHERE tin000 = 1").Rows.Cast(Of DataRow)().Single()
        Assert.Equal({CStr(folder("int000")), "見積"}, {CStr(doc("int001")), CStr(doc("vch010"))})
        Assert.Equal("見積書", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0010 WHERE tin000 = 1 AND int000 = " & CInt(doc("int000"))).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Before an import over folder 1 (工事書類ﾃﾞｰﾀ) of the database, T200SetKaiDel clears what lies under it: its
    ''' subfolder 5 goes; the document kept directly in folder 1 is left for the caller, which removes it with its parts.
    ''' </summary>
    <Fact>
    Public Sub T200_ClearFolder_DeletesItsSubfoldersAndKeepsItsDocuments()
        EditorTests.Exec(Nothing, "INSERT INTO t_0000 (tin000, int000, int001, int002, vch010) VALUES (1, 5, 1, 1, '見積関係')",
                         "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 7, 0, 1, 0, '見積')")
        Dim cn As ADODB.Connection = Global.g2.My.Settings.ADODB_ConnectionClass
        Assert.True(T200SetKaiDel(Nothing, cn, cn, CShort(1), CShort(1), CShort(0), CShort(0), 1))
        Assert.Equal(0, CInt(G2Fixture.Rows("SELECT COUNT(*) FROM t_0000 WHERE tin000 = 1 AND int000 = 5").Rows(0)(0)))
        Assert.Equal(1, CInt(G2Fixture.Rows("SELECT COUNT(*) FROM t_0020 WHERE tin000 = 1 AND int000 = 7").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' A template deleted in the list of the other database (T200F, intData 1): T000MeiDelSub removes its parts
    ''' (t_1011 to t_1013, through O000Del) and then its key row.
    ''' </summary>
    <Fact>
    Public Sub T200_DeleteTemplate_RemovesItsPartsAndItsKey()
        EditorTests.Exec(Nothing, "INSERT INTO t_1010 (tin000, int000, vch010) VALUES (0, 5, '見積書')",
                         "INSERT INTO t_1011 (tin000, int000, int001) VALUES (0, 5, 1)",
                         "INSERT INTO t_1012 (tin000, int000, int001) VALUES (0, 5, 1)",
                         "INSERT INTO t_1013 (tin000, int000, int001, int002) VALUES (0, 5, 1, 0)")
        Global.g2.My.Settings.ADODB_ConnectionClass_Other = Global.g2.My.Settings.ADODB_ConnectionClass
        Using frm As New T200F With {.lngUID = 5}
            Assert.True(T000MeiDelSub(frm, 0S, 1S))
        End Using
        Assert.Equal({0, 0, 0, 0}, {"t_1010", "t_1011", "t_1012", "t_1013"}.Select(Function(t) CInt(G2Fixture.Rows("SELECT COUNT(*) FROM " & t).Rows(0)(0))))
    End Sub

    <Fact>
    Public Sub Q010_CancelWhileCounting_StopsTheUpdateAndKeepsTheNumbers()
        ' templates 5 and 6 checked; the user presses ｷｬﾝｾﾙ while the first is counted
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, sin001) VALUES (11, 1, 0, 0)",
                         "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin004, sin010, sin020, tin010, int010, int011, vch000, vch010, vch011, dat010) VALUES (11, 1, 6, 0, 0, 0, 0, -1, 0, 0, 0, 0, 0, '', '請求書', '', '2024-04-01 00:00:00')")
        Dim doc = EditorTests.DocumentWith("見積書", 0)
        Dim counted As New List(Of String)
        Dim sure = G2Fixture.Answer("確認").ContinueWith(Function(t) G2Fixture.Answer("確認").Result)
        Dim counting = G2Fixture.OnForm("ﾍﾟｰｼﾞ番号、ﾀｲﾄﾙ番号の更新　（目次の更新） カウント中",
            Sub(f)
                Dim q = CType(f, Q000F)
                AddHandler q.VSE(0).TextChanged, Sub()
                                                     counted.Add(q.VSE(0).Text)
                                                     If counted.Count = 1 Then PressCancel()
                                                 End Sub
                GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
            End Sub)
        Update(doc, Sub(frm) frm.Command_Renamed(4).PerformClick())
        Assert.NotNull(counting.Result)
        Assert.NotNull(sure.Result)
        Assert.True(Global.g2.My.Settings.Q000F_CyuShi)
        Assert.Equal({"見積書 カウント中"}, counted)
        Assert.Equal(0, CInt(G2Fixture.Rows("SELECT COUNT(*) FROM t_0010 WHERE tin000 = 11 AND sin020 <> 0").Rows(0)(0)))
    End Sub

    ''' <summary>Presses ｷｬﾝｾﾙ on Q010F, the window that Q000F shows on a thread of its own, and waits until it has closed.</summary>
    Private Shared Sub PressCancel()
        Dim limit As Date = Now.AddSeconds(20)
        Do Until Global.g2.My.Settings.Q000F_CyuShi OrElse Now > limit
            Threading.Thread.Sleep(100)
            Dim f = Application.OpenForms.OfType(Of Q010F)().FirstOrDefault(Function(x) x.Visible)
            f?.Invoke(Sub() f.Button1.PerformClick())
        Loop
    End Sub

End Class
