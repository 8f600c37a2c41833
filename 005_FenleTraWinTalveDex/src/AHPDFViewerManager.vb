' Keeps a set of AHPDFViewer windows keyed by a window ID, which is the file path unless the
' caller supplies one, so that showing a file whose ID is already open refreshes and activates
' that window instead of opening a second one. The show methods create the dictionary lazily,
' build and hook up new viewers, and register them. The FormClosed handler drops a closed viewer's
' entry and raises PDFViewerWindowClosed, and the Close overloads and Dispose tear windows down
' through that same path. Separate helpers create a PDFPageViewCtrl or a hidden viewer for each
' call to print, count pages, measure pages or export JPEG files, and dispose it before returning.
Imports System.Drawing.Printing
Imports FenleTra.Win.Interface_TalveDex
Imports AvsDotNetGuiCtl

''' <summary> 複数のPDFウィンドウを制御する </summary>
Public Class AHPDFViewerManager
    Inherits System.MarshalByRefObject 'AppDomainを超える場合に必要
    Implements IAHPDFViewerManager

    ''' <summary>
    ''' Maps window ID to its open viewer. It stays Nothing until the first show call, so IsBusy
    ''' reports False before then, and the Close methods and Dispose exit early.
    ''' </summary>
    Private _dicPDFWindow As Dictionary(Of String, AHPDFViewer)
    'PDFViewerのサブタイトル文字列
    Public Property PDFWindowSubTitle As String Implements IAHPDFViewerManager.PDFWindowSubTitle

    ''' <summary>
    ''' 表示設定ファイル名
    ''' </summary>
    ''' <returns></returns>
    Public Property HyojiSettei As String Implements IAHPDFViewerManager.HyojiSettei

    ''' <summary>
    ''' Read only when a viewer is created, so windows that are already open keep their old icon.
    ''' ShowIcon follows whether this is Nothing.
    ''' </summary>
    Public Property IconImage As Icon Implements IAHPDFViewerManager.IconImage

    Public Property TempFolderPath As String Implements IAHPDFViewerManager.TempFolderPath

    ''' <summary>
    ''' Raised from _webpdfview_Closed with the closed viewer's WindowID, both when the user closes
    ''' a window and when the Close methods close it.
    ''' </summary>
    Public Event PDFViewerWindowClosed(sender As Object, e As AHPDFViewerClosedEventArgs) Implements IAHPDFViewerManager.PDFViewerWindowClosed

    Private _blnAdobeSetUpCheck As Boolean = False

    ''' <summary> 印刷ボタンを表示するか否か </summary>
    Private _PrintButtonVisible As Boolean = False

    ''' <summary> 指定のPDFファイルを指定のタイトルのウィンドウで開く </summary>
    Public Function ShowPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, strWindowTitle As String) As Boolean Implements IAHPDFViewerManager.ShowPDF
        ' The full path is the window ID here, and the caller's title is used instead of the bare
        ' file name.
        Return ShowWebPDF_Sub(strFileName, intPageNo, strErrorMessage, strFileName, strWindowTitle)
    End Function

    ''' <summary> PDFウィンドウを開いているか否か </summary>
    Public Function IsBusy() As Boolean Implements IAHPDFViewerManager.IsBusy
        Return _dicPDFWindow IsNot Nothing AndAlso _dicPDFWindow.Count > 0
    End Function

    Public Function ShowWebPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String) As Boolean Implements IAHPDFViewerManager.ShowWebPDF
        ' The window ID is the full path and the title is the bare file name, so "C:\docs\a.pdf"
        ' opens a window titled "a.pdf".
        Return ShowWebPDF_Sub(strFileName, intPageNo, strErrorMessage, strFileName, IO.Path.GetFileName(strFileName))
    End Function

    Public Sub Close() Implements IAHPDFViewerManager.Close
        Try
            If _dicPDFWindow Is Nothing Then Exit Sub
            ' Keys are copied to an array first, because entries are removed from the dictionary
            ' while the loop runs.
            Dim arrayPDFWindow As AHPDFViewer() = _dicPDFWindow.Values.ToArray
            Dim pdfwindow As AHPDFViewer
            Dim arr As String() = _dicPDFWindow.Keys.ToArray
            For Each s As String In arr
                ' Closing one viewer can raise FormClosed, and its handler removes that viewer's
                ' entry, so each key is checked again before use.
                If _dicPDFWindow.ContainsKey(s) Then
                    pdfwindow = _dicPDFWindow.Item(s)
                    If Not pdfwindow Is Nothing Then
                        ' Close runs while the handler is still attached, so the close event is
                        ' raised for this window before the handler is removed and the form is
                        ' disposed.
                        pdfwindow.Close()
                        RemoveHandler pdfwindow.FormClosed, AddressOf _webpdfview_Closed
                        pdfwindow.Dispose()
                        pdfwindow = Nothing
                        If _dicPDFWindow.ContainsKey(s) Then _dicPDFWindow.Remove(s)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary> PDFFilePathで指定されたPDFファイルの表示を閉じます。 </summary>
    ''' <param name="strPDFPath"> PDFファイルパス。指定のファイルの画面オブジェクト明
    '''                           あった場合、ウインドウが閉じられ削除されます。<br/>
    '''                           IAHPDFViewerManager 作成時の ShowWebPDF_SubメソッドのwindowIDに指定した値でも画面が閉じられます。
    '''                        </param>
    Public Sub Close(strPDFPath As String) Implements IAHPDFViewerManager.Close
        Try
            If _dicPDFWindow Is Nothing Then Exit Sub
            Dim pdfwindow As AHPDFViewer
            ' A caller may pass either the key used when showing the file or its bare name.
            ' "C:\x\a.pdf" is looked up as given first and then as "a.pdf".
            Dim PDFFilePath As String = IO.Path.GetFileName(strPDFPath)
            Dim winID As String
            If _dicPDFWindow.ContainsKey(strPDFPath) Then
                pdfwindow = _dicPDFWindow.Item(strPDFPath)
                winID = strPDFPath
            ElseIf _dicPDFWindow.ContainsKey(PDFFilePath) Then
                pdfwindow = _dicPDFWindow.Item(PDFFilePath)
                winID = PDFFilePath
            Else
                ' An unknown path is ignored and no exception is raised.
                Exit Sub
            End If

            If Not pdfwindow Is Nothing Then
                pdfwindow.Close()
                RemoveHandler pdfwindow.FormClosed, AddressOf _webpdfview_Closed
                pdfwindow.Dispose()
                pdfwindow = Nothing
                If _dicPDFWindow.ContainsKey(winID) Then _dicPDFWindow.Remove(winID)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub Dispose() Implements IAHPDFViewerManager.Dispose
        If _dicPDFWindow Is Nothing Then Exit Sub
        If _dicPDFWindow.Count > 0 Then
            ' Closing every window also raises PDFViewerWindowClosed for each one through the
            ' FormClosed handler.
            Me.Close()
        End If
        _dicPDFWindow.Clear()
        _dicPDFWindow = Nothing
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' 指定のPDFファイル指定のページを開き、キーワード検索を行う。
    ''' </summary>
    ''' <param name="strFileName">PDFファイルのフルパス</param>
    ''' <param name="intPageNo">表示開始ページインデックス 1～</param>
    ''' <param name="strErrorMessage">エラーメッセージが記述される</param>
    ''' <param name="strKeyWord">初期検索文字列</param>
    Public Function ShowWebPDFWithKeyWord(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String) As Boolean Implements IAHPDFViewerManager.ShowWebPDFWithKeyWord
        ' A blank keyword falls back to a plain display, which also clears any search left on a
        ' reused window.
        If String.IsNullOrWhiteSpace(strKeyWord) Then Return ShowWebPDF(strFileName, intPageNo, strErrorMessage)
        Return ShowWebPDFWithKeyWord_Sub(strFileName, intPageNo, strKeyWord, strErrorMessage, strFileName, IO.Path.GetFileName(strFileName))
    End Function

    ''' <summary>
    ''' 指定のPDFファイル指定のページを開き、キーワード検索を行う。
    ''' </summary>
    ''' <param name="strFileName">PDFファイルのフルパス</param>
    ''' <param name="intPageNo">表示開始ページインデックス 1～</param>
    ''' <param name="strErrorMessage">エラーメッセージが記述される</param>
    ''' <param name="strKeyWord">初期検索文字列</param>
    ''' <param name="windowID">PDF表示管理ID</param>
    ''' <param name="PDFWindowTitle">AHPDFViewer ウィンドウタイトル指定</param>
    Public Function ShowWebPDFWithKeyWord_Sub(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean Implements IAHPDFViewerManager.ShowWebPDFWithKeyWord_Sub
        ' The keyword is handed to the viewer both as its initial search for a new window and
        ' through ShowRefresh for a reused one.
        If String.IsNullOrWhiteSpace(strKeyWord) Then Return ShowWebPDF_Sub(strFileName, intPageNo, strErrorMessage, windowID, PDFWindowTitle)
        If Not IO.File.Exists(strFileName) Then
            strErrorMessage = "指定のファイル:" & strFileName & " がありません。" & vbNewLine & "ファイルをご確認ください。" & vbNewLine & "ファイルをパスの通りの位置に配置するか、ファイルのパスを設定し直す必要があります。"
            Return False
        End If

        Dim cev As AHPDFViewer
        Dim bln新規 As Boolean = False
        Try
            If _dicPDFWindow Is Nothing Then
                _dicPDFWindow = New Dictionary(Of String, AHPDFViewer)
                _dicPDFWindow.Clear()
            End If

            ' A blank ID defaults to the full file path, which is the same key that ShowWebPDF and
            ' ShowPDF use, so those calls share windows with this one.
            If String.IsNullOrWhiteSpace(windowID) Then windowID = strFileName
            If _dicPDFWindow.ContainsKey(windowID) Then
                cev = _dicPDFWindow.Item(windowID)
            Else
                cev = Nothing
            End If

            ' A new viewer is built when no entry exists or when the stored one is already
            ' disposed. Otherwise the live window is reused.
            If cev Is Nothing Then
                '表示モードによりViewer作成する
                cev = New AHPDFViewer
                ' Removing the handler before adding it keeps at most one subscription on the
                ' viewer.
                RemoveHandler cev.FormClosed, AddressOf _webpdfview_Closed
                AddHandler cev.FormClosed, AddressOf _webpdfview_Closed
                cev.Icon = IconImage
                If Not IconImage Is Nothing Then
                    cev.ShowIcon = True
                Else
                    cev.ShowIcon = False
                End If
                bln新規 = True
            Else
                If cev.IsDisposed Then
                    cev = New AHPDFViewer
                    RemoveHandler cev.FormClosed, AddressOf _webpdfview_Closed
                    AddHandler cev.FormClosed, AddressOf _webpdfview_Closed
                    cev.Icon = IconImage
                    If Not IconImage Is Nothing Then
                        cev.ShowIcon = True
                    Else
                        cev.ShowIcon = False
                    End If
                    bln新規 = True
                End If
            End If
            cev.WindowID = windowID
            cev.DisplayFileFullName = strFileName
            cev.DisplayPage = intPageNo
            If Not String.IsNullOrWhiteSpace(PDFWindowTitle) Then cev.WindowTitle = PDFWindowTitle

            'サブタイトルを設定する
            If Not String.IsNullOrWhiteSpace(PDFWindowSubTitle) Then cev.SubTitle = Me.PDFWindowSubTitle

            'Viewer へ印刷ボタンの表示、非表示設定を行います。
            cev.ButtonPrintVisible = _PrintButtonVisible

            ' With a full-path ID such as "C:\docs\a.pdf", the ID differs from "a.pdf" and True is
            ' passed. False is passed only when the ID equals the bare file name.
            If Not String.IsNullOrWhiteSpace(windowID) AndAlso windowID <> IO.Path.GetFileName(strFileName) Then
                cev.Set注釈非表示(True)
            Else
                cev.Set注釈非表示(False)
            End If

            If bln新規 Then
                ' TopMost is raised only around Show, so the new window comes to the front without
                ' staying above other windows.
                cev.TopMost = True
                cev.PDFFilePath = strFileName
                '初期処理の表示ページ
                cev.PDFShowPage = intPageNo
                'Viewerへキーワードを設定
                cev.PDFShowInitialKeyWord = strKeyWord
                cev.Show()
                cev.TopMost = False

                ' An existing key at this point holds a disposed viewer, and the new viewer
                ' replaces it.
                If _dicPDFWindow.ContainsKey(windowID) Then
                    _dicPDFWindow.Item(windowID) = cev
                Else
                    _dicPDFWindow.Add(windowID, cev)
                End If
            Else
                'キーワードを設定
                cev.PDFShowInitialKeyWord = strKeyWord
                ' A reused window is reloaded with the possibly different file, page and keyword,
                ' then brought to the front.
                cev.ShowRefresh(strFileName, intPageNo, strKeyWord)
                cev.Activate()
            End If

        Catch ex As Exception
            ' The message is set only when an exception occurs. A False return because the file is
            ' missing uses the earlier text.
            strErrorMessage = ex.Message
            Return False
        End Try
        Return True

    End Function

    Public Function ShowWebPDF_Sub(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean Implements IAHPDFViewerManager.ShowWebPDF_Sub

        If Not IO.File.Exists(strFileName) Then
            strErrorMessage = "指定のファイル:" & strFileName & " がありません。" & vbNewLine & "ファイルをご確認ください。" & vbNewLine & "ファイルをパスの通りの位置に配置するか、ファイルのパスを設定し直す必要があります。"
            Return False
        End If

        Dim cev As AHPDFViewer
        Dim bln新規 As Boolean = False
        Try

            '印刷
            If intPageNo = -99999 Then
                Return PrintDirectPDF(strFileName, strErrorMessage)
            End If

            If _dicPDFWindow Is Nothing Then
                _dicPDFWindow = New Dictionary(Of String, AHPDFViewer)
                _dicPDFWindow.Clear()
            End If

            If String.IsNullOrWhiteSpace(windowID) Then windowID = strFileName
            If _dicPDFWindow.ContainsKey(windowID) Then
                cev = _dicPDFWindow.Item(windowID)
            Else
                cev = Nothing
            End If

            If cev Is Nothing Then
                '表示モードによりViewer作成する
                cev = New AHPDFViewer
                RemoveHandler cev.FormClosed, AddressOf _webpdfview_Closed
                AddHandler cev.FormClosed, AddressOf _webpdfview_Closed
                cev.Icon = IconImage
                If Not IconImage Is Nothing Then
                    cev.ShowIcon = True
                Else
                    cev.ShowIcon = False
                End If
                bln新規 = True
            Else
                If cev.IsDisposed Then
                    cev = New AHPDFViewer
                    RemoveHandler cev.FormClosed, AddressOf _webpdfview_Closed
                    AddHandler cev.FormClosed, AddressOf _webpdfview_Closed
                    cev.Icon = IconImage
                    If Not IconImage Is Nothing Then
                        cev.ShowIcon = True
                    Else
                        cev.ShowIcon = False
                    End If
                    bln新規 = True
                End If
            End If
            cev.WindowID = windowID
            cev.DisplayFileFullName = strFileName
            cev.DisplayPage = intPageNo
            If Not String.IsNullOrWhiteSpace(PDFWindowTitle) Then cev.WindowTitle = PDFWindowTitle

            'サブタイトルを設定する
            If Not String.IsNullOrWhiteSpace(PDFWindowSubTitle) Then cev.SubTitle = Me.PDFWindowSubTitle

            'Viewer へ印刷ボタンの表示、非表示設定を行います。
            cev.ButtonPrintVisible = _PrintButtonVisible

            If Not String.IsNullOrWhiteSpace(windowID) AndAlso windowID <> IO.Path.GetFileName(strFileName) Then
                cev.Set注釈非表示(True)
            Else
                cev.Set注釈非表示(False)
            End If
            If bln新規 Then
                cev.TopMost = True
                cev.PDFFilePath = strFileName
                '初期処理の表示ページを渡す
                cev.PDFShowPage = intPageNo
                cev.Show()
                cev.TopMost = False

                If _dicPDFWindow.ContainsKey(windowID) Then
                    _dicPDFWindow.Item(windowID) = cev
                Else
                    _dicPDFWindow.Add(windowID, cev)
                End If
            Else
                ' A window reused without a keyword clears its previous search and initial
                ' keyword, so an old highlight does not survive a plain refresh.
                If Not String.IsNullOrWhiteSpace(cev.PDFShowInitialKeyWord) Then
                    cev.SearchClear()
                    cev.PDFShowInitialKeyWord = Nothing
                End If
                cev.ShowRefresh(strFileName, intPageNo)
                cev.Activate()
            End If

        Catch OutOfMemExp As System.OutOfMemoryException
            strErrorMessage = OutOfMemExp.Message
            Throw
        Catch ex As Exception
            strErrorMessage = ex.Message
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the document reports CanPrint and PrintDocument succeeds. A document
    ''' that cannot be printed gives False with strErrorMessage left unchanged.
    ''' </summary>
    Public Function PrintDirectPDF(strFilePath As String, ByRef strErrorMessage As String) As Boolean Implements IAHPDFViewerManager.PrintDirectPDF
        Dim avsview As PDFPageViewCtrl = Nothing
        Dim blnOK As Boolean = False
        Try
            avsview = New PDFPageViewCtrl
            avsview.OpenDocument(strFilePath)
            If avsview.CanPrint Then
                blnOK = avsview.PrintDocument()
            End If
        Catch ex As Exception
            strErrorMessage = ex.Message
        Finally
            ' The temporary control is closed and disposed whether printing succeeded, failed or
            ' threw.
            If Not avsview Is Nothing Then
                avsview.CloseDocument()
                avsview.Dispose()
                avsview = Nothing
            End If
        End Try
        Return blnOK
    End Function

    ''' <summary>
    ''' Runs for every FormClosed from a managed viewer. It unhooks and disposes the sender, and
    ''' removes the entry keyed by its WindowID and raises PDFViewerWindowClosed only if that entry
    ''' is still present. Exceptions are ignored.
    ''' </summary>
    Private Sub _webpdfview_Closed(sender As Object, e As EventArgs)
        Try
            If Not TypeOf (sender) Is AHPDFViewer Then Exit Sub
            Dim pdf As AHPDFViewer = CType(sender, AHPDFViewer)
            RemoveHandler pdf.FormClosed, AddressOf _webpdfview_Closed
            ' After Close has removed an entry itself, this check stops a second removal or
            ' notification for the same window.
            If _dicPDFWindow.ContainsKey(pdf.WindowID) Then
                _dicPDFWindow.Remove(pdf.WindowID)
                '閉じた事をイベントにて通知
                RaiseEvent PDFViewerWindowClosed(sender, New AHPDFViewerClosedEventArgs(pdf.WindowID))
            End If
            pdf.Dispose()
            pdf = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>印刷ボタンを表示するか否か</summary>
    Public Property PrintButtonVisible As Boolean Implements IAHPDFViewerManager.PrintButtonVisible
        Get
            ' Copied to each viewer at the next show call, so windows that are already open keep
            ' the setting they were shown with.
            Return _PrintButtonVisible
        End Get
        Set(value As Boolean)
            _PrintButtonVisible = value
        End Set
    End Property

    ''' <summary>
    ''' PDFを画像に変換します。 <para></para>
    ''' 画像はJpegファイルとして</summary>
    ''' <param name="PDFFilePath">PDFファイル名称</param>
    ''' <param name="OutputPath">保存先パス</param>
    ''' <param name="DPI">画像解像度</param>
    ''' <returns>処理結果 OK:True NG:False</returns>
    Public Function ToJpegFromPDF(PDFFilePath As String, OutputPath As String, DPI As Integer) As Boolean Implements IAHPDFViewerManager.ToJpegFromPDF
        Dim objAHPDFView As AHPDFViewer = Nothing
        Dim blnHantei As Boolean = False
        Try
            ' Out-of-range DPI is clamped. A value of 0 or less becomes 300, and 2000 becomes
            ' 1440.
            If DPI <= 0 Then
                DPI = 300
            ElseIf DPI > 1440 Then
                DPI = 1440
            End If
            ' A viewer that is never shown is used only to load the file and render its pages.
            objAHPDFView = New AHPDFViewer
            objAHPDFView.ShowIcon = False
            objAHPDFView.DisplayFileFullName = PDFFilePath
            objAHPDFView.ButtonPrintVisible = False
            objAHPDFView.PDFFilePath = PDFFilePath
            objAHPDFView.PDFShowPage = 1
            objAHPDFView.LoadPDFileForImageFileExport(PDFFilePath)
            ' The output folder is created if needed, and any existing files with the same names
            ' are passed to MakeJpegPage unchanged.
            If Not IO.Directory.Exists(OutputPath) Then IO.Directory.CreateDirectory(OutputPath)
            Dim newfilename As String
            Dim pagecount As Integer = objAHPDFView.MaxPageCount
            For i As Integer = 1 To pagecount
                ' For "C:\in\report.pdf" with 3 pages, this writes report_page1.jpg to
                ' report_page3.jpg into OutputPath.
                newfilename = IO.Path.Combine(OutputPath, IO.Path.GetFileNameWithoutExtension(PDFFilePath) & $"_page{i}.jpg")
                objAHPDFView.MakeJpegPage(i, newfilename, DPI)
            Next
            ' True is reached only after every page has been written. Any exception propagates to
            ' the caller after the viewer is disposed.
            blnHantei = True
        Catch ex As Exception
            Throw
        Finally
            If Not objAHPDFView Is Nothing Then
                objAHPDFView.Dispose()
                objAHPDFView = Nothing
            End If
        End Try
        Return blnHantei
    End Function

    ''' <summary> 指定PDFファイルのページ数を返す </summary>
    ''' <param name="PDFFilePath"> PDFファイルパス </param>
    ''' <returns> ファイルが存在しない場合などは0を返す </returns>
    Public Function GetPageCount(PDFFilePath As String) As Integer Implements IAHPDFViewerManager.GetPageCount
        Dim avsview As PDFPageViewCtrl = Nothing
        Dim intPageCount As Integer = 0
        Try
            ' A missing file, a non-zero OpenDocument result and an exception all give 0.
            If Not IO.File.Exists(PDFFilePath) Then Return 0

            avsview = New PDFPageViewCtrl

            Dim ret = avsview.OpenDocument(PDFFilePath)
            If ret = 0 Then
                intPageCount = avsview.PageCount
                avsview.CloseDocument()
            End If
            Return intPageCount

        Catch ex As Exception
            Return intPageCount
        Finally
            If Not avsview Is Nothing Then
                avsview.Dispose()
                avsview = Nothing
            End If
        End Try
    End Function


    ''' <summary>
    ''' Returns page numbers 1 to PageCount mapped to a Point whose X is the width and Y is the
    ''' height. A missing file or any failure gives an empty dictionary.
    ''' </summary>
    Public Function GetPageSizeAll(PDFFilePath As String) As Dictionary(Of Integer, Point) Implements IAHPDFViewerManager.GetPageSizeAll
        Dim avsview As PDFPageViewCtrl = Nothing
        Dim _dicPageSizeAll As Dictionary(Of Integer, Point)
        Try
            If _dicPageSizeAll Is Nothing Then
                _dicPageSizeAll = New Dictionary(Of Integer, Point)
            End If

            ' The dictionary is emptied so that every early or failing exit returns a dictionary
            ' containing no pages.
            _dicPageSizeAll.Clear()

            If Not IO.File.Exists(PDFFilePath) Then
                Return _dicPageSizeAll
            End If

            avsview = New PDFPageViewCtrl

            Dim ret = avsview.OpenDocument(PDFFilePath)
            If ret = 0 Then
                Dim intHeight As Integer
                Dim intWidth As Integer
                For intPageNumber = 1 To avsview.PageCount
                    intHeight = avsview.GetPageHeight(intPageNumber)
                    intWidth = avsview.GetPageWidth(intPageNumber)
                    _dicPageSizeAll.Add(intPageNumber, New Point(intWidth, intHeight))
                Next

                avsview.CloseDocument()
            End If
            Return _dicPageSizeAll
        Catch ex As Exception
            ' Pages collected before the exception are discarded, so callers never receive a
            ' partial result.
            _dicPageSizeAll.Clear()
            Return _dicPageSizeAll
        Finally
            If Not avsview Is Nothing Then
                avsview.Dispose()
                avsview = Nothing
            End If
        End Try
    End Function
End Class
