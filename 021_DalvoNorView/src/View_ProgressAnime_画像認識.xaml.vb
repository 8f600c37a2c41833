' Shows a progress window for an image-recognition run that another process carries out, and
' follows that run only through files in a temp folder. When the window loads it calls start,
' which checks the mode parameter, the folder and its 開始.inf marker, removes any old 終了.inf and
' starts a one-second DispatcherTimer. Each tick reads PDF情報.inf once to get the page count and
' title. It then counts the .jpg, .txt and .x files to set the bar value and the current stage
' through UpdateProgress, and closes the window when 非表示.inf or 終了.inf appears. Closing the window
' shuts down the whole application, so the window's lifetime is the process lifetime.
Option Explicit On
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Threading
Imports DalvoNor.model.Global_Variable

''' <summary>
''' View_ProgressAnime_画像認識.xaml の相互作用ロジック
''' </summary>
Public Class View_ProgressAnime_画像認識
    Private _TopMostStartTime As Date
    ''' <summary>
    ''' Number of seconds after start during which the window stays topmost; the tick handler
    ''' compares elapsed time against this value.
    ''' </summary>
    Private _TopMostMaxTimeSpan As Double = 5 '５秒
    Private WithEvents _dtimerCheck As DispatcherTimer
    ''' <summary>
    ''' Shift_JIS log whose path comes from Global_Variable; the catch blocks in start, the tick
    ''' handler and UpdateProgress append only the exception message here.
    ''' </summary>
    Private _myfilelog As FenleTra.Common.SkLog.SKFileLog
    Private _maxTimeSpan As Double
    Private _Testmode As Boolean
    Public Property TestMode() As Boolean
        Get
            Return _Testmode
        End Get
        Set(ByVal value As Boolean)
            _Testmode = value
        End Set
    End Property
    ''' <summary>
    ''' 処理が完了した時に発生するイベント
    ''' </summary>
    Public Event ProgressEnded(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' チェックする間隔を秒単位で指定する
    ''' </summary>
    ''' <returns></returns>
    Public Property IntervalSeconds As Integer
    ''' <summary>
    ''' チェックする間隔をミリ秒単位で指定する
    ''' </summary>
    ''' <returns></returns>
    Public Property IntervalMilliSeconds As Integer
    Private _ProgressTextSub As String
    ''' <summary>
    ''' Shared helper whose PrmGet reads every named parameter used by start and the tick handler.
    ''' </summary>
    Private _skData As New FenleTra.Common.ObraNex.DalviLin
    ''' <summary>
    ''' The folder watched for marker and page files; start sets it once, and every tick builds its
    ''' paths from it.
    ''' </summary>
    Private _strTempFolder As String = ""
    Private _skMath As New FenleTra.Common.ObraNex.ObraNex
    Private _skFile As New FenleTra.Common.SkFile.SkFile
    ''' <summary>
    ''' Reset in start; the tick handler measures elapsed time from this moment for both the topmost
    ''' limit and the overall time limit.
    ''' </summary>
    Private _dte開始 As Date = Now
    ''' <summary>
    ''' Holds the text of PDF情報.inf. While it is empty the tick retries the read, so it becomes
    ''' fixed only after a numeric PageCount has been seen.
    ''' </summary>
    Private _strPDF情報 As String = ""
    ''' <summary>
    ''' Once this is non-empty, the bar maximum is no longer recomputed from the .jpg count on later
    ''' ticks.
    ''' </summary>
    Private _strText情報 As String = ""
    Private _strExcel情報 As String = ""
    Private _skDic As New FenleTra.Common.Dictionary

    Private _strPdfPageCount As String = "-1"""
    Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        _myfilelog = New FenleTra.Common.SkLog.SKFileLog 'インスタンスを生成する
        With _myfilelog
            .strLogFile = DalvoNor.model.Global_Variable.GetLogFilePath   'ログファイルパス
            .textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
        End With
        _maxTimeSpan = 300 '5分
        Me.Cursor = Cursors.Wait
        Me.WindowStartupLocation = System.Windows.WindowStartupLocation.CenterScreen
        ' Must run after InitializeComponent, because ColorInitialize looks up TextBlock_1 to
        ' TextBlock_5 by name.
        Me.ColorInitialize()
        ' Sets the backing fields of the auto-implemented interval properties; the timer created
        ' in start uses its own fixed one-second interval.
        Me._IntervalSeconds = 0
        Me._IntervalMilliSeconds = 500
    End Sub
    ''' <summary>
    ''' Every Close call in start or the tick handler ends up here, so any close also terminates the
    ''' application.
    ''' </summary>
    Private Sub View_ProgressAnime_画像認識_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Application.Current.Shutdown()
    End Sub
    Private Sub View_ProgressAnime_画像認識_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' The mode is passed explicitly, so start skips reading the process command line on this
        ' path.
        start("mode=画像認識")
        Me.ShowScreenCenter()
    End Sub
    ''' <summary>
    ''' Validates the run and starts polling; when strCommandLine_w is blank, the parameters come
    ''' from the process command line instead.
    ''' </summary>
    Public Sub start(strCommandLine_w As String)
        Try
            Me.Visibility = Visibility.Visible
            Me.TextBlock_1.Text = "PDFを画像に分割"
            Me.TextBlock_2.Text = "画像文字を認識"
            Me.TextBlock_3.Text = "読取形式に変換"
            Dim strCommandIn1 As String = System.Environment.CommandLine
            If String.IsNullOrWhiteSpace(strCommandLine_w) Then
                ' Only the first space-separated token is treated as the executable and removed; a
                ' command line with a single token leaves no parameters.
                If Split(System.Environment.CommandLine, " ").Count > 1 Then
                    strCommandIn1 = _skData.skReplace(strCommandIn1, Split(System.Environment.CommandLine, " ")(0), "").Trim() 'コマンドラインから実行ファイルを除く
                Else
                    strCommandIn1 = "" 'コマンドラインから実行ファイルを除く
                End If
            Else
                strCommandIn1 = strCommandLine_w
            End If
            ' Each failed check closes the window and leaves this method, so no further check or
            ' timer start runs on the closed window.
            If _skData.PrmGet(strCommandIn1, "mode") <> "画像認識" Then
                MessageBox.Show("モードが正しくない")
                Me.Close()
                Return
            End If
            ' Without a tempfolder parameter, the default is an IMdata subfolder of the user temp
            ' path; later paths go through Path.Combine.
            If String.IsNullOrWhiteSpace(_skData.PrmGet(strCommandIn1, "tempfolder")) Then
                _strTempFolder = System.IO.Path.GetTempPath & "IMdata\"
            Else
                _strTempFolder = _skData.PrmGet(strCommandIn1, "tempfolder")
            End If
            If System.IO.Directory.Exists(_strTempFolder) = False Then
                MessageBox.Show("tempフォルダーが無い⇒" & _strTempFolder)
                Me.Close()
                Return
            End If
            ' The other process must create 開始.inf before this window starts watching; otherwise
            ' nothing is polled.
            If System.IO.File.Exists(System.IO.Path.Combine(_strTempFolder, "開始.inf")) = False Then
                MessageBox.Show("開始.infが無い⇒" & _strTempFolder)
                Me.Close()
                Return
            End If
            ' Removing a leftover 終了.inf keeps the first tick from closing the window at once
            ' because of an earlier run.
            If System.IO.File.Exists(System.IO.Path.Combine(_strTempFolder, "終了.inf")) Then
                System.IO.File.Delete(System.IO.Path.Combine(_strTempFolder, "終了.inf"))
            End If
            _dte開始 = Now
            ' Topmost is cleared by the tick handler after the time limit, or earlier by the
            ' Activated handler.
            Me.Topmost = True
            ' タイマーをインスタンス化する
            Me.dispatcherTimer = New DispatcherTimer(DispatcherPriority.Normal)
            ' インターバルを設定する
            Me.dispatcherTimer.Interval = New TimeSpan(0, 0, 1)
            ' イベントハンドラを設定する
            AddHandler Me.dispatcherTimer.Tick, AddressOf dispatcherTimer_Tick
            ' タイマーを動き始める
            Me.dispatcherTimer.Start()

        Catch ex As Exception
            ' The full exception is shown but only its message is logged; if the failure happens
            ' before Start, the window stays open with no polling.
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try
    End Sub
    ''' <summary>
    ''' start replaces this instance, and only the timer created there gets the Tick handler.
    ''' </summary>
    Dim dispatcherTimer As System.Windows.Threading.DispatcherTimer = New System.Windows.Threading.DispatcherTimer()
    ''' <summary>
    ''' 定周期処理（タイマー処理)
    ''' </summary>
    Public Sub dispatcherTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dte現在 As Date = Now
            Dim stime_progressTimeSpan As TimeSpan = dte現在 - _dte開始
            ' Uses the seconds component of the elapsed span; with a limit of 5 and one-second
            ' ticks, topmost ends on the tick at about six seconds.
            If Topmost = True AndAlso stime_progressTimeSpan.Seconds > _TopMostMaxTimeSpan Then
                Topmost = False
            End If
            ' Once the minutes component of the elapsed span exceeds 30 (from 31 minutes), the
            ' timer stops and the application shuts down.
            If stime_progressTimeSpan.Minutes > 30 Then
                Me.dispatcherTimer.Stop()
                Me.Close()
                Application.Current.Shutdown()
                Return
            End If

            Dim strファイルs() As String = {} ' .jpg
            Dim strファイルs_txt() As String = {} '.txt
            Dim strファイルs_x() As String = {} '.x

            Dim dic画像結果 As New Dictionary(Of String, String)
            Dim dic改善後 As New Dictionary(Of String, String)
            Dim dic構造化後 As New Dictionary(Of String, String)

            ' Each tick first marks stage 1 as running, and later blocks move to stage 2 or 3 if
            ' their files exist. The stage shown is therefore the furthest one found on this tick.
            UpdateProgress("実行番号=1;処理中番号=1")
            ' PDF情報.inf is read only while the cached text is empty. A PageCount that is not
            ' numeric clears the cache again, so the file is read again on the next tick; the
            ' window title is taken from pdfFileName.
            If String.IsNullOrWhiteSpace(_strPDF情報) AndAlso System.IO.File.Exists(System.IO.Path.Combine(_strTempFolder, "PDF情報.inf")) Then
                _skFile.Textfile_Input(System.IO.Path.Combine(_strTempFolder, "PDF情報.inf"), _strPDF情報)
                _strPdfPageCount = _skData.PrmGet(_strPDF情報, "PageCount")
                Me.Title = _skData.PrmGet(_strPDF情報, "pdfFileName")
                If IsNumeric(_strPdfPageCount) = False Then
                    _strPDF情報 = ""
                Else
                    Me.ProgressBar1.Maximum = CInt(_strPdfPageCount)
                    Me.ProgressBar1.Minimum = 0.0
                End If
            End If
            ' The .jpg count is measured against the page count, e.g. 10 pages and 4 images show
            ' 4/10 and 40%. Pattern matching on Windows ignores case, so *.jpg and *.Jpg find the
            ' same files.
            If String.IsNullOrWhiteSpace(_strTempFolder) = False AndAlso System.IO.Directory.Exists(_strTempFolder) = True AndAlso System.IO.Directory.GetFiles(_strTempFolder, "*.jpg").Count > 0 Then
                strファイルs = System.IO.Directory.GetFiles(_strTempFolder, "*.Jpg")
                Me.ProgressBar1.Value = strファイルs.Count
            End If
            If String.IsNullOrWhiteSpace(_strTempFolder) = False AndAlso System.IO.Directory.Exists(_strTempFolder) = True AndAlso System.IO.Directory.GetFiles(_strTempFolder, "*.txt").Count > 0 Then
                ' The first tick that sees .txt files sets the maximum to the number of .jpg
                ' files. For example, with 8 images and 3 text files the bar shows 3/8, and the
                ' percentage is CInt(37.5) = 38.
                If String.IsNullOrWhiteSpace(_strText情報) Then
                    Dim textPageCount As Integer = 0
                    For Each File1 As String In System.IO.Directory.GetFiles(_strTempFolder, "*.jpg")
                        Dim fileInfo As New System.IO.FileInfo(File1)
                        textPageCount += 1
                    Next
                    _strText情報 = "Text=" & CStr(textPageCount)
                    Me.ProgressBar1.Maximum = textPageCount
                End If
                strファイルs_txt = System.IO.Directory.GetFiles(_strTempFolder, "*.Txt")
                Me.ProgressBar1.Value = strファイルs_txt.Count
                UpdateProgress("実行番号=2;処理中番号=2")
            End If
            ' .x files replace the bar value and mark stage 3, counted against the same maximum
            ' set earlier.
            If String.IsNullOrWhiteSpace(_strTempFolder) = False AndAlso System.IO.Directory.Exists(_strTempFolder) = True AndAlso System.IO.Directory.GetFiles(_strTempFolder, "*.x").Count > 0 Then
                strファイルs_x = System.IO.Directory.GetFiles(_strTempFolder, "*.x")
                Me.ProgressBar1.Value = strファイルs_x.Count
                UpdateProgress("実行番号=3;処理中番号=3")
            End If
            ' Either marker closes the window, which through the Closed handler also ends the
            ' application.
            If System.IO.File.Exists(System.IO.Path.Combine(_strTempFolder, "非表示.inf")) Then
                Me.Close()
                Return
            End If
            If System.IO.File.Exists(System.IO.Path.Combine(_strTempFolder, "終了.inf")) Then
                Me.Close()
                Return
            End If
            ' A zero maximum is handled here so that the percentage below never divides by zero.
            If Me.ProgressBar1.Maximum = 0 Then
                Me.Label_進捗.Content = "対象データがありません。"
            Else
                Me.Label_進捗.Content = CStr(Me.ProgressBar1.Value) & "/" & CStr(Me.ProgressBar1.Maximum) & "  " & CStr(CInt(Me.ProgressBar1.Value / Me.ProgressBar1.Maximum * 100)) & "%"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try
    End Sub
    ''' <summary>
    ''' ウィンドウが画面の中央に出るようにする
    ''' </summary>
    Public Sub ShowScreenCenter()
        ' Acts only while the startup location is CenterScreen, which the constructor sets.
        If Me.WindowStartupLocation <> System.Windows.WindowStartupLocation.CenterScreen Then Return

        Try
            ' The Windows Forms working area is taken for the screen that contains the window's
            ' current top-left point.
            Dim workingRect As System.Drawing.Rectangle = _
                System.Windows.Forms.Screen.GetWorkingArea( _
                    New System.Drawing.Point(CInt(Me.Left), CInt(Me.Top)))
            ' The window is placed 300 units above the vertical centre of the working area and
            ' clamped to its origin. Example: work area 1920x1040 gives Left 660 and Top 95.
            Dim formTop As Double = workingRect.Y + _
                (workingRect.Height - Me.Height) / 2 - 300
            Dim formLeft As Double = workingRect.X + _
                (workingRect.Width - Me.Width) / 2
            If formLeft < workingRect.X Then
                formLeft = workingRect.X
            End If
            If formTop < workingRect.Y Then
                formTop = workingRect.Y
            End If
            Me.Left = formLeft
            Me.Top = formTop
        Catch ex As Exception
            ' Rethrows to the caller, which on the load path is the Loaded handler.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 処理を停止し、ProgressEndedイベントを発生させる
    ''' </summary>
    Private Sub ProgressExitAndShutDown()
        ' ProgressEnded subscribers are notified only after ProgressExit has closed the window.
        ProgressExit()
        RaiseEvent ProgressEnded(Me, New EventArgs())
    End Sub
    ''' <summary>
    ''' 処理を強制的に終了します
    ''' </summary>
    Private Sub ProgressExit()
        _dtimerCheck.Stop()
        MessageBox.Show("プロセスの終了")
        Me.Close()
    End Sub
    '100%に満たない部分がグラデーションになる。
    '本来は、外側は薄い色、内側は濃い色にしたいけど、何か逆になってしまう。良く分からない。
