''' <summary>Jobs 5 to 11: the editors E100F to E500F and F100F with the E900F palette, on a document made here.</summary>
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

    ''' <summary>A template workbook (one sheet, A1 holding its title) as the program keeps it in t_0011.ima010.</summary>
    Friend Shared Function Workbook(ByVal strSheet As String) As Byte()
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
        book.CreateSheet(strSheet).CreateRow(0).CreateCell(0).SetCellValue(strSheet)
        Using ms As New MemoryStream
            book.Write(ms)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The document window (tool 1, document 1) that opens the editors. Creating it shows N100F, whose timer would
    ''' start the start menu (mainNext) in the next modal loop: the tests stop it.
    ''' </summary>
    Friend Shared Function Document() As E000F
        Dim doc As New E000F With {.intTool = 1, .lngUID = 1, .intMode = 1}
        Global.g2.My.Forms.N100F.Timer_Renamed(0).Enabled = False
        Return doc
    End Function

    ''' <summary>
    ''' Document 1 of tool 1 in E000F's work area (tin000 11): one tab holding template 5 (strName, kind sin001) with
    ''' its workbook; E000Tab and E000Set list it, and it is selected as the user does before opening an editor.
    ''' </summary>
    Friend Shared Function DocumentWith(ByVal strName As String, ByVal intKind As Short) As E000F
        Exec(Workbook(strName),
             "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin020, tin010, int010, int011, vch010, vch021) VALUES (11, 1, 0, 0, 0, -1, 0, 0, 0, 0, 0, 0, '書類', '書類')",
             "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, sin003, sin010, sin011, sin020, tin010, int010, int011, vch000, vch010, vch011, vch021, dat010) VALUES (11, 1, 5, 0, " & intKind & ", 0, 0, 0, 0, 1, 0, 0, 0, '', '" & strName & "', '', '書類', '2024-04-01 00:00:00')",
             "INSERT INTO t_0011 (tin000, int000, int001, sin010, ima010) VALUES (11, 1, 5, 0, @ima)")
        Dim doc = Document()
        Assert.True(E000Tab(doc, 10))
        E000Set(doc, 10)
        Dim lv As ListView = CType(doc.TabControl1.TabPages(0).Controls("SplitContainer0"), SplitContainer).Panel2.Controls("ListView0")
        Console.WriteLine("DBG " & doc.TabControl1.TabPages.Count & " " & String.Join(",", lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Name & "/" & i.Text)))
        lv.Items("T5").Selected = True
        Return doc
    End Function

    ''' <summary>An item of kub 1, record 1 kept in t_0036.vch010 (field 6010), laid out as an imtext on the settings page.</summary>
    Private Shared Sub AddTextItem(ByVal strValue As String)
        Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, int001, int002, sin000, vch010, vch020) VALUES (1, 36, 1, 6010, 0, '工事名', 'imtext')",
             "INSERT INTO t_0012 (tin000, int000, int001, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES (1, 0, 1, 1, 1, 36, 1, 6010, 1, 0, 0, 0, '工事名', 'MS UI Gothic', 9, 10, 10, 200, 20)",
             "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (11, 1, 1, 1, '" & strValue & "')")
    End Sub

    <Fact>
    Public Sub E100_BasicSettings_SavesEditedItem()
        Dbg.Watch() : AddTextItem("旧工事")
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

    <Fact>
    Public Sub E200_Card_ShowsTemplateSheet()
        Dbg.Watch()
        Dim doc = DocumentWith("見積書", 0)
        Dim frm As New E200F
        Assert.True(E200Sho(frm, doc, 1, 0))
        Assert.Equal("見積書", frm.TabControl2.TabPages(0).Text)
    End Sub

End Class
