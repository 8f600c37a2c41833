Imports Microsoft.Win32
Imports Mono.Data.Sqlite

' g2's module state is shared by every test of the assembly.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Does what g2 does behind its licence check: a fresh database from the shipped schema (g2Database.sql) in a
''' temp folder, the registry's DataPath pointing at it, then ModuB.Application_Startup (connection string,
''' S000Opn, SQL_SET, WorkNo). The registry and the saved settings of the test run are folders of its own.
''' </summary>
Public Module G2Fixture

    ''' <summary>The temp folder of this test run: DataPath, the registry and the files the tests make.</summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "g2Tests_" & Guid.NewGuid().ToString("N"))

    ''' <summary>The database file of the open session.</summary>
    Public ReadOnly Database As String = Path.Combine(Folder, "g2Database.accdb")

    Sub New()
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Folder, "registry"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Folder, "settings"))
        ' A message box that no test answers would hang the run: after 30 s it is closed (the test then fails).
        Dim watchdog As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(30000)
                    For Each f As Form In OpenBoxes()
                        Console.WriteLine("g2.Tests: unanswered box closed: " & f.Text)
                        f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                    Next
                Loop
            End Sub) With {.IsBackground = True}
        watchdog.Start()
    End Sub

    ''' <summary>Creates the database afresh, sets the settings back to their defaults and opens it as the program's start does.</summary>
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
        Global.g2.My.Settings.Reset()
        Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaNor\g2", "DataPath", Folder)
        ' the folders Application_Initialize makes before the licence check
        Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2"))
        Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CalvaNor", "g2"))
        Assert.True(ModuB.Application_Startup())
        Assert.False(Global.g2.My.Settings.S000F_Next)
    End Sub

    ''' <summary>
    ''' Closes the database as N100End does. The main window's timers that a test armed (closing a document starts
    ''' the start menu on a later tick) are stopped, and forms a test left open are closed, so that neither runs into
    ''' the next test.
    ''' </summary>
    Public Sub Close()
        ' the main window, also when hidden (a hidden form is not in OpenForms); m_N100F is Nothing until it is made
        Dim main As N100F = Global.g2.My.MyProject.Forms.m_N100F
        If main IsNot Nothing Then
            For i As Short = 0 To 2
                main.Timer_Renamed(i).Enabled = False
                main.Timer_Renamed(i).Tag = ""
            Next
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f IsNot main AndAlso Not f.Modal Then f.Dispose()
        Next
        If Global.g2.My.Settings.ADODB_ConnectionClass IsNot Nothing Then S000Cls()
    End Sub

    ''' <summary>Rows that a query gives on the session's database file, or another (read straight from SQLite).</summary>
    Public Function Rows(ByVal sql As String, Optional ByVal file As String = Nothing) As DataTable
        Dim table As New DataTable
        Using cn As New SqliteConnection("Data Source=" & If(file, Database))
            cn.Open()
            Using da As New SqliteDataAdapter(sql, cn)
                da.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Runs action on the next open form whose title starts with caption (a MessageBox or a dialog), from another
    ''' thread, while the test's own call shows it modally. Start it before that call. The task gives the form's
    ''' title, or Nothing when no such form came in 20 s.
    ''' </summary>
    Public Function OnForm(ByVal caption As String, ByVal action As Action(Of Form)) As Threading.Tasks.Task(Of String)
        Return Threading.Tasks.Task.Run(
            Function() As String
                Dim limit As Date = Now.AddSeconds(20)
                Do While Now < limit
                    Threading.Thread.Sleep(100)
                    Dim f As Form = Nothing
                    Try
                        f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Not x.IsDisposed AndAlso x.Visible AndAlso CBool(ShownRaised.GetValue(x)) AndAlso x.Text.StartsWith(caption))
                    Catch ex As Exception ' the list changes under us
                    End Try
                    If f IsNot Nothing Then
                        Dim title As String = f.Text
                        f.Invoke(Sub() action(f))
                        Return title
                    End If
                Loop
                Return Nothing
            End Function)
    End Function

    ''' <summary>Closes the next form titled caption with result (OK for a MessageBox).</summary>
    Public Function Answer(ByVal caption As String, Optional ByVal result As DialogResult = DialogResult.OK) As Threading.Tasks.Task(Of String)
        Return OnForm(caption, Sub(f) f.DialogResult = result)
    End Function

    ''' <summary>
    ''' Raises Activated on the next form titled caption, as a window manager does when the form comes up (Xvfb has
    ''' none, and Q000F runs its job on Activated).
    ''' </summary>
    Public Function Activate(ByVal caption As String) As Threading.Tasks.Task(Of String)
        Return OnForm(caption, Sub(f) GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty}))
    End Function

    ''' <summary>
    ''' Answers the next file dialog titled caption with file, as a user who types it and presses Open/Save (Mono's
    ''' file dialog: the second plain ComboBox is the file name, the second Button is Open/Save).
    ''' </summary>
    Public Function ChooseFile(ByVal caption As String, ByVal file As String) As Threading.Tasks.Task(Of String)
        Return OnForm(caption,
            Sub(f)
                Dim all = Descendants(f)
                all.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ElementAt(1).Text = file
                all.OfType(Of Button)().ElementAt(1).PerformClick()
            End Sub)
    End Function

    ''' <summary>
    ''' Mono's mark that a form's Shown was raised: a form is Visible before its Load ends, and a Load that pumps
    ''' messages would run the test's action before the form has set itself up.
    ''' </summary>
    Private ReadOnly ShownRaised As Reflection.FieldInfo = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    Private ReadOnly Seen As New Dictionary(Of Form, Integer)

    ''' <summary>Message boxes seen open at two watchdog rounds in a row.</summary>
    Private Function OpenBoxes() As List(Of Form)
        Dim open As New List(Of Form)
        Try
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                    If Seen.ContainsKey(f) Then open.Add(f) Else Seen(f) = 1
                End If
            Next
        Catch ex As Exception
        End Try
        Return open
    End Function

    Private Function Descendants(ByVal c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In c.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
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