#Region "色"
    ''' <summary>
    ''' Stage colours that UpdateProgress uses when the Complete or DoWork styles are missing; the
    ''' completed and not-yet background brushes swap the same two colours.
    ''' </summary>
    Dim brushcolor_完了, brushcolor_未実施, brushcolor_処理中 As SolidColorBrush
    Dim brushcolor_完了Text, brushcolor_処理中Text, brushcolor_未実施Text As SolidColorBrush
    Dim brushcolor_完了backgroud, brushcolor_未実施backgroud, brushcolor_処理中backgroud As SolidColorBrush
    Private Sub ColorInitialize()
        Dim bc As New BrushConverter()
        ' If the MainBackGroudColor resource is absent, TryFindResource returns Nothing and both
        ' in-progress brushes are Nothing.
        Dim brushcolor_処理 As SolidColorBrush = CType(Me.TryFindResource("MainBackGroudColor"), SolidColorBrush)
        brushcolor_完了 = DirectCast(bc.ConvertFromString("#FF86D1E3"), SolidColorBrush)
        brushcolor_未実施 = DirectCast(bc.ConvertFromString("#FFF0F0EF"), SolidColorBrush)
        brushcolor_完了Text = DirectCast(bc.ConvertFromString("White"), SolidColorBrush)
        brushcolor_未実施Text = DirectCast(bc.ConvertFromString("#FF999999"), SolidColorBrush)
        brushcolor_完了backgroud = DirectCast(bc.ConvertFromString("#FFF0F0EF"), SolidColorBrush)
        brushcolor_未実施backgroud = DirectCast(bc.ConvertFromString("#FF86D1E3"), SolidColorBrush)
        brushcolor_処理中Text = DirectCast(bc.ConvertFromString("White"), SolidColorBrush)

        brushcolor_処理中 = brushcolor_処理

        brushcolor_処理中backgroud = brushcolor_処理

        ' All five step labels start in the grey not-yet text colour; a name that is not found is
        ' skipped.
        For i1 As Integer = 1 To 5
            Dim textBlock = TryCast(Me.FindName("TextBlock_" & i1.ToString.Trim), TextBlock)
            If textBlock IsNot Nothing Then
                textBlock.Foreground = brushcolor_未実施Text
            End If
        Next

    End Sub
