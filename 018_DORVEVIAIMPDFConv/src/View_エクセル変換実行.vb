''' <summary>
''' Turns the per-page recognition text files of one PDF into an Excel workbook with one sheet per
''' page, and collects doubtful values into a misrecognition list. Each text line carries named
''' parameters read through PrmGet, such as text, row, col, 領域属性 and 帳票名. エクセル書出実行 drives
''' everything: it finds and orders the page files, places each line in a cell, draws table borders
''' through Excel_範囲_表罫線 and Excel_表罫線, and normalises code values through 項目値判定 and 項目値判定_コード. Form
''' definitions are matched per page by get帳票定義_From帳票名. _intText行番号 is counted in the main loop and
''' read by 項目値判定_コード, so each list entry can be tied to its source line.
''' </summary>
Public Class View_エクセル変換実行
    Private _myfilelog As New FenleTra.Common.SkLog.SKFileLog
    Private _skData As New FenleTra.Common.ObraNex.DalviLin
    Private _skMath As Object = New FenleTra.Common.ObraNex.ObraNex
    ''' <summary>
    ''' Declared As Object, so the Textfile_Output calls made on it are late-bound.
    ''' </summary>
    Private _skFile As Object = New FenleTra.Common.SkFile.SkFile
    ''' <summary>
    ''' Counts the boxes drawn by Excel_表罫線 across all calls; nothing resets it.
    ''' </summary>
    Private _int罫線回数 As Integer
    Private _ViewModel_画像PDF1 As New ViewModel_画像PDF
    ''' <summary>
    ''' Index of the current non-blank line within the page being converted; reset per page and
    ''' stored as テキストデータ行番号 in misrecognition entries.
    ''' </summary>
    Private _intText行番号 As Integer = 0
    '非COMのオブジェクトは参照を外すだけにする
    Private _mershal As New FenleTra.Common.Runtime.Mershal

    Public Sub New()

        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            _myfilelog.strLogFile = AppDomain.CurrentDomain.BaseDirectory & "\CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log"
            _myfilelog.textEncoding = System.Text.Encoding.GetEncoding("shift_jis")
        Catch ex As Exception
            ' A failure while setting up the form is only logged; construction still completes.
            _myfilelog.Append(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Entry point: converts every text file of the PDF into sheets, saves
    ''' "&lt;outputFileName&gt;IM変換.xlsx" in OutputFolder and writes the CSV and text side files. It
    ''' returns True for a finished run and for stops already reported to the user, and False when
    ''' Excel is unavailable or an exception is caught. strコード accumulates code lines and the list
    ''' receives the doubtful entries, so both are seen by the caller.
    ''' </summary>
    Public Function エクセル書出実行(ByVal OutputFolder As String, ByVal TextFolder As String _
        , ByVal str発注者 As String, ByVal outputFileName As String, ByRef strコード As String _
      , ByRef lstH2_誤認識リスト As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト) _
      , ByVal strPdfFilePath As String) As Boolean
        'Excel操作用変数
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application

        ' Excel is started before this Try, so the Finally below also releases it on the early
        ' returns.
        Try
            Dim skData As New FenleTra.Common.ObraNex.DalviLin
            '発注者名が無い時は終了する。2020.11.27
            If String.IsNullOrWhiteSpace(str発注者) Then
                MessageBox.Show("発注者名が登録されていません")
                Return True

            End If
            If System.IO.Directory.Exists(TextFolder) = False Then
                MessageBox.Show("対象フォルダーがありません。→" & OutputFolder)
                Return True
            End If
            '対象日付のファイルを探す
            If System.IO.Directory.Exists(TextFolder) = False Then
                MessageBox.Show("対象データがありません。→" & OutputFolder)
                Return True
            End If
            ' The output folder is created if needed, because the text files are searched in this
            ' folder and the side files are written here.
            System.IO.Directory.CreateDirectory(OutputFolder)
            System.Diagnostics.Trace.WriteLine("C# Start:" & DateTime.Now)
            'コード定義セットする
            Dim all帳票定義 As New DalvoNor.Model.画像PDFConv.H2_全帳票定義Class
            Dim 帳票定義2Excel As New DalvoNor.Model.画像PDFConv.set帳票定義
            帳票定義2Excel.Get全帳票種類(all帳票定義)
            If IsNothing(excelApp) Then
                Return False
            End If
            Dim excelBooks As Microsoft.Office.Interop.Excel.Workbooks = excelApp.Workbooks
            '新しくブックの追加
            excelApp.Workbooks.Add(Type.Missing)
            'ワークブックを取得
            Dim book1 As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks(1)
            '一ページ一シート
            '全てのテキストデータファイル分繰り返す
            Dim xlsFileName As String

            ' Example: outputFileName "abc" gives "<OutputFolder>\abcIM変換.xlsx".
            xlsFileName = IO.Path.Combine(OutputFolder, outputFileName & "IM変換.xlsx")

            Dim strPDF_FileName As String
            Dim filenames As String()
            strPDF_FileName = IO.Path.GetFileNameWithoutExtension(strPdfFilePath)
            '対象となるテキストファイルを取得する
            filenames = System.IO.Directory.GetFiles(OutputFolder, strPDF_FileName & "*.txt",
                                                      System.IO.SearchOption.TopDirectoryOnly)
            ' Only texts whose name part before the last "_page" (the whole name where there is none)
            ' equals the PDF's name belong to it; without a PDF every text is read.
            filenames = filenames.Where(Function(f)
                                            Dim key = IO.Path.GetFileNameWithoutExtension(f)
                                            Dim intPagePos As Integer = InStrRev(key, "_page")
                                            ' InStrRev is 1-based, so intPagePos - 1 is the length
                                            ' of the prefix. For example, "plan_page3" gives 5,
                                            ' and Substring(0, 4) yields "plan".
                                            Return strPDF_FileName = "" OrElse If(intPagePos > 0, key.Substring(0, intPagePos - 1), key) = strPDF_FileName
                                        End Function).ToArray
            ' Each path gets a four-digit sort key and an underscore. The key is the page number
            ' taken from after the last "_" once "_page" and ".txt" are removed, so "x_page12.txt"
            ' becomes "0012_…". Where that part is not numeric, the file's position in the list is
            ' used instead.
            For i = 0 To filenames.Length - 1
                Dim str As String = filenames(i).Substring(Math.Max(filenames(i).LastIndexOf("_"), 0)).Replace("_page", "").Replace(".txt", "")
                If filenames(i).LastIndexOf("_") > -1 AndAlso IsNumeric(str) Then
                    filenames(i) = CInt(str).ToString("d4") & "_" & filenames(i)
                Else
                    filenames(i) = (i + 1).ToString("d4") & "_" & filenames(i)
                End If
            Next

            ' Sorting on the padded key puts page 2 before page 10, which a plain name sort would
            ' not.
            Array.Sort(filenames)
            For i = 0 To filenames.Length - 1
                ' Stripping five characters assumes the key is exactly four digits plus the
                ' underscore, which holds for numbers below 10000.
                filenames(i) = filenames(i).Substring(5)
            Next

            ' Sheet count of the freshly created book. Pages with an index below it reuse an
            ' existing sheet, and later pages get a new one.
            Dim int現在のシート数 = excelApp.Sheets.Count
            ' Collects the text parameter of every line of every page and is written out as "<PDF
            ' name>_テキスト.txt" at the end.
            Dim strバッファ As String = ""
            ' Becomes True once any page uses a 工種別内訳 definition, and is passed to the review
            ' form.
            Dim b輸送実績 As Boolean = False
            For cnt = 0 To filenames.Length - 1
                Dim str識別子 As String
                ' Writes a file named after the loop index, such as "3.x", before each page is
                ' built.
                _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, cnt & ".x"), " ")
                Dim sheet2 As Microsoft.Office.Interop.Excel.Worksheet
                If int現在のシート数 <= cnt Then
                    ' Worksheets.Add places the new sheet after the active one and activates it,
                    ' so ActiveSheet is the new page from here on.
                    book1.Worksheets.Add(Type.Missing, book1.ActiveSheet)
                    sheet2 = book1.ActiveSheet
                Else
                    ' This branch always takes the first sheet and selects it, so it becomes
                    ' ActiveSheet.
                    sheet2 = CType(book1.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
                    sheet2.Select(Type.Missing)
                End If

                str識別子 = ""
                If filenames(cnt).LastIndexOf("_") > -1 Then
                    ' The page identifier is the part after the last "_" with "_page", ".txt" and
                    ' any remaining "_" removed. For example, "…_page7.txt" gives "7".
                    str識別子 = filenames(cnt).Substring(filenames(cnt).LastIndexOf("_")).Replace("_page", "").Replace(".txt", "")
                    str識別子 = _skData.skReplace(str識別子, "_", "")
                    If filenames(cnt).LastIndexOf("_") > -1 AndAlso IsNumeric(str識別子) Then
                        ' The sheet is named "<loop index>_<page>", for example "0000_0007".
                        ' 項目値判定_コード splits this name on "_" to recover the page number. A
                        ' non-numeric identifier leaves the default sheet name.
                        book1.ActiveSheet.Name = cnt.ToString("d4") & "_" & CInt(str識別子).ToString("d4")
                    End If
                Else
                    book1.ActiveSheet.Name = (cnt + 1).ToString("d4")
                End If

                'テキストファイルの中身すべて取得
                Dim strText行情報 As New ArrayList
                Dim strText As String
                Dim str帳票名 As String = ""
                Using sr As New IO.StreamReader(filenames(cnt), System.Text.Encoding.GetEncoding("shift_jis"))
                    While sr.Peek() >= 0
                        strText = sr.ReadLine()
                        strText行情報.Add(strText)
                        ' Every line feeds the global text buffer, including lines of pages that
                        ' are skipped below.
                        strバッファ = strバッファ & vbCrLf & _skData.PrmGet(strText, "text")
                        ' The first non-blank 帳票名 in the file names the page. It is also used for
                        ' the 神奈川 border rule further down.
                        If String.IsNullOrWhiteSpace(str帳票名) Then
                            str帳票名 = _skData.PrmGet(strText, "帳票名")
                        End If
                    End While

                    ' A page without any form name is skipped. Its sheet stays empty, and Continue
                    ' For leaves the Using block, which closes the reader.
                    If String.IsNullOrWhiteSpace(str帳票名) Then
                        Continue For
                    End If
                End Using

                book1.ActiveSheet.Select()
                ' Extra rows inserted between regions. The Excel row is always intRow + 1 +
                ' introwOffset.
                Dim introwOffset As Integer
                introwOffset = 0
                ' Row index of the table's title line on the page, or -1 until the title keyword
                ' has been seen.
                Dim row最大 As Integer = -1
                Dim str前の定義区分 As String = ""
                Dim str今の定義区分 As String = ""
                Dim str今の定義区分字種 As String = ""
                ' Flags per row index marking that borders were already drawn for that row;
                ' indexed by intRow.
                Dim int行罫線Array(100) As Integer
                ' Remembers the 領域属性字種 first seen for each column once a table title row is known.
                Dim str領域属性字種Array(100) As String
                ' Receives the last table row through the ByRef argument of Excel_範囲_表罫線, and is
                ' folded into introwOffset when the table ends.
                Dim intLastCol As Integer = 0
                Dim int表の列数 As Integer = 0
                Dim str帳票名_s As String = ""
                Dim 帳票定義1 As New DalvoNor.Model.画像PDFConv.H2_帳票定義Class
                Dim 表1 As New DalvoNor.Model.画像PDFConv.H2_表Class
                Dim intCol As Integer = 0
                Dim intRow As Integer = 0
                _intText行番号 = 0
                For Each li As Object In strText行情報
                    strText = li
                    If String.IsNullOrWhiteSpace(strText) = False Then
                        Dim strSpace_text As String = ""
                        Dim intCol_space As Integer
                        Dim strRow_spaces As String
                        ' The definition lookup repeats on each line until one matches, and again
                        ' after a text region clears str帳票名_s.
                        If String.IsNullOrWhiteSpace(str帳票名_s) = True Then
                            '帳票定義が無い時
                            Dim str帳票名_w As String = _skData.PrmGet(strText, "帳票名")
                            Call get帳票定義_From帳票名(str帳票名_s, str発注者, str帳票名_w, all帳票定義, 帳票定義1, 表1)
                        End If
                        intCol = _skData.PrmGet(strText, "col")
                        intRow = _skData.PrmGet(strText, "row")
                        str今の定義区分 = _skData.PrmGet(strText, "領域属性")
                        str今の定義区分字種 = _skData.PrmGet(strText, "領域属性字種")
                        'textの読み込み
                        strSpace_text = _ViewModel_画像PDF1.prmGet_Space(strText, "text")
                        strRow_spaces = strSpace_text
                        intCol_space = intCol
                        ' Table lines beyond the title rows plus all detail rows are treated as
                        ' text and restart at row 0. For example, title row 3, 2 title rows and 10
                        ' details of 1 row each give a limit of 15.
                        If str今の定義区分 = "表" AndAlso 表1.タイトル行数 > 0 _
                            AndAlso intRow >= (表1.タイトル行数 + 表1.明細当行数 * 表1.明細行数 + row最大) Then

                            str今の定義区分 = "文字"
                            intRow = 0
                        End If

                        ' When a text region follows a table, the table's last row is padded to a
                        ' full detail block before it is added to the offset.
                        If str今の定義区分 = "文字" Then
                            ' 空白を埋める
                            Dim int空白行 As Integer = 0
                            If IsNothing(表1) = False AndAlso intLastCol > 0 Then
                                ' Example: 2 rows per detail, intLastCol 6, title row 1 and 1
                                ' title row give 2 - (5 Mod 2) = 1. The last row becomes 7, and
                                ' adding the title row makes 8.
                                int空白行 = 表1.明細当行数 - (intLastCol + 1 - row最大 - 表1.タイトル行数) Mod 表1.明細当行数
                                If 表1.明細当行数 <> int空白行 Then
                                    intLastCol = intLastCol + int空白行
                                End If
                                intLastCol = intLastCol + row最大
                            End If
                            str帳票名_s = ""
                        End If
                        ' Every change into or between text regions, and every line without a
                        ' region type, pushes later content down one Excel row.
                        If (str前の定義区分 = "文字" AndAlso str今の定義区分 = "文字") _
                            OrElse (str前の定義区分 = "表" AndAlso str今の定義区分 = "文字") _
                            OrElse (str前の定義区分 = "文字" AndAlso str今の定義区分 = "表") _
                            OrElse String.IsNullOrWhiteSpace(str今の定義区分) Then
                            introwOffset = introwOffset + 1
                        End If

                        'TEXTデーター空白除去
                        strSpace_text = _ViewModel_画像PDF1.空白除去(strSpace_text)
                        ' The first line containing the first table's title keyword marks the
                        ' title row. Both sides are widened so that full-width and half-width
                        ' characters compare equal.
                        If row最大 = -1 AndAlso IsNothing(帳票定義1.lst表) = False AndAlso StrConv(strSpace_text, VbStrConv.Wide).Contains(StrConv(帳票定義1.lst表(0).タイトル列キーワード, VbStrConv.Wide)) Then
                            row最大 = intRow
                        End If


                        ' Because row最大 must be -1 here, row最大1 is always 0. The offset is stepped
                        ' back one row for the border call, then advanced by one detail block, and
                        ' also by the title rows when the definition's 位置 is "上".
                        If row最大 = -1 AndAlso intLastCol > 0 AndAlso str今の定義区分 = "文字" AndAlso IsNothing(帳票定義1.lst表) = False AndAlso intLastCol = 帳票定義1.lst表(0).タイトル行数 + row最大 Then
                            Dim row最大1 As Integer
                            row最大1 = row最大 + 1
                            introwOffset = introwOffset - 1
                            Excel_範囲_表罫線(sheet2, intRow, row最大1, int表の列数, introwOffset, str帳票名_s, str領域属性字種Array, 表1, row最大, intLastCol, int行罫線Array)
                            introwOffset = introwOffset + 帳票定義1.lst表(0).明細当行数
                            If 帳票定義1.位置 = "上" Then
                                introwOffset = introwOffset + (帳票定義1.lst表(0).タイトル行数 + row最大)
                            End If
                        End If

                        ''タイトルがN行繰り返しの場合補正する
                        If int行罫線Array(intRow) = 0 AndAlso row最大 > -1 AndAlso IsNothing(帳票定義1.lst表) = False _
                         AndAlso str今の定義区分 = "表" AndAlso IsNumeric(帳票定義1.lst表(0).明細行数) _
                         AndAlso 帳票定義1.lst表(0).明細行数 * 帳票定義1.lst表(0).明細当行数 >= intRow - row最大 - 帳票定義1.lst表(0).タイトル行数 Then

                            ' Every row from the title row up to this one is offered to
                            ' Excel_範囲_表罫線, which draws only rows that fall on a detail-block
                            ' boundary and not already flagged.
                            For int行cnt1 = row最大 To intRow
                                Excel_範囲_表罫線(sheet2, intRow, int行cnt1, int表の列数, introwOffset, str帳票名_s, str領域属性字種Array, 表1, row最大, intLastCol, int行罫線Array)

                            Next
                        End If

                        If str今の定義区分 = "表" Then
                            ' Tracks the widest column seen in the current table for the border
                            ' routine.
                            If int表の列数 < intCol Then
                                int表の列数 = intCol
                            End If
                        Else
                            ' A non-table line closes the table. Its height moves into the offset
                            ' and the table state resets. Only flags 0 to 29 are cleared.
                            introwOffset = introwOffset + intLastCol
                            intLastCol = 0
                            int表の列数 = 0
                            row最大 = -1
                            For int行cnt = 0 To 29
                                int行罫線Array(int行cnt) = 0
                            Next
                        End If


                        '行オフセット分増やす
                        System.Diagnostics.Trace.WriteLine("intRowOffset=" & introwOffset)
                        Dim intRangeRow As Integer
                        Dim intRangeCol As Integer
                        ' Example: row 2, column 0 with offset 3 lands in cell (6, 1).
                        intRangeRow = intRow + 1 + introwOffset
                        intRangeCol = intCol_space + 1
                        Dim oRng As Microsoft.Office.Interop.Excel.Range = sheet2.Cells(intRangeRow, intRangeCol)
                        ' For form names containing 神奈川, a fragment with "J01" at its start or
                        ' after a non-letter gets a box, unless the line contains 条件名称. The
                        ' index-0 test runs first, so the Substring never starts at -1.
                        If str帳票名.Contains("神奈川") AndAlso (Not _ViewModel_画像PDF1.空白除去(strSpace_text).Contains("条件名称")) AndAlso (strRow_spaces.Contains("J01")) Then
                            If (strRow_spaces.IndexOf("J01") = 0 OrElse skData.Isアルファベット(strRow_spaces.Substring(strRow_spaces.IndexOf("J01") - 1, 1)) = False) Then
                                sheet2.Cells(intRangeRow, intRangeCol).BorderAround(Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous)
                            End If
                        End If

                        str前の定義区分 = str今の定義区分
                        If IsNothing(oRng) = False Then
                            '空白部分の復元
                            Dim strCellText As String = _ViewModel_画像PDF1.prmGet_Space(strText, "text")
                            strCellText = _
                                _skData.KeywordHenkanToKey(strCellText)
                            strCellText = _skData.skReplace(strCellText, "【改行】", "[改行]")

                            ' On title rows only the column-0 fragment writes: it fills the
                            ' columns with each column's タイトル名, or 名称 when that is blank. These
                            ' Continue For jumps also skip the line counter at the loop end.
                            If str今の定義区分 = "表" AndAlso IsNothing(表1.lst列) = False AndAlso row最大 > -1 AndAlso intRow < (row最大 + 表1.タイトル行数) Then
                                'タイトル行の時 
                                If intCol <> 0 Then
                                    Continue For
                                End If
                                For intRangeCol = 1 To 表1.lst列.Count
                                    Dim oRng2 As Microsoft.Office.Interop.Excel.Range = sheet2.Cells(intRangeRow, intRangeCol)
                                    If String.IsNullOrWhiteSpace(表1.lst列(intRangeCol - 1).タイトル名) Then
                                        oRng2.Value2 = 表1.lst列(intRangeCol - 1).名称
                                    Else
                                        oRng2.Value2 = 表1.lst列(intRangeCol - 1).タイトル名
                                    End If
                                Next
                                Continue For
                            End If

                            ' Detail rows may have code values normalised, or recorded as
                            ' misrecognised, by 項目値判定.
                            If str今の定義区分 = "表" AndAlso IsNothing(表1.lst列) = False AndAlso row最大 > -1 AndAlso intRow >= (row最大 + 表1.タイトル行数) Then
                                ' 通常の項目取得

                                strCellText = 項目値判定(filenames, li, strCellText, 表1, strコード,
                                                           strText, intRow, intCol, intRangeRow, intRangeCol,
                                                           book1.ActiveSheet.Name, row最大, lstH2_誤認識リスト)
                            End If

                            ' Text regions that carry their own コード識別キーワード go straight to the code
                            ' check.
                            If str今の定義区分 = "文字" AndAlso String.IsNullOrWhiteSpace(_skData.PrmGet(li, "コード識別キーワード")) = False Then
                                strCellText = 項目値判定_コード(filenames, li, strCellText, strコード,
                                                           strText, intRow, intCol, intRangeRow, intRangeCol,
                                                           book1.ActiveSheet.Name, row最大, _skData.PrmGet(li, "コード識別キーワード"), lstH2_誤認識リスト)
                            End If
                            ' Setting the text format before the value keeps Excel from turning
                            ' codes or numbers into numeric or date values.
                            oRng.NumberFormatLocal = "@"
                            If _skData.PrmGet(li, "領域属性") = "文字" AndAlso String.IsNullOrWhiteSpace(_skData.PrmGet(li, "領域属性字種")) = False Then
                                ' Text regions with a character type are written as "<字種>=<text>".
                                strCellText = _skData.PrmGet(li, "領域属性字種") & "=" & strCellText

                            End If


                            oRng.Value2 = strCellText
                            ' For 工種別内訳 forms, every written cell is recorded with its recognised
                            ' text as both the recognised and the adopted string, ready for
                            ' review.
                            If 帳票定義1.定義区分 = "工種別内訳" Then
                                b輸送実績 = True
                                '厳密にはCol, Rowは未確定ーー
                                Dim 誤認識1 As New DalvoNor.Model.画像PDFConv.H2_誤認識リスト
                                Dim 座標1 As New DalvoNor.Model.画像PDFConv.H2_座標Class
                                座標1.x = _skData.PrmGet(li, "x")
                                座標1.x1 = _skData.PrmGet(li, "x1")
                                座標1.y = _skData.PrmGet(li, "y")
                                座標1.y1 = _skData.PrmGet(li, "y1")

                                誤認識1.帳票名 = _skData.PrmGet(strText, "帳票名")
                                誤認識1.テキストデータ行番号 = _intText行番号
                                誤認識1.項目名 = _skData.PrmGet(strText, "領域属性字種")
                                誤認識1.定義区分 = _skData.PrmGet(strText, "定義区分")
                                誤認識1.区分 = ""
                                誤認識1.PageNo = If(IsNumeric(str識別子), CInt(str識別子), 0)
                                誤認識1.領域属性 = _skData.PrmGet(strText, "領域属性")
                                誤認識1.Excel_row = intRangeRow
                                誤認識1.Excel_col = intRangeCol
                                誤認識1.座標 = 座標1
                                誤認識1.認識文字列１ = _skData.skReplace(_ViewModel_画像PDF1.prmGet_Space(strText, "text"), "【改行】", "[改行]")
                                誤認識1.認識文字列２ = ""
                                誤認識1.誤認識文字列 = ""
                                誤認識1.置換候補 = ""
                                誤認識1.訂正文字列 = ""
                                誤認識1.採用文字列 = _skData.skReplace(_ViewModel_画像PDF1.prmGet_Space(strText, "text"), "【改行】", "[改行]")
                                誤認識1.行情報 = ""
                                lstH2_誤認識リスト.Add(誤認識1)
                            End If

                            ' Entries for this page and text line, including those just added by
                            ' the code checks, get the position of the cell just written.
                            For Each 誤認識2 In lstH2_誤認識リスト.Where(Function(acc) IsNumeric(str識別子) AndAlso acc.PageNo = CInt(str識別子) And acc.テキストデータ行番号 = _intText行番号)
                                If IsNumeric(str識別子) Then
                                    If 誤認識2.PageNo = CInt(str識別子) AndAlso 誤認識2.テキストデータ行番号 = _intText行番号 Then
                                        誤認識2.Excel_row = intRangeRow
                                        誤認識2.Excel_col = intRangeCol
                                    End If
                                End If
                            Next

                            ' Only recorded while a title row beyond row 0 is known, and only the
                            ' first type per column is kept.
                            If row最大 > 0 AndAlso String.IsNullOrWhiteSpace(str領域属性字種Array(intCol)) Then
                                str領域属性字種Array(intCol) = str今の定義区分字種
                            End If
                        End If
                        ' Lines that did not reach this point through Continue For are counted
                        ' here, keeping the line number in step with the entries above.
                        _intText行番号 += 1
                    End If
                Next

                ' The sheet reference is released after each page, because sheet2 is reassigned on
                ' the next pass.
                Call _mershal.ReleaseComObject(sheet2)
                ' Checked after every page: when 終了 is requested, the book is closed unsaved,
                ' Excel quits and the process exits with code 1.
                If _ViewModel_画像PDF1.Application終了(OutputFolder) Then
                    book1.Close(False)
                    excelApp.Quit()

                    Call _mershal.ReleaseComObject(book1)
                    Call _mershal.ReleaseComObject(excelApp)
                    Environment.Exit(1)
                End If

            Next
            ' Written with the current time once all pages are built.
            _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, "非表示.inf"), Date.Now)
            'H2誤認識リストの精査
            Dim lstNew誤認識 As New List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)
            For Each acc1 As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In lstH2_誤認識リスト
                '座標が設定されているものだけを採用する
                If acc1.Excel_col <> 0 AndAlso acc1.Excel_row <> 0 Then
                    lstNew誤認識.Add(acc1)
                End If
            Next
            lstH2_誤認識リスト = lstNew誤認識
            ' Both counts come from 誤認識リスト作成 on the filtered list and decide below whether the
            ' review form is needed.
            Dim n座標無し枚数 As Integer = _ViewModel_画像PDF1.誤認識リスト作成("", lstH2_誤認識リスト).Count

            Dim n誤認識行数 As Integer = _ViewModel_画像PDF1.誤認識リスト作成("", lstH2_誤認識リスト).Count
            ' 神奈川 publishers skip the review when the first count is zero, and 広島 publishers when
            ' both counts are zero. Any other case opens the review whenever entries remain.
            If str発注者.Contains("神奈川") AndAlso n座標無し枚数 = 0 Then
            ElseIf str発注者.Contains("広島") AndAlso n座標無し枚数 = 0 AndAlso n誤認識行数 = 0 Then
            ElseIf lstH2_誤認識リスト.Count > 0 Then
                Dim wf As View_誤認識確認画面
                wf = New View_誤認識確認画面
                wf.lstH2_誤認識リスト_org = lstH2_誤認識リスト
                ' The list is non-empty only after at least one page was processed, so
                ' filenames(0) exists here.
                wf.strimagePath = filenames(0)
                wf.strPDF_FilePath = strPdfFilePath
                wf.workBook1 = book1
                wf.str発注者 = str発注者
                wf.bln工種別内訳 = b輸送実績
                wf.TopMost = True
                wf.ShowDialog()
                ' The workbook is read back from the form, so the save below uses whatever book
                ' the form holds.
                book1 = wf.workBook1

                wf.Dispose()
            End If

            'H2誤認識リストのCSV化
            Dim s誤認識リストcsv As String = ""
            ' One CSV line per entry: page, sheet number, column, row, kinds, row info and item
            ' name, then four coordinates, six text fields passed through KeywordHenkanToWord, and
            ' the confirmed flag.
            For Each acc1 As DalvoNor.Model.画像PDFConv.H2_誤認識リスト In lstH2_誤認識リスト
                s誤認識リストcsv = s誤認識リストcsv & acc1.PageNo
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.ExcelSheetNo
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.Excel_col
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.Excel_row
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.区分
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.定義区分
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.行情報
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.項目名
                If IsNothing(acc1.座標) Then
                    ' Entries without coordinates are written with "1,1,1,1".
                    s誤認識リストcsv = s誤認識リストcsv & ",1,1,1,1"
                Else
                    s誤認識リストcsv = s誤認識リストcsv & "," & acc1.座標.x
                    s誤認識リストcsv = s誤認識リストcsv & "," & acc1.座標.x1
                    s誤認識リストcsv = s誤認識リストcsv & "," & acc1.座標.y
                    s誤認識リストcsv = s誤認識リストcsv & "," & acc1.座標.y1
                End If
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.置換候補)
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.誤認識文字列)
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.認識文字列１)
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.認識文字列２)
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.訂正文字列)
                s誤認識リストcsv = s誤認識リストcsv & "," & _skData.KeywordHenkanToWord(acc1.採用文字列)
                s誤認識リストcsv = s誤認識リストcsv & "," & acc1.確認済

                s誤認識リストcsv = s誤認識リストcsv & vbCrLf
            Next
            _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, strPDF_FileName & "_誤認識リスト.csv"), s誤認識リストcsv)

            ' Writes the text collected from all pages, each line preceded by CRLF.
            _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, strPDF_FileName & "_テキスト.txt"), strバッファ)

            System.Diagnostics.Trace.WriteLine("End:" & DateTime.Now)

            '保存して閉じる、アプリケーション終了
            Try
                ' A COMException from SaveAs is swallowed, so the run still closes the book and
                ' reports success.
                book1.SaveAs(xlsFileName)
            Catch ex As System.Runtime.InteropServices.COMException
            End Try


            book1.Close(True)
            excelApp.Quit()

            _mershal.ReleaseComObject(book1)
            _mershal.ReleaseComObject(excelApp)
            Return True
        Catch oE As Exception
            ' Any failure shows the full exception text, is logged and is reported to the caller
            ' as False.
            MessageBox.Show(oE.ToString)
            _myfilelog.Append(oE.Message)
            Return False

        Finally
            ' Runs on every exit, including the early returns, so "終了.inf" is always written.
            _mershal.ReleaseComObject(excelApp)
            _skFile.Textfile_Output(IO.Path.Combine(OutputFolder, "終了.inf"), " ")

        End Try

    End Function
    ''' <summary>
    ''' Excel罫線修正
    ''' </summary>
    ''' <param name="workSheet1"></param>
    ''' <param name="intRow"></param>
    ''' <param name="intCnt"></param>
    ''' <param name="int表の列数"></param>
    ''' <param name="intRowOffset"></param>
    ''' <param name="str帳票名"></param>
    ''' <param name="str領域属性字種Array"></param>
    ''' <param name="表1"></param>
    ''' <param name="intタイトル行番号"></param>
    ''' <param name="int表の行数"></param>
    ''' <param name="int行罫線Array"></param>
    ''' <remarks></remarks>
    Private Sub Excel_範囲_表罫線(ByRef workSheet1 As Microsoft.Office.Interop.Excel.Worksheet, ByVal intRow As Integer _
    , ByVal intCnt As Integer, ByVal int表の列数 As Integer, ByVal intRowOffset As Integer _
            , ByVal str帳票名 As String, ByVal str領域属性字種Array() As String _
            , ByVal 表1 As DalvoNor.Model.画像PDFConv.H2_表Class, ByVal intタイトル行番号 As Integer, ByRef int表の行数 As Integer, ByRef int行罫線Array() As Integer)


        ' Draws the borders for row intCnt at most once, and reports the last table row through
        ' int表の行数.
        Try

            'タイトル行から繰り返し数で当たった場合罫線を引く。
            If int行罫線Array(intCnt) = 0 AndAlso (((intRow - intタイトル行番号 - 表1.タイトル行数) Mod 表1.明細当行数) = 0 OrElse (intRow - intタイトル行番号 - 表1.タイトル行数) = 0 OrElse 表1.明細当行数 = 1) Then
                ' The row is passed relative to the title row, so 0 means the title itself; the
                ' sheet offset gets the absolute row.
                Excel_表罫線(workSheet1, intCnt - intタイトル行番号, int表の列数, intRowOffset + intCnt, str帳票名, str領域属性字種Array, 表1)
                int行罫線Array(intCnt) = 1
                ' Drawing the title flags all title rows, and the table's last row becomes the
                ' last title row.
                If intCnt = intタイトル行番号 Then
                    For i2 = 0 To 表1.タイトル行数 - 1
                        int行罫線Array(i2 + intCnt) = 1
                        int表の行数 = i2 + intCnt
                    Next
                End If
            Else
                ' When nothing is drawn, the table's last row becomes the current line's row.
                int表の行数 = intRow
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message)

        End Try
    End Sub


    Private Function 項目値判定(ByVal strimagePathArray() As String, ByVal strRec_項目 As String, ByVal strText As String, ByVal 表1 As DalvoNor.Model.画像PDFConv.H2_表Class, ByRef strコード As String _
                                , ByVal strBuffer As String, ByVal intRow As Integer, ByRef intCol As Integer _
                                , ByVal intRangeRow As Integer, ByRef intRangeCol As Integer _
                                , ByVal strSheetName As String, ByVal intタイトル行番号 As Integer _
                                , ByRef lstH2_誤認識リスト As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)) As String

        Try
            ' Position of this line counted from the first detail row.
            Dim int位置offset As Integer = intRow - 表1.タイトル行数 - intタイトル行番号
            For Each 表1_列 As DalvoNor.Model.画像PDFConv.H2_表_列Class In 表1.lst列
                Dim int表の列 As Integer
                int表の列 = 表1_列.col
                ' A column's output position, when set, takes precedence over its source column.
                If 表1_列.col_出力 > 0 Then
                    int表の列 = 表1_列.col_出力
                End If
                ' Columns are 1-based and rows within a detail block are 1-based. For example, 2
                ' rows per detail and position offset 3 give 3 Mod 2 = 1, which matches columns
                ' defined on row 2.
                If int表の列 = intCol + 1 AndAlso (int位置offset Mod 表1.明細当行数) = (表1_列.row - 1) Then
                    If String.IsNullOrWhiteSpace(表1_列.コード識別キーワード) = False Then
                        strText = 項目値判定_コード(strimagePathArray, strRec_項目, strText _
                                                    , strコード, strBuffer, intRow, intCol, intRangeRow _
                                , intRangeCol, strSheetName, intタイトル行番号, 表1_列.コード識別キーワード, lstH2_誤認識リスト)
                    End If
                End If
            Next
            ' Every matching column with a keyword is applied in turn to the same text. An
            ' exception returns "", which empties the cell.
            Return strText
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message)
            Return ""
        End Try

    End Function

    Private Function 項目値判定_コード(ByVal strimagePathArray() As String, ByVal strRec_項目 As String, ByVal strText As String, ByRef strコード As String _
                                      , ByVal strBuffer As String, ByVal intRow As Integer, ByRef intCol As Integer _
                                      , ByVal intRangeRow As Integer, ByRef intRangeCol As Integer _
                                      , ByVal strSheetName As String, ByVal intタイトル行番号 As Integer _
                                      , ByVal strコード識別キーワード As String _
                                      , ByRef lstH2_誤認識リスト As List(Of DalvoNor.Model.画像PDFConv.H2_誤認識リスト)) As String
        Try
            Dim Page As Integer = 0
            ' Recovers the page number from a sheet name such as "0000_0007". Any other name
            ' leaves the page at 0.
            If Split(strSheetName, "_").Count = 2 AndAlso IsNumeric(Split(strSheetName, "_")(0)) AndAlso IsNumeric(Split(strSheetName, "_")(1)) Then
                Dim pageX As Integer = CInt(Split(strSheetName, "_")(0))
                Page = CInt(Split(strSheetName, "_")(1))
            End If

            ' A cell can hold several recognised lines. Each is checked until one yields a
            ' non-numeric code.
            Dim strLineText() As String = Split(strText, "[改行]")
            For Each str行 In strLineText
                If String.IsNullOrWhiteSpace(str行) = False Then
                    Dim strCode As String
                    strCode = str行
                    Dim wstrコード識別キーワード() As String
                    wstrコード識別キーワード = Split(strコード識別キーワード, ",")
                    '範囲設定
                    Dim b指定範囲あり As Boolean = False
                    Dim int開始 As Integer = -1
                    Dim int終了 As Integer = -1
                    ' Keywords are comma-separated. One starting with ">" sets the start just
                    ' after the first "|"-alternative found, or at 0 when bare. Any other leading
                    ' character sets the end just before the first alternative found, or at the
                    ' line end when bare. Later keywords override earlier ones.
                    For Each strkeyword In wstrコード識別キーワード
                        If String.IsNullOrWhiteSpace(strkeyword) = False Then
                            Dim strkeyword1 As String = strkeyword.Substring(0, 1)
                            Dim strkeyword2 As String = strkeyword.Substring(1)
                            If strkeyword1 = ">" Then
                                If strkeyword2.Length > 0 Then
                                    For Each strKeyword3 In Split(strkeyword2, "|")
                                        Dim int開始2 As Integer
                                        int開始2 = strCode.IndexOf(strKeyword3)
                                        If int開始2 > -1 Then
                                            int開始 = int開始2 + strKeyword3.Length
                                            Exit For
                                        End If
                                    Next
                                Else
                                    int開始 = 0
                                End If
                            Else
                                If int開始 < 0 Then
                                    ' An end keyword seen before any start has been found stops
                                    ' the scan, so start keywords must come first.
                                    Exit For
                                End If
                                If strkeyword2.Length > 0 Then
                                    For Each strKeyword3 In Split(strkeyword2, "|")
                                        Dim int終了2 As Integer
                                        int終了2 = strCode.IndexOf(strKeyword3)
                                        If int終了2 > -1 Then
                                            int終了 = int終了2 - 1
                                            Exit For
                                        End If
                                    Next
                                Else
                                    int終了 = strCode.Length - 1
                                End If
                            End If
                        End If
                    Next
                    ' Example: keywords ">:" then "<" on the line "AB:1O2" give start 3 and end 5,
                    ' selecting "1O2".
                    If int開始 > -1 AndAlso int終了 > -1 Then
                        Dim int長さ As Integer = int終了 - int開始 + 1
                        If int長さ > 0 Then
                            strCode = strCode.Substring(int開始, int長さ)
                            b指定範囲あり = True
                        End If
                    End If

                    If b指定範囲あり Then
                        Dim strCode2 As String = strCode
                        ' The slice is made half-width and upper-case, and 〇, ○ and O become 0, so
                        ' "1O2" becomes "102". The replacement is applied to both the line and the
                        ' whole cell text.
                        strCode = StrConv(StrConv(strCode, VbStrConv.Narrow), VbStrConv.Uppercase)
                        strCode = _skData.skReplace(strCode, "〇", "0")
                        strCode = _skData.skReplace(strCode, "○", "0")
                        strCode = _skData.skReplace(strCode, "O", "0")
                        str行 = _skData.skReplace(str行, strCode2, strCode)
                        strText = _skData.skReplace(strText, strCode2, strCode)
                        ' Every normalised line is appended to the caller's code string after a
                        ' "[,]" marker.
                        strコード = strコード & "[,]" & str行
                        ' A code that is still not numeric is tagged in strコード with the cell text,
                        ' sheet name and range, and recorded as a コード entry. The method then
                        ' returns at once, so later lines of the cell are left unchanged.
                        If IsNumeric(strCode) = False Then
                            Dim strCode3 As String = "[誤認識]" & "コード=" & strText _
                                        & "[;]" & "SheetName=" & strSheetName & "[;]" & "Range=" & CStr(intRangeCol) & ":" & CStr(intRangeRow) & "[;]"
                            ' The recognised string recorded here is the cell text after
                            ' normalisation.
                            Dim strCode_org As String = strText
                            strコード = strコード & strCode3
                            Dim 座標1 As New DalvoNor.Model.画像PDFConv.H2_座標Class
                            座標1.x = _skData.PrmGet(strRec_項目, "x")
                            座標1.x1 = _skData.PrmGet(strRec_項目, "x1")
                            座標1.y = _skData.PrmGet(strRec_項目, "y")
                            座標1.y1 = _skData.PrmGet(strRec_項目, "y1")
                            Dim 誤認識1 As New DalvoNor.Model.画像PDFConv.H2_誤認識リスト
                            誤認識1.帳票名 = _skData.PrmGet(strBuffer, "帳票名")
                            誤認識1.テキストデータ行番号 = _intText行番号
                            誤認識1.項目名 = _skData.PrmGet(strBuffer, "領域属性字種")
                            誤認識1.定義区分 = _skData.PrmGet(strBuffer, "定義区分")
                            誤認識1.区分 = "コード"
                            誤認識1.PageNo = Page
                            誤認識1.領域属性 = _skData.PrmGet(strBuffer, "領域属性")
                            誤認識1.Excel_row = intRangeRow
                            誤認識1.Excel_col = intRangeCol
                            誤認識1.座標 = 座標1
                            誤認識1.認識文字列１ = strCode_org
                            誤認識1.認識文字列２ = ""
                            誤認識1.誤認識文字列 = ""
                            誤認識1.置換候補 = ""
                            誤認識1.訂正文字列 = ""
                            誤認識1.採用文字列 = strText
                            誤認識1.行情報 = ""
                            lstH2_誤認識リスト.Add(誤認識1)
                            Return strText
                        End If
                    End If
                End If
            Next
            ' Returns the cell text with all numeric codes normalised. On an exception the cell
            ' text becomes "".
            Return strText
        Catch ex As Exception
            _myfilelog.Append(ex.Message)
            MessageBox.Show(ex.Message)
            Return ""
        End Try
    End Function

    Private Sub Excel_表罫線(ByRef workSheet1 As Microsoft.Office.Interop.Excel.Worksheet _
            , ByVal intRow As Integer, ByVal int表の列数 As Integer, ByVal intRowOffset As Integer _
            , ByVal str帳票名 As String, ByVal str領域属性字種Array() As String _
            , ByVal 表1 As DalvoNor.Model.画像PDFConv.H2_表Class)

        Try
            Dim int行間 As Integer
            Dim int繰り返し数 As Integer
            int行間 = 1
            int繰り返し数 = 1
            ' A table-wide line spacing of 0 or more takes this path: one thin box on the single
            ' row 1 + intRowOffset for each detail column, then the routine exits.
            If 表1.罫線行間 > -1 Then
                For int列 = 0 To 表1.明細列数 - 1
                    Dim buffer() As Byte = New Byte() {65 + int列}
                    Dim strCol As String
                    ' Byte 65 + index decodes to a column letter, so 0 gives "A" and 1 gives "B".
                    ' This holds while the index stays below 26.
                    strCol = System.Text.Encoding.GetEncoding("shift_jis").GetString(buffer)
                    workSheet1.Range(strCol & CStr(1 + intRowOffset), strCol & CStr(int行間 + intRowOffset)).BorderAround(Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
                System.Diagnostics.Trace.WriteLine("strCol & (1 + intRowOffset):" & (1 + intRowOffset))
                Exit Sub
            End If

            For int列 = 0 To 表1.lst列.Count - 1
                int行間 = 表1.lst列(int列).罫線行間
                int繰り返し数 = 表1.明細当行数
                ' Columns with no positive line spacing get no border.
                If int行間 > 0 Then
                    ' Relative row 0 is the title: one box spans all title rows. Other rows draw
                    ' only where (row - title rows) is a multiple of the column's spacing.
                    If intRow = 0 Then
                        int行間 = 表1.タイトル行数
                        int繰り返し数 = 表1.タイトル行数
                    Else
                        If (intRow - 表1.タイトル行数) Mod int行間 <> 0 Then
                            int行間 = 0
                        End If
                    End If

                    If int行間 <> 0 Then

                        ' Draws CInt(repeat / spacing - 1) + 1 boxes, each spacing rows tall and
                        ' starting one row further down. For example, 2 rows per detail with
                        ' spacing 1 at offset 10 give boxes on rows 11 and 12. CInt rounds half to
                        ' even, so 3 / 2 - 1 = 0.5 gives a single box.
                        For int罫線位置 = 0 To CInt(int繰り返し数 / int行間 - 1)

                            Dim buffer() As Byte = New Byte() {65 + int列}
                            Dim strCol As String
                            strCol = System.Text.Encoding.GetEncoding("shift_jis").GetString(buffer)
                            'タイトル行 
                            Dim rng As Microsoft.Office.Interop.Excel.Range = workSheet1.Range(strCol & CStr(1 + int罫線位置 + intRowOffset), strCol & CStr(int罫線位置 + int行間 + intRowOffset))
                            _int罫線回数 = _int罫線回数 + 1
                            rng.BorderAround(Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

                        Next
                    End If

                End If

            Next int列
        Catch ex As Exception
            ' A failed border is logged and shown, and drawing stops for that row.
            _myfilelog.Append(ex.Message)
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Picks the first definition whose publisher contains str発注者 and whose form name equals
    ''' str帳票名_w, and returns it together with its first table. Without a match all ByRef values
    ''' stay unchanged, so the caller keeps a blank name and tries again on the next line.
    ''' </summary>
    Private Sub get帳票定義_From帳票名(ByRef str帳票名 As String _
                              , ByVal str発注者 As String _
                              , ByVal str帳票名_w As String _
                              , ByVal 全帳票定義 As DalvoNor.Model.画像PDFConv.H2_全帳票定義Class _
                              , ByRef 帳票定義1 As DalvoNor.Model.画像PDFConv.H2_帳票定義Class _
                              , ByRef 表1 As DalvoNor.Model.画像PDFConv.H2_表Class)
        Try

            For Each H2_全帳票定義_frm In 全帳票定義.lst帳票定義
                If String.IsNullOrWhiteSpace(str発注者) = False AndAlso H2_全帳票定義_frm.発注者.Contains(str発注者) AndAlso H2_全帳票定義_frm.帳票名 = str帳票名_w Then
                    str帳票名 = str帳票名_w
                    帳票定義1 = H2_全帳票定義_frm
                    表1 = H2_全帳票定義_frm.lst表(0)
                    Exit For
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            _myfilelog.Append(ex.Message)

        End Try
    End Sub

End Class
