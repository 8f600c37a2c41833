''' <summary>Small PDFs written by the tests.</summary>
Public Module TestPdf
    ''' <summary>A PDF of the given pages (width x height in points), each with one line of text.</summary>
    Public Sub WritePdf(path As String, ParamArray sizes As Drawing.Size())
        ' Object 1 is the catalog and object 2 is the page tree. Object 2 stays empty until the
        ' page references are known.
        Dim objects As New List(Of String) From {"<</Type/Catalog/Pages 2 0 R>>", ""}
        Dim kids As New List(Of String)
        For Each size In sizes
            ' Each page adds two objects: a content stream, which draws "Page n" in font F1, and
            ' then the page itself.
            Dim content = "BT /F1 24 Tf 20 40 Td (Page " & kids.Count + 1 & ") Tj ET"
            objects.Add("<</Length " & content.Length & ">>stream" & vbLf & content & vbLf & "endstream")
            ' objects.Count is now the number of the stream just added, since objects are numbered
            ' from 1. The font comes after 2 objects a page and the first 2, so two pages put it
            ' at 2*2+3 = 7.
            objects.Add("<</Type/Page/Parent 2 0 R/MediaBox[0 0 " & size.Width & " " & size.Height & "]/Contents " & objects.Count & " 0 R/Resources<</Font<</F1 " & (sizes.Length * 2 + 3) & " 0 R>>>>>>")
            ' After the page object is added, objects.Count is that page's own object number.
            kids.Add(objects.Count & " 0 R")
        Next
        objects(1) = "<</Type/Pages/Kids[" & String.Join(" ", kids) & "]/Count " & kids.Count & ">>"
        objects.Add("<</Type/Font/Subtype/Type1/BaseFont/Helvetica>>")
        Dim sb As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i = 0 To objects.Count - 1
            ' The xref table needs byte offsets. The file is written as ASCII, so the character
            ' offsets are byte offsets too.
            offsets.Add(sb.Length)
            sb.Append(i + 1 & " 0 obj" & objects(i) & "endobj" & vbLf)
        Next
        Dim xref = sb.Length
        ' The table has one more entry than there are objects, because entry 0 is the required
        ' free entry.
        sb.Append("xref" & vbLf & "0 " & objects.Count + 1 & vbLf & "0000000000 65535 f " & vbLf)
        ' Each offset is padded to the ten digits an xref entry takes.
        offsets.ForEach(Sub(o) sb.Append(o.ToString("D10") & " 00000 n " & vbLf))
        sb.Append("trailer<</Size " & objects.Count + 1 & "/Root 1 0 R>>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
        File.WriteAllText(path, sb.ToString, Text.Encoding.ASCII)
    End Sub
End Module
