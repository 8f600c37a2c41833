' Rewrites a calculation-formula string through a chain of stages, using datasets and lookup
' dictionaries read from Application.Current.Properties. Construction with a document number binds
' the dataset, connection string and index dictionary stored under that number; the T400 and T430
' tables come from shared properties. Calc may first wrap the formula in a rounding template taken
' from those tables. It then passes the formula to Calc_Kigou, which splits it into tokens and
' builds two marker strings alongside it, and after that to Calc_Jyoken, Calc_Kansuu and
' Calc_Moji. The stages share the formula text, the two marker strings, an error code and an
' accumulated message.
Option Explicit On

Imports System.ComponentModel
Imports System.Linq
Imports System.Data
Imports FenleTra.ViewModel.ViewModel_Base
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model
Imports System.Data.SqlClient
Imports DalvoNor.View
Imports System.Windows
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor.Common.Form_Common
Imports FenleTra.Common

Partial Public Class ViewModel_Calc
    Inherits FenleTra.ViewModel.ViewModel_Base

    '共有変数クラス
    Public _Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    'データセットクラス
    Public intTokHenkanMode As Integer
    Public intMai As Integer

    Public _intDataSet_Sekkeisyo_No As Integer
    Public _strDataSet_Connection_Sekkeisyo As String
    Public _dsSekkeisyo As DataSet_Sekkeisyo
    Public _dicIndex_T042_L001_L002_I000_A001 As Dictionary(Of String, Integer)

    Public _dsHyoujyun As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
    Public _dsUser As DataSet_User = TryCast(Application.Current.Properties("dataset_user"), DataSet_User)
    Public _dsSonota As DataSet_Sonota = TryCast(Application.Current.Properties("dataset_sonota"), DataSet_Sonota)
    ''' <summary>
    ''' Field initialisers run in declaration order before any constructor body and outside its Try.
    ''' This one therefore reads _Global_Variable after it is set, and throws at construction if the
    ''' "variable" property was missing and _Global_Variable is Nothing.
    ''' </summary>
    Public _dmSonota As DataManager_Sonota = New DataManager_Sonota(_Global_Variable.CS_Sonota)

    Public _dicIndex_T400_A000_L003 As Dictionary(Of String, Integer) = TryCast(Application.Current.Properties("dic_sonota_index_t400_a000_l003"), Dictionary(Of String, Integer))
    Public _dicIndex_T430_I000_A000_L003 As Dictionary(Of String, Integer) = TryCast(Application.Current.Properties("dic_sonota_index_t430_i000_a000_l003"), Dictionary(Of String, Integer))
    ''' <summary>
    ''' Values are stored as Object, and Calc casts each one to SortedDictionary(Of String,
    ''' Integer). The keys are Cr-separated strings whose third field is a number, and each value is
    ''' a row index into T430.
    ''' </summary>
    Public _dicA000_I010_L003_T430_A010_I000 As Dictionary(Of String, Object) = TryCast(Application.Current.Properties("dic_sonota_a000_i010_l003_t430_a010_i000"), Dictionary(Of String, Object))
    Public _dicIndex_T436_L001 As Dictionary(Of String, Integer) = TryCast(Application.Current.Properties("dic_sonota_index_t436_l001"), Dictionary(Of String, Integer))
    Public _dicCalc_Data As Dictionary(Of String, Integer) = TryCast(Application.Current.Properties("dic_calc_data"), Dictionary(Of String, Integer))

    Public Sub New()

        MyBase.New()

    End Sub
    Public Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)

        MyBase.New()

        ' TryCast returns Nothing instead of throwing when a property is missing or has another
        ' type, so a bad document number leaves these fields Nothing rather than reaching the
        ' Catch.
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
            ' Every per-document key ends with the number. For number 2 the keys are
            ' "dataset_connection_sekkeisyo2", "dataset_sekkeisyo2" and so on.
            _strDataSet_Connection_Sekkeisyo = TryCast(Application.Current.Properties("dataset_connection_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), String)
            _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)

            _dicIndex_T042_L001_L002_I000_A001 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t042_l001_l002_i000_a001" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try


    End Sub

    Public Sub test(ByVal str計算式 As String)

        ' FirstOrDefault gives 0 when T030 has no rows.
        Dim int設計書No = _dsSekkeisyo.T030.Select(Function(c) c.L000_設計書No).FirstOrDefault

        ' The incoming argument is ignored; this fixed formula always replaces it.
        str計算式 = "四捨五入(iif(機_標準ｔ_供用 <> 0, 3, 5.156), 2)"

        ' The string "0000010402" is converted implicitly to the Integer 10402 for L002_階層ID. Calc
        ' later passes that value to the String parameter of Calc_Kigou as "10402".
        Calc(106, 4, int設計書No, 0, "0000010402", 0, "小数第１位四捨五入", #4/1/2014#, 2, str計算式, "")

    End Sub


    '計算処理
    Public Function Calc(ByVal 使用権限フラグ列番号 As Short, 使用権限フラグの値 As Short, ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer,
    ByVal I000_区分 As Short, ByVal A010_端数処理 As String, ByVal dat歩掛年月 As Date, shtType As Short, ByRef m010_計算式 As String, ByRef strMessage As String) As Boolean

        ' Stays False unless the whole chain finishes without an exception.
        Dim blnResult As Boolean

        Try
            Dim shtChar As Short
            Dim blnErr As Boolean
            Dim shtReplace As Short
            Dim intTanniMode As Integer
            Dim strResult As String
            Dim strDisp As String
            Dim strTemp As String = ""
            Dim strShosu As String
            Dim strKeta As String
            Dim strKeta2 As String

            blnErr = False

            '端数処理指定に指定があり、計算式の指定がある場合
            strResult = ""
            ' The template lookup runs only when both a rounding spec and a formula are given;
            ' otherwise the formula goes to Calc_Kigou unchanged.
            If Len(A010_端数処理) > 0 _
                And Len(m010_計算式) > 0 Then

                ' The key is the spec folded to narrow, lower-case characters, then Cr, then the
                ' text "-1". For example, a full-width "ＡＢ" becomes "ab" & Cr & "-1".
                Dim strName As String = StrConv(A010_端数処理, VbStrConv.Narrow + VbStrConv.Lowercase) & ControlChars.Cr & -1
                If _dicA000_I010_L003_T430_A010_I000.ContainsKey(strName) = True Then

                    Dim Dic As SortedDictionary(Of String, Integer) = CType(_dicA000_I010_L003_T430_A010_I000.Item(strName), SortedDictionary(Of String, Integer))
                    ' Only the first key in the dictionary's sort order is used. Both paths
                    ' through the body end in Exit For.
                    For Each strCol1 As String In Dic.Keys

                        Dim intRow As Integer = Dic(strCol1)

                        Dim strRow As String() = strCol1.Split(ControlChars.Cr)
                        Dim strRow2 As Integer
                        ' The key must have at least three Cr-separated fields, or strRow(2)
                        ' throws and Calc returns False. A third field that is not numeric parses
                        ' as 0.
                        Integer.TryParse(strRow(2), strRow2)

                        ' A missing template in T430 stops the lookup, and the formula is left as
                        ' it was.
                        If _dsSonota.T430(intRow).IsM010_定数_関数式_エイリアス関数_ユーザー関数Null = True Then
                            Exit For
                        End If
                        strResult = _dsSonota.T430(intRow).M010_定数_関数式_エイリアス関数_ユーザー関数
                        strDisp = strResult
                        Dim strByname As String = ""
                        Dim strRowname As String = ""
                        ' strByname is empty, so the key is "ｴｲﾘｱｽ関数" & Cr & the parsed number;
                        ' for 3 it is "ｴｲﾘｱｽ関数" & Cr & "3".
                        Dim strCol As String = "ｴｲﾘｱｽ関数" & strByname & ControlChars.Cr & strRow2.ToString
                        If _dicIndex_T400_A000_L003.ContainsKey(strCol) = True Then
                            intRow = _dicIndex_T400_A000_L003.Item(strCol)
                            If _dsSonota.T400(intRow).IsA010_リストデータNull = False Then
                                ' The T400 remark replaces the T430 template only when that row's
                                ' list data equals the rounding spec exactly as passed, without
                                ' the narrowing applied to the lookup key.
                                If _dsSonota.T400(intRow).A010_リストデータ = A010_端数処理 Then
                                    If _dsSonota.T400(intRow).IsM010_備考Null = False Then
                                        strResult = _dsSonota.T400(intRow).M010_備考
                                        strDisp = strResult
                                    End If
                                End If
                            End If
                        End If
                        ' A non-empty value from PrmGet takes precedence over both table
                        ' templates.
                        strTemp = New DalviLin().PrmGet(strRowname, "ｴﾘｱｽ関数" & strRow2.ToString)
                        If Len(strTemp) > 0 Then
                            strResult = strTemp
                            strDisp = strResult
                        End If
                        ' Every "数値" in the chosen template is replaced by the current formula. A
                        ' template "X(数値)" with formula "A+B" gives "X(A+B)".
                        m010_計算式 = strResult.Replace("数値", m010_計算式)

                        Exit For
                    Next

                End If

            End If

            ' intTanniMode and shtReplace are never assigned, so 0 is passed for both. blnErr is
            ' False, so Dsp is 0 and Calc_Kigou shows no message box. The Short shtChar and the
            ' Boolean blnErr are converted on the way into the ByRef Long and Integer parameters
            ' and copied back afterwards. strKeta and strKeta2 start as Nothing, so the markers
            ' Calc_Kigou appends to them start empty.
            Call Calc_Kigou(0, intTanniMode, shtReplace, 使用権限フラグ列番号, 使用権限フラグの値, L000_設計書No, L001_積算No, L002_階層ID,
                            I000_区分, dat歩掛年月, shtType, m010_計算式, strKeta, strKeta2, shtChar, blnErr, strMessage)
            ' Any nonzero code is flattened to -1. The chain goes on to the next stage either way.
            If shtChar <> 0 Then
                shtChar = -1
            End If

            ' The tokenised formula and its two marker strings become the working values for the
            ' later stages.
            strTemp = m010_計算式
            strResult = strKeta
            strShosu = strKeta2

            Call Calc_Jyoken(intTanniMode, shtReplace, 使用権限フラグ列番号, 使用権限フラグの値, L000_設計書No, L001_積算No, L002_階層ID,
                             I000_区分, dat歩掛年月, shtType, strTemp, strResult, strShosu, shtChar, blnErr, strMessage)
            If shtChar <> 0 Then
                shtChar = -1
            End If
            ' Calc_Kansuu runs only when strResult, as it stands after the Calc_Jyoken call,
            ' contains the character "3" anywhere.
            If InStr(strResult, "3") <> 0 Then

                Call Calc_Kansuu(intTanniMode, shtReplace, 使用権限フラグ列番号, 使用権限フラグの値, L000_設計書No, L001_積算No, L002_階層ID,
                                 I000_区分, dat歩掛年月, shtType, strTemp, strResult, strShosu, "", shtChar, blnErr, strMessage, "", "")
                If shtChar <> 0 Then
                    shtChar = -1
                End If
            End If
            Call Calc_Moji(intTanniMode, shtReplace, 使用権限フラグ列番号, 使用権限フラグの値, L000_設計書No, L001_積算No, L002_階層ID,
                           I000_区分, dat歩掛年月, shtType, strTemp, strResult, strShosu, shtChar, blnErr, strMessage)
            If shtChar <> 0 Then
                shtChar = -1
            End If

            ' Only the rewritten formula is returned to the caller. The marker strings are
            ' dropped, and any messages are in strMessage.
            m010_計算式 = strTemp

            ' True means no exception occurred. A stage that set shtChar still gives True here.
            blnResult = True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

            blnResult = False
        End Try

        Return blnResult

    End Function


    '計算処理
    Public Function Calc_Kigou(ByVal Mode As Integer,
                            ByVal In0 As Integer,
                            ByVal In1 As Integer,
                            ByVal La0 As Integer,
                            ByVal La1 As Integer,
                            ByVal L000 As Long,
                            L001 As Long,
                            K002 As String,
                            I000 As Integer,
                            ByVal Ne0 As Date,
                            Ty0 As Integer,
                            ByRef Tx0 As String,
                            ByRef Tx1 As String,
                            ByRef Tx2 As String,
                            ByRef Erc As Long,
                            ByRef Dsp As Integer,
                            ByRef Msg As String) As Boolean

        ' strText buffers the token being collected. It starts as Nothing, which Len treats as
        ' length 0.
        Dim strText As String
        Dim strChar As String
        Dim strWork As String

        Try
            ' strChar is changed only through the Calc_KigouSub calls. Its last character is
            ' checked for "1" inside commas, and a non-empty value at the end is reported as
            ' unbalanced parentheses (code 6).
            Dim buf0 As String
            Dim strTemp As String

            Dim keta As String = ""
            Dim keta2 As String = ""

            Dim I As Integer, J As Integer, K As Integer

            ' The input formula is kept in buf0 and Tx0 is rebuilt from nothing. Tx1 and Tx2 are
            ' not cleared, so anything the caller passed in stays as a prefix.
            buf0 = Tx0

            Tx0 = ""

            '全体の文字数数～(Number of characters of whole)
            K = Len(buf0)

            '基本ルーチン M1990920T

            For I = 1 To K
                '１文字切出し～(1 letters excision)
                Select Case Mid(buf0, I, 1)
                    ' A space ends the buffered token. The token is converted by Calc_KigouSub and
                    ' written out with a trailing space, and the space gets "0" in both marker
                    ' strings.
                    Case " "
                        '１字がスペースなら～(If 1 letters is "space")

                        'データがバッファにある時
                        If Len(strText) <> 0 Then

                            '変換
                            Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                            If Erc <> 0 Then
                                Erc = -1
                                GoTo Kigou_Error
                            End If

                            Tx0 = Tx0 & strText & " "
                            ' Each written character gets one copy of keta. For example, token
                            ' "abc" with keta "1" adds "111" then "0", so with a one-character
                            ' keta Tx1 stays aligned character by character with Tx0.
                            Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, strText.Length)) & "0"
                            Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, strText.Length)) & "0"

                            strText = ""
                        Else

                            '最初のデータ出力までスペースを無視～()
                            If Len(Tx0) <> 0 Then

                                ' Consecutive spaces are copied through once text has been
                                ' written. A space before any output is rejected with code 1.
                                Tx0 = Tx0 & " "
                                Tx1 = Tx1 & "0"
                                Tx2 = Tx2 & "0"

                            Else
                                Erc = 1

                                GoTo Kigou_Error
                            End If

                        End If

                    ' A parenthesis or comma first flushes the pending token. The delimiter itself
                    ' is then passed alone through Calc_KigouSub so it can update strChar.
                    Case "(", ")", ","
                        'データがバッファにある時
                        If Len(strText) <> 0 Then
                            '変化符に挟まれた表示したままの部分～(The part that displays[*] that became different sign of mind)
                            Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                            If Erc <> 0 Then
                                Erc = -1
                                GoTo Kigou_Error
                            End If

                            Tx0 = Tx0 & strText
                            Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, strText.Length))
                            Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, strText.Length))
                        End If

                        ' Commas are checked against strChar before this comma is processed: an
                        ' empty strChar means the comma is outside all parentheses (9), and a last
                        ' character of "1" gives code 10.
                        If Mid(buf0, I, 1) = "," Then
                            If Len(strChar) = 0 Then
                                '括弧の外にカンマがある～(There is comma outside of the parentheses)
                                Erc = 9
                                GoTo Kigou_Error
                            End If
                            If Mid(strChar, Len(strChar), 1) = "1" Then
                                '括弧内～(Inside of the parentheses)
                                '１のケースが未定義～(Case of 1 isn't defined.)
                                Erc = 10
                                GoTo Kigou_Error
                            End If
                        ElseIf Mid(buf0, I, 2) = "()" Then
                            Erc = 8
                            GoTo Kigou_Error
                        End If

                        '条件文字を退避～(Saving the condition letter)
                        strText = Mid(buf0, I, 1)

                        Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                        If Erc <> 0 Then
                            Erc = -1
                            GoTo Kigou_Error
                        End If
                        Tx0 = Tx0 & strText
                        Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, strText.Length))
                        Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, strText.Length))

                        '変化符に挟まれた表示したままの部分のバッファを消去～(Deleting the buffer of part that displays[*] that became different sign of mind)
                        strText = ""

                    ' Inside a quoted literal no delimiter is split; the whole run up to the
                    ' closing quote is one token. Text already buffered before the quote gives
                    ' code 7 if it is "-" and code 2 otherwise.
                    Case "'"
                        'データがバッファにある時
                        If Len(strText) <> 0 Then
                            If strText = "-" Then
                                '文字列内にシングルクォーテーションがある～(There is single quote symbol inside of letters)
                                Erc = 7
                                GoTo Kigou_Error
                            Else
                                '文字列前にシングルクォーテーションが足りない～(Single quote symbol before letters are insufficient)
                                Erc = 2
                                GoTo Kigou_Error
                            End If
                        Else
                            '(I+1文字目から変化符までの長さを見る)()

                            If InStr(I + 1, buf0, "'") <> 0 Then
                                '文字列の長さを求める～(The length of letters is found)
                                J = InStr(I + 1, buf0, "'")

                                ' For buf0 = "'ab'+1" with I = 1, J = 4 and the token is "'ab'",
                                ' quotes included.
                                strText = Mid(buf0, I, J - I + 1)

                                Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                                If Erc <> 0 Then
                                    Erc = -1
                                    GoTo Kigou_Error
                                End If

                                Tx0 = Tx0 & strText
                                Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, strText.Length))
                                Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, strText.Length))

                                '最初のデータ出力までは変換せず～(Before first data is output, without changing)
                                If Len(Tx0) = 0 Then
                                    ' The literal stays buffered only if nothing has reached Tx0
                                    ' yet; otherwise the buffer is cleared.
                                    strText = Mid(buf0, I, J - I + 1)
                                Else
                                    strText = ""
                                End If

                                I = J
                            Else

                                'シングルクォーテーションが足りない～(Single quote symbol are insufficient)
                                Erc = 2

                                GoTo Kigou_Error
                            End If

                        End If

                    ' A lone "-" buffered just before the opening mark is allowed. It is kept in
                    ' strTemp and written ahead of the converted token without being passed
                    ' through Calc_KigouSub.
                    Case "#"
                        'データがバッファにあり、それが'-'でない時～()
                        If Len(strText) <> 0 And strText <> "-" Then

                            '文字列前に'#'が足りない～(Before letters,'#'is not enough)
                            Erc = 3
                            GoTo Kigou_Error
                        Else
                            '(I+1文字目から変化符までの長さを見る)()

                            If InStr(I + 1, buf0, "#") <> 0 Then
                                '文字列の長さを求める～(The length of letters is found)
                                J = InStr(I + 1, buf0, "#")

                                '変化符の後にマイナスがある場合、それは保護す～(Minus is exists after the symbol,that protects)
                                strTemp = strText

                                strText = Mid(buf0, I, J - I + 1)

                                Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                                If Erc <> 0 Then
                                    Erc = -1
                                    GoTo Kigou_Error
                                End If

                                Tx0 = Tx0 & strTemp & strText
                                ' The markers cover the kept minus and the token, so the minus
                                ' gets the token's keta too.
                                Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, (strTemp & strText).Length))
                                Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, (strTemp & strText).Length))

                                I = J
                                strText = ""
                            Else
                                '#が足りない～(#is not enough)
                                Erc = 3

                                GoTo Kigou_Error
                            End If
                        End If

                    ' Handled like "#", except that the closing mark is "｣", the error code is 4,
                    ' and, as in the quote case, the token stays buffered when Tx0 is still empty.
                    Case "｢"
                        'データがバッファにあり、それが'-'でない時～()
                        If Len(strText) <> 0 And strText <> "-" Then
                            Erc = 4

                            GoTo Kigou_Error
                        Else
                            '(I+1文字目から変化符までの長さを見る)()
                            If InStr(I + 1, buf0, "｣") <> 0 Then
                                '文字列の長さを求める～(The length of letters is found)
                                J = InStr(I + 1, buf0, "｣")

                                '変化符の後にマイナスがある場合、それは保護す～(Minus is exists after the symbol,that protects)
                                strTemp = strText

                                strText = Mid(buf0, I, J - I + 1)

                                Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                                If Erc <> 0 Then
                                    Erc = -1
                                    GoTo Kigou_Error
                                End If

                                Tx0 = Tx0 & strTemp & strText
                                Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, (strTemp & strText).Length))
                                Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, (strTemp & strText).Length))

                                If Len(Tx0) = 0 Then
                                    strText = Mid(buf0, I, J - I + 1)
                                Else
                                    strText = ""
                                End If


                                I = J
                            Else
                                '四則演算不可～(Four Arithmetic Operations Impossibility)
                                Erc = 4

                                GoTo Kigou_Error
                            End If
                        End If

                    ' Same handling as "#", closing on "]" with error code 5.
                    Case "["
                        'データがバッファにあり、それが'-'でない時～()
                        If Len(strText) <> 0 And strText <> "-" Then
                            Erc = 5

                            GoTo Kigou_Error
                        Else
                            '(I+1文字目から変化符までの長さを見る)()
                            If InStr(I + 1, buf0, "]") <> 0 Then
                                '文字列の長さを求める～(The length of letters is found)
                                J = InStr(I + 1, buf0, "]")

                                '変化符の後にマイナスがある場合、それは保護する～(Minus is exists after the symbol,that protects)
                                strTemp = strText

                                strText = Mid(buf0, I, J - I + 1)

                                Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                                If Erc <> 0 Then
                                    Erc = -1
                                    GoTo Kigou_Error
                                End If

                                Tx0 = Tx0 & strTemp & strText
                                Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, (strTemp & strText).Length))
                                Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, (strTemp & strText).Length))

                                I = J
                                strText = ""
                            Else
                                '四則演算不可～(Four Arithmetic Operations Impossibility)
                                Erc = 5

                                GoTo Kigou_Error
                            End If
                        End If

                    ' Any other character, including operators and letters, extends the current
                    ' token.
                    Case Else
                        '１字が不明なら～(If 1 letters is uncertain)

                        'データをバッファに繋き～(Taking the data in buffer)
                        strText = strText & Mid(buf0, I, 1)

                End Select
            Next I

            ' A token still buffered at the end of the text is converted and written without a
            ' trailing space.
            If Len(strText) <> 0 Then
                '変換
                Call Calc_KigouSub(Mode, In0, In1, La0, La1, L000, L001, K002, I000, Ne0, Ty0, strText, keta, keta2, strChar, strWork, Erc, Dsp, Msg)
                If Erc <> 0 Then
                    Erc = -1
                    GoTo Kigou_Error
                End If

                Tx0 = Tx0 & strText
                Tx1 = Tx1 & String.Concat(Enumerable.Repeat(keta, strText.Length))
                Tx2 = Tx2 & String.Concat(Enumerable.Repeat(keta2, strText.Length))
            End If

            ' A non-empty strChar here means the parentheses were not balanced. Code 6 then falls
            ' through to the error block below.
            If Len(strChar) <> 0 Then
                '括弧の数NG～(The number of parentheses is NG)
                Erc = 6
            Else
                Calc_Kigou = True
                Exit Function
            End If

