' Links a separate progress window to the work that drives it through two text files under
' temp\H2ProgressView. The driving side launches the viewer executable with ExeStart and writes
' commands with CreatFile, ProgressEnd or ProgressWait. The viewer side calls Start, after which a
' DispatcherTimer reads the info file whenever its write time passes the last recorded one, then
' shows, hides, pauses or closes the window. Results travel back through a separate output file
' via OutputFileCreat and GetOutputFileText, and FileInitialize clears both files before a new
' run.
Imports System.Windows

Public Class H2ProgressViewManager
#Region "Member Variables"

    Private _FilePath As String
    Private WithEvents _view As View_ProgressAnime
    Private _blnIsBusy As Boolean
    Private _myfilelog As New FenleTra.Common.SkLog.SKFileLog
    ''' <summary>
    ''' This is the baseline for change detection and for the idle timeout. Start sets it to Now,
    ''' and each non-empty read sets it to the file's write time.
    ''' </summary>
    Private _dtChecked前回 As Date
    Private WithEvents _timerCheck As Timers.Timer
    ''' <summary>
    ''' Idle limit in seconds while running; 最大待機時間 reads and writes this field.
    ''' </summary>
    Private _maxTimeSpan As Double = 300 '5分
    ''' <summary>
    ''' Longer idle limit in seconds, used instead of _maxTimeSpan while a Stop command has set
    ''' _blnStopState.
    ''' </summary>
    Private _maxTimeSpan2 As Double = 3600 '1時間
    Private WithEvents _dtimerCheck As System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Set by Stop and Stop非表示 and cleared by 再開. While it is set, the idle timeout waits for
    ''' _maxTimeSpan2.
    ''' </summary>
    Private _blnStopState As Boolean
    Private _OutputFilePath As String

#End Region


#Region "Constructor"


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        Dim directoryPath As String = Reflection.Assembly.GetExecutingAssembly().Location

        directoryPath = IO.Path.GetDirectoryName(directoryPath)

        ' This is the default info-file path, and Start replaces it with the path it is given.
        _FilePath = IO.Path.Combine(directoryPath, "temp", "H2ProgressView", "H2ProgressViewInfo.txt")

        _OutputFilePath = IO.Path.Combine(directoryPath, "temp", "H2ProgressView", "H2ProgressViewOutput.txt")

        ' With this value the poll interval built in Start is one second.
        _IntervalSeconds = 1

    End Sub

#End Region

    Public Event ProgressEnded(sender As Object, e As EventArgs)

    Public Property AutoShutDownMode As Boolean

    Public Property 最大待機時間 As Double
        Get
            Return _maxTimeSpan  'プライベートフィールドを返す
        End Get
        Set(value As Double)
            _maxTimeSpan = value  'プライベートフィールドに代入
        End Set
    End Property


    ''' <summary>
    ''' Whole seconds between polls, read each time Start runs.
    ''' </summary>
    Public Property IntervalSeconds As Integer
    Public ReadOnly Property FilePath As String
        Get
            Return _FilePath
        End Get
    End Property

