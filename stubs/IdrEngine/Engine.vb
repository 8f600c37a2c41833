' Stand-in for the IdrEngine Japanese OCR engine, which is not to be had here. Recognition is handed on to the
' tesseract command (Debian packages tesseract-ocr and tesseract-ocr-jpn): the area of the page image is cut out,
' read as one block of Japanese and Latin text (jpn+eng), and the words come back as lines with the left edge of the first one. The
' character-class mask limits tesseract to those characters when it names no kana or kanji. The processing modes
' are held as given; tesseract has no equivalent for them.

Public Enum IDRLanguageID
    IDR_LANGUAGE_AUTO
End Enum

Public Enum PostMode
    MOJISHU_ROMA_CLASSIFY
End Enum

Public Class ProcMode
    Public secondRecog As Boolean
    Public langProcMode As PostMode
    Public lowResolution As Boolean
    Public speedMode As Boolean
    Public italic As Boolean
    Public ruby As Boolean
    Public cancelLine As Boolean
End Class

Public Class EngineFactory
    Public Shared Property ProcMode As ProcMode

    ''' <summary>True when the recognition engine runs on this computer.</summary>
    Public Shared Function IsSupportedCPU() As Boolean
        Try
            Return Tesseract("--version").ExitCode = 0
        Catch ex As ComponentModel.Win32Exception
            Return False
        End Try
    End Function

    Public Shared Function CreateEngine(langId As IDRLanguageID) As Engine
        Return New Engine
    End Function

    Friend Shared Function Tesseract(arguments As String) As (ExitCode As Integer, Output As String)
        Dim info As New ProcessStartInfo("tesseract", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd()
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            Return (p.ExitCode, output)
        End Using
    End Function
End Class

''' <summary>What one area reads as.</summary>
Public Class RecognizeResult
    ''' <summary>The lines, joined with CRLF.</summary>
    Public Property Text As String = ""
    ''' <summary>Pixels from the area's left edge to the first word read; -1 when nothing was read.</summary>
    Public Property Left As Integer = -1
End Class

Public Class Engine
    ' Character-class bits: symbols &H1/&H2, digits &H4, upper and lower case &H8/&H10, kana &H100/&H200, kanji &H10000/&H20000.
    Private Const KanaKanji As Integer = &H100 Or &H200 Or &H10000 Or &H20000

    ''' <summary>Reads the area of the image, limited to the character classes and the characters of defineChar.</summary>
    Public Function Recognize(image As Bitmap, area As Rectangle, charClass As Integer, defineChar As String) As RecognizeResult
        Dim result As New RecognizeResult
        area.Intersect(New Rectangle(0, 0, image.Width, image.Height))
        If area.Width <= 0 OrElse area.Height <= 0 Then Return result
        Dim file As String = IO.Path.GetTempFileName()
        Try
            Using part = image.Clone(area, image.PixelFormat)
                part.Save(file, Imaging.ImageFormat.Png)
            End Using
            Dim whitelist As String = ""
            If charClass <> 0 AndAlso (charClass And KanaKanji) = 0 Then
                If (charClass And &H4) <> 0 Then whitelist &= "0123456789"
                If (charClass And &H8) <> 0 Then whitelist &= "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                If (charClass And &H10) <> 0 Then whitelist &= "abcdefghijklmnopqrstuvwxyz"
                If (charClass And &H3) <> 0 Then whitelist &= "-+.,()%/:*#&"
                whitelist &= defineChar
            End If
            Dim run = EngineFactory.Tesseract("""" & file & """ stdout -l jpn+eng --psm 6" &
                If(whitelist = "", "", " -c tessedit_char_whitelist=""" & whitelist & """") & " tsv")
            ' TSV columns: level, page, block, paragraph, line, word, left, top, width, height, conf, text
            Dim lines As New List(Of String)
            Dim lineKey As String = ""
            For Each row In run.Output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(1)
                Dim f = row.TrimEnd(ChrW(13)).Split(ChrW(9))
                If f.Length < 12 OrElse f(0) <> "5" OrElse f(11).Trim = "" Then Continue For
                Dim key = f(2) & "." & f(3) & "." & f(4)
                If key <> lineKey Then
                    lines.Add("")
                    lineKey = key
                End If
                Dim last = lines(lines.Count - 1)
                ' Words of Latin letters and digits keep a space between them; Japanese runs together.
                If last <> "" AndAlso IsLatin(last(last.Length - 1)) AndAlso IsLatin(f(11)(0)) Then last &= " "
                lines(lines.Count - 1) = last & f(11)
                If result.Left < 0 Then result.Left = CInt(f(6))
            Next
            result.Text = String.Join(vbCrLf, lines)
        Finally
            IO.File.Delete(file)
        End Try
        Return result
    End Function

    Private Shared Function IsLatin(c As Char) As Boolean
        Return AscW(c) < 128 AndAlso Char.IsLetterOrDigit(c)
    End Function
End Class
