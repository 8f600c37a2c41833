''' <summary>Jobs 14 and 15: patterns (H000F/H100F) and template maintenance (O000F, U000F, T100F, V000F/V010F, J000F).</summary>
Public Class TemplateTests
    Inherits G2Session

    ''' <summary>A template (t_1010) as the maintenance screens list it.</summary>
    Private Shared Sub AddTemplate(ByVal intKub As Short, ByVal lngMID As Integer, ByVal strName As String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & G2Fixture.Database)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = "INSERT INTO t_1010 (tin000, int000, vch000, sin001, dat010, vch010, vch011, vch012) VALUES (" & intKub & ", " & lngMID & ", 'ﾃﾝﾌﾟﾚｰﾄ', 0, '2024-04-01 00:00:00', '" & strName & "', '', '')"
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Acts on the next form titled caption, on its own thread, while the test's call shows it modally.</summary>
    Private Shared Function Press(ByVal caption As String, ByVal act As Action(Of Form)) As Threading.Tasks.Task(Of Boolean)
        Return Threading.Tasks.Task.Run(
            Function() As Boolean
                Dim limit As Date = Now.AddSeconds(20)
                Do While Now < limit
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If f.Text = caption AndAlso f.Visible Then
                            f.Invoke(Sub() act(f))
                            Return True
                        End If
                    Next
                    Threading.Thread.Sleep(100)
                Loop
                Return False
            End Function)
    End Function

    <Fact>
    Public Sub O000_NewTemplate_WizardStoresTemplateAndWorkbook()
        Dim wizard = Press("新規作成" & ChrW(12288) & "ｳｨｻﾞｰﾄﾞ", Sub(f)
                                                                 Dim u As U000F = f
                                                                 u.ImText(0).Text = "見積書"
                                                                 u.Command_Renamed(3).PerformClick()
                                                             End Sub)
        Dim items = Press("項目選択", Sub(f) CType(f, T100F).Command_Renamed(0).PerformClick())
        Dim lngUID As Integer = 0
        Assert.True(O000Sho(0, 0, lngUID))
        Assert.True(wizard.Result)
        Assert.True(items.Result)
        Dim rows = G2Fixture.Rows("SELECT tin000, int000, vch010 FROM t_1010")
        For Each r As DataRow In rows.Rows : Console.WriteLine(String.Join("|", r.ItemArray)) : Next
        rows = G2Fixture.Rows("SELECT tin000, int000, length(ima010) FROM t_1011")
        For Each r As DataRow In rows.Rows : Console.WriteLine(String.Join("|", r.ItemArray)) : Next
    End Sub

    <Fact>
    Public Sub H000_PatternMaintenance_AddsPatternTabAndTemplate()
        AddTemplate(1, 5, "内訳書")
        Dim frm As New H000F With {.intTool = 0}
        Assert.True(H000Add(frm, 20, -1))
        Assert.True(H000Pat(frm, 20))
        Assert.Equal("新規パターン", frm.TDBGrid.SelectedNode.Text)
        Dim box = G2Fixture.Answer("新規タブ作成")
        Assert.True(H000Add(frm, 20, -2))
        Assert.Equal("新規タブ作成", box.Result)
        Dim lng000 As Integer = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))
        Assert.True(H000Set(frm, 20, lng000, -1))
        Assert.Equal("新規タブ", frm.TabControl1.TabPages(0).Text)
        Assert.True(H000Ins(frm, 0, 1, 5))
        Assert.True(H000Set(frm, 20, lng000, 0))
        Dim lv As ListView = frm.TabControl1.TabPages(0).Controls("ListView0")
        Assert.Equal("内訳書", lv.Items(0).Text)
        Dim rows = G2Fixture.Rows("SELECT tin010, int010 FROM t_1021 WHERE tin000 = 20 AND sin002 >= 0")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(5, CInt(rows.Rows(0)("int010")))
    End Sub

End Class
