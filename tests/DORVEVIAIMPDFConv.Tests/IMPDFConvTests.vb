Imports DalvoNor.Model.画像PDFConv

Public Class IMPDFConvTests
    Implements IDisposable
    ''' <summary>
    ''' Each instance gets a folder of its own under the temp path, made unique by a GUID, and xUnit
    ''' makes a new instance for every test, so no test sees another's files. The name has no
    ''' underscore, which the test of a text named as the PDF relies on.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "IMPDFConvTests" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' The folder must exist before a test writes its PDF or text files into it.
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes everything the code under test wrote there, such as
        ' the workbook, the CSV and the .inf files.
        Directory.Delete(_folder, True)
    End Sub

    Private Shared Function ReadText(path As String) As String
        Dim text As String = ""
        ' Textfile_Input fills text through its ByRef argument rather than returning it.
        Call New FenleTra.Common.SkFile.SkFile().Textfile_Input(path, text)
        Return text
    End Function

    <Fact>
    Public Sub JPG変換_writes_one_jpeg_a_page_and_the_PDF_information()
        Dim pdf = Path.Combine(_folder, "見積.pdf")
        ' Sizes are in PDF points. At 144 dpi each point becomes 144 / 72 = 2 pixels, so 200x100
        ' gives the 400x200 image and 100x300 gives 200x600, as asserted below.
        TestPdf.WritePdf(pdf, New Drawing.Size(200, 100), New Drawing.Size(100, 300))
        Dim outFolder = Path.Combine(_folder, "out")

        ' The "out" folder does not exist yet, so the asserts below also show that JPG変換 creates
        ' it.
        Assert.True(New View_PDF_Jpeg変換().JPG変換("広島県", outFolder, "", pdf, 144))

        ' PDF情報.inf is one key=value; list: the converter used, the number of pages and the PDF's
        ' name without its extension.
        Assert.Equal("変換=Antena;PageCount=2;pdfFileName=見積", ReadText(Path.Combine(outFolder, "PDF情報.inf")))
        ' Images are named <PDF name>_page<n>.jpg, counting pages from 1.
        Using page1 As New Drawing.Bitmap(Path.Combine(outFolder, "見積_page1.jpg")), page2 As New Drawing.Bitmap(Path.Combine(outFolder, "見積_page2.jpg"))
            Assert.Equal(New Drawing.Size(400, 200), page1.Size)
            Assert.Equal(New Drawing.Size(200, 600), page2.Size)
        End Using
    End Sub

    <Fact>
    Public Sub エクセル書出実行_writes_the_recognised_pages_to_a_workbook_with_the_misrecognition_list()
        ' The texts are written in Shift_JIS, the encoding OCRTests reads Run1's output with.
        Dim enc = Text.Encoding.GetEncoding("shift_jis")
        ' Every line begins with the form name and the definition kind. The region's attributes,
        ' its table cell, its box and its text follow.
        Dim 帳票 = "帳票名=広島県_工種別内訳;定義区分=工種別内訳;"
        ' Page 2 holds the title text, the table's header row (row 0) and row 1, with a 費目 cell
        ' and a 数量 cell.
        File.WriteAllLines(Path.Combine(_folder, "est_page2.txt"), {
            帳票 & "領域属性=文字;領域属性字種=帳票タイトル;row=0;col=0;x=750;x1=2600;y=245;y1=348;コード識別キーワード=;text=工種別内訳書;",
            帳票 & "領域属性=表;領域属性字種=;row=0;col=0;x=42;x1=3372;y=396;y1=449;コード識別キーワード=;text=費目・工種・施工名称など 数量 単位;",
            帳票 & "領域属性=表;領域属性字種=費目;row=1;col=0;x=42;x1=1182;y=450;y1=649;コード識別キーワード=;text=  道路改良;",
            帳票 & "領域属性=表;領域属性字種=数量;row=1;col=1;x=1182;x1=1500;y=550;y1=649;コード識別キーワード=;text=1-2;"}, enc)
        ' With page 10 beside page 2, the sheet order shows that pages sort by number: as text,
        ' "page10" would come before "page2".
        File.WriteAllLines(Path.Combine(_folder, "est_page10.txt"), {
            帳票 & "領域属性=文字;領域属性字種=発注者;row=0;col=0;x=1400;x1=2000;y=2253;y1=2300;コード識別キーワード=;text=広島県;"}, enc)
        ' est2 is another PDF whose name starts alike; its page stays out of est's workbook.
        File.WriteAllLines(Path.Combine(_folder, "est2_page3.txt"), {
            帳票 & "領域属性=文字;領域属性字種=発注者;row=0;col=0;x=1400;x1=2000;y=2253;y1=2300;コード識別キーワード=;text=岡山県;"}, enc)
        ' This entry's box is the same as the box of the 数量 line on page 2, so the method can find
        ' its cell in the workbook.
        Dim 数値 As New H2_誤認識リスト With {.PageNo = 2, .テキストデータ行番号 = 2, .区分 = "数値", .項目名 = "数量", .定義区分 = "工種別内訳",
            .認識文字列１ = "1-2", .採用文字列 = "1-2", .座標 = New H2_座標Class With {.x = 1182, .x1 = 1500, .y = 550, .y1 = 649}}
        Dim lst As New List(Of H2_誤認識リスト) From {数値}

        ' Only texts named est_page<n> belong to est, so est2_page3.txt is left out.
        Assert.True(New View_エクセル変換実行().エクセル書出実行(_folder, _folder, "広島県", "est", "", lst, Path.Combine(_folder, "est.pdf")))

        Using fs = File.OpenRead(Path.Combine(_folder, "estIM変換.xlsx"))
            Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook(fs)
            ' Each sheet name is the sheet's index and then the page number, both padded to four
            ' digits: index 0 with page 2 gives 0000_0002, and index 1 with page 10 gives
            ' 0001_0010.
            Assert.Equal({"0000_0002", "0001_0010"}, Enumerable.Range(0, book.NumberOfSheets).Select(Function(i) book.GetSheetName(i)).ToArray)
            Dim sheet = book.GetSheet("0000_0002")
            ' The title region goes to A1 as 字種=text.
            Assert.Equal("帳票タイトル=工種別内訳書", sheet.GetRow(0).GetCell(0).StringCellValue)
            ' The header text, split at its spaces, fills row 1 from column A.
            Assert.Equal({"費目・工種・施工名称など", "数量"}, {sheet.GetRow(1).GetCell(0).StringCellValue, sheet.GetRow(1).GetCell(1).StringCellValue})
            ' The method writes the cell's place back into the entry, counting from 1. NPOI's
            ' zero-based row 2, column 1 becomes Excel_row 3, Excel_col 2.
            Assert.Equal({3, 2}, {数値.Excel_row, 数値.Excel_col})
            Assert.Equal("1-2", sheet.GetRow(2).GetCell(1).StringCellValue)
        End Using
        Dim csv = ReadText(Path.Combine(_folder, "est_誤認識リスト.csv"))
        ' The entry passed in is the first line of the CSV. Its fields hold its page, its item,
        ' its box and its recognised and adopted strings.
        Assert.StartsWith("2,0,2,3,数値,工種別内訳,,数量,1182,1500,550,649,,,1-2,,,1-2,False" & vbCrLf, csv)
        ' The method also adds entries, with an empty 区分, for the other recognised cells, and it
        ' keeps their leading spaces.
        Assert.Contains("  道路改良", lst.Where(Function(r) r.区分 = "").Select(Function(r) r.採用文字列))
        Assert.Contains("工種別内訳書", ReadText(Path.Combine(_folder, "est_テキスト.txt")))
        ' The run leaves 終了.inf in the output folder.
        Assert.True(File.Exists(Path.Combine(_folder, "終了.inf")))
    End Sub

    <Fact>
    Public Sub エクセル書出実行_writes_a_page_whose_name_ends_in_no_number()
        ' The page's name ends in "A", so no page number can be read from it.
        File.WriteAllLines(Path.Combine(_folder, "est_pageA.txt"), {
            "帳票名=広島県_工種別内訳;定義区分=工種別内訳;領域属性=文字;領域属性字種=帳票タイトル;row=0;col=0;x=750;x1=2600;y=245;y1=348;コード識別キーワード=;text=工種別内訳書;"},
            Text.Encoding.GetEncoding("shift_jis"))
        Dim lst As New List(Of H2_誤認識リスト)

        Assert.True(New View_エクセル変換実行().エクセル書出実行(_folder, _folder, "広島県", "est", "", lst, Path.Combine(_folder, "est.pdf")))

        Using fs = File.OpenRead(Path.Combine(_folder, "estIM変換.xlsx"))
            Assert.Equal("帳票タイトル=工種別内訳書", New NPOI.XSSF.UserModel.XSSFWorkbook(fs).GetSheetAt(0).GetRow(0).GetCell(0).StringCellValue)
        End Using
        ' lst starts empty, and the method adds one entry with page number 0 for the page without
        ' a number.
        Assert.Equal({0}, lst.Select(Function(r) r.PageNo))
    End Sub

    <Fact>
    Public Sub エクセル書出実行_writes_a_text_named_as_the_PDF_in_a_folder_without_underscores()
        ' The text has no _page<n> suffix: it bears the PDF's own name.
        File.WriteAllLines(Path.Combine(_folder, "est.txt"), {
            "帳票名=広島県_工種別内訳;定義区分=工種別内訳;領域属性=文字;領域属性字種=帳票タイトル;row=0;col=0;x=750;x1=2600;y=245;y1=348;コード識別キーワード=;text=工種別内訳書;"},
            Text.Encoding.GetEncoding("shift_jis"))

        Assert.True(New View_エクセル変換実行().エクセル書出実行(_folder, _folder, "広島県", "est", "", New List(Of H2_誤認識リスト), Path.Combine(_folder, "est.pdf")))

        Using fs = File.OpenRead(Path.Combine(_folder, "estIM変換.xlsx"))
            ' A text named as the PDF gets one sheet, named 0001.
            Assert.Equal("帳票タイトル=工種別内訳書", New NPOI.XSSF.UserModel.XSSFWorkbook(fs).GetSheet("0001").GetRow(0).GetCell(0).StringCellValue)
        End Using
    End Sub

    ''' <summary>The grid of the misrecognition screen (View_誤認識確認画面, not shown so its Load does not run), and a page image est_page1.jpg.</summary>
    Private Function 誤認識Grid(ByRef image As String) As Windows.Forms.DataGridView
        ' A blank 400x300 page image, where the misrecognition entries can take their crops from.
        image = Path.Combine(_folder, "est_page1.jpg")
        Using page As New Drawing.Bitmap(400, 300)
            page.Save(image, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' The form is built but not shown, so its Load does not run. The grid is found by its
        ' control name.
        Return DirectCast(New View_誤認識確認画面().Controls("DataGridView1"), Windows.Forms.DataGridView)
    End Function

    <Fact>
    Public Sub DagridView_データ読込_loads_a_line_that_has_no_adopted_text()
        Dim image As String = Nothing
        ' 採用文字列 is left unset.
        Dim rec As New H2_誤認識リスト With {.帳票名 = "広島県_工種別内訳", .PageNo = 1, .区分 = "コード", .項目名 = "費目", .定義区分 = "工種別内訳",
            .認識文字列１ = "道路改良", .座標 = New H2_座標Class With {.x = 10, .x1 = 230, .y = 10, .y1 = 120}}
        Using grid = 誤認識Grid(image)
            Assert.True(New ViewModel_画像PDF().DagridView_データ読込(New List(Of H2_誤認識リスト) From {rec}, grid, image))
            Assert.Equal(1, grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DagridView_データ読込_keeps_a_usable_image_for_a_line_whose_box_has_no_width()
        Dim image As String = Nothing
        ' x and x1 are both 10, so the box is 0 pixels wide.
        Dim rec As New H2_誤認識リスト With {.帳票名 = "広島県_工種別内訳", .PageNo = 1, .区分 = "コード", .項目名 = "費目", .定義区分 = "工種別内訳",
            .認識文字列１ = "道路改良", .採用文字列 = "道路改良", .座標 = New H2_座標Class With {.x = 10, .x1 = 10, .y = 10, .y1 = 120}}
        Using grid = 誤認識Grid(image)
            Assert.True(New ViewModel_画像PDF().DagridView_データ読込(New List(Of H2_誤認識リスト) From {rec}, grid, image))
            ' For the zero-width box, the 画像 cell holds an image the size of the whole 400x300
            ' page.
            Assert.Equal(New Drawing.Size(400, 300), DirectCast(grid("画像", 0).Value, Drawing.Image).Size)
        End Using
    End Sub
End Class
