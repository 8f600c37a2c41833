Imports System.IO
Imports LANDERA.Common

Public Class SinSearchTests
    ''' <summary>
    ''' A fresh root per instance, ending in a separator, which later becomes the shared PDF root.
    ''' </summary>
    Private ReadOnly _root As String = Path.Combine(Path.GetTempPath(), "landera_" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar

    ''' <summary>
    ''' Writes a file holding only a PDF header under the 広島県 authority folder, in the given project
    ''' folder.
    ''' </summary>
    Private Function AddPdf(folder As String, name As String) As String
        Dim dir = Path.Combine(_root, "広島県", folder)
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, name)
        IO.File.WriteAllText(file, "%PDF-1.4")
        Return file
    End Function

    <Fact>
    Public Sub FolderSearchListsThePricedPdfsOfTheUnitPricePeriod()
        ' The R0204 folder yields the date 令和02年04月, inside the searched period; the H2604
        ' folder's file is expected to be filtered out.
        AddPdf("01_R0204_001_道路改良工事", "金入_001.pdf")
        AddPdf("01_H2604_002_古い工事", "金入_002.pdf")
        ' This root is shared state and must be set before the search runs.
        Model_フォルダ構造.PDFルートパス = _root

        Dim rows = New sin_search().sin_search_HKWeb("", "金入り", "", "", "", #4/1/2020#, #3/31/2021#, False)

        Dim row = Assert.Single(rows)
        Assert.Equal("金入_001.pdf", row.ファイル名)
        Assert.Equal("道路改良工事", row.工事名)
        Assert.Equal("令和02年04月", row.単価適用日)
        Assert.Equal("表示", row.ページ番号_金入)
        ' With the authority named, its folder's rows are kept.
        rows = New sin_search().sin_search_HKWeb("", "金入り", "広島県", "", "", #4/1/2020#, #3/31/2021#, False)
        Assert.Equal("金入_001.pdf", Assert.Single(rows).ファイル名)
    End Sub

    <Fact>
    Public Sub SecurityPdfIsDownloadedIntoTheFolderBeforeItIsOpened()
        Dim source = AddPdf("01_R0204_001_道路改良工事", "金入_001.pdf")
        Dim dest = Path.Combine(_root, "dest")

        ' A file URI acts as the download source; the copy must end up directly in dest, with
        ' nothing left in its temp subfolder.
        Dim message = New DownLoad_SecurityPDF().run(New Uri(source).AbsoluteUri, dest, 3, False)

        Assert.Equal("%PDF-1.4", IO.File.ReadAllText(Path.Combine(dest, "金入_001.pdf")))
        Assert.False(IO.File.Exists(Path.Combine(dest, "temp", "金入_001.pdf")))
        ' No Acrobat on this machine, so opening it is refused with the reader message.
        Assert.Contains("Acrobat", message)
    End Sub
End Class
