' Supplies two settings view models built on ViewModel_PropertyData_Base, plus numeric conversion
' helpers for the design-document model. The system settings model first builds a default text
' value for each INI key. It then overlays values read from the T330 table of the learning
' DataSet, which is kept in the application's Properties under "dataset_gakusyu". Lookups check
' regions 2, 1 and 0 in turn. Saving goes the other way: each key/value pair is written into a
' region 2 row of that same in-memory DataSet, editing the row if it exists and adding one
' otherwise. The read path fills T330 for form "INI" itself before looking up rows, while the save
' path does no fill of its own and sees only rows already in the table.
Imports System.ComponentModel
Imports DalvoNor.Model
Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra
Imports FenleTra.WPF
Imports FenleTra.ViewModel
Partial Public Class ViewModel_PropertyData_設計書
    Inherits ViewModel_PropertyData_Base

#Region "Contens"
#End Region

#Region "変数値設定"
    ''' <summary>
    ''' Converts Value to Decimal into decRet and returns True on success. IsNumeric screens out
    ''' Nothing and non-numeric text first, returning False with decRet untouched; conversion errors
    ''' are logged and also give False.
    ''' </summary>
    Private Function SetValueToDecimal(Value As Object, ByRef decRet As Decimal) As Boolean
        Try
            If IsNumeric(Value) Then
                ' TryParse works on Value's string form under the current culture and sets decRet
                ' to 0 when it fails. CDec then gets a second try with VB's own conversion rules.
                ' If CDec throws, the caller gets False with decRet already 0.
                If Not Decimal.TryParse(Value, decRet) Then
                    decRet = CDec(Value)
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ' Only the exception message is logged, as an error with event id 0; the method then
            ' reports failure instead of letting the exception reach the caller.
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Double counterpart of the Decimal helper, with the same flow: an IsNumeric gate, TryParse, a
    ''' VB conversion fallback and logging on exception.
    ''' </summary>
    Private Function SetValueToDouble(Value As Object, ByRef dblRet As Double) As Boolean
        Try
            If IsNumeric(Value) Then
                ' Example: "&H10" passes IsNumeric but Double.TryParse rejects it, so CDbl reads
                ' it as hexadecimal and dblRet becomes 16.
                If Not Double.TryParse(Value, dblRet) Then
                    dblRet = CDbl(Value)
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Single counterpart; the result carries Single precision, so a value such as 0.1 is held only
    ''' approximately.
    ''' </summary>
    Private Function SetValueToSingle(Value As Object, ByRef sinRet As Single) As Boolean
        Try
            If IsNumeric(Value) Then
                If Not Single.TryParse(Value, sinRet) Then
                    sinRet = CSng(Value)
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Integer counterpart. Integer.TryParse accepts only whole-number text, so any text with a
    ''' fractional part goes through the CInt fallback.
    ''' </summary>
    Private Function SetValueToInteger(Value As Object, ByRef intRet As Integer) As Boolean
        Try
            If IsNumeric(Value) Then
                ' Example: "2.5" passes IsNumeric and fails TryParse, and CInt rounds half to
                ' even, giving 2, while "3.5" gives 4. Text beyond the Integer range makes CInt
                ' throw, which is logged and returns False.
                If Not Integer.TryParse(Value, intRet) Then
                    intRet = CInt(Value)
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Short version; the ByRef target is named intRet but holds a Short, so only -32768 to 32767
    ''' can succeed.
    ''' </summary>
    Private Function SetValueToShort(Value As Object, ByRef intRet As Short) As Boolean
        Try
            If IsNumeric(Value) Then
                ' Example: "40000" passes IsNumeric but fails TryParse for being out of range.
                ' CShort then overflows, so the result is False after logging, with intRet left at
                ' 0.
                If Not Short.TryParse(Value, intRet) Then
                    intRet = CShort(Value)
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Updates a nullable Integer in place. Taisyo is replaced only when Value is a boxed Integer;
    ''' Nothing, strings and other types leave Taisyo as it came in, and the caller gets no result
    ''' saying which happened.
    ''' </summary>
    Private Sub SetValueToInteger(ByRef Taisyo As Integer?, Value As Object, DefaultValue As Integer?)

        If Value Is Nothing Then
        Else
            If (TypeOf (Value) Is String) Then
            ElseIf (TypeOf (Value) Is Integer) Then
                Taisyo = CInt(Value)
            ElseIf Not (TypeOf (Value) Is Integer?) Then
            ElseIf Not (TypeOf (Value) Is Integer) Then
            Else
            End If
        End If

        If Not Taisyo.HasValue Then
        End If

    End Sub
