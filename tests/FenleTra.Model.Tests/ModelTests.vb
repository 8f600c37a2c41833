Imports System.IO
Imports FenleTra.Model
Imports FenleTra.Model.Collections

Public Class ModelTests

    <Fact>
    Public Sub DataTable_round_trips_through_xml_stream()
        Dim dt As New DataTable("T")
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("名称", GetType(String))
        dt.Rows.Add(1, "工事")
        dt.Rows.Add(2, "委託")
        Dim ms As New MemoryStream()
        Dim dm As New DataManager()
        ' The same stream goes to the read below without the test rewinding it, so any
        ' repositioning is left to DataManager.
        Assert.True(dm.DataTable_WriteXml_MemoryStream(dt, ms))

        ' Clone copies the schema without any rows; the extra row 9 checks that reading replaces
        ' the table's rows instead of adding to them, leaving 2.
        Dim back As DataTable = dt.Clone()
        back.Rows.Add(9, "消える")
        Assert.True(dm.DataTable_ReadXml_MemoryStream(back, ms))
        Assert.Equal(2, back.Rows.Count)
        Assert.Equal("委託", back.Rows(1)("名称"))
    End Sub

    <Fact>
    Public Sub Xml_file_read_of_a_missing_file_becomes_ApplicationException()
        Dim dm As New DataManager()
        Dim dt As New DataTable("T")
        ' A missing file must surface as exactly ApplicationException.
        Assert.Throws(Of ApplicationException)(Function() dm.DataTable_ReadXml_XmlFile(dt, Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")))
    End Sub

    <Fact>
    Public Sub Xml_file_write_that_fails_leaves_the_file_free_for_the_next_write()
        Dim dm As New DataManager()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        ' A table without a name can't be written, so the first write fails after opening the file.
        Assert.Throws(Of ApplicationException)(Function() dm.DataTable_WriteXml_XmlFile(New DataTable(), file))

        ' Writing to the same path right after the failure can only succeed if the failed write
        ' released its file.
        Dim dt As New DataTable("T")
        dt.Columns.Add("ID", GetType(Integer))
        dt.Rows.Add(1)
        Assert.True(dm.DataTable_WriteXml_XmlFile(dt, file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Tree_is_built_from_rows_and_found_with_its_path()
        ' Children point to their parent through the third argument, which matches the parent's
        ' second; the fourth argument orders siblings, so A, with 1, comes before B, with 2,
        ' although B is listed first.
        Dim rows As New List(Of TreeView_Model) From {
            New TreeView_Model("H", "2", "1", 2, 0, False, "B", Nothing),
            New TreeView_Model("H", "3", "1", 1, 0, False, "A", Nothing),
            New TreeView_Model("H", "4", "3", 1, 0, False, "A-1", Nothing),
            New TreeView_Model("H", "5", "4", 1, 0, False, "A-1-a", Nothing)}
        ' Only the root receives the flat list, and it builds its whole subtree from it, down to
        ' A-1-a three levels below.
        Dim root As New TreeView_Model("H", "1", "0", 1, 0, True, "root", Nothing, rows)

        Assert.Equal({"A", "B"}, root.Children.Select(Function(c) c._Text).ToArray())
        ' A-1 is at level 2, so the root counts as level 0.
        Assert.Equal(2, root.Children(0).Children(0)._Level)

        ' FindList returns the chain from the root down to the match, both ends included, in its
        ' Values.
        Dim path = New TreeView_Model_List().FindList({root}, "H", "4")
        Assert.Equal({"root", "A", "A-1"}, path.Values.Select(Function(c) c._Text).ToArray())
        path = New TreeView_Model_List().FindList({root}, "H", "5")
        Assert.Equal({"root", "A", "A-1", "A-1-a"}, path.Values.Select(Function(c) c._Text).ToArray())
        ' An unknown tree key gives Nothing rather than an empty chain.
        Assert.Null(New TreeView_Model_List().FindList({root}, "U", "4"))
    End Sub
End Class
