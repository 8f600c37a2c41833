Imports System.IO
Imports System.Text

Namespace SkFile
''' <summary>
''' Text and INI files. Files are written in Shift_JIS; reading detects the encoding with GetCode.
''' </summary>
Public Class SkFile
    ''' <summary>
    ''' Every write uses this encoding, so a UTF-8 file read here and written back becomes
    ''' Shift_JIS.
    ''' </summary>
    Private ReadOnly _shiftJis As Encoding = Encoding.GetEncoding("shift_jis")

    ''' <summary>
    ''' 文字コード判定　BOM、UTF-8 として正しいバイト列、それ以外は Shift_JIS
    ''' </summary>
    Public Function GetCode(ByVal bytes As Byte()) As Encoding
        ' Byte order marks are checked before any content test.
        If bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then Return Encoding.UTF8
        If bytes.Length >= 2 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE Then Return Encoding.Unicode
        If bytes.Length >= 2 AndAlso bytes(0) = &HFE AndAlso bytes(1) = &HFF Then Return Encoding.BigEndianUnicode
        Try
            ' The strict decoder throws on any invalid sequence. Pure ASCII and empty input pass,
            ' so they are reported as UTF-8.
            Call New UTF8Encoding(False, True).GetString(bytes)
            Return Encoding.UTF8
        Catch ex As DecoderFallbackException
            Return _shiftJis
        End Try
    End Function

    Public Sub Textfile_Input(ByVal strPath As String, ByRef strText As String)
        Dim bytes As Byte() = File.ReadAllBytes(strPath)
        ' StreamReader also recognises the byte order mark and leaves it out of the text.
        Using reader As New StreamReader(New MemoryStream(bytes), GetCode(bytes))
            strText = reader.ReadToEnd()
        End Using
    End Sub

    ''' <summary>
    ''' 行ごとに読み込む
    ''' </summary>
    Public Sub Textfile_Input(ByVal strPath As String, ByRef strLines As String())
        Dim strText As String = ""
        Textfile_Input(strPath, strText)
        ' CRLF is listed first so no line keeps a stray CR. A lone CR does not split, and a final
        ' newline adds an empty last line.
        strLines = strText.Split({vbCrLf, vbLf}, StringSplitOptions.None)
    End Sub

    ''' <summary>
    ''' 上書き保存
    ''' </summary>
    Public Sub Textfile_Output(ByVal strPath As String, ByVal value As Object)
        ' Creates or overwrites the whole file.
        File.WriteAllText(strPath, CStr(value), _shiftJis)
    End Sub

    Public Sub Textfile_Append(ByVal strPath As String, ByVal strText As String)
        File.AppendAllText(strPath, strText, _shiftJis)
    End Sub

    ''' <summary>
    ''' INI ファイルの [strSection] の strKey の値。無い時は strDefault
    ''' </summary>
    Public Function IniFile_Get(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String
        ' A missing file gives strDefault without raising.
        If Not File.Exists(strFile) Then Return strDefault
        Dim strLines As String() = {}
        Textfile_Input(strFile, strLines)
        Dim strCurrent As String = ""
        For Each strLine In strLines.Select(Function(s) s.Trim)
            If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
                ' Lines before any header belong to section "", which matches only when strSection
                ' is "".
                strCurrent = strLine.Substring(1, strLine.Length - 2).Trim
            ElseIf String.Equals(strCurrent, strSection, StringComparison.OrdinalIgnoreCase) AndAlso strLine.Contains("=") AndAlso
                   String.Equals(strLine.Split("="c)(0).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then
                ' Section and key compare case-insensitively and the first match wins. The value
                ' is everything after the first "=", so "k=a=b" gives "a=b".
                Return strLine.Substring(strLine.IndexOf("="c) + 1).Trim
            End If
        Next
        Return strDefault
    End Function

    ''' <summary>
    ''' 区切り文字、ダブルクォート、改行を含む値をダブルクォートで囲む（中のダブルクォートは二重にする）
    ''' </summary>
    Public Function EncloseDoubleQuotesIfNeed(ByVal strValue As String, ByVal strDelimiter As String) As String
        If strValue Is Nothing Then Return ""
        ' With "," as delimiter, a,"b becomes "a,""b""", so inner quotes are doubled and the whole
        ' value is quoted.
        If strValue.Contains(strDelimiter) OrElse strValue.Contains("""") OrElse strValue.Contains(vbCr) OrElse strValue.Contains(vbLf) Then
            Return """" & strValue.Replace("""", """""") & """"
        End If
        Return strValue
    End Function
End Class
End Namespace