#End Region

#Region "データベース処理"

    ''' <summary>
    ''' Overrides the base update hook with a fixed False, so a caller saving through the base type
    ''' always sees a failure result and no row is touched for this model.
    ''' </summary>
    Public Overrides Function UpdatePropertyData(ByVal dicPrm As Dictionary(Of String, Object),
                                      ByVal dicProperty As Dictionary(Of String, Object)) As Boolean
        'このビューモデル対象外
        Return False
    End Function

#End Region

End Class
''' <summary>
''' Settings view model for system-wide INI keys. Reads merge stored values over built-in defaults,
''' and saves write into the region 2 rows of the shared T330 table.
''' </summary>
Public Class ViewModel_PropertyData_システム
    Inherits ViewModel_PropertyData_Base

    ''' <summary>
    ''' Passes only dicProperty on to the single-argument overload, which does the loading and
    ''' creates the dictionary when it is Nothing.
    ''' </summary>
    Public Overrides Function GetPropertyData(ByVal dicPrm As Dictionary(Of String, Object), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
#Region "データセット"
        Return GetPropertyData(dicProperty)
#End Region
    End Function

    ''' <summary>
    ''' Builds the default value, as text, for each known INI key by walking indices 0 to 108
    ''' through a Select Case, where each index names one key and its default. Several defaults
    ''' depend on kijyundi; for example, FontSize becomes "11" when kijyundi is 3 and "10"
    ''' otherwise. Every result is a string, even when it stands for a number or a flag.
    ''' </summary>
    Private Function GetPropertyInitialValue() As Dictionary(Of String, Object)
        Dim skDic As New FenleTra.Common.Dictionary
        Dim dicWork As New Dictionary(Of String, Object)

        ' strKeyName and strValue are declared outside the loop and keep their values between
        ' passes; each Case sets both, so nothing carries over for indices 0 to 108.
        Dim strKeyName As String
        Dim strValue As String
        ' kijyundi selects the variant defaults below; the branches test for the values 1, 3, 4,
        ' 5, 9 and 10.
        Dim kijyundi As Integer

        Try

            ' The upper bound must match the last Case; an index with no Case would keep the
            ' previous pass's key and value and write that key a second time.
            For i = 0 To 108
                Select Case i
                    Case 0
                        strKeyName = "ﾂｰﾙﾊﾞｰ"
                        strValue = "-1"  '表示
                    Case 1
                        strKeyName = "ｽﾃｰﾀｽﾊﾞｰ"
                        strValue = "-1"
                    Case 2
                        strKeyName = "ﾌｧﾝｸｼｮﾝ"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "0"
                        Else
                            strValue = "-1"  'ﾌｧﾝｸｼｮﾝキー表示
                        End If
                    Case 3
                        strKeyName = "出力会社名"
                        strValue = ""
                    Case 4
                        strKeyName = "ﾊﾞｯｸ画面"
                        ' kijyundi 1, 4 or 5 picks the first value, and any other kijyundi picks
                        ' the second.
                        If kijyundi = 1 OrElse kijyundi = 4 OrElse kijyundi = 5 Then
                            strValue = "16777088"
                        Else
                            strValue = "8421504"
                        End If
                    Case 5
                        strKeyName = "現在位置"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "8421631"
                        Else
                            strValue = "16777215"
                        End If
                    Case 6
                        strKeyName = "FontBold"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "-1"
                        Else
                            strValue = "0"
                        End If
                    Case 7
                        strKeyName = "FontItalic"
                        strValue = "0"
                    Case 8
                        strKeyName = "FontName"
                        strValue = "ＭＳ ゴシック"
                    Case 9
                        strKeyName = "FontSize"
                        If kijyundi = 3 Then
                            strValue = "11"

                        Else
                            strValue = "10"
                        End If
                    Case 10
                        strKeyName = "ActiveBarFontBold"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "-1"
                        Else
                            strValue = "0"
                        End If
                    Case 11
                        strKeyName = "ActiveBarFontItalic"
                        strValue = "0"
                    Case 12
                        strKeyName = "ActiveBarFontName"
                        strValue = "ＭＳ ゴシック"
                    Case 13
                        strKeyName = "ActiveBarFontSize"
                        If kijyundi = 3 Then
                            strValue = "11"
                        Else
                            strValue = "10"
                        End If
                    Case 14
                        strKeyName = "ｽﾀｰﾄﾒﾆｭｰ"
                        strValue = "0"
                    Case 15
                        strKeyName = "選択ｲﾒｰｼﾞ"
                        strValue = "2"
                    Case 16
                        strKeyName = "選択ｽﾀｲﾙ"
                        strValue = "3"
                    Case 17
                        strKeyName = "ﾂｰﾙｲﾒｰｼﾞ"
                        strValue = "2"
                    Case 18
                        strKeyName = "ﾂｰﾙｽﾀｲﾙ"
                        strValue = "3"
                    Case 19     '20110323追加
                        strKeyName = "出力住所"
                        strValue = ""
                    Case 20
                        strKeyName = "出力氏名"
                        strValue = ""
                    Case 21
                        strKeyName = "日付の書式"     '20140325
                        strValue = "0"
                    Case 22
                        strKeyName = "内訳Format"
                        strValue = "内訳表0#号"
                    Case 23
                        strKeyName = "特単Format"
                        strValue = "特単表00#号"
                    Case 24
                        strKeyName = "特基Format"
                        strValue = "特基礎00#号"
                    Case 25
                        strKeyName = "特損Format"
                        strValue = "特損料0#号"
                    Case 26
                        strKeyName = "体系Format"
                        strValue = "体系0#号"
                    Case 27
                        strKeyName = "内訳No"
                        strValue = "1"
                    Case 28
                        strKeyName = "特単No"
                        strValue = "1"
                    Case 29
                        strKeyName = "特基No"
                        strValue = "1"
                    Case 30
                        strKeyName = "特損No"
                        strValue = "1"
                    Case 31
                        strKeyName = "体系No"
                        strValue = "1"
                    Case 32
                        strKeyName = "水替計算式"
                        ' Stored as expression text, not evaluated here. Read as written, an
                        ' amount under 400000 gives 8, and an amount of 1,000,000 gives 25.4 * 2 -
                        ' 32.2 = 18.6 before the 切り捨て step to 0 digits.
                        strValue = "iif(水替対象額 < 400000, 8, 切り捨て(25.4 * (log(水替対象額 / 10000) / log(10)) - 32.2, 0))"
                    Case 33
                        strKeyName = "ｲﾝﾀｰﾈｯﾄ"
                        ' Picks one web address for kijyundi 1, 4 or 5, another for 3 or 9, a
                        ' third for 10 and a general one otherwise; the next key uses the same
                        ' grouping but leaves 3 and 9 empty.
                        Select Case kijyundi
                            Case 1, 4, 5
                                strValue = "http://www.partner-one.example/"
                            Case 3, 9         '国土交通省、旧建設省
                                strValue = "http://www.partner-two.example/"
                            Case 10
                                strValue = "http://www.partner-three.example/"
                            Case Else
                                strValue = "http://www.vendor.example/support/support.htm"
                        End Select
                    Case 34
                        strKeyName = "Webﾍﾟｰｼﾞ"
                        Select Case kijyundi
                            Case 1, 4, 5
                                strValue = "http://www.partner-one.example/"
                            Case 3, 9         '国土交通省、旧建設省
                                strValue = ""
                            Case 10
                                strValue = "http://www.partner-three.example/"
                            Case Else
                                strValue = "http://www.vendor.example/"
                        End Select
                    Case 35
                        strKeyName = "階層選択"
                        If kijyundi = 1 OrElse kijyundi = 4 OrElse kijyundi = 5 Then
                            strValue = "0"
                        Else
                            strValue = "1"
                        End If
                    Case 36
                        strKeyName = "端数処理"
                        strValue = "0"
                    Case 37
                        strKeyName = "数量条件未入力"
                        strValue = "1"
                    Case 38
                        strKeyName = "標準帳票ﾊﾟﾀｰﾝ表示"
                        strValue = "0"
                    Case 39
                        strKeyName = "設計書書き出しﾒｯｾｰｼﾞ"
                        strValue = "1"
                    Case 40
                        strKeyName = "電卓自動表示"
                        strValue = "1"
                        ''2011.01.31
                    Case 41
                        ' 標基Format, 標損Format, 標基No and 標損No are set here and again at indices 84,
                        ' 85, 88 and 89. Whichever value ValueSet keeps is what ends up in
                        ' dicWork, and both places give the same text.
                        strKeyName = "標基Format"
                        strValue = ""
                    Case 42
                        strKeyName = "標損Format"
                        strValue = ""
                    Case 43
                        strKeyName = "標内Format"
                        strValue = ""
                    Case 44
                        strKeyName = "標基Max"
                        strValue = "3000"
                    Case 45
                        strKeyName = "標損Max"
                        strValue = "3000"
                    Case 46
                        strKeyName = "標内Max"
                        strValue = "3000"
                    Case 47
                        strKeyName = "標基No"
                        strValue = "1"
                    Case 48
                        strKeyName = "標損No"
                        strValue = "1"
                    Case 49
                        strKeyName = "標内No"
                        strValue = "1"
                        ''2011.02.05
                    Case 50
                        strKeyName = "入力形式"
                        ' Unlike most groupings here, only kijyundi 1 or 4 gets "0"; kijyundi 5
                        ' falls to "1".
                        If kijyundi = 1 OrElse kijyundi = 4 Then
                            strValue = "0"
                        Else
                            strValue = "1"
                        End If
                    Case 51
                        strKeyName = "明細行数"
                        strValue = "9"
                    Case 52
                        strKeyName = "単価(基本単価)"
                        strValue = "0"
                    Case 53
                        strKeyName = "単価(市場単価)"
                        strValue = "4"
                    Case 54
                        strKeyName = "新積算体系入力"
                        strValue = "1"
                    Case 55
                        strKeyName = "新積算体系標準ﾕｰｻﾞｰ"
                        strValue = "0"
                    Case 56
                        strKeyName = "階層形式画面色"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "1"
                        Else
                            strValue = "0"
                        End If
                    Case 57
                        strKeyName = "階層形式表示ﾚﾍﾞﾙ"
                        strValue = "4"
                    Case 58
                        strKeyName = "階層形式詳細表示"
                        strValue = "1"
                    Case 59
                        strKeyName = "階層形式単位表示"
                        strValue = "1"
                    Case 60
                        strKeyName = "ﾀﾞｳﾝﾛｰﾄﾞﾒﾝﾃﾅﾝｽ"
                        Select Case kijyundi
                            Case 1, 4, 5
                                strValue = "1"
                            Case 3, 9
                                strValue = "1"
                            Case Else
                                strValue = "0"
                        End Select
                    Case 61
                        strKeyName = "ﾀﾞｳﾝﾛｰﾄﾞﾒﾝﾃﾅﾝｽ最低速度"
                        strValue = "50000"
                    Case 62
                        strKeyName = "ﾀﾞｳﾝﾛｰﾄﾞﾒﾝﾃﾅﾝｽ推奨速度"
                        strValue = "200000"
                    Case 63
                        strKeyName = "ｺｰﾄﾞ検索用枝番号桁数"
                        strValue = "2"
                    Case 64
                        strKeyName = "諸雑費端数処理"
                        strValue = "0"
#Region "PDF印刷"
                    Case 65
                        strKeyName = "総括表示"
                        Select Case kijyundi
                            Case 1, 4, 5
                                strValue = "0"
                            Case 3, 9
                                strValue = "0"
                            Case Else
                                strValue = "0"
                        End Select
                    Case 66
                        strKeyName = "最低制限価格計算"
                        Select Case kijyundi
                            Case 1, 4, 5
                                strValue = "0"
                            Case 3, 9
                                strValue = "0"
                            Case Else
                                strValue = "0"
                        End Select
#End Region
                    Case 67
                        strKeyName = "見積単価表示"
                        strValue = "0"
                    Case 68
                        strKeyName = "基本入力歩掛月"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "0"
                        Else
                            strValue = "0"
                        End If
                    Case 69
                        strKeyName = "列選択ﾀﾌﾞ表示（標準）"
                        strValue = "01100"  '輸送費-01
                    Case 70
                        strKeyName = "列選択ﾀﾌﾞ表示（ﾕｰｻﾞｰ）"
                        strValue = "01010"  '輸送費-11
                    Case 71
                        strKeyName = "ｽﾀｰﾄﾒﾆｭｰMYﾍﾟｰｼﾞ"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = "0"
                        Else
                            strValue = "1"
                        End If
                    Case 72
                        strKeyName = "出力TEL"
                        strValue = ""
                    Case 73
                        strKeyName = "出力FAX"
                        strValue = ""
                    Case 74
                        strKeyName = "単価(下水損料)"
                        strValue = "0"
                    Case 75
                        strKeyName = "単価表条件学習"
                        strValue = "0"
                    Case 76
                        strKeyName = "諸雑費端数処理_数量0処理"
                        strValue = "0"
                    Case 77
                        strKeyName = "自動ﾊﾞｯｸｱｯﾌﾟ"
                        strValue = "0"
                    Case 78
                        strKeyName = "自動ﾊﾞｯｸｱｯﾌﾟ_間隔"
                        strValue = "30"
                    Case 79
                        strKeyName = "自動ﾊﾞｯｸｱｯﾌﾟ_世代"
                        strValue = "8"
                    Case 80
                        strKeyName = "マウスオーバーポップアップ表示"
                        ' Kept as one string holding two name=value pairs separated by a
                        ' semicolon.
                        strValue = "基本=0;経費=0" '20161107
                    Case 81
                        strKeyName = "支給品費"
                        strValue = ""
                    Case 82
                        strKeyName = "標単Format"
                        If kijyundi = 3 OrElse kijyundi = 9 Then
                            strValue = ""
                        Else
                            strValue = "単価表00#号"
                        End If
                    Case 83
                        strKeyName = "機械Format"
                        If kijyundi = 3 Then
                        End If
                        strValue = ""
                    Case 84
                        strKeyName = "標基Format"
                        If kijyundi = 3 Then
                        End If
                        strValue = ""
                    Case 85
                        strKeyName = "標損Format"
                        If kijyundi = 3 Then
                        End If
                        strValue = ""
                    Case 86
                        strKeyName = "標単No"
                        strValue = "1"
                    Case 87
                        strKeyName = "機械No"
                        strValue = "1"
                    Case 88
                        strKeyName = "標基No"
                        strValue = "1"
                    Case 89
                        strKeyName = "標損No"
                        strValue = "1"
                    Case 90
                        strKeyName = "コピー・リンク数量新規行"
                        strValue = "0"
                    Case 91
                        strKeyName = "コピー・リンク数量既存行"
                        strValue = "0"
                    Case 92
                        strKeyName = "低入札価格計算"
                        strValue = "0"
                    Case 93
                        strKeyName = "自動読込後コピー・リンク"
                        strValue = "1"
                    Case 94
                        strKeyName = "特殊製品設定"
                        strValue = "0"
                    Case 95
                        strKeyName = "単価(市場単価(建築))"
                        strValue = "0"
                    Case 96
                        strKeyName = "出力先パス"
                        ' Resolved at run time to the current user's Documents folder, so this
                        ' default differs between users and machines.
                        strValue = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    Case 97
                        strKeyName = "旧印刷表示"
                        strValue = "0"
                    Case 98
                        strKeyName = "旧コード付替表示"
                        strValue = "1"
                    Case 99
                        strKeyName = "条件自動設定"
                        strValue = "1"
                    Case 100
                        strKeyName = "旧基本入力表示"
                        strValue = "1"
                    Case 101
                        strKeyName = "条件クリア設定"
                        strValue = "1"
                    Case 102
                        strKeyName = "タイヤ損耗費引継"
                        strValue = "なし"
                    Case 103
                        strKeyName = "スクラップ費"
                        strValue = ""
                    Case 104
                        strKeyName = "金入複数明細表示"
                        strValue = "0"
                    Case 105
                        strKeyName = "置換候補一覧コード入力表示"
                        strValue = "0"
                    Case 106
                        strKeyName = "設計書自動読込初期フォルダ"
                        strValue = ""
                    Case 107
                        strKeyName = "設計書自動読込設定"
                        strValue = ""
                    Case 108
                        strKeyName = "出力回答者氏名"
                        strValue = ""
                End Select
                ' Every Case sets a non-empty key name, so each index reaches ValueSet.
                If Not String.IsNullOrEmpty(strKeyName) Then
                    skDic.ValueSet(dicWork, strKeyName, strValue)
                End If
            Next

        Catch ex As Exception
            ' Rethrows unchanged, so the caller decides how a failure while building defaults is
            ' handled.
            Throw
        End Try
        Return dicWork
    End Function
    ''' <summary>
    ''' Fills dicProperty with one entry per default key, each taken from a stored T330 row when one
    ''' exists and from the default otherwise. Returns True when all keys are set, and False when
    ''' the fill fails or an exception is caught and logged.
    ''' </summary>
    Public Overloads Function GetPropertyData(ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
#Region "データセット"
        ' Database access for both the fill and the row lookups goes through this manager, built
        ' from Global_Variable.CS_Gakusyu.
        Dim clsDB As New DalvoNor.Model.DataManager_Gakusyu(Global_Variable.CS_Gakusyu)
        Dim skDic As New FenleTra.Common.Dictionary
        Dim drT330 As Model.DataSet_Gakusyu.T330Row
        Dim dsu_Gakusyu As Model.DataSet_Gakusyu
        Dim dicWork As Dictionary(Of String, Object) = GetPropertyInitialValue()
        ' Lookup order for stored values is region 2 first, then 1, then 0; the first region
        ' holding a row for the key wins.
        Dim property_index() As Integer = {2, 1, 0}

        Try

            'データセット取得
            dsu_Gakusyu = TryCast(System.Windows.Application.Current.Properties("dataset_gakusyu"), Model.DataSet_Gakusyu)
            ' The DataSet comes from Application.Current.Properties via TryCast, which yields
            ' Nothing when the entry is missing or of another type. Rows for form "INI" must be
            ' filled before any lookup, and a failed fill ends the method with False while
            ' dicProperty is still untouched.
            If Not clsDB.T330_FillBy_A000(dsu_Gakusyu, "INI") Then
                Return False
            End If

            dicWork = GetPropertyInitialValue()
            ' Callers may pass Nothing, in which case a new dictionary is created and handed back
            ' through ByRef. Entries already in a passed dictionary are kept, and only the default
            ' keys are written.
            If dicProperty Is Nothing Then
                dicProperty = New Dictionary(Of String, Object)
            End If

            ' Only keys present in the defaults are looked up, so a T330 row whose key is not
            ' among them is not copied into dicProperty.
            For Each pair_init In dicWork
                Dim strKEY As String = pair_init.Key
                Dim strVal As String = ""
                ' intCtrl stays -1 unless some region has a row, and then records which region
                ' supplied the value.
                Dim intCtrl As Integer = -1
                For Each item In property_index
                    If clsDB.GetRow_T330_L000_A000_I000_A001(dsu_Gakusyu, drT330, item, "INI", -1, strKEY) Then
                        ' A row with a null value still counts as found and yields an empty
                        ' string, which overrides the default instead of falling back to it.
                        If drT330.IsM010_値Null Then
                            strVal = ""
                        Else
                            strVal = drT330.M010_値
                        End If
                        intCtrl = item
                        Exit For
                    End If
                Next

                ' Example: for FontSize with a row only in region 0 holding "12", regions 2 and 1
                ' miss and region 0 matches, so intCtrl becomes 0 and "12" is stored. With no row
                ' in any region, intCtrl stays -1 and the default "10" or "11" is used.
                If intCtrl < 0 Then
                    skDic.ValueSet(dicProperty, strKEY, pair_init.Value)
                Else
                    skDic.ValueSet(dicProperty, strKEY, strVal)
                End If
            Next

            Return True

        Catch ex As Exception
            ' Any exception is logged and reported as False; dicProperty may by then hold some
            ' keys already written.
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
#End Region
    End Function

#Region "データベース処理"

    ''' <summary>
    ''' 学習キー内情報を更新
    ''' </summary>
    ''' <param name="dicPrm">条件</param>
    ''' <param name="dicProperty">更新情報</param>
    ''' <returns></returns>
    Public Overrides Function UpdatePropertyData(ByVal dicPrm As Dictionary(Of String, Object),
                                      ByVal dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim clsDB As New DalvoNor.Model.DataManager_Gakusyu(Global_Variable.CS_Gakusyu)
        Dim skDic As New FenleTra.Common.Dictionary
        Dim drT330 As Model.DataSet_Gakusyu.T330Row
        Dim dsu_Gakusyu As Model.DataSet_Gakusyu

        Try
            'データセット取得
            dsu_Gakusyu = TryCast(System.Windows.Application.Current.Properties("dataset_gakusyu"), Model.DataSet_Gakusyu)

            ' Each pair is matched against a region 2 row for form "INI" with index -1. Regions 1
            ' and 0 are never written, so a saved value lands in the first place GetPropertyData
            ' looks.
            For Each pairProperty In dicProperty
                If clsDB.GetRow_T330_L000_A000_I000_A001(dsu_Gakusyu, drT330, 2, "INI", -1, pairProperty.Key) Then
                    If Not drT330.IsM010_値Null Then
                        ' The stored text and the Object value are compared under VB's late-bound
                        ' rules, and the row is assigned only when they differ.
                        If drT330.M010_値 <> pairProperty.Value Then
                            drT330.M010_値 = CStr(pairProperty.Value)
                        End If
                    Else
                        ' When the stored value is null, a Nothing or empty new value leaves it
                        ' null, so null and "" count as the same here.
                        If Not String.IsNullOrEmpty(pairProperty.Value) Then
                            drT330.M010_値 = CStr(pairProperty.Value)
                        End If
                    End If

                Else
                    '新規
                    Dim drNew = dsu_Gakusyu.T330.NewT330Row
                    ' The new row uses the same region, form and index the lookup searched, so the
                    ' next save of this key finds and edits this row instead of adding another.
                    drNew.B000_制御 = 0
                    drNew.L000_領域区分 = 2
                    drNew.A000_Form = "INI"
                    drNew.I000_Index = -1
                    drNew.A001_KeyName = pairProperty.Key
                    drNew.M010_値 = CStr(pairProperty.Value)
                    ' The row is added to the in-memory table only; this method issues no save to
                    ' the database itself.
                    dsu_Gakusyu.T330.AddT330Row(drNew)
                End If
            Next

        Catch ex As Exception
            ' A Nothing dicProperty makes the For Each throw and lands here; rows changed before a
            ' failure stay changed in the DataSet.
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Error, 0)
            Return False
        End Try
        ' Reached only after every pair has been applied to the table.
        Return True
    End Function

#End Region

End Class
