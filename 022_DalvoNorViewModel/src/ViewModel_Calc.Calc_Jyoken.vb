' Resolves iif( and switch( calls inside a formula held as three parallel strings: the text in
' Tx0, a code string in Tx1 where "3" and "4" are counted as open and close brackets and "5" as an
' argument separator, and a third string Tx2 that is cut and spliced in step with them.
' Calc_Jyoken finds each call, splits its arguments at top-level separators and passes only the
' chosen argument to Calc_JyokenSub. Calc_JyokenSub calls Calc_Jyoken again on that argument, then
' Calc_Kansuu when a bracket code remains, then Calc_Moji. The result replaces the whole call in
' all three strings, and the search repeats until no call is left. Errors travel through the
' shared ByRef Erc and Msg, and the two error routines show them in a message box when Dsp is
' nonzero.
Option Strict Off
Option Explicit On

Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Protection
Imports FenleTra.WPF
Imports FenleTra.ViewModel
Imports System.Windows

Partial Public Class ViewModel_Calc
    Inherits ViewModel_Base


#Region "Sub"
    ''' <summary>
    ''' 計算関数のエラー処理
    ''' </summary>
    ''' <param name="txt"></param>
    ''' <param name="Erc"></param>
    ''' <param name="Dsp"></param>
    ''' <param name="Msg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Calc_KigouSub_Err(ByRef txt As String, ByRef Erc As Long, ByRef Dsp As Integer, ByVal Msg As String) As Object
        ' Erc zero means no code was set, so the runtime Err object supplies the number and text,
        ' and the code table below is skipped.
        If Erc = 0 Then
            Erc = Err.Number
            Msg = Msg & Err.Description
            GoTo cls1
        End If

        ' Codes 1 to 6 each add a fixed sentence, most of them naming txt; -1 and 0 add nothing,
        ' and any other code leaves Msg as passed.
        Select Case Erc
            Case -1 To 0
            Case 1
                Msg = Msg & "使用禁止文字を含む " & txt & "の変数は不正です。"
            Case 2
                Msg = Msg & "フィールド変数 " & txt & "の変数は不正です。"
            Case 3
                Msg = Msg & "日付変数 " & txt & "の変数は不正です。"
            Case 4
                Msg = Msg & "その他 " & txt & "の変数は不正です。"
            Case 5
                Msg = Msg & "計算式 " & txt & "の変数は字種が不正です。"
            Case 6
                Msg = Msg & "括弧の並びが不正です。"
        End Select

' Msg is taken ByVal, so the built text only reaches this message box, which has a critical icon
' and a Help button and appears only when Dsp is nonzero.
cls1:
        If Dsp Then
            Beep()
            MsgBox(Msg, vbCritical + vbMsgBoxHelp, "確認")
        End If
    End Function
#End Region

#Region "Jyoken"

    ''' <summary>
    ''' 条件を計算する。
    ''' </summary>
    ''' <param name="In0"></param>
    ''' <param name="In1"></param>
    ''' <param name="La0"></param>
    ''' <param name="La1"></param>
    ''' <param name="L000"></param>
    ''' <param name="L001"></param>
    ''' <param name="K002"></param>
    ''' <param name="I000"></param>
    ''' <param name="Ne0"></param>
    ''' <param name="Ty0"></param>
    ''' <param name="Tx0"></param>
    ''' <param name="Tx1"></param>
    ''' <param name="Tx2"></param>
    ''' <param name="Erc"></param>
    ''' <param name="Dsp"></param>
    ''' <param name="Msg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Calc_Jyoken(ByVal In0 As Integer, ByVal In1 As Integer, ByVal La0 As Integer, ByVal La1 As Integer _
                                , ByVal L000 As Long, ByVal L001 As Long, ByVal K002 As String _
                                , ByVal I000 As Integer, ByVal Ne0 As DateTime, ByVal Ty0 As Integer _
                                , ByRef Tx0 As String, ByRef Tx1 As String, ByRef Tx2 As String _
                                , ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean

        ' The result stays True unless an exception reaches the Catch below.
        Calc_Jyoken = True

        Dim Sw As Integer
        ' Sw is the search start. It moves past matches that are not calls, and the switch
        ' loop below starts again from the first character.
        Sw = 1

        Try

            ' Each pass either skips one non-call match or replaces one call, so the loop ends
            ' when no "iif(" is left at or after Sw.
            Do While InStr(Sw, Tx0, "iif(", CompareMethod.Binary) <> 0

                Dim Strt As Integer

                Dim If0, If1, St0, St1, Tx6 As Integer
                Dim Ep1, Tx3 As Integer
                Dim Ep0 As Integer
                Dim Wk0, Wk1, Wk2 As String

                Dim Ix0() As String
                Dim Ix1() As String
                Dim Ix2() As String
                Dim Tx4 As String
                Dim Tx5 As String
                Dim Tx7 As String

                If0 = InStr(Sw, Tx0, "iif(", CompareMethod.Binary)
                ' A match counts as a call only when Tx1 has "H" at its first character; otherwise
                ' Sw moves one past it so that InStr finds the next match.
                If If0 > 0 AndAlso Mid(Tx1, If0, 1) <> "H" Then
                    Sw = If0 + 1
                    If0 = -1
                End If
                If If0 <> -1 Then
                    ' St0 points at the opening bracket, which is the fourth character of "iif(".
                    St0 = If0 + 3
                    Strt = If0

                    Tx6 = InStr(St0 + 1, Tx1, "3", CompareMethod.Binary)
                    Tx3 = InStr(St0 + 1, Tx1, "4", CompareMethod.Binary)

                    ' Finds the matching close: while another open code comes before the current
                    ' close, both searches step forward. Example: St0 = 4 with "3" at 6 and "4" at
                    ' 8 and 13, so Tx6 6 < Tx3 8 moves Tx3 to 13 and Tx6 to 0, and the call ends
                    ' at 13.
                    Do While Tx6 > 0 And Tx6 < Tx3
                        Tx6 = InStr(Tx6 + 1, Tx1, "3", CompareMethod.Binary)
                        Tx3 = InStr(Tx3 + 1, Tx1, "4", CompareMethod.Binary)
                    Loop

                    ' The text between the brackets is taken at the same positions from all three
                    ' strings so that they stay aligned.
                    Wk0 = Mid(Tx0, St0 + 1, Tx3 - St0 - 1)
                    Wk1 = Mid(Tx1, St0 + 1, Tx3 - St0 - 1)
                    Wk2 = Mid(Tx2, St0 + 1, Tx3 - St0 - 1)
                    St1 = 0
                    Ep1 = 0
                    ' The trailing "5" makes the last argument end like the others, so the split
                    ' loop below needs no special case.
                    Wk0 = Wk0 & "5" '偶数ポジション
                    Wk1 = Wk1 & "5" '偶数ポジション
                    Wk2 = Wk2 & "5" '偶数ポジション
                    ' There are slots for 100 arguments, and the St1 < 99 test in the loop keeps
                    ' the index in range.
                    ReDim Ix0(0 To 99)
                    ReDim Ix1(0 To 99)
                    ReDim Ix2(0 To 99)
                    ' Splits the text at each "5". Ep1 counts opens minus closes seen so far, so a
                    ' separator inside a nested bracket is kept in the current argument together
                    ' with the next character. Only a separator at depth zero starts a new slot.
                    ' Each step drops the "5" and the character after it from all three strings.
                    Do While InStr(Wk1, "5", CompareMethod.Binary) And St1 < 99
                        Ep0 = InStr(Wk1, "5", CompareMethod.Binary)
                        Ix0(St1) = Ix0(St1) & Left(Wk0, Ep0 - 1)
                        Ix1(St1) = Ix1(St1) & Left(Wk1, Ep0 - 1)
                        Ix2(St1) = Ix2(St1) & Left(Wk2, Ep0 - 1)
                        Tx4 = Left(Wk1, Ep0 - 1)
                        If1 = 0
                        Do While InStr(If1 + 1, Tx4, "3", CompareMethod.Binary)
                            If1 = InStr(If1 + 1, Tx4, "3", CompareMethod.Binary)
                            Ep1 = Ep1 + 1
                        Loop
                        St0 = 0
                        Do While InStr(St0 + 1, Tx4, "4", CompareMethod.Binary)
                            St0 = InStr(St0 + 1, Tx4, "4", CompareMethod.Binary)
                            Ep1 = Ep1 - 1
                        Loop
                        If Ep1 = 0 Then
                            St1 = St1 + 1
                        Else
                            Ix0(St1) = Ix0(St1) & Mid(Wk0, Ep0, 2)
                            Ix1(St1) = Ix1(St1) & Mid(Wk1, Ep0, 2)
                            Ix2(St1) = Ix2(St1) & Mid(Wk2, Ep0, 2)
                        End If
                        Wk0 = Mid(Wk0, Ep0 + 2)
                        Wk1 = Mid(Wk1, Ep0 + 2)
                        Wk2 = Mid(Wk2, Ep0 + 2)
                    Loop


                    ' The first argument is the condition. Calc_JyokenSub resolves it and may
                    ' rewrite Tx4, Tx5 and Tx7 in place.
                    Tx4 = Ix0(0)
                    Tx5 = Ix1(0)
                    Tx7 = Ix2(0)

                    Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                    ' A numeric nonzero result picks the second argument, and zero or non-numeric
                    ' text picks the third. Example: "1" gives slot 1, while "0" or "abc" gives
                    ' slot 2. The argument not picked is never evaluated.
                    If IsNumeric(Tx4) Then
                        Select Case CBool(Tx4)
                            Case True 'TRUE
                                If CBool(Tx4) = True Then
                                    Tx4 = Ix0(1)
                                    Tx5 = Ix1(1)
                                    Tx7 = Ix2(1)

                                    Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                                End If
                            Case False 'FALSE
                                Tx4 = Ix0(2)
                                Tx5 = Ix1(2)
                                Tx7 = Ix2(2)

                                Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                        End Select

                    Else
                        Tx4 = Ix0(2)
                        Tx5 = Ix1(2)
                        Tx7 = Ix2(2)

                        Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                    End If

                    ' Replaces the span from the call name through its closing bracket with the
                    ' evaluated argument, alike in all three strings. The call text is then gone,
                    ' so the next pass finds the next call.
                    Tx0 = Left(Tx0, Strt - 1) & Tx4 & Mid(Tx0, Tx3 + 1)
                    Tx1 = Left(Tx1, Strt - 1) & Tx5 & Mid(Tx1, Tx3 + 1)
                    Tx2 = Left(Tx2, Strt - 1) & Tx7 & Mid(Tx2, Tx3 + 1)

                End If
            Loop


            ' The switch scan starts again from the first character, because splicing shifted
            ' positions. It runs only after no iif call remains.
            Sw = 1
            Do While InStr(Sw, Tx0, "switch(", CompareMethod.Binary) <> 0

                Dim Strt As Integer

                Dim If0, If1, St0, St1, Tx6 As Integer
                Dim Ep1, Tx3 As Integer
                Dim Ep0 As Integer
                Dim Wk0, Wk1, Wk2 As String

                Dim Ix0() As String
                Dim Ix1() As String
                Dim Ix2() As String
                Dim Tx4 As String
                Dim Tx5 As String
                Dim Tx7 As String

                If0 = InStr(Sw, Tx0, "switch(", CompareMethod.Binary)
                If If0 > 0 AndAlso Mid(Tx1, If0, 1) <> "H" Then
                    Sw = If0 + 1
                    If0 = -1
                End If
                If If0 <> -1 Then
                    ' "switch" has six letters, so the opening bracket is at If0 + 6.
                    St0 = If0 + 6
                    Strt = If0

                    ' Uses the same matching-bracket search and argument split as the iif loop.
                    Tx6 = InStr(St0 + 1, Tx1, "3", CompareMethod.Binary)
                    Tx3 = InStr(St0 + 1, Tx1, "4", CompareMethod.Binary)

                    Do While Tx6 > 0 And Tx6 < Tx3
                        Tx6 = InStr(Tx6 + 1, Tx1, "3", CompareMethod.Binary)
                        Tx3 = InStr(Tx3 + 1, Tx1, "4", CompareMethod.Binary)
                    Loop

                    Wk0 = Mid(Tx0, St0 + 1, Tx3 - St0 - 1)
                    Wk1 = Mid(Tx1, St0 + 1, Tx3 - St0 - 1)
                    Wk2 = Mid(Tx2, St0 + 1, Tx3 - St0 - 1)
                    St1 = 0
                    Ep1 = 0
                    Wk0 = Wk0 & "5" '偶数ポジション
                    Wk1 = Wk1 & "5" '偶数ポジション
                    Wk2 = Wk2 & "5" '偶数ポジション
                    ReDim Ix0(0 To 99)
                    ReDim Ix1(0 To 99)
                    ReDim Ix2(0 To 99)
                    Do While InStr(Wk1, "5", CompareMethod.Binary) And St1 < 99
                        Ep0 = InStr(Wk1, "5", CompareMethod.Binary)
                        Ix0(St1) = Ix0(St1) & Left(Wk0, Ep0 - 1)
                        Ix1(St1) = Ix1(St1) & Left(Wk1, Ep0 - 1)
                        Ix2(St1) = Ix2(St1) & Left(Wk2, Ep0 - 1)
                        Tx4 = Left(Wk1, Ep0 - 1)
                        If1 = 0
                        Do While InStr(If1 + 1, Tx4, "3", CompareMethod.Binary)
                            If1 = InStr(If1 + 1, Tx4, "3", CompareMethod.Binary)
                            Ep1 = Ep1 + 1
                        Loop
                        St0 = 0
                        Do While InStr(St0 + 1, Tx4, "4", CompareMethod.Binary)
                            St0 = InStr(St0 + 1, Tx4, "4", CompareMethod.Binary)
                            Ep1 = Ep1 - 1
                        Loop
                        If Ep1 = 0 Then
                            St1 = St1 + 1
                        Else
                            Ix0(St1) = Ix0(St1) & Mid(Wk0, Ep0, 2)
                            Ix1(St1) = Ix1(St1) & Mid(Wk1, Ep0, 2)
                            Ix2(St1) = Ix2(St1) & Mid(Wk2, Ep0, 2)
                        End If
                        Wk0 = Mid(Wk0, Ep0 + 2)
                        Wk1 = Mid(Wk1, Ep0 + 2)
                        Wk2 = Mid(Wk2, Ep0 + 2)
                    Loop


                    ' Arguments are read as condition and value pairs from slot 0. Example:
                    ' switch(c1,v1,c2,v2) gives St1 = 4. If c1 is zero, Ep0 becomes 2; if c2 is
                    ' then nonzero, slot 3 (v2) is evaluated and becomes the result.
                    Ep0 = 0
                    Do While Ep0 < St1
                        Tx4 = Ix0(Ep0)
                        Tx5 = Ix1(Ep0)
                        Tx7 = Ix2(Ep0)

                        Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                        If IsNumeric(Tx4) Then
                            Select Case CBool(Tx4)
                                Case True 'TRUE
                                    If CBool(Tx4) = True Then
                                        ' When the true condition is in the last slot with no
                                        ' value after it, the result is "0", with code "B" in Tx1
                                        ' and Tx2.
                                        Ep0 = Ep0 + 1
                                        If Ep0 < St1 Then
                                            Tx4 = Ix0(Ep0)
                                            Tx5 = Ix1(Ep0)
                                            Tx7 = Ix2(Ep0)

                                            Call Calc_JyokenSub(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, Tx4, Tx5, Tx7, Erc, Dsp, Msg)

                                            Exit Do
                                        Else
                                            Tx4 = "0"
                                            Tx5 = "B"
                                            Tx7 = "B"
                                            Exit Do
                                        End If
                                    End If
                                Case False 'FALSE
                                    ' A zero condition skips its value. When no pair is left, the
                                    ' result is "0" with code "B". A lone last slot is therefore
                                    ' tested as a condition, not used as a default.
                                    Ep0 = Ep0 + 2
                                    If Ep0 < St1 Then
                                        GoTo cnt
                                    Else
                                        Tx4 = "0"
                                        Tx5 = "B"
                                        Tx7 = "B"
                                        Exit Do
                                    End If
                            End Select

                        Else
                            ' Non-numeric text counts as false, the same as zero.
                            Ep0 = Ep0 + 2
                            If Ep0 < St1 Then
                                GoTo cnt
                            Else
                                Tx4 = "0"
                                Tx5 = "B"
                                Tx7 = "B"
                                Exit Do
                            End If
                        End If
