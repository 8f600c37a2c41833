Imports Microsoft.Win32
Imports Mono.Data.Sqlite

' g2's module state is shared by every test of the assembly.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Does what g2 does behind its licence check: a fresh database from the shipped schema (g2Database.sql) in a
''' temp folder, the registry's DataPath pointing at it, then ModuB.Application_Startup (connection string,
''' S000Opn, SQL_SET, WorkNo). The registry of the test run is a folder of its own (MONO_REGISTRY_PATH).
''' </summary>
Public Module G2Fixture

    ''' <summary>The temp folder of this test run: DataPath, the registry and the files the tests make.</summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "g2Tests_" & Guid.NewGuid().ToString("N"))

    ''' <summary>The database file of the open session.</summary>
    Public ReadOnly Database As String = Path.Combine(Folder, "g2Database.accdb")

    Sub New()
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Folder, "registry"))
    End Sub

    ''' <summary>Creates the database afresh and opens it as the program's start does.</summary>
    Public Sub Open()
        Close()
        File.Delete(Database)
        Using cn As New SqliteConnection("Data Source=" & Database)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "g2Database.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaNor\g2", "DataPath", Folder)
        ' the folders Application_Initialize makes before the licence check
        Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2"))
        Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CalvaNor", "g2"))
        Assert.True(ModuB.Application_Startup())
        Assert.False(Global.g2.My.Settings.S000F_Next)
    End Sub

    ''' <summary>Closes the database as N100End does.</summary>
    Public Sub Close()
        If Global.g2.My.Settings.ADODB_ConnectionClass IsNot Nothing Then S000Cls()
    End Sub

    ''' <summary>Rows that a query gives on the session's database file (read straight from SQLite).</summary>
    Public Function Rows(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using cn As New SqliteConnection("Data Source=" & Database)
            cn.Open()
            Using da As New SqliteDataAdapter(sql, cn)
                da.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Answers the next open form titled caption (a MessageBox or a dialog) with result, from another thread, while
    ''' the test's own call shows it modally. The task gives the title, or Nothing when no such box came in 20 s.
    ''' </summary>
    Public Function Answer(ByVal caption As String, Optional ByVal result As DialogResult = DialogResult.OK) As Threading.Tasks.Task(Of String)
        Return Threading.Tasks.Task.Run(
            Function() As String
                Dim limit As Date = Now.AddSeconds(20)
                Do While Now < limit
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If f.Text = caption AndAlso f.Visible Then
                            f.Invoke(Sub() f.DialogResult = result)
                            Return caption
                        End If
                    Next
                    Threading.Thread.Sleep(100)
                Loop
                Return Nothing
            End Function)
    End Function

End Module

''' <summary>Base of a test class whose tests run on a fresh database: opened before each test, closed after.</summary>
Public MustInherit Class G2Session
    Implements IDisposable

    Protected Sub New()
        G2Fixture.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        G2Fixture.Close()
    End Sub

End Class
