' Turns the condition text held under 条件 in a parameter dictionary into rows of tab-separated
' columns, and matches such rows against carry-over rows held under 引継. JidouTumiage_Jyouken and
' JidouTumiage_Hikitugi read the party name under 発注者名 and pass the same dictionary to one
' per-party routine, or to a standard routine when the party is not listed.
' JidouKeihiJyoken_Hikitugi is a separate entry point that compares values through
' CompareKeihiJyokenHikitugi and ConvertKeihiJyokenHikitugiValue. Each routine returns its result
' by adding 条件戻り or 判定戻り to the caller's dictionary, with rows joined by CR and columns by tab,
' and then returns True. A missing key or any exception gives False, and an exception is also
' written to the event, file and message logs.
Option Explicit On

Imports DORVEVIA.Select
Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex
Imports FenleTra.ViewModel

Public Class Kiniri_ViewModel_JidouTumiage
    Inherits ViewModel_Base
    ''' <summary>
    ''' Read once when the instance is created, from the WPF application's shared Properties.
    ''' TryCast leaves it Nothing when the "variable" entry is missing or holds another type.
    ''' </summary>
    Private _Global_Variable As DalvoNor.Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

    ''' <summary>
    ''' データ引継のサブ
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Chooses a condition parser by the party name under 発注者名 and passes the same dictionary
        ' on, so the chosen parser's 条件戻り entry and result become this call's. 岡山県 shares the 広島市
        ' parser, both 枚方市 names share one parser, and every party not listed uses the standard
        ' one. Without 発注者名 nothing is added and False is returned.
        Try
            If gdicPrm.ContainsKey("発注者名") = True Then
                Select Case gdicPrm("発注者名")
                    Case "広島県"
                        Return JidouTumiage_Jyouken_Hiroshimaken(gdicPrm)
                    Case "広島市" : Return JidouTumiage_Jyouken_Hiroshimashi(gdicPrm)
                    Case "福山市水道" : Return JidouTumiage_Jyouken_FukuyamashiSuidou(gdicPrm)
                    ' 岡山県 is routed to the 広島市 parser, so any change to that parser's rules also
                    ' changes 岡山県 output.
                    Case "岡山県" : Return JidouTumiage_Jyouken_Hiroshimashi(gdicPrm)
                    Case "大阪府" : Return JidouTumiage_Jyouken_Oosakafu(gdicPrm)
                    Case "枚方市", "枚方市水道" : Return JidouTumiage_Jyouken_Hirakatashi(gdicPrm)
                    Case "川崎市" : Return JidouTumiage_Jyouken_Kawasakishi(gdicPrm)
                    Case "神奈川県" : Return JidouTumiage_Jyouken_Kanagawaken(gdicPrm)
                    Case "横浜市" : Return JidouTumiage_Jyouken_Yokohamashi(gdicPrm)
                    Case "東京都水道" : Return JidouTumiage_Jyouken_TokyotoSuido(gdicPrm)
                    Case Else : Return JidouTumiage_Jyouken_Sub(gdicPrm)
                End Select
            Else : Return False
            End If
        Catch ex As Exception
            ' Only exceptions from the dispatch itself reach here. Each parser catches and logs
            ' its own exceptions and returns False to this call.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データ引継(標準)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Sub(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Standard layout: every non-blank line is read as a three-character code, one separator
        ' character and then free text, and becomes code, tab, text. For example the line "abc
        ' def" becomes "abc", tab, "def"; the character at index 3 is dropped whatever it is.
        Dim str条件戻り As String

        Dim str条件 As String
        Try

            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                ' Lines are split on CR alone. A trailing CR yields an empty last element, which
                ' the blank test skips.
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        ' Splitting CRLF text on CR leaves an LF at the start of each following
                        ' line, and Trim removes it so the fixed offsets count from the real text.
                        ' Emptiness is tested on the trimmed text, so a line holding only
                        ' whitespace or a lone LF is skipped.
                        strLine = strLine.Trim
                        ' same 複数行複写 start
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            ' A trimmed line shorter than four characters makes Substring throw;
                            ' the catch then returns False and no 条件戻り entry is added, so one
                            ' short line discards the whole result. A line of exactly four
                            ' characters gives an empty second column.
                            str条件戻り = strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                        Else
                            ' Rows are joined with CR and columns with tab, the same shape the
                            ' matching routines below split on.
                            str条件戻り = str条件戻り & vbCr & strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                        End If
                        ' same 複数行複写 end
                    End If
                Next
                ' Dictionary.Add throws when 条件戻り is already present, so calling a parser twice on
                ' one dictionary ends in the catch with False. When every line is blank the entry
                ' is added as an empty string and the call still returns True.
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If


            ' Reached only when 条件 is missing; the dictionary is left unchanged.
            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' データ引継(広島県)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Hiroshimaken(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Like the standard layout but with a one-character code: the first character, a tab, then
        ' everything from index 2. For example "1 abc" becomes "1", tab, "abc". A trimmed line of
        ' one character makes Substring(2) throw, which the catch turns into False with no result
        ' added.
        Dim str条件戻り As String
        Dim str条件 As String

        Try

            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                ' Same CR-only line splitting and trimming as the standard parser.
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        strLine = strLine.Trim
                        ' same 複数行複写 start
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            str条件戻り = strLine.Substring(0, 1) & vbTab & strLine.Substring(2)
                        Else
                            str条件戻り = str条件戻り & vbCr & strLine.Substring(0, 1) & vbTab & strLine.Substring(2)
                        End If
                        ' same 複数行複写 end
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' データ引継(広島市)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Hiroshimashi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Handles two kinds of lines: a line containing 代価表の is cut into its first two
        ' space-separated words, and any other line uses the standard three-character code layout.
        ' When a メモ entry is present and its pdf明細一覧 value is non-empty, one extra 舗装復旧工明細 row is
        ' appended after all condition lines.
        Dim str条件戻り As String
        Dim str条件 As String
        Try

            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                Dim strSyo1 As String = ""
                Dim strSyo2 As String = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        strLine = strLine.Trim()
                        If strLine.IndexOf("代価表の") >= 0 Then
                            ' Both words are reset for each such line, so a line with fewer words
                            ' does not inherit words from an earlier one.
                            strSyo1 = ""
                            strSyo2 = ""
                            ' Splitting on a single space yields empty pieces wherever spaces
                            ' repeat; those are skipped below, so a run of spaces counts as one
                            ' separator. Tabs are not separators here.
                            Dim strSyos() As String = strLine.Split(Space(1))
                            For Each strSyo As String In strSyos
                                If String.IsNullOrEmpty(strSyo) = False Then
                                    If String.IsNullOrEmpty(strSyo1) = True Then
                                        strSyo1 = strSyo
                                    ElseIf String.IsNullOrEmpty(strSyo2) = True Then
                                        strSyo2 = strSyo
                                        ' Only the first two words are kept; with a single word
                                        ' the second column stays empty. For example "X 代価表の Y"
                                        ' gives "X", tab, "代価表の".
                                        Exit For
                                    End If
                                End If
                            Next
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                str条件戻り = strSyo1 & vbTab & strSyo2
                            Else
                                str条件戻り = str条件戻り & vbCr & strSyo1 & vbTab & strSyo2
                            End If
                        Else
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                ' Lines without 代価表の use the fixed code layout, and one shorter
                                ' than four characters throws as in the standard parser.
                                str条件戻り = strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            Else
                                str条件戻り = str条件戻り & vbCr & strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            End If
                        End If

                    End If
                Next
                If gdicPrm.ContainsKey("メモ") Then

                    ' The メモ value is passed to DalviLin.PrmGet with the name pdf明細一覧. A Nothing
                    ' or empty result adds no extra row.
                    str条件 = clsStringData.PrmGet(gdicPrm("メモ"), "pdf明細一覧")
                    If String.IsNullOrEmpty(str条件) = False Then
                        Dim strKousyu As String
                        ' The second column depends only on whether the text contains 舗装版破砕工: if
                        ' it does the row reads 舗装復旧工明細, tab, 積上げ, otherwise 舗装復旧工明細, tab, 施工P.
                        If str条件.IndexOf("舗装版破砕工") >= 0 Then
                            strKousyu = "積上げ"
                        Else
                            strKousyu = "施工P"
                        End If

                        ' This row is added after the line loop, so it is always the last row, and
                        ' the only one if no condition line produced a row.
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            str条件戻り = "舗装復旧工明細" & vbTab & strKousyu
                        Else
                            str条件戻り = str条件戻り & vbCr & "舗装復旧工明細" & vbTab & strKousyu
                        End If

                    End If
                End If
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' データ引継(福山市水道局)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_FukuyamashiSuidou(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Lines containing "=" become a name and a value around the first "=", both trimmed. Other
        ' lines use the standard three-character code layout.
        Dim str条件戻り As String
        Dim str条件 As String

        Dim str項目名 As String
        Dim str項目値 As String
        Try

            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                str項目名 = ""
                str項目値 = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        strLine = strLine.Trim()
                        If strLine.IndexOf("=") >= 0 Then
                            ' IndexOf finds the first "=", so any later ones stay in the value: "A
                            ' = B=C" gives "A", tab, "B=C". A line starting with "=" yields an
                            ' empty name column, and no length rule applies to these lines.
                            str項目名 = strLine.Substring(0, strLine.IndexOf("=")).Trim
                            str項目値 = strLine.Substring(strLine.IndexOf("=") + 1).Trim
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                str条件戻り = str項目名 & vbTab & str項目値
                            Else
                                str条件戻り = str条件戻り & vbCr & str項目名 & vbTab & str項目値
                            End If
                        Else
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                ' Only lines without "=" can throw for being shorter than four
                                ' characters.
                                str条件戻り = strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            Else
                                str条件戻り = str条件戻り & vbCr & strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            End If
                        End If
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' データ引継(大阪府)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Oosakafu(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Produces three columns for each "=" line instead of two: the leading word of the name
        ' part, a description, and an optional head word of the value part. Lines without "=" use
        ' the standard three-character code layout with two columns.
        Dim str条件戻り As String
        Dim str条件 As String

        Dim str項目名 As String
        Dim str項目値 As String

        Dim str年度 As String
        Dim str摘要 As String
        Dim str項目名最後 As String
        Dim str項目値最後 As String

        Try

            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                str項目名 = ""
                str項目値 = ""
                str年度 = ""
                str摘要 = ""
                str項目名最後 = ""
                str項目値最後 = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        strLine = strLine.Trim()
                        If strLine.IndexOf("=") >= 0 Then
                            str項目名 = ""
                            str項目値 = ""

                            ' Splitting on every "=", not just the first, makes the first
                            ' non-empty piece the name while each later non-empty piece replaces
                            ' the value, so "a=b=c" gives name "a" and value "c".
                            Dim cols() As String = strLine.Split(CType("=", Char))
                            For Each col In cols
                                ' Pieces are tested for emptiness before trimming, so a piece of
                                ' only spaces between two "=" signs still replaces the value, with
                                ' an empty string, unless a later piece replaces it again.
                                If String.IsNullOrEmpty(col) = False Then
                                    If String.IsNullOrEmpty(str項目名) = True Then
                                        str項目名 = col.Trim
                                    Else
                                        str項目値 = col.Trim
                                    End If
                                End If
                            Next

                            str年度 = ""
                            ' The first column is the first space-separated word of the name part;
                            ' for "K1 abc" it is "K1".
                            Dim sysyos() As String = str項目名.Split(Space(1))
                            For Each sysyo In sysyos
                                If String.IsNullOrEmpty(sysyo) = False Then
                                    If String.IsNullOrEmpty(str年度) = True Then
                                        str年度 = sysyo
                                        Exit For
                                    End If
                                End If
                            Next
                            ' The value part is cut at its first space: the word before it goes to
                            ' the third column and the trimmed remainder becomes the description.
                            ' Without a space the whole value is the description and the third
                            ' column is empty.
                            If str項目値.IndexOf(Space(1)) >= 0 Then
                                str項目名最後 = str項目値.Substring(0, str項目値.IndexOf(Space(1))).Trim
                                str項目値最後 = str項目値.Substring(str項目値.IndexOf(Space(1)) + 1).Trim
                                ' If nothing follows the first space, the head word becomes the
                                ' description and the third column stays empty.
                                If String.IsNullOrEmpty(str項目値最後) = True Then
                                    str摘要 = str項目名最後
                                    str項目名最後 = ""
                                Else
                                    str摘要 = str項目値最後
                                    str項目名最後 = str項目名最後

                                End If
                            Else
                                str摘要 = str項目値
                                str項目名最後 = ""
                            End If
                            ' Worked example: "K1 abc = P Q R" gives name "K1 abc" and value "P Q
                            ' R", so the row is "K1", tab, "Q R", tab, "P".
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                str条件戻り = str年度 & vbTab & str摘要 & vbTab & str項目名最後
                            Else
                                str条件戻り = str条件戻り & vbCr & str年度 & vbTab & str摘要 & vbTab & str項目名最後
                            End If
                        Else
                            If String.IsNullOrEmpty(str条件戻り) = True Then
                                str条件戻り = strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            Else
                                str条件戻り = str条件戻り & vbCr & strLine.Substring(0, 3) & vbTab & strLine.Substring(4)
                            End If
                        End If
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' データ引継(枚方市)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Hirakatashi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Numbers each non-empty line. After removing a leading 規格= or 規格[イコール] marker from the
        ' whole text, each line is trimmed and written as its running number, a tab and the line.
        ' No fixed character offsets are used.
        Dim str条件 As String
        Dim str条件戻り As String
        Dim int連番 As Integer


        Try

            Dim clsStringData As New DalviLin
            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                ' The marker is removed only once, from the very start of the text. A marker at
                ' the start of a later line is kept as part of that line.
                If str条件.StartsWith("規格=") = True Then
                    str条件 = str条件.Substring("規格=".Length)
                ElseIf str条件.StartsWith("規格[イコール]") = True Then
                    str条件 = str条件.Substring("規格[イコール]".Length)
                End If
                str条件戻り = ""
                int連番 = 0
                Dim strLines() As String = str条件.Split(vbCr)
                For Each strLine As String In strLines
                    ' Emptiness is tested before trimming. A line that holds only whitespace, such
                    ' as a blank line in CRLF text that arrives as a lone LF, still receives a
                    ' number and an empty second column.
                    If String.IsNullOrEmpty(strLine) = False Then
                        strLine = strLine.Trim()
                        ' The counter grows only for lines that pass the test, so numbers run 1,
                        ' 2, 3 without gaps. "規格=abc", CR, "def" gives "1", tab, "abc", CR, "2",
                        ' tab, "def".
                        int連番 = int連番 + 1
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            str条件戻り = int連番.ToString & vbTab & strLine
                        Else
                            str条件戻り = str条件戻り & vbCr & int連番.ToString & vbTab & strLine
                        End If
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If


            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' データ引継(川崎市)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Kawasakishi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Each line is read as a four-character code followed by space-separated words. The code
        ' plus the first word forms the name column and the second word the value column; any
        ' further words are dropped.
        Dim str条件 As String
        Dim str条件戻り As String
        Dim str規則トル見1 As String
        Dim str項目名 As String
        Dim str項目値 As String

        Try
            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                str項目名 = ""
                str項目値 = ""
                str規則トル見1 = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine.Trim()) = False Then
                        strLine = strLine.Trim()
                        ' The code is taken before splitting, so it may itself contain spaces. A
                        ' trimmed line shorter than four characters makes Substring throw and the
                        ' whole call returns False.
                        str項目名 = strLine.Substring(0, 4)
                        Dim str規則トル見 = strLine.Substring(4)
                        '２項目に分割
                        str項目値 = ""
                        str規則トル見1 = ""
                        Dim strSyos() As String = str規則トル見.Split(Space(1))

                        For Each strSyo As String In strSyos
                            If String.IsNullOrEmpty(strSyo) = False Then
                                If String.IsNullOrEmpty(str項目値) Then
                                    str項目値 = strSyo
                                ElseIf String.IsNullOrEmpty(str規則トル見1) = True Then
                                    str規則トル見1 = strSyo
                                    ' Stopping after the second word keeps later words out of the
                                    ' result.
                                    Exit For
                                End If
                            End If

                        Next

                        ' same 複数行複写 start
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            ' The code and the first word are joined without a separator: "ABCD x
                            ' y z" gives "ABCDx", tab, "y". A line holding only the code gives the
                            ' code, a tab and an empty value.
                            str条件戻り = str項目名 & str項目値 & vbTab & str規則トル見1
                        Else
                            str条件戻り = str条件戻り & vbCr & str項目名 & str項目値 & vbTab & str規則トル見1
                        End If
                        ' same 複数行複写 end
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If


            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' データ引継(神奈川県)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Kanagawaken(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Each line is split into space-separated words. The first word is the name, and if it is
        ' exactly three characters the second word is appended to it. The next word is set aside,
        ' and every remaining word is concatenated into the value column.
        Dim str条件 As String
        Dim str条件戻り As String
        Dim str項目名 As String
        Dim str項目値1 As String
        Dim str項目値2 As String

        Try
            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                str条件戻り = ""
                str項目名 = ""
                str項目値1 = ""
                str項目値2 = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    ' As in the numbered parsers, the empty test comes before trimming. A
                    ' whitespace-only line therefore still produces a row holding only a tab, with
                    ' an empty name and value.
                    If String.IsNullOrEmpty(strLine) = False Then
                        strLine = strLine.Trim()
                        str項目名 = ""
                        str項目値1 = ""
                        str項目値2 = ""
                        Dim strSyos() As String = strLine.Split(Space(1))
                        For Each strSyo As String In strSyos
                            If String.IsNullOrEmpty(strSyo) = False Then
                                If String.IsNullOrEmpty(str項目名) Then
                                    str項目名 = strSyo
                                ElseIf str項目名.Length = 3 Then
                                    str項目名 = str項目名 & strSyo
                                ElseIf String.IsNullOrEmpty(str項目値1) Then
                                    ' This word is held in 項目値1 but is not written to the result.
                                    str項目値1 = strSyo
                                Else
                                    ' The remaining words are joined with no space between them.
                                    str項目値2 = str項目値2 & strSyo
                                End If
                            End If
                        Next

                        ' same 複数行複写 start
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            ' Worked example: "abc d e f g" gives name "abcd", set-aside word "e"
                            ' and value "fg", so the row is "abcd", tab, "fg". "ab c d e" gives
                            ' "ab", tab, "de".
                            str条件戻り = str項目名 & vbTab & str項目値2
                        Else
                            str条件戻り = str条件戻り & vbCr & str項目名 & vbTab & str項目値2
                        End If
                        ' same 複数行複写 end
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データ引継(横浜市)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_Yokohamashi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Works like the 神奈川県 parser with two differences: columns are tab-separated after the
        ' literal marker [タブ] is turned into a real tab, and the value column is the last
        ' non-empty column rather than a concatenation.
        Dim str条件 As String
        Dim str条件戻り As String
        Dim str項目名 As String
        Dim str項目値 As String

        Try
            Dim clsStringData As New DalviLin

            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                ' The marker is replaced before any splitting, so text with [タブ] markers and text
                ' with real tabs are read the same way.
                str条件 = str条件.Replace("[タブ]", vbTab)
                str条件戻り = ""
                str項目名 = ""
                str項目値 = ""
                Dim strLines() As String = str条件.Split(vbCr)

                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine) = False Then
                        ' Trim also strips tabs, so leading or trailing empty columns disappear
                        ' before the split.
                        strLine = strLine.Trim()
                        str項目名 = ""
                        str項目値 = ""
                        ' Adjacent tabs give empty columns, which the loop below skips.
                        Dim strCols() As String = strLine.Split(vbTab)
                        For Each strCol As String In strCols
                            If String.IsNullOrEmpty(strCol) = False Then
                                If String.IsNullOrEmpty(str項目名) Then
                                    str項目名 = strCol
                                ElseIf str項目名.Length = 3 Then
                                    str項目名 = str項目名 & strCol
                                Else
                                    ' Each later column replaces the value, so the last non-empty
                                    ' one wins.
                                    str項目値 = strCol
                                End If
                            End If
                        Next

                        ' same 複数行複写 start
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            ' Worked example: "abc[タブ]d[タブ]x[タブ]y" gives name "abcd" and value
                            ' "y", so the row is "abcd", tab, "y".
                            str条件戻り = str項目名 & vbTab & str項目値
                        Else
                            str条件戻り = str条件戻り & vbCr & str項目名 & vbTab & str項目値
                        End If
                        ' same 複数行複写 end
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' データ引継(東京都水道局)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Jyouken_TokyotoSuido(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Uses the same steps as the 枚方市 parser. It strips a leading 規格= or 規格[イコール] marker once,
        ' then numbers each non-empty line from 1 with a tab before the trimmed text.
        Dim str条件 As String
        Dim str条件戻り As String
        Dim int連番 As Integer


        Try

            Dim clsStringData As New DalviLin
            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = True Then
                str条件 = gdicPrm("条件")
                If str条件.StartsWith("規格=") = True Then
                    str条件 = str条件.Substring("規格=".Length)
                ElseIf str条件.StartsWith("規格[イコール]") = True Then
                    str条件 = str条件.Substring("規格[イコール]".Length)
                End If
                str条件戻り = ""
                int連番 = 0
                Dim strLines() As String = str条件.Split(vbCr)
                For Each strLine As String In strLines
                    If String.IsNullOrEmpty(strLine) = False Then
                        strLine = strLine.Trim()
                        int連番 = int連番 + 1
                        If String.IsNullOrEmpty(str条件戻り) = True Then
                            str条件戻り = int連番.ToString & vbTab & strLine
                        Else
                            str条件戻り = str条件戻り & vbCr & int連番.ToString & vbTab & strLine
                        End If
                    End If
                Next
                gdicPrm.Add("条件戻り", str条件戻り)
                Return True
            Else

            End If


            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 引継判定のサブ
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Hikitugi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Chooses the routine that matches condition rows against carry-over rows by the 発注者名
        ' value. 広島県 and 広島市 have their own routines, 岡山県 shares the 広島市 one, and every other
        ' party uses the standard routine. JidouKeihiJyoken_Hikitugi is not reached from here.
        Try
            If gdicPrm.ContainsKey("発注者名") = True Then
                Select Case gdicPrm("発注者名")
                    Case "広島県"
                        Return JidouTumiage_Hikitugi_Hiroshimaken(gdicPrm)
                    Case "広島市" : Return JidouTumiage_Hikitugi_Hiroshimashi(gdicPrm)
                    Case "岡山県" : Return JidouTumiage_Hikitugi_Hiroshimashi(gdicPrm)
                    Case Else : Return JidouTumiage_Hikitugi_Sub(gdicPrm)
                End Select
            Else : Return False
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 引き継ぎ判定(標準)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Hikitugi_Sub(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Standard matching. For each two-column condition row, the carry-over rows are scanned in
        ' order. The first one with the same name and either a blank value, which keeps the
        ' condition value, or the same value produces the output row. Condition rows with no such
        ' carry-over row are left out, and output follows condition order.
        Dim str判定戻り As String
        Try
            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = False Then
                Return False
            End If
            Dim str条件 As String = gdicPrm("条件")

            '========================================================
            '   引継
            '========================================================
            If gdicPrm.ContainsKey("引継") = False Then
                Return False
            End If
            Dim str引継 As String = gdicPrm("引継")


            str判定戻り = ""
            Dim strRows1() As String = str条件.Split(vbCr)
            For Each strRow1 As String In strRows1
                '２項目に分割
                Dim strCols1() As String = strRow1.Split(vbTab)
                ' Only rows with exactly one tab take part; rows with more columns, such as
                ' three-column rows, or with none are skipped. Rows are not trimmed, so names must
                ' match character for character, including any LF left by CRLF text.
                If UBound(strCols1) = 1 Then
                    Dim strRows2() As String = str引継.Split(vbCr)
                    For Each strRow2 As String In strRows2
                        Dim strCols2() As String = strRow2.Split(vbTab)
                        If UBound(strCols2) = 1 Then
                            ' A blank carry-over value means the read value is kept: the output
                            ' carries the condition value under the shared name.
                            If String.IsNullOrEmpty(strCols2(1)) = True Then
                                If strCols1(0) = strCols2(0) Then
                                    If String.IsNullOrEmpty(str判定戻り) = True Then
                                        str判定戻り = strCols2(0) & vbTab & strCols1(1)
                                    Else
                                        str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols1(1)
                                    End If
                                    ' Exit For leaves only the carry-over scan, so each condition
                                    ' row yields at most one output row.
                                    Exit For
                                End If
                            Else
                                ' A non-blank carry-over value must equal the condition value
                                ' exactly. Example: condition rows "A" tab "1" and "B" tab "2"
                                ' against carry-over rows "A" tab blank and "B" tab "3" give just
                                ' "A", tab, "1".
                                If strCols1(0) = strCols2(0) And strCols1(1) = strCols2(1) Then
                                    If String.IsNullOrEmpty(str判定戻り) = True Then
                                        str判定戻り = strCols2(0) & vbTab & strCols2(1)
                                    Else
                                        str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols2(1)
                                    End If
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' The result is added even when empty, and the call then returns True.
            gdicPrm.Add("判定戻り", str判定戻り)

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 引き継ぎ判定(広島県)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Hikitugi_Hiroshimaken(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Matches as the standard routine does, except that a non-blank carry-over value matches
        ' when the condition value ends with it, and the carry-over value is output. A second pass
        ' then adds each carry-over row whose value is "-" and whose name appears in no two-column
        ' condition row.
        Dim str判定戻り As String
        Try
            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = False Then
                Return False
            End If
            Dim str条件 As String = gdicPrm("条件")

            '========================================================
            '   引継
            '========================================================
            If gdicPrm.ContainsKey("引継") = False Then
                Return False
            End If
            Dim str引継 As String = gdicPrm("引継")


            str判定戻り = ""
            Dim strRows1() As String = str条件.Split(vbCr)
            For Each strRow1 As String In strRows1
                '２項目に分割
                Dim strCols1() As String = strRow1.Split(vbTab)
                If UBound(strCols1) = 1 Then
                    Dim strRows2() As String = str引継.Split(vbCr)
                    For Each strRow2 As String In strRows2
                        Dim strCols2() As String = strRow2.Split(vbTab)
                        If UBound(strCols2) = 1 Then
                            If String.IsNullOrEmpty(strCols2(1)) = True Then
                                If strCols1(0) = strCols2(0) Then
                                    If String.IsNullOrEmpty(str判定戻り) = True Then
                                        str判定戻り = strCols2(0) & vbTab & strCols1(1)
                                    Else
                                        str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols1(1)
                                    End If
                                    Exit For
                                End If
                            Else
                                ' The IndexOf test runs first and guarantees that the carry-over
                                ' value is no longer than the condition value, so the Substring
                                ' start on the next line is never negative.
                                If strCols1(0) = strCols2(0) And strCols1(1).IndexOf(strCols2(1)) >= 0 Then
                                    ' Only a suffix counts: condition "A" tab "X-100" matches
                                    ' carry-over "A" tab "100" and outputs "A", tab, "100", while
                                    ' "100-X" does not match.
                                    If strCols1(1).Substring(strCols1(1).Length - strCols2(1).Length) = strCols2(1) Then
                                        If String.IsNullOrEmpty(str判定戻り) = True Then
                                            str判定戻り = strCols2(0) & vbTab & strCols2(1)
                                        Else
                                            str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols2(1)
                                        End If
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' The second pass starts here, and its rows are appended after every row from the
            ' first pass.
            Dim str項目名之 As String = ""
            Dim bln同一項目名有り As Boolean
            Dim str条件2Finds() As String = str引継.Split(vbCr)
            For Each str条件2Find As String In str条件2Finds
                '２項目に分割
                Dim strSysFind() As String = str条件2Find.Split(vbTab)
                If UBound(strSysFind) = 1 Then
                    ' Only carry-over rows whose value is exactly "-" are considered in this pass.
                    If strSysFind(1) = "-" Then
                        ' Names already emitted are kept as one concatenated string, each name
                        ' enclosed in tabs, so only a whole earlier name counts as already added.
                        If str項目名之.IndexOf(vbTab & strSysFind(0) & vbTab) < 0 Then
                            bln同一項目名有り = False
                            ' Any two-column condition row with the same name blocks the row,
                            ' whether or not the first pass produced output for that name.
                            Dim strRows() As String = str条件.Split(vbCr)
                            For Each strRow As String In strRows
                                '２項目に分割
                                Dim strCols() As String = strRow.Split(vbTab)
                                If UBound(strCols) = 1 Then
                                    If strCols(0) = strSysFind(0) Then
                                        bln同一項目名有り = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If bln同一項目名有り = False Then
                                str項目名之 = str項目名之 & vbTab & strSysFind(0) & vbTab
                                If String.IsNullOrEmpty(str判定戻り) = True Then
                                    ' Example: carry-over "C" tab "-" with no condition row named
                                    ' C appends "C", tab, "-".
                                    str判定戻り = strSysFind(0) & vbTab & strSysFind(1)
                                Else
                                    str判定戻り = str判定戻り & vbCr & strSysFind(0) & vbTab & strSysFind(1)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            gdicPrm.Add("判定戻り", str判定戻り)

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 引き継ぎ判定(広島市)
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouTumiage_Hikitugi_Hiroshimashi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' Matches as the standard routine does, with one fallback. When no carry-over row matches
        ' a condition row but some carry-over rows share its name, the condition value is kept
        ' under that name, once for each such row.
        Dim str判定戻り As String
        Try
            '========================================================
            '   条件
            '========================================================
            If gdicPrm.ContainsKey("条件") = False Then
                Return False
            End If
            Dim str条件 As String = gdicPrm("条件")

            '========================================================
            '   引継
            '========================================================
            If gdicPrm.ContainsKey("引継") = False Then
                Return False
            End If
            Dim str引継 As String = gdicPrm("引継")


            str判定戻り = ""
            Dim strRows1() As String = str条件.Split(vbCr)
            For Each strRow1 As String In strRows1
                '２項目に分割
                Dim strCols1() As String = strRow1.Split(vbTab)
                If UBound(strCols1) = 1 Then
                    ' The flags and the fallback text are reset for each condition row.
                    Dim bln一致有り As Boolean = False
                    Dim bln同一項目名有り As Boolean = False
                    Dim str同一項目名戻り As String = ""
                    Dim strRows2() As String = str引継.Split(vbCr)
                    For Each strRow2 As String In strRows2
                        Dim strCols2() As String = strRow2.Split(vbTab)
                        If UBound(strCols2) = 1 Then
                            If String.IsNullOrEmpty(strCols2(1)) = True Then
                                If strCols1(0) = strCols2(0) Then
                                    If String.IsNullOrEmpty(str判定戻り) = True Then
                                        str判定戻り = strCols2(0) & vbTab & strCols1(1)
                                    Else
                                        str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols1(1)
                                    End If
                                    bln一致有り = True
                                    Exit For
                                End If
                            Else
                                If strCols1(0) = strCols2(0) And strCols1(1) = strCols2(1) Then
                                    If String.IsNullOrEmpty(str判定戻り) = True Then
                                        str判定戻り = strCols2(0) & vbTab & strCols2(1)
                                    Else
                                        str判定戻り = str判定戻り & vbCr & strCols2(0) & vbTab & strCols2(1)
                                    End If
                                    bln一致有り = True
                                    Exit For
                                ElseIf strCols1(0) = strCols2(0) Then
                                    If String.IsNullOrEmpty(str同一項目名戻り) = True Then
                                        str同一項目名戻り = strCols2(0) & vbTab & strCols1(1)
                                    Else
                                        str同一項目名戻り = str同一項目名戻り & vbCr & strCols2(0) & vbTab & strCols1(1)
                                    End If
                                    bln同一項目名有り = True
                                End If
                            End If
                        End If
                    Next
                    ' The fallback applies only when no row matched. Example: condition "A" tab
                    ' "5" against carry-over "A" tab "3" gives "A", tab, "5", where the standard
                    ' routine gives nothing. With carry-over rows "A" tab "3" and "A" tab "4",
                    ' that row appears twice.
                    If bln一致有り = False And bln同一項目名有り = True Then
                        If String.IsNullOrEmpty(str判定戻り) = True Then
                            str判定戻り = str同一項目名戻り
                        Else
                            str判定戻り = str判定戻り & vbCr & str同一項目名戻り
                        End If
                    End If
                End If
            Next
            gdicPrm.Add("判定戻り", str判定戻り)

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 費目条件による引き継ぎ判定
    ''' </summary>
    ''' <param name="gdicPrm"></param>
    ''' <returns></returns>
    Public Function JidouKeihiJyoken_Hikitugi(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        ' For each two-column condition row, carry-over rows with the same name are checked in
        ' order. A blank carry-over value keeps the condition row, and a value that compares equal
        ' after normalization outputs the carry-over row. Without a match, a condition row with a
        ' numeric value is still kept when some carry-over row shares its name.
        Dim str判定戻り As String = ""
        Try
            If gdicPrm.ContainsKey("条件") = False Then Return False
            If gdicPrm.ContainsKey("引継") = False Then Return False
            Dim str条件 As String = gdicPrm("条件")
            Dim str引継 As String = gdicPrm("引継")
            Dim sb戻り結果 As New System.Text.StringBuilder()
            sb戻り結果.Clear()

            For Each str条件行 As String In str条件.Split(vbCr)
                Dim arr条件行 As String() = str条件行.Split(vbTab)
                Dim aIsMacthFlg As Boolean = False
                Dim aIsSameNoFlg As Boolean = False
                ' Length = 2 is the same exactly-one-tab rule that the other routines express with
                ' UBound.
                If arr条件行.Length = 2 Then
                    ' 完全一致かつ空白条件
                    '===================================================
                    For Each strLine As String In str引継.Split(vbCr)
                        Dim arr引継行 As String() = strLine.Split(vbTab)

                        ' AndAlso skips the name test for rows without exactly two columns. Any
                        ' same-name two-column row sets the flag, even if its value does not
                        ' match.
                        If arr引継行.Length = 2 AndAlso _
                            arr条件行(0) = arr引継行(0) Then
                            ' 項目名が同じ
                            aIsSameNoFlg = True

                            If String.IsNullOrEmpty(arr引継行(1)) Then
                                ' 引継条件 空白の場合
                                If sb戻り結果.Length > 0 Then
                                    sb戻り結果.Append(vbCr)
                                End If
                                ' The condition row is appended as read, so the output keeps the
                                ' read value under the shared name.
                                sb戻り結果.Append(str条件行)

                                aIsMacthFlg = True
                                Exit For
                            ElseIf CompareKeihiJyokenHikitugi(arr引継行(0), arr条件行(1), arr引継行(1)) Then
                                If sb戻り結果.Length > 0 Then
                                    sb戻り結果.Append(vbCr)
                                End If
                                sb戻り結果.Append(strLine)

                                aIsMacthFlg = True
                                Exit For
                            End If
                        End If
                    Next
                    '===================================================

                    If Not aIsMacthFlg Then
                        ' 金額行の場合、金額を入れる
                        If aIsSameNoFlg AndAlso IsNumeric(arr条件行(1)) Then
                            ' Numeric fallback: condition "A" tab "1200" against carry-over "A"
                            ' tab "X" does not match, but the name exists and "1200" is numeric,
                            ' so "A", tab, "1200" is kept. "A" tab "abc" would be dropped, as
                            ' would any row whose name no carry-over row has.
                            If sb戻り結果.Length > 0 Then
                                sb戻り結果.Append(vbCr)
                            End If
                            sb戻り結果.Append(str条件行)
                        End If
                    End If
                End If
            Next

            ' Rows are joined with CR, and a separator is added only before rows after the first.
            str判定戻り = sb戻り結果.ToString()
            gdicPrm.Add("判定戻り", str判定戻り)

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 費目条件による引き継ぎ判定の値比較
    ''' </summary>
    ''' <param name="str項目名"></param>
    ''' <param name="str読込"></param>
    ''' <param name="str引継"></param>
    ''' <returns></returns>
    Protected Function CompareKeihiJyokenHikitugi(ByVal str項目名 As String, ByVal str読込 As String, ByVal str引継 As String) As Boolean

        ' Returns True when the read value and the carry-over value are equal, either as given or
        ' after both pass through ConvertKeihiJyokenHikitugiValue. A blank or whitespace-only
        ' value on either side never matches.
        Try
            If String.IsNullOrWhiteSpace(str読込) OrElse String.IsNullOrWhiteSpace(str引継) Then
                Return False
            End If

            ' The exact comparison runs first, so identical values match without conversion.
            If str読込 = str引継 Then
                Return True
            End If

            ' Both sides go through the same conversion, so "ＡＢ Ｃ" and "AB C" both become "ABC"
            ' and compare equal.
            Dim str読込会社 As String = ConvertKeihiJyokenHikitugiValue(str読込)
            Dim str引継会社 As String = ConvertKeihiJyokenHikitugiValue(str引継)

            If str読込会社 = str引継会社 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            ' The exception is passed on unchanged to the catch in JidouKeihiJyoken_Hikitugi,
            ' which logs it and returns False.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 費目条件による引き継ぎ判定の会社名比較用
    ''' </summary>
    ''' <param name="strValue"></param>
    ''' <returns></returns>
    Protected Function ConvertKeihiJyokenHikitugiValue(ByVal strValue As String) As String
        ' Normalizes a value for comparison. Blank or whitespace-only input becomes an empty
        ' string; otherwise StrConv narrows full-width characters and every half-width space is
        ' then removed.
        Dim ret As String = strValue
        Dim clsStringConvert As New FenleTra.Common.ObraNex.StringConvert

        Try
            If String.IsNullOrWhiteSpace(strValue) Then
                ret = ""
            Else
                ' 全角を半角に変換、スペース削除
                ret = StrConv(strValue, VbStrConv.Narrow).Replace(" ", "")

            End If
        Catch ex As Exception
            ' If conversion throws, the original value is returned, so the comparison continues
            ' with the unconverted text.
            ret = strValue
        End Try

        Return ret
    End Function

End Class
