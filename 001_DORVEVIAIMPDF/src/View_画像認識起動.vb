' Starts a form that turns PDF files into images, runs text recognition on them and writes the
' results to Excel, either as a batch from command-line parameters or through buttons. Form1_Load
' parses the lowercased command line into key=value parameters, checks the mode and issuer, checks
' the start-date file in the work folder, and then runs each file or shows the manual screen. Both
' paths go through 一括実行. It clears the work folder, converts the PDF to JPEG, recognises the text
' and writes Excel. The misrecognition list is carried from the recognition step into the Excel
' step.
Imports System.IO
Imports DalvoNor.Model.画像PDFConv
Imports DalvoNor.View
Imports FenleTra
Imports FenleTra.Common.SkArray
Imports FenleTra.Common.ObraNex
Imports DORVEVIA.IMPDFConv_OCR

Public Class View_画像認識起動
    ''' <summary>
    ''' Misrecognition entries shared between steps. 一括実行 and the recognition button clear it, give
    ''' it to the thread manager and take it back, and the Excel writer then receives it.
    ''' </summary>
    Property lstH2_誤認識リスト As List(Of H2_誤認識リスト) = New List(Of H2_誤認識リスト)
    Property intH2_誤認識リスト_Count_Old As Integer

    Dim _myfilelog As Common.SkLog.SKFileLog = New Common.SkLog.SKFileLog
    Dim _skData As DalviLin = New DalviLin
    Dim _skMath As ObraNex = New ObraNex
    Dim _skFile As Common.SkFile.SkFile = New Common.SkFile.SkFile
    Dim _skDic As Common.Dictionary = New Common.Dictionary
    ''' <summary>
    ''' Shared temp work folder ending in a backslash. The separate recognition, JPEG and Excel
    ''' buttons all read and write here.
    ''' </summary>
    Dim _strTemp As String = IO.Path.Combine(IO.Path.GetTempPath(), "IMdata\")
    ''' <summary>
    ''' Resolution 一括実行 uses for the JPEG conversion. It stays 300 unless a valid resolution
    ''' parameter is given.
    ''' </summary>
    Dim _intResolution As Integer = 300

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Log name depends on the weekday, with Sunday as 1. That gives seven names, CT1.log to
        ' CT7.log, and the same name is reused each week.
        _myfilelog.strLogFile = System.AppDomain.CurrentDomain.BaseDirectory + "\CT" + Weekday(Today, vbSunday).ToString + ".log"
        _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
    End Sub

#Region "Form"
    Private Sub View_画像認識起動_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _myfilelog.AppendWithMemoryWorkingSet64("画像認識終了")
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            _myfilelog.AppendWithMemoryWorkingSet64("画像認識開始")

            ' The whole command line is lowercased first, so the exe name, the parameter keys and
            ' mode values such as excel変換 match in any case. File paths are lowercased as well.
            Dim str引数 As String = Environment.CommandLine
            str引数 = StrConv(str引数, vbLowerCase)
            Dim str実行ファイル名 = StrConv("DORVEVIA.IMPDF.exe", vbLowerCase)
            ' Everything up to and including the exe name is removed, along with all quotes. For
            ' example, "C:\x\DORVEVIA.IMPDF.exe" mode=認識;発注者=広島県 becomes mode=認識;発注者=広島県. If the
            ' exe name is not found, the arguments become empty and the manual defaults apply.
            If Split(str引数, str実行ファイル名).Count > 1 Then
                str引数 = _skData.skReplace(str引数, Split(str引数, str実行ファイル名)(0), "").Trim
                str引数 = _skData.skReplace(str引数, str実行ファイル名, "")
                str引数 = _skData.skReplace(str引数, """", "")

            Else
                str引数 = ""
            End If
            Dim str起動モード = _skData.PrmGet(str引数, "mode")

            ' Dictionary-maintenance mode opens its dialog with the issuer and replacement pair
            ' taken from the parameters. It ends the process with exit code 0 before the CPU check
            ' and the other validation.
            If str起動モード = "誤認識辞書" Then
                Me.TopMost = False
                Dim view1 As New View_誤認識辞書保守
                view1.str発注者 = _skData.PrmGet(str引数, "発注者")
                view1.str置換元 = _skData.PrmGet(str引数, "置換元")
                view1.str置換先 = _skData.PrmGet(str引数, "置換先")
                view1.ShowDialog()
                view1.Dispose()
                Environment.Exit(0)
                Me.Close()
                Exit Sub
            End If

            'OCR対応CPUチェック
            Dim _vmage As ViewMode_画像PDF_OCR = New ViewMode_画像PDF_OCR
            _vmage.OCR_対応CPUチェック()

            ' With no parameters at all, the screen starts in manual mode for 広島県.
            If String.IsNullOrWhiteSpace(str引数) Then
                str引数 = "mode=手動;発注者=広島県"
            End If
            str起動モード = _skData.PrmGet(str引数, "mode").Trim
            ' Each allowed value is wrapped in brackets so that only whole values match. For
            ' example, mode=認識 matches "[認識]", while a bare "excel" does not match "[excel変換]". An
            ' unknown mode shows a message and closes the form.
            If String.IsNullOrWhiteSpace(str起動モード) OrElse "[手動] [認識] [excel変換] [認識_excel変換]".Contains("[" + str起動モード + "]") = False Then
                System.Windows.MessageBox.Show("起動モードが不正です。⇒[" + str起動モード + "]")
                Me.Close()
                Exit Sub
            End If

            Dim str発注者 = _skData.PrmGet(str引数, "発注者").Trim
            ' Command-line issuers are limited to these three, even though the manual combo box
            ' offers more.
            If String.IsNullOrWhiteSpace(str発注者) OrElse "[広島県] [神奈川県] [東京都]".Contains("[" + str発注者 + "]") = False Then
                System.Windows.MessageBox.Show("対応していない発注者です。⇒[" + str発注者 + "]")
                Me.Close()
                Exit Sub
            End If

            Dim intResolution As Integer = 400 '読み取り解像度
            ' Only values from 100 to 499 are accepted and used for the JPEG conversion. Any other
            ' non-empty value shows a message and keeps the conversion's default of 300.
            If IsNumeric(_skData.PrmGet(str引数, "resolution")) AndAlso CInt(_skData.PrmGet(str引数, "resolution")) >= 100 AndAlso CInt(_skData.PrmGet(str引数, "resolution")) < 500 Then
                intResolution = CInt(_skData.PrmGet(str引数, "resolution"))
                _intResolution = intResolution
            ElseIf String.IsNullOrWhiteSpace(_skData.PrmGet(str引数, "resolution")) = False Then
                System.Windows.MessageBox.Show("resolution(読取解像度)の指定が不正です。　100以上500未満の半角数字で指定してください。⇒[" & _skData.PrmGet(str引数, "resolution") & "]")
            End If


            ' Spaces and line breaks in file paths are written as bracketed placeholders, because
            ' quotes are stripped from the arguments. For example,
            ' filepath=C:\a[半角空白]b.pdf[改行]C:\c.pdf gives two files, "C:\a b.pdf" and "C:\c.pdf".
            Dim str対象ファイルパス = _skData.skReplace(_skData.PrmGet(str引数, "filepath"), "[全角空白]", "　")
            str対象ファイルパス = _skData.skReplace(str対象ファイルパス, "[半角空白]", " ")
            Dim arry対象ファイル() As String = Split(str対象ファイルパス, "[改行]")

            Dim str作業フォルダ = _skData.PrmGet(str引数, "workfolder").Trim
            If String.IsNullOrWhiteSpace(str作業フォルダ) Then
                str作業フォルダ = IO.Path.GetTempPath() + "IMdata"
            End If
            Dim _sksecurity As FenleTra.Common.SkSecurity.SkSecurity = New FenleTra.Common.SkSecurity.SkSecurity
            Dim str暗号化wf As String = ""
            Dim str暗号化復号結果 As String = ""
            Dim byt波 As Byte() = {}
            _sksecurity.Angoka(CStr(Now.Date), str暗号化wf, byt波, FenleTra.Common.SkSecurity.SkSecurity.SecurityKey0, FenleTra.Common.SkSecurity.SkSecurity.SecurityIV0) '起動日チェックの暗号化

            str暗号化wf = "85_46_69_72_167_74_239_192_49_60_96_229_161_170_163_140" '後途
            ' Start-date check. If 起動.inf exists in the work folder, its text replaces the
            ' built-in value. 一括実行 never deletes files named 起動, so the file survives between
            ' runs.
            If IO.File.Exists(IO.Path.Combine(str作業フォルダ, "起動.inf")) Then
                str暗号化wf = ""
                _skFile.Textfile_Input(IO.Path.Combine(str作業フォルダ, "起動.inf"), str暗号化wf)
            End If
            Try
                ' A failed decryption is swallowed and leaves the result empty. IsDate then fails
                ' and the process exits.
                _sksecurity.Fukugo(str暗号化復号結果, str暗号化wf, "_", FenleTra.Common.SkSecurity.SkSecurity.SecurityKey0, FenleTra.Common.SkSecurity.SkSecurity.SecurityIV0) '起動日チェックの復号化
            Catch ex As Exception
            End Try
            ' Startup is allowed only when the decrypted text is a date equal to today. Otherwise
            ' a message is shown and the process ends with exit code 2.
            If (IsDate(str暗号化復号結果) = False) OrElse CDate(str暗号化復号結果) <> Now.Date Then
                System.Windows.MessageBox.Show("起動権限がありません。終了します。" + str暗号化復号結果)
                Environment.Exit(2) '起動権限切れは終了値2
            End If

            ' Batch modes process every listed file in order on the first tab. The process then
            ' exits with code 0 whatever each file's result was.
            If str起動モード <> "手動" Then
                TabControl1.SelectedIndex = 0
                実行状況表示(0)
                For Each 対象ファイル In arry対象ファイル
                    一括実行(str起動モード, str発注者, 対象ファイル, str作業フォルダ)
                Next
                Environment.Exit(0)
                Exit Sub
            End If

            ' Manual mode fills the issuer choices and switches to the second tab for user
            ' operation.
            str起動モード = ""
            Me.ComboBox_発注者.Items.Add("広島県")
            Me.ComboBox_発注者.Items.Add("広島県費目農林")
            Me.ComboBox_発注者.Items.Add("神奈川県")
            Me.ComboBox_発注者.Items.Add("東京都")
            Me.ComboBox_発注者.Items.Add("エスティマ")
            Me.ComboBox_発注者.Items.Add("サイディーン")

            TabControl1.SelectedIndex = 1

        Catch ex As Exception
            ' Any failure during startup is shown in full and its message is logged as an error.
            System.Windows.MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
        End Try

    End Sub

    Private Sub View_IB起動_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Dropped files are added to the existing list rather than replacing it, unlike the file
        ' dialog.
        Dim fileName As String() = DirectCast(e.Data.GetData(System.Windows.DataFormats.FileDrop), String())
        'ListBoxにファイルを追加する
        Me.ListBox_対象ファイル.Items.AddRange(fileName)

    End Sub

    '"ファイルがドラッグアンドドッグされたとき、カーソルの形を変えて、OKカーソルにする
    Private Sub View_IB起動_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' The copy effect is set only when every dropped entry is an existing file. A single
        ' folder in the drop leaves the effect unset, so the drop is refused.
        If e.Data.GetDataPresent(System.Windows.DataFormats.FileDrop) Then
            Dim files() As String = e.Data.GetData(System.Windows.DataFormats.FileDrop)
            For Each Item In files
                If System.IO.File.Exists(Item) = False Then
                    '複数ファイルでドロップしたときに１つでもファイルでなかったらドロップ無効
                    Exit Sub
                End If
            Next
            e.Effect = DragDropEffects.Copy
        End If

    End Sub


#End Region

#Region "画面処理"
    Private Sub Button_変換実行_Click(sender As Object, e As EventArgs) Handles Button_変換実行.Click
        ' Same temp IMdata folder as _strTemp. The batch path cleans it, and afterwards it is
        ' opened for the user.
        Dim str作業フォルダ = Path.Combine(Path.GetTempPath(), "IMdata\")
        Try
            ' With an empty list, a fixed sample file is queued. 神奈川県 gets its own sample, and any
            ' other selection is switched to 広島県 with its sample.
            If ListBox_対象ファイル.Items.Count = 0 Then
                If ComboBox_発注者.Text = "神奈川県" Then
                    For Each 対象ファイル1 In Split("" + vbCrLf + "\\fileserver.example\share\営業部\営業資料\神奈川営業所\金抜き設計書\横浜市委託\181102\1721030267_KitahassakuKoenHoka2KoenHozenkanriitaku (1).pdf", vbCrLf)
                        ListBox_対象ファイル.Items.Add(対象ファイル1)
                    Next
                Else
                    ComboBox_発注者.Text = "広島県"
                    For Each 対象ファイル1 In Split("\\fileserver.example\share\重点改善項目\広島県新規拡販プロジェクト\設計書\2076_福山市\福山市土木\H30年度\3010086_H3008_金入_道路改良工事（総合体育館周辺道路・３０－５）\金抜_平成30年08月_道路改良工事（総合体育館周辺道路・３０－５）.pdf", vbCrLf)
                        ListBox_対象ファイル.Items.Add(対象ファイル1)
                    Next
                End If
            End If
            ' Each entry is checked for a .pdf extension in any case, for existence, and for a
            ' selected issuer. A failed check shows a message and skips only that entry. Valid
            ' files always run the full recognition plus Excel mode.
            For Each 対象ファイル In ListBox_対象ファイル.Items
                対象ファイル = 対象ファイル.Trim
                If String.IsNullOrWhiteSpace(対象ファイル) = False Then
                    If StrConv(IO.Path.GetExtension(対象ファイル), vbLowerCase) <> ".pdf" Then
                        System.Windows.MessageBox.Show("PDFファイルではありません→。" & 対象ファイル)
                    ElseIf IO.File.Exists(対象ファイル) = False Then
                        System.Windows.MessageBox.Show("ファイルが存在しません。→" & 対象ファイル)
                    ElseIf String.IsNullOrWhiteSpace(ComboBox_発注者.Text) Then
                        System.Windows.MessageBox.Show("発注者名が選択されていません。")
                    Else
                        TextBox_実行中ファイル.Text = "実行中　⇒" + IO.Path.GetFileName(対象ファイル)
                        TextBox_実行中ファイル.BackColor = Color.Coral

                        一括実行("認識_excel変換", ComboBox_発注者.Text.Trim, 対象ファイル, str作業フォルダ)
                    End If

                End If
            Next
            TextBox_実行中ファイル.BackColor = Color.White
            TextBox_実行中ファイル.Text = ""

            ' The folder is opened only when some file remains after the run.
            If IO.Directory.Exists(str作業フォルダ) AndAlso (IO.Directory.GetFiles(str作業フォルダ, "*.*", IO.SearchOption.AllDirectories).Count > 0) Then
                Process.Start(str作業フォルダ)
            End If


        Catch ex As Exception
            System.Windows.MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs one PDF through the steps named in strMode and returns True on success. "認識" does JPEG
    ''' conversion and recognition, and "excel変換" writes Excel. "認識_excel変換" contains both, so it
    ''' does both.
    ''' </summary>
    Private Function 一括実行(ByVal strMode As String, str発注者 As String, strPdfFilePath As String, strOutputFolder As String) As Boolean

        ' A new folder is only created. An existing folder gets a sub folder and is emptied,
        ' except files named 起動 with any extension and files whose directory path contains "sub".
        If IO.Directory.Exists(strOutputFolder) = False Then
            IO.Directory.CreateDirectory(strOutputFolder)
        Else
            If IO.Directory.Exists(strOutputFolder + "\sub") = False Then
                IO.Directory.CreateDirectory(strOutputFolder + "\sub")

            End If

            For Each strFile As String In System.IO.Directory.GetFiles(strOutputFolder, "*.*", System.IO.SearchOption.AllDirectories)
                Try
                    If System.IO.Path.GetFileNameWithoutExtension(strFile) = "起動" Then
                        Continue For
                    End If
                    If System.IO.Path.GetDirectoryName(strFile).Contains("sub") = True Then
                        Continue For
                    End If
                    System.IO.File.Delete(strFile)
                Catch ex As Exception
                    ' If a file cannot be deleted, the method returns False here, before the Try.
                    ' No 開始.inf or 終了.inf is written in that case.
                    System.Windows.MessageBox.Show("作業フォルダーに削除できないファイルがあります。原因が不明の時は、プログラムを一度終了し、コンピュータを再起動してください。⇒" + strFile)
                    Return False
                End Try
            Next
        End If
        ' 開始.inf records the start time. The viewer process is launched with 画像認識 and not waited
        ' for.
        _skFile.Textfile_Output(IO.Path.Combine(strOutputFolder, "開始.inf"), DateTime.Now)
        Shell("DalvoNor.View.exe 画像認識", vbNormalFocus, False, -1)

        Try
            lstH2_誤認識リスト.Clear()
            If strMode.Contains("認識") Then
                _myfilelog.AppendWithMemoryWorkingSet64("JPG変換開始_" + strPdfFilePath)

                実行状況表示(1)
                Dim View1 As New IMPDFConv.View_PDF_Jpeg変換
                Dim 画像ファイル入力Folder = ""
                ' The first two folder arguments are empty and the PDF path is passed. The
                ' resolution comes from _intResolution.
                View1.JPG変換(str発注者, 画像ファイル入力Folder, "", strPdfFilePath, _intResolution)
                _myfilelog.AppendWithMemoryWorkingSet64("イメージ認識開始")
                実行状況表示(2)

                Dim ThreadManager As ViewModel_ThreadManager = New ViewModel_ThreadManager
                ThreadManager.runThreads = 1 '結果スレット数=1
                ThreadManager.str発注者 = str発注者
                ThreadManager.outputFolder = strOutputFolder
                Dim str認識フォルダ = strOutputFolder

                ' The shared list and the previous count are handed in, and the list is read back
                ' after Run1. This lets the Excel step below use what recognition collected.
                ThreadManager.lstH2_誤認識リスト = lstH2_誤認識リスト
                ThreadManager.intH2_誤認識リスト_Count_old = intH2_誤認識リスト_Count_Old
                ThreadManager.Run1(str認識フォルダ, strPdfFilePath)
                lstH2_誤認識リスト = ThreadManager.lstH2_誤認識リスト

            End If
            ' In "excel変換"-only mode, the list was just cleared, so the Excel writer receives it
            ' empty.
            If strMode.Contains("excel変換") Then
                _myfilelog.AppendWithMemoryWorkingSet64("エクセル変換開始")

                実行状況表示(3)
                Dim VieW As New IMPDFConv.View_エクセル変換実行
                Dim strIMPDF_Output As String = strOutputFolder
                Dim strITXT_Output As String = strIMPDF_Output
                Dim strエラーメッセージ As String = ""
                VieW.エクセル書出実行(strOutputFolder, strITXT_Output, str発注者, System.IO.Path.GetFileNameWithoutExtension(strPdfFilePath), strエラーメッセージ, lstH2_誤認識リスト, strPdfFilePath)
                ''画像PDF_OCR/エクセル変換作業フォルダー

            End If

            ' Intermediate *.x files are removed from the whole work folder after the steps
            ' finish.
            For Each 変換ファイル In System.IO.Directory.GetFiles(strOutputFolder, "*.x", System.IO.SearchOption.AllDirectories)
                System.IO.File.Delete(変換ファイル)
            Next
            実行状況表示(0)
            Return True
        Catch ex As Exception
            _myfilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            System.Windows.MessageBox.Show(ex.Message + "⇒" + strPdfFilePath)
            Return False
        Finally
            _myfilelog.AppendWithMemoryWorkingSet64("画像認識終了")
            ' 終了.inf is written in Finally, so it records the end time whether the steps succeeded
            ' or threw.
            _skFile.Textfile_Output(IO.Path.Combine(strOutputFolder, "終了.inf"), DateTime.Now)
        End Try

    End Function

    ''' <summary>
    ''' 0 resets all three step labels to black. 1, 2 and 3 highlight image conversion, recognition
    ''' and Excel conversion respectively.
    ''' </summary>
    Private Sub 実行状況表示(intNo As Integer)
        Dim cor初期表示 As Color = Color.Black
        Dim cor実行中色 As Color = Color.Coral

        Label_画像ファイル変換.ForeColor = cor初期表示
        Label_文字認識.ForeColor = cor初期表示
        Label_エクセル変換.ForeColor = cor初期表示

        If intNo = 1 Then
            Label_画像ファイル変換.ForeColor = cor実行中色
        ElseIf intNo = 2 Then
            Label_文字認識.ForeColor = cor実行中色
        ElseIf intNo = 3 Then
            Label_エクセル変換.ForeColor = cor実行中色
        End If

        ' The steps run synchronously on this thread. Refresh repaints now, so the highlighted
        ' step is visible while it runs.
        Me.Refresh()

    End Sub

    Private Sub Button_PDF_Jpeg変換_Click(sender As Object, e As EventArgs) Handles Button_PDF_Jpeg変換.Click

        Dim view1 As New IMPDFConv.View_PDF_Jpeg変換

        Dim str出力先フォルダ = _strTemp
        Dim str画像ファイル入力Folder = ""
        Dim str対象ファイル = ""
        ' A leftover 終了.inf is removed before this step runs.
        If IO.File.Exists(IO.Path.Combine(str出力先フォルダ, "終了.inf")) Then
            IO.File.Delete((IO.Path.Combine(str出力先フォルダ, "終了.inf")))
        End If

        ' Unlike 一括実行, this call passes the temp folder as the second argument, an empty target
        ' file and a fixed 300 resolution.
        view1.JPG変換(ComboBox_発注者.Text, str出力先フォルダ, str画像ファイル入力Folder, str対象ファイル, 300)
        System.Windows.MessageBox.Show("Jpegへの変換が終わりました。→" + str出力先フォルダ)
    End Sub

    Private Sub Button_IMPDF_文字認識_Click(sender As Object, e As EventArgs) Handles Button_IMPDF_文字認識.Click
        Dim _vmage As ViewModel_ThreadManager = New ViewModel_ThreadManager

        _vmage.runThreads = 1 '結果スレット数=1
        _vmage.str発注者 = ComboBox_発注者.Text
        _vmage.outputFolder = _strTemp
        ' Starting recognition alone resets both the list and the previous count to zero.
        lstH2_誤認識リスト.Clear()
        intH2_誤認識リスト_Count_Old = 0
        _vmage.lstH2_誤認識リスト = lstH2_誤認識リスト
        _vmage.intH2_誤認識リスト_Count_old = intH2_誤認識リスト_Count_Old

        Dim 認識_選択フォルダ = _strTemp
        If IO.File.Exists(IO.Path.Combine(_vmage.outputFolder, "終了.inf")) Then
            IO.File.Delete((IO.Path.Combine(_vmage.outputFolder, "終了.inf")))
        End If
        _vmage.Run1(認識_選択フォルダ, "")
        lstH2_誤認識リスト = _vmage.lstH2_誤認識リスト
        System.Windows.MessageBox.Show("文字認識が終わりました。→" + _vmage.outputFolder)
    End Sub

    Private Sub Button_IMPDF_Excel変換_Click(sender As Object, e As EventArgs) Handles Button_IMPDF_Excel変換.Click
        Dim view1 As New IMPDFConv.View_エクセル変換実行
        Dim str作業フォルダ As String = _strTemp
        Dim strIMPDF_Output As String = _strTemp
        Dim str発注者 As String = ComboBox_発注者.Text


        If IO.File.Exists(IO.Path.Combine(str作業フォルダ, "終了.inf")) Then
            IO.File.Delete((IO.Path.Combine(str作業フォルダ, "終了.inf")))
        End If
        Dim strエラーメッセージ As String = ""
        ' A fixed image path supplies the base name and the image argument for the Excel writer.
        Dim strImgFilePath As String = "C:\Users\user1\AppData\Local\Temp\IMdata\05-01630【南部】特記以外-1_page89.jpg"
        view1.エクセル書出実行(str作業フォルダ, strIMPDF_Output, str発注者, System.IO.Path.GetFileNameWithoutExtension(strImgFilePath), strエラーメッセージ, lstH2_誤認識リスト, strImgFilePath)
        ''画像PDF_OCR/エクセル変換作業フォルダー
        System.Windows.MessageBox.Show("エクセルへの出力が終わりました。→" + str作業フォルダ)

    End Sub

    Private Sub Button_IMPDF_その他_Click(sender As Object, e As EventArgs) Handles Button_IMPDF_その他.Click
        Dim View1 As New DORVEVIA.IMPDFConv_OCR.View_画像PDF

        View1.ShowDialog()
    End Sub
    Private Sub Button_ファイル指定_Click(sender As Object, e As EventArgs) Handles Button_ファイル指定.Click

        Dim strFileName As String() = {}
        Using mitDlg As New System.Windows.Forms.OpenFileDialog()
            '最初のフォルダを指定する
            '指定しない（空の文字列）の時は、現在のディレクトリが表示される
            mitDlg.InitialDirectory = "C:\Users\user1.CORP\Desktop\"
            'Filter プロパティを設定する。プロパティが設定されている時は、
            '"Examples ファイル (*.pdf)|*.pdf|すべてのファイル(*.*)|*.*" のように設定する。
            mitDlg.Filter = "PDF ファイル (.pdf)|*.pdf"
            mitDlg.Multiselect = True
            mitDlg.SupportMultiDottedExtensions = True

            If mitDlg.ShowDialog() = DialogResult.OK Then
                strFileName = mitDlg.FileNames
            End If
        End Using

        ' The list is replaced only when at least one non-blank name was chosen. Cancelling leaves
        ' the current list untouched.
        If strFileName.Count > 0 AndAlso (strFileName.Count <> 1 OrElse String.IsNullOrWhiteSpace(strFileName(0)) = False) Then
            ListBox_対象ファイル.Items.Clear()
            For Each strFile In strFileName
                ListBox_対象ファイル.Items.Add(strFile)
            Next
        End If

    End Sub

    Private Sub Button_終了_Click(sender As Object, e As EventArgs) Handles Button_終了.Click
        Me.Close()
    End Sub

    Private Sub Button_ファイル指定削除_Click(sender As Object, e As EventArgs) Handles Button_ファイル指定削除.Click
        ListBox_対象ファイル.Items.Clear()
    End Sub

    ''' <summary>
    ''' No Handles clause, so nothing in the code shown wires this handler to a control event.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim oupJPG変換 As New DORVEVIA.IMPDFConv.View_誤認識確認画面
        oupJPG変換.Show(Me)

        Dim view1 As New FenleTra.WPF.Calculator.CalculatorWindow(0, "フォームタイトル=数値の入力")

        view1.ShowDialog()
        ' The calculator is a WPF window, so DialogResult is nullable and .Value reads its result.
        If view1.DialogResult.Value Then
            Dim dec入力数値 = CDec(view1.LastValue)

        End If
        view1.Dispose()


    End Sub
#End Region

End Class
