' Starts a main executable with administrator rights, mainly by registering it as a per-user
' scheduled task that runs at highest privilege through schtasks.exe and then running that task on
' demand. It can also rebuild a separate recurring maintenance task from registry settings.
' Startup parses arguments and INI settings, builds the task name, and then does one of three
' things: runs the executable directly, creates, queries or runs the per-user task, or rebuilds
' the maintenance task. It then always ends the process. Whenever a task must be created or
' deleted without a full token, the app relaunches itself via runas with its mode and an
' incremented launch count, so state passes between instances only through the command line. The
' helpers read the table printed by schtasks /query by measuring its columns in Shift_JIS bytes.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Windows

''' <summary>
''' App.xaml の相互作用ロジック
''' </summary>
Partial Public Class Application
    Inherits System.Windows.Application

    ''' <summary>
    ''' Values follow the Win32 token information class numbering, starting at 1 and counting up, so
    ''' TokenElevationType comes out as 18; only that member is passed to GetTokenInformation here.
    ''' </summary>
    Public Enum TOKEN_INFORMATION_CLASS
        TokenUser = 1
        TokenGroups
        TokenPrivileges
        TokenOwner
        TokenPrimaryGroup
        TokenDefaultDacl
        TokenSource
        TokenType
        TokenImpersonationLevel
        TokenStatistics
        TokenRestrictedSids
        TokenSessionId
        TokenGroupsAndPrivileges
        TokenSessionReference
        TokenSandBoxInert
        TokenAuditPolicy
        TokenOrigin
        TokenElevationType
        TokenLinkedToken
        TokenElevation
        TokenHasRestrictions
        TokenAccessInformation
        TokenVirtualizationAllowed
        TokenVirtualizationEnabled
        TokenIntegrityLevel
        TokenUIAccess
        TokenMandatoryPolicy
        TokenLogonSid
        MaxTokenInfoClass
    End Enum

    ''' <summary>
    ''' Default means the token is not split, Full an elevated token and Limited a filtered one;
    ''' callers treat Default and Full as allowed to change scheduled tasks and relaunch via runas
    ''' on any other value.
    ''' </summary>
    Public Enum TOKEN_ELEVATION_TYPE
        TokenElevationTypeDefault = 1
        TokenElevationTypeFull
        TokenElevationTypeLimited
    End Enum

    ''' <summary>
    ''' Set only by the /test argument; when True, most steps show a message box with the value they
    ''' are about to use.
    ''' </summary>
    Private _blnDebug As Boolean = False

    ''' <summary>
    ''' Launch count carried between self-relaunches through an argument of the form 起動回数=n; each
    ''' relaunch passes this value plus one, and at 3 or more Startup stops going through the task
    ''' scheduler.
    ''' </summary>
    Private _起動回数 As Integer = 1

    ''' <summary>
    ''' Writes at most nSize characters including the terminator into the builder; callers pass 63
    ''' and an empty default, so a missing key yields an empty string and longer values are cut.
    ''' </summary>
    Private Declare Unicode Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringW" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Fills a caller-allocated buffer; GetTokenElevationType passes a 4-byte buffer because the
    ''' elevation type is a 32-bit value.
    ''' </summary>
    Public Declare Function GetTokenInformation Lib "advapi32.dll" (
    ByVal TokenHandle As IntPtr,
    ByVal TokenInformationClass As TOKEN_INFORMATION_CLASS,
    ByVal TokenInformation As IntPtr,
    ByVal TokenInformationLength As UInt32,
    ByRef ReturnLength As UInt32) As Boolean

    Private Sub Application_LoadCompleted(sender As Object, e As System.Windows.Navigation.NavigationEventArgs) Handles Me.LoadCompleted

    End Sub

    ''' <summary>
    ''' Does all the work and never returns normally: it chooses between direct launch,
    ''' scheduled-task launch and maintenance-task setup, and every path finishes with End or a
    ''' helper that calls End.
    ''' </summary>
    Public Sub Application_Startup(sender As Object, e As System.Windows.StartupEventArgs) Handles Me.Startup

        '実行ファイル
        Dim strExeFile As String = "ct.exe"
        '共通ディレクトリ
        Dim strAppName As String = ""
        ' "1" from the INI's スタート key, or forced on pre-Vista systems, means ct.exe is started
        ' directly instead of through a task.
        Dim strStart As String = ""
        Dim strSchCommandMode As String = ""
        ' Stays empty here, so relaunch arguments carry an empty product token.
        Dim strDomainName As String = ""
        ' Suffix from the INI's レジストリ key; it is appended to the task name and to the registry key
        ' that holds the maintenance settings.
        Dim strRegName As String = ""
        Dim blnMainteScheduleDelete As Boolean = False

        Try

            ' The first element is the executable path, so intArgCount is 1 when no arguments were
            ' given.
            Dim strArgs() As String = Environment.GetCommandLineArgs
            Dim intArgCount As Integer = 0
            For Each arg As String In strArgs
                intArgCount += 1
                Select Case arg
                    ' delete_create_run forces the task to be rebuilt before running; /delete
                    ' removes the task after a successful query or create instead of running it.
                    Case "delete_create_run", "/delete"
                        '削除してから、作成して、起動する。
                        strSchCommandMode = arg

                    ' Recognised only so that it counts as an argument, which keeps Startup off
                    ' the direct-launch path.
                    Case "/task"

                    ' Both spellings select the maintenance mode, which rebuilds the ctd task from
                    ' registry settings and then ends.
                    Case "/setmainteschedule", "/スケジュールからの起動"
                        strSchCommandMode = "メンテナンススケジュール設定"

                    Case "/deletemainteschedule"
                        strSchCommandMode = "メンテナンススケジュール設定"
                        blnMainteScheduleDelete = True

                    ' The helper ends the process, so later arguments and the rest of Startup are
                    ' not reached.
                    Case "/KDSL"
                        指定プログラムを管理者権限で実行して終了("KDSL_ONLINE\KDSL_ONLINE.exe")

                    Case "/test"
                        _blnDebug = True

                End Select
                Dim int起動回数 As Integer
                ' Picks up the count passed by a previous instance, e.g. 起動回数=2 sets _起動回数 to 2.
                If arg.StartsWith("起動回数=") AndAlso Integer.TryParse(CInt(arg.Replace("起動回数=", "")), int起動回数) = True Then
                    _起動回数 = int起動回数
                End If
            Next

            '引数なし、または起動回数が3回以上の場合は、直接管理者権限で起動する
            If strSchCommandMode <> "メンテナンススケジュール設定" AndAlso (intArgCount = 1 Or _起動回数 >= 3) Then
                指定プログラムを管理者権限で実行して終了(strExeFile)
            End If

            ' Base of the task name, extended by the INI suffix and, outside maintenance mode, by
            ' "_" plus the Windows user name: suffix A and user taro give ctStartA_taro, while
            ' maintenance mode gives ctdStartA.
            Dim strStartID As String = "ctStart"

            ' strAppName is empty, so this resolves to ct.exe in the application base directory.
            Dim strFullAppPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & strAppName, strExeFile)

            Dim strCtdFullAppPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strAppName, "ctd.exe")

            ' Takes the base directory without its trailing backslash, then its parent, plus
            ' dload: a base of C:\App\bin\ gives C:\App\dload\ once the backslash is added below.
            Dim strDload As String = IO.Path.Combine(IO.Path.GetDirectoryName(AppDomain.CurrentDomain.BaseDirectory.TrimEnd({"\"c})), "dload")
            If strDload.EndsWith("\") = False Then
                strDload += "\"
            End If

            ' ctsys.ini is checked first; ct.ini is read only when ctsys.ini does not exist.
            Dim strCtsysIni As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ctsys.ini")

            Dim strCtIni As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ct.ini")

            Dim sb As New Text.StringBuilder

            Dim intRet As Boolean

            ' Maintenance mode swaps the prefix before the INI suffix is appended, so the two task
            ' families never share a name.
            If strSchCommandMode = "メンテナンススケジュール設定" Then
                strStartID = "ctdStart"
            End If
            If IO.File.Exists(strCtsysIni) Then
                ' Both keys come from section 設定; the same builder is reused and cleared between
                ' the two reads.
                intRet = GetPrivateProfileString("設定", "スタート", "", sb, 63, strCtsysIni)
                strStart = sb.ToString
                sb.Clear()
                intRet = GetPrivateProfileString("設定", "レジストリ", "", sb, 63, strCtsysIni)
                strRegName = sb.ToString

                If _blnDebug Then
                    MessageBox.Show("ctsys.ini strRegName " & strRegName)
                End If
                ' sb still holds the レジストリ value here, so the task name receives the same suffix
                ' as strRegName.
                strStartID += sb.ToString

            ElseIf IO.File.Exists(strCtIni) Then
                intRet = GetPrivateProfileString("設定", "スタート", "", sb, 63, strCtIni)
                strStart = sb.ToString
                sb.Clear()
                intRet = GetPrivateProfileString("設定", "レジストリ", "", sb, 63, strCtIni)
                strRegName = sb.ToString
                If _blnDebug Then
                    MessageBox.Show("ct.ini strRegName " & strRegName)
                End If
                strStartID += sb.ToString

            End If
            ' The per-user suffix keeps each Windows user's launch task separate; the maintenance
            ' task name has no user part.
            If strSchCommandMode <> "メンテナンススケジュール設定" Then
                strStartID += "_" & Environment.UserName
            End If

            If _blnDebug Then
                MessageBox.Show("strTaskName " & strStartID)
            End If
            Dim Schスケジュール設定 As String
            ' Maintenance path: build the schedule, remove any existing task, create a new one if
            ' there is a schedule, then end.
            If strSchCommandMode = "メンテナンススケジュール設定" Then


                ' With /deletemainteschedule the empty schedule means the existing task is only
                ' removed and none is created.
                If blnMainteScheduleDelete = True Then
                    Schスケジュール設定 = ""
                Else
                    ' An empty result also comes back when maintenance is disabled in the registry
                    ' or any read fails, which likewise leaves no task.
                    Schスケジュール設定 = GetSchTaskInfo("CT", strRegName)
                End If

                ' Deleting requires a full token; with a limited token the app relaunches itself
                ' elevated in the same maintenance mode and ends here, so the delete runs in the
                ' elevated instance.
                If schtasks_exe実行("/query", strDomainName, strStartID, "") = True Then
                    Dim tetMainte As TOKEN_ELEVATION_TYPE = GetTokenElevationType()
                    If tetMainte <> TOKEN_ELEVATION_TYPE.TokenElevationTypeFull And tetMainte <> TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault Then
                        自分自身を管理者として実行して終了(If(blnMainteScheduleDelete, "/deletemainteschedule", "/setmainteschedule"), strDomainName)
                    End If
                    schtasks_exe実行("/delete", strDomainName, strStartID, "")

                    '※「既に存在する場合（同名）」、以下のエラーメッセージが返る。同名の場合は、削除してから再度追加する処理に変更する必要がある。
                    '　ERROR: 成功したタスク置き換えは、既存のタスクを置き換える前にそれを削除すると可能になります。
                End If

                If String.IsNullOrWhiteSpace(Schスケジュール設定) = False Then
                    ' Single quotes wrap the ctd.exe path inside the /tr value, which the helper
                    ' already wraps in double quotes.
                    strCtdFullAppPath = "'" & strCtdFullAppPath & "'"
                    ' The trailing space keeps the backslash that ends the dload path from sitting
                    ' directly before the closing double quote, where it would escape that quote
                    ' on the command line.
                    strDload += " "
                    ' ctd.exe receives -5 and the dload directory as arguments; the battery
                    ' setting is changed only after the create reports success.
                    If schtasks_exe実行_詳細設定有り(strDomainName, strStartID, strCtdFullAppPath & " -5 " & strDload, Schスケジュール設定) Then
                        schtasks_DisallowStartIfOnBatteries変更(strDomainName, strStartID)
                    End If

                Else
                    If _blnDebug Then
                        MessageBox.Show("スケジュール設定データがありません。")
                    End If

                End If
                End

            End If

            ' Before Vista there is no split token, so the task path is skipped and ct.exe is
            ' started directly.
            If Environment.OSVersion.Version.Major < 6 Then 'Windows Vista 未満
                strStart = "1"
            End If


            ' Direct start: Close only releases the process handle, and the started program keeps
            ' running.
            If strStart = "1" Then
                Dim proc1 As New Process()
                proc1.StartInfo.FileName = strFullAppPath
                proc1.Start()

                proc1.Close()
            Else

                ' Removes the old task first so the create below builds it fresh.
                If strSchCommandMode = "delete_create_run" Then
                    schtasks_exe実行("/delete", strDomainName, strStartID, strFullAppPath)

                End If

                ' The query result comes from searching the task list for an exact name match, not
                ' from the exit code.
                Dim blnRet1 As Boolean = schtasks_exe実行("/query", strDomainName, strStartID, strFullAppPath)
                If blnRet1 = True Then
                    If _blnDebug Then
                        MessageBox.Show(strStartID & " 既にある。 実行開始します。")
                    End If


                Else
                    If _blnDebug Then
                        MessageBox.Show(strStartID & " が無い。　タスクを作成する。")
                    End If
                    ' Create needs a full token; a limited-token instance relaunches itself
                    ' elevated with /create and ends inside this call.
                    blnRet1 = schtasks_exe実行("/create", strDomainName, strStartID, strFullAppPath)
                    ' Only a task freshly created in delete_create_run mode gets its settings
                    ' rewritten through the XML round trip.
                    If strSchCommandMode = "delete_create_run" Then
                        schtasks_DisallowStartIfOnBatteries変更(strDomainName, strStartID)
                        strSchCommandMode = ""
                    End If
                End If

                ' If either the query or the create succeeded, the task is deleted or run; if
                ' neither did, ct.exe is started through runas, which asks for elevation.
                If blnRet1 = True Then
                    If strSchCommandMode = "/delete" Then
                        schtasks_exe実行("/delete", strDomainName, strStartID, strFullAppPath)
                    Else
                        ' /run also checks that ct.exe actually started and, if not, relaunches
                        ' this program to rebuild the task.
                        schtasks_exe実行("/run", strDomainName, strStartID, strFullAppPath)
                    End If
                Else
                    指定プログラムを管理者権限で実行して終了(strExeFile)
                End If

            End If


            End

        Catch ex As Exception
            ' Any failure in Startup is reported once and the process ends.
            Beep()
            MessageBox.Show(ex.Message, "起動", MessageBoxButton.OK, MessageBoxImage.Error)
            End
        End Try

    End Sub

    ''' <summary>
    ''' Always ends the process, whether the elevated copy started or the user cancelled the prompt,
    ''' so the code after a call to it is not reached.
    ''' </summary>
    Private Function 自分自身を管理者として実行して終了(モード As String, 製品区分 As String)

        ' 管理者として実行 する起動情報を作成する
        Dim psi As New System.Diagnostics.ProcessStartInfo
        psi.UseShellExecute = True
        ' Restarts this same executable, so the new instance reruns Startup with the given mode.
        psi.FileName = System.Windows.Forms.Application.ExecutablePath
        psi.Verb = "runas"
        If String.IsNullOrWhiteSpace(モード) = False Then
            ' Mode /delete, an empty product and a count of 1 give " /delete  起動回数=2"; with no
            ' mode the new instance gets no arguments at all and so takes the direct ct.exe path.
            psi.Arguments = " " & モード & " " & 製品区分 & " 起動回数=" & CStr(_起動回数 + 1)
        End If
        ' アプリケーションを起動する
        Try
            If _blnDebug Then
                MessageBox.Show("管理者として実行 " & psi.FileName & " " & psi.Arguments)
            End If
            ' The runas verb with shell execute asks for elevation; a refusal raises
            ' Win32Exception, which is swallowed.
            System.Diagnostics.Process.Start(psi)
        Catch ex As System.ComponentModel.Win32Exception
            ' キャンセルされた場合は、"ウィンドウとプロセスが見つかりません"エラーが発生する
        End Try
        End
    End Function


    ''' <summary>
    ''' Starts exeName from the application directory with the runas verb, or reports that it is
    ''' missing, and in every case ends the process.
    ''' </summary>
    Private Sub 指定プログラムを管理者権限で実行して終了(exeName As String)

        Try
            ' Existence is checked first so a missing program gives a readable message rather than
            ' a shell error.
            If File.Exists(My.Application.Info.DirectoryPath & "\" & exeName) Then
                Dim psi As New ProcessStartInfo()
                psi.UseShellExecute = True
                psi.FileName = My.Application.Info.DirectoryPath & "\" & exeName

                psi.Verb = "runas"

                Try
                    Process.Start(psi)
                Catch ex As ComponentModel.Win32Exception
                End Try
            Else
                MessageBox.Show(exeName & "が存在しないため、起動できません。", "H2.Start.exe")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

        End
    End Sub

    ''' <summary>
    ''' Creates a recurring task from a ready-made schedule string and returns True only when
    ''' schtasks prints a line beginning with 成功; it relaunches elevated first if the token is not
    ''' full.
    ''' </summary>
    Private Function schtasks_exe実行_詳細設定有り(製品区分引数 As String, strTaskName As String, strExeFullPath As String, strSettei As String) As Boolean
        Try
            ' dbl is a double quote character; it closes the task name opened by the literal quote
            ' before it.
            Dim dbl As String = Chr(34)

            Dim p As New Process
            p.StartInfo.FileName = "schtasks.exe"
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.RedirectStandardInput = False
            p.StartInfo.CreateNoWindow = True
            p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden


            Dim tet = GetTokenElevationType()
            ' The relaunch always uses /setmainteschedule, so the elevated instance rebuilds the
            ' schedule from the registry rather than receiving it.
            If tet <> TOKEN_ELEVATION_TYPE.TokenElevationTypeFull And tet <> TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault Then
                If _blnDebug Then
                    MessageBox.Show("自分自身を管理者として実行して終了  " & CStr(tet))
                End If
                自分自身を管理者として実行して終了("/setmainteschedule", 製品区分引数)
                End
            End If

            ' With the weekly example schedule the result has the form /create /tn "ctdStartA" /SC
            ' WEEKLY /D MON,FRI /ST 03:00 /RL HIGHEST /F /IT /RU Administrators /tr "'...ctd.exe'
            ' -5 ...\dload\ ".
            p.StartInfo.Arguments = " /create /tn " & """" & strTaskName & dbl & " " & strSettei _
                & " /tr " & """" & strExeFullPath & """"

            If _blnDebug Then
                MessageBox.Show("p.StartInfo.Arguments " & p.StartInfo.Arguments)
            End If

            p.Start()
            ' Output is read to the end before Close, so the method waits until schtasks finishes
            ' writing.
            Dim stBuf As String = p.StandardOutput.ReadToEnd()
            p.Close()

            Dim ayResult() As String
            ' Success is recognised only by an output line starting with 成功; any other text,
            ' including error messages, gives False.
            ayResult = Split(stBuf, vbCrLf)


            For Each strBuf In ayResult
                If strBuf.StartsWith("成功") Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs one schtasks operation and reads its output by mode: create, delete and import look for
    ''' a 成功 line, query searches the task list, and run also checks that the target program is
    ''' running.
    ''' </summary>
    Private Function schtasks_exe実行(
            ByVal モード As String, 製品区分引数 As String,
            ByVal strTaskName As String,
            ByVal strExeFullPath As String) As Boolean
        Try
            Dim p As New Process
            p.StartInfo.FileName = "schtasks.exe"
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.RedirectStandardInput = False
            p.StartInfo.CreateNoWindow = True
            p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden

            Dim tet As TOKEN_ELEVATION_TYPE

            Dim stBuf As String


            Select Case モード
                ' Only changes to tasks need a full token; query and run proceed with any token.
                Case "/create", "/delete"

                    tet = GetTokenElevationType()

                    ' With a limited token this instance relaunches elevated with the same mode
                    ' and ends, so the caller never sees a result.
                    If tet <> TOKEN_ELEVATION_TYPE.TokenElevationTypeFull And tet <> TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault Then
                        If _blnDebug Then
                            MessageBox.Show("自分自身を管理者として実行して終了  " & CStr(tet))
                        End If
                        自分自身を管理者として実行して終了(モード, 製品区分引数)
                        End
                    End If

            End Select


            Select Case モード
                Case "/query"
                    ' Lists every task in table form; the name check happens afterwards in
                    ' タスクスケジューラ存在チェック.
                    p.StartInfo.Arguments = " /query"

                Case "/create"
                    ' A one-time trigger whose start date has already passed means the task runs
                    ' only when started by /run. /rl highest gives it the full token, /F
                    ' overwrites an existing task of the same name, and the escaped quotes keep a
                    ' path containing spaces as one /tr argument.
                    p.StartInfo.Arguments = " /create /tn " & """" & strTaskName & """" _
                    & " /tr \" & """""" & strExeFullPath & "\" & """""" _
                    & " /sc ONCE /sd 2000/01/01 /st 00:00 " _
                    & " /rl highest /F"


                Case "/run"
                    p.StartInfo.Arguments = " /run /tn " & """" & strTaskName & """"

                Case "/delete"
                    ' /F suppresses the confirmation prompt.
                    p.StartInfo.Arguments = " /delete /tn " & """" & strTaskName & """ /F"

                Case "/import"
                    ' Imports a task from an XML file; here strExeFullPath carries the XML path,
                    ' not an executable.
                    p.StartInfo.Arguments = " /create /tn " & """" & strTaskName & """ /xml " & """" & strExeFullPath & """"

            End Select
            If _blnDebug Then
                MessageBox.Show("p.StartInfo.Arguments " & p.StartInfo.Arguments)
            End If

            p.Start()

            stBuf = ""
            ' Reading to the end blocks until schtasks closes its output.
            stBuf = p.StandardOutput.ReadToEnd()

            p.Close()

            Select Case モード
                Case "/create", "/delete", "/import"
                    Dim ayResult() As String
                    ayResult = Split(stBuf, vbCrLf)

                    For Each strBuf As String In ayResult
                        If strBuf.StartsWith("成功") Then
                            Return True
                        End If
                    Next

                    Return False


                Case "/query"

                    ' Exact match of the name column against strTaskName.
                    Return タスクスケジューラ存在チェック(stBuf, strTaskName)

                Case "/run"

                    ' Gives the started task a second to launch the program before checking for
                    ' it.
                    System.Threading.Thread.Sleep(1000)
                    Dim blnRet As Boolean

                    Try

                        ' The result is taken as whether the program at strExeFullPath is
                        ' currently running.
                        blnRet = (New FenleTra.Common.Diagnostics.Process).During_execution(strExeFullPath)

                    Catch ex As Exception
                        If _blnDebug Then
                            MessageBox.Show("ex As Exception " & ex.ToString())
                        End If
                        'Windows 8.1 -> /delete_create_run
                        If ex.ToString().Contains("アクセスが拒否されました") Then
                            blnRet = True
                        Else
                            blnRet = False
                        End If

                    End Try
                    ' The relaunch uses delete_create_run, so the new elevated instance deletes,
                    ' recreates and runs the task; this instance ends inside that call.
                    If blnRet = False Then
                        If _blnDebug Then
                            MessageBox.Show(strExeFullPath & "　が実行されていない タスクを再作成する。")
                        End If

                        自分自身を管理者として実行して終了("delete_create_run", 製品区分引数)

                        Return True
                    Else
                        Return True
                    End If


                Case Else
                    ' Returns True for any mode not handled above once schtasks has run.
                    Return True

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Round-trips the task definition through XML. It exports the task with a temporary batch
    ''' file, converts the export from Shift_JIS to UTF-16, and, if xmlClass.load accepts the
    ''' converted file, deletes the task and imports that file. The temporary files are removed in
    ''' every case.
    ''' </summary>
    Private Function schtasks_DisallowStartIfOnBatteries変更(ByVal 製品区分引数 As String,
            ByVal strTaskName As String) As Object

        Dim strDataFile As String = ""
        Dim strUniDataFile As String = ""
        Try
            strDataFile = Path.Combine(System.IO.Path.GetTempPath(), "ctTaskExport.bat")
            strUniDataFile = Path.Combine(System.IO.Path.GetTempPath(), "ctTaskExport.xml")

            'バッチ内で解釈される文字を無効化する
            Dim strBatTaskName As String = If(strTaskName, "").Replace("""", "").Replace("%", "%%")

            ' A batch file is used because the > redirection into the .xml file is done by cmd;
            ' the batch text itself is written in Shift_JIS.
            System.IO.File.WriteAllText(strDataFile, "schtasks /query /tn " & """" & strBatTaskName & """" & " /XML >" & """" & strUniDataFile & """", System.Text.Encoding.GetEncoding("shift-jis"))

            Dim p As New Process
            p.StartInfo.FileName = strDataFile
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.RedirectStandardInput = True
            p.StartInfo.CreateNoWindow = True
            p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Try
                p.Start()
                ' Draining the output waits for the batch file to finish before the XML file is
                ' read.
                p.StandardOutput.ReadToEnd()

            Catch ex As Exception
                Throw
            Finally
                p.Close()
            End Try


            Dim RtnByteFile As Byte() = {}
            Dim rstream As System.IO.Stream = Nothing
            Dim pBinaryReader As System.IO.BinaryReader = Nothing

            Try
                ' The whole export is read as raw bytes and decoded below.
                rstream = System.IO.File.Open(strUniDataFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                pBinaryReader = New System.IO.BinaryReader(rstream)
                ReDim RtnByteFile(rstream.Length - 1)
                RtnByteFile = pBinaryReader.ReadBytes(rstream.Length)
            Catch ex As Exception
                Throw
            Finally
                If (Not pBinaryReader Is Nothing) Then
                    pBinaryReader.Close()
                End If
                If (Not rstream Is Nothing) Then
                    rstream.Close()
                End If

            End Try
            ' The export bytes are decoded as Shift_JIS.
            Dim stSjis = System.Text.Encoding.GetEncoding("SHIFT-JIS").GetString(RtnByteFile)

            If String.IsNullOrWhiteSpace(stSjis) Then
                ' No export leaves the task with its current settings; this path returns Nothing
                ' instead of True.
                Exit Function 'デフォルトを正とする
            End If


            ' Rewritten as UTF-16 to a separate file, which is the one loaded and imported.
            System.IO.File.WriteAllText(strUniDataFile & "_unicode", stSjis, System.Text.Encoding.GetEncoding("unicode"))

            Dim cx As New xmlClass

            ' The task is replaced only when the file loads; a failed delete leaves the original
            ' task in place and skips the import.
            If cx.load(strUniDataFile & "_unicode") Then
                If schtasks_exe実行("/delete", 製品区分引数, strTaskName, "") Then
                    schtasks_exe実行("/import", 製品区分引数, strTaskName, strUniDataFile & "_unicode")
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            ' Each temp file is removed only if it exists, so a failure at any earlier step still
            ' cleans up whatever was written.
            If String.IsNullOrEmpty(strDataFile) = False Then
                If File.Exists(strDataFile) Then
                    File.Delete(strDataFile)
                End If
            End If
            If String.IsNullOrEmpty(strUniDataFile) = False Then
                If File.Exists(strUniDataFile) Then
                    File.Delete(strUniDataFile)
                End If
            End If
            If String.IsNullOrEmpty(strUniDataFile) = False Then
                If File.Exists(strUniDataFile & "_unicode") Then
                    File.Delete(strUniDataFile & "_unicode")
                End If
            End If
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Parses the table printed by schtasks /query and returns True when a row's trimmed name
    ''' column equals argタスク名 exactly; errors are shown and give False.
    ''' </summary>
    Private Function タスクスケジューラ存在チェック(strコマンド戻り文字 As String, argタスク名 As String) As Boolean
        Try

            Dim ayResult() As String
            ayResult = Split(strコマンド戻り文字, vbCrLf)
            Dim i As Integer = 0
            For Each strBuf As String In ayResult
                ' The separator row under the header is runs of = joined by single spaces, so the
                ' first space marks the width of the name column: 20 = signs and then a space give
                ' i = 20.
                If strBuf.StartsWith("==========") Then
                    i = strBuf.IndexOf(" ")
                ElseIf strBuf.StartsWith("フォルダー\") Then
                    If strBuf.Replace("フォルダー\", "").Length > 1 Then
                        Exit For
                    End If
                Else
                    ' The column is cut by Shift_JIS byte count, in which a double-width character
                    ' counts as two, as in the padded table. Until the separator is seen i is 0,
                    ' so header and blank lines are skipped.
                    If i > 0 AndAlso strBuf.Length() > i AndAlso MidB(strBuf, 0, i).Trim() = argタスク名 Then
                        Return True
                    End If

                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Same table parsing as タスクスケジューラ存在チェック, but collects every name that starts with arg前方一致タスク名;
    ''' the list is created first, so an error still returns the names found so far.
    ''' </summary>
    Private Function タスクスケジューラ_タスク名前方一致(strコマンド戻り文字 As String, arg前方一致タスク名 As String) As List(Of String)
        タスクスケジューラ_タスク名前方一致 = New List(Of String)
        Try

            Dim ayResult() As String
            ayResult = Split(strコマンド戻り文字, vbCrLf)
            Dim i As Integer = 0
            For Each strBuf As String In ayResult
                If strBuf.StartsWith("==========") Then
                    i = strBuf.IndexOf(" ")
                ElseIf strBuf.StartsWith("フォルダー\") Then
                    If strBuf.Replace("フォルダー\", "").Length > 1 Then
                        Exit For
                    End If
                Else
                    If i > 0 AndAlso strBuf.Length() > i Then
                        Dim タスク名 As String = MidB(strBuf, 0, i).Trim()
                        If タスク名.StartsWith(arg前方一致タスク名) Then
                            タスクスケジューラ_タスク名前方一致.Add(タスク名)
                        End If

                    End If

                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Returns iByteSize bytes from byte offset iStart of the Shift_JIS encoding, decoded back to a
    ''' string; a range past the end of the bytes throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function MidB(
       ByVal stTarget As String, ByVal iStart As Integer, ByVal iByteSize As Integer) As String
        Dim enc As Text.Encoding

        'Shift JISのEncodingオブジェクトの取得
        enc = System.Text.Encoding.GetEncoding("Shift_JIS")


        '文字列に対応するバイト数を取得
        Dim iTargetByte() As Byte = enc.GetBytes(stTarget)


        '抽出部分を取得、戻り値に設定
        Return enc.GetString(iTargetByte, iStart, iByteSize)

    End Function


    Private Sub Application_Exit(sender As Object, e As ExitEventArgs)
    End Sub


    Private Sub Application_DispatcherUnhandledException(sender As Object, e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException

    End Sub

    ''' <summary>
    ''' Reports the elevation type of the current process token; anything other than Windows NT
    ''' version 6 or later is reported as Default, and so is a failed API call, since the value
    ''' starts as Default.
    ''' </summary>
    Public Shared Function GetTokenElevationType() As TOKEN_ELEVATION_TYPE
        Dim value As TOKEN_ELEVATION_TYPE = TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault
        If Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse Environment.OSVersion.Version.Major < 6 Then _
                Return value

        Dim dwSize As Integer = 1
        Dim cbTokenInformation As UInteger = 0
        ' Marshal.SizeOf of an Integer is 4, the size of the enumeration value the API writes.
        Dim cb As UInteger = Marshal.SizeOf(dwSize)
        Dim lpTokenInformation As IntPtr = Marshal.AllocHGlobal(CInt(cb))

        Try
            If GetTokenInformation(WindowsIdentity.GetCurrent().Token,
                             TOKEN_INFORMATION_CLASS.TokenElevationType,
                             lpTokenInformation, cb, cbTokenInformation) Then _
                value = CType(Marshal.ReadInt32(lpTokenInformation), TOKEN_ELEVATION_TYPE)
        Finally
            ' Freed in Finally so the unmanaged buffer is released even if the call throws.
            Marshal.FreeHGlobal(lpTokenInformation)
        End Try

        Return value
    End Function

    ''' <summary>
    ''' Builds the schedule part of a schtasks /create command from the maintenance values in the
    ''' registry, or returns an empty string when maintenance is off, the frequency is unsupported
    ''' or any read fails.
    ''' </summary>
    Private Function GetSchTaskInfo(
        ByVal project_id As String, ByVal Registry_Name As String) As String
        Dim objShell2 As Object = CreateObject("WScript.Shell")
        Try
            If Registry_Name Is Nothing Then
                Registry_Name = ""
            End If

            Dim st As String
            ' On a 64-bit system the values are read from the Wow6432Node view, where a 32-bit
            ' program's HKLM\SOFTWARE entries are stored.
            If System.Environment.Is64BitOperatingSystem = False Then
                If _blnDebug Then
                    MessageBox.Show("32bitです。")
                End If
                st = "HKEY_LOCAL_MACHINE\SOFTWARE\calvanor\" & project_id & Registry_Name & "\INI"
            Else
                If _blnDebug Then
                    MessageBox.Show("64bitです。")
                End If
                st = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\calvanor\" & project_id & Registry_Name & "\INI"
            End If

            Dim メンテナンス実行 As Integer

            ' A non-numeric value counts as 0, which leads to the empty result below.
            If Integer.TryParse(objShell2.regread(st & "\ﾒﾝﾃﾅﾝｽ実行"), メンテナンス実行) = False Then
                メンテナンス実行 = 0
            End If
            Dim Dﾒﾝﾃﾅﾝｽ As Integer

            If Integer.TryParse(objShell2.regread(st & "\ﾀﾞｳﾝﾛｰﾄﾞﾒﾝﾃﾅﾝｽ"), Dﾒﾝﾃﾅﾝｽ) = False Then
                Dﾒﾝﾃﾅﾝｽ = -1
            End If

            ' A schedule is produced only when ﾒﾝﾃﾅﾝｽ実行 is 1 and ﾀﾞｳﾝﾛｰﾄﾞﾒﾝﾃﾅﾝｽ is 0 or 2; every
            ' other combination returns an empty string.
            If メンテナンス実行 = 1 Then
                Select Case Dﾒﾝﾃﾅﾝｽ
                    Case 0, 2
                    Case Else
                        メンテナンス実行 = 1
                        Dﾒﾝﾃﾅﾝｽ = 0
                        Return ""
                End Select
            Else
                メンテナンス実行 = 1
                Dﾒﾝﾃﾅﾝｽ = 0
                Return ""
            End If

            Dim メンテナンス指定 As Integer
            ' 0 gives a daily and 1 a weekly schedule; any other value, including a non-numeric
            ' one that becomes -1, throws and so ends as an empty string.
            If Integer.TryParse(objShell2.regread(st & "\ﾒﾝﾃﾅﾝｽ指定"), メンテナンス指定) = False Then
                メンテナンス指定 = -1
            End If

            Dim メンテナンス曜日 As String = objShell2.regread(st & "\ﾒﾝﾃﾅﾝｽ曜日")
            Dim sb As New Text.StringBuilder
            sb.Clear()
            sb.Append(" /SC ")
            Select Case メンテナンス指定
                Case 0
                    sb.Append("DAILY ")
                Case 1
                    sb.Append("WEEKLY ")
                    Dim sb曜日登録 As New Text.StringBuilder
                    sb曜日登録.Clear()
                    メンテナンス曜日 = メンテナンス曜日.Trim
                    ' The weekday mask must be exactly 7 characters, Sunday first, with "1"
                    ' meaning selected: 0100010 gives /D MON,FRI. A mask of another length, or one
                    ' with no 1, adds no /D.
                    If Not String.IsNullOrWhiteSpace(メンテナンス曜日) AndAlso メンテナンス曜日.Length = 7 Then
                        For i As Integer = 0 To 6
                            If メンテナンス曜日(i) = "1" Then
                                If sb曜日登録.Length > 0 Then
                                    sb曜日登録.Append(",")
                                End If
                                Select Case i
                                    Case 0
                                        sb曜日登録.Append("SUN")
                                    Case 1
                                        sb曜日登録.Append("MON")
                                    Case 2
                                        sb曜日登録.Append("TUE")
                                    Case 3
                                        sb曜日登録.Append("WED")
                                    Case 4
                                        sb曜日登録.Append("THU")
                                    Case 5
                                        sb曜日登録.Append("FRI")
                                    Case 6
                                        sb曜日登録.Append("SAT")
                                End Select
                            End If
                        Next
                        If sb曜日登録.Length > 0 Then
                            sb.Append("/D ")
                            sb.Append(sb曜日登録.ToString)
                        End If

                    End If

                Case Else
                    Throw New ArgumentException("未対応のスケジュール頻度の設定です。")
            End Select

            Dim メンテナンス時間 As String = objShell2.regread(st & "\ﾒﾝﾃﾅﾝｽ時間")
            sb.Append(" /ST ")
            Dim DTメンテナンス時間 As Date
            ' An unreadable time falls back to midnight.
            If Date.TryParse(メンテナンス時間, DTメンテナンス時間) = False Then
                DTメンテナンス時間 = Date.Parse("00:00:00")
            End If
            ' Version 6 and later get HH:mm and older systems HH:mm:ss, so 3:05 becomes 03:05 or
            ' 03:05:00.
            If Environment.OSVersion.Version.Major >= 6 Then
                sb.Append(DTメンテナンス時間.ToString("HH:mm"))
            Else

                sb.Append(DTメンテナンス時間.ToString("HH:mm:ss"))
            End If
            ' A full weekly result reads " /SC WEEKLY /D MON,FRI /ST 03:00 /RL HIGHEST  /F  /IT
            ' /RU Administrators ", which the caller places between the task name and /tr.
            sb.Append(" /RL HIGHEST ")
            sb.Append(" /F ")
            sb.Append(" /IT ")
            sb.Append(" /RU Administrators ")
            Return sb.ToString

        Catch ex As Exception
            If _blnDebug Then
                MessageBox.Show(ex.Message)
            End If
            Return ""
        Finally
            ' The COM object is released in Finally, so every return path, including the
            ' empty-string ones, frees it.
            Call New FenleTra.Common.Runtime.Mershal().ReleaseComObject(objShell2)
            objShell2 = Nothing
        End Try

    End Function


End Class