#Region "Public Method"

    ''' <summary>
    ''' Exeファイル実行とVB6からの呼び出し用処理
    ''' </summary>
    ''' <param name="AppDirectoryPath"></param>
    ''' <param name="TestMode"></param>
    Public Sub ExeStart(AppDirectoryPath As String, TestMode As Boolean)
        '進捗表示のためのExeファイル実行

        Try
            Dim strVIewExeFilePath As String

            ' Validation failures thrown here are outside the inner Try, so the outer Catch logs
            ' and rethrows them. A failed Process.Start is only logged.
            If String.IsNullOrWhiteSpace(AppDirectoryPath) Then
                Throw New ArgumentException("進捗表示の実行ファイルのフォルダが指定されていません。")
            End If

            strVIewExeFilePath = IO.Path.Combine(AppDirectoryPath, "DalvoNor.View.exe")

            If (IO.File.Exists(strVIewExeFilePath)) Then
                '実行
                Try
                    ' /Test reaches the viewer window as its TestMode; /Auto makes the viewer open
                    ' its progress window at startup.
                    If TestMode Then
                        Process.Start(strVIewExeFilePath, "/Auto /Test")
                    Else
                        Process.Start(strVIewExeFilePath, "/Auto")
                    End If
                Catch ex As Exception
                    _myfilelog.Append("[ExeStart]エラー：" & ex.ToString, EventLogEntryType.Error, 0)
                End Try
            Else
                If (IO.Directory.Exists(AppDirectoryPath)) Then
                    Throw New ArgumentException("進捗表示の実行ファイルのが存在しません。ファイルパス=" & strVIewExeFilePath)
                Else
                    Throw New ArgumentException("進捗表示の実行ファイルのディレクトリパスが間違っています。ファイルパス=" & strVIewExeFilePath)
                End If
            End If

        Catch ex As Exception
            _myfilelog.Append("[ExeStart]エラー" & vbCrLf & ex.ToString, EventLogEntryType.Error, 0)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Exeファイル実行とVB6からの呼び出し用処理
    ''' </summary>
    ''' <param name="AppDirectoryPath"></param>
    ''' <param name="gdicPrm"></param>
    Public Sub ExeStart(AppDirectoryPath As String, gdicPrm As Dictionary(Of String, Object))
        '進捗表示のためのExeファイル実行
        Dim strParams As String = ""
        Try
            Dim strVIewExeFilePath As String

            If String.IsNullOrWhiteSpace(AppDirectoryPath) Then
                Throw New ArgumentException("進捗表示の実行ファイルのフォルダが指定されていません。")
            End If

            strVIewExeFilePath = IO.Path.Combine(AppDirectoryPath, "DalvoNor.View.exe")

            If (IO.File.Exists(strVIewExeFilePath)) Then
                '実行
                Try
                    strParams = "/Auto"
                    Dim clsDic As New FenleTra.Common.Dictionary
                    ' A missing ProMode gives 2, and ProKubu falls back to 0 when it is absent or
                    ' not numeric. Example: a ProKubu of "1" yields "/Auto /ProMode=2 /ProKubu=1",
                    ' which the viewer treats as test mode.
                    Dim iProMode As Integer = CInt(clsDic.ValueGet(gdicPrm, "ProMode", 2))
                    Dim iProKubu As Integer
                    If Not Integer.TryParse(Convert.ToString(clsDic.ValueGet(gdicPrm, "ProKubu", "")), iProKubu) Then
                        iProKubu = 0
                    End If
                    strParams = strParams & $" /ProMode={iProMode} /ProKubu={iProKubu}"
                    Process.Start(strVIewExeFilePath, strParams)
                Catch ex As Exception
                    _myfilelog.Append("[ExeStart]エラー：" & ex.ToString, EventLogEntryType.Error, 0)
                End Try
            Else
                If (IO.Directory.Exists(AppDirectoryPath)) Then
                    Throw New ArgumentException("進捗表示の実行ファイルのが存在しません。ファイルパス=" & strVIewExeFilePath)
                Else
                    Throw New ArgumentException("進捗表示の実行ファイルのディレクトリパスが間違っています。ファイルパス=" & strVIewExeFilePath)
                End If
            End If

        Catch ex As Exception
            _myfilelog.Append("[ExeStart]エラー" & vbCrLf & ex.ToString, EventLogEntryType.Error, 0)
            Throw
        End Try
    End Sub

    Public Sub ExeStart(AppDirectoryPath As String)

        ExeStart(AppDirectoryPath, False)
    End Sub


    Public Sub Start(FilePath As String, strProgressText As String, VisibleFirst As Boolean, ViewTitle As String)

        If String.IsNullOrWhiteSpace(FilePath) Then
            Throw New ArgumentException("ファイルのパスが指定されていません。")
        End If

        If IO.File.Exists(FilePath) Then
            '既存の場合の処理
        Else
            '新規の場合の処理

        End If

        _FilePath = FilePath

        If (_timerCheck Is Nothing) Then
            _timerCheck = New Timers.Timer

        End If

        ' An existing window is reused and only retitled. Once a window has closed, _view_Closed
        ' clears the field, so a new one is created here.
        If (_view Is Nothing) Then
            _view = New View_ProgressAnime
        Else
            If (_view.IsLoaded) Then
                '何もしない
            Else
            End If

        End If

        _view.Title = ViewTitle
        _view.ProgressText = strProgressText
        ' Because the baseline is Now, a command file written before Start is ignored until it is
        ' written again.
        _dtChecked前回 = Now

        ' Starting hidden also turns off the idle timeout. In this class only Start sets
        ' _OverTimeCheck, so such a window ends only on an Exit command or when it is closed.
        If (Not VisibleFirst) OrElse (String.IsNullOrWhiteSpace(strProgressText)) Then
            'VB6からのモードにより表示遅れスタートにする場合や、文字列がなしの場合は最初は未表示にする
            _view.Visibility = Visibility.Hidden
            _view.WindowState = WindowState.Minimized

            _OverTimeCheck = False
        Else
            _OverTimeCheck = True
        End If

        _view.Show()

        If (_OverTimeCheck) Then
            If Not _view.IsProgressBusy Then
                _view.ProgressStart()
            End If
        End If

        If (_dtimerCheck Is Nothing) Then
            _dtimerCheck = New System.Windows.Threading.DispatcherTimer
        End If

        ' The TimeSpan arguments are days, hours, minutes, seconds and milliseconds, so
        ' IntervalSeconds 1 gives a one-second poll.
        _dtimerCheck.Interval = New TimeSpan(0, 0, 0, IntervalSeconds, 0)

        _dtimerCheck.Start()

    End Sub


    ''' <summary>
    ''' Closes the window first and then raises ProgressEnded, so handlers run after the window is
    ''' gone.
    ''' </summary>
    Private Sub ProgressExitAndShutDown()

        ProgressExit()

        If AutoShutDownMode Then
        End If

        RaiseEvent ProgressEnded(Me, New EventArgs)

    End Sub

    Dim _OverTimeCheck As Boolean

    Private Sub ProgressExit()

        ' The timer stops first so no further tick reads the file during closing. Only a loaded
        ' window is closed, and that close runs _view_Closed, which deletes the info file.
        _dtimerCheck.Stop()

        If (_view Is Nothing) Then
            '何もしない
            Return
        End If

        If (_view.IsLoaded) Then
            _view.Close()
            _view = Nothing
        Else
            '何もしない
        End If

    End Sub

    ''' <summary>
    ''' Asks a polling viewer to close by overwriting the info file, which moves its write time past
    ''' the viewer's baseline.
    ''' </summary>
    Public Sub ProgressEnd()

        CreatFile("text=Exit;", False)

    End Sub

    ''' <summary>
    ''' 長時間の待機
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ProgressWait()

        ' Puts the viewer into the stopped state and hides it, which stretches its idle limit from
        ' _maxTimeSpan to _maxTimeSpan2.
        CreatFile("text=Stop非表示;", False)

    End Sub

    Private Sub _dtimerCheck_Tick(sender As Object, e As EventArgs) Handles _dtimerCheck.Tick
        Dim blnTrueOrFalse As Boolean
        Dim strResult As String = ""

        Try
            If String.IsNullOrWhiteSpace(_FilePath) Then
                Throw New ArgumentException("ファイルのパスが指定されていません。")
            End If

            ' A missing file only counts toward the idle timeout. Example: with a baseline of
            ' 10:00:00, a tick at 10:05:01 is 301 seconds, over the 300-second limit, so the
            ' window closes. If it is stopped, it waits past 3600 seconds instead.
            If (Not IO.File.Exists(_FilePath)) Then
                '設定されているファイルが存在しない。
                If _OverTimeCheck Then
                    If (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan Then
                        '一定の期間変化がないので終了する
                        If Not _blnStopState OrElse (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan2 Then
                            ProgressExitAndShutDown()
                        Else
                            '停止中は何もしない
                        End If
                    End If
                End If

                Return
            End If

            Dim fileChecked As New IO.FileInfo(_FilePath)

            ' A write time at or before the baseline means no new command since the last read, and
            ' the same timeout rule applies.
            If (fileChecked.LastWriteTime <= _dtChecked前回) Then
                '前回から更新がない
                If _OverTimeCheck Then
                    If (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan Then
                        '一定の期間変化がないので終了する
                        If Not _blnStopState OrElse (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan2 Then
                            ProgressExitAndShutDown()
                        Else
                            '停止中は何もしない
                        End If
                    End If
                End If

                Return
            End If

            Using reader As IO.StreamReader = fileChecked.OpenText
                '内容を全て読み込む。
                strResult = reader.ReadToEnd()
                reader.Close() 'ファイルを閉じる
            End Using
            ' After a read with content, the file's own write time becomes the new baseline, so
            ' only a later write is treated as new, and the idle timeout counts from the last write.
            If String.IsNullOrEmpty(strResult) = False Then _dtChecked前回 = fileChecked.LastWriteTime

            Dim stringData As New FenleTra.Common.ObraNex.DalviLin
            Dim strText As String

            ' Only the Text parameter selects the command; a progress update passes on the whole
            ' content.
            strText = stringData.PrmGet(strResult, "Text")

            blnTrueOrFalse = True

            ' blnTrueOrFalse is always True, so each "blnTrueOrFalse = x" test here and below is
            ' just x itself. Empty content throws; the catch below logs it, and since the write
            ' time was not recorded, the next tick reads the file again.
            If blnTrueOrFalse = String.IsNullOrEmpty(strResult) Then
                Throw New ArgumentException("指定のファイルに記述がありません。")
            End If

            ' Exit, Stop and Stop非表示 are compared without regard to case, while 非表示, 表示 and 再開
            ' must match exactly.
            If blnTrueOrFalse = (strText.ToLower = "Exit".ToLower) Then
                ProgressExitAndShutDown()
            ElseIf blnTrueOrFalse = (strText.ToLower = "Stop".ToLower) Then
                '停止中に変える
                _blnStopState = True
            ElseIf blnTrueOrFalse = (strText.ToLower = "Stop非表示".ToLower) Then
                '停止中してから非表示にする
                _blnStopState = True
                _view.Visibility = Visibility.Hidden
            ElseIf blnTrueOrFalse = (strText = "非表示") Then
                _view.Visibility = Visibility.Hidden
            ElseIf blnTrueOrFalse = (strText = "表示") Then
                _view.Visibility = Visibility.Visible
            ElseIf blnTrueOrFalse = (strText = "再開") Then
                'From 停止中
                _blnStopState = False
                _view.Visibility = Visibility.Visible
            Else
                ' Any other text is a progress update. The animation starts if idle, a minimized
                ' window is restored, and the raw content is logged and handed to UpdateProgress.
                If (_view IsNot Nothing) Then
                    If Not _view.IsProgressBusy Then
                        _view.ProgressStart()
                    End If
                Else
                    '何もしない
                End If


                If _view.WindowState = WindowState.Minimized Then
                    _view.WindowState = WindowState.Normal
                End If

                _myfilelog.Append("[_dtimerCheck_Tick]" & strResult, EventLogEntryType.Information, 0)

                _view.UpdateProgress(strResult)
            End If

        Catch ex As Exception
            ' Errors are logged by message only; the timer keeps running and the next tick tries
            ' again.
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try

    End Sub


    ''' <summary>
    ''' Runs however the window closes. Deleting the info file keeps a later Start from acting on an
    ''' old command.
    ''' </summary>
    Private Sub _view_Closed(sender As Object, e As EventArgs) Handles _view.Closed
        _dtimerCheck.Stop()

        Dim flInfoFile As New IO.FileInfo(_FilePath)

        If (flInfoFile.Exists) Then
            flInfoFile.Delete()
        End If

        _view = Nothing

    End Sub

    ''' <summary>
    ''' ファイルの作成・上書き　常時
    ''' </summary>
    ''' <param name="strText">文字列</param>
    ''' <returns></returns>
    Public Function CreatFile(strText As String) As Boolean
        Return CreatFile(strText, False)
    End Function
    ''' <summary>
    ''' ファイル作成　
    ''' </summary>
    ''' <param name="strText">文字列</param>
    ''' <param name="CheckNew">存在しない場合は新規作成しない</param>
    ''' <returns></returns>
    Public Function CreatFile(strText As String, CheckNew As Boolean) As Boolean
        ' Returns False without writing when no path is set, or when CheckNew is True and the file
        ' does not exist yet.
        If String.IsNullOrWhiteSpace(_FilePath) Then
            Return False
        End If

        If CheckNew Then
            If IO.File.Exists(_FilePath) Then
                '既存の場合の処理
            Else
                Return False
            End If
        End If

        Dim dirOutput As New IO.DirectoryInfo(IO.Path.GetDirectoryName(_FilePath))

        If (Not dirOutput.Exists) Then
            dirOutput.Create()
        End If


        ' The write runs on a task that is waited for, so the call returns only after the file is
        ' written, and an I/O failure surfaces from Wait as an AggregateException. Each call
        ' replaces the whole file, so it holds one command at a time.
        Dim taskresult As System.Threading.Tasks.Task = New Task(Sub() IO.File.WriteAllText(_FilePath, strText))

        taskresult.Start()
        taskresult.Wait()

        Return True
    End Function

    ''' <summary>
    ''' ファイル作成　
    ''' </summary>
    ''' <param name="strText">文字列</param>
    ''' <param name="CheckNew">存在しない場合は新規作成しない</param>
    ''' <returns></returns>
    Private Function CreatFileSub(FilePath As String, strText As String, CheckNew As Boolean) As Boolean

        ' Unlike CreatFile, an empty path here throws instead of returning False.
        If String.IsNullOrWhiteSpace(FilePath) Then
            Throw New ArgumentException("作成するファイルのパスがNULLです。")
        End If

        If CheckNew Then
            If IO.File.Exists(_FilePath) Then
                '既存の場合の処理
            Else
                Return False
            End If
        End If

        '出力結果記述用ファイル
        Dim dirOutput As New IO.DirectoryInfo(IO.Path.GetDirectoryName(FilePath))

        If (Not dirOutput.Exists) Then
            dirOutput.Create()
        End If


        Dim taskresult As System.Threading.Tasks.Task = New Task(Sub() IO.File.WriteAllText(FilePath, strText))

        taskresult.Start()
        taskresult.Wait()

        Return True

    End Function

    ''' <summary>
    ''' Call this before a new run so that neither a stale command nor an old result is read.
    ''' </summary>
    Public Sub FileInitialize()

        If IO.File.Exists(_FilePath) Then
            IO.File.Delete(_FilePath)

        End If

        If IO.File.Exists(_OutputFilePath) Then
            IO.File.Delete(_OutputFilePath)

        End If

    End Sub

    Public Sub OutputFileCreat(strText As String)

        Try
            ' Results go to the output file, kept apart from the command file the viewer polls.
            CreatFileSub(_OutputFilePath, strText, False)
        Catch ex As Exception
            Throw
        End Try


    End Sub


    Public Function GetOutputFileText() As String
        '処理を完了してから文字列を書き込む
        Dim iFileInfo As New IO.FileInfo(_OutputFilePath)
        Dim strResult = ""

        Try
            ' An empty string means nothing has been written yet, and Nothing means the read
            ' failed, so callers can tell the two apart.
            If (Not iFileInfo.Exists) Then
                '処理が早過ぎると書き込みまでにいかない場合がある
                Return ""
            End If

            Using reader As IO.StreamReader = iFileInfo.OpenText
                '内容を全て読み込む。
                strResult = reader.ReadToEnd()
                reader.Close() 'ファイルを閉じる
            End Using

        Catch ex As Exception
            Return Nothing
        End Try

        Return strResult
    End Function
#End Region

End Class
