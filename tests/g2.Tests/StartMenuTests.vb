''' <summary>The start menu B000F: 新規 goes on to File>New, the 開く保存 screen T000F (書類を開く).</summary>
Public Class StartMenuTests
    Inherits G2Session

    <Fact>
    Public Sub StartMenu_New_OpensTheOpenSaveScreen()
        Global.g2.My.MyProject.Forms.N100F.intMode = 2
        Dim menu = G2Fixture.OnForm("ｽﾀｰﾄﾒﾆｭｰ", Sub(f) CType(f, B000F).Command_Renamed(1).PerformClick())
        Dim openSave = G2Fixture.Answer("書類を開く", DialogResult.Cancel)
        ModuB.mainNext(False)
        Assert.NotNull(menu.Result)
        Assert.NotNull(openSave.Result)
        Assert.Equal(1, CInt(Global.g2.My.Settings.N100F_Menu1))
    End Sub

    ''' <summary>
    ''' Choosing the tool finds two documents that this machine left open (t_0020 locked by it): the first has a title
    ''' (t_0036, the registry's list item 1), the second none. Each prompt names its own document.
    ''' </summary>
    <Fact>
    Public Sub ToolChoice_DocumentsLeftOpen_EachPromptShowsItsOwnTitle()
        EditorTests.Exec(Nothing,
            "INSERT INTO t_0020 (tin000, int000, sin000, sin001, tin010, vchlock) VALUES (10, 1, 0, 0, 0, '" & Environment.MachineName & "')",
            "INSERT INTO t_0020 (tin000, int000, sin000, sin001, tin010, vchlock) VALUES (10, 2, 0, 0, 0, '" & Environment.MachineName & "')",
            "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (20, 1, 0, 1, '工事A')")
        Dim key As String = "Software\CalvaNor\g2" & GlobB.System_Id & "\list"
        Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\" & key, "vch010", "1")
        Try
            Dim texts As New List(Of String)
            Dim boxes = Threading.Tasks.Task.Run(
                Sub()
                    For i As Integer = 1 To 2
                        G2Fixture.OnForm("確認",
                            Sub(f)
                                texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                f.DialogResult = DialogResult.No
                            End Sub).Wait()
                        Threading.Thread.Sleep(500)
                    Next
                End Sub)
            Dim main = Global.g2.My.MyProject.Forms.N100F
            N100B.N100Tool(main, 0S, 0S)
            boxes.Wait()
            Assert.Equal(2, texts.Count)
            Assert.Contains("工事A", texts(0))
            Assert.DoesNotContain("工事A", texts(1))
        Finally
            Microsoft.Win32.Registry.LocalMachine.OpenSubKey(key, True).DeleteValue("vch010", False)
        End Try
    End Sub

End Class
