' Reads, writes and deletes T042 rows of the Sekkeisyo data set through the string-keyed position
' index _dicIndex_T042_L001_L002_I000_A001. It also resolves a formula text for Calc_Data and
' looks up T430 function definitions in the Sonota data set. Get_Data, Put_Data and Delete_Data
' build the same key from L001, L002, I000 and the A001 name, so a row written by Put_Data is
' found by the others only when all four parts match. Calc_Data first asks Get_Data for a stored
' row; when none exists it searches a ViewModel_KikaiUnten for a date-valid formula, runs Calc on
' it and saves the result with Put_Data. Exceptions are written to the event, file and message
' logs and turn into a False result.
Imports DalvoNor.Model
Imports FenleTra
Imports FenleTra.Model.Interface
Imports FenleTra.Model.Class
Imports FenleTra.ViewModel
Imports FenleTra.Common
Imports FenleTra.Common.Tools
Imports System.Collections.Concurrent

Partial Public Class ViewModel_Calc
    Inherits ViewModel_Base
#Region "Fields"

#End Region
    ''' <summary>
    ''' Resolves the name in Tx0 to a formula text and writes it back into Tx0, keeping any leading
    ''' minus. The stored T042 row is tried first, and the standard and then user formula tables are
    ''' searched only when Get_Data reports Erc = -1 (no row). On success Tx1 and Tx2 are set to "B"
    ''' and True is returned. Paths through Err_Calc_Data end with False.
    ''' </summary>
    Public Function Calc_Data(ByVal In0 As Integer, ByVal In1 As Integer,
                              ByVal La0 As Integer, ByVal La1 As Integer,
                              ByVal L000 As Long, ByVal L001 As Long, ByVal K002 As String,
                              ByVal I000 As Integer,
                              ByRef Tx0 As String, ByRef Tx1 As String, ByRef Tx2 As String,
                              ByVal Ne0 As DateTime,
                              ByVal Ty0 As Integer,
                              ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean
        Try
            Dim strTx0 As String = Tx0
            Dim strTx As String
            ' The leading minus is removed here and restored on Tx0 after the lookup, so "-X" and
            ' "X" share one stored entry and one result.
            If Left(strTx0, 1) = "-" Then
                strTx = Mid(strTx0, 2)
            Else
                strTx = strTx0
            End If

            Dim ix3 As Integer = Len(strTx)
            ' The full-width corner brackets are stripped only when ｢ is first and the first ｣ is
            ' the last character. For example "｢abc｣" becomes "abc", and "｢｣" becomes an empty
            ' name.
            If InStr(strTx, "｢") = 1 And InStr(strTx, "｣") = ix3 Then
                strTx = Mid(strTx, 2, ix3 - 2)
            End If


            Dim strTx_New As String
            Dim dtNe1 As DateTime, dtNe2 As DateTime
            Dim ix1 As Integer

            Dim L000_条 As Long = L000
            Dim L001_細 As Long = L001
            ' The first ten characters of K002 are read as a number, so "0000000123" followed by
            ' any suffix gives 123. Non-numeric text throws and ends in the Catch with False. The
            ' same expression is repeated for Calc and Put_Data below.
            Dim L002_経 As Long = CLng(Mid(K002, 1, 10))

            '検索キーの作成
            Dim A010_データ_変数値_ID_規格値_選択順 As String = ""
            Dim A011_データ_条件ID As String = ""
            Dim A012_データ_ユーザー歩掛 As String = ""

            Dim C010_金額 As Decimal = 0
            Dim I010_0_数値型_1_文字型 As Integer = 0
            Dim M010_0_定数変数_端数処理_エイリアス関数 As String = ""
            Dim M011_0_定数変数_設定PlusMinus用_経費_手修正 As String = ""

            ' Arguments bind by position to Get_Data's parameters, so strTx is the A001 lookup
            ' name and strTx_New receives the row's A010 column. The three A01x locals land one
            ' slot later, in A011 to A013. Only strTx_New and Erc are used afterwards.
            Get_Data(L000_条, L001_細, L002_経, I000, strTx, strTx_New,
                     A010_データ_変数値_ID_規格値_選択順, A011_データ_条件ID, A012_データ_ユーザー歩掛,
                     C010_金額, I010_0_数値型_1_文字型, M010_0_定数変数_端数処理_エイリアス関数, M011_0_定数変数_設定PlusMinus用_経費_手修正,
                     Erc, Dsp, Msg)
            ' Erc 0 means a T042 row exists, and its A010 text becomes the result without running
            ' Calc.
            If Erc = 0 Then
                Tx0 = strTx_New
                If Left(strTx0, 1) = "-" Then
                    Tx0 = "-" & Tx0
                End If
                Tx1 = "B"
                Tx2 = "B"
            ElseIf Erc = -1 Then
                ' Erc -1 from Get_Data only means that no row was found, so it is cleared before
                ' the table search.
                Erc = 0

                ' Pass 0 searches the standard formulas (T128) and pass 1 the user formulas
                ' (T228). The first match returns, so a standard formula wins over a user one that
                ' is valid on the same date.
                For ix1 = 0 To 1
                    ' A fresh ViewModel_KikaiUnten for the current data-set number is created on
                    ' each pass, and its dictionaries are filled below on demand.
                    Dim vm As New ViewModel_KikaiUnten(_intDataSet_Sekkeisyo_No)

                    ' The key is "S", then "0" for standard or "Z" for user, then one letter of
                    ' "KNU" picked by Ty0, then twenty zeros. For example, pass 1 with Ty0 = 2
                    ' gives "SZU" and the zeros. A Ty0 of 3 or more adds no letter, and a negative
                    ' Ty0 makes Mid throw.
                    Dim strKey1 As String =
                        "S" & Mid("0Z", ix1 + 1, 1) &
                        Mid("KNU", Ty0 + 1, 1) &
                        "00000000000000000000"

                    Select Case ix1
                        Case 0
                            ' The standard formulas for this key are loaded only if the dictionary
                            ' does not already hold it. A key that is still missing afterwards
                            ' skips this pass.
                            If vm._dicA000_T128_A000_D000_D001.ContainsKey(strKey1) = False Then
                                vm.Get_KikaiUnten_KeisanShiki_Hyoujyun(strKey1)
                            End If
                            If vm._dicA000_T128_A000_D000_D001.ContainsKey(strKey1) Then
                                For Each strKey2 As String In DirectCast(vm._dicA000_T128_A000_D000_D001(strKey1), Dictionary(Of String, String)).Keys
                                    ' Each key holds a start and an end date separated by a
                                    ' carriage return. Keys with unparsable dates are skipped, and
                                    ' a key without a second part throws once its first part
                                    ' parses.
                                    Dim strBuf2() As String = strKey2.Split(CChar(vbCr))
                                    If DateTime.TryParse(strBuf2(0), dtNe1) AndAlso DateTime.TryParse(strBuf2(1), dtNe2) Then
                                        ' The validity range is inclusive at both ends. A date
                                        ' stored without a time parses as midnight, so an end
                                        ' stored that way excludes later times on that day.
                                        If dtNe1 <= Ne0 And dtNe2 >= Ne0 Then
                                            ' Reassigning the loop variable only changes the local
                                            ' string, not the enumeration. It normalises both
                                            ' dates to yyyy/MM/dd so the second lookup does not
                                            ' depend on how the outer key wrote them.
                                            strKey2 = dtNe1.ToString("yyyy/MM/dd")
                                            strKey2 &= vbCr & dtNe2.ToString("yyyy/MM/dd")
                                            strKey2 &= vbCr & strKey1
                                            strKey2 &= vbCr & StrConv(strTx, VbStrConv.Lowercase + VbStrConv.Narrow) 'ハッシュテーブルのキーに使用

                                            ' The second key adds the lower-cased, narrowed name,
                                            ' so upper-case or full-width spellings of the same
                                            ' name reach the same entry.
                                            If vm._dicL003_L004_T128_D000_D001_A000_A010.ContainsKey(strKey2) Then
                                                Dim ddic As SortedDictionary(Of String, Integer) = DirectCast(vm._dicL003_L004_T128_D000_D001_A000_A010(strKey2), SortedDictionary(Of String, Integer))
                                                ' The smallest key of the sorted dictionary selects
                                                ' the T128 row whose M010 formula is used. An empty
                                                ' dictionary throws and ends in the Catch.
                                                strTx_New = vm._dsHyoujyun.T128(ddic(ddic.Keys(0))).M010_計算式
                                                '計算する
                                                Calc(CShort(La0), CShort(La1),
                                                     CInt(L000), CInt(L001), CInt(CLng(Mid(K002, 1, 10))),
                                                     CShort(I000), "", Ne0, CShort(Ty0),
                                                     strTx_New, Msg)
                                                If Not (Erc = 0) Then
                                                    Erc = -1
                                                    GoTo Err_Calc_Data
                                                End If

                                                ' Tx0 takes the formula text left by Calc, with the
                                                ' minus restored as in the stored-row path.
                                                Tx0 = strTx_New
                                                If Left(strTx0, 1) = "-" Then
                                                    Tx0 = "-" & Tx0
                                                End If
                                                Tx1 = "B"
                                                Tx2 = "B"
                                            Else
                                                ' Exit For leaves only the date-key loop, so a
                                                ' missing name ends the standard search and moves on
                                                ' to the user pass.
                                                Exit For
                                            End If

                                            ' The result is stored as a new or updated T042 row
                                            ' under the bracket-free name strTx, so the next
                                            ' Calc_Data for that name takes the Get_Data path. The
                                            ' other columns are written empty or zero.
                                            Me.Put_Data(L000, L001, CLng(Mid(K002, 1, 10)), I000, strTx, strTx_New, "", "", "", 0, 0, "", "", Erc, Dsp, Msg)
                                            If Not (Erc = 0) Then
                                                Erc = -1
                                                GoTo Err_Calc_Data
                                            End If
                                            ' Returning here stops at the first date range that
                                            ' both contains Ne0 and has an entry for the name.
                                            Return True
                                        End If
                                    End If
                                Next
                            End If
                        Case 1
                            ' Pass 1 runs the same lookup against the user formulas, loaded
                            ' through Get_KikaiUnten_KeisanShiki_User.
                            If vm._dicA000_T228_A000_D000_D001.ContainsKey(strKey1) = False Then
                                vm.Get_KikaiUnten_KeisanShiki_User(strKey1)
                            End If
                            If vm._dicA000_T228_A000_D000_D001.ContainsKey(strKey1) Then
                                For Each strKey2 As String In DirectCast(vm._dicA000_T228_A000_D000_D001(strKey1), Dictionary(Of String, String)).Keys
                                    Dim strBuf2() As String = strKey2.Split(CChar(vbCr))
                                    If DateTime.TryParse(strBuf2(0), dtNe1) AndAlso DateTime.TryParse(strBuf2(1), dtNe2) Then
                                        If dtNe1 <= Ne0 And dtNe2 >= Ne0 Then
                                            strKey2 = dtNe1.ToString("yyyy/MM/dd")
                                            strKey2 &= vbCr & dtNe2.ToString("yyyy/MM/dd")
                                            strKey2 &= vbCr & strKey1
                                            strKey2 &= vbCr & StrConv(strTx, VbStrConv.Lowercase + VbStrConv.Narrow) 'ハッシュテーブルのキーに使用

                                            ' Unlike pass 0, a missing entry here does not stop
                                            ' the loop, so later date ranges of the same key are
                                            ' still tried.
                                            If vm._dicL003_L004_T228_D000_D001_A000_A010.ContainsKey(strKey2) Then
                                                Dim ddic As SortedDictionary(Of String, Integer) = DirectCast(vm._dicL003_L004_T228_D000_D001_A000_A010(strKey2), SortedDictionary(Of String, Integer))
                                                ' The row of the first sorted key in T228 supplies
                                                ' the user formula.
                                                strTx_New = vm._dsUser.T228(ddic(ddic.Keys(0))).M010_計算式
                                                '計算する
                                                Calc(CShort(La0), CShort(La1),
                                                     CInt(L000), CInt(L001), CInt(CLng(Mid(K002, 1, 10))),
                                                     CShort(I000), "", Ne0, CShort(Ty0),
                                                     strTx_New, Msg)
                                                If Not (Erc = 0) Then
                                                    Erc = -1
                                                    GoTo Err_Calc_Data
                                                End If

                                                Tx0 = strTx_New
                                                If Left(strTx0, 1) = "-" Then
                                                    Tx0 = "-" & Tx0
                                                End If
                                                Tx1 = "B"
                                                Tx2 = "B"


                                                ' As in pass 0, the found formula is stored under
                                                ' strTx through Put_Data.
                                                Me.Put_Data(L000, L001, CLng(Mid(K002, 1, 10)), I000, strTx, strTx_New, "", "", "", 0, 0, "", "", Erc, Dsp, Msg)
                                                If Not (Erc = 0) Then
                                                    Erc = -1
                                                    GoTo Err_Calc_Data
                                                End If
                                                Return True
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                    End Select
                Next
            End If
            ' This is reached when a row was found or when neither pass matched. In the latter
            ' case Tx0, Tx1 and Tx2 keep their incoming values and True is still returned.
            Return True

' The label is entered only by GoTo. Erc 0 would take the number and text of the current Err
' object, -1 and 0 add nothing, and 1 and 2 append messages naming Tx1.
Err_Calc_Data:
            If Erc = 0 Then
                Erc = Err.Number
                Msg &= Err.Description
            Else
                Select Case Erc
                    Case -1 To 0
                    Case 2
                        Msg &= Tx1 & "の字種は不正です。"
                    Case 1
                        Msg &= "演算子 " & Tx1 & "は不正です。"
                    Case Else
                End Select
            End If
            ' Dsp is an Integer tested as a Boolean, so any non-zero value beeps and shows Msg in
            ' a critical box. Control then leaves the Try and falls off the function's end, which
            ' returns False.
            If Dsp Then
                Beep()
                MsgBox(Msg, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxHelp, "確認")
            End If

        Catch ex As Exception
            ' Every exception is logged as a warning with id 1 to all three logs, and the ByRef
            ' outputs keep whatever was set before the failure.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the T042 row stored under the key Put_Data uses and drops its index entry, so a
    ''' later Put_Data with that key adds a new row. A001 is matched as given, without the bracket
    ''' stripping that Get_Data does. Erc, Dsp and Msg are passed by value, so the Boolean is the
    ''' only result, and a missing key is not an error.
    ''' </summary>
    Public Function Delete_Data(ByVal L000 As Long, ByVal L001 As Long, ByVal L002 As Long, ByVal I000 As Integer,
                           ByVal A001 As String, ByVal A010 As String, ByVal A011 As String, ByVal A012 As String, ByVal A013 As String,
                           ByVal C010 As Decimal, ByVal I010 As Integer, ByVal m010 As String, ByVal M011 As String,
                           ByVal Erc As Long, ByVal Dsp As Integer, ByVal Msg As String) As Boolean
        Try
            Dim strKey1 As String
            ' Ten-zero format strings pad L001, so 42 becomes "0000000042" and equal numbers
            ' always give equal key text. L000 is not part of the key.
            strKey1 = L001.ToString(StrDup(10, "0"c))
            strKey1 &= vbCr & L002.ToString(StrDup(10, "0"c))
            strKey1 &= vbCr & I000.ToString(StrDup(5, "0"c))
            strKey1 &= vbCr & A001
            If Me._dicIndex_T042_L001_L002_I000_A001.ContainsKey(strKey1) Then
                Dim ix0 As Integer = Me._dicIndex_T042_L001_L002_I000_A001(strKey1)
                ' The row is reached by the position held in the index and marked through
                ' DataRow.Delete.
                CType(Me._dsSekkeisyo.T042.Rows(ix0), DataSet_Sekkeisyo.T042Row).Delete()
                Me._dicIndex_T042_L001_L002_I000_A001.Remove(strKey1)
            End If
            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データ
    ''' </summary>
    ''' <param name="L000">設計書No</param>
    ''' <param name="L001">積算No</param>
    ''' <param name="L002">階層ID</param>
    ''' <param name="I000">0_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費</param>
    ''' <param name="A001">Key_変数名_一覧名_規格順序_選択順</param>
    ''' <param name="A010">データ_変数値_ID_規格値_選択順</param>
    ''' <param name="A011">データ_条件ID</param>
    ''' <param name="A012">データ_ユーザー歩掛</param>
    ''' <param name="A013">データ_出力順位</param>
    ''' <param name="C010">金額</param>
    ''' <param name="I010">0_数値型_1_文字型</param>
    ''' <param name="m010">0_定数変数_端数処理_エイリアス関数</param>
    ''' <param name="M011">0_定数変数_設定PlusMinus用_経費_手修正</param>
    ''' <remarks>区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費</remarks>
    Public Function Get_Data(ByVal L000 As Long, ByVal L001 As Long, ByVal L002 As Long, ByRef I000 As Integer,
                           ByRef A001 As String, ByRef A010 As String, ByRef A011 As String, ByRef A012 As String, ByRef A013 As String,
                           ByRef C010 As Decimal, ByRef I010 As Integer, ByRef m010 As String, ByRef M011 As String,
                           ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean
        Try
            Dim strKey1 As String
            ' A001 loses one pair of enclosing ｢｣ or [] brackets before the key is built, so
            ' "[abc]", "｢abc｣" and "abc" find the same row.
            If (Left(A001, 1) = "｢" And Right(A001, 1) = "｣") Or (Left(A001, 1) = "[" And Right(A001, 1) = "]") Then
                strKey1 = Mid(A001, 2, Len(A001) - 2)
            Else
                strKey1 = A001
            End If

            Dim strKey2 As String
            ' The key layout matches Put_Data and Delete_Data: L001 and L002 as ten digits, I000
            ' as five, then the name, joined by carriage returns. For example 1, 2, 0 and "abc"
            ' give "0000000001", "0000000002", "00000" and "abc". L000 is ignored.
            strKey2 = L001.ToString(StrDup(10, "0"c))
            strKey2 &= vbCr & L002.ToString(StrDup(10, "0"c))
            strKey2 &= vbCr & I000.ToString(StrDup(5, "0"c))
            strKey2 &= vbCr & strKey1

            Dim ix0 As Integer
            If Me._dicIndex_T042_L001_L002_I000_A001.ContainsKey(strKey2) Then
                ix0 = Me._dicIndex_T042_L001_L002_I000_A001(strKey2)
                ' Each nullable column falls back to "" or 0, so callers never receive DBNull.
                If Not (Me._dsSekkeisyo.T042(ix0).IsA010_データ_変数値_ID_規格値_選択順Null) Then
                    A010 = Me._dsSekkeisyo.T042(ix0).A010_データ_変数値_ID_規格値_選択順
                Else
                    A010 = ""
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsA011_データ_条件IDNull) Then
                    A011 = Me._dsSekkeisyo.T042(ix0).A011_データ_条件ID
                Else
                    A011 = ""
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsA012_データ_ユーザー歩掛Null) Then
                    A012 = Me._dsSekkeisyo.T042(ix0).A012_データ_ユーザー歩掛
                Else
                    A012 = ""
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsA013_データ_出力順位Null) Then
                    A013 = Me._dsSekkeisyo.T042(ix0).A013_データ_出力順位
                Else
                    A013 = ""
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsC010_金額Null) Then
                    C010 = Me._dsSekkeisyo.T042(ix0).C010_金額
                Else
                    C010 = 0
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsI010_0_数値型_1_文字型Null) Then
                    I010 = Me._dsSekkeisyo.T042(ix0).I010_0_数値型_1_文字型
                Else
                    I010 = 0
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsM010_0_定数変数_端数処理_エイリアス関数Null) Then
                    m010 = Me._dsSekkeisyo.T042(ix0).M010_0_定数変数_端数処理_エイリアス関数
                Else
                    m010 = ""
                End If

                If Not (Me._dsSekkeisyo.T042(ix0).IsM011_0_定数変数_設定PlusMinus用_経費_手修正Null) Then
                    M011 = Me._dsSekkeisyo.T042(ix0).M011_0_定数変数_設定PlusMinus用_経費_手修正
                Else
                    M011 = ""
                End If

                ' Erc 0 means a row was copied out, and -1 means the key is unknown and the
                ' outputs are left as passed in. True is returned in both cases, so callers must
                ' test Erc.
                Erc = 0
            Else

                Erc = -1
            End If
            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データ
    ''' </summary>
    ''' <param name="L000">設計書No</param>
    ''' <param name="L001">積算No</param>
    ''' <param name="L002">階層ID</param>
    ''' <param name="I000">0_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費</param>
    ''' <param name="A001">Key_変数名_一覧名_規格順序_選択順</param>
    ''' <param name="A010">データ_変数値_ID_規格値_選択順</param>
    ''' <param name="A011">データ_条件ID</param>
    ''' <param name="A012">データ_ユーザー歩掛</param>
    ''' <param name="A013">データ_出力順位</param>
    ''' <param name="C010">金額</param>
    ''' <param name="I010">0_数値型_1_文字型</param>
    ''' <param name="m010">0_定数変数_端数処理_エイリアス関数</param>
    ''' <param name="M011">0_定数変数_設定PlusMinus用_経費_手修正</param>
    Public Function Put_Data(ByVal L000 As Long, ByVal L001 As Long, ByVal L002 As Long, ByVal I000 As Integer,
                           ByVal A001 As String, ByVal A010 As String, ByVal A011 As String, ByVal A012 As String, ByVal A013 As String,
                           ByVal C010 As Decimal, ByVal I010 As Integer, ByVal m010 As String, ByVal M011 As String,
                           ByVal Erc As Long, ByVal Dsp As Integer, ByVal Msg As String) As Boolean
        ' The key is built from A001 exactly as given, so a name that Get_Data reads with brackets
        ' must be passed here without them, as Calc_Data does with strTx.
        Try
            Dim strKey1 As String
            strKey1 = L001.ToString(StrDup(10, "0"c))
            strKey1 &= vbCr & L002.ToString(StrDup(10, "0"c))
            strKey1 &= vbCr & I000.ToString(StrDup(5, "0"c))
            strKey1 &= vbCr & A001

            Dim ix0 As Integer
            ' An existing row is overwritten column by column, while its key columns and L000 stay
            ' as first written.
            If Me._dicIndex_T042_L001_L002_I000_A001.ContainsKey(strKey1) Then
                ix0 = Me._dicIndex_T042_L001_L002_I000_A001(strKey1)
                With Me._dsSekkeisyo.T042(ix0)
                    .A010_データ_変数値_ID_規格値_選択順 = A010
                    .A011_データ_条件ID = A011
                    .A012_データ_ユーザー歩掛 = A012
                    .A013_データ_出力順位 = A013

                    .C010_金額 = C010
                    ' CShort throws for an I010 outside the Int16 range, and the CInt conversions
                    ' of L000 to L002 below throw for Long values outside Integer. Both end in the
                    ' Catch with False.
                    .I010_0_数値型_1_文字型 = CShort(I010)
                    .M010_0_定数変数_端数処理_エイリアス関数 = m010
                    .M011_0_定数変数_設定PlusMinus用_経費_手修正 = M011
                End With
            Else
                Dim w_row As DataSet_Sekkeisyo.T042Row
                w_row = Me._dsSekkeisyo.T042.NewT042Row
                With w_row
                    .L000_設計書No = CInt(L000)
                    .L001_積算No = CInt(L001)
                    .L002_階層ID = CInt(L002)
                    .I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = CShort(I000)
                    .A001_Key_変数名_一覧名_規格順序_選択順 = A001

                    .A010_データ_変数値_ID_規格値_選択順 = A010
                    .A011_データ_条件ID = A011
                    .A012_データ_ユーザー歩掛 = A012
                    .A013_データ_出力順位 = A013

                    .C010_金額 = C010
                    .I010_0_数値型_1_文字型 = CShort(I010)
                    .M010_0_定数変数_端数処理_エイリアス関数 = m010
                    .M011_0_定数変数_設定PlusMinus用_経費_手修正 = M011
                End With
                Me._dsSekkeisyo.T042.AddT042Row(w_row)
                ' The new row's index is recorded as its position, the last row of T042.
                Me._dicIndex_T042_L001_L002_I000_A001.Add(strKey1, Me._dsSekkeisyo.T042.Rows.Count - 1)
            End If
            ' Erc, Dsp and Msg are by value here as well, so True or False is the only outcome the
            ' caller sees.
            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up a T430 definition of the Sonota data set by code and category and copies its
    ''' columns into the ByRef outputs. The code is A010 with one pair of ｢｣ removed (square
    ''' brackets are kept), lower-cased and narrowed, then joined with I000 by a carriage return.
    ''' Erc starts at -1 and becomes 0 only when a row is taken. True is returned either way unless
    ''' an exception occurs.
    ''' </summary>
    Public Function Get_Kansuu(ByVal L000 As Long, ByVal I000 As Integer, ByVal A000 As String, ByVal L003 As Long,
                           ByRef I010 As Integer, ByRef A010 As String, ByRef A011 As String, ByRef m010 As String,
                           ByRef IFie As Integer, ByRef IDat As Integer, ByRef A030 As String, ByRef A031 As String, ByRef I020 As Integer, ByRef M020 As String,
                           ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String) As Boolean
        Dim strCode As String, strKey1 As String
        Dim ddic As SortedDictionary(Of String, Integer)

        Try
            Erc = -1
            If (Left(A010, 1) = "｢" And Right(A010, 1) = "｣") Then
                strCode = Mid(A010, 2, Len(A010) - 2)
            Else
                strCode = A010
            End If
            ' Normalising makes the match insensitive to case and width, so full-width "ＳＵＭ" and
            ' "Sum" both become "sum".
            strKey1 = StrConv(strCode, VbStrConv.Lowercase + VbStrConv.Narrow)
            strKey1 &= vbCr & I000.ToString
            If Me._dicA000_I010_L003_T430_A010_I000.ContainsKey(strKey1) Then
                ddic = DirectCast(Me._dicA000_I010_L003_T430_A010_I000(strKey1), SortedDictionary(Of String, Integer))
                For Each strKey As String In ddic.Keys
                    Dim strBuf() As String = strKey.Split(CChar(vbCr))

                    ' Inner keys begin with the category, followed by a carriage return. An empty
                    ' A000 takes the first key in sorted order; otherwise the first key whose
                    ' category equals A000 is taken.
                    If String.IsNullOrEmpty(A000) OrElse strBuf(0) = A000 Then
                        Dim ix0 As Integer = ddic(strKey)
                        ' A000 and L003 are parameters taken by value, so these assignments change
                        ' only the local copies.
                        A000 = Me._dsSonota.T430(ix0).A000_区分
                        I010 = Me._dsSonota.T430(ix0).I010_0_変数_1_定数_2_関数_3_演算子_4_データ
                        L003 = Me._dsSonota.T430(ix0).L003_行
                        If Not (Me._dsSonota.T430(ix0).IsA011_フォーマットNull) Then
                            A011 = Me._dsSonota.T430(ix0).A011_フォーマット
                        Else
                            A011 = ""
                        End If
                        If Not (Me._dsSonota.T430(ix0).IsM010_定数_関数式_エイリアス関数_ユーザー関数Null) Then
                            m010 = Me._dsSonota.T430(ix0).M010_定数_関数式_エイリアス関数_ユーザー関数
                        Else
                            m010 = ""
                        End If

                        If Not (Me._dsSonota.T430(ix0).IsA030_テーブル名Null) Then
                            A030 = Me._dsSonota.T430(ix0).A030_テーブル名
                        Else
                            A030 = ""
                        End If
                        If Not (Me._dsSonota.T430(ix0).IsA031_フィールド名Null) Then
                            A031 = Me._dsSonota.T430(ix0).A031_フィールド名
                        Else
                            A031 = ""
                        End If
                        If Not (Me._dsSonota.T430(ix0).IsI020_0_数値型_1_文字型_2_ブール_3_日付型Null) Then
                            I020 = Me._dsSonota.T430(ix0).I020_0_数値型_1_文字型_2_ブール_3_日付型
                        Else
                            I020 = 0
                        End If
                        If Not (Me._dsSonota.T430(ix0).IsM020_ヘルプコンテキストNull) Then
                            M020 = Me._dsSonota.T430(ix0).M020_ヘルプコンテキスト
                        Else
                            M020 = ""
                        End If
                        ' Finds the first column, in table order, whose name starts with "I" and
                        ' IFie in three digits, so IFie 5 gives "I005". A non-null value is copied
                        ' to IDat as Integer, and a null leaves IDat unchanged. With IFie 10 the
                        ' prefix "I010" matches the I010 column read above.
                        For Each col As DataColumn In Me._dsSonota.T430.Columns
                            If col.ColumnName.StartsWith("I" & IFie.ToString(StrDup(3, "0"c))) Then
                                If IsDBNull(DirectCast(Me._dsSonota.T430(ix0), DataSet_Sonota.T430Row).Item(col.ColumnName)) Then
                                    Exit For
                                Else
                                    IDat = CInt(DirectCast(Me._dsSonota.T430(ix0), DataSet_Sonota.T430Row).Item(col.ColumnName))
                                    Exit For
                                End If
                            End If
                        Next
                        ' Only the first matching inner key is used.
                        Erc = 0
                        Exit For
                    End If
                Next
            End If
            ' A missing code or no category match leaves Erc at -1 and the outputs untouched, and
            ' True is still returned.
            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

End Class
