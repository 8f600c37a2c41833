''' <summary>
''' Tests the gi.DAOAccess wrapper by building a throwaway .mdb in the temp folder and driving it
''' through numbered slots for workspace, database and recordset. NewDatabase builds a table T_品目
''' with a text code, a long price and a unique index named PrimaryKey. AddItem writes rows through
''' whichever recordset holds slot 0. Each test opens workspace 0 and database 0 first, works on
''' slot 0 or 1, then closes the workspace before its Finally block deletes the files.
''' </summary>
Public Class DAOAccessTests

    ''' <summary>A database made through DAOAccess: one table with a unique index on its code.</summary>
    Private Shared Function NewDatabase(ByVal access As gi.DAOAccess) As String
        ' A GUID file name keeps runs apart; each test deletes the file in its Finally block.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
        access.CreateWorkspace(0, "W0", "admin", "")
        access.CreateDatabase(0, 0, file, ";LANGID=0x0411;CP=932;COUNTRY=0")
        ' Fields are appended to the table def that is being built, and index fields to the index,
        ' so the order of calls below matters. The table def is appended last, once its fields and
        ' index are complete.
        access.CreateTableDef(0, "T_品目")
        access.CreateField("code", DAO.DataTypeEnum.dbText, 10)
        access.Append_Fields()
        access.CreateField("price", DAO.DataTypeEnum.dbLong)
        access.Append_Fields()
        ' Seek later selects this index by the name PrimaryKey; Unique means a repeated code would
        ' fail on Update.
        access.CreateIndex("PrimaryKey")
        access.Indexes_Unique = True
        access.CreateIndexField("code")
        access.Append_IndexFields()
        access.Append_Indexes()
        access.Append_TableDefs(0)
        Return file
    End Function

    Private Shared Sub AddItem(ByVal access As gi.DAOAccess, ByVal code As String, ByVal price As Integer)
        ' The new row is written only by Update_Recordset; AddNew alone leaves nothing in the
        ' table.
        access.AddNew_Recordset(0)
        access.Recordset_Field_SetValue(0, "code", code)
        access.Recordset_Field_SetValue(0, "price", price)
        access.Update_Recordset(0)
    End Sub

    <Fact>
    Public Sub RecordsAddedThroughARecordsetAreFoundBySeekAndFindFirst()
        Dim access As New gi.DAOAccess
        Dim file As String = NewDatabase(access)
        Try
            ' A table-type recordset is needed for Seek, which DAO supports only with an index
            ' set.
            access.OpenRecordset(0, 0, "T_品目", DAO.RecordsetTypeEnum.dbOpenTable)
            ' Rows go in out of key order, so finding B02 depends on the index and not on
            ' insertion order.
            AddItem(access, "B02", 250)
            AddItem(access, "A01", 100)
            access.Close_Recordset(0)

            access.OpenRecordset(0, 0, "T_品目", DAO.RecordsetTypeEnum.dbOpenTable)
            Assert.Equal(2, access.Recordset_RecordCount(0))
            access.Recordset_Index(0) = "PrimaryKey"
            access.Seek_Recordset(0, "=", "B02")
            Assert.False(access.Recordset_NoMatch(0))
            Assert.Equal(250L, CLng(access.Recordset_Field_GetValue(0, "price")))
            ' C03 was never added, so NoMatch must turn True after the earlier match.
            access.Seek_Recordset(0, "=", "C03")
            Assert.True(access.Recordset_NoMatch(0))

            ' Only A01 is below 200 (100 against 250), so FindFirst has exactly one row it can
            ' land on.
            access.FindFirst_Recordset(0, "[price] < 200")
            Assert.Equal("A01", access.Recordset_Field_GetValue(0, "code"))
            access.Edit_Recordset(0)
            access.Recordset_Field_SetValue(0, "price", 120)
            access.Update_Recordset(0)
            ' Closing and reopening makes the snapshot read 120 from the file, not from the open
            ' recordset.
            access.Close_Database(0)

            access.OpenDatabase(0, 0, file)
            access.OpenRecordset(0, 0, "SELECT price FROM T_品目 WHERE code = 'A01'", DAO.RecordsetTypeEnum.dbOpenSnapshot)
            Assert.Equal(120L, CLng(access.Recordset_Field_GetValue(0, "price")))
            Assert.Equal({"T_品目"}, access.Database_TableDefs(0).Select(Function(t) t.Name).ToArray())
            access.Close_Workspace(0)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ATableWithoutADescriptionIsCopied()
        Dim access As New gi.DAOAccess
        Dim file As String = NewDatabase(access)
        Dim copy As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
        Try
            access.CreateDatabase(1, 0, copy, ";LANGID=0x0411;CP=932;COUNTRY=0")
            ' The definition is copied from database slot 0 into the new database in slot 1.
            Assert.True(access.CreateTableDef_CopyFrom(1, "T_品目", 0, "T_品目"))
            ' Recordset slot 0 now points at database 1; a count of 1 shows the copy came over
            ' empty and can take rows.
            access.OpenRecordset(0, 1, "T_品目", DAO.RecordsetTypeEnum.dbOpenTable)
            AddItem(access, "A01", 100)
            Assert.Equal(1, access.Recordset_RecordCount(0))
            access.Close_Workspace(0)
        Finally
            IO.File.Delete(file)
            IO.File.Delete(copy)
        End Try
    End Sub

    <Fact>
    Public Sub ReopeningASlotClosesTheRecordsetItHeld()
        Dim access As New gi.DAOAccess
        Dim file As String = NewDatabase(access)
        Try
            access.OpenRecordset(0, 0, "T_品目", DAO.RecordsetTypeEnum.dbOpenTable)
            ' Opening slot 0 a second time should close the first recordset, so the database holds
            ' one, not two.
            access.OpenRecordset(0, 0, "T_品目", DAO.RecordsetTypeEnum.dbOpenTable)
            Assert.Equal(1, CInt(access.Database_Recordsets(0).Count))
            access.Close_Database(0)
            ' After the database closes, the slot no longer reports a recordset name.
            Assert.Null(access.Recordset_Name(0))
            access.Close_Workspace(0)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
