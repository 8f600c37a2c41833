' Shows a WPF progress window that is driven by a control file. Start stores the file path and
' starts a DispatcherTimer. On each tick the file's last write time is compared with _dtChecked前回,
' and the file is read only when it is newer. The value under key "Text" then decides the action:
' close the window and raise ProgressEnded, enter the stop state, hide or show the window, or, for
' any other value, position and show the window and hand the text to UpdateProgress. If the file
' stays missing or unchanged past a timeout, the window closes itself; the constructor sets the
' log, timeouts, brushes and default interval that Start relies on.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports FenleTra
Imports DalvoNor.Model
Imports FenleTra.Common

Public Class View_ProgressAnime
    Inherits System.Windows.Window

    ''' <summary>
    ''' Path of the control file; every tick reads from it, and a blank value makes the tick throw,
    ''' which the tick then logs.
    ''' </summary>
    Private _FilePath As String
    Private _blnIsBusy As Boolean
    Private _myfilelog As SkLog.SKFileLog
    ''' <summary>
    ''' Reference time for change detection and timeouts: Start sets it to Now, and each non-empty
    ''' read moves it to the file's write time.
    ''' </summary>
    Private _dtChecked前回 As Date
    Private WithEvents _timerCheck As System.Timers.Timer
    ''' <summary>
    ''' Idle timeout in seconds, set to 300 by the constructor; it applies only while _OverTimeCheck
    ''' is True.
    ''' </summary>
    Private _maxTimeSpan As Double
    ''' <summary>
    ''' Longer limit in seconds (3600) that replaces _maxTimeSpan once _blnStopState is True.
    ''' </summary>
    Private _maxTimeSpan2 As Double = 60 * 60 'Stop状態が継続する場合、スリープを考慮しの強制終了
    Private WithEvents _dtimerCheck As System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Set by the "Stop" and "Stop非表示" states, and nothing in this class clears it, so after either
    ''' state the window waits up to an hour without updates before closing.
    ''' </summary>
    Private _blnStopState As Boolean 'stopstate
    ''' <summary>
    ''' Gates both timeouts; without it, a missing or stale file never closes the window.
    ''' </summary>
    Private _OverTimeCheck As Boolean
    Private _Testmode As Boolean
    Private blnRun As Boolean
    Private _ResultFilePath As String
    Private _h2progressmanager As H2ProgressViewManager
    Private _TopMostStartTime As Date
    ''' <summary>
    ''' Seconds the window stays Topmost after TopMostView before a tick clears it.
    ''' </summary>
    Private _TopMostMaxTimeSpan As Double = 5
    Public Event ProgressEnded(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Together with IntervalMilliSeconds this forms the tick interval that Start reads, so it must
    ''' be set before Start; the constructor defaults give 0 s + 500 ms, a tick every half second.
    ''' </summary>
    Public Property IntervalSeconds As Integer
    Public Property IntervalMilliSeconds As Integer


#Region "property"

    Public Property TestMode As Boolean
        Get
            Return _Testmode
        End Get
        Set(value As Boolean)
            _Testmode = value
        End Set
    End Property


    ''' <summary>
    ''' Backed by blnRun, which ProgressStart sets to True and nothing in this class resets, so
    ''' after the first start this stays True for the window's lifetime.
    ''' </summary>
    ReadOnly Property IsProgressBusy As Boolean
        Get
            Return blnRun

        End Get

    End Property
    Property ProgressText As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(value As String)
            Me.TextBox1.Text = value
        End Set
    End Property

    Private _ProgressTextSub As String
    ''' <summary>
    ''' Holds the accumulated history; the getter turns Nothing into an empty string so
    ''' AddProgressTextSub can call EndsWith safely.
    ''' </summary>
    Property ProgressTextSub As String
        Get
            If _ProgressTextSub Is Nothing Then
                Return String.Empty
            Else
                Return _ProgressTextSub
            End If

        End Get
        Set(value As String)


            _ProgressTextSub = value

            ' Clearing the selection and appending replaces the whole document with the new
            ' history, rather than adding to it, so the box always mirrors _ProgressTextSub.
            RichTextBox1.SelectAll()
            RichTextBox1.Selection.Text = ""
            RichTextBox1.AppendText(value)
            If RichTextBox1.Document IsNot Nothing Then RichTextBox1.Document.LineHeight = 1
            RichTextBox1.ScrollToEnd()

        End Set
    End Property


#Region "--文字色とフォント設定--"
    Dim brushcolor_完了 As System.Windows.Media.SolidColorBrush
    Dim brushcolor_未実施 As System.Windows.Media.SolidColorBrush
    Dim brushcolor_処理中 As System.Windows.Media.SolidColorBrush

    Dim brushcolor_完了Text As System.Windows.Media.SolidColorBrush
    Dim brushcolor_処理中Text As System.Windows.Media.SolidColorBrush
    Dim brushcolor_未実施Text As System.Windows.Media.SolidColorBrush

    Dim brushcolor_完了backgroud As System.Windows.Media.SolidColorBrush
    Dim brushcolor_未実施backgroud As System.Windows.Media.SolidColorBrush
    Dim brushcolor_処理中backgroud As System.Windows.Media.SolidColorBrush
#End Region


#End Region


#Region "public Function"

    ''' <summary>
    ''' ProgressWindowの制御を行う
    ''' <paramref name="Start"></paramref>:制御ファイルのパス 
    ''' <paramref name="ProgressText"></paramref>: VisibleFirstがTrueの時表示される
    ''' <paramref name="VisibleFirst"></paramref>: ProgressWindowの表示をすぐに行うか
    ''' </summary>
    ''' <param name="FilePath">progressの情報制御ファイル名と存在パス</param>
    Public Sub Start(FilePath As String, strProgressText As String, VisibleFirst As Boolean, ViewTitle As String)
        'FilePath=セッティングgxml
        If String.IsNullOrWhiteSpace(FilePath) Then Throw New System.ArgumentException("ファイルのパスが指定されていません。")

        If System.IO.File.Exists(FilePath) = False Then
        Else
        End If

        _FilePath = FilePath
        If Me._timerCheck Is Nothing Then Me._timerCheck = New Timers.Timer
        Me.Title = ViewTitle
        Me.ProgressText = strProgressText
        'checktime=今、
        _dtChecked前回 = Now
        If VisibleFirst = False OrElse String.IsNullOrWhiteSpace(strProgressText) Then
            _OverTimeCheck = False
        Else
            _OverTimeCheck = True
        End If

        If _OverTimeCheck = True Then
            If IsProgressBusy = False Then
                ProgressStart()
            End If
        End If

        ' The timer and its handler are created only once, so calling Start again reuses them
        ' instead of attaching a second Tick handler.
        If _dtimerCheck Is Nothing Then
            _dtimerCheck = New System.Windows.Threading.DispatcherTimer(System.Windows.Threading.DispatcherPriority.Send)
            AddHandler _dtimerCheck.Tick, AddressOf _dtimerCheck_Tick
        End If

        _dtimerCheck.Interval = New TimeSpan(0, 0, 0, Me.IntervalSeconds, Me.IntervalMilliSeconds)
        _dtimerCheck.Start()

        If _Testmode Then _myfilelog.Append("[Start]_dtimerCheck.Start", EventLogEntryType.Information, 0)

    End Sub

    ''' <summary>
    ''' windowの表示位置を設定する
    ''' </summary>
    Private Sub _dtimerCheck_Tick(sender As Object, e As System.EventArgs)
        Dim strText = ""
        Try

            '前面表示になっている場合一定時間有ればはずす
            If Me.Topmost = True AndAlso (Now - _TopMostStartTime).TotalSeconds > _TopMostMaxTimeSpan Then
                Me.Topmost = False
            End If
            If String.IsNullOrWhiteSpace(_FilePath) Then Throw New System.ArgumentException("ファイルのパスが指定されていません。")

            'ファイルが無い
            If System.IO.File.Exists(_FilePath) = False Then
                Dim minCount = Int((Now - _dtChecked前回).TotalMinutes)
                If minCount Mod 2 = 0 Then
                    If _Testmode Then

                    End If
                End If

                'stop時に制御ファイルが存在しない場合は中止

                If (_OverTimeCheck = True) Then
                    If (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan Then
                        If Me._blnStopState = False OrElse (Now - _dtChecked前回).TotalSeconds > Me._maxTimeSpan2 Then
                            Me.ProgressExitAndShutDown()
                        Else
                        End If
                    End If
                End If
                Exit Sub

            End If


            Dim f As System.IO.FileInfo
            f = New System.IO.FileInfo(_FilePath)
            Dim updatetime As Date
            updatetime = f.LastWriteTime
            ' An unchanged file is never re-read, which keeps appends and restyling from repeating
            ' every 500 ms; the same timeout rules as for a missing file apply here.
            If updatetime <= _dtChecked前回 Then
                If _Testmode Then
                    Dim minCount = Int((Now - _dtChecked前回).TotalMinutes)
                    If minCount Mod 2 = 0 Then
                    End If
                End If

                If (_OverTimeCheck = True) Then
                    If (Now - _dtChecked前回).TotalSeconds > _maxTimeSpan Then
                        If Me._blnStopState = False OrElse (Now - _dtChecked前回).TotalSeconds > Me._maxTimeSpan2 Then
                            Me.ProgressExitAndShutDown()
                        Else

                        End If
                    End If
                End If
                Exit Sub
            End If

            Dim elapsedSeconds As Double
            If _Testmode Then elapsedSeconds = (Now - _dtChecked前回).TotalSeconds
            Using sr As System.IO.StreamReader = f.OpenText()
                strText = sr.ReadToEnd()
                sr.Close()
            End Using
            ' After a read with content, the last check time becomes the file's write time, not Now,
            ' so the next write must carry a strictly newer timestamp, and the 300-second timeout
            ' counts from the last real write.
            If String.IsNullOrEmpty(strText) = False Then _dtChecked前回 = updatetime
            f = Nothing
            Dim strData As New FenleTra.Common.ObraNex.DalviLin
            Dim state As String = strData.PrmGet(strText, "Text")

            ' Select Case True tests the branches in order, so the empty-file check runs before
            ' any state comparison. An empty file throws into the Catch below, and because
            ' _dtChecked前回 was not advanced, the same file is re-read on each tick and the timeout
            ' keeps counting.
            Select Case True
                Case String.IsNullOrEmpty(strText)
                    Throw New System.ArgumentException("指定のファイルに記述がありません。")
                ' "Exit", "Stop" and "Stop非表示" are compared case-insensitively, while "非表示" and
                ' "表示" must match exactly.
                Case state.ToLower = "Exit".ToLower
                    Me.ProgressExitAndShutDown()
                Case state.ToLower = "Stop".ToLower
                    Me._blnStopState = True
                Case state.ToLower = "Stop非表示".ToLower
                    '非表示でかつ、StopProgress時間を継続
                    Me._blnStopState = True
                    Me.Visibility = Windows.Visibility.Collapsed
                Case state = "非表示"

                    Me.Visibility = Windows.Visibility.Collapsed
                Case state = "表示"

                    Me.Visibility = Windows.Visibility.Visible
                ' Any other value counts as a progress update: it starts progress (turning
                ' timeouts on), moves the window near the position in 親X/親Y, restores and shows
                ' it, then applies the content.
                Case Else
                    'progressの開始をさせる
                    If IsProgressBusy = False Then
                        ProgressStart()
                    End If

                    Me.SetWindowLocation(strText)
                    If Me.WindowState = System.Windows.WindowState.Minimized Then
                        Me.WindowState = System.Windows.WindowState.Normal
                    End If

                    If Me.Visibility <> Windows.Visibility.Visible Then
                        Me.Visibility = Windows.Visibility.Visible
                    End If

                    Me.UpdateProgress(strText)
            End Select


        Catch ex As Exception
            ' Errors are only logged, so one bad file does not stop the timer, and the next tick
            ' tries again.
            If _myfilelog IsNot Nothing Then _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try

    End Sub


    ''' <summary>
    ''' ProgressWindowを画面中央に表示する
    ''' </summary>
    Public Sub ShowScreenCenter()

        If Me.WindowStartupLocation <> Windows.WindowStartupLocation.CenterScreen Then
            Return
        End If

        Try
            Dim x As Double
            Dim y As Double
            Dim sr = System.Windows.Forms.Screen.GetWorkingArea(New System.Drawing.Point(Me.Left, Me.Top))
            ' The window is lifted 300 units above centre, then clamped to the working
            ' area's origin.
            y = sr.Y + (sr.Height - Me.Height) / 2 - 300
            x = sr.X + (sr.Width - Me.Width) / 2
            If x < sr.X Then x = sr.X
            If y < sr.Y Then y = sr.Y
            Me.Left = x
            Me.Top = y

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' If either 親X or 親Y fails to parse as a Double, the window is left where it is; otherwise it
    ''' is centred on the screen containing that point and raised by 300.
    ''' </summary>
    Private Sub SetWindowLocation(strText As String)

        Dim strData As New FenleTra.Common.ObraNex.DalviLin
        Try
            Dim stringX As String = strData.PrmGet(strText, "親X")
            Dim stringY As String = strData.PrmGet(strText, "親Y")

            Dim doubleX As Double
            Dim doubleY As Double

            Dim blnX = Double.TryParse(stringX, doubleX)
            Dim blnY = Double.TryParse(stringY, doubleY)
            If blnX = False OrElse blnY = False Then
                Return
            End If

            SetWindowCenterLocation(doubleX, doubleY, 0, -300)
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Picks the first screen whose working area contains (wleft, wtop), with left and top edges
    ''' inclusive and right and bottom exclusive. If none contains it, the screen under the window's
    ''' current position is used. Only the left and top edges are clamped, so a window larger than
    ''' the area can extend past the right or bottom edge.
    ''' </summary>
    Private Sub SetWindowCenterLocation(wleft As Double, wtop As Double, offsetX As Double, offsetY As Double)
        Dim workingRectangle As System.Drawing.Rectangle = System.Drawing.Rectangle.Empty
        Try
            For Each s In System.Windows.Forms.Screen.AllScreens
                If s.WorkingArea.Left <= wleft AndAlso s.WorkingArea.Right > wleft AndAlso s.WorkingArea.Top <= wtop AndAlso s.WorkingArea.Bottom > wtop Then

                    workingRectangle = s.WorkingArea
                    Exit For
                End If
            Next
            If workingRectangle = System.Drawing.Rectangle.Empty Then
                '上記で取得できない場合
                workingRectangle = System.Windows.Forms.Screen.GetWorkingArea(New System.Drawing.Point(Me.Left, Me.Top))
            End If

            Dim y = workingRectangle.Y + (workingRectangle.Height - Me.Height) / 2 + offsetY
            Dim x = workingRectangle.X + (workingRectangle.Width - Me.Width) / 2 + offsetX
            If x < workingRectangle.X Then
                x = workingRectangle.X
            End If

            If y < workingRectangle.Y Then
                y = workingRectangle.Y
            End If

            Me.Left = x
            Me.Top = y

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The window is closed before ProgressEnded is raised, so handlers see a window that has
    ''' already closed.
    ''' </summary>
    Private Sub ProgressExitAndShutDown()
        Me.ProgressExit()
        RaiseEvent ProgressEnded(Me, New EventArgs())

    End Sub

    Private Sub ProgressExit()
        ' The timer is stopped before Close, so no tick runs against the closed window.
        _dtimerCheck.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turning on _OverTimeCheck here is what enables the idle timeouts when Start was called
    ''' without initial text.
    ''' </summary>
    Public Sub ProgressStart()
        _OverTimeCheck = True
        If blnRun = False Then
            blnRun = True
        Else
        End If
    End Sub


    Private Sub FileInitialize()
        If _h2progressmanager Is Nothing Then _h2progressmanager = New H2ProgressViewManager

        _h2progressmanager.FileInitialize()

    End Sub

    ''' <summary>
    ''' The 処理中 brushes come from the resource "MainBackGroudColor"; if that resource is not found,
    ''' both are Nothing. The loop then resets TextBlock_1 to TextBlock_5 to the 未実施 text colour,
    ''' and any name that does not resolve is skipped.
    ''' </summary>
    Private Sub ColorInitialize()
        Dim converter As New System.Windows.Media.BrushConverter

        Dim brushcolor_Black As System.Windows.Media.SolidColorBrush = Me.TryFindResource("MainBackGroudColor")
        brushcolor_完了 = DirectCast(converter.ConvertFromString("#FF86D1E3"), System.Windows.Media.SolidColorBrush)
        brushcolor_未実施 = DirectCast(converter.ConvertFromString("#FFF0F0EF"), System.Windows.Media.SolidColorBrush)

        brushcolor_完了Text = DirectCast(converter.ConvertFromString("White"), System.Windows.Media.SolidColorBrush)
        brushcolor_未実施Text = DirectCast(converter.ConvertFromString("#FF999999"), System.Windows.Media.SolidColorBrush)

        brushcolor_完了backgroud = DirectCast(converter.ConvertFromString("#FFF0F0EF"), System.Windows.Media.SolidColorBrush)
        brushcolor_未実施backgroud = DirectCast(converter.ConvertFromString("#FF86D1E3"), System.Windows.Media.SolidColorBrush)


        brushcolor_処理中Text = DirectCast(converter.ConvertFromString("White"), System.Windows.Media.SolidColorBrush)

        brushcolor_処理中 = brushcolor_Black
        brushcolor_処理中backgroud = brushcolor_Black


        '==初期状態としてカラー設定
        Dim i = 1
        Dim tbitem As System.Windows.Controls.TextBlock
        Do
            'テキストブロックへの参照を取得する
            tbitem = TryCast(Me.FindName("TextBlock_" & i.ToString.Trim), System.Windows.Controls.TextBlock)
            If tbitem IsNot Nothing Then
                tbitem.Foreground = brushcolor_未実施Text 'グレー
            End If
            i += 1
        Loop Until i > 5

    End Sub

#End Region


    ''' <summary>
    '''updatefilemode  Progress
    ''' </summary>
    ''' <param name="strText"></param>
    ''' <remarks></remarks>

    Public Sub UpdateProgress(strText As String)

        Dim strData As New FenleTra.Common.ObraNex.DalviLin
        Dim tbitem As System.Windows.Controls.TextBlock
        Dim probaritem As System.Windows.Controls.ProgressBar

        Dim flog As New FenleTra.Common.SkLog.SKFileLog
        Try
            Dim text = strData.PrmGet(strText, "text")
            ' A non-blank text key also brings back a hidden or minimised window.
            If String.IsNullOrWhiteSpace(text) = False Then
                Me.ProgressText = text
                If Me.Visibility <> Windows.Visibility.Visible Then
                    Me.Visibility = Windows.Visibility.Visible
                End If
                If Me.WindowState = WindowState.Minimized Then
                    Me.WindowState = WindowState.Normal

                End If

            End If

            Dim subText = strData.PrmGet(strText, "subtext")
            Me.AddProgressTextSub(subText)
            Me.OutputProgressTextSub()

            'progressbar.state=progressbar,fontcolor
            Dim state As String
            Dim i As Integer
            Dim c As Integer
            Dim stylecomplete As System.Windows.Style
            Dim style As System.Windows.Style

            Dim maxnum = 0
            ' Non-numeric or missing values leave both numbers at 0, which changes no colours.
            If IsNumeric(strData.PrmGet(strText, "実行番号")) = True Then
                maxnum = CInt(strData.PrmGet(strText, "実行番号"))
            End If
            c = 0
            If IsNumeric(strData.PrmGet(strText, "処理中番号")) = True Then
                c = CInt(strData.PrmGet(strText, "処理中番号"))
            End If

            state = strData.PrmGet(strText, "state")
            '===title設定
            Dim str実行内容 As String = strData.PrmGet(strText, "実行内容タイトル")
            ' Titles map in order to TextBlock_1, TextBlock_2 and so on from the comma-separated
            ' list; empty entries keep the block's existing text.
            Dim arr実行内容() As String = Split(str実行内容, ",")
            stylecomplete = Me.TryFindResource("ProgressBarStyle_Complete")
            style = Me.TryFindResource("ProgressBarStyle_DoWork")


            '===title設定終
            For i = 1 To arr実行内容.Count 'numが5できてもWhile はまわってしまうため

                'テキストブロックへの参照を取得する
                tbitem = TryCast(Me.FindName("TextBlock_" & i.ToString.Trim), System.Windows.Controls.TextBlock)
                If tbitem IsNot Nothing Then

                    If String.IsNullOrEmpty(arr実行内容(i - 1)) = True Then

                    Else
                        tbitem.Text = arr実行内容(i - 1)
                    End If
                Else

                End If
            Next

            ' Values above 5 or below 0 show a message and skip the completion styling; the
            ' current-item step below still runs.
            Select Case maxnum

                Case 0

                Case 1 To 5
                    For i = 1 To maxnum
                        '完了 state
                        If state = "処理中" Then
                            tbitem = TryCast(Me.FindName("TextBlock_" & i.ToString.Trim), System.Windows.Controls.TextBlock)

                            If tbitem IsNot Nothing Then
                                tbitem.Foreground = New SolidColorBrush(Media.Colors.Red)
                                tbitem.Foreground = brushcolor_処理中Text

                            End If
                        Else
                            '完了時

                            tbitem = TryCast(Me.FindName("TextBlock_" & i.ToString.Trim), System.Windows.Controls.TextBlock)
                            tbitem.Foreground = brushcolor_完了Text

                            'プログレスバーへの参照を取得する
                            'プログレスバーへの参照を取得する
                            probaritem = TryCast(Me.FindName("ProgressBar_" & i.ToString.Trim), System.Windows.Controls.ProgressBar)
                            If probaritem IsNot Nothing Then
                                ' The complete style is preferred; the brushes are a fallback for
                                ' when ProgressBarStyle_Complete is not found.
                                If stylecomplete IsNot Nothing Then
                                    probaritem.Style = Nothing
                                    probaritem.Style = stylecomplete
                                    probaritem.UpdateLayout()
                                Else
                                    probaritem.Foreground = brushcolor_完了
                                    probaritem.Background = brushcolor_完了backgroud

                                End If

                            End If

                        End If
                    Next
                Case Else
                    MessageBox.Show("多すぎます")
            End Select

            ' Numbers outside 1–5 leave every item unchanged.
            Select Case c

                Case 0 'アニメーション

                Case 1 To 5
                    tbitem = TryCast(Me.FindName("TextBlock_" & c.ToString.Trim), System.Windows.Controls.TextBlock)
                    tbitem.Foreground = New SolidColorBrush(Media.Colors.Red)
                    tbitem.Foreground = brushcolor_処理中Text
                    'プログレスバーへの参照を取得する
                    probaritem = TryCast(Me.FindName("ProgressBar_" & c.ToString.Trim), System.Windows.Controls.ProgressBar)
                    If probaritem IsNot Nothing Then
                        If style IsNot Nothing Then
                            probaritem.Style = Nothing
                            probaritem.Style = style
                            probaritem.UpdateLayout()
                        Else
                            probaritem.Foreground = brushcolor_処理中
                            probaritem.Background = brushcolor_処理中backgroud

                        End If


                    End If

                Case Else

            End Select

            ' Only a visible window is brought to the front; the 5-second timer in the tick
            ' handler later releases it.
            If Me.Visibility = Windows.Visibility.Visible Then
                Me.TopMostView()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Records the start time that the tick handler compares against _TopMostMaxTimeSpan.
    ''' </summary>
    Sub TopMostView()
        _TopMostStartTime = System.DateTime.Now
        Me.Topmost = True
        Me.Dispatcher.BeginInvoke(Sub()
                                  End Sub, System.Windows.Threading.DispatcherPriority.SystemIdle)

    End Sub

    ''' <summary>
    ''' Blank input and text that the history already ends with are ignored, so repeated reads do
    ''' not add duplicates. Example: history "abc" with new "bc" stays "abc".
    ''' </summary>
    Private Sub AddProgressTextSub(strData2 As String)
        If String.IsNullOrWhiteSpace(strData2) = True Then
            Exit Sub
        End If
        If Me.ProgressTextSub.EndsWith(strData2) = True Then
            Exit Sub
        End If
        Me.ProgressTextSub &= strData2

    End Sub


    ''' <summary>
    ''' Passes the whole history, not just the latest piece, as "履歴Text=…;" to the
    ''' H2ProgressViewManager, creating the manager if needed.
    ''' </summary>
    Private Sub OutputProgressTextSub()
        Try
            If _h2progressmanager Is Nothing Then _h2progressmanager = New H2ProgressViewManager

            Dim str As String = "履歴Text=" & Me.ProgressTextSub & ";"
            _h2progressmanager.OutputFileCreat(str)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        _myfilelog = New SkLog.SKFileLog
        With _myfilelog
            ' The log is written in shift_jis to the path given by Global_Variable.GetLogFilePath.
            .strLogFile = DalvoNor.Model.Global_Variable.GetLogFilePath()
            .textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
        End With

        _maxTimeSpan = 300

        Me.Cursor = System.Windows.Input.Cursors.Wait
        Me.TextBox1.Cursor = System.Windows.Input.Cursors.Wait
        Me.RichTextBox1.Cursor = System.Windows.Input.Cursors.Wait
        ' Required for ShowScreenCenter, which does nothing under any other startup location.
        Me.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
        Me.FileInitialize()
        ColorInitialize()
        ' Defaults that callers can change through the properties before calling Start.
        _IntervalSeconds = 0
        _IntervalMilliSeconds = 500
    End Sub

    ''' <summary>
    ''' Whenever the window is activated, its topmost flag is cleared at Send priority instead of
    ''' waiting for the 5-second tick.
    ''' </summary>
    Private Sub View_ProgressAnime_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Dispatcher.BeginInvoke(Sub()

                                      Me.Topmost = False

                                  End Sub, System.Windows.Threading.DispatcherPriority.Send)
    End Sub

    Private Sub View_ProgressAnime_GotFocus(sender As Object, e As RoutedEventArgs) Handles Me.GotFocus
    End Sub

End Class
