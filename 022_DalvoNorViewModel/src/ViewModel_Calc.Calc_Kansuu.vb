' Evaluates a function expression held as three strings of matching layout: Tx0 holds the
' characters, Tx1 a marker code for each position, and Tx2 an auto-print marker for each position.
' While Tx1 still contains a "3", the innermost span is found, evaluated by a recursive call, and
' the result is spliced back into all three strings. The text from the first "H" up to that "3" is
' passed on as TxA. When TxA is not empty, the remaining text is split on "5" markers, each piece
' goes through Calc_Moji, and the collected pieces go to Calc_KansuuSub, which builds the result
' in Tx0. Any nonzero Erc from a callee stops the work with Erc = -1.
Imports DalvoNor.Model

Partial Public Class ViewModel_Calc
    Inherits FenleTra.ViewModel.ViewModel_Base

    '####################################################################################################
    '関数実行
    '　　　引数：int   In0  :内部条件値　　int   In1   :内部条件値
    '　　　　　　int   La0  :内部条件値　　int   La1   :内部条件値
    '　　　　　　Long  L000 :内部条件値　　Long  L001  :内部条件値
    '　　　　　　String K002:内部条件値　　Int   I000  :内部条件値
    '　　　　　　Date  Ne0  :内部条件値　　Int   Ty0   :内部条件値
    '　　　　　　String Tx0 :変換文字列　　String Tx1  :変換文字列
    '　　　　　　String Tx2 :変換文字列　　String TxA  :代入後文字列
    '　　　　　　Long  Erc  :エラーコード　Int   Dsp  :注意メッセージ表示
    '　　　　　　String Msg :注意メッセージ
    '　　　　　　String TxEr0,TxErV0:エラーテキスト、エラーテキスト変換文字列(別呼出し用)
    '　　　備考：関数処理　当画面独自
    '####################################################################################################
    Public Function Calc_Kansuu(ByVal In0 As Integer, ByVal In1 As Integer,
                                ByVal La0 As Integer, ByVal La1 As Integer, ByVal L000 As Int64, ByVal L001 As Int64,
                                ByVal K002 As String, ByVal I000 As Integer, ByVal Ne0 As Date, ByVal Ty0 As Integer,
                                ByRef Tx0 As String, ByRef Tx1 As String, ByRef Tx2 As String,
                                ByRef TxA As String,
                                ByRef Erc As Int64, ByRef Dsp As Integer, ByRef Msg As String,
                                Optional ByVal TxEr0 As String = "", Optional ByVal TxErV0 As String = "") As Boolean
        Try
            '変数定義
            Dim WkM_Tx1 As String   '編集文字列 
            Dim WkM_TxJ As String   '編集文字列(自動印書き用) 
            Dim WkM_Sub As Integer
            Dim WkM_Ch1 As String   '編集済み文字列
            Dim WkM_Ch2 As String   '(レイアウトより)変換文字 
            Dim WkM_Ch3 As String   '(レイアウトより)変換文字 
            Dim WkM_Chg As String   '変換前文字列 
            Dim WkM_ChgX As String  '変換済み文字列 
            Dim WkM_ChgJ As String  '変換済み文字列(自動印書き用) 
            Dim WkM_Tx0(99) As String '追加されるレイアウト 
            Dim WkM_Tx2(99) As String '追加される繰返し情報 
            Dim WkM_Tx3(99) As String '追加されるセハン情報 
            Dim WkM_Z001 As Integer '次の位置 
            Dim WkM_Bb As Integer   '「」始まり位置 
            Dim WkM_I1 As Integer   '次の「」始まり位置 
            Dim WkM_Ed As Integer   '(入力用レイアウト用)「」終わりフィールド末尾位置 
            Dim WkM_In As Integer
            '１）変数にデータを設定するためのレイアウト作成 
            Do Until InStr(Tx1, "3") = 0 '変数のある間
                ' The matching "4" is found by moving the next "3" and the next "4" forward
                ' together while a "3" still comes first. For example, Tx1 = "HHH3A3A4A4" gives
                ' Bb=4, I1=6, Ed=8; then I1=0 and Ed=10, so the inner span is positions 5 to 9.
                WkM_Bb = InStr(Tx1, "3")
                WkM_I1 = InStr(WkM_Bb + 1, Tx1, "3")
                WkM_Ed = InStr(WkM_Bb + 1, Tx1, "4")
                Do While WkM_I1 > 0 And WkM_I1 < WkM_Ed
                    WkM_I1 = InStr(WkM_I1 + 1, Tx1, "3")
                    WkM_Ed = InStr(WkM_Ed + 1, Tx1, "4")
                Loop
                ' Z001 is the first "H" anywhere in Tx1. Ch3 takes Tx0 from there up to the
                ' character before the "3", which is 3 characters in the example above.
                WkM_Z001 = InStr(Tx1, "H")
                WkM_Ch3 = Mid(Tx0, WkM_Z001, WkM_Bb - WkM_Z001)

                WkM_Ch1 = Mid(Tx0, WkM_Bb + 1, WkM_Ed - WkM_Bb - 1)
                WkM_Ch2 = Mid(Tx1, WkM_Bb + 1, WkM_Ed - WkM_Bb - 1)
                WkM_ChgJ = Mid(Tx2, WkM_Bb + 1, WkM_Ed - WkM_Bb - 1)

                ' Ch1, Ch2 and ChgJ are passed ByRef, so they come back holding the evaluated
                ' inner result and its markers.
                Calc_Kansuu(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0,
                             WkM_Ch1, WkM_Ch2, WkM_ChgJ, WkM_Ch3, Erc, Dsp, Msg, "", "")
                If Erc <> 0 Then '中止の時
                    Erc = -1
                    GoTo M910
                End If

                'レイアウト変更
                Tx0 = Left(Tx0, WkM_Z001 - 1) + WkM_Ch1 + Mid(Tx0, WkM_Ed + 1)
                ' Tx0 above and these two lines replace everything from Z001 through the matching
                ' "4" with the result. This removes the "3", so the outer loop moves on to the
                ' next call or stops.
                Tx1 = Left(Tx1, WkM_Z001 - 1) + WkM_Ch2 + Mid(Tx1, WkM_Ed + 1)
                Tx2 = Left(Tx2, WkM_Z001 - 1) + WkM_ChgJ + Mid(Tx2, WkM_Ed + 1)
            Loop

            '２．データ作成 
            If Len(TxA) <> 0 Then
                '演算子--の処理
                If Left(TxA, 1) = "-" Then
                    ' A leading "-" is dropped from the name that goes to Calc_KansuuSub.
                    WkM_ChgX = Mid(TxA, 2)
                Else
                    WkM_ChgX = TxA
                End If

                WkM_In = 0
                ' A "5" is appended so the last argument is closed by a marker just like the
                ' others.
                WkM_Ch1 = Tx0 + "5"
                WkM_Ch2 = Tx1 + "5"
                WkM_ChgJ = Tx2 + "5"  '自動印書きタイプ
                ' WkM_In is capped at 99 so the index stays within the 100-element arrays. After
                ' the loop, WkM_In holds the number of stored arguments.
                Do While InStr(WkM_Ch2, "5") And WkM_In <= 99
                    Dim WkM_I2 As Integer
                    WkM_I2 = InStr(WkM_Ch2, "5")
                    WkM_Chg = Left(WkM_Ch1, WkM_I2 - 1)
                    WkM_Tx1 = Left(WkM_Ch2, WkM_I2 - 1)       'レイアウト区別文字
                    WkM_TxJ = Left(WkM_ChgJ, WkM_I2 - 1)       'レイアウト区別文字

                    'レイアウトで置き換えられている文字の変換

                    Calc_Moji(In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0,
                           WkM_Chg, WkM_Tx1, WkM_TxJ, Erc, Dsp, Msg)
                    If Erc <> 0 Then '中止の時
                        Erc = -1
                        GoTo M910
                    End If

                    WkM_Tx0(WkM_In) = WkM_Chg
                    WkM_Tx2(WkM_In) = WkM_Tx1
                    WkM_Tx3(WkM_In) = WkM_TxJ

                    ' Scanning resumes two characters after the "5" position in all three strings,
                    ' which keeps them aligned.
                    WkM_Ch1 = Mid(WkM_Ch1, WkM_I2 + 2)
                    WkM_Ch2 = Mid(WkM_Ch2, WkM_I2 + 2)
                    WkM_ChgJ = Mid(WkM_ChgJ, WkM_I2 + 2)
                    WkM_In = WkM_In + 1
                Loop
                Tx0 = ""
                ' WkM_Tx1 and WkM_TxJ still hold the markers of the last argument. "A" is used
                ' when that argument was empty.
                If Len(WkM_Tx1) = 0 Then
                    WkM_Tx1 = "A" '先頭の文字がない時
                End If
                If Len(WkM_TxJ) = 0 Then
                    WkM_TxJ = "A" '先頭の文字がない時
                End If
                '変換文字はそのままレイアウトに返す事にする
                Calc_KansuuSub(L000, L001, K002, WkM_ChgX, WkM_In, WkM_Tx0, WkM_Sub, WkM_Tx3, Tx0, WkM_TxJ, Erc, Dsp, Msg)
                ' Every character of the result gets the same marker, the first character of
                ' WkM_TxJ. For example, a 4-character Tx0 with WkM_TxJ = "AB" gives "AAAA" in both
                ' Tx1 and Tx2.
                Tx1 = String.Concat(Enumerable.Repeat(Left(WkM_TxJ, 1), Tx0.Length))  '先頭の文字
                Tx2 = Tx1
            End If
            ' The M910 label is reached only through GoTo.
            Return True
M910:
            ' Err is used only when no error code was set before the jump.
            If Erc = 0 Then
                Erc = Err.Number
                Msg = Msg & Err.Description
            End If
            ' Dsp is tested as a Boolean, so any nonzero value shows the message. After this
            ' block, the function ends without Return, so it yields False.
            If Dsp Then
                Beep()
                Call MsgBox(Msg, vbCritical + vbMsgBoxHelp, "確認")
            End If

        Catch ex As Exception
            ' On an exception, Erc is set to -1 and False is returned.
            Erc = -1
            ' The same exception message goes to the event log, the file log and the on-screen
            ' message log.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)  '(m)FileLog追加対応
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

End Class
