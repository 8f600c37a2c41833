' Reads and writes key=value entries packed into one delimited string, with ";" as the delimiter
' unless one is given. PrmGet splits the string and returns the value of the first entry whose key
' matches the requested key, ignoring case and surrounding spaces; if none matches, it returns an
' empty string. PrmSet overwrites the value of each matching entry in place, appends entries for
' keys it does not find, and joins the parts back with the same delimiter.
Namespace calender
Public Class setting

    ''' <summary>
    ''' 名字返し値からもの取る
    ''' </summary>
    ''' <param name="strMoijiretu">文字列</param>
    ''' <param name="strPrmKey">取るもの名字</param>
    ''' <returns>取るもの（stringで）</returns>
    Public Shared Function PrmGet(ByVal strMoijiretu As String _
                             , ByVal strPrmKey As String) As String
        Return PrmGet(strMoijiretu, strPrmKey, ";")
    End Function
    ''' <summary>
    ''' 名字返し値からもの取る
    ''' </summary>
    ''' <param name="strMoijiretu">文字列</param>
    ''' <param name="strPrmKey">取るもの名字</param>
    ''' <param name="strdelmita">名字返し値が違うマーク</param>
    ''' <returns>取るもの（stringで）</returns>
    Public Shared Function PrmGet(ByVal strMoijiretu As String _
                             , ByVal strPrmKey As String _
                             , ByVal strdelmita As String) As String

        Dim I As Int16
        Dim strtext As String = ""

        Dim s_strPrmRets() As String

        s_strPrmRets = Split(strMoijiretu, strdelmita)

        ' The key is the text before the first "=", and the value is everything after it, so
        ' "mode=on" gives InStr 5, key "mode" and value "on". "a=b=c" yields "b=c" for key "a".
        For I = 0 To UBound(s_strPrmRets)

            'もしフラック事あれば
            If InStr(s_strPrmRets(I), "=") > 0 AndAlso _
                Trim(LCase(strPrmKey)) = Trim(LCase(s_strPrmRets(I).Substring(0, InStr(s_strPrmRets(I), "=") - 1))) Then
                strtext = s_strPrmRets(I).Substring(InStr(s_strPrmRets(I), "="))
                Exit For
            End If
        Next

        ' An absent key and an empty value both return "".
        Return strtext
    End Function


    Public Shared Function PrmSet(ByVal strMoijiretu As String, ByVal dicFlag As Dictionary(Of String, String)) As String
        Return PrmSet(strMoijiretu, dicFlag, ";")
    End Function
    Public Shared Function PrmSet(ByVal strMoijiretu As String, ByVal dicFlag As Dictionary(Of String, String), ByVal strdelmita As String) As String
        Dim strText As String = ""
        Dim s_strFlag As String '現の押しDicの中
        Dim strCompareFlag As String
        Dim strPrmRets() As String = Split(strMoijiretu, strdelmita)
        Dim i As Integer

        For Each s_strFlag In dicFlag.Keys
            Dim blnFound As Boolean = False
            For i = 0 To UBound(strPrmRets)
                ' Empty parts and parts without "=" are never matched but stay in the output
                ' unchanged.
                If strPrmRets(i) <> "" AndAlso InStr(strPrmRets(i), "=") > 0 Then
                    strCompareFlag = Mid(strPrmRets(i), 1, InStr(strPrmRets(i), "=") - 1)
                    strCompareFlag = LCase(Trim(strCompareFlag))
                    ' Both the stored key and the dictionary key are lowercased and trimmed
                    ' before comparing; the rewritten entry keeps the stored key's own
                    ' spelling.
                    If LCase(Trim(s_strFlag)) = strCompareFlag Then
                        strPrmRets(i) = Mid(strPrmRets(i), 1, InStr(strPrmRets(i), "=") - 1) & _
                            "=" & dicFlag(s_strFlag)
                        blnFound = True
                        Exit For
                    End If
                End If
            Next

            If Not blnFound Then
                ' For empty input, Split yields one empty element, which is reused so the result
                ' has no leading delimiter. Otherwise one slot is added: "a=1" with {b:2} joins to
                ' "a=1;b=2".
                If strPrmRets.Count = 1 And
                    strPrmRets(0) = "" Then
                Else
                    ReDim Preserve strPrmRets(strPrmRets.Count)
                End If
                'ひとまず Countは１から数えるので
                strPrmRets(strPrmRets.Count - 1) = s_strFlag & "=" & dicFlag(s_strFlag)
            End If
        Next

        strText = Join(strPrmRets, strdelmita)

        Return strText
    End Function

End Class
End Namespace
