' Evaluates a marked-up expression held in three parallel strings of equal layout: Tx0 carries the
' text, Tx1 a marker code for each character, and Tx2 an attribute code for each character, and
' every edit splices all three at the same positions. Calc_Moji first resolves each bracketed span
' by calling itself on the inner slices. It then reduces operators in the order of their Tx1
' marker letters, replacing the left item, the operator and the right item with the result each
' time. Items typed "D" are resolved through Calc_Data, and items typed "H" turn the keywords
' date, now and time into the current clock. Failures come back through the ByRef Erc and Msg,
' with a message box when Dsp is nonzero.
Imports System.ComponentModel
Imports DalvoNor.Model
Imports DalvoNor.Properties
Imports FenleTra
Imports FenleTra.ViewModel
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class ViewModel_Calc
    Inherits ViewModel_Base
    ''' <summary>
    ''' Rewrites Tx0, Tx1 and Tx2 in place so that they hold the evaluated value, and returns True
    ''' on success. In0 through Ty0 are only forwarded to Calc_Data and to the recursive calls. Erc
    ''' ends as 0 on success, 1 when an operator has no room for a left item, and -1 when a nested
    ''' step or an exception failed.
    ''' </summary>
    Public Function Calc_Moji(ByVal In0%, ByVal In1%, ByVal La0%, ByVal La1%, ByVal L000&, ByVal L001&, ByVal K002$, ByVal I000%, ByVal Ne0 As Date, ByVal Ty0%, ByRef Tx0$, ByRef Tx1$, ByRef Tx2$, ByRef Erc&, ByRef Dsp%, ByRef Msg$) As Boolean

        Try
            Dim Lr1$
            Dim Lr2$
            Dim Lr0$
            Dim I0%
            Dim Pst%
            Dim Nxt%
            Dim P1%
            Dim Pt9%
            Dim Rx0$
            Dim Rx1$
            Dim Rx2$
            Dim Res$
            Dim Fo1, Fo2

            ' "1" in Tx1 opens a bracket and "2" closes it. The first opening mark is taken with
            ' its matching close, and the recursion handles any brackets inside it. The loop
            ' repeats until no opening mark is left.
            While InStr(Tx1, "1")         '括弧開始マーク検出
                P1 = InStr(Tx1, "1")        '括弧開始マーク検出位置
                Pst = InStr(P1 + 1, Tx1, "1") '括弧開始マーク検出
                Nxt = InStr(P1 + 1, Tx1, "2") '括弧終了マーク検出
                ' Each opening mark found before the current close pushes the close one mark
                ' further. With opens at 1 and 3 and closes at 5 and 7, Pst=3 < Nxt=5 moves Pst to
                ' 0 and Nxt to 7, so the span runs from 2 to 6.
                While Pst > 0 And Pst < Nxt  '括弧内に2個以上括弧がある場合
                    Pst = InStr(Pst + 1, Tx1, "1")
                    Nxt = InStr(Nxt + 1, Tx1, "2")
                End While
                ' The slices exclude both bracket marks and cut all three strings at the same
                ' positions, so they stay aligned.
                Rx0 = Mid(Tx0, P1 + 1, Nxt - P1 - 1)
                Rx1 = Mid(Tx1, P1 + 1, Nxt - P1 - 1)
                Rx2 = Mid(Tx2, P1 + 1, Nxt - P1 - 1)
                ' The Boolean result is ignored and Erc is checked instead. The inner call
                ' rewrites Rx0, Rx1 and Rx2 through ByRef.
                Call Calc_Moji(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Rx0, Rx1, Rx2, Erc, Dsp, Msg)  '文字列計算
                If Erc <> 0 Then
                    Erc = -1
                    GoTo Err_Calc_Moji
                End If
                ' The splice drops both bracket positions, so the strings shrink and the next
                ' InStr finds the next remaining bracket.
                Tx0 = Microsoft.VisualBasic.Left(Tx0, P1 - 1) & Rx0 & Mid(Tx0, Nxt + 1)
                Tx1 = Microsoft.VisualBasic.Left(Tx1, P1 - 1) & Rx1 & Mid(Tx1, Nxt + 1)
                Tx2 = Microsoft.VisualBasic.Left(Tx2, P1 - 1) & Rx2 & Mid(Tx2, Nxt + 1)
            End While

            ' Tx1 marks operators with the letters "a" to "m". Every operator of a lower letter is
            ' reduced across the whole string before any higher letter, and the same letter
            ' reduces left to right because InStr returns the first match.
            For I0% = 97 To 109
                While InStr(Tx1, Chr(I0%))
                    Pt9 = 0
                    P1 = InStr(Tx1, Chr(I0%))    '算術演算子を探す
                    ' The operator sits at position 1, leaving no room for a left item, so the
                    ' call fails with Erc 1.
                    If P1 < 2 Then       'なし
                        Erc = 1
                        GoTo Err_Calc_Moji
                    ElseIf P1 = 2 Then   '左辺定数の場合
                        Lr0 = ""
                        Lr1 = ""
                        Lr2 = ""
                    ElseIf P1 > 2 Then   '左辺に定数が有る場合
                        ' The left item's closing "0" is at P1-1, so the scan for its opening "0"
                        ' starts at P1-2. It stops at 0 if no marker is found.
                        Pt9 = P1 - 2
                        If Pt9 > 0 Then
                            While Mid(Tx1, Pt9, 1) <> "0"   '項目開始マークを探す
                                Pt9 = Pt9 - 1
                                If Pt9 = 0 Then Exit While
                            End While
                        End If
                        ' An opening marker directly before the closing one means the left item is
                        ' empty.
                        If Pt9 = P1 - 2 And Pt9 > 0 Then  '左辺定数の場合
                            Lr0 = ""
                            Lr1 = ""
                            Lr2 = ""
                        Else '左辺項目の場合
                            ' With the opening mark at 3 and the operator at 8, Lr0 takes
                            ' characters 4 to 6. Lr1 and Lr2 take only the item's first code
                            ' character as its type and attribute.
                            Lr0 = Mid(Tx0, Pt9 + 1, P1 - Pt9 - 2)
                            Lr1 = Mid(Tx1, Pt9 + 1, 1)
                            Lr2 = Mid(Tx2, Pt9 + 1, 1)
                        End If
                        ' Only "D" and "H" items are resolved. An item of any other type keeps its
                        ' literal text.
                        Select Case Lr1
                            Case "D"
                                Call Calc_Data(In0, In1, La0, La1, L000, L001, K002, I000, Lr0, Lr1, Lr2, Ne0, Ty0, Erc, Dsp, Msg)  '教括弧内演算
                                If Erc <> 0 Then
                                    Erc = -1
                                    GoTo Err_Calc_Moji
                                End If
                            Case "H"
                                Select Case Lr0
                                    Case "date"
                                        Lr0 = Now.ToString("yyyy/MM/dd")
                                    Case "now"
                                        Lr0 = Now.ToString("yyyy/MM/dd HH:mm:ss")
                                    Case "time"
                                        Lr0 = Now.ToString("HH:mm:ss")
                                End Select
                        End Select
                    End If

                    ' The right item lies between the next two "0" marks at or after P1. The
                    ' operator text therefore occupies positions P1 to Pst-1 of Tx0.
                    Pst = InStr(P1, Tx1, "0")     '右辺項目開始マーク検出
                    Nxt = InStr(Pst + 1, Tx1, "0") '右辺項目終了マーク検出
                    If Nxt = Pst + 1 Then     '右辺定数の場合
                        Rx0 = ""
                        Rx1 = ""
                        Rx2 = ""
                    Else '右辺項目の場合
                        ' Without a closing mark, the right item runs to the end of the string.
                        If Nxt = 0 Then Nxt = Len(Tx1) + 1
                        Rx0 = Mid(Tx0, Pst + 1, Nxt - Pst - 1)
                        Rx1 = Mid(Tx1, Pst + 1, 1)
                        Rx2 = Mid(Tx2, Pst + 1, 1)
                    End If
                    Select Case Rx1
                        Case "D"
                            Call Calc_Data(In0, In1, La0, La1, L000, L001, K002, I000, Rx0, Rx1, Rx2, Ne0, Ty0, Erc, Dsp, Msg)  '教括弧内演算
                            If Erc <> 0 Then
                                Erc = -1
                                GoTo Err_Calc_Moji
                            End If
                        Case "H"
                            Select Case Rx0
                                Case "date"
                                    Rx0 = Now.ToString("yyyy/MM/dd")
                                Case "now"
                                    Rx0 = Now.ToString("yyyy/MM/dd HH:mm:ss")
                                Case "time"
                                    Rx0 = Now.ToString("HH:mm:ss")
                            End Select
                    End Select

                    ' A right item with no type or attribute inherits the left one's, or "A" when
                    ' both are empty.
                    If Len(Rx1) = 0 Then
                        If Len(Lr1) = 0 Then
                            Rx1 = "A"
                        Else
                            Rx1 = Lr1
                        End If
                    End If
                    If Len(Rx2) = 0 Then
                        If Len(Lr2) = 0 Then
                            Rx2 = "A"
                        Else
                            Rx2 = Lr2
                        End If
                    End If

                    Select Case Mid(Tx0, P1, Pst - P1) '          SUB.演算演算子で分岐
                        Case "+"
                            ' Empty operands count as zero, and Decimal arithmetic avoids binary
                            ' rounding in the formatted result.
                            If Lr0 = "" Then Lr0 = "0"
                            If Rx0 = "" Then Rx0 = "0"
                            Res = VB6.Format(CDec(Lr0) + CDec(Rx0))

                        Case "-"
                            If Lr0 = "" Then Lr0 = "0"
                            If Rx0 = "" Then Rx0 = "0"
                            Res = VB6.Format(CDec(Lr0) - CDec(Rx0))

                        Case "*"
                            If Lr0 = "" Then Lr0 = "0"
                            If Rx0 = "" Then Rx0 = "0"
                            Res = VB6.Format(CDec(Lr0) * CDec(Rx0))

                        Case "/"
                            ' Val returns 0 for empty or non-numeric text, so any such divisor
                            ' yields "0" rather than raising a division error.
                            If Val(Rx0) = 0 Then
                                Res = "0"
                            Else
                                If Lr0 = "" Then Lr0 = "0"
                                If Rx0 = "" Then Rx0 = "0"
                                Res = VB6.Format(CDec(Lr0) / CDec(Rx0))
                            End If

                        Case "=", "<>", "<", ">", "<=", ">=", "and", "eqv", "imp", "or", "xor"
                            ' Rx2 picks the comparison mode. "A" compares as text, so "10" < "9"
                            ' is true, while "B" compares the Val numbers, so the same pair is
                            ' false.
                            Select Case Rx2
                                Case "A", ""
                                    Fo1 = Lr0
                                    Fo2 = Rx0
                                Case "B"
                                    Fo1 = Val(Lr0)
                                    Fo2 = Val(Rx0)
                                Case "C"
                                    ' Mode "C" drops the first and last character of each operand
                                    ' before CDate, so each operand needs a delimiter at both
                                    ' ends.
                                    Fo1 = CDate(Mid(Lr0, 2, Len(Lr0) - 2))
                                    Fo2 = CDate(Mid(Rx0, 2, Len(Rx0) - 2))
                                Case "N"
                                    ' Mode "N" compares as text, except that this one literal
                                    ' counts as "0".
                                    If Lr0 = "見積単価" Then
                                        Fo1 = "0"
                                    Else
                                        Fo1 = Lr0
                                    End If
                                    If Rx0 = "見積単価" Then
                                        Fo2 = "0"
                                    Else
                                        Fo2 = Rx0
                                    End If
                            End Select

                            ' CInt of a Boolean gives -1 for True and 0 for False. A true
                            ' comparison therefore leaves "-1" and a false one leaves "0".
                            Select Case Mid(Tx0, P1, Pst - P1)    'SUB.演算演算子で分岐
                                Case "<>"                      '等しくない
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 <> Fo2))

                                Case "<="                      '小なり等しい
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 <= Fo2))

                                Case ">="                      '大なり等しい
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 >= Fo2))

                                Case "="                       '等しい
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 = Fo2))

                                Case "<"                       '小なり
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 < Fo2))

                                Case ">"                       '大なり
                                    '==== ３.文字計算 ============================================
                                    Res = Format(CInt(Fo1 > Fo2))

                                ' These late-bound operators work on Fo1 and Fo2 as prepared
                                ' above. With mode "B" the Val doubles become integers combined
                                ' bit by bit, so 6 and 3 gives 2.
                                Case "and"                     'そして
                                    '==== ３.文字計算 ============================================
                                    Res = Format(Fo1 And Fo2)

                                ' Eqv is built as the negation of Xor, and imp as (Not a) Or b.
                                Case "eqv"                     'いんとく
                                    '==== ３.文字計算 ============================================
                                    Res = Format(Not (Fo1 Xor Fo2))

                                Case "imp"                     'もし
                                    '==== ３.文字計算 ============================================
                                    Res = Format((Not Fo1) Or Fo2)

                                Case "or"                      'または
                                    '==== ３.文字計算 ============================================
                                    Res = Format(Fo1 Or Fo2)

                                Case "xor"                     'どちらか
                                    '==== ３.文字計算 ============================================
                                    Res = Format(Fo1 Xor Fo2)
                            End Select
                            ' The result is tagged "B", so a later comparison or logical step on
                            ' it uses numeric mode.
                            Rx2 = "B"

                        Case "^"

                            ' A zero or non-numeric base gives "0", which includes 0 ^ 0.
                            If Val(Lr0) = 0 Then
                                Res = "0"
                            ElseIf Val(Lr0) < 0 Then
                                ' This reads as (Val(Rx0) < 0) = True, combined bitwise with the
                                ' position of ".". A negative base with a negative fractional
                                ' exponent therefore gives "0".
                                If Val(Rx0) < 0 = True And InStr(Rx0, ".") Then
                                    Res = "0"
                                Else
                                    '==== ３.文字計算 ============================================
                                    If Lr0 = "" Then Lr0 = "0"
                                    If Rx0 = "" Then Rx0 = "0"
                                    Res = VB6.Format(CDec(Lr0) ^ CDec(Rx0))
                                End If
                            Else
                                '==== ３.文字計算 ============================================
                                If Lr0 = "" Then Lr0 = "0"
                                If Rx0 = "" Then Rx0 = "0"
                                Res = VB6.Format(CDec(Lr0) ^ CDec(Rx0))
                            End If

                            ' The power is computed again as a Double. An infinite result is
                            ' replaced by "0" and reported in a warning box instead of being
                            ' formatted.
                            If Res <> "0" AndAlso Double.IsInfinity(CDec(Lr0) ^ CDec(Rx0)) Then
                                Res = "0"
                                Beep()
                                MsgBox(Lr0 & " ^ " & Rx0 & " 計算は、桁をオーバーしてしまいます。", MsgBoxStyle.MsgBoxHelp Or MsgBoxStyle.Information, "確認")
                            End If

                        Case "\"                       '整数除算

                            ' Any divisor below 1, including 0.5 and negatives, gives "0".
                            ' Otherwise both Val doubles become integers before division, so 7 \ 2
                            ' gives 3.
                            If Val(Rx0) < 1 Then
                                Res = "0"
                            Else
                                '==== ３.文字計算 ============================================
                                Res = Format(Val(Lr0) \ Val(Rx0))
                            End If

                        Case "mod"                        '剰余算
                            ' Mod uses the same guard but keeps Double operands, so 7.5 mod 2
                            ' gives 1.5.
                            If Val(Rx0) < 1 Then
                                Res = "0"
                            Else
                                '==== ３.文字計算 ============================================
                                Res = Format(Val(Lr0) Mod Val(Rx0))
                            End If

                        Case "&"                       '連結

                            ' Concatenation keeps both texts as they are, with no numeric
                            ' conversion.
                            Res = Lr0 & Rx0

                        Case "not"                    '補数 Bit反転
                            ' For attribute "B" the text first goes through CBool and Int to
                            ' become -1 or 0. Not then complements bit by bit, so "5" becomes -6
                            ' and "-1" becomes 0.
                            If Rx2 = "B" Then
                                Rx0 = Format(Int(CBool(Rx0)), "")
                            End If

                            Res = Format(Not Val(Rx0))
                    End Select
                    ' Lr2 is reused as a run of the result attribute, one character for each
                    ' result character, to fill Tx1 and Tx2.
                    Lr2 = String.Concat(Enumerable.Repeat(Rx2, Res.Length))
                    ' The splice keeps everything through the left item's opening mark at Pt9 and
                    ' everything from the right item's closing mark at Nxt. The result becomes one
                    ' item between marks, which the next operator can use as its left operand.
                    Tx0 = Microsoft.VisualBasic.Left(Tx0, Pt9) & Res & Mid(Tx0, Nxt)
                    Tx1 = Microsoft.VisualBasic.Left(Tx1, Pt9) & Lr2 & Mid(Tx1, Nxt)
                    Tx2 = Microsoft.VisualBasic.Left(Tx2, Pt9) & Lr2 & Mid(Tx2, Nxt)
                End While
            Next

            ' P1 becomes nonzero once any bracket or operator is handled, so this step runs only
            ' when the call received a single bare item.
            If P1 = 0 Then
                If Len(Tx0) <> 0 Then                          '最後にデータが残っている場合
                    Select Case Microsoft.VisualBasic.Left(Tx1, 1)
                        Case "D"
                            Call Calc_Data(In0, In1, La0, La1, L000, L001, K002, I000, Tx0, Tx1, Tx2, Ne0, Ty0, Erc, Dsp, Msg)  '教括弧内演算
                            If Erc <> 0 Then
                                Erc = -1
                                GoTo Err_Calc_Moji
                            End If
                            ' Passing the String Tx2 where a Char is expected takes its first
                            ' character. Both code strings are refilled with the attribute, so the
                            ' value is not typed "D" again.
                            Tx1 = New String(Tx2, Len(Tx0))
                            Tx2 = New String(Tx2, Len(Tx0))

                        Case "H"
                            ' Keywords other than date, now and time keep their text, but the
                            ' codes are still refilled from the attribute.
                            Select Case Tx0
                                Case "date"
                                    Tx0 = Now.ToString("yyyy/MM/dd")
                                Case "now"
                                    Tx0 = Now.ToString("yyyy/MM/dd HH:mm:ss")
                                Case "time"
                                    Tx0 = Now.ToString("HH:mm:ss")
                            End Select
                            Tx1 = New String(Tx2, Len(Tx0))
                            Tx2 = New String(Tx2, Len(Tx0))

                    End Select
                End If
            End If

            ' Success returns here, before the error label.
            Return True

' Execution reaches this label only through GoTo. Each GoTo above sets Erc to 1 or -1 first.
Err_Calc_Moji:
            If Erc = 0 Then
                Erc = Err.Number
                Msg = Msg & Err.Description
            Else
                Select Case Erc
                    ' With -1, the nested call has already appended its own text to Msg. With 1,
                    ' the invalid-operator text quoting Tx0 is appended.
                    Case -1
                    Case 1
                        Msg = Msg & "演算子 " & Tx0 & "は不正です。"
                End Select
            End If
            ' After the optional box, control leaves the Try block and the function ends without
            ' Return, so it yields False.
            If Dsp <> 0 Then
                Beep()
                MsgBox(Msg, MsgBoxStyle.MsgBoxHelp Or MsgBoxStyle.Critical, "確認")
            End If

        Catch ex As Exception

            ' An exception is written to the event log, the file log and the message log, each
            ' with the same warning level and id 1.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' An error code already set by a nested step is kept, and 0 is replaced by -1 so that
            ' callers see a failure.
            If Erc = 0 Then Erc = -1

            Return False
        End Try
    End Function

End Class
