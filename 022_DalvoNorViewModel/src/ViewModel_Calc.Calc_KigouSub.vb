' Classifies one expression token held in Tx0 and writes its kind code into Tx1 and Tx2, possibly
' rewriting Tx0 into the value to evaluate. Tx3 and Tx4 are string stacks that the caller carries
' from token to token. Tx3 holds one character per open bracket, and Tx4 holds "G" and "3" markers
' that affect later tokens. Names go through several lookups in turn: Get_Data over the
' 10-character keys packed in K002, function definitions from Get_Kansuu, Calc_KigouSub_Data, and
' date-ranged tables in ViewModel_KikaiUnten. Any name left unresolved falls back to a result
' chosen by Mode, and failures are reported through Erc, Dsp and Msg.
Option Strict Off
Option Explicit On
Imports FenleTra
Imports FenleTra.WPF
Imports FenleTra.ViewModel
Imports DalvoNor.Model
Imports FenleTra.Common.GcUtil
Imports FenleTra.Common.W2Util

Partial Public Class ViewModel_Calc
    Inherits FenleTra.ViewModel.ViewModel_Base



    ''' <summary>
    ''' Tx0 through Tx4 are read and written in place. Erc is 0 on success, -1 when a lookup found
    ''' nothing, and a positive code (3, 5 or 6) when Calc_KigouSub_Err reported an input error.
    ''' </summary>
    Public Function Calc_KigouSub(ByVal Mode As Integer, ByVal In0 As Integer, ByVal In1 As Integer, ByVal La0 As Integer, ByVal La1 As Integer, ByVal L000 As Long, ByVal L001 As Long, ByVal K002 As String, ByVal I000 As Integer, ByVal Ne0 As DateTime, ByVal Ty0 As Integer, ByRef Tx0 As String, ByRef Tx1 As String, ByRef Tx2 As String, ByRef Tx3 As String, ByRef Tx4 As String, ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean
        ' Every Exit Try below jumps past the assignment at the end of the Try, so those early
        ' exits return the Boolean default while Erc carries the outcome.
        Try

            ' i receives the data kind from the lookups, q receives the flag bits, x receives the
            ' definition kind, and k walks K002.
            Dim i, k, q, x As Integer
            Dim p As Long
            Dim strSrc, strDst, strKansuuMode As String
            Dim strName, strKansuuKind, strDesc As String

            ' strSrc keeps the token exactly as passed in, because later branches overwrite Tx0
            ' with looked-up values and sometimes have to restore the source text.
            strSrc = Tx0

            ' The token's first character picks the handling: brackets, comma, quoted text, date
            ' literal, or anything else (numbers and names).
            Select Case Strings.Left(strSrc, 1)
                Case "("
                    ' An open bracket straight after a token of kind "H" (set in the x = 2 case
                    ' below) is kind "3" instead of a plain bracket of kind "1".
                    Select Case Tx1
                        Case "H"
                            Tx1 = "3"
                            Tx2 = "3"
                            ' Tx4 gets a "3" marker for this bracket unless it ends in "G" and
                            ' already has more characters than Tx3 has "3" entries. For example,
                            ' Tx4 = "G" with Tx3 = "" gives 1 <= 0, so nothing is appended; with
                            ' Tx3 = "33" it gives 1 <= 2, so "3" is appended.
                            Select Case Strings.Right(Tx4, 1)
                                Case "G"
                                    If Strings.Len(Tx4) <= Strings.Len(Tx3) - Strings.Len(Strings.Replace(Tx3, "3", "")) Then
                                        Tx4 = Tx4 & "3"
                                    End If
                                Case Else
                                    Tx4 = Tx4 & "3"
                            End Select
                        Case Else
                            Tx1 = "1"
                            Tx2 = "1"
                    End Select
                    ' Pushes this bracket's kind onto the Tx3 stack so the matching close bracket
                    ' can tell which kind it closes.
                    Tx3 = Tx3 & Tx1
                ' A close bracket takes its kind from the top of the Tx3 stack. For example, Tx3 =
                ' "13" with Tx4 = "3" gives kind "4", Tx4 = "" and Tx3 = "1".
                Case ")"
                    Select Case Strings.Right(Tx3, 1)
                        Case "1"
                            Tx1 = "2"
                            Tx2 = "2"
                        Case "3"
                            Tx1 = "4"
                            Tx2 = "4"
                            ' Pops the "3" marker that the matching open bracket pushed onto Tx4.
                            Tx4 = Strings.Left(Tx4, Strings.Len(Tx4) - 1)
                        ' An empty stack, or a top that is neither "1" nor "3", is reported as
                        ' error 6.
                        Case Else
                            Erc = 6
                            Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                    End Select
                    ' Pops the bracket from Tx3. The length guard keeps Left from getting a
                    ' negative length when the stack is empty.
                    If Strings.Len(Tx3) > 0 Then
                        Tx3 = Strings.Left(Tx3, Strings.Len(Tx3) - 1)
                    End If
                ' A comma becomes kind "5" and leaves both stacks unchanged.
                Case ","
                    Tx1 = "5"
                    Tx2 = "5"
                ' Quoted text becomes kind "A" with one surrounding quote removed from each end
                ' that has one, so "'abc'" gives "abc".
                Case "'"

                    If Strings.Left(Tx0, 1) = "'" Then
                        Tx0 = Strings.Mid(Tx0, 2)
                    End If
                    If Strings.Right(Tx0, 1) = "'" Then
                        Tx0 = Strings.Left(Tx0, Strings.Len(Tx0) - 1)
                    End If
                    Tx1 = "A"
                    Tx2 = "A"
                Case "#"
                    ' Full-width characters are narrowed and letters lowercased before the date
                    ' check.
                    Tx0 = StrConv(Tx0, vbLowerCase Or vbNarrow, 0)
                    ' In Mode 0 the surrounding "#" marks are removed and the rest must pass
                    ' IsDate, otherwise error 3 is raised. Other modes accept the token as kind
                    ' "C" without checking it.
                    If Mode = 0 Then
                        Tx0 = Strings.Mid(Tx0, 2)
                        If Strings.Right(Tx0, 1) = "#" Then
                            Tx0 = Strings.Left(Tx0, Strings.Len(Tx0) - 1)
                        End If
                        If IsDate(Tx0) = True Then
                            Tx1 = "C"
                            Tx2 = "C"
                        Else
                            Erc = 3
                            Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                        End If
                    Else
                        Tx1 = "C"
                        Tx2 = "C"
                    End If
                Case Else
                    strKansuuMode = ""
                    x = 0
                    ' strDst is the name without a leading minus sign, used for lookups. A lone
                    ' "-" is kept as it is because its length is 1.
                    If Strings.Left(strSrc, 1) = "-" And Strings.Len(strSrc) > 1 Then
                        strDst = Strings.Mid(strSrc, 2)
                    Else
                        strDst = strSrc
                    End If
                    ' The numeric check runs on the signed, narrowed source, so "-12" or
                    ' full-width digits are stored narrowed as kind "B" and the function stops
                    ' here.
                    If IsNumeric(StrConv(strSrc, vbLowerCase Or vbNarrow, 0)) = True Then
                        Tx0 = StrConv(strSrc, vbLowerCase Or vbNarrow, 0)
                        Tx1 = "B"
                        Tx2 = "B"
                        Erc = 0
                        Exit Try
                    End If
                    ' When intTokHenkanMode is -1, names with the listed prefixes or the listed
                    ' exact name skip the data lookup and go on with Erc = -1.
                    If intTokHenkanMode = -1 Then
                        '新定義の機器工事で変換しない関数を判別するコードを入れる(引数が二つ以上の場合)
                        If Strings.Left(strDst, 2) = "機_" Or Strings.Left(strDst, 3) = "｢機_" Or strDst = "船舶供用係数" Then
                            Erc = -1
                        Else
                            ' K002 is a sequence of 10-character numeric keys. With fewer than 10
                            ' characters there is no key to try, so the lookup counts as not
                            ' found.
                            If Strings.Len(K002) < 10 Then
                                Erc = -1
                            Else
                                ' Mode 6 first tries Get_Kansuu with a fixed category. On success
                                ' the token is kept as written with kind "0".
                                If Mode = 6 Then
                                    Get_Kansuu(0, -1, "汎用変数", 0, 4, strSrc, "", "", La0, q, "", "", i, "", Erc, Dsp, Msg)
                                    If Erc = 0 Then
                                        Tx0 = strSrc
                                        Tx1 = "0"
                                        Tx2 = "0"
                                        Exit Try
                                    End If
                                End If

                                ' Tries each key in turn, k = 1, 11, 21, and so on, and stops at
                                ' the first one for which Get_Data leaves Erc = 0. For example, a
                                ' 20-character K002 gives two keys.
                                For k = 1 To Strings.Len(K002) Step 10
                                    ''関数データを取得する
                                    Get_Data(L000, L001, CLng(Strings.Mid(K002, k, 10)), I000, strDst, Tx0, "", "", "", 0, i, "", "", Erc, Dsp, Msg)
                                    If Erc = 0 Then
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    Else
                        ' With intTokHenkanMode other than -1, the same key loop runs without the
                        ' name filters or the Mode 6 step.
                        If Strings.Len(K002) < 10 Then
                            Erc = -1
                        Else
                            For k = 1 To Strings.Len(K002) Step 10
                                '関数データを取得する
                                Get_Data(L000, L001, CLng(Strings.Mid(K002, k, 10)), I000, strDst, Tx0, "", "", "", 0, i, "", "", Erc, Dsp, Msg)
                                If Erc = 0 Then
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                    ' A data hit is typed by i. Numeric data takes back the minus sign that was
                    ' stripped into strDst. A minus sign on text data raises error 5 but still
                    ' sets kind "A".
                    If Erc = 0 Then
                        Select Case i
                            Case 0 '数値データ
                                If Strings.Left(strSrc, 1) = "-" Then
                                    Tx0 = "-" & Tx0
                                End If
                                Tx1 = "B"
                                Tx2 = "B"
                            Case 1 '文字データ
                                If Strings.Left(strSrc, 1) = "-" Then
                                    Erc = 5
                                    Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                                End If
                                Tx1 = "A"
                                Tx2 = "A"
                        End Select
                        ' While Tx4 ends in "G", a resolved name keeps its source text in Tx0
                        ' instead of the looked-up value.
                        If Strings.Right(Tx4, 1) = "G" Then
                            Tx0 = strSrc
                        End If
                        Exit Try
                    End If

                    ' The same exact name excluded above is kept away from the function lookup
                    ' too, leaving Erc = -1 so processing goes on to NOT_DEFINE.
                    If intTokHenkanMode = -1 And strDst = "船舶供用係数" Then
                        Erc = -1
                    Else

                        ' Looks the name up as a function definition. x, q, strName,
                        ' strKansuuKind, strDesc and i are passed to receive the definition's
                        ' details.
                        Get_Kansuu(0, -1, strKansuuMode, 0, x, strDst, "", strName, La0, q, strKansuuKind, strDesc, i, "", Erc, Dsp, Msg)
                        If Erc = 0 Then
                            ' The definition is used only if its flag bits in q overlap the mask
                            ' La1. For example, q = 6 and La1 = 2 give 2, so it is used; La1 = 1
                            ' gives 0, so it is skipped.
                            If (q And La1) <> 0 Then
                                ' With intTokHenkanMode at -1, definitions whose mode is the one
                                ' named here skip the x cases and go straight to the Ty0 lookup.
                                If intTokHenkanMode = -1 And strKansuuMode = "損料単価" Then
                                    GoTo NOT_DEFINE
                                End If
                                Select Case x
                                    Case 0 '--------------------------------------------------------------------------------
                                        ' Erc is preset to -1 so that an empty K002, which runs
                                        ' the loop zero times, counts as not found.
                                        Erc = -1
                                        For k = 1 To Strings.Len(K002) Step 10
                                            ''関数データを取得する
                                            Get_Data(L000, L001, CLng(Strings.Mid(K002, k, 10)), I000, strDst, Tx0, "", "", "", 0, i, "", "", Erc, Dsp, Msg)
                                            If Erc = 0 Then
                                                Exit For
                                            End If
                                        Next
                                        If Erc = 0 Then
                                            Select Case i
                                                Case 0
                                                    If Strings.Left(strSrc, 1) = "-" Then
                                                        Tx0 = "-" & Tx0
                                                    End If
                                                    Tx1 = "B"
                                                    Tx2 = "B"
                                                Case 1
                                                    If Strings.Left(strSrc, 1) = "-" Then
                                                        Erc = 5
                                                        Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                                                    End If
                                                    Tx1 = "A"
                                                    Tx2 = "A"
                                            End Select
                                            If Strings.Right(Tx4, 1) = "G" Then
                                                Tx0 = strSrc
                                            End If
                                            Exit Try
                                        End If
                                        ' When no data key matched, the definition's strName
                                        ' becomes the value, typed by i in the same way. Erc is
                                        ' then forced to 0 because the definition itself counts as
                                        ' a hit.
                                        Tx0 = strName
                                        Select Case i
                                            Case 0
                                                If Strings.Left(strSrc, 1) = "-" Then
                                                    Tx0 = "-" & Tx0
                                                End If
                                                Tx1 = "B"
                                                Tx2 = "B"
                                            Case 1
                                                If Strings.Left(strSrc, 1) = "-" Then
                                                    Erc = 5
                                                    Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                                                End If
                                                Tx1 = "A"
                                                Tx2 = "A"
                                        End Select
                                        If Strings.Right(Tx4, 1) = "G" Then
                                            Tx0 = strSrc
                                        End If
                                        Erc = 0
                                        Exit Try
                                    Case 1 '--------------------------------------------------------------------------------
                                        ' The two listed names become a CRLF and a tab character
                                        ' as text. Any other name takes strName, typed by i.
                                        Select Case strSrc
                                            Case "改行"
                                                Tx0 = vbCrLf
                                                Tx1 = "A"
                                                Tx2 = "A"
                                            Case "Tab"
                                                Tx0 = vbTab
                                                Tx1 = "A"
                                                Tx2 = "A"
                                            Case Else
                                                Tx0 = strName
                                                Select Case i
                                                    Case 0
                                                        If Strings.Left(strSrc, 1) = "-" Then
                                                            Tx0 = "-" & Tx0
                                                        End If
                                                        Tx1 = "B"
                                                        Tx2 = "B"
                                                    Case 1
                                                        If Strings.Left(strSrc, 1) = "-" Then
                                                            Erc = 5
                                                            Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                                                        End If
                                                        Tx1 = "A"
                                                        Tx2 = "A"
                                                End Select
                                        End Select
                                        Exit Try
                                    Case 2 '--------------------------------------------------------------------------------
                                        ' Kind "H" marks a token whose next open bracket becomes
                                        ' kind "3". Names starting with the listed prefix also
                                        ' append "G" to Tx4, which later makes resolved names keep
                                        ' their source text.
                                        Tx0 = StrConv(strSrc, vbLowerCase Or vbNarrow, 0)
                                        Tx1 = "H"
                                        Tx2 = "H"
                                        If Strings.Left(strDst, 2) = "合算" Then
                                            Tx4 = Tx4 & "G"
                                        End If
                                        Exit Try
                                    Case 3 '--------------------------------------------------------------------------------
                                        ' The kind code is the character whose code is the number
                                        ' in strName. For example, strName "43" gives "+".
                                        Tx1 = Chr(CInt(Val(strName)))
                                        Tx2 = Chr(CInt(Val(strName)))
                                        Exit Try
                                    Case 4 '--------------------------------------------------------------------------------
                                        ' Calc_KigouSub_Data resolves this kind. If it returns
                                        ' False, control falls out of the Select and continues at
                                        ' NOT_DEFINE.
                                        If Calc_KigouSub_Data(Mode, In1, La0, q, strKansuuKind, strDesc, K002, In0, L000, L001, I000, strSrc, Tx0, Tx1, Tx2, i, Erc, Dsp, Msg) = True Then
                                            Exit Try
                                        End If
                                End Select
                            End If
                        End If
                    End If
' Reached when nothing above resolved the token, either by falling through or by the GoTo. A
' second lookup is made by passing Ty0 to Get_Kansuu.
NOT_DEFINE:
                    If Ty0 > -1 Then
                        strKansuuMode = ""
                        ' strKansuuMode is cleared so the first lookup's value does not carry into
                        ' this call. Only kinds 0 and 4 are handled; other kinds fall through.
                        Get_Kansuu(0, Ty0, strKansuuMode, 0, x, strDst, "", strName, La0, q, strKansuuKind, strDesc, i, "", Erc, Dsp, Msg)
                        If Erc = 0 Then
                            If (q And La1) <> 0 Then
                                Select Case x
                                    Case 0 '--------------------------------------------------------------------------------
                                        Erc = -1
                                        For k = 1 To Strings.Len(K002) Step 10
                                            Get_Data(L000, L001, CLng(Strings.Mid(K002, k, 10)), I000, strDst, Tx0, "", "", "", 0, i, "", "", Erc, Dsp, Msg)
                                            If Erc = 0 Then
                                                Exit For
                                            End If
                                        Next
                                        If Erc = 0 Then
                                            Select Case i
                                                Case 0
                                                    If Strings.Left(strSrc, 1) = "-" Then
                                                        Tx0 = "-" & Tx0
                                                    End If
                                                    Tx1 = "B"
                                                    Tx2 = "B"
                                                Case 1
                                                    If Strings.Left(strSrc, 1) = "-" Then
                                                        Erc = 5
                                                        Calc_KigouSub_Err(strSrc, Erc, Dsp, Msg)
                                                    End If
                                                    Tx1 = "A"
                                                    Tx2 = "A"
                                            End Select
                                            If Strings.Right(Tx4, 1) = "G" Then
                                                Tx0 = strSrc
                                            End If
                                            Exit Try
                                        End If
                                    Case 4 '--------------------------------------------------------------------------------
                                        If Calc_KigouSub_Data(Mode, In1, La0, q, strKansuuKind, strDesc, K002, In0, L000, L001, I000, strSrc, Tx0, Tx1, Tx2, i, Erc, Dsp, Msg) = True Then
                                            Exit Try
                                        End If
                                End Select
                            End If
                        End If
                    End If


                    ' For La0 101 to 103 with Ty0 set, the name is looked for in date-ranged
                    ' tables, first the "0" set (J = 0) and then the "Z" set (J = 1).
                    Select Case La0
                        Case 101, 102, 103
                            If Ty0 > -1 Then
                                Dim intCnt1 As Integer
                                intCnt1 = Strings.Len(strDst)
                                ' A name wrapped in the full-width corner brackets is unwrapped
                                ' before the lookup.
                                If (Strings.InStr(strDst, "｢") = 1 And Strings.InStr(strDst, "｣") = intCnt1) Then
                                    strDst = Strings.Mid(strDst, 2, intCnt1 - 2)
                                End If
                                Dim wkKey As String

                                Dim dicA000_T128_A000_D000_D001_In As Dictionary(Of String, String)
                                Dim wkDate1 As String
                                Dim wkDate2 As String
                                Dim dtStart, dtEnd As DateTime


                                For J As Integer = 0 To 1
                                    ' A new ViewModel_KikaiUnten is built on each pass, so the
                                    ' dictionaries checked below belong to that instance.
                                    Dim ctypeDataSet = New ViewModel_KikaiUnten(_intDataSet_Sekkeisyo_No)


                                    Dim intMode As Integer
                                    intMode = J
                                    Dim key As String = ""
                                    ' Builds the key from "S", one character of "0Z" chosen by J,
                                    ' one character of "KNU" chosen by Ty0, and 20 zeros. For
                                    ' example, J = 0 and Ty0 = 1 give "S0N" followed by 20 zeros.
                                    key = "S" & Mid("0Z", J + 1, 1) & Mid("KNU", Ty0 + 1, 1) _
                                                & "00000000000000000000"
                                    Select Case intMode
                                        Case 0
                                            ' The J = 0 pass loads the table for this key on
                                            ' demand if the instance does not hold it yet.
                                            If ctypeDataSet._dicA000_T128_A000_D000_D001.ContainsKey(key) = False Then
                                                ctypeDataSet.Get_KikaiUnten_KeisanShiki_Hyoujyun(key)
                                            End If
                                            If ctypeDataSet._dicA000_T128_A000_D000_D001.ContainsKey(key) = True Then
                                                dicA000_T128_A000_D000_D001_In =
                                                ctypeDataSet._dicA000_T128_A000_D000_D001(key)

                                                For Each binkey As String In dicA000_T128_A000_D000_D001_In.Keys
                                                    Dim array As String()
                                                    ' Each key of the loaded table is a start date and
                                                    ' an end date joined by a carriage return. Keys
                                                    ' whose dates do not parse are skipped.
                                                    array = binkey.Split(ChrW(13))
                                                    wkDate1 = array(0)
                                                    wkDate2 = array(1)
                                                    If DateTime.TryParse(wkDate1, dtStart) = True AndAlso DateTime.TryParse(wkDate2, dtEnd) = True Then
                                                        ' The range contains Ne0 when start <= Ne0 <= end,
                                                        ' with both ends inclusive.
                                                        If dtStart <= Ne0 And dtEnd >= Ne0 Then
                                                            ' The lookup key joins the normalised start date,
                                                            ' end date, table key and narrowed lowercase name
                                                            ' with carriage returns.
                                                            wkKey = dtStart.ToString("yyyy/MM/dd")
                                                            wkKey = wkKey & ChrW(13) & dtEnd.ToString("yyyy/MM/dd")
                                                            wkKey = wkKey & ChrW(13) & key
                                                            wkKey = wkKey & ChrW(13) & StrConv(strDst, vbLowerCase Or vbNarrow, 0)
                                                            ' A hit marks the token as kind "D" with "B" in Tx2
                                                            ' and leaves Tx0 unchanged.
                                                            If ctypeDataSet._dicL003_L004_T128_D000_D001_A000_A010.ContainsKey(wkKey) Then
                                                                Tx1 = "D"
                                                                Tx2 = "B"
                                                                Erc = 0
                                                                Exit Try
                                                            Else
                                                                ' On a miss, the J = 0 pass tries a second
                                                                ' dictionary with a fixed key, a 10-digit
                                                                ' "0000000001" part and the name. It takes the first
                                                                ' inner key as an integer value in Tx0.
                                                                key = "S" & Mid("0Z", J + 1, 1) & "K00000000000000000001"
                                                                wkKey = dtStart.ToString("yyyy/MM/dd")
                                                                wkKey = wkKey & ChrW(13) & dtEnd.ToString("yyyy/MM/dd")
                                                                wkKey = wkKey & ChrW(13) & key
                                                                wkKey = wkKey & ChrW(13) & CInt(1).ToString(New String("0", 10)) _
                                                                   & ChrW(13) & StrConv(strDst, vbLowerCase Or vbNarrow, 0)
                                                                If ctypeDataSet._dicL004_T128_D000_D001_A000_L003_A011.ContainsKey(wkKey) Then
                                                                    Dim id As String = CType(ctypeDataSet._dicL004_T128_D000_D001_A000_L003_A011(wkKey), SortedDictionary(Of String, Integer)).Keys(0)
                                                                    If Integer.TryParse(id, p) = True Then
                                                                        Tx0 = p.ToString
                                                                        Tx1 = "D"
                                                                        Tx2 = "B"
                                                                        Erc = 0
                                                                        Exit Try
                                                                    End If
                                                                End If
                                                            End If
                                                            ' Only the first range that contains Ne0 is checked.
                                                            ' The loop ends whether or not that range gave a
                                                            ' hit.
                                                            Exit For
                                                        End If
                                                    End If
                                                Next

                                            End If

                                        ' The J = 1 pass repeats the range search on its own
                                        ' tables. It loads them through the other loader and has
                                        ' no fallback dictionary.
                                        Case 1
                                            If ctypeDataSet._dicA000_T228_A000_D000_D001.ContainsKey(key) = False Then
                                                ctypeDataSet.Get_KikaiUnten_KeisanShiki_User(key)
                                            End If
                                            If ctypeDataSet._dicA000_T228_A000_D000_D001.ContainsKey(key) = True Then
                                                Dim dicA000_T228_A000_D000_D001_In As Dictionary(Of String, String) =
                                                ctypeDataSet._dicA000_T228_A000_D000_D001(key)

                                                For Each binkey As String In dicA000_T228_A000_D000_D001_In.Keys
                                                    Dim array As String()
                                                    array = binkey.Split(ChrW(13))
                                                    wkDate1 = array(0)
                                                    wkDate2 = array(1)
                                                    If DateTime.TryParse(wkDate1, dtStart) = True AndAlso DateTime.TryParse(wkDate2, dtEnd) = True Then
                                                        If dtStart <= Ne0 And dtEnd >= Ne0 Then
                                                            wkKey = dtStart.ToString("yyyy/MM/dd")
                                                            wkKey = wkKey & ChrW(13) & dtEnd.ToString("yyyy/MM/dd")
                                                            wkKey = wkKey & ChrW(13) & key
                                                            wkKey = wkKey & ChrW(13) & StrConv(strDst, vbLowerCase Or vbNarrow, 0)
                                                            If ctypeDataSet._dicL003_L004_T228_D000_D001_A000_A010.ContainsKey(wkKey) Then
                                                                Tx1 = "D"
                                                                Tx2 = "B"
                                                                Erc = 0
                                                                Exit Try
                                                            End If
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                            End If
                                    End Select
                                Next

                            End If
                        ' La0 values 104 to 107 match explicitly but do nothing.
                        Case 104
                        Case 105
                        Case 106
                        Case 107
                    End Select

                    ' A token reading "else" in any letter case or width becomes the number -1.
                    If StrConv(strSrc, vbLowerCase Or vbNarrow, 0) = "else" Then
                        Tx0 = "-1"
                        Tx1 = "B"
                        Tx2 = "B"
                        Erc = 0
                    Else
                        ' Unresolved names fall back by Mode: Mode 0 gives empty text, Mode 6
                        ' gives the source text as kind "X", and Mode 7 gives the source text as
                        ' kind "A". For any other Mode, Tx0, Tx1, Tx2 and Erc keep what the
                        ' lookups above left.
                        Select Case Mode
                            Case 0
                                Tx0 = ""
                                Tx1 = "A"
                                Tx2 = "A"
                                If Strings.Right(Tx4, 1) = "G" Then
                                    Tx0 = strSrc
                                End If
                                Erc = 0
                            Case 6
                                Tx0 = strSrc
                                Tx1 = "X"
                                Tx2 = "X"
                                If Strings.Right(Tx4, 1) = "G" Then
                                    Tx0 = strSrc
                                End If
                                Erc = 0
                            Case 7
                                Tx0 = strSrc
                                Tx1 = "A"
                                Tx2 = "A"
                                If Strings.Right(Tx4, 1) = "G" Then
                                    Tx0 = strSrc
                                End If
                                Erc = 0
                        End Select
                    End If
            End Select
            ' Reached only when no Exit Try was taken and no exception was thrown.
            Calc_KigouSub = True
        Catch ex As Exception
            ' The exception message is written to the event log, the file log and the message
            ' display.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' An error code already set before the exception is kept. Only a zero code is turned
            ' into -1.
            If Erc = 0 Then Erc = -1
            Calc_KigouSub = False
            Exit Function
        End Try
    End Function

End Class
