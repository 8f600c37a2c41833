''' <summary>
''' The import from GI through FX: FX reads GI's Access data (OleDb, Windows only); what runs here is the XML
''' that FX's XmlConverter writes for K000_GI (temp.xml), read back and put into the document by K200_GI, K301_GIPut to K304_GIPut and K000_GIUpd.
''' </summary>
Public Class ImportTests
    Inherits G2Session

    ''' <summary>GI's data as K000_GI gets it: converted to XML of type strXmlType by FX's XmlConverter, saved as temp.xml and read back.</summary>
    Private Shared Function ReadBack(ByVal gi As FX.DataSet_GI, ByVal strXmlType As String) As DataSet
        ' XmlConverter is FX's own (Friend) class; DataOperator_GI.DataGet hands it the GI data this way.
        Dim converter = Activator.CreateInstance(GetType(FX.DataOperator_GI).Assembly.GetType("FX.XmlConverter"), "GI")
        Dim xd As XDocument = Nothing
        Assert.True(converter.DataToXML(xd, gi, New Dictionary(Of String, Object) From {{"XMLタイプ", strXmlType}}))
        Dim temp As String = Path.Combine(G2Fixture.Folder, "temp.xml")
        xd.Save(temp)
        Dim ds As New DataSet
        ds.ReadXml(temp)
        Return ds
    End Function

    <Fact>
    Public Sub K200_GI_PutsBasicInfoFromFXXmlIntoWorkArea()
        Dim gi As New FX.DataSet_GI
        Dim row = gi.Table_KaisouKihon.NewRow()
        row("T030_L000") = 1 : row("T030_A021A022") = "橋梁補修工事" : row("T030_A023") = "国道1号" : row("T030_A025") = "静岡県"
        gi.Table_KaisouKihon.Rows.Add(row)
        Dim ds = ReadBack(gi, "FX_kihon")

        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000) VALUES (10, 1)")
        Dim frm As New E100F With {.intTool = 0, .lngUID = 1}
        frm.ControlArray_ReDim(0)
        Assert.True(K200_GI(frm, ds))
        Dim rows = G2Fixture.Rows("SELECT int001, vch010 FROM t_0036 WHERE tin000 = 20 AND int000 = 1 ORDER BY int001")
        Assert.Equal({"橋梁補修工事", "国道1号", "静岡県"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("vch010"))).ToArray())
        Dim prm As New Scripting.Dictionary
        prm.Add("データベースパス", "C:\GI\data.accdb")
        prm.Add("工事No", 7)
        Assert.True(K000_GIUpd(frm, prm))
        Dim doc = G2Fixture.Rows("SELECT tex010, int010 FROM t_0020 WHERE tin000 = 10 AND int000 = 1")
        Assert.Equal("C:\GI\data.accdb", doc.Rows(0)("tex010"))
        Assert.Equal(7, CInt(doc.Rows(0)("int010")))
    End Sub

    ''' <summary>
    ''' A load of GI's detail rows as K000_GI hands it on by code (1 新規 to K301_GIPut, 2 明細書貼付け to K302_GIPut,
    ''' 3 全面変更 to K303_GIPut, 13 明細書貼付け(頁を変更) to K304_GIPut) into the levels of a hierarchy table
    ''' (E410F, t_0050 kub 1, record 1000) that holds two rows: the user lets the load overwrite them, and the load
    ''' fails (the second design row has no quantity). It says so, the table keeps its two rows and the form's count
    ''' stays at 2.
    ''' </summary>
    <Theory>
    <InlineData("1")>
    <InlineData("2")>
    <InlineData("3")>
    <InlineData("13")>
    Public Sub K30x_GIPut_FailedLoadOverExistingRows_KeepsThem(ByVal strNo As String)
        Dim gi As New FX.DataSet_GI
        For Each line In {1, 2}
            Dim row = gi.Table_kaisoumeisai.NewRow()
            row("ID1") = line : row("ParentID") = 0 : row("Line") = line : row("Kubun") = 0
            row("T040_A011") = If(line = 1, "土工", "舗装工")
            If line = 1 Then row("T040_O010") = 10 : row("C011") = 5000
            gi.Table_kaisoumeisai.Rows.Add(row)
        Next
        Dim ds = ReadBack(gi, "G2_meisai")
        ' the 備考 column that K303_GIPut and K304_GIPut read comes with g2's schema (GItoG2_meisai.xsd), which K000_GI reads when g2 embeds it
        ds.Tables("明細情報").Columns.Add("備考")
        EditorTests.Exec(Nothing, "INSERT INTO t_0050 (tin000, int000, tin001, int001, int002, vch010) VALUES (21, 1, 1, 1000, 1, '既存1'), (21, 1, 1, 1000, 2, '既存2')")
        Dim doc = EditorTests.Document()
        Dim frm As New E400F With {.intTool = doc.intTool, .lngUID = doc.lngUID}
        frm.GridArray_Dim(0, 0)
        frm.GridArray_Set(0, 0, New ModuB.GridColumn_Parameter With {.bytKub = 1, .lngTbl = 50, .lngRec = 1000})
        Dim grid As New E410F With {.frm = frm, .intTab = frm.TabControl1.SelectedIndex, .t_0050_int002_Count = 2}
        grid.FpSpread1.Tag = "0"
        grid.Show()
        Dim box = G2Fixture.Answer("確認", DialogResult.Yes)
        Select Case CShort(strNo)
            Case 1 : Assert.False(K301_GIPut(frm, ds, strNo, "", 0))
            Case 2 : Assert.False(K302_GIPut(frm, ds, strNo, 4, False, 0))
            Case 3 : Assert.False(K303_GIPut(frm, ds, strNo, 0))
            Case 13 : Assert.False(K304_GIPut(frm, ds, strNo, 0, 0))
        End Select
        Assert.NotNull(box.Result)
        Dim rows = G2Fixture.Rows("SELECT vch010 FROM t_0050 WHERE tin000 = 21 AND int000 = 1 ORDER BY int002")
        Assert.Equal({"既存1", "既存2"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(2, grid.t_0050_int002_Count)
    End Sub

End Class
