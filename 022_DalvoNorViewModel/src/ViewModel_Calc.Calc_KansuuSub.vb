' Evaluates one named function from a calculation expression and writes its text result to Tx0,
' returning True on success and False after logging any exception. Aggregate, math, string and
' date functions are handed to the ObraNex object. Rounding and value extraction are worked out
' here from the argument array Tt6. Each handled branch except max and min then overwrites the
' first character of Tx8 with "A" or "B" to mark the kind of result. An operator that matches no
' branch leaves Tx0 and Tx8 unchanged and still returns True.
Partial Public Class ViewModel_Calc
    Inherits FenleTra.ViewModel.ViewModel_Base

    Public Function Calc_KansuuSub(ByVal L000 As Long, ByVal L001 As Long, ByVal K002 As String, ByVal txt演算子 As String, ByVal I3 As Short, ByVal Tt6() As String, ByVal Tt6の配列数 As Integer, ByVal Tt8() As String, ByRef Tx0 As String, ByRef Tx8 As String, ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean

        Try

            ' A new instance is made on each call and is used only by the 取り出し branch through
            ' PrmGet.
            Dim Obj演算項目データ = New FenleTra.Common.ObraNex.DalviLin

            Dim Obj演算項目式 = New FenleTra.Common.ObraNex.ObraNex()

            Dim Tx00 As String

            Select Case txt演算子
                Case "max", "min", "ave", "sum"
                    ' The last argument is the first character of the Tt8 element at index
                    ' Tt6の配列数. Only ave and sum set the flag below; max and min leave Tx8 as the
                    ' caller passed it.
                    Tx0 = Obj演算項目式.Function_Syukei(txt演算子, Tt6, I3, Left(Tt8(Tt6の配列数), 1))
                    Select Case txt演算子
                        Case "ave", "sum"
                            Mid$(Tx8, 1, 1) = "B"
                    End Select
                Case "abs", "atn", "cos", "exp", "fix", "int", "log", "rnd", "sgn", "sin", "sqr", "tan", "有効桁", "上下限ﾁｪｯｸ", "上下限ﾁｪｯｸ出力"
                    ' Unlike the string and date helpers, this helper is passed 0 rather than I3.
                    Tx0 = Obj演算項目式.Function_Calculation(txt演算子, Tt6, 0)
                    Select Case txt演算子
                        Case "上下限ﾁｪｯｸ出力"
                            Mid$(Tx8, 1, 1) = "A"
                        Case Else
                            Mid$(Tx8, 1, 1) = "B"
                    End Select

                Case "format$", "instr", "lcase$", "left$", "ltrim$", "mid$", "right$", "rtrim$", "trim$", "ucase$", "val", "len", "str$", "取り消し"
                    Tx0 = Obj演算項目式.Function_String(txt演算子, Tt6, I3)
                    Select Case txt演算子
                        Case "instr", "val", "len"
                            Mid$(Tx8, 1, 1) = "B"
                        Case "lcase$", "left$", "ltrim$", "mid$", "right$", "rtrim$", "trim$", "ucase$", "str$", "取り消し"
                            Mid$(Tx8, 1, 1) = "A"
                    End Select

                Case "month", "day", "year", "歩掛年月日"
                    Tx0 = Obj演算項目式.Function_Date(txt演算子, Tt6, I3)
                    Select Case txt演算子
                        Case "month", "day", "year"
                            Mid$(Tx8, 1, 1) = "B"
                        Case "歩掛年月日"
                            Mid$(Tx8, 1, 1) = "A"
                    End Select

                Case "切り上げ"
                    ' An unrecognised third argument raises a beep and a message box, then is
                    ' cleared so the Select below falls into the default rounding.
                    If Len(Tt6(2)) > 0 Then
                        Select Case Tt6(2)
                            Case "位下げ処理", "指定桁以下"
                                ' 変更無し
                            Case Else
                                Beep()
                                MsgBox("関数 " & txt演算子 & "は、引数[" & Tt6(2) & "]が不正です。", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxHelp, "確認")
                                Tt6(2) = ""
                        End Select
                    End If
                    Select Case Tt6(2)
                        Case "位下げ処理"
                            ' Adding 0.9 before Int rounds up at Tt6(1) decimals. For 0.0012 at 1
                            ' decimal, 0.012 + 0.9 gives Int 0, so the loop below runs.
                            Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.9"))) / 10 ^ Val(Tt6(1)))
                            ' Adds decimals one at a time until the result is no longer "0",
                            ' stopping once the count reaches 4. Continuing 0.0012 at 2 decimals
                            ' gives Int(1.02) = 1, so the result is "0.01". Tt6(1) is changed in
                            ' the caller's array too.
                            Do While Tx0 = "0" And Val(Tt6(1)) < 4
                                Tt6(1) = Val(Tt6(1)) + 1
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.9"))) / 10 ^ Val(Tt6(1)))
                            Loop

                        Case "指定桁以下"
                            ' The value is compared with itself truncated at Tt6(1) decimals. A
                            ' value already exact at that precision is kept; otherwise one unit is
                            ' added. For 2.341 at 2 decimals, 234 / 100 is not 2.341, so the
                            ' result is 235 / 100 = 2.35.
                            If Val(Tt6(0)) = Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)) = True Then
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)))
                            Else
                                Tx0 = Format$((Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) + Val("1")) / 10 ^ Val(Tt6(1)))
                            End If
                        Case Else
                            ' When intMai is 1 or more and the value is negative, Fix is used. At
                            ' intMai 2, -1.23 at 1 decimal gives Fix(-12.3) = -12, so -1.2.
                            ' Otherwise subtracting 0.9 gives Fix(-13.2), so -1.3. The default
                            ' branch gives Int(-11.4) = -12, so -1.2.
                            If intMai >= 1 And Val(Tt6(0)) < 0 Then
                                If intMai = 2 Then
                                    Tx0 = Format$(Fix(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) - Val("0.0"))) / 10 ^ Val(Tt6(1)))
                                Else
                                    Tx0 = Format$(Fix(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) - Val("0.9"))) / 10 ^ Val(Tt6(1)))
                                End If
                            Else
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.9"))) / 10 ^ Val(Tt6(1)))
                            End If
                    End Select
                    Mid$(Tx8, 1, 1) = "B"

                Case "切り捨て"
                    ' Only 位下げ処理 is accepted here; any other non-empty third argument is reported
                    ' and cleared.
                    If Len(Tt6(2)) > 0 Then
                        Select Case Tt6(2)
                            Case "位下げ処理"
                            Case Else
                                Beep()
                                MsgBox("関数 " & txt演算子 & "は、引数[" & Tt6(2) & "]が不正です。", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxHelp, "確認")
                                Tt6(2) = ""
                        End Select
                    End If
                    Select Case Tt6(2)
                        Case "位下げ処理"
                            ' Int at Tt6(1) decimals truncates. The loop widens the decimals as in
                            ' the rounding-up branch.
                            Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)))
                            Do While Tx0 = "0" And Val(Tt6(1)) < 4
                                Tt6(1) = Val(Tt6(1)) + 1
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)))
                            Loop
                        Case Else
                            ' For -1.23 at 1 decimal: intMai 2 gives Fix(-13.2) → -1.3, intMai 1
                            ' gives Fix(-12.3) → -1.2, and the Int default gives -13 → -1.3.
                            If intMai >= 1 And Val(Tt6(0)) < 0 Then
                                If intMai = 2 Then
                                    Tx0 = Format$(Fix(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) - Val("0.9"))) / 10 ^ Val(Tt6(1)))
                                Else
                                    Tx0 = Format$(Fix(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)))
                                End If
                            Else
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)))) / 10 ^ Val(Tt6(1)))
                            End If
                    End Select
                    Mid$(Tx8, 1, 1) = "B"

                Case "四捨五入"
                    If Len(Tt6(2)) > 0 Then
                        Select Case Tt6(2)
                            Case "位下げ処理"
                            Case Else
                                Beep()
                                MsgBox("関数 " & txt演算子 & "は、引数[" & Tt6(2) & "]が不正です。", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxHelp, "確認")
                                Tt6(2) = ""
                        End Select
                    End If
                    Select Case Tt6(2)
                        Case "位下げ処理"
                            ' Adding 0.5 before Int rounds half up; the loop retries with more
                            ' decimals while the result is "0".
                            Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.5"))) / 10 ^ Val(Tt6(1)))
                            Do While Tx0 = "0" And Val(Tt6(1)) < 4
                                Tt6(1) = Val(Tt6(1)) + 1
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.5"))) / 10 ^ Val(Tt6(1)))
                            Loop
                        Case Else
                            ' With intMai 1 or more, a negative value rounds half away from zero.
                            ' -1.25 at 1 decimal gives Fix(-13) → -1.3, while the Int default
                            ' gives Int(-12) → -1.2.
                            If intMai >= 1 And Val(Tt6(0)) < 0 Then
                                Tx0 = Format$(Fix(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) - Val("0.5"))) / 10 ^ Val(Tt6(1)))
                            Else
                                Tx0 = Format$(Int(Format$(Val(Tt6(0)) * 10 ^ Val(Tt6(1)) + Val("0.5"))) / 10 ^ Val(Tt6(1)))
                            End If
                    End Select
                    Mid$(Tx8, 1, 1) = "B"

                Case "取り出し"
                    Select Case Tt6(0)

                        ' The two characters inside the brackets are appended to "明細" to name the
                        ' data passed to Get_Data. CLng of the first ten characters of K002 throws
                        ' if they are not numeric, which ends in the Catch block.
                        Case "[名称]", "[規格]", "[備考]", "[単位]"
                            If Len(Tt6(1)) > 0 Then
                                Call Get_Data(L000, L001, CLng(Mid(K002, 1, 10)), 0, "明細" & Mid(Tt6(0), 2, 2), Tt6(2), "", "", "", 0, 1, "", "", Erc, Dsp, Msg)
                                If Erc = 0 Then
                                    ' Tries the keys Tt6(1) to Tt6(I3-1) in order and keeps the
                                    ' first non-empty value.
                                    For i = 1 To I3 - 1
                                        Tx0 = Obj演算項目データ.PrmGet(Tt6(2), Tt6(i))
                                        If Len(Tx0) <> 0 Then
                                            Exit For
                                        End If
                                    Next
                                Else
                                    ' A failed lookup is cleared so the call still returns True
                                    ' and Erc is not passed up.
                                    Erc = 0
                                End If
                                ' For this key a second lookup in 単価メモ overrides Tx0, but only
                                ' when it yields a non-empty value.
                                If Tt6(1) = "割増賃金比" Then
                                    Call Get_Data(L000, L001, CLng(Mid(K002, 1, 10)), 0, "単価メモ", Tt6(2), "", "", "", 0, 1, "", "", Erc, Dsp, Msg)
                                    If Erc = 0 Then
                                        Tx00 = Obj演算項目データ.PrmGet(Tt6(2), Tt6(1))
                                        If Len(Tx00) > 0 Then
                                            Tx0 = Tx00
                                        End If
                                    Else
                                        Erc = 0
                                    End If
                                End If
                            End If
                        Case Else

                            ' Any other first argument is used directly as the source for PrmGet,
                            ' with the same first-non-empty key search.
                            For i = 1 To I3 - 1
                                Tx0 = Obj演算項目データ.PrmGet(Tt6(0), Tt6(i))
                                If Len(Tx0) <> 0 Then
                                    Exit For
                                End If
                            Next

                    End Select
                    Mid$(Tx8, 1, 1) = "A"

            End Select

            Return True

        Catch ex As Exception
            'EventlogMessageBoxにメッセージ出力_PG
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            'error_logにメッセージ出力_PG
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            'MessageBoxにメッセージ出力_PG
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' An error code set earlier is kept; -1 is used only when none was recorded.
            If Erc = 0 Then Erc = -1

            Return False

        End Try

    End Function
End Class