' GoTo cnt only starts the next pass of the pair loop with the updated Ep0.
cnt:
                    Loop
                    ' Uses the same splice as for iif, with the values left in Tx4, Tx5 and Tx7
                    ' when the pair loop exited.
                    Tx0 = Left(Tx0, Strt - 1) & Tx4 & Mid(Tx0, Tx3 + 1)
                    Tx1 = Left(Tx1, Strt - 1) & Tx5 & Mid(Tx1, Tx3 + 1)
                    Tx2 = Left(Tx2, Strt - 1) & Tx7 & Mid(Tx2, Tx3 + 1)

                End If
            Loop
        Catch ex As Exception
            ' Any exception is written to the event, file and message logs. Erc becomes -1 only if
            ' no code was set, so an earlier code is kept, and the function returns False.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            If Erc = 0 Then Erc = -1
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 条件計算のサブ関数
    ''' </summary>
    ''' <param name="In0"></param>
    ''' <param name="In1"></param>
    ''' <param name="La0"></param>
    ''' <param name="La1"></param>
    ''' <param name="L000"></param>
    ''' <param name="L001"></param>
    ''' <param name="K002"></param>
    ''' <param name="I000"></param>
    ''' <param name="Ne0"></param>
    ''' <param name="Ty0"></param>
    ''' <param name="Tx6"></param>
    ''' <param name="Tx7"></param>
    ''' <param name="Tx8"></param>
    ''' <param name="Erc"></param>
    ''' <param name="Dsp"></param>
    ''' <param name="Msg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Calc_JyokenSub(ByVal In0 As Object, ByVal In1 As Object, ByVal La0 As Object, ByVal La1 As Object _
                                    , ByVal L000 As Object, ByVal L001 As Object, ByVal K002 As Object _
                                    , ByVal I000 As Object, ByVal Ne0 As Object, ByVal Ty0 As Object _
                                    , ByRef Tx6 As Object, ByRef Tx7 As Object, ByRef Tx8 As Object _
                                    , ByRef Erc As Object, ByRef Dsp As Object, ByRef Msg As Object) As Boolean
        ' Runs three steps on one argument in a fixed order, each working on the strings left by
        ' the one before: Calc_Jyoken first, so nested iif and switch calls are resolved, then
        ' Calc_Kansuu, then Calc_Moji.
        Try
            Call Calc_Jyoken(CType(In0, Integer), CType(In1, Integer) _
                            , CType(La0, Integer), CType(La1, Integer) _
                            , CType(L000, Long), CType(L001, Long), CStr(K002) _
                            , CType(I000, Integer), CType(Ne0, Date), CType(Ty0, Integer) _
                            , Tx6, Tx7, Tx8 _
                            , Erc, Dsp, Msg)

            ' A nonzero Erc becomes True before Calc_Jyoken_Err, which takes a Boolean. That
            ' routine then skips the Err object and only shows Msg when Dsp is set.
            If CBool(Erc) Then
                Erc = True

                Call Calc_Jyoken_Err(Erc, Dsp, Msg)

            End If

            ' A "3" left in the code string means a bracket is still present after iif and switch
            ' were removed. Only then are the strings passed to Calc_Kansuu.
            If InStr(CStr(Tx7), "3") Then
                Call Calc_Kansuu(CType(In0, Integer), CType(In1, Integer) _
                                , CType(La0, Integer), CType(La1, Integer) _
                                , CType(L000, Long), CType(L001, Long), CStr(K002) _
                                , CType(I000, Integer), CType(Ne0, Date), CType(Ty0, Integer) _
                                , Tx6, Tx7, Tx8, "" _
                                , Erc, Dsp, Msg, "", "")

                If CBool(Erc) Then
                    Erc = True

                    Call Calc_Jyoken_Err(Erc, Dsp, Msg)

                End If

            End If

            ' Calc_Moji runs in every case, after the bracket step.
            Call Calc_Moji(CType(In0, Integer), CType(In1, Integer) _
                            , CType(La0, Integer), CType(La1, Integer) _
                            , CType(L000, Long), CType(L001, Long), CStr(K002) _
                            , CType(I000, Integer), CType(Ne0, Date), CType(Ty0, Integer) _
                            , Tx6, Tx7, Tx8 _
                            , Erc, Dsp, Msg)

            If CBool(Erc) Then
                Erc = True

                Call Calc_Jyoken_Err(Erc, Dsp, Msg)

            End If

            ' Returns True even when Erc was set, so errors are reported only through Erc and Msg.
            Return True

        Catch ex As Exception
            ' Logs in the same way as Calc_Jyoken but leaves Erc unchanged.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With Erc False, takes the flag and the text from the runtime Err object. In both cases it
    ''' shows Msg when Dsp is nonzero. Msg is ByRef here, so the caller keeps the appended text.
    ''' </summary>
    Private Sub Calc_Jyoken_Err(ByRef Erc As Boolean, ByRef Dsp As Integer, ByRef Msg As String)
        If Not Erc Then
            Erc = CBool(Err.Number)
            Msg = Msg & Err.Description
            GoTo cls1
        Else
            GoTo cls1
        End If

cls1:
        If Dsp Then
            Beep()
            MsgBox(Msg, vbCritical + vbMsgBoxHelp, "確認")
        End If
    End Sub

#End Region

End Class
