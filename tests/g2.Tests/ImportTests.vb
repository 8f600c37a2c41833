''' <summary>
''' The import from GI through FX: FX reads GI's Access data (OleDb, Windows only); what runs here is the XML
''' that FX's XmlConverter writes for K000_GI (temp.xml), read back and put into the document by K200_GI and K000_GIUpd.
''' </summary>
Public Class ImportTests
    Inherits G2Session

    <Fact>
    Public Sub K200_GI_PutsBasicInfoFromFXXmlIntoWorkArea()
        Dim gi As New FX.DataSet_GI
        Dim row = gi.Table_KaisouKihon.NewRow()
        row("T030_L000") = 1 : row("T030_A021A022") = "橋梁補修工事" : row("T030_A023") = "国道1号" : row("T030_A025") = "静岡県"
        gi.Table_KaisouKihon.Rows.Add(row)
        ' XmlConverter is FX's own (Friend) class; DataOperator_GI.DataGet hands it the GI data this way.
        Dim converter = Activator.CreateInstance(GetType(FX.DataOperator_GI).Assembly.GetType("FX.XmlConverter"), "GI")
        Dim xd As XDocument = Nothing
        Assert.True(converter.DataToXML(xd, gi, New Dictionary(Of String, Object) From {{"XMLタイプ", "FX_kihon"}}))
        Dim temp As String = Path.Combine(G2Fixture.Folder, "temp.xml")
        xd.Save(temp)
        Dim ds As New DataSet
        ds.ReadXml(temp)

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

End Class
