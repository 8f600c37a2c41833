''' <summary>The editors (E100F to E500F, F100F) with E900F's preview, E060F and P000F to P200F, on a document made here.</summary>
Public Class EditorTests
    Inherits G2Session

    ''' <summary>Runs each statement on the session's database; @ima takes the blob.</summary>
    Friend Shared Sub Exec(ByVal ima As Byte(), ByVal ParamArray sql() As String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & G2Fixture.Database)
            cn.Open()
            For Each s As String In sql
                Using cmd = cn.CreateCommand()
                    cmd.CommandText = s
                    cmd.Parameters.AddWithValue("@ima", ima)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>A template workbook as the program keeps it in t_0011.ima010: one sheet, A1 its title, B2 commented with item 1.</summary>
    Friend Shared Function Workbook(ByVal strSheet As String) As Byte()
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sh = book.CreateSheet(strSheet)
        sh.CreateRow(0).CreateCell(0).SetCellValue(strSheet)
        ' B2 takes item 1: the comment names the item whose value the output writes there
        Dim cm = sh.CreateDrawingPatriarch().CreateCellComment(New NPOI.HSSF.UserModel.HSSFClientAnchor(0, 0, 0, 0, 2, 1, 4, 4))
        cm.String = New NPOI.HSSF.UserModel.HSSFRichTextString("1")
        sh.CreateRow(1).CreateCell(1).CellComment = cm
        Using ms As New MemoryStream
            book.Write(ms)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The document window (tool 1, document 1) that opens the editors. Creating it shows N100F: its Shown finds no
    ''' user type (the licence check gave none) and says so, and its timer would start the start menu (mainNext) in the
    ''' next modal loop: the tests answer the one and stop the other.
    ''' </summary>
    Friend Shared Function Document() As E000F
        Dim box = If(Global.g2.My.Forms.N100F.IsHandleCreated, Nothing, G2Fixture.Answer("確認"))
        Dim doc As New E000F With {.intTool = 1, .lngUID = 1, .intMode = 1}
        Global.g2.My.Forms.N100F.Timer_Renamed(0).Enabled = False
        box?.Wait()
        Return doc
    End Function

    ''' <summary>
    ''' Document 1 of tool 1 in E000F's work area (tin000 11): one tab holding template 5 (strName, kind sin001) with
    ''' its workbook; E000Tab and E000Set list it, and it is selected as the user does before opening an editor.
    ''' </summary>
    Friend Shared Function DocumentWith(ByVal strName As String, ByVal intKind As Short) As E000F
        Exec(Workbook(strName),
             "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, tin010, int010, int011, vch010, vch021) VALUES (11, 1, 0, 0, 0, -1, 0, 0, 0, 0, 0, 0, '書類', '書類')",
             "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin011, sin020, tin010, int010, int011, vch000, vch010, vch011, vch021, dat010) VALUES (11, 1, 5, 0, " & intKind & ", 0, 0, 0, 0, 0, 0, 0, 0, '', '" & strName & "', '', '書類', '2024-04-01 00:00:00')",
             "INSERT INTO t_0011 (tin000, int000, int001, sin010, ima010) VALUES (11, 1, 5, 0, @ima)")
        Dim doc = Document()
        Assert.True(E000Tab(doc, 10))
        E000Set(doc, 10)
        Dim lv As ListView = CType(doc.TabControl1.TabPages(0).Controls("SplitContainer0"), SplitContainer).Panel2.Controls("ListView0")
        lv.Items("T5").Selected = True
        Return doc
    End Function

    ''' <summary>
    ''' An item of kub 1, record 1 kept in t_0036.vch010 (field 6010), or record lngRec of table lngTbl, laid out as an
    ''' imtext on the settings page; document 1 holds strValue.
    ''' </summary>
    Private Shared Sub AddTextItem(ByVal strValue As String, Optional ByVal lngTbl As Integer = 36, Optional ByVal lngRec As Integer = 1)
        Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, int001, int002, sin000, vch010, vch020) VALUES (1, " & lngTbl & ", " & lngRec & ", 6010, 0, '工事名', 'imtext')",
             "INSERT INTO t_0012 (tin000, int000, int001, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (1, 0, 1, 1, 1, " & lngTbl & ", " & lngRec & ", 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             ItemRow(11, 1, lngTbl, lngRec, strValue))
    End Sub

    ''' <summary>
    ''' The INSERT of an item's value into the rows of slot tin000, document int000: record lngRec of t_0036, or in a
    ''' grouped table (t_0040, t_0050) row lngRec Mod 1000 of its thousand, so 1001 is row 1 of 1000.
    ''' </summary>
    Private Shared Function ItemRow(ByVal tin000 As Integer, ByVal int000 As Integer, ByVal lngTbl As Integer, ByVal lngRec As Integer, ByVal strValue As String) As String
        If lngTbl = 36 Then Return "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (" & tin000 & ", " & int000 & ", 1, " & lngRec & ", '" & strValue & "')"
        Return "INSERT INTO t_00" & lngTbl & " (tin000, int000, tin001, int001, int002, vch010) VALUES (" & tin000 & ", " & int000 & ", 1, " & lngRec - lngRec Mod 1000 & ", " & lngRec Mod 1000 & ", '" & strValue & "')"
    End Function

    <Fact>
    Public Sub E100_BasicSettings_SavesEditedItem()
        AddTextItem("旧工事")
        Dim doc = Document()
        Dim frm As New E100F
        Assert.True(E100Sho(frm, doc, 1))
        Dim txt = frm.TabControl2.TabPages(0).Controls.Cast(Of Control).Where(Function(c) c.Text = "旧工事").ToList()
        Assert.Single(txt)
        txt(0).Text = "新工事"
        frm.intChange = -1
        frm.intCancel = 0
        Assert.False(E100Fun(frm))
        Assert.Equal("新工事", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0036 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Template 5 of kind intKind showing item 1 (the text item) on its page, opened in its editor (sho), the item
    ''' edited there; E900F's preview then has Q000F (mode strMode) run E000Out, which writes the template with the
    ''' values into temp.xls: B2, the cell whose comment names item 1, holds the new value. The item is record 1 of t_0036,
    ''' or record lngRec of table lngTbl.
    ''' </summary>
    Private Shared Sub EditAndOutput(Of T As Form)(ByVal intKind As Short, ByVal strMode As String, ByVal frm As T, ByVal sho As Func(Of E000F, T, Boolean), Optional ByVal lngTbl As Integer = 36, Optional ByVal lngRec As Integer = 1)
        AddTextItem("旧工事", lngTbl, lngRec)
        ' property 9 (0: not a table row) lets the item print as it is
        Exec(Nothing, "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (11, 1, 5, 1, 1, 1, " & lngTbl & ", " & lngRec & ", 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (11, 1, 5, 1, 9, 0)")
        Dim doc = DocumentWith("見積書", intKind)
        Assert.True(sho(doc, frm))
        Dim page As TabPage = CObj(frm).TabControl2.TabPages(0)
        Assert.Equal("見積書", page.Text)
        page.Controls("imtext0").Text = "新工事"
        Dim strEx As String = ""
        Assert.True(E000Out(New Q000F With {.strMode = strMode, .frm = frm}, doc, 1, strEx), strEx)
        Using st = File.OpenRead(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2", "temp.xls"))
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(st).GetSheet("見積書")
            Assert.Equal("新工事", sh.GetRow(1).GetCell(1).StringCellValue)
        End Using
    End Sub

    <Theory>
    <InlineData(36, 1)>
    <InlineData(50, 1001)>
    Public Sub E200_Card_WritesEditedItemIntoTemplateWorkbook(ByVal lngTbl As Integer, ByVal lngRec As Integer)
        EditAndOutput(0, "E200", New E200F, Function(doc, f) E200Sho(f, doc, 1, 0), lngTbl, lngRec)
    End Sub

    <Fact>
    Public Sub E300_Table_WritesEditedItemIntoTemplateWorkbook()
        EditAndOutput(1, "E300", New E300F, Function(doc, f) E300Sho(f, doc, 1))
    End Sub

    <Fact>
    Public Sub E400_HierarchyTable_WritesEditedItemIntoTemplateWorkbook()
        EditAndOutput(2, "E400", New E400F, Function(doc, f) E400Sho(f, doc, 1))
    End Sub

    ''' <summary>
    ''' A hierarchy table whose template ends in a continuation sheet ("+" name) with a commented cell: E400Out
    ''' checks that sheet's comment cells before the output, and the output goes through.
    ''' </summary>
    <Fact>
    Public Sub E400_HierarchyTable_OutputsTemplateWithContinuationSheet()
        AddTextItem("旧工事")
        Exec(Nothing, "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (11, 1, 5, 1, 1, 1, 36, 1, 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (11, 1, 5, 1, 9, 0)")
        Dim doc = DocumentWith("見積書", 2)
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook(New MemoryStream(Workbook("見積書")))
        Dim sh = book.CreateSheet("+見積書")
        Dim cm = sh.CreateDrawingPatriarch().CreateCellComment(New NPOI.HSSF.UserModel.HSSFClientAnchor(0, 0, 0, 0, 2, 1, 4, 4))
        cm.String = New NPOI.HSSF.UserModel.HSSFRichTextString("1")
        sh.CreateRow(1).CreateCell(1).CellComment = cm
        Using ms As New MemoryStream
            book.Write(ms)
            Exec(ms.ToArray(), "UPDATE t_0011 SET ima010 = @ima WHERE tin000 = 11 AND int000 = 1 AND int001 = 5")
        End Using
        Dim frm As New E400F
        Assert.True(E400Sho(frm, doc, 1))
        Dim strEx As String = ""
        Assert.True(E000Out(New Q000F With {.strMode = "E400", .frm = frm}, doc, 1, strEx), strEx)
    End Sub

    ''' <summary>E500Sho also opens the template in Excel (E900F's combo); closing with OK saves the edited item.</summary>
    <Fact>
    Public Sub E500_Text_WritesEditedItemIntoTemplateWorkbookAndSavesIt()
        Dim frm As New E500F
        EditAndOutput(3, "E500", frm, Function(doc, f) E500Sho(f, doc, 1))
        Assert.Equal(frm.strFile, frm.tBookExcel.Name)
        Assert.Equal("旧工事", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0036 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
        frm.intChange = -1
        frm.intCancel = 0
        Assert.False(E500Fun(frm))
        Assert.Null(frm.tAppExcel)
        Assert.Equal("新工事", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0036 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
    End Sub

    ''' <summary>E500's output of an item kept in row 1 of the grouped table t_0050 (record 1001): B2 holds the edit.</summary>
    <Fact>
    Public Sub E500_GroupedTableItem_WritesEditedItemIntoTemplateWorkbook()
        EditAndOutput(3, "E500", New E500F, Function(doc, f) E500Sho(f, doc, 1), 50, 1001)
    End Sub

    <Fact>
    Public Sub E060_SubmissionPreparation_TakesKindAndGroupFromTab()
        Dim doc = DocumentWith("見積書", 0)
        doc.TabControl1.TabPages(0).Text = "施工中"
        Dim frm As New E060F
        AddHandler frm.Shown, Sub() frm.Button1.PerformClick()
        E060Sho(frm, doc, "提出準備")
        Assert.Equal(0, frm.intCancel)
        Assert.Equal(1, frm.intKub)
        Assert.Equal(frm.RadioButton2.Text, frm.strTab)
        Assert.Equal(Today.ToLongDateString & frm.RadioButton2.Text, frm.strGroup)
    End Sub

    ''' <summary>OK refused (その他 with no name), then キャンセル: the dialog closes as cancelled.</summary>
    <Fact>
    Public Sub E060_SubmissionPreparation_CancelAfterRefusedOK_ClosesAsCancelled()
        Dim doc = DocumentWith("見積書", 0)
        Dim frm As New E060F
        AddHandler frm.Shown, Sub()
                                  frm.RadioButton1.Checked = True
                                  frm.TextBox1.Text = ""
                                  frm.Button1.PerformClick()
                              End Sub
        Dim closed As Boolean
        Dim steps = Threading.Tasks.Task.Run(
            Sub()
                G2Fixture.Answer("確認").Wait()
                frm.Invoke(Sub() frm.Button2.PerformClick())
                Threading.Thread.Sleep(1000)
                closed = Not frm.Visible
                If Not closed Then
                    ' refused again: the box is answered and the dialog let go, so the test ends
                    G2Fixture.Answer("確認").Wait()
                    frm.Invoke(Sub()
                                   frm.intChange = 0
                                   frm.Close()
                               End Sub)
                End If
            End Sub)
        E060Sho(frm, doc, "提出準備")
        steps.Wait()
        Assert.True(closed)
        Assert.Equal(-1, frm.intCancel)
    End Sub

    ''' <summary>
    ''' E900F's 更新 on the card: the saved document's item (document 7; record 1 of t_0036, or row 1 of the grouped
    ''' t_0050's record 1000) is copied in, and E200Upd says it succeeded.
    ''' </summary>
    <Theory>
    <InlineData(36, 1)>
    <InlineData(50, 1001)>
    Public Sub E200_UpdateFromSavedDocument_CopiesItemAndSucceeds(ByVal lngTbl As Integer, ByVal lngRec As Integer)
        AddTextItem("旧工事", lngTbl, lngRec)
        Exec(Nothing, "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (11, 1, 5, 1, 1, 1, " & lngTbl & ", " & lngRec & ", 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (11, 1, 5, 1, 9, 0)",
             ItemRow(1, 7, lngTbl, lngRec, "保存工事"))
        Dim doc = DocumentWith("見積書", 0)
        Dim frm As New E200F
        Assert.True(E200Sho(frm, doc, 1, 0))
        Assert.True(E200Upd(frm, 7))
        Assert.Equal("保存工事", frm.TabControl2.TabPages(0).Controls("imtext0").Text)
    End Sub

    <Fact>
    Public Sub P000_OutputSettings_StoresChoiceInDocument()
        Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, sin001) VALUES (11, 1, 0, 0)")
        Dim doc = Document()
        Dim frm As New P000F
        AddHandler frm.Shown, Sub()
                                  frm.Option0(1).Checked = True
                                  frm.intChange = -1
                                  frm.Command_Renamed(0).PerformClick()
                              End Sub
        P000Sho(frm, doc)
        Assert.Equal(1, frm.PrintOut)
        Assert.Equal(1, CInt(G2Fixture.Rows("SELECT sin000 FROM t_0020 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub P200_SubmissionFolder_StoredWithDocument()
        Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, sin001) VALUES (11, 1, 0, 0)")
        Dim doc = Document()
        Dim frm As New P200F
        AddHandler frm.Shown, Sub()
                                  frm.Label3.Text = G2Fixture.Folder
                                  frm.intChange = -1
                                  frm.Button1.PerformClick()
                              End Sub
        P200Sho(frm, doc, "ﾌｧｲﾙ書出")
        Assert.Equal(G2Fixture.Folder, frm.strPath)
        Assert.Equal(G2Fixture.Folder, CStr(G2Fixture.Rows("SELECT tex011 FROM t_0020 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub P100_PageNumbering_ListsDocumentTemplates()
        Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, sin001) VALUES (11, 1, 0, 0)")
        Dim doc = DocumentWith("見積書", 0)
        Dim frm As New P100F
        Dim listed As String = Nothing
        AddHandler frm.Shown, Sub()
                                  listed = String.Join(",", frm.ListView(0).Items.Cast(Of ListViewItem).Select(Function(it) it.Text))
                                  frm.Command_Renamed(1).PerformClick()
                              End Sub
        P100Sho(frm, doc, 0)
        Assert.Equal("見積書", listed)
    End Sub

    <Fact>
    Public Sub F100_ProcessChart_ShowsDayColumnsOfItsPeriod()
        Dim doc = DocumentWith("工程表", 100)
        Dim frm As New F100F
        Assert.True(F100Sho(frm, doc, 1))
        Dim sheet = frm.FpSpread4.Sheets(0)
        Assert.Equal(CInt(DateDiff(DateInterval.Day, frm.datSta, frm.datEnd)) + 1, sheet.ColumnCount)
        Assert.Equal(Format(frm.datSta.Day, "00"), sheet.ColumnHeader.Cells(1, 0).Text)
    End Sub

    ''' <summary>The item (record 1 of t_0036, or row 1 of the grouped t_0050's record 1000) written into the output.</summary>
    <Theory>
    <InlineData(36, 1)>
    <InlineData(50, 1001)>
    Public Sub F100_ProcessChart_WritesItemIntoOutputWorkbook(ByVal lngTbl As Integer, ByVal lngRec As Integer)
        AddTextItem("工事A", lngTbl, lngRec)
        ' property 9 (0: not a table row) lets the item print as it is
        Exec(Nothing, "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (11, 1, 5, 1, 1, 1, " & lngTbl & ", " & lngRec & ", 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (11, 1, 5, 1, 9, 0)")
        Dim doc = DocumentWith("工程表", 100)
        Dim frm As New F100F
        Assert.True(F100Sho(frm, doc, 1))
        Dim strEx As String = ""
        Assert.True(E000Out(New Q000F With {.strMode = "F100", .frm = frm}, doc, 1, strEx), strEx)
        Using st = File.OpenRead(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2", "temp.xls"))
            Assert.Equal("工事A", New NPOI.HSSF.UserModel.HSSFWorkbook(st).GetSheet("工程表").GetRow(1).GetCell(1).StringCellValue)
        End Using
    End Sub

    ''' <summary>
    ''' An item kept in row 1 of the grouped table t_0050 (record 1001), whose row the document does not hold yet,
    ''' while its row 2 is stored: opening the editor seeds the group's rows from s_0001 (row 2 takes the real 2.5 in
    ''' rea010), updating the stored row in place, and then loads the item.
    ''' </summary>
    <Fact>
    Public Sub E100_GroupedTableItem_SeedsTheStoredRowInPlace()
        GroupedTableItem()
        Dim row2 = G2Fixture.Rows("SELECT rea010, vch010 FROM t_0050 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 1 AND int001 = 1000 AND int002 = 2")
        Assert.Equal(1, row2.Rows.Count)
        Assert.Equal(2.5, CDbl(row2.Rows(0)(0)))
        Assert.Equal("既存", CStr(row2.Rows(0)(1)))
    End Sub

    ''' <summary>
    ''' The same item set as a default (Syoki, as E900F calls it), answering Yes to both questions: the group's
    ''' working rows (record 1000, rows 1 and 2) become tool 1's default rows, and the closing box says so.
    ''' </summary>
    <Fact>
    Public Sub E100_GroupedTableItem_DefaultTakesTheGroupsRows()
        Dim frm = GroupedTableItem()
        Got_Focus_VSViewPort(frm, frm.TabControl2.TabPages(0).Controls("imtext0"))
        Dim boxes = Threading.Tasks.Task.Run(Function() {G2Fixture.Answer("確認", DialogResult.Yes).Result, G2Fixture.Answer("確認", DialogResult.Yes).Result, G2Fixture.Answer("確認").Result})
        Assert.True(Syoki(frm))
        Assert.DoesNotContain(Nothing, boxes.Result)
        Dim rows = G2Fixture.Rows("SELECT int002 FROM t_0050 WHERE tin000 = 1 AND int000 = 0 AND tin001 = 1 AND int001 = 1000 ORDER BY int002")
        Assert.Equal({1, 2}, rows.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    ''' <summary>The same item edited on the page: its working row (record 1000, row 1) takes the new text.</summary>
    <Fact>
    Public Sub E100_GroupedTableItem_EditIsKeptInItsRow()
        Dim frm = GroupedTableItem()
        frm.TabControl2.TabPages(0).Controls("imtext0").Text = "新名称"
        Assert.Equal("新名称", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0050 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 1 AND int001 = 1000 AND int002 = 1").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' The same item edited and saved (E100Fun): the document's rows of the group (record 1000) are replaced by the
    ''' edited ones, and the work area is cleared.
    ''' </summary>
    <Fact>
    Public Sub E100_GroupedTableItem_SaveReplacesTheGroupsRows()
        Dim frm = GroupedTableItem()
        frm.TabControl2.TabPages(0).Controls("imtext0").Text = "新名称"
        frm.intChange = -1
        frm.intCancel = 0
        Assert.False(E100Fun(frm))
        Dim rows = G2Fixture.Rows("SELECT vch010 FROM t_0050 WHERE tin000 = 11 AND int000 = 1 AND tin001 = 1 AND int001 = 1000 ORDER BY int002")
        Assert.Equal({"新名称", "既存"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(0, G2Fixture.Rows("SELECT * FROM t_0050 WHERE tin000 = 21").Rows.Count)
    End Sub

    ''' <summary>
    ''' The text item (t_0036, field 6010, column vch010), whose default tool 1 already keeps, set as a default again
    ''' (Syoki, Yes): the stored default row takes the item's value.
    ''' </summary>
    <Fact>
    Public Sub E100_ItemWithStoredDefault_DefaultTakesItsValue()
        AddTextItem("新工事")
        Exec(Nothing, "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (1, 0, 1, 1, '既定')")
        Dim frm As New E100F
        Assert.True(E100Sho(frm, Document(), 1))
        Got_Focus_VSViewPort(frm, frm.TabControl2.TabPages(0).Controls("imtext0"))
        Dim boxes = Threading.Tasks.Task.Run(Function() {G2Fixture.Answer("確認", DialogResult.Yes).Result, G2Fixture.Answer("確認").Result})
        Assert.True(Syoki(frm))
        Assert.DoesNotContain(Nothing, boxes.Result)
        Assert.Equal("新工事", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0036 WHERE tin000 = 1 AND int000 = 0").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' An item kept in row 1 of the grouped table t_0050 (record 1001), whose row the document does not hold yet,
    ''' while its row 2 is stored, shown by E100F.
    ''' </summary>
    Private Shared Function GroupedTableItem() As E100F
        Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, int001, int002, sin000, vch010, vch020) VALUES (1, 50, 1001, 6010, 0, '名称', 'imtext')",
             "INSERT INTO s_0001 (tin000, int000, int001, int002, sin000, vch010, tex010) VALUES (1, 50, 1000, 8010000, 0, '2.5', ':row=2:')",
             "INSERT INTO t_0012 (tin000, int000, int001, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (1, 0, 1, 1, 1, 50, 1001, 6010, 1, 0, 0, 0, '名称', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0050 (tin000, int000, tin001, int001, int002, vch010) VALUES (11, 1, 1, 1000, 2, '既存')")
        Dim doc = Document()
        Dim frm As New E100F
        Assert.True(E100Sho(frm, doc, 1))
        Return frm
    End Function

    ''' <summary>A combo item (choices A, B, C) on a field that holds no value yet: choosing B stores its number, 2.</summary>
    <Fact>
    Public Sub E100_ComboOnEmptyField_SavesTheChoice()
        Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, int001, int002, sin000, vch010, vch020, tex010) VALUES (1, 34, 1, 4010, 0, '区分', 'combo', ':value=A;B;C;:')",
             "INSERT INTO t_0012 (tin000, int000, int001, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (1, 0, 1, 1, 1, 34, 1, 4010, 1, 0, 0, 0, '区分', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0034 (tin000, int000, tin001, int001) VALUES (11, 1, 1, 1)")
        Dim doc = Document()
        Dim frm As New E100F
        Assert.True(E100Sho(frm, doc, 1))
        Dim cbo = frm.TabControl2.TabPages(0).Controls.OfType(Of ComboBox)().Single()
        cbo.SelectedIndex = 2
        Assert.Equal(2, CInt(G2Fixture.Rows("SELECT int010 FROM t_0034 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 1 AND int001 = 1").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' The extent of a template sheet (Get_VisibleArea, as O000Tmp measures it) whose last cell, C3, lies inside the
    ''' merged box B2:C3: the same as before the cells were merged.
    ''' </summary>
    <Fact>
    Public Sub Get_VisibleArea_LastCellInMergedBox_MeasuresToTheBoxEdge()
        Dim book As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add()
        Dim sheet As Object = book.Worksheets(1)
        sheet.Range("C1").Value = "様式"
        sheet.Range("B2").Value = "工事名"
        sheet.Range("A3").Value = "備考"
        Dim lngVer, lngHor, lngMerVer, lngMerHor As Integer
        Get_VisibleArea(book, 1, lngVer, lngHor)
        sheet.Range("B2:C3").Merge()
        Get_VisibleArea(book, 1, lngMerVer, lngMerHor)
        Assert.True(lngVer > 0 AndAlso lngHor > 0)
        Assert.Equal(lngVer, lngMerVer)
        Assert.Equal(lngHor, lngMerHor)
    End Sub

    ''' <summary>
    ''' The 提出管理 view holds a 施工中 frame with the group 第1回: 提出準備 opened from the 施工中 tab takes that
    ''' category and lists the frame's group.
    ''' </summary>
    <Fact>
    Public Sub E060_SubmissionPreparation_ListsGroupsOfTheInProgressFrame()
        Exec(Nothing, "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, tin010, int010, int011, vch010, vch021) VALUES (11, 1, 20, 1, 0, -1, 0, 0, 3, 0, 0, 0, 'タブ', '施工中')",
             "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, tin010, int010, int011, vch010, vch021) VALUES (11, 1, 21, 1, 0, 3, -1, 0, 1, 0, 0, 0, '第1回', '')")
        Dim doc = DocumentWith("見積書", 0)
        doc.TabControl1.TabPages(0).Text = "施工中"
        Dim frm As New E060F
        AddHandler frm.Shown, Sub() frm.Button1.PerformClick()
        E060Sho(frm, doc, "提出準備")
        Assert.Equal("施工中", frm.strTab)
        Assert.Contains("第1回", frm.ComboBox1.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
    End Sub

    ''' <summary>
    ''' A table of nine rows (kub 1, table 40, record 1000, vch010) shown by frm, on a template whose data sheet 明細
    ''' holds three rows a page from B2 and whose closing sheet +明細 holds two; the output goes to book.
    ''' </summary>
    Private Function NineRowTemplate(frm As Object, ByRef book As Object) As Object
        ' item 1 on 明細 shows rows 1 to 3 a page, item 2 on +明細 rows 1 to 2, a row apart (slots 2, 3 and 4; the rest 0)
        For lngIID = 1 To 2
            For slot = 1 To 9
                Dim dat = If(slot = 2 Or slot = 4, 1, If(slot = 3, 4 - lngIID, 0))
                Exec(Nothing, "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (21, 1, 5, " & lngIID & ", " & slot & ", " & dat & ")")
            Next
        Next
        For i = 1 To 9
            Exec(Nothing, "INSERT INTO t_0040 (tin000, int000, tin001, int001, int002, vch010) VALUES (21, 1, 1, 1000, " & i & ", '行" & i & "')")
        Next
        ReDim ItemArray(0)
        Dim intTool As Short = 1, bytTo As Byte = 20, lngUID = 1, lngMID = 5
        For lngIID = 1 To 2
            Pro_Put(intTool, bytTo, lngUID, lngMID, lngIID, New ModuB.Control_Setting With {.bytKub = 1, .lngTbl = 40, .lngRec = 1000, .lngFie = 6010})
        Next
        frm.intTool = intTool
        frm.lngUID = lngUID
        frm.lngMID = lngMID
        frm.GridArray_Dim(0, 0)
        frm.GridArray_Set(0, 0, New ModuB.GridColumn_Parameter With {.bytKub = 1, .lngTbl = 40, .lngRec = 1000, .lngFie = 6010})
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim tpl As Object = app.Workbooks.Add()
        tpl.Worksheets(1).Name = "明細"
        tpl.Worksheets.Add(After:=tpl.Worksheets(1)).Name = "+明細"
        tpl.Worksheets(1).Range("B2").AddComment("1")
        tpl.Worksheets(2).Range("B2").AddComment("2")
        book = app.Workbooks.Add()
        Return tpl
    End Function

    ''' <summary>
    ''' Nine rows on three-row pages before a two-row closing sheet (NineRowTemplate): E300Out keeps the third data
    ''' page, whose three rows do not fit the closing sheet, so it holds 行7 to 行9.
    ''' </summary>
    <Fact>
    Public Sub E300_Table_KeepsLastDataPageThatOverflowsTheClosingSheet()
        Dim frm As New E300F, book As Object = Nothing
        Dim tpl = NineRowTemplate(frm, book)
        Dim strEx As String = ""
        Assert.True(E300Out(New Q000F, frm, tpl, book, 0, 0, strEx), strEx)
        Dim page As Object = book.Worksheets(3)
        Assert.StartsWith("明細", CStr(page.Name))
        Assert.Equal("行9", CStr(page.Range("B4").Value))
    End Sub

    ''' <summary>The same for E400Out: the third data page holds 行7 to 行9, and the closing sheet starts after them.</summary>
    <Fact>
    Public Sub E400_Table_KeepsLastDataPageThatOverflowsTheClosingSheet()
        Dim frm As New E400F, book As Object = Nothing
        Dim tpl = NineRowTemplate(frm, book)
        Dim strEx As String = ""
        Assert.True(E400Out(New Q000F, frm, tpl, book, 0, 0, strEx), strEx)
        Dim page As Object = book.Worksheets(3)
        Assert.StartsWith("明細", CStr(page.Name))
        Assert.Equal("行9", CStr(page.Range("B4").Value))
        Assert.Null(book.Worksheets(4).Range("B2").Value)
    End Sub

End Class
