''' <summary>
''' Runs the FX tree, form and photo helpers on hand-built tables and controls. TreeTable holds four
''' parent/child rows keyed by ParentID and ID1; a depth-first sort by Line gives 1, 3, 4, 2, and a
''' TreeView fill keeps only the Kubun 0 rows. Forms are shown, then driven: SekisanOpt labels
''' option buttons from a document's flags and hides one whose flag is false, and frmTreeview_G2
''' opens the job of the selected grid row after a sort. XmlConverter output is read back as a
''' DataSet whose Kubun 1 photos come in Line order. Checking a photo node must tick its thumbnail's
''' checkbox.
''' </summary>
Public Class FXTests

    Private Shared Function TreeTable() As DataTable
        Dim tbl As New DataTable("T")
        tbl.Columns.Add("ParentID", GetType(Integer))
        tbl.Columns.Add("ID1", GetType(Integer))
        tbl.Columns.Add("Line", GetType(Integer))
        tbl.Columns.Add("Kubun", GetType(Integer))
        tbl.Columns.Add("NodeName", GetType(String))
        tbl.Rows.Add(0, 1, 1, 0, "a")
        tbl.Rows.Add(1, 2, 2, 1, "a2")
        tbl.Rows.Add(1, 3, 1, 0, "a1")
        tbl.Rows.Add(3, 4, 1, 1, "a1x")
        Return tbl
    End Function

    <Fact>
    Public Sub KaisoTableHenkan_SortsTheTreeDepthFirstByLine()
        Dim sorted As DataTable = New FX.KaisoTableHenkan().SortTable(TreeTable(), "ParentID", "ID1", "Line", 0, 0)
        Assert.Equal(New Integer() {1, 3, 4, 2}, sorted.AsEnumerable().Select(Function(r) CInt(r("ID1"))).ToArray())
    End Sub

    <Fact>
    Public Sub SkTreeviewClass_FillsTheTreeFromTheTable()
        Dim skTrv As New FX.skTreeviewClass("ParentID", "ID1", "NodeName", "Line", "Kubun")
        Dim tv As New TreeView
        Dim dic As New Dictionary(Of String, String) From {{"key", "ID1"}, {"text", "NodeName"}, {"tag", ""}}
        skTrv.DataToTreeview(TreeTable(), tv, 0, dic)
        Assert.Equal("a", tv.Nodes(0).Text)
        ' Only folder rows (Kubun 0) become nodes; the others are the grid's detail rows.
        Assert.Equal(New String() {"a1"}, tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal(0, tv.Nodes(0).Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub FrmTreeviewGISub_ShowsTheEstimatesOfTheChosenDocument()
        Dim ds As New FX.DataSet_GI
        Dim r As FX.DataSet_GI.Table_KaisouKihonRow = ds.Table_KaisouKihon.NewTable_KaisouKihonRow()
        r.ID1 = 1 : r.ParentID = 0 : r.Line = 1 : r.Kubun = 1 : r.T030_L000 = 7
        r.T030_Y010 = True : r.T030_A010 = "当初" : r.T030_Y011 = False : r.T030_Y012 = True : r.T030_A012 = "変更" : r.T030_Y013 = False
        ds.Table_KaisouKihon.Rows.Add(r)
        Using frm As New FX.frmTreeview_GI_Sub
            frm.Show()
            frm.SekisanOpt(ds.Table_KaisouKihon, 7)
            Assert.Equal("当初", frm._Option_0.Text)
            Assert.Equal("変更", frm._Option_2.Text)
            Assert.False(frm._Option_1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FrmTreeviewG2_OpensTheChosenJob()
        Dim ds As New FX.DataSet_G2
        ds.Table_KaisouKihon.Rows.Add(1, 0, 0, 1, 0, "工事", DBNull.Value)
        ds.Table_KaisouKihon.Rows.Add(2, 1, 1, 1, 1, "B", 43)
        ds.Table_KaisouKihon.Rows.Add(3, 1, 1, 2, 1, "A", 42)
        Using frm As New FX.frmTreeview_G2
            frm.TreeDataSet = ds
            frm.Show()
            Assert.Equal("工事", frm.TreeView1.Nodes(0).Text)
            ' Sorted, the grid's second row is job 42, the table's third.
            frm.DataGridView1.Sort(frm.DataGridView1.Columns("t_0020_int000"), System.ComponentModel.ListSortDirection.Ascending)
            frm.DataGridView1.CurrentCell = frm.DataGridView1.Rows(1).Cells(0)
            frm.btnOpen.PerformClick()
            Assert.Equal(42, frm.DataID)
            Assert.Equal(-1, frm.Cancel)
        End Using
    End Sub

    <Fact>
    Public Sub SkTreeviewClass_TreeViewMake_PutsTheCallersItemsUnderTheRoot()
        Dim lines As String() = {"7,データ/B:FileName_Cal=b.jpg", ""}
        FX.skTreeviewClass.strDicMake(lines)
        Dim tv As New TreeView
        FX.skTreeviewClass.TreeViewMake(tv, lines, "写真")
        Assert.Equal(New String() {"B"}, tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
    End Sub

    <Fact>
    Public Sub XmlConverter_WritesThePickedPhotosAsK000BReadsThem()
        Dim ds As New FX.DataSet_FJ
        Dim dm As New FX.DataManager_FJ
        Dim id As Integer = 1
        dm.NewPhotoDataRowAdd(ds.Table_Photo, id, 0, 1, 0, 0, "選択データ", "", "", "")
        dm.NewPhotoDataRowAdd(ds.Table_Photo, id, 0, 1, 1, 1, "b.jpg", "C:\p", "", "")
        dm.NewPhotoDataRowAdd(ds.Table_Photo, id, 0, 2, 0, 2, "", "", "写真ファイル日本語名", "b")
        dm.NewPhotoDataRowAdd(ds.Table_Photo, id, 0, 1, 0, 1, "a.jpg", "C:\p", "", "")
        Dim xd As XDocument = Nothing
        Dim dic As New Dictionary(Of String, Object) From {{"XMLタイプ", "G2_fhoto"}}
        Assert.True(New FX.XmlConverter("FJ").DataToXML(xd, ds, dic))

        Dim path As String = IO.Path.GetTempFileName()
        xd.Save(path)
        Dim back As New DataSet
        back.ReadXml(path)
        Dim drs As DataRow() = back.Tables("写真データ").Select("Kubun = 1", "Line")
        Assert.Equal(New String() {"C:\p\a.jpg", "C:\p\b.jpg"}, drs.Select(Function(d) d("パス") & "\" & d("ファイル名")).ToArray())
    End Sub

    <Fact>
    Public Sub SkTreeviewClaClass_CheckingAListedPhotoTicksItsThumbnail()
        Dim cls As New FX.skTreeviewClaClass With {.m_intYosoMax = 100}
        Dim frm As New Form
        Dim flp As New FlowLayoutPanel
        frm.Controls.Add(flp)
        cls.CtlMakeAll(frm, flp, 0)
        cls.allControl = cls.GetAllControls(frm)
        cls.m_dicImage.Add("nofile", Nothing)
        Dim tv As New TreeView
        Dim root As TreeNode = tv.Nodes.Add("写真", "写真")
        Dim photo As TreeNode = root.Nodes.Add("柱000042", "柱")
        photo.Tag = "ID=42;FilePath=a/b.jpg;check=0"
        Dim snw As New FX.skTreeviewClaClass.SNwind With {.intYoko = 4, .intTate = 3}
        Dim vs As New VScrollBar With {.Minimum = 1, .Value = 1}
        cls.TreeView1AfterSelect(tv, root, New Dictionary(Of String, String), flp, cls.m_strYoso, cls.m_dicYosoKey, snw, vs, "")

        photo.Checked = True
        cls.TreeView1AfterCheck(vs, 4, 3, photo, "", New Dictionary(Of String, String) From {{"全写真にチェック", "true"}, {"代表写真にチェック", "false"}, {"提出頻度写真にチェック", "false"}})

        Assert.True(cls.CtlHairetu("PCheck2", 0).Checked)
    End Sub
End Class
