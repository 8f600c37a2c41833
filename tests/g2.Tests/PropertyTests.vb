''' <summary>The item property screens behind R000F (R001F to R107F), R010F's bulk setting and V010F.</summary>
Public Class PropertyTests
    Inherits G2Session

    ''' <summary>
    ''' The template being edited (O000F, tin000 30): one item of each kind given, on page 1, field lngFie, with property
    ''' rows 0 to 140 (all 0), listed as O000Set lists them.
    ''' </summary>
    Private Shared Function Template(ByVal lngFie As Integer, ByVal ParamArray kinds As Short()) As O000F
        ' O000F's constructor shows the main window, whose Shown reports the unpassed licence type.
        Dim first = If(Global.g2.My.MyProject.Forms.N100F.IsHandleCreated, Nothing, G2Fixture.Answer("確認"))
        Dim frm As New O000F With {.intTool = 0, .lngUID = 1}
        If first IsNot Nothing Then first.Wait()
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & G2Fixture.Database)
            cn.Open()
            For i As Integer = 1 To kinds.Length
                Using cmd = cn.CreateCommand()
                    cmd.CommandText = "INSERT INTO t_1012 (tin000, int000, sin000, int001, int002, int005, tin010, tin020, sin010, sin011, sin020, sin021, sin023, int010, int011, int012, int013, int020, int021, int022, int023, vch010, vch022) " &
                        "VALUES (30, 1, @kind, @item, 0, 0, 0, 1, 1, 0, 0, 0, 11, 1, 1, @fie, 1, 10, 10, 100, 20, '項目', 'MS Gothic');" &
                        "WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 140) INSERT INTO t_1013 (tin000, int000, int001, int002, int003, int010) SELECT 30, 1, @item, i, 0, 0 FROM n"
                    cmd.Parameters.AddWithValue("@kind", kinds(i - 1))
                    cmd.Parameters.AddWithValue("@item", i)
                    cmd.Parameters.AddWithValue("@fie", lngFie)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        O000Set(frm, 30)
        Return frm
    End Function

    ''' <summary>R000F on the first item of a template of one item, as R000Sho reads it.</summary>
    Private Shared Function Properties(ByVal intKind As Short, ByVal lngFie As Integer) As R000F
        Dim frm = Template(lngFie, intKind)
        frm.ListView(0).Items(0).Selected = True
        Dim r000 As New R000F With {.frm = frm}
        r000.PropertyArray_ReDim(0)
        Assert.True(R000Get(r000))
        Return r000
    End Function

    ''' <summary>
    ''' Opens a property screen through its Sho (as R000F's buttons do), makes the user's picks there (control array,
    ''' index, value), presses OK, then saves R000F (R000Put) when it was opened from one.
    ''' </summary>
    Private Shared Sub Ok(ByVal r000 As R000F, ByVal show As Action, ByVal ParamArray picks As (String, Short, Integer)())
        Dim dialog = G2Fixture.OnForm("ﾌﾟﾛﾊﾟﾃｨ",
            Sub(f)
                Try
                    For Each p In picks
                        Choose(CallByName(f, p.Item1, CallType.Get)(p.Item2), p.Item3)
                    Next
                Finally
                    CObj(f).Command_Renamed(0).PerformClick()
                End Try
            End Sub)
        show()
        Assert.NotNull(dialog.Result)
        If r000 IsNot Nothing Then Assert.True(R000Put(r000))
    End Sub

    ''' <summary>A user's choice in a list box or a tick in a check box (the screens count only changes made in focus).</summary>
    Private Shared Sub Choose(ByVal c As Control, ByVal value As Integer)
        c.FindForm().ActiveControl = c
        If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = value Else CType(c, CheckBox).Checked = (value <> 0)
    End Sub

    ''' <summary>The stored values (t_1013 int010) of properties of an item.</summary>
    Private Shared Function Stored(ByVal item As Integer, ByVal ParamArray indexes As Integer()) As Integer()
        Return indexes.Select(Function(i) CInt(G2Fixture.Rows("SELECT int010 FROM t_1013 WHERE tin000 = 30 AND int000 = 1 AND int001 = " & item & " AND int002 = " & i).Rows(0)(0))).ToArray()
    End Function

    <Fact>
    Public Sub R001_Select_StoresDirectionAndFigure()
        Dim r000 = Properties(1, 1)
        Ok(r000, Sub() R001Sho(New R001F, r000), ("Combo", 7, 1), ("Combo", 10, 4))
        Assert.Equal({1, 4}, Stored(1, 7, 10))
    End Sub

    <Fact>
    Public Sub R002_Null_StoresFigureKind()
        Dim r000 = Properties(1, 1)
        Ok(r000, Sub() R002Sho(New R002F, r000), ("Check", 9, 1), ("Combo", 10, 6))
        Assert.Equal({-1, 6}, Stored(1, 9, 10))
    End Sub

    <Fact>
    Public Sub R003_Figure_StoresPaletteUse()
        Dim r000 = Properties(1, 5001)
        Ok(r000, Sub() R003Sho(New R003F, r000), ("Check", 30, 1), ("Combo", 33, 1))
        Assert.Equal({-1, 1}, Stored(1, 30, 33))
    End Sub

    <Fact>
    Public Sub R050_Hierarchy_StoresLayout()
        Dim r000 = Properties(2, 1)
        Ok(r000, Sub() R050Sho(New R050F, r000), ("Combo", 0, 2))
        Assert.Equal({2}, Stored(1, 20))
    End Sub

    <Fact>
    Public Sub R100_Schedule_StoresOutputItemAndBasis()
        Dim r000 = Properties(100, -1)
        Ok(r000, Sub() R100Sho(New R100F, r000), ("Combo", 8, 2), ("Combo", 101, 2))
        Assert.Equal({2, 2}, Stored(1, 8, 101))
    End Sub

    <Fact>
    Public Sub R101_Dates_StoresDateFormatAndKind()
        Dim r000 = Properties(101, -1)
        Ok(r000, Sub() R101Sho(New R101F, r000), ("Combo", 12, 2), ("Combo", 13, 2))
        Assert.Equal({2, 2}, Stored(1, 12, 13))
    End Sub

    <Fact>
    Public Sub R102_BarChart_StoresOutputItemAndArrowSize()
        Dim r000 = Properties(102, -1)
        Ok(r000, Sub() R102Sho(New R102F, r000), ("Combo", 8, 3), ("Combo", 21, 8))
        Assert.Equal({3, 8}, Stored(1, 8, 21))
    End Sub

    <Fact>
    Public Sub R103_Monthly_StoresTargetAndTotal()
        Dim r000 = Properties(103, -1)
        Ok(r000, Sub() R103Sho(New R103F, r000), ("Combo", 102, 1), ("Combo", 103, 2))
        Assert.Equal({1, 2}, Stored(1, 102, 103))
    End Sub

    <Fact>
    Public Sub R104_Network_StoresOutputItemAndFlag()
        Dim r000 = Properties(104, -1)
        Ok(r000, Sub() R104Sho(New R104F, r000), ("Combo", 8, 2), ("Check", 60, 1))
        Assert.Equal({2, -1}, Stored(1, 8, 60))
    End Sub

    <Fact>
    Public Sub R105_TotalGraph_StoresNumberPlaceAndArrowSize()
        Dim r000 = Properties(105, -1)
        Ok(r000, Sub() R105Sho(New R105F, r000), ("Combo", 13, 3), ("Combo", 20, 8))
        Assert.Equal({3, 8}, Stored(1, 13, 20))
    End Sub

    <Fact>
    Public Sub R107_DateLine_StoresLineStyle()
        Dim r000 = Properties(102, -2)
        Ok(r000, Sub() R107Sho(New R107F, r000), ("Combo", 15, 4), ("Combo", 16, 7))
        Assert.Equal({4, 7}, Stored(1, 15, 16))
    End Sub

    <Fact>
    Public Sub R010_Bulk_SetsPropertyOfEveryItemAlike()
        Dim frm = Template(-1, 103, 103)
        Ok(Nothing, Sub() R010Sho(New R010F, frm), ("Combo", 7, 1))
        Assert.Equal({1, 1}, {Stored(1, 7)(0), Stored(2, 7)(0)})
    End Sub

    ''' <summary>R010F on two hierarchy tables (kind 2): the range form (combo 10) and the first record (input 12) go to both.</summary>
    <Fact>
    Public Sub R010_Bulk_SetsHierarchyRangeOfEveryTable()
        Dim frm = Template(-1, 2, 2)
        Dim dialog = G2Fixture.OnForm("ﾌﾟﾛﾊﾟﾃｨ",
            Sub(f)
                Dim r010 = CType(f, R010F)
                Choose(r010.Combo(10), 1)
                r010._ImNumber_12.Value = 3
                r010.Command_Renamed(0).PerformClick()
            End Sub)
        R010Sho(New R010F, frm)
        Assert.NotNull(dialog.Result)
        Assert.Equal({1, 3, 1, 3}, Stored(1, 20, 22).Concat(Stored(2, 20, 22)))
    End Sub

    ''' <summary>R010F on a scale (kind 102) set as a list (field -1) or from another page (-2): the first month (input 32) goes to property 9 or 11, where the 月 page reads it.</summary>
    <Theory>
    <InlineData(-1, 4, 0)>
    <InlineData(-2, 0, 4)>
    Public Sub R010_Bulk_SetsTheFirstMonthOfAScale(ByVal lngFie As Integer, ByVal int9 As Integer, ByVal int11 As Integer)
        Dim frm = Template(lngFie, 102)
        Dim dialog = G2Fixture.OnForm("ﾌﾟﾛﾊﾟﾃｨ",
            Sub(f)
                CType(f, R010F)._ImNumber_32.Value = 4
                CType(f, R010F).Command_Renamed(0).PerformClick()
            End Sub)
        R010Sho(New R010F, frm)
        Assert.NotNull(dialog.Result)
        Assert.Equal({int9, int11}, Stored(1, 9, 11))
    End Sub

    ''' <summary>V010F from E000F's menu (表示 > ﾌﾟﾛﾊﾟﾃｨ) on a group of the document's list: shows it, stores title and kind.</summary>
    <Fact>
    Public Sub V010_GroupProperties_ShowsAndStoresTheGroup()
        EditorTests.Exec(Nothing,
            "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, sin021, tin010, int010, int011, vch010, vch021) VALUES (11, 1, 0, 0, 0, -1, -1, 0, 0, 1, 0, 0, 0, '書類', '書類')",
            "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, sin021, tin010, int010, int011, vch010, vch011, vch012, vch021, dat010) VALUES (11, 1, 7, 0, 0, 0, -1, 0, 0, 0, 0, 0, 0, '第1回', '', '', '', '2024-04-01 00:00:00')")
        Dim doc = EditorTests.Document()
        Assert.True(E000Tab(doc, 10))
        E000Set(doc, 10)
        Dim groups As ListView = CType(doc.TabControl1.TabPages(0).Controls("SplitContainer0"), SplitContainer).Panel1.Controls("GistView0")
        groups.Handle.ToInt64() ' the shown list has its window: Mono counts SelectedItems only then
        groups.Items("T7").Selected = True
        Dim shown As String = Nothing
        Dim dialog = G2Fixture.OnForm("グループ",
            Sub(f)
                Dim v010 = CType(f, V010F)
                shown = v010.imText(0).Text
                v010.imText(0).Text = "第2回"
                v010.RadioButton2.Checked = True
                v010.Command_Renamed(0).PerformClick()
            End Sub)
        E000Mnu(doc, 2, 3, 0, 0, 0)
        Assert.Equal("グループ プロパティ", dialog.Result)
        Assert.Equal("第1回", shown)
        Dim row = G2Fixture.Rows("SELECT vch010, sin021 FROM t_0010 WHERE tin000 = 11 AND int001 = 7").Rows(0)
        Assert.Equal("第2回", row("vch010"))
        Assert.Equal(1, CInt(row("sin021")))
    End Sub

    ''' <summary>
    ''' J000F (no caller in the program) on template 5 of document 1: it lists the document's item, R000F there stores its
    ''' direction in the working copy (t_0013, tin000 31), and OK writes it back to the document (tin000 11).
    ''' </summary>
    <Fact>
    Public Sub J000_DocumentTemplate_StoresItemPropertyInTheDocument()
        EditorTests.Exec(Nothing,
            "INSERT INTO t_0012 (tin000, int000, sin000, int001, int002, int005, tin010, tin020, sin010, sin011, sin020, sin021, sin023, int010, int011, int012, int013, int020, int021, int022, int023, vch010, vch022) VALUES (11, 1, 1, 5, 1, 0, 0, 1, 1, 0, 0, 0, 11, 1, 1, 1, 1, 10, 10, 100, 20, '項目', 'MS Gothic')",
            "WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 45) INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) SELECT 11, 1, 5, 1, i, 0 FROM n")
        Dim doc = EditorTests.DocumentWith("見積書", 0)
        Dim items As Integer = -1
        Dim shown = G2Fixture.OnForm("見積書",
            Sub(f)
                Dim j000 = CType(f, J000F)
                j000.intChange = -1
                Try
                    items = j000.ListView(0).Items.Count
                    j000.ListView(0).Items(0).Selected = True
                    Dim r000 As New R000F With {.frm = j000}
                    r000.PropertyArray_ReDim(0)
                    Assert.True(R000Get(r000))
                    r000.PropertyArray(1).lngDat = 1 ' 右向き, as R000F's Combo(1) sets it
                    Assert.True(R000Put(r000))
                Finally
                    j000.Command_Renamed(0).PerformClick()
                End Try
            End Sub)
        Dim master = G2Fixture.Answer("確認", DialogResult.No) ' not into the maintenance templates
        J000Sho(New J000F, doc, 0, 1, 5)
        Assert.Equal("見積書", shown.Result)
        Assert.NotNull(master.Result)
        Assert.Equal(1, items)
        Assert.Equal(1, CInt(G2Fixture.Rows("SELECT int010 FROM t_0013 WHERE tin000 = 11 AND int001 = 5 AND int002 = 1 AND int003 = 1").Rows(0)(0)))
    End Sub

End Class
