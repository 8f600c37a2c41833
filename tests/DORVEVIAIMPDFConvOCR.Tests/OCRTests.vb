Imports DalvoNor.Model.画像PDFConv

''' <summary>Needs tesseract-ocr with tesseract-ocr-jpn, and a Japanese font (fonts-ipaexfont-gothic) to draw the page.</summary>
Public Class OCRTests
    Implements IDisposable
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "OCRTests_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>A 300 dpi landscape A4 page with the texts drawn at the given points.</summary>
    Private Sub WritePage(path As String, ParamArray texts As (Text As String, X As Integer, Y As Integer, Size As Single)())
        ' At 300 dpi, landscape A4 is 3508x2480 pixels.
        Using page As New Bitmap(3508, 2480), g = Graphics.FromImage(page)
            g.Clear(Color.White)
            For Each t In texts
                ' The size is in pixels, so the text height does not depend on the bitmap's
                ' resolution.
                Using font As New Font("IPAexGothic", t.Size, GraphicsUnit.Pixel)
                    g.DrawString(t.Text, font, Brushes.Black, t.X, t.Y)
                End Using
            Next
            page.Save(path, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    <Fact>
    Public Sub Run1_recognises_the_regions_of_the_form_each_page_image_shows()
        ' 広島県_工種別内訳: judged by 備考 and 費目・工種・施工名称など in the title row; 数量 is a column of numbers.
        WritePage(Path.Combine(_folder, "est_page1.jpg"), ("工種別内訳書", 1200, 260, 64), ("費目・工種・施工名称など", 60, 410, 34),
                  ("備考", 2890, 410, 34), ("1,250", 1250, 570, 48), ("1-2", 1250, 770, 48))
        ' est2 is another PDF whose name starts alike; its page image is not read.
        WritePage(Path.Combine(_folder, "est2_page1.jpg"))
        ' The manager runs one thread and uses the 広島県 form definitions. It writes to the test
        ' folder.
        Dim manager As New ViewModel_ThreadManager With {.runThreads = 1, .str発注者 = "広島県", .outputFolder = _folder}

        ' Run1 takes only images named est_page<n>.jpg, so est2_page1.jpg stays out of images.
        manager.Run1(_folder, Path.Combine(_folder, "est.pdf"))

        Assert.Equal({Path.Combine(_folder, "est_page1.jpg")}, manager.images)
        ' The text is named after its image and is written in Shift_JIS.
        Dim lines = File.ReadAllLines(Path.Combine(_folder, "est_page1.txt"), Text.Encoding.GetEncoding("shift_jis"))
        ' The box comes from the form definition's title region, not from where the text was drawn
        ' (1200, 260).
        Assert.Equal("帳票名=広島県_工種別内訳;定義区分=工種別内訳;領域属性=文字;領域属性字種=帳票タイトル;row=0;col=0;x=750;x1=2600;y=245;y1=348;コード識別キーワード=;text=工種別内訳書;", lines(0))
        ' A comma in recognised text is stored as [カンマ].
        Assert.Contains("帳票名=広島県_工種別内訳;定義区分=工種別内訳;領域属性=表;領域属性字種=数量;row=1;col=1;x=1182;x1=1500;y=550;y1=649;コード識別キーワード=;text=1[カンマ]250;", lines)
        ' "1-2" was drawn below "1,250", so it falls in table row 2.
        Assert.Contains(lines, Function(line) line.Contains("領域属性字種=数量;row=2;col=1;") AndAlso line.EndsWith(";text=1-2;"))
        ' "1-2" is the only text listed as a misrecognition; "1,250" is not listed.
        Dim 数値 = Assert.Single(manager.lstH2_誤認識リスト)
        Assert.Equal({"数値", "1-2", "数量"}, {数値.区分, 数値.認識文字列１, 数値.項目名})
        ' The page number comes from the _page1 suffix.
        Assert.Equal({1, 2}, {数値.PageNo, 数値.テキストデータ行番号})
    End Sub

    <Fact>
    Public Sub Run1_reads_a_総括情報表_page_whose_table_has_no_area_and_goes_on_to_the_next_page()
        ' 広島県_総括情報表: judged by 総括情報表, 前世代 and 変更回数 (exact); its dummy table has no 領域座標.
        WritePage(Path.Combine(_folder, "sum_page1.jpg"), ("総括情報表", 1560, 270, 64), ("前世代", 1755, 860, 34),
                  ("変更回数", 70, 460, 34), ("道路改良工事", 700, 600, 48))
        WritePage(Path.Combine(_folder, "sum_page2.jpg"), ("工種別内訳書", 1200, 260, 64), ("費目・工種・施工名称など", 60, 410, 34),
                  ("備考", 2890, 410, 34), ("1,250", 1250, 570, 48))
        Dim manager As New ViewModel_ThreadManager With {.runThreads = 1, .str発注者 = "広島県", .outputFolder = _folder}

        manager.Run1(_folder, Path.Combine(_folder, "sum.pdf"))

        Dim page1 = File.ReadAllLines(Path.Combine(_folder, "sum_page1.txt"), Text.Encoding.GetEncoding("shift_jis"))
        ' The text of this form is read under the 基本情報 definition kind, as 項目値1.
        Assert.Contains(page1, Function(line) line.StartsWith("帳票名=広島県_総括情報表;定義区分=基本情報;領域属性=文字;領域属性字種=項目値1;") AndAlso line.EndsWith(";text=道路改良工事;"))
        ' The table has no region, so no table lines are written. Page 2 is still read after it.
        Assert.DoesNotContain(page1, Function(line) line.Contains("領域属性=表;"))
        Dim page2 = File.ReadAllLines(Path.Combine(_folder, "sum_page2.txt"), Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains(page2, Function(line) line.StartsWith("帳票名=広島県_工種別内訳;") AndAlso line.EndsWith(";text=1[カンマ]250;"))
    End Sub

End Class
