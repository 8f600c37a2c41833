' Pulls numeric and alphabetic tokens out of free text, builds progressively looser search
' keywords, and turns tab-separated text into 検索対象 rows for the ViewModel_Kensaku search screen.
' 検索キーワードの生成 picks one rewriting stage by the ByRef retry count. The stages lean on 数値取り出し-style
' extraction, アルファベット取り出し and 文字列の中の数値のみを数値として取り出す. The extraction methods fill a caller-supplied
' ByRef array and report success as a Boolean. Almost every method logs exceptions to both
' myEventlog and myFilelog, then returns False, an empty string or Nothing instead of throwing.
Option Explicit On
Imports DalvoNor.GlobalMethod
Imports DalvoNor.Model
Imports DalvoNor.ViewModel.ViewModelMethodClass_Kensaku
Imports SK.WPFCommon.Kanri.Model
Imports SK.WPFCommon.Kanri.ViewModel
Imports SKCOMMON
Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkIo
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.SkRDB
Imports FenleTra.Common.ObraNex
Partial Public Class ViewModel_Kensaku
    ''' <summary>
    ''' Rewrites comparison wording into one canonical form and collects each number, with its 以上/以下
    ''' suffix where present, into str数字Array. str文字列 is ByRef, so the caller gets back the
    ''' normalised text. The array must already have at least one slot, because appends index
    ''' Count-1.
    ''' </summary>
    Public Function GetHacyuJyokenValue_数値取り出し_施工P条件(ByRef str文字列 As String, ByRef str数字Array As String()) As Boolean
        Try

            ' Widening first lets half-width digits, symbols and underscores match the full-width
            ' literals used below.
            str文字列 = StrConv(str文字列, VbStrConv.Wide)
            Dim str数字 As String = ""
            ' Strict and inclusive bounds are merged: "超" wording becomes 以上 and "未満"/"迄" become
            ' 以下. "を超" is replaced before "超" so its particle goes too.
            If str文字列.Contains("を超") Then
                str文字列 = Replace(str文字列, "を超", "以上")
            End If
            If str文字列.Contains("超") Then
                str文字列 = Replace(str文字列, "超", "以上")
            End If
            If str文字列.Contains("未満") Then
                str文字列 = Replace(str文字列, "未満", "以下")
            End If
            If str文字列.Contains("迄") Then
                str文字列 = Replace(str文字列, "迄", "以下")
            End If
            ' Run twice so that a run of underscores still doubled after the first pass is
            ' collapsed again.
            str文字列 = skData.skReplace(str文字列, "＿＿", "＿")
            str文字列 = skData.skReplace(str文字列, "＿＿", "＿")


            ' An underscore right after a comparison symbol is dropped, so "≧＿10" becomes "≧10"
            ' and the number is found directly after the symbol.
            Dim strTarget() As String = Split("≧＿,＞＿,≦＿,＜＿", ",")
            For Each str As String In strTarget
                If Not String.IsNullOrWhiteSpace(str) Then
                    str文字列 = skData.skReplace(str文字列, str, str.Substring(0, 1))
                End If
            Next

            ' Each entry is symbol:word used when a number follows:word used when none follows.
            Dim strTransrateTargets() As String = Split("≧:以上:以下,＞:以上:以下,≦:以下:以上,＜:以下:以上", ",")
            For Each str As String In strTransrateTargets
                Dim 検索文字列 As String = ""
                Dim 以上以下文字列 As String = ""
                Dim 変換文字列 As String = ""
                検索文字列 = Split(str, ":")(0)
                以上以下文字列 = Split(str, ":")(1)
                変換文字列 = Split(str, ":")(2)

                Dim index As Integer = -1
                index = str文字列.IndexOf(検索文字列)
                ' Repeats until the symbol is gone; every pass removes one occurrence, so the loop
                ' ends. Example: "≧10" becomes "＿10以上".
                While index > -1
                    Dim str数値 As String = ""
                    ' Reads the characters after the symbol. A "．" is taken only once at least one
                    ' digit has been read, so a leading point ends the scan.
                    For i As Integer = index + 1 To str文字列.Length - 1
                        If Not IsNumeric(str文字列.Substring(i, 1)) Then
                            If str文字列.Substring(i, 1) = "．" Then
                                If String.IsNullOrWhiteSpace(str数値) Then
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        End If
                        str数値 &= str文字列.Substring(i, 1)
                    Next
                    If Not String.IsNullOrWhiteSpace(str数値) Then
                        str文字列 = skData.skReplace(str文字列, 検索文字列 & str数値, "＿" & str数値 & 以上以下文字列)
                    Else
                        ' With no number after it, the symbol refers to a value before it, so the
                        ' opposite word is used: "10≧" becomes "10以下".
                        str文字列 = str文字列.Substring(0, index) & 変換文字列 & str文字列.Substring(index + 検索文字列.Length, str文字列.Length - (index + 検索文字列.Length))
                    End If
                    index = str文字列.IndexOf(検索文字列)
                End While

            Next
            ' In VB, And binds tighter than Or, so digits always extend the run, while "．" and "，"
            ' extend it only after a digit has started it.
            For j As Integer = 0 To str文字列.Length - 1
                If "０１２３４５６７８９".Contains(str文字列.Substring(j, 1)) Or "．，".Contains(str文字列.Substring(j, 1)) And str数字 <> "" Then
                    str数字 &= str文字列.Substring(j, 1)
                Else
                    If str数字 <> "" Then
                        ' Also by precedence, the AndAlso pair is grouped first and then Or'd with
                        ' the "超" test; the two-character look-ahead is bounds-checked only inside
                        ' that pair.
                        If j <= str文字列.Length - 2 AndAlso (Array.IndexOf({"以上", "以下", "未満"}, str文字列.Substring(j, 2)) >= 0) Or "超".Contains(str文字列.Substring(j, 1)) Then
                            If "以上　以下　未満".Contains(str文字列.Substring(j, 2)) Then
                                str数字 = skData.skReplace(str数字, "，", "")
                                ' CInt rounds, so equality with CDec holds only for whole values;
                                ' "10．0" is stored without its fraction. j then skips the suffix's
                                ' second character.
                                If IsNumeric(str数字) AndAlso CInt(str数字) = CDec(str数字) Then
                                    str数字 = CInt(str数字).ToString
                                End If
                                str数字 = str数字 & str文字列.Substring(j, 2)
                                j = j + 1
                            Else
                                str数字 &= str文字列.Substring(j, 1)
                            End If
                        ElseIf j <= str文字列.Length - 2 AndAlso (StrConv(str文字列.Substring(j, 1), VbStrConv.Wide) = "＿" AndAlso Not IsNumeric(str文字列.Substring(j + 1, 1))) Then
                            Continue For
                        End If
                        ' An empty first slot is filled before the array grows. A number without a
                        ' suffix is stored as it stands, commas included.
                        If str数字Array(0) IsNot Nothing Then
                            ReDim Preserve str数字Array(str数字Array.Count)
                            str数字Array(str数字Array.Count - 1) = str数字
                        Else
                            str数字Array(str数字Array.Count - 1) = str数字
                        End If
                        str数字 = ""
                    End If
                End If
            Next

            ' A number at the very end of the text has no suffix and is kept only if IsNumeric
            ' accepts it.
            If Not String.IsNullOrWhiteSpace(str数字) AndAlso IsNumeric(str数字) Then
                If str数字Array(0) IsNot Nothing Then
                    ReDim Preserve str数字Array(str数字Array.Count)
                    str数字Array(str数字Array.Count - 1) = str数字
                Else
                    str数字Array(str数字Array.Count - 1) = str数字
                End If
            End If

            Return True
        Catch ex As Exception
            ' The caller sees only False; str文字列 may already be partly rewritten.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    Public Function GetHacyuJyokenValue_数値取り出し(str文字列 As String, ByRef str数字Array As String()) As Boolean
        Try
            ' The Catch only rethrows. 数値取り出し catches its own exceptions and returns False.
            Return 数値取り出し(str文字列, str数字Array)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Splits the text into digit runs and appends them narrowed to str数字Array; entries the caller
    ''' already put in the array are kept.
    ''' </summary>
    Public Function 数値取り出し(str文字列 As String, ByRef str数字Array As String()) As Boolean
        Try
            str文字列 = StrConv(str文字列, VbStrConv.Wide)
            Dim str数字 As String = ""
            For j As Integer = 0 To str文字列.Length - 1
                ' Same precedence rule as above: a run must start with a digit, and "．" or "，"
                ' only continue it.
                If "０１２３４５６７８９".Contains(str文字列.Substring(j, 1)) Or "．，".Contains(str文字列.Substring(j, 1)) And str数字 <> "" Then
                    str数字 &= str文字列.Substring(j, 1)
                Else
                    If str数字 <> "" Then
                        GetHacyuJyokenValue_数値取り出し_sub(str数字, str数字Array)
                        str数字 = ""
                    End If
                End If
            Next

            If str数字 <> "" Then
                GetHacyuJyokenValue_数値取り出し_sub(str数字, str数字Array)
            End If
            Dim str返 As String = ""

            ' Rebuilding through a tab-joined string drops Nothing and blank entries and narrows
            ' each value back to half-width.
            For Each item As String In str数字Array
                If Not String.IsNullOrWhiteSpace(item) Then
                    If Not String.IsNullOrWhiteSpace(str返) Then
                        str返 &= vbTab
                    End If
                    str返 &= StrConv(item, VbStrConv.Narrow)
                End If
            Next
            ' When nothing remains, Split returns a single empty string, not an empty array.
            str数字Array = Split(str返, vbTab)
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends one digit run, split into several values when its commas are not thousands
    ''' separators.
    ''' </summary>
    Private Sub GetHacyuJyokenValue_数値取り出し_sub(str数字 As String, ByRef str数字Array As String())
        Dim strTemp As String()
        Dim str数字Array_tmp As String() = Nothing
        ' A comma counts as a separator when any group after the first is not exactly three
        ' characters long. "１，０００" stays whole; "１，２" becomes "１" and "２"; a trailing comma gives
        ' an empty entry, which 数値取り出し later drops.
        If str数字.Contains("，") Then
            strTemp = Split(str数字, "，")
            For j As Integer = 1 To strTemp.Count - 1
                If strTemp(j).Length <> 3 Then
                    str数字Array_tmp = Split(str数字, "，")
                    Exit For
                End If
            Next
        End If


        ' Splitting on a space leaves the run as one element, because runs hold only digits, "．"
        ' and "，".
        If str数字Array_tmp Is Nothing Then
            str数字Array_tmp = Split(str数字, " ")
        End If

        ' Gives an empty array a slot so the Count-1 index below is valid.
        If str数字Array.Count = 0 Then
            ReDim Preserve str数字Array(0)
        End If
        For Each item As String In str数字Array_tmp
            ' A Nothing first slot is filled in place; a slot holding "" is not Nothing, so the
            ' array grows past it.
            If str数字Array(0) IsNot Nothing Then
                ReDim Preserve str数字Array(str数字Array.Count)
                str数字Array(str数字Array.Count - 1) = item
            Else
                str数字Array(str数字Array.Count - 1) = item
            End If
        Next
    End Sub
    ''' <summary>
    ''' Collects runs of letters, as judged by skData.Isアルファベット, in upper case and returned as
    ''' half-width. Any previous content of the array is discarded.
    ''' </summary>
    Public Function アルファベット取り出し(str文字列 As String, ByRef strアルファベットArray As String()) As Boolean
        Try
            str文字列 = StrConv(str文字列, VbStrConv.Wide)
            str文字列 = UCase(str文字列)
            ' Slot 0 is left Nothing, since every append grows the array; the rebuild below
            ' removes it.
            ReDim strアルファベットArray(0)
            Dim strAlphabet As String = ""
            For j As Integer = 0 To str文字列.Length - 1
                If skData.Isアルファベット(str文字列.Substring(j, 1)) Then
                    strAlphabet &= str文字列.Substring(j, 1)
                Else
                    If strAlphabet <> "" Then
                        ReDim Preserve strアルファベットArray(strアルファベットArray.Count)
                        strアルファベットArray(strアルファベットArray.Count - 1) = strAlphabet
                        strAlphabet = ""
                    End If
                End If
            Next
            If strAlphabet <> "" Then
                ReDim Preserve strアルファベットArray(strアルファベットArray.Count)
                strアルファベットArray(strアルファベットArray.Count - 1) = strAlphabet
            End If

            ' When no letters are found, the result is one empty string, which callers test with
            ' IsNullOrWhiteSpace.
            Dim str返 As String = ""
            For Each item As String In strアルファベットArray
                If Not String.IsNullOrWhiteSpace(item) Then
                    If Not String.IsNullOrWhiteSpace(str返) Then
                        str返 &= vbTab
                    End If
                    str返 &= StrConv(item, VbStrConv.Narrow)
                End If
            Next
            strアルファベットArray = Split(str返, vbTab)
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Retries while a stage from 2 to 4 returns its input unchanged, moving to the next stage.
    ''' Stage 1 is never retried, and the count stops at 5. The ByRef count tells the caller which
    ''' stage produced the result.
    ''' </summary>
    Public Function 検索キーワードの生成(検索キーワード As String, ByRef 再検索実行回数 As Integer, rec検索キーワード As Row_Select_検索キーワード) As String
        Try
            Dim rtn As String = ""
            Do
                rtn = 検索キーワードの生成_sub(検索キーワード, 再検索実行回数, rec検索キーワード)
                ' Example: a count of 2 on text with no numbers returns the same words, so the
                ' count becomes 3 and letter trimming runs.
                If 再検索実行回数 > 1 AndAlso 検索キーワード = rtn AndAlso 再検索実行回数 < 5 Then
                    再検索実行回数 += 1
                Else
                    Exit Do
                End If
            Loop

            If rtn Is Nothing Then
                Return ""
            Else
                Return rtn.Trim
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Each stage works on the original keyword, not on an earlier stage's output. A count of 0 or
    ''' less matches no Case and yields "".
    ''' </summary>
    Private Function 検索キーワードの生成_sub(検索キーワード As String, ByRef 再検索実行回数 As Integer, rec検索キーワード As Row_Select_検索キーワード) As String
        Try
            Dim rtn As String = ""
            Select Case 再検索実行回数
                Case 1
                    rtn = 検索キーワード
                    rtn = set同等検索キーワード(rtn, rec検索キーワード)
                    rtn = 記号除去(rtn)
                Case 2
                    rtn = set検索キーワード_数値が含まれる文字列は数値のみにする(検索キーワード)
                Case 3
                    rtn = アルファベットの含まれる文字の場合は一番初めに出現するアルファベット文字列以外をカットする(検索キーワード)
                ' Every count from 4 upward gives the same tail cut, so the retry loop can at most
                ' repeat it once more.
                Case Is >= 4
                    rtn = set検索キーワード_末尾カット(検索キーワード)
            End Select
            ' The stage functions' Catch blocks end without a Return and so yield Nothing, which
            ' becomes "" here.
            If rtn Is Nothing Then
                Return ""
            Else
                Return rtn.Trim
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Replaces each word that contains a number with its first extracted value. Full-width spaces
    ''' are turned into half-width ones before splitting. The result starts with a space, which the
    ''' caller trims.
    ''' </summary>
    Private Function set検索キーワード_数値が含まれる文字列は数値のみにする(検索キーワード As String) As String
        Try
            Dim rtn As String = ""
            Dim 分割文字列s() As String = 検索キーワード.Replace("　", " ").Split(" ")
            For Each str単語 As String In 分割文字列s
                Dim list数値 As List(Of Decimal) = 文字列の中の数値のみを数値として取り出す(str単語)
                If list数値.Count < 1 Then
                    rtn &= " " & str単語
                Else
                    ' Words made only of numbers joined by "x", such as "100x200", are kept whole;
                    ' a single part that fails Decimal.TryParse switches the word to its first
                    ' value.
                    Dim strs() As String = Split(str単語, "x")
                    If strs.Count < 1 Then
                        rtn &= " " & CStr(list数値.First)
                    Else
                        Dim bl数値混在 As Boolean = True
                        For Each str数値 As String In strs
                            Dim dcnum As Decimal
                            If Not Decimal.TryParse(str数値, dcnum) Then
                                bl数値混在 = False
                                Exit For
                            End If
                        Next
                        If bl数値混在 Then
                            rtn &= " " & str単語
                        Else
                            rtn &= " " & CStr(list数値.First)
                        End If
                    End If
                End If
            Next
            Return rtn
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a space wherever the text switches between an upper-case Latin character (per
    ''' DalviLin.IsUpperLatin) and anything else. For example, "AB12" becomes "AB 12".
    ''' </summary>
    Private Function set検索キーワード_アルファベットとそれ以外の文字の間にスペースを入れる(検索キーワード As String) As String
        Try
            ' Starting as if the previous character were a letter means a leading non-letter gets
            ' a space before it, which Trim removes.
            Dim b_前回アルファベット As Boolean = True
            Dim str検索キーワード As String = ""
            For i = 0 To 検索キーワード.Length - 1
                Dim ss As New DalviLin
                ' A space resets the flag, so a non-letter right after a space gains a second
                ' space: "12 34" becomes "12  34".
                If 検索キーワード(i) = " " Then
                    b_前回アルファベット = True
                Else
                    Dim isAlpha As Boolean = DalviLin.IsUpperLatin(検索キーワード(i))
                    If isAlpha <> b_前回アルファベット Then
                        str検索キーワード &= " "
                    End If
                    b_前回アルファベット = isAlpha
                End If
                str検索キーワード &= 検索キーワード(i)
            Next
            Return str検索キーワード.Trim
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

    ''' <summary>
    ''' Keeps only the first letter run of each word that has letters, upper-cased and half-width;
    ''' words without letters are kept as they are.
    ''' </summary>
    Private Function アルファベットの含まれる文字の場合は一番初めに出現するアルファベット文字列以外をカットする(検索キーワード As String) As String
        Try
            Dim str分割s() As String = 検索キーワード.Replace("　", " ").Split(" ")
            Dim str検索キーワード As String = ""
            Dim str文字列Array() As String
            For Each str単語 As String In str分割s
                アルファベット取り出し(str単語, str文字列Array)
                ' アルファベット取り出し returns one empty string when there are no letters, so both tests
                ' are needed.
                If str文字列Array.Count < 1 OrElse String.IsNullOrWhiteSpace(str文字列Array.First) Then
                    str検索キーワード &= " " & str単語
                Else
                    str検索キーワード &= " " & StrConv(str文字列Array.First, VbStrConv.Narrow)
                End If
            Next
            Return str検索キーワード.Trim
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

    ''' <summary>
    ''' Drops one trailing term. Words are those in which the number helper finds nothing; the rest
    ''' count as numeric terms. Output puts words first, then numeric terms, whatever their original
    ''' order.
    ''' </summary>
    Private Function set検索キーワード_末尾カット(検索キーワード As String) As String
        Try
            Dim str検索キーワード As String = ""
            Dim 分割文字列s() As String = 検索キーワード.Replace("　", " ").Split(" ")
            Dim ls単語 As New List(Of String)
            Dim ls数値 As New List(Of String)
            For i As Integer = 0 To 分割文字列s.Length - 1
                If Not String.IsNullOrWhiteSpace(分割文字列s(i)) Then
                    If 文字列の中の数値のみを数値として取り出す(分割文字列s(i)).Count > 0 Then
                        ls数値.Add(分割文字列s(i))
                    Else
                        ls単語.Add(分割文字列s(i))
                    End If
                End If
            Next
            ' Example: "A B 10 20" gives " A 10 20" because the last word goes. "A 10 20" gives "
            ' A 10" because the only word is kept and the last number goes.
            If ls単語.Count > 1 Then
                For i As Integer = 0 To ls単語.Count - 2
                    str検索キーワード &= " " & ls単語(i)
                Next
                For i As Integer = 0 To ls数値.Count - 1
                    str検索キーワード &= " " & ls数値(i)
                Next

            ElseIf ls単語.Count = 1 Then
                str検索キーワード &= " " & ls単語(0)
                For i As Integer = 0 To ls数値.Count - 2
                    str検索キーワード &= " " & ls数値(i)
                Next
            Else
                For i As Integer = 0 To ls数値.Count - 1
                    str検索キーワード &= " " & ls数値(i)
                Next
            End If
            Return str検索キーワード
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

    ''' <summary>
    ''' Adds strKey to dicKeyWord under every space-separated token of strText. It updates the same
    ''' dictionary it returns, or returns Nothing on error.
    ''' </summary>
    Public Function HK_検索キーワード_set(strKey As String, strText As String, dicKeyWord As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Try
            If Not String.IsNullOrWhiteSpace(strText) Then
                Dim str分割() As String
                strText = StrConv(strText, VbStrConv.Wide)
                str分割 = strText.Split("　")
                For Each sText As String In str分割
                    If Not String.IsNullOrWhiteSpace(sText) Then
                        ' Tokens whose first character has code 0 are skipped.
                        If (sText.Length = 0 OrElse String.IsNullOrWhiteSpace(sText)) Or Asc(sText) = 0 Then
                        Else

                            If Not dicKeyWord.ContainsKey(sText) Then
                                dicKeyWord.Add(sText, strKey)
                            Else
                                ' Keys for one token are joined by "［，］", and a key already in
                                ' that list is not added again: "A" plus "B" gives "A［，］B".
                                If Array.IndexOf(Split(dicKeyWord.Item(sText), "［，］"), strKey) < 0 Then
                                    dicKeyWord.Item(sText) &= "［，］" & strKey
                                End If
                            End If

                        End If
                    End If
                Next
            End If

            Return dicKeyWord
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Parses tab-separated rows split on vbCr into 検索対象 items through
    ''' テキストファイル_To_KensakuTaisyoMeisai_Model_set. Rows with the wrong field count are skipped.
    ''' </summary>
    Public Function テキストファイル_To_KensakuTaisyoMeisai_Model(検索データ As String) As List(Of 検索対象)
        Try
            Dim intRowCnt As Integer = 0
            Dim 検索対象List As New List(Of 検索対象)
            For Each strRec1 As String In Split(検索データ, vbCr)
                intRowCnt += 1
                ' The extra tab adds one empty item, so only rows with exactly ten fields give
                ' eleven items and are kept.
                Dim strItems() As String = Split(strRec1 & vbTab, vbTab)
                If strItems.Length = 11 Then
                    ' skData.PrmGet reads 名称 and 規格 from the parameter string in field 8. The
                    ' tenth field is overwritten with "名称_規格=名称 規格;" plus the original string, and
                    ' field 8 becomes the half-width "名称:規格".
                    strItems(9) = "名称_規格=" & skData.PrmGet(strItems(8), "名称") & " " & skData.PrmGet(strItems(8), "規格") & ";" & strItems(8)
                    strItems(8) = skData.PrmGet(strItems(8), "名称") & ":" & skData.PrmGet(strItems(8), "規格")
                    strItems(8) = StrConv(strItems(8), VbStrConv.Narrow)
                    ' intRowCnt counts skipped rows too, so each item gets the line's position in
                    ' the input.
                    Dim 検索対象1 As 検索対象 = テキストファイル_To_KensakuTaisyoMeisai_Model_set(strItems, intRowCnt)
                    検索対象List.Add(検索対象1)
                End If
            Next
            Return 検索対象List
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function
End Class