' Reached by GoTo with a code already set, or by falling through with code 6.
Kigou_Error:
            If Erc = 0 Then
                ' With no code set, the number and description are taken from the Err object.
                Erc = Err.Number
                Msg = Msg & Err.Description
            Else
                Select Case Erc
                    ' Code -1 comes from a failed Calc_KigouSub call. Nothing is added, so Msg
                    ' holds whatever that call left in it.
                    Case -1
                        ' ｴﾗｰﾒｯｾｰｼﾞ
                    Case 1
                        Msg = Msg & "スペースの数が不正です。"
                    Case 2
                        Msg = Msg & " ' の数が一致しません。"
                    Case 3
                        Msg = Msg & " # の数が一致しません。"
                    Case 4
                        Msg = Msg & " ｢｣ の数が一致しません。"
                    Case 5
                        Msg = Msg & " [] の数が一致しません。"
                    Case 6
                        Msg = Msg & " () の数が一致しません。"
                    Case 7
                        ' This message quotes the whole original formula saved in buf0.
                        Msg = Msg & "計算式 " & buf0 & "は字種が不正です。"
                    Case 8
                        Msg = Msg & " () 内の設定がありません。"
                    Case 9
                        Msg = Msg & " () 外に , の設定があります。"
                    Case 10
                        Msg = Msg & " 関数以外の () 内に , の設定があります。"
                End Select
            End If

            ' The message box appears only when the caller asks for it through Dsp. Calc always
            ' passes 0.
            If Dsp <> 0 Then
                Beep()
                MsgBox(Msg, MsgBoxStyle.Critical, "確認")
            End If

            Return False

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' A code already set before the exception is kept; otherwise -1 marks the failure.
            If Erc = 0 Then Erc = -1

            Return False

        End Try

    End Function

End Class