#End Region
    ''' <summary>
    ''' class,state,text:="xx,xx,xxx"
    ''' </summary>
    ''' <param name="strText"></param>
    Public Sub UpdateProgress(strText As String)
        ' Parses its argument with a separate DalviLin instance, reading the keys text, 実行番号,
        ' 処理中番号, state and 実行内容タイトル.
        Dim skData As New FenleTra.Common.ObraNex.DalviLin
        Dim state As String
        Dim skLog As New FenleTra.Common.SkLog.SKFileLog
        Try
            ' A non-blank text parameter only brings back a hidden or minimized window; its value
            ' is not displayed.
            state = skData.PrmGet(strText, "text")
            If String.IsNullOrWhiteSpace(state) = False Then
                If Me.Visibility <> Visibility.Visible Then
                    Me.Visibility = Visibility.Visible
                End If
                If Me.WindowState = WindowState.Minimized Then
                    Me.WindowState = WindowState.Normal
                End If
            End If
            Dim strState As String
            Dim 実行番号 As Integer = 0
            ' A missing or non-numeric 実行番号 stays 0, so the step colours are left unchanged.
            If IsNumeric(skData.PrmGet(strText, "実行番号")) Then
                実行番号 = CInt(skData.PrmGet(strText, "実行番号"))
            End If
            Dim 処理中番号 As Integer = 0
            If IsNumeric(skData.PrmGet(strText, "処理中番号")) Then
                処理中番号 = CInt(skData.PrmGet(strText, "処理中番号"))
            End If
            strState = skData.PrmGet(strText, "state")
            Dim textBlock As TextBlock
            Dim progressbar As ProgressBar
            Dim style_処理中 As Style
            Dim style_完了 As Style
            'コンテンツを変更
            Dim STRtitle As String = skData.PrmGet(strText, "実行内容タイトル")
            ' Titles are comma-separated and map to TextBlock_1 onward; empty entries keep the
            ' current text. For example, ",画像,," changes only TextBlock_2, and entries beyond the
            ' fifth find no control.
            Dim strTitles() As String = Split(STRtitle, ",")
            ' When either style resource is missing, the matching branch below falls back to the
            ' brush fields.
            style_完了 = DirectCast(Me.TryFindResource("ProgressBarStyle_Complete"), Style)
            style_処理中 = DirectCast(Me.TryFindResource("ProgressBarStyle_DoWork"), Style)

            For i1 As Integer = 1 To strTitles.Count
                textBlock = TryCast(Me.FindName("TextBlock_" & i1.ToString.Trim), TextBlock)
                If textBlock IsNot Nothing Then
                    If String.IsNullOrEmpty(strTitles(i1 - 1)) Then
                    Else
                        textBlock.Text = strTitles(i1 - 1)
                    End If
                End If
            Next
            '実行状況を表示
            Select Case 実行番号
                Case 0
                ' Without state=処理中, every step from 1 to 実行番号 gets completed text and the
                ' Complete style. For example, the tick's "実行番号=2;処理中番号=2" turns step 1 complete,
                ' and step 2 is then restyled as running by the second Select.
                Case 1 To 5
                    For i1 As Integer = 1 To 実行番号
                        If strState = "処理中" Then
                            textBlock = TryCast(Me.FindName("TextBlock_" & i1.ToString.Trim), TextBlock)
                            If textBlock IsNot Nothing Then
                                textBlock.Foreground = New SolidColorBrush(Colors.Red) '処理中は赤字
                                textBlock.Foreground = brushcolor_処理中Text
                            End If
                        Else
                            textBlock = TryCast(Me.FindName("TextBlock_" & i1.ToString.Trim), TextBlock)
                            textBlock.Foreground = brushcolor_完了Text
                            progressbar = TryCast(Me.FindName("ProgressBar_" & i1.ToString.Trim), ProgressBar)
                            If progressbar IsNot Nothing Then
                                If style_完了 IsNot Nothing Then
                                    ' Clearing Style first makes the assignment a real change, so
                                    ' the template is applied again even when the step already had
                                    ' this style.
                                    progressbar.Style = Nothing
                                    progressbar.Style = style_完了
                                    progressbar.UpdateLayout()
                                Else
                                    progressbar.Foreground = brushcolor_完了
                                    progressbar.Background = brushcolor_完了backgroud
                                End If
                            End If
                        End If
                    Next
                Case Else
                    ' A number above 5 only shows a message and leaves the steps as they are.
                    MessageBox.Show("多すぎます")
            End Select
            '処理中の処理を表示
            Select Case 処理中番号
                Case 0
                ' Only this one step gets the running text colour and the DoWork style. Because it
                ' runs after the loop above, it overrides the completed look given to the same
                ' step.
                Case 1 To 5
                    textBlock = TryCast(Me.FindName("TextBlock_" & 処理中番号.ToString.Trim), TextBlock)
                    textBlock.Foreground = New SolidColorBrush(Colors.Red) '処理中は赤字
                    textBlock.Foreground = brushcolor_処理中Text
                    progressbar = TryCast(Me.FindName("ProgressBar_" & 処理中番号.ToString.Trim), ProgressBar)
                    If progressbar IsNot Nothing Then
                        If style_処理中 IsNot Nothing Then
                            progressbar.Style = Nothing
                            progressbar.Style = style_処理中
                            progressbar.UpdateLayout()
                        Else
                            progressbar.Foreground = brushcolor_処理中
                            progressbar.Background = brushcolor_処理中backgroud
                        End If
                    End If
                Case Else
            End Select
            If Me.Visibility = Visibility.Visible Then
                TopMostView()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try
    End Sub
    Public Sub TopMostView()
        _TopMostStartTime = Date.Now
        Me.Dispatcher.BeginInvoke(
             New Action(Sub()
                        End Sub), DispatcherPriority.SystemIdle)
    End Sub
    ''' <summary>
    ''' The Topmost reset is posted at Send priority, so activating the window ends the topmost
    ''' state before the tick's time limit does.
    ''' </summary>
    Private Sub View_ProgressAnime_画像認識_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Dispatcher.BeginInvoke(
            New Action(Sub()
                           Me.Topmost = False
                       End Sub), DispatcherPriority.Send)
    End Sub
    Private Sub View_ProgressAnime_画像認識_GotFocus(sender As Object, e As RoutedEventArgs) Handles Me.GotFocus

    End Sub
End Class
