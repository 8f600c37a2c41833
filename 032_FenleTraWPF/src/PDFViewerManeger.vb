' Opens PDF files in View_BrowserPDF windows, keeping one window per window ID in a dictionary;
' the ID is the file path unless the caller gives another one. A request for an ID that is already
' open reuses its window, refreshing and activating it. Otherwise a new window is shown topmost
' and recorded. When a window closes, its Closed handler removes it from the dictionary and
' disposes it. CloseAllPDF detaches that handler before closing each window, so the dictionary is
' not changed while it is being enumerated. Errors are written to a logger taken from the
' application properties or created on its own, and window size, position and state can be saved
' to and restored from a key=value string.
Imports System.Diagnostics
Imports System.IO
Imports System.Text
Imports System.Web
Imports System.Windows
Imports FenleTra.Common
Imports FenleTra.Common.DalteNix

Public Class PDFViewerManeger

    ''' <summary>
    ''' The handlers below declare locals with this same name, which shadow this field inside them.
    ''' </summary>
    Private WithEvents _pdfview As View_BrowserPDF
    Event PDFViewerWindowStateChanged(sender As Object, e As EventArgs)
    Event PDFViewerWindowClosed(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Maps each window ID to its viewer. It is created lazily on the first show and set back to
    ''' Nothing by CloseAllPDF.
    ''' </summary>
    Private _dicPDFWindow As Dictionary(Of String, View_BrowserPDF)
    '-----------------
    Public Property PDFWindowSubTitle As String
    Public Property PDFWindowTitle As String
    ''' <summary>
    ''' It is set to True even when no reader is found, so the warning is shown at most once per
    ''' manager instance.
    ''' </summary>
    Dim _blnAdobeSetUpCheck As Boolean = False
    ''' <summary>
    ''' Uses the file path as the window ID, so repeated calls for the same file reuse one window.
    ''' </summary>
    Public Function ShowWebPDF(ByVal strFileName As String, ByVal intPageNo As Integer, ByRef strErrorMessage As String) As Boolean
        Return ShowWebPDF_Sub(strFileName, intPageNo, strErrorMessage, strFileName)
    End Function

    ''' <summary>
    ''' Returns False with strErrorMessage set when the file is missing or any step throws, and True
    ''' otherwise. A custom windowID lets different files share one window.
    ''' </summary>
    Public Function ShowWebPDF_Sub(ByVal strFileName As String, ByVal intPageNo As Integer, ByRef strErrorMessage As String, ByVal windowID As String) As Boolean
        If IO.File.Exists(strFileName) = False Then
            strErrorMessage = "指定のファイル:" & strFileName & " がありません。" & vbCrLf &
                              "ファイルをご確認ください。" & vbCrLf &
                              "ファイルをパスの通りの位置に配置するか、ファイルのパスを設定し直す必要があります。"
            Return False
        End If

        Dim webpv As View_BrowserPDF
        Dim blnIsNew As Boolean = False
        Try
            If _blnAdobeSetUpCheck = False Then
                Dim blnPdf As New ElraVan
                Dim stPath As String = blnPdf.GetPDFReaderPath
                If String.IsNullOrWhiteSpace(stPath) Then
                    MessageBox.Show("Acrobat ReaderまたはAdobe Acrobatがインストールされていません。PDF表示機能が適切に動作しない可能性があります。", "確認")
                End If
                _blnAdobeSetUpCheck = True
            End If

            If _dicPDFWindow Is Nothing Then
                _dicPDFWindow = New Dictionary(Of String, View_BrowserPDF)
            End If
            ' A blank ID, for example "" or spaces, falls back to the file path.
            If String.IsNullOrWhiteSpace(windowID) Then
                windowID = strFileName
            End If
            If _dicPDFWindow.ContainsKey(windowID) Then
                webpv = CType(_dicPDFWindow.Item(windowID), View_BrowserPDF)
            Else
                webpv = Nothing
            End If
            ' A key whose stored value is Nothing also comes here and is treated as a new window.
            If webpv Is Nothing Then
                '新しい閲覧ウィンドウの場合
                webpv = New View_BrowserPDF()
                ' Handlers are attached only to new windows, so a reused window is not subscribed
                ' twice.
                AddHandler webpv.Closed, AddressOf _webpdfview_Closed
                AddHandler webpv.Unloaded, AddressOf _webpdfview_Unloaded
                blnIsNew = True
            End If
            '閲覧文章の設定
            webpv.WindowID = windowID

            webpv.DisplayFileFullName = strFileName
            webpv.DisplayPage = intPageNo
            '表示
            If String.IsNullOrWhiteSpace(PDFWindowTitle) = False Then
                webpv.WindowTitle = PDFWindowTitle
            End If
            If String.IsNullOrWhiteSpace(PDFWindowSubTitle) = False Then
                webpv.SubTitle = PDFWindowSubTitle
            End If
            ' SetPDFView runs for new and reused windows alike. After that, new windows are shown
            ' and reused ones are refreshed and activated.
            webpv.SetPDFView()
            If blnIsNew = True Then
                webpv.Topmost = True
                webpv.Show()
                ' The key may already exist with a Nothing value (see above), so it is overwritten
                ' rather than added a second time.
                If _dicPDFWindow.ContainsKey(windowID) Then
                    _dicPDFWindow.Item(windowID) = webpv
                Else
                    _dicPDFWindow.Add(windowID, webpv)
                End If
            Else
                webpv.RefreshPDFView()
                webpv.Activate()
            End If
        Catch ex As Exception
            strErrorMessage = ex.Message
            If _mysklog IsNot Nothing Then _mysklog.Append("ShowWebPDF_Sub[エラー]" & ex.Message, EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Returns True at once when nothing was ever opened.
    ''' </summary>
    Public Function CloseAllPDF(ByRef errorMessage As String) As Boolean
        If _dicPDFWindow Is Nothing Then Return True
        Try
            For Each kvp As KeyValuePair(Of String, View_BrowserPDF) In _dicPDFWindow
                Dim webpv As View_BrowserPDF = kvp.Value
                If webpv IsNot Nothing Then
                    '閲覧文章が開いていれば
                    RemoveHandler webpv.Closed, AddressOf _webpdfview_Closed
                    RemoveHandler webpv.Unloaded, AddressOf _webpdfview_Unloaded
                    webpv.ClearPDFView()
                    webpv.Close()
                    webpv.Dispose()
                End If

            Next
            _dicPDFWindow.Clear()
            ' Resetting to Nothing makes the next ShowWebPDF_Sub create a fresh dictionary.
            _dicPDFWindow = Nothing
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' The key is the window ID. It matches the file name only for windows opened through
    ''' ShowWebPDF or with a blank ID. An unknown key counts as success. Close fires the Closed
    ''' handler, which removes the entry and disposes the window, so neither step is repeated here.
    ''' </summary>
    Public Function ClosePDF(ByVal strFileName As String) As Boolean

        If _dicPDFWindow Is Nothing Then Return True
        Try
            If _dicPDFWindow.ContainsKey(strFileName) = True Then
                Dim webpv As View_BrowserPDF = CType(_dicPDFWindow.Item(strFileName), View_BrowserPDF)
                If webpv IsNot Nothing Then
                    '閲覧文章が開いていれば
                    webpv.ClearPDFView()
                    webpv.Close()
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            If _mysklog IsNot Nothing Then _mysklog.Append("ClosePDF[エラー]" & strFileName & ex.Message, EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True

    End Function


    ''' <summary>
    ''' Detaches itself, raises PDFViewerWindowStateChanged, drops the entry under the window's
    ''' WindowID, and then clears and disposes the window. The Unloaded handler stays attached. On
    ''' failure it logs, shows troubleshooting guidance and rethrows.
    ''' </summary>
    Private Sub _webpdfview_Closed(sender As Object, e As EventArgs)
        Try
            ' Senders that are not viewers are ignored.
            If TypeOf sender IsNot View_BrowserPDF Then Exit Sub
            Dim _pdfview As View_BrowserPDF = CType(sender, View_BrowserPDF)
            RemoveHandler _pdfview.Closed, AddressOf _webpdfview_Closed
            RaiseEvent PDFViewerWindowStateChanged(sender, e)

            If _dicPDFWindow.ContainsKey(_pdfview.WindowID) Then
                _dicPDFWindow.Remove(_pdfview.WindowID)
            End If

            _pdfview.ClearPDFView()
            _pdfview.Dispose()
            _pdfview = Nothing
        Catch ex As Exception
            If _mysklog IsNot Nothing Then _mysklog.Append("_webpdfview_Closed[エラー]" & ex.Message, EventLogEntryType.Error, 0)
            Dim sb As New StringBuilder
            sb.Clear()
            sb.AppendLine("PDFファイルが表示されない場合、次のことを確認してください。")
            sb.AppendLine("①Adobe AcrobatまたはAdobe Reader以外のPDFビューアを既定のアプリケーションとしてご使用している場合、PDF閲覧機能が正常に機能しないことがあります。Adobe Readerへの変更をお願いします。")
            sb.AppendLine("②Internet Explorerの「アドオンの管理」でAdobe AcrobatまたはAdobe Readerが有効になっていることを確認してください。")
            sb.AppendLine("③Adobe AcrobatまたはAdobe Readerのメニュー[編集]-[環境設定]-[セキュリティ(拡張)]の「起動時に保護モードを有効にする(M)」にチェックがついている場合、チェックを外して動作確認してください。")

            MessageBox.Show(sb.ToString)

            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Both this handler and the next forward to PDFViewerWindowStateChanged. This one rethrows
    ''' listener exceptions; the next one swallows them.
    ''' </summary>
    Private Sub _webpdfview_SizeChanged(sender As Object, e As SizeChangedEventArgs)
        Try
            RaiseEvent PDFViewerWindowStateChanged(sender, e)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub _webpdfview_LocationChanged(sender As Object, e As EventArgs)
        Try
            RaiseEvent PDFViewerWindowStateChanged(sender, e)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Holds a semicolon-separated key=value string such as
    ''' "Width=800;Height=600;Left=10;Top=20;WindowState=2;…", which WindowsStateInitialSet reads
    ''' back key by key with PrmGet.
    ''' </summary>
    Public Property WindowStateData As String

    ''' <summary>
    ''' Does nothing when no data is set. Non-numeric Top or Left becomes -1, which skips
    ''' positioning. Non-numeric Width or Height becomes 0, which skips sizing. Any exception is
    ''' swallowed, which can leave the window only partly restored.
    ''' </summary>
    Private Sub WindowsStateInitialSet(ByVal viewpdf As View_BrowserPDF)
        If WindowStateData IsNot Nothing Then
            Dim pdf As New ObraNex.DalviLin

            Try
                Dim stData As String
                Dim sgTop, sgLeft As Double
                Dim sgWidth, sgHeight As Double

                stData = pdf.PrmGet(WindowStateData, "Top")
                If IsNumeric(stData) Then
                    sgTop = stData
                Else
                    sgTop = -1
                End If
                stData = pdf.PrmGet(WindowStateData, "Left")
                If IsNumeric(stData) Then
                    sgLeft = stData
                Else
                    sgLeft = -1
                End If
                stData = pdf.PrmGet(WindowStateData, "Width")
                If IsNumeric(stData) Then
                    sgWidth = stData
                Else
                    sgWidth = 0
                End If
                stData = pdf.PrmGet(WindowStateData, "Height")
                If IsNumeric(stData) Then
                    sgHeight = stData
                Else
                    sgHeight = 0
                End If
                stData = pdf.PrmGet(WindowStateData, "WindowState")
                Dim wds As WindowState
                ' TryParse accepts names or numbers, so a saved "2" becomes Maximized. Anything
                ' unparsable becomes Normal.
                If [Enum].TryParse(stData, wds) = False Then wds = WindowState.Normal


                If sgTop >= 0 AndAlso sgLeft >= 0 Then
                    ' The position is applied only if the top-left point lies in the primary
                    ' screen's working area. For example, Left=1500 on a 1366-pixel-wide area
                    ' keeps the default position.
                    If My.Computer.Screen.WorkingArea.Contains(CInt(sgLeft), CInt(sgTop)) = True Then
                        viewpdf.Top = sgTop
                        viewpdf.Left = sgLeft
                    End If
                End If
                If sgHeight > 0 AndAlso sgWidth > 0 Then
                    viewpdf.Width = sgWidth
                    viewpdf.Height = sgHeight
                End If
                ' The state is applied after the size, so a saved Maximized still overrides the
                ' restored width and height.
                viewpdf.WindowState = wds
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stores the window's current geometry in WindowStateData and writes the same text to a file
    ''' beside the application assembly. The task is started and then waited on, so the write
    ''' completes before the handler returns. Errors are ignored.
    ''' </summary>
    Private Sub PDFViewerManeger_PDFViewerWindowStateChanged(sender As Object, e As EventArgs)
        Try
            Dim Form_Splash As View_BrowserPDF = TryCast(sender, View_BrowserPDF)
            If Form_Splash Is Nothing Then Return
            Dim filename As String
            filename = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ResourceAssembly.Location), "test_View_BrowserPDF.txt")
            Dim obj As New StringBuilder
            obj.Append("Width=")
            obj.Append(Form_Splash.Width)
            obj.Append(";")

            obj.Append("Height=")
            obj.Append(Form_Splash.Height)
            obj.Append(";")

            obj.Append("Left=")
            obj.Append(Form_Splash.Left)
            obj.Append(";")

            obj.Append("Top=")
            obj.Append(Form_Splash.Top)
            obj.Append(";")

            obj.Append("WindowState=")
            ' Stored as a number, for example Maximized gives 2, which the TryParse in
            ' WindowsStateInitialSet accepts. The "F" form after it is the readable name.
            obj.Append(CInt(Form_Splash.WindowState))
            obj.Append(";")

            obj.Append("Windows.WindowState(F)=")
            obj.Append(Form_Splash.WindowState.ToString("F"))


            WindowStateData = obj.ToString
            Dim myTask As New Task(Sub() IO.File.WriteAllText(filename, obj.ToString))
            myTask.Start()
            myTask.Wait()

        Catch ex As Exception

        End Try
    End Sub
    Private _mysklog As DalteNix.DordaVia
    Public Sub New()
        ' Reuses the logger stored under "filelog" when present. TryCast yields Nothing if it is
        ' missing or of another type.
        _mysklog = TryCast(Application.Current.Properties("filelog"), DordaVia)
        If _mysklog Is Nothing Then
            _mysklog = New DalteNix.DordaVia
            With _mysklog
                ' Weekday counts from Sunday as 1, so a Wednesday writes CT4.log and each
                ' weekday's file is reused the next week. The log text is encoded as Shift_JIS.
                .strLogFile = AppDomain.CurrentDomain.BaseDirectory & "\CT" & DateAndTime.Weekday(Today, vbSunday).ToString() & ".log"
                .textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reports the window's unloading to listeners as PDFViewerWindowClosed.
    ''' </summary>
    Private Sub _webpdfview_Unloaded(sender As Object, e As RoutedEventArgs)
        Dim _pdfview As View_BrowserPDF = CType(sender, View_BrowserPDF)
        RaiseEvent PDFViewerWindowClosed(sender, e)
    End Sub
End Class
