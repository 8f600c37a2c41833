' Bridges callers to a PDF viewer object loaded from a separate executable, and drives that viewer
' from a polled order text file. The constructor loads the viewer through CreatePDFViewerInstance,
' and most interface members forward to it or fall back to cached values once it is gone. A 500 ms
' DispatcherTimer, started by StartExe or ShowPDF, reads the order file in _timer_Tick and turns
' its key=value lines and command word into show, print, close or dispose calls. Each window
' opened this way is recorded in _dicPDF. When the viewer reports that the last recorded window
' has closed, the timer stops and PDFViewerWindowClosed is raised.
Imports System.Runtime.Remoting
Imports System.Windows.Threading
Imports FenleTra.Common.ObraNex

Friend Class TalveDexMainManager
    Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new DispatcherTimer wires it to _timer_Tick
    ''' through the Handles clause, and setting it to Nothing detaches the handler. Whether it is
    ''' Nothing or enabled is also what IsBusy reports.
    ''' </summary>
    Private WithEvents _timer As DispatcherTimer
    ''' <summary>
    ''' Set only by CreatePDFViewerInstance and cleared by Dispose. Members that check it for
    ''' Nothing return False, 0 or Nothing after disposal.
    ''' </summary>
    Private WithEvents skAHPDFView As FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager
    ''' <summary>
    ''' Set only by StartExe. While it stays Date.MinValue, _timer_Tick skips its age check on the
    ''' order file.
    ''' </summary>
    Private _dtTimerStart As Date

    ''' <summary>
    ''' Maps a shown PDF path to the window ID that was in the order file; created lazily by the
    ''' "show" command in _timer_Tick.
    ''' </summary>
    Private _dicPDF As Dictionary(Of String, String)
    Private _PDFWindowSubTitle As String
    Private _p As Process

    ''' <summary>
    ''' The setter keeps a local copy, so a value set while no viewer exists is still returned. Once
    ''' a viewer exists, the getter reports the viewer's own value.
    ''' </summary>
    Property PDFWindowSubTitle As String Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.PDFWindowSubTitle
        Get
            If skAHPDFView Is Nothing Then
                Return _PDFWindowSubTitle
            Else
                Return skAHPDFView.PDFWindowSubTitle
            End If
        End Get
        Set(value As String)
            _PDFWindowSubTitle = value
            If skAHPDFView IsNot Nothing Then
                skAHPDFView.PDFWindowSubTitle = value
            End If
        End Set
    End Property


    Public Function ShowWebPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ShowWebPDF
        Try
            ' Calls the viewer without a Nothing check, so after Dispose the call raises an
            ' exception, which the Catch rethrows unchanged.
            Return skAHPDFView.ShowWebPDF(strFileName, intPageNo, strErrorMessage)
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' None of the arguments are used. The method only makes sure the polling timer exists and is
    ''' running, so the actual display happens when _timer_Tick reads the order file.
    ''' </summary>
    Public Function ShowPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, strWindowTitle As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ShowPDF
        Try
            If _timer Is Nothing Then
                _timer = New DispatcherTimer()
                _timer.Interval = New TimeSpan(0, 0, 0, 0, 500)
            End If
            If _timer.IsEnabled = False Then
                _timer.Start()
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function PrintDirectPDF(strFileName As String, ByRef strErrorMessage As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.PrintDirectPDF
        Try
            ' The page number -99999 is the marker that _timer_Tick also uses to choose direct
            ' printing over display.
            Return skAHPDFView.ShowWebPDF(strFileName, -99999, strErrorMessage)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ShowWebPDFWithKeyWord(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ShowWebPDFWithKeyWord
        Try
            Return skAHPDFView.ShowWebPDFWithKeyWord(strFileName, intPageNo, strKeyWord, strErrorMessage)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns False instead of throwing when the viewer has already been disposed.
    ''' </summary>
    Public Function ShowWebPDFWithKeyWord_Sub(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ShowWebPDFWithKeyWord_Sub

        Try
            If skAHPDFView Is Nothing Then
                Return False
            End If
            Return skAHPDFView.ShowWebPDFWithKeyWord_Sub(strFileName, intPageNo, strKeyWord, strErrorMessage, windowID, PDFWindowTitle)

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Function ShowWebPDF_Sub(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ShowWebPDF_Sub

        Try
            If skAHPDFView Is Nothing Then
                Return False
            End If
            Return skAHPDFView.ShowWebPDF_Sub(strFileName, intPageNo, strErrorMessage, windowID, PDFWindowTitle)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Runs from the constructor, so a missing viewer executable makes construction itself throw.
    ''' </summary>
    Private Sub CreatePDFViewerInstance()

        Try

            Dim strExePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AHPDFViewer", "FenleTra.Win.TalveDex.exe")
            If Not IO.File.Exists(strExePath) Then
                ' The message names the expected executable path.
                Throw New ApplicationException(strExePath & "がありません。メンテナンスが適切に行われているか確認してください。")
            End If

            ' CreateInstanceFrom loads the assembly from the given path and returns a handle, and
            ' Unwrap yields the object, which is then used through the shared interface.
            Dim objHandle As ObjectHandle = Activator.CreateInstanceFrom(strExePath, "FenleTra.Win.TalveDex.AHPDFViewerManager")
            skAHPDFView = DirectCast(objHandle.Unwrap(), FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager)
            skAHPDFView.PrintButtonVisible = False
            ' Removing before adding guarantees that _timer_Tick's sibling handler is attached
            ' exactly once, even if this method were called again.
            RemoveHandler skAHPDFView.PDFViewerWindowClosed, AddressOf skAHPDFView_PDFViewerWindowClosed
            AddHandler skAHPDFView.PDFViewerWindowClosed, AddressOf skAHPDFView_PDFViewerWindowClosed

            objHandle = Nothing


            ' The timer is only created here, not started. Polling begins with StartExe or
            ' ShowPDF.
            If _timer Is Nothing Then
                _timer = New DispatcherTimer()
                _timer.Interval = New TimeSpan(0, 0, 0, 0, 500)
            End If
        Catch ex As Exception

            Throw
        End Try
    End Sub


    Dim _HyojiSettei As String
    ''' <summary>
    ''' Setting this can change _KidoMode, which selects the order file name, and it pushes the PDF
    ''' icon to the viewer. _timer_Tick assigns it whenever an order file carries a HyojiSettei=
    ''' line.
    ''' </summary>
    Property HyojiSettei As String Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.HyojiSettei
        Get
            Return _HyojiSettei
        End Get
        Set(value As String)
            _HyojiSettei = value
            Dim dalviLin As New DalviLin
            Dim strMode As String = dalviLin.PrmGet(value, "Mode")

            ' An empty or missing Mode entry leaves the previous _KidoMode in place.
            If Not String.IsNullOrEmpty(strMode) Then
                _KidoMode = strMode.Trim
            End If
            Dim strProKubun As String = dalviLin.PrmGet(value, "ProKubun")
            Dim Icon As System.Drawing.Icon

            Try

                ' If assigning the icon fails, the error is shown in a message box and the loaded
                ' icon is disposed, so it is not left half-owned.
                Icon = My.Resources.Pdf_16px_32px_64px
                If Icon IsNot Nothing Then
                    Me.IconImage = Icon
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                If Icon IsNot Nothing Then
                    Icon.Dispose()
                    Icon = Nothing
                End If
            End Try

            Exit Property
        End Set
    End Property

    ''' <summary>
    ''' The icon is not cached locally. Without a viewer, the getter returns Nothing and the setter
    ''' does nothing.
    ''' </summary>
    Property IconImage As Drawing.Icon Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.IconImage
        Get
            If skAHPDFView Is Nothing Then
                Return Nothing
            Else
                Return skAHPDFView.IconImage
            End If
        End Get
        Set(value As Drawing.Icon)
            If skAHPDFView IsNot Nothing Then
                skAHPDFView.IconImage = value
            End If
        End Set
    End Property
    Dim _PrintButtonVisivle As Boolean = False
    ''' <summary>
    ''' As with PDFWindowSubTitle, the value is cached so the getter still answers after the viewer
    ''' is disposed.
    ''' </summary>
    Property PrintButtonVisible As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.PrintButtonVisible
        Get
            If skAHPDFView Is Nothing Then
                Return _PrintButtonVisivle
            Else
                Return skAHPDFView.PrintButtonVisible
            End If
        End Get
        Set(value As Boolean)
            _PrintButtonVisivle = value
            If skAHPDFView IsNot Nothing Then
                skAHPDFView.PrintButtonVisible = value
            End If
        End Set
    End Property


    Sub New()
        CreatePDFViewerInstance()
    End Sub

    Private _TempFolderPath As String
    Private _KidoMode As String = ""

    Property TempFolderPath As String Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.TempFolderPath
        Get
            Return _TempFolderPath
        End Get
        Set(value As String)
            _TempFolderPath = value
        End Set
    End Property
    Public Event PDFViewerWindowClosed(sender As Object, e As FenleTra.Win.Interface_TalveDex.AHPDFViewerClosedEventArgs) Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.PDFViewerWindowClosed


    Private _pPDFViewerMain As Process
    Private _strPDFOrderPath As String

    ''' <summary>
    ''' Last write time of the order file that has already been handled. Nothing here means
    ''' Date.MinValue, so the first existing file always counts as new.
    ''' </summary>
    Private _fileupdatetime As Date = Nothing

    ''' <summary>
    ''' The cached order file path that _timer_Tick reads from. Once set, later changes to _KidoMode
    ''' do not change it.
    ''' </summary>
    Private _strorderfilepath As String

    ''' <summary>
    ''' The viewer raises this for each window it closes. This class passes it on only when no
    ''' recorded window remains.
    ''' </summary>
    Private Sub skAHPDFView_PDFViewerWindowClosed(sender As Object, e As FenleTra.Win.Interface_TalveDex.AHPDFViewerClosedEventArgs)

        If skAHPDFView IsNot Nothing Then
            Dim windowID As String = e.WindowID

            If _dicPDF IsNot Nothing Then
                ' The event's WindowID may match either the key (the PDF path) or the stored
                ' window ID, so both are tried and the first matching entry is removed.
                If _dicPDF.ContainsKey(windowID) Then
                    _dicPDF.Remove(windowID)
                Else
                    If _dicPDF.ContainsValue(windowID) Then

                        Dim strKey As String = (From s In _dicPDF Where s.Value = windowID).First.Key

                        _dicPDF.Remove(strKey)
                    End If
                End If

            End If


            ' Stopping and clearing the timer here makes IsBusy return False and ends polling
            ' until StartExe or ShowPDF runs again.
            If _dicPDF Is Nothing OrElse _dicPDF.Count = 0 Then
                If _timer IsNot Nothing Then
                    _timer.Stop()
                    _timer = Nothing
                End If
                _blnBusy = False
                RaiseEvent PDFViewerWindowClosed(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Stops polling but keeps the timer object, so IsBusy falls back to _blnBusy, which is cleared
    ''' here.
    ''' </summary>
    Public Sub Close() Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.Close
        If skAHPDFView Is Nothing Then
            Exit Sub
        Else
            If _timer IsNot Nothing Then
                _timer.Stop()
            End If
            skAHPDFView.Close()
            _blnBusy = False
        End If
    End Sub

    Public Sub Close(strPath As String) Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.Close

        If skAHPDFView Is Nothing Then
            Exit Sub
        Else

            ' A list of paths is split by GetFilesPath, and only paths found in _dicPDF as a key
            ' or as a window ID are closed. A single path goes straight to the viewer even if it
            ' was never recorded.
            If strPath.Contains(",") OrElse strPath.Contains("|") Then
                Dim arrPath As String() = GetFilesPath(strPath)

                For Each strtemp In arrPath
                    If _dicPDF IsNot Nothing AndAlso _dicPDF.Count <> 0 Then
                        If _dicPDF.ContainsKey(strtemp) OrElse _dicPDF.ContainsValue(strtemp) Then
                            skAHPDFView.Close(strtemp)
                        End If
                    End If
                Next
            Else
                skAHPDFView.Close(strPath)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Splits a list of paths in priority order: by "|", then by "[,]" with empty parts dropped,
    ''' and otherwise by plain commas with PDF paths that themselves contain commas put back
    ''' together.
    ''' </summary>
    Private Function GetFilesPath(strPath As String) As String()
        Dim arrFilePath As String()

        If strPath.Contains("|") Then
            arrFilePath = strPath.Split("|"c)
        ElseIf strPath.Contains("[,]") Then
            arrFilePath = strPath.Split(New String() {"[,]"}, StringSplitOptions.RemoveEmptyEntries)
        Else
            ' Example: "C:\a,b.pdf,C:\c.pdf" splits into "C:\a", "b.pdf" and "C:\c.pdf". "C:\a"
            ' has no extension, so it is held. "b.pdf" is then joined to it as "C:\a,b.pdf", and
            ' "C:\c.pdf" is added alone, giving two paths.
            arrFilePath = strPath.Split(","c)
            Dim pdflist As New List(Of String)
            pdflist.Clear()
            Dim strTmp As String = ""
            For Each strPath1 As String In arrFilePath
                Select Case IO.Path.GetExtension(strPath1).ToLower

                    Case ".pdf"
                        If String.IsNullOrEmpty(strTmp) Then
                            pdflist.Add(strPath1)
                        Else
                            pdflist.Add(strTmp + "," + strPath1)
                        End If


                        strTmp = ""


                    ' An Excel fragment drops any held prefix. Fragments with any other extension
                    ' match no case and are skipped without touching the held prefix.
                    Case ".xls", ".xlsx", ".xlsm"

                        strTmp = ""

                    ' Only one fragment is held at a time, so a second fragment with no extension
                    ' replaces the first.
                    Case ""
                        strTmp = strPath1

                End Select

            Next

            arrFilePath = pdflist.ToArray
        End If

        Return arrFilePath
    End Function

    ''' <summary>
    ''' Disposes the viewer's icon and the viewer itself, then raises PDFViewerWindowClosed with
    ''' empty event arguments. This is the only place where that event is raised without a window
    ''' ID.
    ''' </summary>
    Public Sub Dispose() Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.Dispose
        If skAHPDFView Is Nothing Then
            Exit Sub
        Else
            If skAHPDFView.IconImage IsNot Nothing Then
                skAHPDFView.IconImage.Dispose()
            End If

            ' The handler is detached before the viewer is disposed, so windows closed during
            ' disposal do not reach skAHPDFView_PDFViewerWindowClosed.
            RemoveHandler skAHPDFView.PDFViewerWindowClosed, AddressOf skAHPDFView_PDFViewerWindowClosed
            If _timer IsNot Nothing Then
                Try
                    _timer.Stop()
                Catch ex As Exception
                End Try
            End If
            skAHPDFView.Dispose()
            skAHPDFView = Nothing
            GC.SuppressFinalize(Me)
            RaiseEvent PDFViewerWindowClosed(Me, New FenleTra.Win.Interface_TalveDex.AHPDFViewerClosedEventArgs())

        End If

    End Sub

    ''' <summary>
    ''' Like GetPageCount and GetPageSizeAll, this returns a neutral value (False, 0 or Nothing)
    ''' once the viewer has been disposed.
    ''' </summary>
    Public Function ToJpegFromPDF(PDFFilePath As String, OutputPath As String, DPI As Integer) As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.ToJpegFromPDF
        If skAHPDFView IsNot Nothing Then
            Return skAHPDFView.ToJpegFromPDF(PDFFilePath, OutputPath, DPI)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' PDFの頁数を取得する
    ''' </summary>
    ''' <param name="PDFFilePath">PDFのパス</param>
    ''' <returns>PDFの頁数</returns>
    ''' <remarks></remarks>
    Public Function GetPageCount(PDFFilePath As String) As Integer Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.GetPageCount
        If skAHPDFView IsNot Nothing Then
            Return skAHPDFView.GetPageCount(PDFFilePath)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' PDFの頁数を取得する
    ''' </summary>
    ''' <param name="PDFFilePath">PDFのパス</param>
    ''' <returns>PointのListにて頁とHeighWidthを返す</returns>
    ''' <remarks></remarks>
    Public Function GetPageSizeAll(PDFFilePath As String) As Dictionary(Of Integer, Point) Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.GetPageSizeAll
        If skAHPDFView IsNot Nothing Then
            Return skAHPDFView.GetPageSizeAll(PDFFilePath)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Starts the main executable from the application base folder with an empty argument and no
    ''' window, and keeps the Process in _pPDFViewerMain. Any failure to start is ignored.
    ''' </summary>
    Private Sub ExecutePDFViewer()
        Dim pdfFilePath As String = ""
        Try


            Dim strCommandLine As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FenleTra.Win.TalveDexMain.exe")

            Dim strPDFViewerPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AHPDFViewer")


            Dim startInfo As New ProcessStartInfo(strCommandLine, pdfFilePath) With {.CreateNoWindow = True, .UseShellExecute = False}

            With startInfo.EnvironmentVariables
                ' Because strPDFViewerPath is already a full path, Path.Combine returns it
                ' unchanged, so the child process's PATH gains the AHPDFViewer folder.
                .Item("PATH") &= System.IO.Path.PathSeparator & System.IO.Path.Combine(IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location), strPDFViewerPath)
            End With

            Dim p As Process = Process.Start(startInfo)
            _pPDFViewerMain = p

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs every 500 ms. It reads the order file only when its write time has changed, gathers its
    ''' fields and one command word, then acts on that command.
    ''' </summary>
    Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick

        Dim strOrderFilePath As String = _strorderfilepath
        ' With a Mode of, for example, "X", the file read is
        ' temp\H2ProgressView\X_SKAKPDFViewer.txt next to the executing assembly. Without a Mode,
        ' it is SKAKPDFViewer.txt.
        If String.IsNullOrWhiteSpace(strOrderFilePath) Then
            Dim strExecutingPath As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
            If String.IsNullOrWhiteSpace(_KidoMode) Then
                strOrderFilePath = IO.Path.Combine(strExecutingPath, "temp", "H2ProgressView", "SKAKPDFViewer.txt")
            Else
                strOrderFilePath = IO.Path.Combine(strExecutingPath, "temp", "H2ProgressView", _KidoMode & "_SKAKPDFViewer.txt")
            End If
            _strorderfilepath = strOrderFilePath
        End If
        If IO.File.Exists(strOrderFilePath) = False Then
            Exit Sub
        End If




        Dim PDFInfo As New IO.FileInfo(strOrderFilePath)

        ' An unchanged write time means the same order has already been handled, so the file is
        ' not read again.
        If _fileupdatetime = PDFInfo.LastWriteTime Then
            Exit Sub
        End If

        _fileupdatetime = PDFInfo.LastWriteTime

        ' The write time is recorded before this check, so a file written more than 100 seconds
        ' before StartExe is skipped once and then ignored until it is rewritten. Example: a timer
        ' started at 10:00:00 ignores a file written at 09:58:00, which is earlier than 09:58:20.
        If _dtTimerStart <> Date.MinValue AndAlso PDFInfo.LastWriteTime < _dtTimerStart.AddSeconds(-100) Then
            Exit Sub
        End If

        Dim line As String
        Try
            Using r As System.IO.StreamReader = PDFInfo.OpenText()
                line = r.ReadToEnd()
                r.Close()
            End Using
        Catch ex As IO.IOException
            ' Resetting the stored time makes the next tick retry a file that was locked, for
            ' instance while it was still being written.
            _fileupdatetime = Nothing
            Exit Sub
        End Try

        'PDFPath=C:\temp\NANX20170712.xls-0705ii.pdf
        'PDFPage=1
        'PDFKeyWord=
        'PDFWindowTitle=
        'PDFWindowSubTitle=
        'PrintButtonVisible=TRUE
        'windowID=NANX20170712.xls-0705ii.pdf

        Dim ArrayLines() As String = Split(line, vbNewLine, , CompareMethod.Text)
        Dim PDFpath As String = Nothing
        Dim PDFpage As String = Nothing
        Dim PDFKeyWord As String = Nothing
        Dim PDFWindowTitle As String = Nothing
        Dim windowID As String = Nothing
        Dim PDFWindowSubTitle As String = ""
        Dim PrintButtonVisible As Boolean = Nothing

        Dim WindowCommand As String = ""

        ' Key prefixes are matched case-sensitively, while command words are matched in any case.
        ' If a field appears more than once, the last occurrence wins, and if several command
        ' words appear, the last one wins.
        For Each linet As String In ArrayLines
            Select Case True
                Case linet Is Nothing
                    Continue For
                Case linet.StartsWith("PDFPath=")
                    PDFpath = linet.Substring("PDFPath=".Length)
                Case linet.StartsWith("PDFPage=")
                    PDFpage = linet.Substring("PDFPage=".Length)
                Case linet.StartsWith("PDFKeyWord=")
                    PDFKeyWord = linet.Substring("PDFKeyWord=".Length)
                Case linet.StartsWith("PDFKeyWord=")
                    PDFKeyWord = linet.Substring("PDFKeyWord=".Length)
                Case linet.StartsWith("PDFWindowTitle=")
                    PDFWindowTitle = linet.Substring("PDFWindowTitle=".Length)
                Case linet.StartsWith("windowID=")
                    windowID = linet.Substring("windowID=".Length)

                ' ChangeWindowTitle is accepted as a command word here, but no branch in the
                ' dispatch below matches it.
                Case linet.ToLower = "close", linet.ToLower = "show", linet.ToLower = "ChangePrintButtonVisible".ToLower, linet.ToLower = "ChangeWindowTitle".ToLower, linet.ToLower = "ChangeWindowSubTitle".ToLower, linet.ToLower = "dispose", linet.ToLower = "directprint"

                    WindowCommand = linet.ToLower

                ' A bare "true" or "false" line sets the print button flag just like a
                ' PrintButtonVisible= line does.
                Case linet.ToLower = "true"
                    PrintButtonVisible = True
                Case linet.ToLower = "false"
                    PrintButtonVisible = False
                ' Applied immediately during parsing, so a Mode given here affects only later
                ' ticks and only while the file path is not yet cached.
                Case linet.StartsWith("HyojiSettei=")
                    HyojiSettei = linet.Substring("HyojiSettei=".Length)
                Case linet.StartsWith("PDFWindowSubTitle=")
                    PDFWindowSubTitle = linet.Substring("PDFWindowSubTitle=".Length)
                Case linet.StartsWith("PrintButtonVisible=")
                    Dim str As String = linet.Substring("PrintButtonVisible=".Length).ToLower
                    Select Case str
                        Case "true"
                            PrintButtonVisible = True
                        Case Else
                            PrintButtonVisible = False
                    End Select

            End Select

        Next

        Dim strErr As String = Nothing
        Dim intPagenum As Integer
        ' Without a command word, the parsed fields are discarded and nothing happens.
        Select Case WindowCommand

            ' With no path, everything is closed. With a path, only those windows are closed, and
            ' the path may be a list as handled by GetFilesPath.
            Case "close"
                If String.IsNullOrWhiteSpace(PDFpath) Then
                    Me.Close()
                    _blnBusy = False

                Else
                    Close(PDFpath)
                End If


                Return

            ' Prints the file, and if no displayed window is recorded, disposes the whole viewer,
            ' because printing leaves nothing on screen to wait for.
            Case "directprint"
                If Not String.IsNullOrWhiteSpace(PDFpath) AndAlso IO.File.Exists(PDFpath) Then

                    PrintDirectPDF(PDFpath, strErr)

                    If _dicPDF Is Nothing OrElse _dicPDF.Count = 0 Then
                        _blnBusy = False
                        Me.Dispose()
                    End If

                End If

                Exit Sub
            Case "show"

                ' All three conditions must hold: a path is given, the file exists, and the page
                ' number parses as an integer. Otherwise the order is silently ignored.
                If Not String.IsNullOrWhiteSpace(PDFpath) _
                    AndAlso IO.File.Exists(PDFpath) _
                    AndAlso Integer.TryParse(PDFpage, intPagenum) Then

                    Me.PDFWindowSubTitle = PDFWindowSubTitle
                    Me.PrintButtonVisible = PrintButtonVisible
                    ' A page of -99999 turns "show" into the same direct print as the
                    ' "directprint" command.
                    If intPagenum = -99999 Then
                        PrintDirectPDF(PDFpath, strErr)
                        If _dicPDF Is Nothing OrElse _dicPDF.Count = 0 Then
                            _blnBusy = False
                            Me.Dispose()
                        End If
                    Else
                        If ShowWebPDFWithKeyWord_Sub(PDFpath, intPagenum, PDFKeyWord, strErr, windowID, PDFWindowTitle) = True Then

                            If _dicPDF Is Nothing Then
                                _dicPDF = New Dictionary(Of String, String)
                                _dicPDF.Clear()
                            End If

                            ' The first window ID recorded for a path is kept, even if the same
                            ' path is shown again with another ID.
                            If Not _dicPDF.ContainsKey(PDFpath) Then
                                _dicPDF.Add(PDFpath, windowID)
                            End If

                        Else
                            If Not String.IsNullOrWhiteSpace(strErr) Then

                            End If
                        End If
                    End If

                End If


            ' After this, members that depend on the viewer return False, 0 or Nothing, and later
            ' "show" orders fail quietly.
            Case "Dispose".ToLower
                Me.Dispose()
                _blnBusy = False
            Case "ChangePrintButtonVisible".ToLower
                Me.PrintButtonVisible = PrintButtonVisible
            Case "ChangeWindowSubTitle".ToLower
                Me.PDFWindowSubTitle = PDFWindowSubTitle

        End Select

    End Sub

    ''' <summary>
    ''' Always replaces any existing timer and records the start time used by the 100-second age
    ''' check in _timer_Tick.
    ''' </summary>
    Public Sub StartExe()
        _timer = New DispatcherTimer()
        _timer.Interval = New TimeSpan(0, 0, 0, 0, 500)
        _dtTimerStart = Now
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Writes an order in the format that _timer_Tick parses. It always uses the file name without
    ''' a Mode prefix and writes no command word line.
    ''' </summary>
    Private Sub UpdatePDFViewerOrderText(strFileName As String, intPageNo As Integer, strKeyWord As String, windowID As String, PDFWindowTitle As String, ByRef strErrorMessage As String)
        Dim strOrderFilePath As String = _strPDFOrderPath
        If String.IsNullOrWhiteSpace(strOrderFilePath) Then
            Dim strExecutingPath As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
            strOrderFilePath = IO.Path.Combine(strExecutingPath, "temp", "H2ProgressView", "SKAKPDFViewer.txt")
            _strPDFOrderPath = strOrderFilePath
        End If

        Dim sb As New Text.StringBuilder
        sb.Clear()
        sb.Append("PDFPath=")
        sb.AppendLine(strFileName)
        sb.Append("PDFPage=")
        ' AppendLine with an Integer takes the Object overload, so the number is written in its
        ' text form, for example "-99999".
        sb.AppendLine(intPageNo)
        sb.Append("PDFKeyWord=")
        sb.AppendLine(strKeyWord)
        sb.Append("PDFWindowTitle=")
        sb.AppendLine(PDFWindowTitle)
        sb.Append("windowID=")
        sb.AppendLine(windowID)

        ' The write runs on a separate task, but Wait blocks the caller until the file is written,
        ' and any exception from the write surfaces from Wait.
        Dim t As New Threading.Tasks.Task(Sub()


                                              IO.File.WriteAllText(strOrderFilePath, sb.ToString)

                                          End Sub)
        t.Start()
        t.Wait()

    End Sub

    ''' <summary>
    ''' Becomes True only where this class sets it and is cleared by Close, Dispose and the last
    ''' window closing. IsBusy consults it only while the timer exists but is stopped.
    ''' </summary>
    Private _blnBusy As Boolean = False 'Timer以外でBusyになっている場合に使用


    ''' <summary>
    ''' Reports True for as long as polling runs. For example, after StartExe it stays True until
    ''' the last recorded window closes or Close or Dispose stops the timer.
    ''' </summary>
    Function IsBusy() As Boolean Implements FenleTra.Win.Interface_TalveDex.IAHPDFViewerManager.IsBusy
        If _timer Is Nothing Then
            Return False
        ElseIf _timer.IsEnabled = True Then
            Return True
        Else
            Return _blnBusy
        End If

    End Function

End Class
