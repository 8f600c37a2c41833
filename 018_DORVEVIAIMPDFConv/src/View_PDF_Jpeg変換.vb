' Converts PDF files into JPEG images from a form that runs one conversion when it loads and then
' closes. JPG変換 picks the input PDFs in this order: a folder holding PDFs, then one existing file,
' then files chosen in a dialog. It makes sure the output folder exists and passes each PDF to
' JPG変換_アンテナ. That method writes a page-count info file and renders the pages through TalveDex,
' which it disposes on every path.
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkFile
Imports FenleTra.Win
Public Class View_PDF_Jpeg変換

    '    Call Commonで実行した場合
    '    ログフォルダを自分で指定する
    Dim _myfilelog As New SKFileLog ' ログファイル名は自動生成される
    Dim _OutputFolder As String = ""
    Dim _PdfFolder As String = ""
    Dim _PdfFilePath As String = ""

    Dim _skData As New DalviLin
    Dim _skMath As New FenleTra.Common.ObraNex.ObraNex
    Dim _skFile As New FenleTra.Common.SkFile.SkFile
    Dim _skDic As New FenleTra.Common.Dictionary


    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The log name carries the weekday number with Sunday as 1, so a Monday run writes CT2.log
        ' and each file is reused a week later.
        _myfilelog.strLogFile = System.AppDomain.CurrentDomain.BaseDirectory & "\CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString() & ".log"
        _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")


    End Sub


    Private Sub View_PDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Empty output and folder arguments send the call to the temp default folder and, unless
        ' the fourth argument names an existing file, to the file dialog.
        JPG変換("", "", "", 400, 300)


        ' Closing right after the load makes the form a one-shot converter.
        Me.Close()

    End Sub

    Public Function JPG変換(ByVal str発注者 As String, ByVal OutputFolder As String, ByVal PdfFolder As String, ByVal PdfFilePath As String, Optional ByVal resolusion As Integer = 300) As Boolean

        Try
            Dim vm As New ViewModel_画像PDF
            Dim InputPDFファイルList() As String = {}
            Dim OutputPDFファイルList() As String = {}

            If String.IsNullOrWhiteSpace(OutputFolder) Then
                ' GetTempPath ends with a separator, so this yields an IMdata subfolder of the
                ' temp folder.
                OutputFolder = System.IO.Path.GetTempPath & "IMdata\"
            End If
            If IO.Directory.Exists(OutputFolder) = False Then
                IO.Directory.CreateDirectory(OutputFolder)
            End If

            '***　PDFファイルの選択
            If Not String.IsNullOrWhiteSpace(PdfFolder) AndAlso IO.Directory.Exists(PdfFolder) AndAlso
                IO.Directory.GetFiles(PdfFolder, "*.pdf").Count > 0 Then
                ' A folder is used only when it holds at least one .pdf; otherwise the single path
                ' is tried next.
                InputPDFファイルList = IO.Directory.GetFiles(PdfFolder, "*.pdf")

            ElseIf Not String.IsNullOrWhiteSpace(PdfFilePath) AndAlso IO.File.Exists(PdfFilePath) Then
                InputPDFファイルList = {PdfFilePath}
            Else
                ' If the dialog is cancelled the list stays empty, the loop does nothing and the
                ' method still returns True.
                Using FILE = New OpenFileDialog()

                    FILE.InitialDirectory = "C:\Users\sampleuser\Desktop\"
                    FILE.Filter = "PDF ファイル (.pdf)|*.pdf"
                    FILE.Multiselect = True
                    FILE.SupportMultiDottedExtensions = True
                    If FILE.ShowDialog() = DialogResult.OK Then

                        ' PDFファイル名(フルパス)を取得
                        InputPDFファイルList = FILE.FileNames
                        Dim fn = FILE.SafeFileNames
                    End If
                End Using
            End If

            ' Only a list of exactly one blank entry returns False; blank entries among several
            ' are skipped below.
            If InputPDFファイルList.Count = 1 AndAlso String.IsNullOrWhiteSpace(InputPDFファイルList(0)) Then
                Return False
            End If

            For i As Integer = 0 To InputPDFファイルList.Length - 1
                Dim PDFファイル = InputPDFファイルList(i)
                If String.IsNullOrWhiteSpace(PDFファイル) Then Continue For

                JPG変換_アンテナ(PDFファイル, OutputFolder, resolusion)

            Next

            ' リソース解放
            C1PdfDocumentSource1.Dispose()


            Return True
        Catch ex As Exception
            ' The stack trace is shown before rethrowing, so callers see the failure rather than a
            ' False result.
            MessageBox.Show(ex.StackTrace)
            Throw ex
        End Try
    End Function

    Public Function JPG変換_アンテナ(strFileName As String, OutputFolder As String, resolusion As Integer) As Boolean

        Dim SK As TalveDex = Nothing
        Try
            Dim vm As New ViewModel_画像PDF

            Dim pdfFileName As String = strFileName

            Dim jpegFilePath As String = OutputFolder

            SK = New TalveDex
            Dim PageWidth = SK.GetPageSizeAll(pdfFileName)
            Dim pageCount As Integer = SK.GetPageCount(pdfFileName)

            ' Written before conversion, this file exists even if ToJpegFromPDF fails.
            _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, "PDF情報.inf"), "変換=Antena;PageCount=" & pageCount & ";pdfFileName=" & IO.Path.GetFileNameWithoutExtension(strFileName))

            If SK.ToJpegFromPDF(pdfFileName, jpegFilePath, resolusion) = False Then
                MessageBox.Show("Jpeg変換に失敗しました。終了します。")
                ' The process exits with code 1 only when Application終了 returns True; otherwise
                ' the method returns False.
                If vm.Application終了(OutputFolder) Then
                    Environment.Exit(1)
                End If
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception while reading or converting becomes False, and Finally still disposes
            ' the TalveDex instance.
            Return False
        Finally
            ' 後処理
            If SK IsNot Nothing Then SK.Dispose()
        End Try

    End Function


End Class
