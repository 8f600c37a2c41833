' Collects the page images of one PDF, sets the OCR options and hands itself to
' ViewMode_画像PDF_OCR, whose code reads its properties. Run1 fills the options, the form
' definitions and the sorted image list before that hand-off. Run copies procMode into
' EngineFactory, starts the stopwatch and then blocks, polling every 100 ms, until ThreadFinished
' has been called at least runThreads times. Option Compare Text makes the = and <> string tests
' here ignore case.
Option Compare Text

Imports System.Windows.Forms
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkFile
Imports IdrEngine
Imports DalvoNor.Model.画像PDFConv

Public Class ViewModel_ThreadManager
    Private _skData As New DalviLin
    Private _skDic As New FenleTra.Common.Dictionary
    Private _skMath As New ObraNex
    Private _skFile As New SkFile

    ''' <summary>
    ''' runThreads is the number of finishing calls to wait for, and endThreads counts the calls so
    ''' far; ThreadFinished compares the two.
    ''' </summary>
    Public Property runThreads As Integer
    Public Property endThreads As Integer
    Property outputFolder As String
    Public Property images As List(Of String)
    Public Property langId As IDRLanguageID
    Public Property procMode As ProcMode
    Public Property charClass As Integer
    Public Property defineChar As String
    Public Property doSaveImage As Boolean
    Public Property doAutoRotate As Boolean
    Public Property doAutoSkew As Boolean
    Public Property doDespeckle As Boolean
    Public Property despeckleDot As Integer
    Public Property doTrapezoid As Boolean
    Public Property imageNo As Integer
    Public Property lockObj As New Object
    Public Property watch As New Stopwatch

    Public Property str発注者 As String
    Public Property 文字種指定 As List(Of String)
    Property 全帳票定義 As New H2_全帳票定義Class
    Property lstH2_誤認識リスト As New List(Of H2_誤認識リスト)
    Property intH2_誤認識リスト_Count_old As Integer = 0
    Property intResolution基準 As Integer = 300
    Property decResolution係数 As Decimal
    Property intImage_Width As Integer
    Property intImage_Height As Integer


    Dim _myfilelog As New SkLog.SKFileLog
    ''' <summary>
    ''' Set by ThreadFinished and polled by Run's loop.
    ''' </summary>
    Dim isThreadFinished As Boolean = False

    ''' <summary>
    ''' The log name uses Weekday's number, 1 for Sunday through 7, so the logs cycle through seven
    ''' files from CT1.log to CT7.log.
    ''' </summary>
    Sub New()
        'ログファイルの設定
        'Formが最初に起動するように設定すること
        _myfilelog.strLogFile = AppDomain.CurrentDomain.BaseDirectory & "\CT" & Microsoft.VisualBasic.Weekday(Today).ToString & ".log" 'ログファイル名
        _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")    'ログのtextファイルの文字コード

    End Sub

    Public Sub Run1(strImageFolder As String, strPdfFilePath As String)
        Try

            langId = IDRLanguageID.IDR_LANGUAGE_AUTO

            Dim mode As New ProcMode
            Dim postMode As PostMode

            doAutoRotate = True
            doAutoSkew = False

            doDespeckle = False
            despeckleDot = 0
            doTrapezoid = False

            mode.secondRecog = True

            postMode = PostMode.MOJISHU_ROMA_CLASSIFY
            mode.langProcMode = postMode
            mode.lowResolution = False
            mode.speedMode = False
            mode.italic = False
            mode.ruby = False
            mode.cancelLine = False
            procMode = mode

            Dim H2_全帳票定義Class As New H2_全帳票定義Class
            Dim set帳票定義 As New set帳票定義

            set帳票定義.Get全帳票種類(H2_全帳票定義Class)
            全帳票定義 = H2_全帳票定義Class

            images = New List(Of String)

            ' A missing folder ends the method quietly, with images left empty and no OCR started.
            If Not System.IO.Directory.Exists(strImageFolder) Then Return

            Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(strPdfFilePath)
            ' Every JPEG whose name starts with the PDF's name is listed, from the top folder only;
            ' the loop below keeps only this PDF's pages.
            Dim files() As String = System.IO.Directory.GetFiles(strImageFolder, fileName & "*.jpg", System.IO.SearchOption.TopDirectoryOnly)

            '順番にソートする
            Dim sorted As New SortedDictionary(Of String, String)
            For Each file In files
                Dim key = System.IO.Path.GetFileNameWithoutExtension(file)
                ' Split yields exactly two parts only when "_Page" occurs once, and only then is
                ' the page part reformatted.
                Dim strTmp() = Split(key, "_Page")
                ' Only images whose name part before the last "_Page" (the whole name where there
                ' is none) equals the PDF's name belong to it; without a PDF every image is read.
                Dim intPagePos As Integer = InStrRev(key, "_Page")
                ' For example, with key "Doc_Page3" InStrRev gives 4, so Substring(0, 3) is "Doc".
                ' Because of Option Compare Text, "doc" would match too.
                If fileName <> "" AndAlso If(intPagePos > 0, key.Substring(0, intPagePos - 1), key) <> fileName Then Continue For
                If strTmp.Count = 2 AndAlso IsNumeric(strTmp(1)) Then
                    Dim intPage As Integer = CInt(strTmp(1))
                    ' The page number is rewritten through StrSuti with the "D4" pattern before it
                    ' is keyed, and the SortedDictionary orders the images by these keys.
                    Dim strPage = _skMath.StrSuti("D4", intPage)
                    key = strTmp(0) & "_Page" & strPage
                End If
                ' Two files that end up with the same key make Add throw, and the Catch below then
                ' reports the error.
                sorted.Add(key & ".jpg", file)
            Next

            For Each file In sorted
                images.Add(file.Value)
            Next

            Dim ocr As New ViewMode_画像PDF_OCR
            ' Hands over this manager, whose properties set above carry the options and the image
            ' list.
            ocr.ThreadPoolCallBack(Me)


        Catch ex As Exception
            ' Errors are both shown to the user and appended to the weekday log.
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try

    End Sub

    Public Sub Run()

        Try
            ' Only the flag is reset here, not endThreads.
            isThreadFinished = False

            EngineFactory.ProcMode = procMode

            watch.Start()
            ' Blocks the calling thread until ThreadFinished sets the flag.
            While isThreadFinished = False
                Threading.Thread.Sleep(100)
            End While


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try

    End Sub

    Public Sub ThreadFinished()
        endThreads = endThreads + 1

        ' For example, with runThreads = 4, the fourth call stops the stopwatch and releases Run.
        If runThreads <= endThreads Then
            watch.Stop()
            isThreadFinished = True
        End If

    End Sub


End Class
