Option Explicit On

Imports FenleTra
Imports FenleTra.Common
Imports DalvoNor.Common
Imports DalvoNor.Model

Partial Public Class ViewModel_PropertyData_設計書
    Inherits ViewModel_PropertyData_Base

    ''' <summary>
    ''' Copies the values in dicProperty, keyed by setting name, into fields of RowT031 and into
    ''' three strings kept in that row: the totals string T031_M031_端数処理_集計, the parameter string
    ''' T031_M900_M_予備8 and the calculation-setting text T031_M035_M_予備7. The three strings are
    ''' edited in local copies and written back only after the loop and the save call succeed.
    ''' Option Strict is not on in this file, so each Object value in dicProperty is converted
    ''' implicitly where a String, Dictionary or numeric target needs it. Any exception in the Try
    ''' is logged and the method returns False.
    ''' </summary>
    Public Overloads Function UpdatePropertyData(Row設計書T030 As Row_T030_設計書, RowT031 As Row_T031_設計書_積算, dicProperty As Dictionary(Of String, Object)) As Boolean
        ' Result is set to True only when the whole Try block runs to its end and to False in the
        ' Catch, so its Boolean default never reaches the caller.
        Dim Result As Boolean


        ' Each PrmSet call below takes the current parameter string and one entry text, usually
        ' "key=value", and its return value replaces the local string. PrmGet is used once, for
        ' the four 明細端数処理 keys, to test whether a key already holds a non-empty value.
        Dim prm As New FenleTra.Common.ObraNex.DalviLin
        ' Receives the parsed 率掛け種類 from SetValueToShort. It is read only when that call returns
        ' True.
        Dim 率掛け種類 As Short
        ' Scratch Integer shared by the layer-count cases, the keyword cases and 経費対象外集計. Each
        ' case overwrites it through SetValueToInteger before reading it.
        Dim N階層数 As Integer
        ' Scratch Single reused by every 率掛処理 and 労務補正 case. The name fits only the first of them.
        Dim 内訳表率掛処理 As Single
        ' Scratch Short reused by most cases below, including several that are not rounding
        ' settings, such as 有効桁数 and the flag values. Every case overwrites it through
        ' SetValueToShort before it reads it, so a value never carries over from one key to
        ' another.
        Dim 端数処理 As Short
        ' The group dictionaries declared here are filled only when dicProperty holds the matching
        ' key. Otherwise they stay Nothing and are passed as Nothing to the Load施工パッケージ設定 calls
        ' after the loop.
        Dim 施工パッケージ設定 As Dictionary(Of String, Object)
        Dim 積み上げ条件自動設定 As Dictionary(Of String, Object)
        Dim 自動計上設定 As Dictionary(Of String, Object)
        Dim 設計書明細自動判定設定 As Dictionary(Of String, Object)
        Dim 検索機能設定 As Dictionary(Of String, Object)
        Dim 基礎単価機能設定 As Dictionary(Of String, Object)
        Dim 単価表機能設定 As Dictionary(Of String, Object)
        Dim 設計書比較設定 As Dictionary(Of String, Object)
        Dim 直工機能設定 As Dictionary(Of String, Object)
        Dim 印刷等出力機能設定 As Dictionary(Of String, Object)
        Dim 基本入力設定 As Dictionary(Of String, Object)
        Dim テーブルパラメータ As Dictionary(Of String, Object)
        ' Parsed by SetValueToDecimal and written into the parameter string with the Decimal's
        ' default ToString text.
        Dim 供用日数割増率 As Decimal
        ' The local copy of T031_M031 that the 集計 cases edit. It is compared with the row and
        ' written back after the loop.
        Dim tmp端数処理_集計 As String
        ' The local copy of T031_M900_M_予備8. Most of the settings that have no column of their own
        ' are kept here as entries, and the パラメータセンタ設定 entry is added after the loop.
        Dim tmpエイリアス関数 As String
        ' This New header is replaced at once by the header that GetListKeisanSettei returns for
        ' the two rows. 計算設定明細 then refers to that header's detail list, so edits to its rows and
        ' Adds to it are seen by the save after the loop.
        Dim 計算設定 As New Row_KeisanSettei_Header
        Dim 計算設定明細 As List(Of Row_KeisanSettei_Meisai)

        ' Copy of T031_M035_M_予備7. It is passed with the edited 計算設定 to Keisansetei_Hozon_Main and
        ' then compared against the row to decide whether the row is updated.
        Dim m035 As String

        計算設定 = GetListKeisanSettei(Row設計書T030, RowT031)
        計算設定明細 = 計算設定.Row_KeisanSettei_Meisai1

        ' Set to True when any case that edits 計算設定明細 receives a non-blank value. It allows m035
        ' to be written into a T031_M035 that was empty before. Blank values still reach the rows
        ' but leave this flag False.
        Dim dataChange As Boolean = False

        tmp端数処理_集計 = RowT031.T031_M031_端数処理_集計
        tmpエイリアス関数 = RowT031.T031_M900_M_予備8
        m035 = RowT031.T031_M035_M_予備7

        ' Every write to RowT031 inside the loop happens before the save call. A later exception,
        ' including the one thrown when the save fails, leaves those field writes in place while
        ' the method returns False.
        Try

            ' Each key is handled on its own, except the 数量率 and 単価率 cases, which also read a
            ' paired key straight from dicProperty. Keys not listed fall into Case Else and are
            ' ignored. Where two keys write the same field or entry, the one the loop reaches
            ' later decides the result.
            For Each column As KeyValuePair(Of String, Object) In dicProperty
                Select Case column.Key
                    ' Three key spellings write the same field T031_S010. When SetValueToSingle
                    ' returns False, the field is set to 0 instead of keeping its old value. Most
                    ' numeric cases below follow this fallback-to-zero pattern.
                    Case "率掛処理_Percent", "率掛処理_一律", "率掛処理"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S010_率掛処理_Percent = 内訳表率掛処理
                        Else
                            RowT031.T031_S010_率掛処理_Percent = 0
                        End If
                    ' Three alias keys for T031_I052_率掛処理区分. A value that does not convert to
                    ' Short stores 0.
                    Case "率掛け_種類", "率掛け種類", "率掛処理区分"
                        If SetValueToShort(column.Value, 率掛け種類) Then
                            RowT031.T031_I052_率掛処理区分 = 率掛け種類
                        Else
                            RowT031.T031_I052_率掛処理区分 = 0
                        End If
                    Case "率掛処理_材料"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S030_率掛処理_材料 = 内訳表率掛処理
                        Else
                            RowT031.T031_S030_率掛処理_材料 = 0
                        End If
                    Case "率掛処理_労務"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S031_率掛処理_労務費 = 内訳表率掛処理
                        Else
                            RowT031.T031_S031_率掛処理_労務費 = 0
                        End If
                    Case "率掛処理_経費"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S032_率掛処理_経費 = 内訳表率掛処理
                        Else
                            RowT031.T031_S032_率掛処理_経費 = 0
                        End If
                    Case "率掛処理_損料"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S033_率掛処理_損料 = 内訳表率掛処理
                        Else
                            RowT031.T031_S033_率掛処理_損料 = 0
                        End If
                    Case "率掛処理_市場単価"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S034_率掛処理_市場単価 = 内訳表率掛処理
                        Else
                            RowT031.T031_S034_率掛処理_市場単価 = 0
                        End If
                    Case "率掛処理_実行単価"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S035_率掛処理_実行単価 = 内訳表率掛処理
                        Else
                            RowT031.T031_S035_率掛処理_実行単価 = 0
                        End If
                    ' This key matches a Case with no statements, so its value stops here and is
                    ' stored nowhere.
                    Case "直工_内訳表_含右大_N階層_明細_金額_端数処理"
                    ' The 直工 layer count goes straight into T031_L010 as an Integer, while the
                    ' 共通仮設費 layer count further down is narrowed with CShort.
                    Case "直工_内訳表_階層数"
                        If SetValueToInteger(column.Value, N階層数) Then
                            RowT031.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = N階層数
                        Else
                            RowT031.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = 0
                        End If
                    ' For the 丸め桁 fields, the fallback 0 is the 処理なし code in the comments below,
                    ' so a blank or unconvertible value turns rounding off rather than keeping the
                    ' previous choice.
                    Case "直工_内訳表_含右大_N階層_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = 0
                        End If
                    ' For the 端数処理 fields, 0 is the 四捨五入 code, so a blank or unconvertible value
                    ' selects round-half rather than leaving the field unchanged.
                    Case "直工_内訳表_含右大_N階層_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = 0
                        End If
                    ' These four keys are kept in the parameter string under their own names, not
                    ' in row columns. A non-blank value is stored as given: value "2" for the 左大
                    ' 直工 key gives the entry "直工_内訳表_左大_N階層_明細端数処理=2". A blank value writes
                    ' nothing unless the string already holds a non-empty value for that key.
                    Case "直工_内訳表_含右大_N階層_明細端数処理",
                         "直工_内訳表_左大_N階層_明細端数処理",
                         "共通仮設費_内訳表_含右大_N階層_明細端数処理",
                         "共通仮設費_内訳表_左大_N階層_明細端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        'データがない場合は直工_内訳表_含右大_N階層_明細端数処理を流用する
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            If String.IsNullOrEmpty(prm.PrmGet(tmpエイリアス関数, column.Key)) = False Then
                                ' Only an existing non-empty entry is emptied to "key=". A key
                                ' that is absent from the string stays absent, unlike the other
                                ' parameter-string cases, which always write the entry.
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key + "=")
                            End If
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key + "=" & column.Value)
                        End If
                    ' The 左大 columns I015 and I016 follow the same codes and the same fallback to
                    ' 0 as the 含右大 pair above.
                    Case "直工_内訳表_左大_N階層_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = 0
                        End If
                    Case "直工_内訳表_左大_N階層_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = 0
                        End If
                    ' The four 表題 小数端数処理 keys go to T031_I061 to I064. Each one uses 0 (四捨五入) when
                    ' its value does not convert.
                    Case "直工_内訳表_含右大_N階層_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = 0
                        End If
                    Case "直工_内訳表_左大_N階層_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = 0
                        End If
                    Case "共通仮設費_内訳表_含右大_N階層_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = 0
                        End If
                    Case "共通仮設費_内訳表_左大_N階層_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = 0
                        End If
                    ' The four 諸雑費有効桁 keys for 内訳表 go to the parameter string under shortened
                    ' names, with "内訳表" written as "内訳". For example, value "3" gives
                    ' "直工_内訳_含右大_N階層_表題_有効桁数=3". An unconvertible value leaves the entry with an
                    ' empty value instead of 0.
                    Case "直工_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "直工_内訳_含右大_N階層_表題_有効桁数=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "直工_内訳_含右大_N階層_表題_有効桁数=")
                        End If
                    Case "直工_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "直工_内訳_左大_N階層_表題_有効桁数=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "直工_内訳_左大_N階層_表題_有効桁数=")
                        End If
                    Case "共通仮設費_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "共通仮設費_内訳_含右大_N階層_表題_有効桁数=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "共通仮設費_内訳_含右大_N階層_表題_有効桁数=")
                        End If
                    Case "共通仮設費_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "共通仮設費_内訳_左大_N階層_表題_有効桁数=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "共通仮設費_内訳_左大_N階層_表題_有効桁数=")
                        End If
                    ' Two alias keys for the 共通仮設費 layer count. CShort narrows the Integer, so a
                    ' count outside the Short range raises OverflowException, which the Catch
                    ' turns into a False result.
                    Case "明細_共通仮設費_内訳表_階層数", "共通仮設費_内訳表_階層数"
                        If SetValueToInteger(column.Value, N階層数) Then
                            RowT031.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = CShort(N階層数)
                        Else
                            RowT031.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = 0
                        End If
                    Case "共通仮設費_内訳表_含右大_N階層_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = 0
                        End If
                    Case "共通仮設費_内訳表_含右大_N階層_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = 0
                        End If
                    Case "共通仮設費_内訳表_左大_N階層_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = 0
                        End If
                    Case "共通仮設費_内訳表_左大_N階層_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = 端数処理
                        Else
                            RowT031.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = 0
                        End If
                    ' The 特別単価表, 標準単価表 and 機械運転 groups below repeat the 丸め桁, 端数, 表題端数処理 and 有効桁数
                    ' pattern, each with its own T031 column and a fallback of 0.
                    Case "特別単価表_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I030_明細_特別単価表_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I030_明細_特別単価表_丸め桁 = 0
                        End If
                    Case "特別単価表_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I031_明細_特別単価表_端数処理 = 端数処理
                        Else
                            RowT031.T031_I031_明細_特別単価表_端数処理 = 0
                        End If
                    Case "特別単価表_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I032_表題_特別単価表_端数処理 = 端数処理
                        Else
                            RowT031.T031_I032_表題_特別単価表_端数処理 = 0
                        End If
                    ' Although it reuses the 端数処理 scratch value, this stores a digit count for
                    ' T031_I033_表題_特別単価表_有効桁数.
                    Case "特別単価表_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I033_表題_特別単価表_有効桁数 = 端数処理
                        Else
                            RowT031.T031_I033_表題_特別単価表_有効桁数 = 0
                        End If
                    Case "標準単価表_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I020_明細_標準単価表_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I020_明細_標準単価表_丸め桁 = 0
                        End If
                    Case "標準単価表_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I021_明細_標準単価表_端数処理 = 端数処理
                        Else
                            RowT031.T031_I021_明細_標準単価表_端数処理 = 0
                        End If
                    Case "標準単価表_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I022_表題_標準単価表_端数処理 = 端数処理
                        Else
                            RowT031.T031_I022_表題_標準単価表_端数処理 = 0
                        End If
                    Case "標準単価表_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I023_表題_標準単価表_有効桁数 = 端数処理
                        Else
                            RowT031.T031_I023_表題_標準単価表_有効桁数 = 0
                        End If
                    Case "機械運転_明細_金額_丸め"
                        '0:処理なし、1:10円未満四捨五入、2:1,000円未満四捨五入
                        '0:処理なし、1:10の位で四捨五入
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I040_明細_機械運転_丸め桁 = 端数処理
                        Else
                            RowT031.T031_I040_明細_機械運転_丸め桁 = 0
                        End If
                    Case "機械運転_明細_金額_端数"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I041_明細_機械運転_端数処理 = 端数処理
                        Else
                            RowT031.T031_I041_明細_機械運転_端数処理 = 0
                        End If
                    Case "機械運転_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I042_表題_機械運転_端数処理 = 端数処理
                        Else
                            RowT031.T031_I042_表題_機械運転_端数処理 = 0
                        End If
                    Case "機械運転_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I043_表題_機械運転_有効桁数 = 端数処理
                        Else
                            RowT031.T031_I043_表題_機械運転_有効桁数 = 0
                        End If
                    ' The 施工Ｐ settings live only in the parameter string. Unlike the 有効桁 cases
                    ' above, a failed conversion writes an explicit zero. For example, text that
                    ' does not convert gives "施工Ｐ明細丸め桁=0".
                    Case "施工Ｐ_明細_金額_丸め"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ明細丸め桁=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ明細丸め桁=" & 0)
                        End If
                    Case "施工Ｐ_明細_金額_端数"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ明細端数処理=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ明細端数処理=" & 0)
                        End If
                    ' Both spellings of the 表題 rounding key write the single entry 施工Ｐ表題端数処理, so
                    ' when both are present the later one in the loop wins.
                    Case "施工Ｐ_表題_単位当り金額_端数処理",
                         "施工Ｐ_表題_単位当たり_小数端数処理"
                        '0:四捨五入、1:切り上げ、2:切り捨て
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ表題端数処理=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ表題端数処理=" & 0)
                        End If
                    ' The two spellings of the 有効桁 key share the entry 施工Ｐ表題有効桁数, and a failed
                    ' conversion stores "=0".
                    Case "施工Ｐ_表題_単位当り金額_諸雑費有効桁",
                         "施工Ｐ_表題_単位当たり_諸雑費有効桁"
                        If SetValueToShort(column.Value, 端数処理) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ表題有効桁数=" & 端数処理)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "施工Ｐ表題有効桁数=" & 0)
                        End If
                    ' The 基礎単価 and 損料単価 補正 keys are copied as text into their columns, with no
                    ' parsing and no fallback value.
                    Case "基礎単価_賃料地域補正"
                        RowT031.T031_M010_基礎単価_賃料地域補正 = column.Value
                    Case "基礎単価_亜熱帯補正"
                        RowT031.T031_M011_基礎単価_亜熱帯補正 = column.Value
                    Case "基礎単価_冬期補正"
                        RowT031.T031_M012_基礎単価_冬期補正 = column.Value
                    Case "基礎単価_通勤補正"
                        RowT031.T031_M013_基礎単価_通勤補正 = column.Value
                    Case "基礎単価_機械賃貸長期割引"
                        RowT031.T031_M014_基礎単価_機械賃貸長期割引 = column.Value
                    Case "損料単価_風浪海域補正"
                        RowT031.T031_M020_損料単価_風浪海域補正 = column.Value
                    Case "損料単価_豪雪地域補正"
                        RowT031.T031_M021_損料単価_豪雪補正 = column.Value
                    Case "損料単価_被災地補正"
                        RowT031.T031_M022_損料単価_被災地補正 = column.Value
                    ' The three 労務補正 rates are parsed as Single like the 率掛処理 values and fall back
                    ' to 0.
                    Case "労務補正_時間外"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S020_労務補正_時間外 = 内訳表率掛処理
                        Else
                            RowT031.T031_S020_労務補正_時間外 = 0
                        End If
                    Case "労務補正_深夜"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S021_労務補正_深夜 = 内訳表率掛処理
                        Else
                            RowT031.T031_S021_労務補正_深夜 = 0
                        End If
                    Case "労務補正_休日"
                        If SetValueToSingle(column.Value, 内訳表率掛処理) Then
                            RowT031.T031_S022_労務補正_休日 = 内訳表率掛処理
                        Else
                            RowT031.T031_S022_労務補正_休日 = 0
                        End If
                    Case "労務費一括割増"
                        RowT031.T031_M033_労務費一括割増 = column.Value
                    ' The value is copied as text into T031_A038. The code list in the comment
                    ' below is not checked here.
                    Case "労務補正端数処理"
                        '0:前払い金等の端数処理に準ずる 1:切捨て端数処理（円単位へ） 2:見積書参考資料作成用
                        RowT031.T031_A038_労務補正の端数処理 = column.Value
                    ' The ship-use rank is stored as given in T031_M030, without conversion.
                    Case "港湾_船舶供用係数"
                        RowT031.T031_M030_機械運転_港湾船舶供用ランク = column.Value
                    ' A value that does not convert stores 0, which the comment below lists as
                    ' 用いない.
                    Case "単価表_歩掛指定"
                        '0:用いない 1:一般土木 2:今後整備する構造物等 3:（参考）
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I060_単価表_歩掛_項目値 = 端数処理
                        Else
                            RowT031.T031_I060_単価表_歩掛_項目値 = 0
                        End If
                    ' The 県別仕様区分 text goes unchanged into T031_A016.
                    Case "県別仕様区分"
                        RowT031.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = column.Value
                    ' The スクラップ費 auto-setting flag is kept in the spare column T031_I089_I_予備1.
                    Case "基礎単価_スクラップ費自動設定"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I089_I_予備1 = 端数処理
                        Else
                            RowT031.T031_I089_I_予備1 = 0
                        End If
                    ' Only the exact text "スクラップ費" keeps the entry filled. Any other value,
                    ' including blank, writes "スクラップ費=" with an empty value.
                    Case "基礎単価_スクラップ費設定"
                        If column.Value = "スクラップ費" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "スクラップ費=スクラップ費")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "スクラップ費=")
                        End If
                    ' Two key names write the same column T031_I085.
                    Case "諸雑費端数処理計上",
                         "諸雑費端数処理_合計金額1円の桁を0円に"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = 端数処理
                        Else
                            RowT031.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = 0
                        End If
                    ' Same exact-match rule as スクラップ費: only "支給品費" keeps the value, and anything
                    ' else empties the entry.
                    Case "基礎単価_支給品費設定"
                        If column.Value = "支給品費" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "支給品費=支給品費")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "支給品費=")
                        End If
                    ' Only "官貸費" keeps the entry filled. Every other value clears it to "官貸費=".
                    Case "基礎単価_官貸費設定"
                        If column.Value = "官貸費" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "官貸費=官貸費")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "官貸費=")
                        End If
                    ' This key matches a Case with no statements, so its value is dropped.
                    Case "施工パッケージ_タイヤ損耗費引継"
                    ' The value goes as text into T031_A018, whose column name also carries a
                    ' second meaning, 工事名称2.
                    Case "ユニット経費端数処理"
                        RowT031.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = column.Value
                    ' The key contains a comma and a full-width space, so it must match the
                    ' caller's key exactly. The text goes into T031_A019.
                    Case "基礎単価、損料単価 明細_単価_端数処理"
                        RowT031.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = column.Value

                    ' Parsed as Short into T031_I066. This is a different column from I085, which
                    ' the similarly named 諸雑費端数処理計上 key writes.
                    Case "諸雑費端数処理"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I066_諸雑費端数処理 = 端数処理
                        Else
                            RowT031.T031_I066_諸雑費端数処理 = 0
                        End If
                    ' Two keys share the entry 端数処理計算対象, and the value is stored raw. A blank
                    ' value gives "端数処理計算対象=" and a Nothing value gives the same text.
                    Case "諸雑費端数処理計算対象", "端数処理計算対象"
                        tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "端数処理計算対象=" & column.Value)
                    ' T031_I056 falls back to 0 when the value does not convert.
                    Case "マイナス金額端数処理"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I056_マイナス金額端数処理 = 端数処理
                        Else
                            RowT031.T031_I056_マイナス金額端数処理 = 0
                        End If
                    ' Both keys write T031_I067. If both arrive, the key the loop reaches later
                    ' decides the stored flag.
                    Case "基礎単価_特殊製品費自動設定", "基礎単価_管材費自動設定"
                        '0:自動設定する 1:自動設定しない
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = 端数処理
                        Else
                            RowT031.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = 0
                        End If
                    ' The nine 単価表 端数処理強制 flags go to T031_I070 to I078, each parsed as Short with
                    ' 0 as fallback.
                    Case "単価表_単価表_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I070_単価表_明細数量端数処理強制_単価表 = 端数処理
                        Else
                            RowT031.T031_I070_単価表_明細数量端数処理強制_単価表 = 0
                        End If
                    Case "単価表_機械運転_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I071_単価表_明細数量端数処理強制_機械運転 = 端数処理
                        Else
                            RowT031.T031_I071_単価表_明細数量端数処理強制_機械運転 = 0
                        End If
                    Case "単価表_基礎単価_材料費_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = 端数処理
                        Else
                            RowT031.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = 0
                        End If
                    Case "単価表_基礎単価_労務費_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = 端数処理
                        Else
                            RowT031.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = 0
                        End If
                    Case "単価表_基礎単価_経費_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = 端数処理
                        Else
                            RowT031.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = 0
                        End If
                    Case "単価表_基礎単価_損料単価_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = 端数処理
                        Else
                            RowT031.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = 0
                        End If
                    Case "単価表_基礎単価_市場単価_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = 端数処理
                        Else
                            RowT031.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = 0
                        End If
                    Case "単価表_基礎単価_実行単価_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = 端数処理
                        Else
                            RowT031.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = 0
                        End If
                    Case "単価表_損料単価_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I078_単価表_明細数量端数処理強制_損料単価 = 端数処理
                        Else
                            RowT031.T031_I078_単価表_明細数量端数処理強制_損料単価 = 0
                        End If
                    ' The nine 単価表 明細数量端数処理 keys and the five 機械運転 keys below them are copied as
                    ' text into columns A020 to A034, without conversion.
                    Case "単価表_単価表_明細_数量_端数処理"
                        RowT031.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = column.Value
                    Case "単価表_機械運転_明細_数量_端数処理"
                        RowT031.T031_A021_単価表_明細数量端数処理2_機械運転 = column.Value
                    Case "単価表_基礎単価_材料費_明細_数量_端数処理"
                        RowT031.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = column.Value
                    Case "単価表_基礎単価_労務費_明細_数量_端数処理"
                        RowT031.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = column.Value
                    Case "単価表_基礎単価_経費_明細_数量_端数処理"
                        RowT031.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = column.Value
                    Case "単価表_基礎単価_損料単価_明細_数量_端数処理"
                        RowT031.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = column.Value
                    Case "単価表_基礎単価_市場単価_明細_数量_端数処理"
                        RowT031.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = column.Value
                    Case "単価表_基礎単価_実行単価_明細_数量_端数処理"
                        RowT031.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = column.Value
                    Case "単価表_損料単価_明細_数量_端数処理"
                        RowT031.T031_A028_単価表_明細数量端数処理9_損料単価 = column.Value
                    Case "機械運転_損料_明細_数量_端数処理"
                        RowT031.T031_A030_機械運転_明細数量端数処理1_損料 = column.Value
                    Case "機械運転_燃料_明細_数量_端数処理"
                        RowT031.T031_A031_機械運転_明細数量端数処理2_燃料 = column.Value
                    Case "機械運転_損耗費_明細_数量_端数処理"
                        RowT031.T031_A032_機械運転_明細数量端数処理3_損耗費 = column.Value
                    Case "機械運転_賃料_明細_数量_端数処理"
                        RowT031.T031_A033_機械運転_明細数量端数処理4_賃料 = column.Value
                    Case "機械運転_労務費_明細_数量_端数処理"
                        RowT031.T031_A034_機械運転_明細数量端数処理5_労務費 = column.Value
                    ' The five 機械運転 強制 flags go to T031_I080 to I084. An unconvertible value
                    ' stores 0.
                    Case "機械運転_損料_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I080_機械運転_明細数量端数処理強制_損料 = 端数処理
                        Else
                            RowT031.T031_I080_機械運転_明細数量端数処理強制_損料 = 0
                        End If
                    Case "機械運転_燃料_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I081_機械運転_明細数量端数処理強制_燃料 = 端数処理
                        Else
                            RowT031.T031_I081_機械運転_明細数量端数処理強制_燃料 = 0
                        End If
                    Case "機械運転_損耗費_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I082_機械運転_明細数量端数処理強制_損耗費 = 端数処理
                        Else
                            RowT031.T031_I082_機械運転_明細数量端数処理強制_損耗費 = 0
                        End If
                    Case "機械運転_賃料_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I083_機械運転_明細数量端数処理強制_賃料 = 端数処理
                        Else
                            RowT031.T031_I083_機械運転_明細数量端数処理強制_賃料 = 0
                        End If
                    Case "機械運転_労務費_明細_数量_端数処理強制"
                        If SetValueToShort(column.Value, 端数処理) Then
                            RowT031.T031_I084_機械運転_明細数量端数処理強制_労務費 = 端数処理
                        Else
                            RowT031.T031_I084_機械運転_明細数量端数処理強制_労務費 = 0
                        End If
                    '==================================================================
                    '計算設定名称の判定用
                    Case "内訳_明細_単価_端数処理",
                         "標準単価表_明細_単価_端数処理",
                         "特別単価表_明細_単価_端数処理",
                         "機械運転_明細_単価_端数処理",
                         "施工Ｐ_明細_単価_端数処理"

                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            ' Only a non-blank value marks the calculation setting as changed. The
                            ' blank value is still written into the row below.
                            dataChange = True
                        End If


                        ' Get計算設定明細 returns the first detail row whose 名称_ID equals the key, or
                        ' Nothing when there is none.
                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ Is Nothing Then
                            ' With no matching row there is nothing to update. Continue For moves
                            ' to the next key, and no row is created for these keys.
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' The 表題 単位当たり rounding keys update existing detail rows only, in the same way
                    ' as the 明細 単価 keys above.
                    Case "標準単価表_表題_単位当たり_端数処理",
                         "特別単価表_表題_単位当たり_端数処理",
                         "機械運転_表題_単位当たり_端数処理",
                         "施工Ｐ_表題_単位当たり_端数処理",
                         "複合単価表_表題_単位当たり_端数処理"

                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' Only the text "1" is kept. For example, "1" gives "標準単価表表題単位当たり後に端数処理=1",
                    ' while "0", "2" or blank all give the empty entry.
                    Case "標準単価表_表題_単位当たり_単位当たり計算後に端数処理"
                        If String.IsNullOrWhiteSpace(column.Value) OrElse column.Value.ToString <> "1" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "標準単価表表題単位当たり後に端数処理=")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "標準単価表表題単位当たり後に端数処理=" & column.Value)
                        End If


                    ' The value goes to the row named by the key and also to the first row whose
                    ' 名称_ID is empty. VB's = operator treats Nothing as equal to "", so a row
                    ' whose ID is Nothing also matches the "" lookup.
                    Case "内訳_含右大_N階層_明細_単価_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        ' When the key has no row, the first write is skipped, but the second
                        ' lookup still runs.
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        End If
                        データ = Get計算設定明細("", 計算設定明細)
                        ' Continue For here only skips the write to the row with the empty ID. The
                        ' keyed row has already been handled.
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' Same two-row update as the 明細単価 case: the keyed row, then the first row with
                    ' an empty or Nothing 名称_ID.
                    Case "内訳_含右大_N階層_表題_合計_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        End If
                        データ = Get計算設定明細("", 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' Same keyed-row and empty-ID-row update for the 共通仮設費 表題 合計 setting.
                    Case "内訳_共通仮設費_含右大_N階層_表題_合計_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        End If
                        データ = Get計算設定明細("", 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' Same keyed-row and empty-ID-row update for the 共通仮設費 明細 単価 setting.
                    Case "内訳_共通仮設費_含右大_N階層_明細_単価_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        End If
                        データ = Get計算設定明細("", 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' These eight keys update only a row that already exists. A missing row is
                    ' neither created nor reported.
                    Case "内訳_共通仮設費_左大_N階層_表題_合計_端数処理",
                         "内訳_共通仮設費_表題_合計_端数処理",
                         "内訳_左大_N階層_表題_合計_端数処理",
                         "内訳_表題_合計_端数処理",
                         "内訳_共通仮設費_左大_N階層_明細_単価_端数処理",
                         "内訳_共通仮設費_明細_単価_端数処理",
                         "内訳_左大_N階層_明細_単価_端数処理",
                         "被集計率計算端数処理"

                        ' As in the other calculation-setting cases, only a non-blank value sets
                        ' dataChange.
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        ' Skips to the next key when the list has no row with this 名称_ID.
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' The keyword-based 合計 rounding keys may create a row. When none exists and
                    ' the value is non-blank, a new detail row is added with the key as 名称_ID and
                    ' 名称 and fixed classification texts.
                    Case "内訳_共通仮設費_キーワード指定_表題_合計_端数処理",
                         "内訳_キーワード指定_表題_合計_端数処理"

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        ' An existing row takes the value even when it is blank, while a missing
                        ' row is created only for a non-blank value. A blank therefore clears an
                        ' existing setting but never adds an empty one.
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        Else
                            'パラメータファイルからすべての計算設定名称を消さないため、空の設定値でデータを作成しない
                            If String.IsNullOrWhiteSpace(column.Value) = False Then
                                データ = New Row_KeisanSettei_Meisai
                                データ.名称_ID = column.Key
                                データ.名称 = column.Key
                                データ.名称_表示用 = ""
                                データ.分類１ = "合計金額端数処理"
                                データ.分類２ = "内訳"
                                データ.区分 = ""
                                データ.設定区分 = "端数処理_表題_合計"
                                データ.集計区分 = ""
                                データ.設定値 = column.Value
                                計算設定明細.Add(データ)
                            End If
                        End If

                    ' The keyword numbers live in the parameter string under the key's own name.
                    Case "内訳_共通仮設費_キーワード指定_表題_合計_端数処理_キーワード",
                         "内訳_キーワード指定_表題_合計_端数処理_キーワード"
                        ' For example, "12" gives "内訳_キーワード指定_表題_合計_端数処理_キーワード=12". A value that
                        ' is not an Integer leaves an empty entry.
                        If SetValueToInteger(column.Value, N階層数) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=" & N階層数.ToString)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=")
                        End If

                    ' The 賃料 含右大 setting also writes the row with an empty or Nothing 名称_ID after
                    ' the keyed row.
                    Case "内訳_含右大_N階層_賃料_明細_単価_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        End If
                        データ = Get計算設定明細("", 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' The six 賃料 明細単価 keys update only existing keyed rows and never touch the
                    ' empty-ID row.
                    Case "内訳_賃料_明細_単価_端数処理",
                         "標準単価表_賃料_明細_単価_端数処理",
                         "特別単価表_賃料_明細_単価_端数処理",
                         "機械運転_賃料_明細_単価_端数処理",
                         "施工Ｐ_賃料_明細_単価_端数処理",
                         "内訳_左大_N階層_賃料_明細_単価_端数処理"

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' The 細目 and 別紙明細 代価表 and 未設定 keys follow the same update-only rule.
                    Case "細目_代価表_明細_単価_端数処理",
                         "細目_未設定_明細_単価_端数処理",
                         "別紙明細_代価表_明細_単価_端数処理",
                         "別紙明細_未設定_明細_単価_端数処理"

                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        If データ Is Nothing Then
                            Continue For
                        End If
                        データ.設定値 = column.Value
                    ' 集計端数処理設定DataClear first reduces tmp端数処理_集計 to its "110-" entries wrapped in
                    ' ";". The value itself is then passed to PrmSet as the whole entry text, so
                    ' the caller supplies complete entry text, not a bare number.
                    Case "端数処理_集計", SYUKEI_SYURUI_明細ユーザー集計
                        集計端数処理設定DataClear(tmp端数処理_集計, SYUKEI_SYURUI_明細ユーザー集計)
                        ' A blank value leaves only the cleaned string, so the 明細ユーザー集計 entries
                        ' that survive are the ones that were already there.
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, column.Value)
                        End If
                    ' This key edits the totals string tmp端数処理_集計, which is written back to
                    ' T031_M031 after the loop.
                    Case "ｴｲﾘｱｽ関数"
                        エイリアス関数DataClear(tmp端数処理_集計)
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, column.Value)
                        End If
                    ' For example, "1.2" gives "供用日数割増率=1.2". A value that SetValueToDecimal
                    ' rejects leaves the entry empty.
                    Case "供用日数割増率"
                        If SetValueToDecimal(column.Value, 供用日数割増率) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "供用日数割増率=" & 供用日数割増率)
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "供用日数割増率=")
                        End If
                    ' The constant for 経費対象外 selects the "60-" prefix in the clear step, and then
                    ' any non-blank value is merged in as entry text.
                    Case SYUKEI_SYURUI_経費対象外集計
                        集計端数処理設定DataClear(tmp端数処理_集計, SYUKEI_SYURUI_経費対象外集計)
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, column.Value)
                        End If

                    ' For the user total, the clear keeps "40-" entries before the new entry text
                    ' is merged.
                    Case SYUKEI_SYURUI_ユーザー集計
                        集計端数処理設定DataClear(tmp端数処理_集計, SYUKEI_SYURUI_ユーザー集計)
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, column.Value)
                        End If
                    ' For the 部材 total, the clear keeps "30-" entries, and a blank value leaves
                    ' just those.
                    Case SYUKEI_SYURUI_部材集計
                        集計端数処理設定DataClear(tmp端数処理_集計, SYUKEI_SYURUI_部材集計)
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, column.Value)
                        End If
                    ' This literal key is stored in the totals string, not the parameter string. A
                    ' non-Integer value gives "経費対象外集計=0".
                    Case "経費対象外集計"
                        If SetValueToInteger(column.Value, N階層数) Then
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, "経費対象外集計=" & N階層数)
                        Else
                            tmp端数処理_集計 = prm.PrmSet(tmp端数処理_集計, "経費対象外集計=0")
                        End If
                    ' An empty key is accepted and ignored.
                    Case ""
                    ' The group values must be dictionaries. The implicit conversion of another
                    ' type raises InvalidCastException, and the method then returns False.
                    Case "施工パッケージ設定"
                        施工パッケージ設定 = column.Value
                    Case "積み上げ条件自動設定"
                        積み上げ条件自動設定 = column.Value
                    Case "自動計上設定"
                        自動計上設定 = column.Value
                    Case "設計書明細自動判定設定"
                        設計書明細自動判定設定 = column.Value
                    Case "検索機能設定"
                        検索機能設定 = column.Value
                    Case "基礎単価機能設定"
                        基礎単価機能設定 = column.Value
                    Case "単価表機能設定"
                        単価表機能設定 = column.Value
                    Case "設計書比較設定"
                        設計書比較設定 = column.Value
                    Case "直工機能設定"
                        直工機能設定 = column.Value
                    Case "印刷等出力機能設定"
                        印刷等出力機能設定 = column.Value
                    Case "基本入力設定"
                        基本入力設定 = column.Value
                    Case "テーブルパラメータ"
                        テーブルパラメータ = column.Value
                    ' Only the text "1" turns the flag on. A Nothing value makes ToString throw,
                    ' which the Catch turns into a False result. The next three flags work the
                    ' same way.
                    Case "単位当り１円未満"
                        If column.Value.ToString = "1" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "単位当り１円未満=1")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "単位当り１円未満=")
                        End If
                    Case "諸雑費行までの合計額"
                        If column.Value.ToString = "1" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "諸雑費行までの合計額=1")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "諸雑費行までの合計額=")
                        End If
                    Case "諸雑費「率または端数処理」行までの合計額"
                        If column.Value.ToString = "1" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "諸雑費「率または端数処理」行までの合計額=1")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "諸雑費「率または端数処理」行までの合計額=")
                        End If
                    Case "単価端数処理_一括区分別"
                        If column.Value.ToString = "1" Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "単価端数処理_一括区分別=1")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "単価端数処理_一括区分別=")
                        End If

                    ' These eleven keys are stored raw under their own names, and a blank value
                    ' leaves "key=" in the string.
                    Case "基礎単価端数処理_材料費",
                         "基礎単価端数処理_労務費",
                         "基礎単価端数処理_経費",
                         "基礎単価端数処理_損料単価",
                         "基礎単価端数処理_市場単価",
                         "基礎単価端数処理_実行単価",
                         "損料単価端数処理",
                         "補正単価端数処理",
                         "補正単価端数処理_賃料",
                         "土木工事標準単価端数処理",
                         "単価表明細、補正有り端数処理"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=" & column.Value)
                        End If
                    ' Only the number 1 is kept. For example, "1" gives "複合単価表算定単位当たり=1", while
                    ' "0", "2" or non-numeric text empty the entry. The next case writes the same
                    ' entry, so the later key in the loop wins.
                    Case "複合単価表_表題_単位当たり_明細単価表算定単位当たり"
                        If SetValueToShort(column.Value, 端数処理) Then
                            If 端数処理 = 1 Then
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表算定単位当たり=" & 端数処理)
                            Else
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表算定単位当たり=")
                            End If

                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表算定単位当たり=")
                        End If
                    ' This case stores the raw text in the same 複合単価表算定単位当たり entry that the
                    ' previous case writes.
                    Case "複合単価表_算定単位当たり"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表算定単位当たり=")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表算定単位当たり=" & column.Value)

                        End If
                    ' Blank and unconvertible values both leave an empty 複合単価表表題端数処理 entry. Only a
                    ' Short-convertible value is stored.
                    Case "複合単価表_表題_単位当たり_小数端数処理"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題端数処理=")
                        Else
                            If SetValueToShort(column.Value, 端数処理) Then
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題端数処理=" & 端数処理)
                            Else
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題端数処理=")
                            End If
                        End If

                    ' Same rule as the 表題端数処理 entry, applied to the 有効桁数 entry.
                    Case "複合単価表_表題_単位当たり_諸雑費有効桁"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題有効桁数=")
                        Else
                            If SetValueToShort(column.Value, 端数処理) Then
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題有効桁数=" & 端数処理)
                            Else
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "複合単価表表題有効桁数=")
                            End If
                        End If
                    ' The 週休２日 keys update an existing row, or, for a non-blank value, create one
                    ' whose names come from the key.
                    Case "週休２日_労務費_端数処理",
                         "週休２日_機械経費_賃料_端数処理",
                         "週休２日_市場単価_端数処理",
                         "週休２日_土木工事標準単価_端数処理"
                        '計算設定名称だけでなく、計算設定の内容によって名称を変化させる
                        If String.IsNullOrWhiteSpace(column.Value) = False Then
                            dataChange = True
                        End If

                        Dim データ As Row_KeisanSettei_Meisai
                        データ = Get計算設定明細(column.Key, 計算設定明細)
                        ' A blank value on an existing row clears its setting, while a missing row
                        ' with a blank value stays missing.
                        If データ IsNot Nothing Then
                            データ.設定値 = column.Value
                        Else
                            'パラメータファイルからすべての計算設定名称を消さないため、空の設定値でデータを作成しない
                            If String.IsNullOrWhiteSpace(column.Value) = False Then
                                データ = New Row_KeisanSettei_Meisai
                                ' Example: "週休２日_市場単価_端数処理" gives 項目名 "市場単価", so the new row gets
                                ' 名称 "週休２日の補正端数処理_市場単価" and 名称_表示用 and 分類２ "市場単価".
                                Dim 項目名 As String
                                Select Case column.Key
                                    Case "週休２日_労務費_端数処理"
                                        項目名 = "労務費"
                                    Case "週休２日_機械経費_賃料_端数処理"
                                        項目名 = "機械経費（賃料）"
                                    Case "週休２日_市場単価_端数処理"
                                        項目名 = "市場単価"
                                    Case "週休２日_土木工事標準単価_端数処理"
                                        項目名 = "土木工事標準単価"
                                    Case Else
                                        項目名 = ""
                                End Select
                                データ.名称_ID = column.Key
                                データ.名称 = "週休２日の補正端数処理_" & 項目名
                                データ.名称_表示用 = 項目名
                                データ.分類１ = "週休２日の補正端数処理"
                                データ.分類２ = 項目名
                                データ.区分 = ""
                                データ.設定区分 = "週休２日の補正端数処理"
                                データ.集計区分 = ""
                                データ.設定値 = column.Value
                                計算設定明細.Add(データ)
                            End If
                        End If

                    ' Each rate key has a partner digit-count key: "数量率端数処理" pairs with "数量率丸め桁"
                    ' and "単価率端数処理" with "単価率丸め桁". The partner is read directly from dicProperty,
                    ' so the loop order does not matter.
                    Case "数量率端数処理",
                         "単価率端数処理"
                        Dim 丸め桁値 As String
                        Dim 丸め桁キー As String
                        Select Case column.Key
                            Case "数量率端数処理"
                                丸め桁キー = "数量率丸め桁"
                            Case "単価率端数処理"
                                丸め桁キー = "単価率丸め桁"
                            Case Else
                                丸め桁キー = ""
                        End Select
                        ' The partner value is converted implicitly from Object to String. A
                        ' missing partner key leaves 丸め桁値 as Nothing.
                        If dicProperty.ContainsKey(丸め桁キー) Then
                            丸め桁値 = dicProperty(丸め桁キー)
                        Else
                            丸め桁値 = Nothing
                        End If

                        ' Receives the parsed digit count. Its ToString text replaces 丸め桁値, so the
                        ' stored entry holds the converted number and not the raw input.
                        Dim 丸め桁数 As Short
                        ' A digit count that does not convert becomes Nothing, which sends the
                        ' case to the Else branch and empties both entries, unless the value
                        ' contains "数値".
                        If String.IsNullOrWhiteSpace(丸め桁値) = False Then
                            If SetValueToShort(丸め桁値, 丸め桁数) Then
                                丸め桁値 = 丸め桁数.ToString
                            Else
                                丸め桁値 = Nothing
                            End If
                        End If

                        ' And does not short-circuit, so SetValueToShort runs even when 丸め桁値 is
                        ' blank. Both entries are filled only when both values convert. For
                        ' example, 数量率端数処理 "1" with 数量率丸め桁 "2" gives "数量率端数処理=1" and "数量率丸め桁=2".
                        If (String.IsNullOrWhiteSpace(丸め桁値) = False And SetValueToShort(column.Value, 端数処理)) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=" & 端数処理)
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, 丸め桁キー & "=" & 丸め桁値)
                        Else
                            ' In this branch, text containing "数値" is kept as given and every
                            ' other value empties the rate entry.
                            If String.IsNullOrWhiteSpace(column.Value) OrElse column.Value.ToString.Contains("数値") = False Then
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=")
                            Else
                                tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, column.Key & "=" & column.Value)
                            End If
                            ' In this branch, the digit-count entry is always emptied.
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, 丸め桁キー & "=")
                        End If

                    ' Stored raw, with an empty entry for blank input.
                    Case "資材単価単位換算端数処理"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "資材単価単位換算端数処理=")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "資材単価単位換算端数処理=" & column.Value)
                        End If

                    ' The correction rate is stored under the name 労務費_配管工_補正率. Blank input gives
                    ' an empty entry.
                    Case "配管工の労務単価補正"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正率=")
                        Else
                            Dim 配管工補正 As Decimal
                            ' Both ASCII "%" and full-width "％" mark a percentage.
                            If column.Value.ToString.Trim.EndsWith("%") OrElse column.Value.ToString.Trim.EndsWith("％") Then
                                ' A percentage is divided by 100. For example, "15%" parses to 15
                                ' and is stored as 0.15, written as "0.15" on a culture that uses
                                ' "." as its decimal separator. A value that does not parse leaves
                                ' the entry empty.
                                If Decimal.TryParse(column.Value.ToString.Trim.TrimEnd("%"c, "％"c), 配管工補正) Then
                                    tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正率=" & (CDbl(配管工補正) / 100).ToString)
                                Else
                                    tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正率=")
                                End If
                            Else
                                ' Without a percent sign, the number is kept as written. For
                                ' example, "1.05" gives "労務費_配管工_補正率=1.05".
                                If Decimal.TryParse(column.Value.ToString.Trim, 配管工補正) Then
                                    tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正率=" & 配管工補正.ToString)
                                Else
                                    tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正率=")
                                End If
                            End If
                        End If

                    ' The rounding choice for this correction is kept raw under 労務費_配管工_補正端数処理.
                    Case "配管工単価補正端数処理"
                        If String.IsNullOrWhiteSpace(column.Value) Then
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正端数処理=")
                        Else
                            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "労務費_配管工_補正端数処理=" & column.Value)
                        End If
                    ' Unrecognised keys end up here and change nothing.
                    Case Else
                End Select
            Next

            ' Used only to turn the edited 計算設定 into the M035 text.
            Dim ViewModel_param As New PropertyData_LoadAndSave

            計算設定明細 = LstFilter_Row_KeisanSettei_Meisai(計算設定明細)
            計算設定.Row_KeisanSettei_Meisai1 = 計算設定明細

            ' The filtered detail list is saved together with m035. A False return raises an
            ' exception carrying the T030 Name, which the Catch below logs, so the method returns
            ' False while the RowT031 fields written in the loop remain.
            If ViewModel_param.Keisansetei_Hozon_Main(m035, 計算設定) = False Then
                Throw New Exception("M035の変換に失敗しました。計算設定名称=" & Row設計書T030.Name)
            End If

            ' M035 is written when the row already had text or when a calculation-setting key had
            ' a non-blank value. An empty M035 therefore stays empty when every such value was
            ' blank.
            If String.IsNullOrWhiteSpace(RowT031.T031_M035_M_予備7) = False OrElse dataChange = True Then
                If RowT031.T031_M035_M_予備7 <> m035 Then
                    RowT031.T031_M035_M_予備7 = m035
                End If
            End If
            ' The totals string is written back only when it differs from the row's current value.
            If RowT031.T031_M031_端数処理_集計 <> tmp端数処理_集計 Then
                RowT031.T031_M031_端数処理_集計 = tmp端数処理_集計
            End If


            ' Builds the parameter-center view model whose saved values become one entry in the
            ' parameter string.
            Dim viewモデルパラメータ設定 As New ViewModel_パラメータセンタ設定一覧

            ' Loads with an empty argument first, and then each group view model is loaded from
            ' its dictionary taken from dicProperty.
            viewモデルパラメータ設定.Loadパラメータセンタ設定("")
            viewモデルパラメータ設定.ViewModel_施工パッケージ設定.Load施工パッケージ設定(施工パッケージ設定)
            viewモデルパラメータ設定.ViewModel_積み上げ条件自動設定.Load施工パッケージ設定(積み上げ条件自動設定)
            viewモデルパラメータ設定.ViewModel_自動計上設定.Load施工パッケージ設定(自動計上設定)
            viewモデルパラメータ設定.ViewModel_設計書明細自動判定設定.Load施工パッケージ設定(設計書明細自動判定設定)
            ' The 検索機能設定 dictionary feeds the ViewModel_基礎単価検索設定 view model.
            viewモデルパラメータ設定.ViewModel_基礎単価検索設定.Load施工パッケージ設定(検索機能設定)
            viewモデルパラメータ設定.ViewModel_設計書比較設定.Load施工パッケージ設定(設計書比較設定)
            viewモデルパラメータ設定.ViewModel_直工機能設定.Load施工パッケージ設定(直工機能設定)
            viewモデルパラメータ設定.ViewModel_単価表機能設定.Load施工パッケージ設定(単価表機能設定)
            viewモデルパラメータ設定.ViewModel_基礎単価機能設定.Load施工パッケージ設定(基礎単価機能設定)
            viewモデルパラメータ設定.ViewModel_印刷等出力機能設定.Load施工パッケージ設定(印刷等出力機能設定)
            viewモデルパラメータ設定.ViewModel_基本入力設定.Load施工パッケージ設定(基本入力設定)
            Dim val As String
            ' Collects the setting values from the loaded view models as one string. Is計算設定マスタ and
            ' True are passed straight through.
            val = viewモデルパラメータ設定.Get施工パッケージ設定値Only設定項目SaveValue(Is計算設定マスタ, True)
            ' The whole collected string is stored as the single entry "パラメータセンタ設定=" followed by
            ' val.
            tmpエイリアス関数 = prm.PrmSet(tmpエイリアス関数, "パラメータセンタ設定=" & val)

            ' The parameter string is written back to T031_M900_M_予備8 only when it differs from
            ' the row's current value.
            If RowT031.T031_M900_M_予備8 <> tmpエイリアス関数 Then
                RowT031.T031_M900_M_予備8 = tmpエイリアス関数
            End If

            ' Reached only after the save, both write-backs and the parameter-center step have all
            ' finished without an exception.
            Result = True
        Catch ex As Exception
            ' Only the exception message is logged, as an error entry with id 0. The caller sees
            ' nothing but the False result.
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            Result = False
        End Try


        ' True means every value was processed and saved. False means an exception was caught and
        ' logged, and RowT031 may already hold some of the new values.
        Return Result

    End Function

End Class
