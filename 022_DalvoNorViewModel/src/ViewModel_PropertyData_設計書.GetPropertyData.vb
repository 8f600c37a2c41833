' Builds one dictionary of rounding, fraction-handling, rate and correction settings for an
' estimate. The values come from four places: fields of a Row_T031_設計書_積算, parameters packed in
' its T031_M900_M_予備8 or T031_M031_端数処理_集計 strings and read through UT端数処理設定.PrmGet,
' calculation-setting detail rows loaded by name, and parameter-center package settings. One
' counting loop drives a Select Case, and the matching cases add their own entries. The Sort flag
' moves the counter into the 10000 range, so the same settings are added in a different sequence.
' Results reach the caller only after every case succeeds; any exception is logged and the method
' returns False.
Option Strict Off
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_PropertyData_設計書
    Inherits ViewModel_PropertyData_Base

#Region "PropertyData取得"
    ''' <summary>
    ''' PropertyData取得
    ''' </summary>
    Public Overloads Function GetPropertyData(ByVal Row設計書T030 As Row_T030_設計書,
                                              ByVal Row設計書T031 As Row_T031_設計書_積算,
                                              ByRef dicProperty As Dictionary(Of String, Object),
                                              ByVal Sort As Boolean) As Boolean


        ' Entries collect here and are handed to dicProperty only after the loop finishes, so a
        ' failure partway never returns a partial set. Dictionary.Add throws ArgumentException on
        ' a repeated key, so across all cases each key may be added only once per call. A repeated
        ' key ends the whole method through the Catch below.
        Dim DicPropertyTmp As New Dictionary(Of String, Object)

        ' Shared scratch value for the rounding-digit cases. Every case that uses it assigns it on
        ' all paths before adding it, so a value from an earlier case never leaks into the next
        ' entry. Case 46 also reuses it to hold a parsed fraction-handling code rather than a
        ' digit count.
        Dim i丸め桁 As Integer


        ' One instance serves every PrmGet lookup below. The calls pass either T031_M900_M_予備8 or
        ' T031_M031_端数処理_集計 together with a parameter name, and the returned text is stored,
        ' compared or parsed by the calling case.
        Dim UT端数処理設定 As New DalviLin
        ' Detail rows searched by Get計算設定明細 in the later cases. Both branches below assign a list,
        ' empty when there is no setting name or the read fails, so the later lookups always
        ' receive a list and never Nothing.
        Dim Row計算設定Meisai1 As List(Of Row_KeisanSettei_Meisai)

        Dim sRow計算設定MeisaiName As String

        ' The setting name comes from T031_M035_M_予備7. A blank or whitespace-only value means no
        ' stored calculation setting, so every detail lookup later searches an empty list and
        ' falls back to newly built rows or empty strings.
        If String.IsNullOrWhiteSpace(Row設計書T031.T031_M035_M_予備7) Then
            '計算設定_Numberなし
            sRow計算設定MeisaiName = ""
            Row計算設定Meisai1 = New List(Of Row_KeisanSettei_Meisai)()

            '階層数をそろえてすむようにSTART
            Dim rowHeader As New Row_KeisanSettei_Header()
            ' The header is filled with the table layer ID, the design and estimate numbers from
            ' T030 and the master ID from T031. These are the same fields the other branch sets on
            ' the loaded header.
            rowHeader.階層ID = eValueStructLayerID.ValueStructLayerID_Table
            rowHeader.設計書No = Row設計書T030.設計書No
            rowHeader.積算No = Row設計書T030.積算ID

            rowHeader.計算設定ID = Row設計書T031.T031_A042_計算設定マスター_ID
            rowHeader.備考 = ""

        Else
            '計算設定_Numberあり
            sRow計算設定MeisaiName = Row設計書T031.T031_M035_M_予備7
            Dim Row設計書KeisanSettei_Header As New Row_KeisanSettei_Header
            Dim station_Loadandsave As New PropertyData_LoadAndSave
            ' Keisansetei_Read_Main fills the header passed to it and reports success as True.
            ' Only then is the header's detail list taken. Otherwise an empty list is used, so the
            ' later cases still run but without any stored rows.
            If station_Loadandsave.Keisansetei_Read_Main(sRow計算設定MeisaiName, Row設計書KeisanSettei_Header) = True Then
                Row計算設定Meisai1 = Row設計書KeisanSettei_Header.Row_KeisanSettei_Meisai1
            Else
                Row計算設定Meisai1 = New List(Of Row_KeisanSettei_Meisai)()
            End If

            ' After the read, the header's design number and estimate number are overwritten with
            ' the T030 values when they differ. Its calculation-setting ID is always taken from
            ' T031, so the header carries the current row's identifiers rather than the stored
            ' ones.
            If Row設計書KeisanSettei_Header.設計書No <> Row設計書T030.設計書No Then
                Row設計書KeisanSettei_Header.設計書No = Row設計書T030.設計書No
            End If
            If Row設計書KeisanSettei_Header.積算No <> Row設計書T030.積算ID Then
                Row設計書KeisanSettei_Header.積算No = Row設計書T030.積算ID
            End If
            Row設計書KeisanSettei_Header.計算設定ID = Row設計書T031.T031_A042_計算設定マスター_ID


        End If

        ' Sort chooses which label of each Case the loop reaches. False runs the counter from 0 to
        ' 220; True runs it from 10000 to 10220. For example, iNo 2 gives 10002 under Sort, which
        ' reaches the flat-rate case that plain order reaches only at 15. Labour corrections come
        ' at 10010 against 80, so the same entries arrive in another sequence.
        Dim iSortStart As Integer = 0
        If Sort = True Then
            iSortStart = 10000
        Else
            iSortStart = 0
        End If


        Try
            ' The bound of 220 lets the sorted run reach 10220, the highest label below, and
            ' numbers with no matching Case add nothing. Cases 16 and 44 have no 10000-range
            ' label, so they run only when Sort is False. Labels 10001 and 10032 run only when
            ' Sort is True.
            For iNo = 0 To 220
                Dim iplusNo = iSortStart + iNo
                Select Case iplusNo
                    ' Flat-rate percentage. A missing value is stored as the Integer 0; otherwise
                    ' the field value is stored as read.
                    Case 15, 10002
                        'GET
                        If (Row設計書T031.T031_S010_率掛処理_Percent Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_一律", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_一律", Row設計書T031.T031_S010_率掛処理_Percent)
                        End If

                    ' This case and 10001 both read T031_I052_率掛処理区分 but store it under different
                    ' keys: 率掛け種類 in plain order and 率掛処理区分 in sorted order. A consumer therefore
                    ' sees only one of the two keys per call, depending on Sort.
                    Case 16
                        If (Row設計書T031.T031_I052_率掛処理区分 Is Nothing) Then
                            DicPropertyTmp.Add("率掛け種類", 0)
                        Else
                            DicPropertyTmp.Add("率掛け種類", Row設計書T031.T031_I052_率掛処理区分)
                        End If

                    Case 10001
                        If (Row設計書T031.T031_I052_率掛処理区分 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理区分", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理区分", Row設計書T031.T031_I052_率掛処理区分)
                        End If

                    ' The aggregate fraction string T031_M031_端数処理_集計 is passed to Getエイリアス関数Data
                    ' and the result stored as returned. Unlike the aggregate cases 171 to 174,
                    ' there is no Nothing check on the string before the call.
                    Case 18, 10210
                        'SET
                        DicPropertyTmp.Add("ｴｲﾘｱｽ関数", Getエイリアス関数Data(Row設計書T031.T031_M031_端数処理_集計))

                    ' Rounding digits for the direct-work breakdown on the 含右大 side. An unset
                    ' field gives 0.
                    Case 20, 10101
                        i丸め桁 = 0
                        If (Row設計書T031.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 IsNot Nothing) Then
                            ' The assignment from the field into the Integer is an implicit
                            ' conversion, which Option Strict Off permits.
                            i丸め桁 = Row設計書T031.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁
                        Else
                            i丸め桁 = 0
                        End If
                        DicPropertyTmp.Add("直工_内訳表_含右大_N階層_明細_金額_丸め", i丸め桁)

                    ' Two entries are added. The first is the field value, or an empty string when
                    ' it is unset. The second is the 明細端数処理 parameter read from the packed string
                    ' under a name equal to its dictionary key.
                    Case 21, 10102
                        If (Row設計書T031.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 IsNot Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_明細_金額_端数", Row設計書T031.T031_I011_明細_直工_内訳表_含右大_階層_端数処理)
                        Else
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_明細_金額_端数", "")
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_明細端数処理", "")
                        Else
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_明細端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "直工_内訳表_含右大_N階層_明細端数処理"))
                        End If

                    ' A missing layer count is stored as Short.MaxValue, 32767, rather than 0.
                    ' Case 122 uses the same default for the common temporary-work layer count.
                    Case 22, 10100
                        If (Row設計書T031.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 Is Nothing) Then
                            DicPropertyTmp.Add("明細_直工_内訳表_階層数", Short.MaxValue)
                        Else
                            DicPropertyTmp.Add("明細_直工_内訳表_階層数", Row設計書T031.T031_L010_明細_直工_内訳表_含右大_N階層_階層数)
                        End If

                    Case 23, 10103
                        i丸め桁 = 0
                        ' Same as case 20 for the 左大 side. The condition is inverted, but both
                        ' paths still end with 0 or the field value.
                        If (Row設計書T031.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            i丸め桁 = Row設計書T031.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁
                        End If
                        DicPropertyTmp.Add("直工_内訳表_左大_N階層_明細_金額_丸め", i丸め桁)

                    ' Unlike case 21, a missing field here is stored as the Integer 0 rather than
                    ' an empty string. The type of the stored value therefore depends on which
                    ' breakdown side is read.
                    Case 24, 10104
                        If (Row設計書T031.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_明細_金額_端数", 0)
                        Else
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_明細_金額_端数", Row設計書T031.T031_I016_明細_直工_内訳表_左大_N階層_端数処理)
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_明細端数処理", "")
                        Else
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_明細端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "直工_内訳表_左大_N階層_明細端数処理"))
                        End If

                    ' From here through case 28, each case stores a 小数端数処理 field (0 when unset)
                    ' and an 諸雑費有効桁 value from the packed parameters. The parameter name differs
                    ' from the dictionary key and ends in 表題_有効桁数, for example
                    ' 直工_内訳_含右大_N階層_表題_有効桁数.
                    Case 25, 10105
                        If (Row設計書T031.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_表題_単位当たり_小数端数処理", 0)  'OK
                        Else
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_表題_単位当たり_小数端数処理", Row設計書T031.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理)  'OK
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("直工_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "直工_内訳_含右大_N階層_表題_有効桁数"))
                        End If

                    ' Direct-work title settings for the 左大 side, read from T031_I062 and the
                    ' parameter 直工_内訳_左大_N階層_表題_有効桁数.
                    Case 26, 10106
                        If (Row設計書T031.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_表題_単位当たり_小数端数処理", 0)  'OK
                        Else
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_表題_単位当たり_小数端数処理", Row設計書T031.T031_I062_表題_直工_内訳表_左大_N階層_端数処理)  'OK
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("直工_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "直工_内訳_左大_N階層_表題_有効桁数"))
                        End If

                    ' Common temporary-work title settings use the same pair pattern. In sorted
                    ' order they come at 10115 and 10116, after the temporary-work detail entries
                    ' at 10110 to 10114.
                    Case 27, 10115
                        If (Row設計書T031.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_表題_単位当たり_小数端数処理", 0)  'OK
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_表題_単位当たり_小数端数処理", Row設計書T031.T031_I063_表題_共通仮設費_含右大_N階層_端数処理)  'OK
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "共通仮設費_内訳_含右大_N階層_表題_有効桁数"))
                        End If

                    Case 28, 10116
                        If (Row設計書T031.T031_I064_表題_共通仮設費_左大_N階層_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_表題_単位当たり_小数端数処理", 0)  'OK
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_表題_単位当たり_小数端数処理", Row設計書T031.T031_I064_表題_共通仮設費_左大_N階層_端数処理)  'OK
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "共通仮設費_内訳_左大_N階層_表題_有効桁数"))
                        End If

                    ' Special unit-price table settings come straight from T031 fields and default
                    ' to 0 when unset. Cases 30 to 33 consult no packed parameters.
                    Case 30, 10120
                        i丸め桁 = 0
                        If (Row設計書T031.T031_I030_明細_特別単価表_丸め桁 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            i丸め桁 = Row設計書T031.T031_I030_明細_特別単価表_丸め桁
                        End If
                        DicPropertyTmp.Add("特別単価表_明細_金額_丸め", i丸め桁)

                    Case 31, 10121
                        If (Row設計書T031.T031_I031_明細_特別単価表_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("特別単価表_明細_金額_端数", 0)
                        Else
                            DicPropertyTmp.Add("特別単価表_明細_金額_端数", Row設計書T031.T031_I031_明細_特別単価表_端数処理)

                        End If

                    ' Title fraction handling for the special table. It sits beside case 33, which
                    ' stores the significant digits from T031_I033.
                    Case 32, 10122
                        If (Row設計書T031.T031_I032_表題_特別単価表_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("特別単価表_表題_単位当たり_小数端数処理", 0)
                        Else
                            DicPropertyTmp.Add("特別単価表_表題_単位当たり_小数端数処理", Row設計書T031.T031_I032_表題_特別単価表_端数処理)
                        End If

                    Case 33, 10123
                        If (Row設計書T031.T031_I033_表題_特別単価表_有効桁数 Is Nothing) Then
                            DicPropertyTmp.Add("特別単価表_表題_単位当たり_諸雑費有効桁", 0)
                        Else
                            DicPropertyTmp.Add("特別単価表_表題_単位当たり_諸雑費有効桁", Row設計書T031.T031_I033_表題_特別単価表_有効桁数)
                        End If


                    ' Standard unit-price table rounding digits default to 0.
                    Case 40, 10130
                        i丸め桁 = 0
                        If (Row設計書T031.T031_I020_明細_標準単価表_丸め桁 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            i丸め桁 = Row設計書T031.T031_I020_明細_標準単価表_丸め桁
                        End If
                        DicPropertyTmp.Add("標準単価表_明細_金額_丸め", i丸め桁)

                    ' Standard unit-price table entries in cases 41 to 43 default to an empty
                    ' string rather than 0, unlike the rounding digits in case 40 and the
                    ' special-table entries above.
                    Case 41, 10131
                        If (Row設計書T031.T031_I021_明細_標準単価表_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("標準単価表_明細_金額_端数", "")
                        Else
                            DicPropertyTmp.Add("標準単価表_明細_金額_端数", Row設計書T031.T031_I021_明細_標準単価表_端数処理)
                        End If

                    Case 42, 10132
                        If (Row設計書T031.T031_I022_表題_標準単価表_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("標準単価表_表題_単位当たり_小数端数処理", "")
                        Else
                            DicPropertyTmp.Add("標準単価表_表題_単位当たり_小数端数処理", Row設計書T031.T031_I022_表題_標準単価表_端数処理)
                        End If

                    Case 43, 10133
                        If (Row設計書T031.T031_I023_表題_標準単価表_有効桁数 Is Nothing) Then
                            DicPropertyTmp.Add("標準単価表_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("標準単価表_表題_単位当たり_諸雑費有効桁", Row設計書T031.T031_I023_表題_標準単価表_有効桁数)
                        End If

                    ' Runs only in plain order. Without packed parameters, all three values are
                    ' empty strings and the first uses the key 複合単価表_算定単位当たり. With parameters, the
                    ' flag is stored under 標準単価表_複合単価表算定単位当たり instead.
                    Case 44
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("複合単価表_算定単位当たり", "")
                            DicPropertyTmp.Add("複合単価表_表題_単位当たり_小数端数処理", "")
                            DicPropertyTmp.Add("複合単価表_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            ' Only the parameter text "1" stores "1"; any other text, including
                            ' "0" or blank, stores an empty string.
                            If UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "複合単価表算定単位当たり") = "1" Then
                                DicPropertyTmp.Add("標準単価表_複合単価表算定単位当たり", "1")
                            Else
                                DicPropertyTmp.Add("標準単価表_複合単価表算定単位当たり", "")
                            End If

                            ' Title fraction handling and significant digits come from the
                            ' parameters 複合単価表表題端数処理 and 複合単価表表題有効桁. They are stored without
                            ' conversion.
                            DicPropertyTmp.Add("複合単価表_表題_単位当たり_小数端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "複合単価表表題端数処理"))
                            DicPropertyTmp.Add("複合単価表_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "複合単価表表題有効桁"))
                        End If

                    ' Construction-package rounding digits come only from the packed parameters.
                    Case 45, 10140
                        i丸め桁 = 0
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            ' The text for 施工Ｐ明細丸め桁 is parsed as an Integer. "2" stores 2, while
                            ' blank or non-numeric text such as "abc" stores 0.
                            If Integer.TryParse(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "施工Ｐ明細丸め桁"), i丸め桁) Then
                                i丸め桁 = i丸め桁
                            Else
                                i丸め桁 = 0
                            End If
                        End If
                        DicPropertyTmp.Add("施工Ｐ_明細_金額_丸め", i丸め桁)

                    ' Same parsing as case 45, but for 施工Ｐ明細端数処理. A fraction-handling code that is
                    ' not a whole number, or no parameters at all, stores 0.
                    Case 46, 10141
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            If Integer.TryParse(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "施工Ｐ明細端数処理"), i丸め桁) Then
                                i丸め桁 = i丸め桁
                            Else
                                i丸め桁 = 0
                            End If
                        End If
                        DicPropertyTmp.Add("施工Ｐ_明細_金額_端数", i丸め桁)

                    ' The package title fraction handling and significant digits keep the raw
                    ' parameter text without parsing, and are empty strings without parameters.
                    Case 47, 10142
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("施工Ｐ_表題_単位当たり_小数端数処理", "")
                        Else
                            DicPropertyTmp.Add("施工Ｐ_表題_単位当たり_小数端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "施工Ｐ表題端数処理"))
                        End If

                    Case 48, 10143
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("施工Ｐ_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("施工Ｐ_表題_単位当たり_諸雑費有効桁", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "施工Ｐ表題有効桁数"))
                        End If

                    ' Machine-operation rounding digits default to 0. The other machine entries in
                    ' cases 51 to 53 default to an empty string.
                    Case 50, 10150
                        i丸め桁 = 0
                        If (Row設計書T031.T031_I040_明細_機械運転_丸め桁 Is Nothing) Then
                            i丸め桁 = 0
                        Else
                            i丸め桁 = Row設計書T031.T031_I040_明細_機械運転_丸め桁
                        End If
                        DicPropertyTmp.Add("機械運転_明細_金額_丸め", i丸め桁)

                    Case 51, 10151
                        If (Row設計書T031.T031_I041_明細_機械運転_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_明細_金額_端数", "")
                        Else
                            DicPropertyTmp.Add("機械運転_明細_金額_端数", Row設計書T031.T031_I041_明細_機械運転_端数処理)
                        End If

                    Case 52, 10152
                        If (Row設計書T031.T031_I042_表題_機械運転_端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_表題_単位当たり_小数端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_表題_単位当たり_小数端数処理", Row設計書T031.T031_I042_表題_機械運転_端数処理)
                        End If

                    ' Significant digits for machine-operation titles come from T031_I043 rather
                    ' than from the packed parameters.
                    Case 53, 10153
                        If (Row設計書T031.T031_I043_表題_機械運転_有効桁数 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_表題_単位当たり_諸雑費有効桁", "")
                        Else
                            DicPropertyTmp.Add("機械運転_表題_単位当たり_諸雑費有効桁", Row設計書T031.T031_I043_表題_機械運転_有効桁数)
                        End If

                    ' Basic unit-price correction flags from here to case 64 are copied from T031
                    ' fields. Each is an empty string when unset.
                    Case 60, 10060
                        If (Row設計書T031.T031_M010_基礎単価_賃料地域補正 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_賃料地域補正", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_賃料地域補正", Row設計書T031.T031_M010_基礎単価_賃料地域補正)
                        End If

                    Case 61, 10061
                        If (Row設計書T031.T031_M011_基礎単価_亜熱帯補正 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_亜熱帯補正", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_亜熱帯補正", Row設計書T031.T031_M011_基礎単価_亜熱帯補正)
                        End If

                    Case 62, 10062
                        If (Row設計書T031.T031_M012_基礎単価_冬期補正 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_冬期補正", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_冬期補正", Row設計書T031.T031_M012_基礎単価_冬期補正)
                        End If

                    Case 63, 10063
                        If (Row設計書T031.T031_M013_基礎単価_通勤補正 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_通勤補正", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_通勤補正", Row設計書T031.T031_M013_基礎単価_通勤補正)
                        End If

                    Case 64, 10064
                        If (Row設計書T031.T031_M014_基礎単価_機械賃貸長期割引 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_機械賃貸長期割引", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_機械賃貸長期割引", Row設計書T031.T031_M014_基礎単価_機械賃貸長期割引)
                        End If

                    ' Service-day premium rate. The fallback is the Decimal 1, not 0 or an empty
                    ' string.
                    Case 65, 10065
                        Dim dc As Decimal

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            dc = 1
                        Else
                            ' The parameter is parsed as a Decimal and kept only when it lies
                            ' strictly between 0 and 10. "1.5" stores 1.5, while "12", "10", "0",
                            ' "-0.5", non-numeric text or no parameters all store 1.
                            If Decimal.TryParse(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "供用日数割増率"), dc) Then
                                If dc >= 10 Then
                                    dc = 1
                                ElseIf dc <= 0 Then
                                    dc = 1
                                End If
                            Else
                                dc = 1
                            End If
                        End If
                        DicPropertyTmp.Add("供用日数割増率", dc)

                    ' Rental correction flags are copied as strings. Case 71 stores
                    ' T031_M021_損料単価_豪雪補正 under the key 損料単価_豪雪地域補正.
                    Case 70, 10070
                        If (Row設計書T031.T031_M020_損料単価_風浪海域補正 Is Nothing) Then
                            DicPropertyTmp.Add("損料単価_風浪海域補正", "")
                        Else
                            DicPropertyTmp.Add("損料単価_風浪海域補正", Row設計書T031.T031_M020_損料単価_風浪海域補正)
                        End If

                    Case 71, 10071
                        If (Row設計書T031.T031_M021_損料単価_豪雪補正 Is Nothing) Then
                            DicPropertyTmp.Add("損料単価_豪雪地域補正", "")
                        Else
                            DicPropertyTmp.Add("損料単価_豪雪地域補正", Row設計書T031.T031_M021_損料単価_豪雪補正)
                        End If

                    Case 72, 10072
                        If (Row設計書T031.T031_M022_損料単価_被災地補正 Is Nothing) Then
                            DicPropertyTmp.Add("損料単価_被災地補正", "")
                        Else
                            ' A value equal to "False" in any letter case, such as "FALSE", is
                            ' overwritten on the row with an empty string before it is stored. A
                            ' textual false and an unset field both reach the dictionary as an
                            ' empty string.
                            If Row設計書T031.T031_M022_損料単価_被災地補正.ToLower = "False".ToLower Then
                                Row設計書T031.T031_M022_損料単価_被災地補正 = ""
                            End If
                            DicPropertyTmp.Add("損料単価_被災地補正", Row設計書T031.T031_M022_損料単価_被災地補正)
                        End If

                    Case 73, 10073
                        'GET
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("単位当り１円未満", 0)
                        Else
                            ' This is a presence flag. Any non-empty text for the parameter stores
                            ' 1, and an empty or missing parameter stores 0, so a stored "0" still
                            ' counts as present and yields 1.
                            If String.IsNullOrEmpty(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "単位当り１円未満")) Then
                                DicPropertyTmp.Add("単位当り１円未満", 0)
                            Else
                                DicPropertyTmp.Add("単位当り１円未満", 1)
                            End If
                        End If

                    Case 74, 10074
                        'GET
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("諸雑費行までの合計額", 0)
                        Else
                            ' Same presence test as case 73 for the parameter 諸雑費行までの合計額.
                            If String.IsNullOrEmpty(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "諸雑費行までの合計額")) Then
                                DicPropertyTmp.Add("諸雑費行までの合計額", 0)
                            Else
                                DicPropertyTmp.Add("諸雑費行までの合計額", 1)
                            End If
                        End If

                    Case 75, 10075
                        'GET
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("諸雑費行「率または端数処理」までの合計額", "")
                        Else
                            ' Same presence test as cases 73 and 74, but absence stores an empty
                            ' string instead of 0. The entry therefore holds either "" or the
                            ' Integer 1.
                            If String.IsNullOrEmpty(UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "諸雑費行「率または端数処理」までの合計額")) Then
                                DicPropertyTmp.Add("諸雑費行「率または端数処理」までの合計額", "")
                            Else
                                DicPropertyTmp.Add("諸雑費行「率または端数処理」までの合計額", 1)
                            End If
                        End If

                    ' Labour overtime, night and holiday corrections default to 0.
                    Case 80, 10010
                        If (Row設計書T031.T031_S020_労務補正_時間外 Is Nothing) Then
                            DicPropertyTmp.Add("労務補正_時間外", 0)
                        Else
                            DicPropertyTmp.Add("労務補正_時間外", Row設計書T031.T031_S020_労務補正_時間外)
                        End If

                    Case 81, 10011
                        If (Row設計書T031.T031_S021_労務補正_深夜 Is Nothing) Then
                            DicPropertyTmp.Add("労務補正_深夜", 0)
                        Else
                            DicPropertyTmp.Add("労務補正_深夜", Row設計書T031.T031_S021_労務補正_深夜)
                        End If

                    Case 82, 10012
                        If (Row設計書T031.T031_S022_労務補正_休日 Is Nothing) Then
                            DicPropertyTmp.Add("労務補正_休日", 0)
                        Else
                            ' Only the holiday value is converted with CDec before storing; the
                            ' overtime and night values are stored as read.
                            DicPropertyTmp.Add("労務補正_休日", CDec(Row設計書T031.T031_S022_労務補正_休日))
                        End If

                    Case 83, 10013
                        If (Row設計書T031.T031_M033_労務費一括割増 Is Nothing) Then
                            DicPropertyTmp.Add("労務費一括割増", "")
                        Else
                            ' The bulk labour premium treats the text "0" like an unset field and
                            ' stores an empty string. Any other text is stored unchanged.
                            If Row設計書T031.T031_M033_労務費一括割増 = "0" Then
                                DicPropertyTmp.Add("労務費一括割増", "")
                            Else
                                DicPropertyTmp.Add("労務費一括割増", Row設計書T031.T031_M033_労務費一括割増)
                            End If
                        End If

                    Case 84, 10014
                        If (Row設計書T031.T031_A038_労務補正の端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("労務補正端数処理", "")
                        Else
                            DicPropertyTmp.Add("労務補正端数処理", Row設計書T031.T031_A038_労務補正の端数処理)
                        End If

                    ' Two pipe-fitter entries are read from separately named packed parameters:
                    ' 労務費_配管工_補正率 for the rate and 労務費_配管工_補正端数処理 for its fraction handling. Both
                    ' are empty strings when there are no parameters.
                    Case 86, 10016
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("配管工の労務単価補正", "")
                        Else
                            DicPropertyTmp.Add("配管工の労務単価補正", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "労務費_配管工_補正率"))
                        End If

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("配管工単価補正端数処理", "")
                        Else
                            DicPropertyTmp.Add("配管工単価補正端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "労務費_配管工_補正端数処理"))
                        End If

                    ' The harbour vessel rank field T031_M030 is stored under the key 港湾_船舶供用係数.
                    Case 90, 10020
                        If (Row設計書T031.T031_M030_機械運転_港湾船舶供用ランク Is Nothing) Then
                            DicPropertyTmp.Add("港湾_船舶供用係数", "")
                        Else
                            DicPropertyTmp.Add("港湾_船舶供用係数", Row設計書T031.T031_M030_機械運転_港湾船舶供用ランク)
                        End If

                    ' The unit-price table step-rate value is copied as is, or stored as an empty
                    ' string when unset.
                    Case 100, 10030
                        'GET
                        If (Row設計書T031.T031_I060_単価表_歩掛_項目値 Is Nothing) Then
                            DicPropertyTmp.Add("単価表　歩掛指定", "")
                        Else
                            DicPropertyTmp.Add("単価表　歩掛指定", Row設計書T031.T031_I060_単価表_歩掛_項目値)  'OK
                        End If

                    ' The field whose name joins 県別仕様区分 with child-design basic data is stored
                    ' under 県別仕様区分, empty when unset.
                    Case 101, 10031 'NEW
                        If (Row設計書T031.T031_A016_県別仕様区分_子設計書基本情報_事業名称 Is Nothing) Then ' OK
                            DicPropertyTmp.Add("県別仕様区分", "")
                        Else
                            DicPropertyTmp.Add("県別仕様区分", Row設計書T031.T031_A016_県別仕様区分_子設計書基本情報_事業名称)
                        End If

                    ' Runs only in sorted order and adds no entry in either branch.
                    Case 10032 'NEW
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                        End If

                    ' Scrap cost entries. The automatic-setting flag comes from T031_I089_I_予備1 (0
                    ' when unset), and the cost setting comes from the packed parameter スクラップ費.
                    Case 102, 10040  'NEW
                        If (Row設計書T031.T031_I089_I_予備1 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_スクラップ費自動設定", 0)
                        Else
                            DicPropertyTmp.Add("基礎単価_スクラップ費自動設定", Row設計書T031.T031_I089_I_予備1)
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_スクラップ費設定", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_スクラップ費設定", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "スクラップ費"))
                        End If


                    ' The miscellaneous-cost posting flag is read from T031_I085 and defaults to
                    ' 0.
                    Case 103, 10080  'NEW
                        If (Row設計書T031.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に Is Nothing) Then
                            DicPropertyTmp.Add("諸雑費端数処理計上", 0)
                        Else
                            DicPropertyTmp.Add("諸雑費端数処理計上", Row設計書T031.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に)
                        End If


                    ' Supplied-goods and government-loaned cost settings are two separate packed
                    ' parameters, 支給品費 and 官貸費. Each is empty when there are no parameters.
                    Case 104, 10042  'NEW
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_支給品費設定", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_支給品費設定", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "支給品費"))
                        End If
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_官貸費設定", "")
                        Else
                            DicPropertyTmp.Add("基礎単価_官貸費設定", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "官貸費"))
                        End If


                    ' Unit-price overhead fraction handling comes from a field whose name also
                    ' carries a child-design basic-information label. The value is stored as read,
                    ' or as an empty string when unset.
                    Case 105, 10044 'NEW
                        If (Row設計書T031.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 Is Nothing) Then
                            DicPropertyTmp.Add("ユニット経費端数処理", "")
                        Else
                            DicPropertyTmp.Add("ユニット経費端数処理", Row設計書T031.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2)
                        End If

                    ' Basic and rental unit-price detail fraction handling, read from T031_A019 in
                    ' the same way.
                    Case 106, 10051 'NEW
                        If (Row設計書T031.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価、損料単価 明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("基礎単価、損料単価 明細_単価_端数処理", Row設計書T031.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1)
                        End If

                    'SET
                    Case 107, 10081

                        ' Miscellaneous-cost fraction handling defaults to 0.
                        If (Row設計書T031.T031_I066_諸雑費端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("諸雑費端数処理", 0)
                        Else
                            DicPropertyTmp.Add("諸雑費端数処理", Row設計書T031.T031_I066_諸雑費端数処理)
                        End If

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("端数処理計算対象", 0)
                        Else
                            ' 端数処理計算対象 is normalised so that only the parameter text "1" stores 1.
                            ' Anything else, including missing parameters, stores 0.
                            If UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "端数処理計算対象") = "1" Then
                                DicPropertyTmp.Add("端数処理計算対象", 1)
                            Else
                                DicPropertyTmp.Add("端数処理計算対象", 0)
                            End If
                        End If

                    Case 108, 10090
                        'GET
                        If (Row設計書T031.T031_I056_マイナス金額端数処理 Is Nothing) Then
                            DicPropertyTmp.Add("マイナス金額端数処理", 0)
                        Else
                            ' Negative-amount handling keeps 0, 1 and 2 as they are and maps -1
                            ' and every other value to 1. For example, 2 stays 2, while 5 or -1
                            ' becomes 1. Or evaluates all three comparisons, which makes no
                            ' difference to the outcome here.
                            If Row設計書T031.T031_I056_マイナス金額端数処理 = 0 Or Row設計書T031.T031_I056_マイナス金額端数処理 = 2 Or Row設計書T031.T031_I056_マイナス金額端数処理 = 1 Then
                                DicPropertyTmp.Add("マイナス金額端数処理", Row設計書T031.T031_I056_マイナス金額端数処理)
                            ElseIf Row設計書T031.T031_I056_マイナス金額端数処理 = -1 Then
                                DicPropertyTmp.Add("マイナス金額端数処理", 1)
                            Else
                                DicPropertyTmp.Add("マイナス金額端数処理", 1)
                            End If
                        End If

                    ' The field named for special-product automatic setting is stored under
                    ' 基礎単価_管材費自動設定, with 0 when unset.
                    Case 109, 10043  'NEW
                        'GET
                        If (Row設計書T031.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない Is Nothing) Then
                            DicPropertyTmp.Add("基礎単価_管材費自動設定", 0)
                        Else
                            DicPropertyTmp.Add("基礎単価_管材費自動設定", Row設計書T031.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない)  'OK
                        End If

                    ' Rate multipliers for each cost type default to 0. In sorted order they
                    ' follow the flat rate at 10002 as 10003 to 10008.
                    Case 110, 10003
                        'GET
                        If (Row設計書T031.T031_S030_率掛処理_材料 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_材料", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_材料", Row設計書T031.T031_S030_率掛処理_材料)
                        End If

                    Case 111, 10004
                        'GET
                        If (Row設計書T031.T031_S031_率掛処理_労務費 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_労務", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_労務", Row設計書T031.T031_S031_率掛処理_労務費)
                        End If

                    Case 112, 10005
                        'GET
                        If (Row設計書T031.T031_S032_率掛処理_経費 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_経費", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_経費", Row設計書T031.T031_S032_率掛処理_経費)
                        End If

                    Case 113, 10006
                        'GET
                        If (Row設計書T031.T031_S033_率掛処理_損料 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_損料", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_損料", Row設計書T031.T031_S033_率掛処理_損料)
                        End If

                    Case 114, 10007
                        'GET
                        If (Row設計書T031.T031_S034_率掛処理_市場単価 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_市場単価", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_市場単価", Row設計書T031.T031_S034_率掛処理_市場単価)
                        End If

                    Case 115, 10008  'NEW
                        'GET
                        If (Row設計書T031.T031_S035_率掛処理_実行単価 Is Nothing) Then
                            DicPropertyTmp.Add("率掛処理_実行単価", 0)
                        Else
                            DicPropertyTmp.Add("率掛処理_実行単価", Row設計書T031.T031_S035_率掛処理_実行単価)
                        End If


                    ' Common temporary-work breakdown settings mirror the direct-work cases 20 to
                    ' 24. This includes the 32767 layer-count default in case 122 and empty-string
                    ' defaults for fraction handling.
                    Case 120, 10111
                        i丸め桁 = 0

                        If (Row設計書T031.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 IsNot Nothing) Then
                            i丸め桁 = Row設計書T031.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
                        Else
                            i丸め桁 = 0
                        End If

                        DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_明細_金額_丸め", i丸め桁)

                    ' As in case 21, the field value or an empty string is stored first. The
                    ' packed 明細端数処理 parameter follows under a name equal to its key.
                    Case 121, 10112
                        If (Row設計書T031.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 IsNot Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_明細_金額_端数", Row設計書T031.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理)
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_明細_金額_端数", "")
                        End If

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_明細端数処理", "")
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_含右大_N階層_明細端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "共通仮設費_内訳表_含右大_N階層_明細端数処理"))
                        End If

                    Case 122, 10110
                        If (Row設計書T031.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_階層数", Short.MaxValue)
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_階層数", Row設計書T031.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
                        End If


                    ' Left-side temporary-work rounding digits, 0 when unset.
                    Case 123, 10113

                        i丸め桁 = 0
                        If (Row設計書T031.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 IsNot Nothing) Then
                            i丸め桁 = Row設計書T031.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
                        Else
                            i丸め桁 = 0
                        End If

                        DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_明細_金額_丸め", i丸め桁)

                    ' Unlike direct-work case 24, a missing 左大 fraction field here stores an empty
                    ' string, not 0.
                    Case 124, 10114
                        If (Row設計書T031.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 IsNot Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_明細_金額_端数", Row設計書T031.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理)
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_明細_金額_端数", "")
                        End If

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_明細端数処理", "")
                        Else
                            DicPropertyTmp.Add("共通仮設費_内訳表_左大_N階層_明細端数処理", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "共通仮設費_内訳表_左大_N階層_明細端数処理"))
                        End If


                    ' From here to case 138, each case handles one detail-quantity category of the
                    ' unit-price table. It stores a force flag (0 when unset) and the
                    ' fraction-handling text (empty when unset). The sorted labels step by two:
                    ' 10160, 10162 and so on up to 10176.
                    Case 130, 10160
                        'GET
                        If (Row設計書T031.T031_I070_単価表_明細数量端数処理強制_単価表 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_単価表_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_単価表_明細_数量_端数処理強制", Row設計書T031.T031_I070_単価表_明細数量端数処理強制_単価表)
                        End If
                        If (Row設計書T031.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_単価表_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_単価表_明細_数量_端数処理", Row設計書T031.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2)
                        End If

                    Case 131, 10162
                        'GET
                        If (Row設計書T031.T031_I071_単価表_明細数量端数処理強制_機械運転 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_機械運転_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_機械運転_明細_数量_端数処理強制", Row設計書T031.T031_I071_単価表_明細数量端数処理強制_機械運転)
                        End If
                        If (Row設計書T031.T031_A021_単価表_明細数量端数処理2_機械運転 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_機械運転_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_機械運転_明細_数量_端数処理", Row設計書T031.T031_A021_単価表_明細数量端数処理2_機械運転)
                        End If

                    ' Basic unit-price categories follow for materials, labour, expenses, rental,
                    ' market and execution prices, one case each through case 137.
                    Case 132, 10164
                        'GET
                        If (Row設計書T031.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_材料費_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_材料費_明細_数量_端数処理強制", Row設計書T031.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費)
                        End If
                        If (Row設計書T031.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_材料費_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_材料費_明細_数量_端数処理", Row設計書T031.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費)
                        End If

                    Case 133, 10166
                        'GET
                        If (Row設計書T031.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_労務費_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_労務費_明細_数量_端数処理強制", Row設計書T031.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費)
                        End If
                        If (Row設計書T031.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_労務費_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_労務費_明細_数量_端数処理", Row設計書T031.T031_A023_単価表_明細数量端数処理4_基礎単価_労務)
                        End If

                    Case 134, 10168
                        'GET
                        If (Row設計書T031.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_経費_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_経費_明細_数量_端数処理強制", Row設計書T031.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費)
                        End If
                        If (Row設計書T031.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_経費_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_経費_明細_数量_端数処理", Row設計書T031.T031_A024_単価表_明細数量端数処理5_基礎単価_経費)
                        End If

                    Case 135, 10170
                        'GET
                        If (Row設計書T031.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_損料単価_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_損料単価_明細_数量_端数処理強制", Row設計書T031.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価)
                        End If
                        If (Row設計書T031.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_損料単価_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_損料単価_明細_数量_端数処理", Row設計書T031.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価)
                        End If

                    Case 136, 10172
                        'GET
                        If (Row設計書T031.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_市場単価_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_市場単価_明細_数量_端数処理強制", Row設計書T031.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価)
                        End If
                        If (Row設計書T031.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_市場単価_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_市場単価_明細_数量_端数処理", Row設計書T031.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価)
                        End If

                    Case 137, 10174
                        'GET
                        If (Row設計書T031.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_実行単価_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_実行単価_明細_数量_端数処理強制", Row設計書T031.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価)
                        End If
                        If (Row設計書T031.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_基礎単価_実行単価_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_基礎単価_実行単価_明細_数量_端数処理", Row設計書T031.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価)
                        End If

                    ' The rental unit-price category ends the unit-price-table quantity settings
                    ' at sorted label 10176.
                    Case 138, 10176
                        'GET
                        If (Row設計書T031.T031_I078_単価表_明細数量端数処理強制_損料単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_損料単価_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("単価表_損料単価_明細_数量_端数処理強制", Row設計書T031.T031_I078_単価表_明細数量端数処理強制_損料単価)
                        End If
                        If (Row設計書T031.T031_A028_単価表_明細数量端数処理9_損料単価 Is Nothing) Then
                            DicPropertyTmp.Add("単価表_損料単価_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("単価表_損料単価_明細_数量_端数処理", Row設計書T031.T031_A028_単価表_明細数量端数処理9_損料単価)
                        End If

                    ' Machine-operation quantity fraction handling. In plain order the text
                    ' settings (150 to 154) come before the force flags (160 to 164). In sorted
                    ' order they interleave: flag at 10180, text at 10181, and so on up to 10189.
                    Case 150, 10181
                        If (Row設計書T031.T031_A030_機械運転_明細数量端数処理1_損料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_損料_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_損料_明細_数量_端数処理", Row設計書T031.T031_A030_機械運転_明細数量端数処理1_損料)
                        End If

                    Case 151, 10183
                        If (Row設計書T031.T031_A031_機械運転_明細数量端数処理2_燃料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_燃料_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_燃料_明細_数量_端数処理", Row設計書T031.T031_A031_機械運転_明細数量端数処理2_燃料)
                        End If

                    Case 152, 10185
                        If (Row設計書T031.T031_A032_機械運転_明細数量端数処理3_損耗費 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_損耗費_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_損耗費_明細_数量_端数処理", Row設計書T031.T031_A032_機械運転_明細数量端数処理3_損耗費)
                        End If

                    Case 153, 10187
                        If (Row設計書T031.T031_A033_機械運転_明細数量端数処理4_賃料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_賃料_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_賃料_明細_数量_端数処理", Row設計書T031.T031_A033_機械運転_明細数量端数処理4_賃料)
                        End If

                    Case 154, 10189
                        If (Row設計書T031.T031_A034_機械運転_明細数量端数処理5_労務費 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_労務費_明細_数量_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_労務費_明細_数量_端数処理", Row設計書T031.T031_A034_機械運転_明細数量端数処理5_労務費)
                        End If

                    ' Force flags for machine-operation quantities default to 0, while the
                    ' matching text settings above default to an empty string.
                    Case 160, 10180
                        If (Row設計書T031.T031_I080_機械運転_明細数量端数処理強制_損料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_損料_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("機械運転_損料_明細_数量_端数処理強制", Row設計書T031.T031_I080_機械運転_明細数量端数処理強制_損料)
                        End If

                    Case 161, 10182
                        If (Row設計書T031.T031_I081_機械運転_明細数量端数処理強制_燃料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_燃料_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("機械運転_燃料_明細_数量_端数処理強制", Row設計書T031.T031_I081_機械運転_明細数量端数処理強制_燃料)
                        End If

                    Case 162, 10184
                        If (Row設計書T031.T031_I082_機械運転_明細数量端数処理強制_損耗費 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_損耗費_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("機械運転_損耗費_明細_数量_端数処理強制", Row設計書T031.T031_I082_機械運転_明細数量端数処理強制_損耗費)
                        End If

                    Case 163, 10186
                        If (Row設計書T031.T031_I083_機械運転_明細数量端数処理強制_賃料 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_賃料_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("機械運転_賃料_明細_数量_端数処理強制", Row設計書T031.T031_I083_機械運転_明細数量端数処理強制_賃料)
                        End If

                    Case 164, 10188
                        If (Row設計書T031.T031_I084_機械運転_明細数量端数処理強制_労務費 Is Nothing) Then
                            DicPropertyTmp.Add("機械運転_労務費_明細_数量_端数処理強制", 0)
                        Else
                            DicPropertyTmp.Add("機械運転_労務費_明細_数量_端数処理強制", Row設計書T031.T031_I084_機械運転_明細数量端数処理強制_労務費)
                        End If

                    ' Four keys come from joining each of 数量率 and 単価率 with 丸め桁 and 端数処理, for
                    ' example 数量率丸め桁 and 単価率端数処理. Each reads the packed parameter of that same
                    ' name, or is an empty string without parameters.
                    Case 166, 10190
                        '数量率、単価率の端数処理項目追加 2022.04.07
                        Dim sKey, sValue As String
                        Dim siki() = {"数量率", "単価率"}
                        Dim kouka() = {"丸め桁", "端数処理"}

                        For Each sikiValue In siki
                            For Each koukaValue In kouka
                                sKey = sikiValue + koukaValue

                                If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                                    sValue = ""
                                Else
                                    sValue = UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sKey)
                                End If

                                DicPropertyTmp.Add(sKey, sValue)
                            Next
                        Next

                        ' 資材単価単位換算端数処理 is added after the four joined keys, by the same lookup
                        ' rule.
                        sKey = "資材単価単位換算端数処理"
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            sValue = ""
                        Else
                            sValue = UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sKey)
                        End If
                        DicPropertyTmp.Add(sKey, sValue)

                    ' Detail-price and title-total fraction settings come from detail rows that
                    ' Get計算設定明細 returns from Row計算設定Meisai1. When a lookup returns Nothing, a new
                    ' row is built with the name, classification and setting-type labels for that
                    ' entry. When it returns a row, those labels are overwritten, and the row's
                    ' own 設定値 is kept and used.
                    Case 169, 10200
                        Dim Row計算設定Meisai As Row_KeisanSettei_Meisai
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai.名称 = "内訳_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.名称_ID = "内訳_明細_単価_端数処理"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        Else
                            Row計算設定Meisai.名称 = "内訳_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        End If
                        Dim Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 As Row_KeisanSettei_Meisai
                        ' For the left and right breakdown variants, a newly built row copies 設定値
                        ' with String.Copy from the base row fetched just before, when that row
                        ' has one. A missing variant therefore inherits the base setting.
                        Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.名称 = "内訳_左大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.名称_ID = "内訳_左大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        ' The row held in the variable named with 左大 fills the key
                        ' 内訳_含右大_N階層_明細_単価_端数処理, and the next pair does the reverse. The key text,
                        ' not the variable name, decides which entry a consumer reads.
                        DicPropertyTmp.Add("内訳_含右大_N階層_明細_単価_端数処理", Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定値)
                        Dim Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.名称 = "内訳_含右大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.名称_ID = "内訳_含右大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_左大_N階層_明細_単価_端数処理", Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定値)
                        ' The common temporary-work base row is fetched and labelled again before
                        ' its two variants, which follow the same inherit-by-copy rule.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai With {
                                .名称 = "内訳_共通仮設費_明細_単価_端数処理",
                                .分類１ = "明細単価端数処理",
                                .分類２ = "内訳",
                                .名称_ID = "内訳_共通仮設費_明細_単価_端数処理",
                                .設定区分 = "端数処理_明細_単価"
                            }
                        Else
                            Row計算設定Meisai.名称 = "内訳_共通仮設費_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        End If
                        Dim Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.名称 = "内訳_共通仮設費_含右大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.名称_ID = "内訳_共通仮設費_含右大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        ' The variant built with the 含右大 name feeds the key of the same name. Its
                        ' 設定値 is either its own found value or a copy of the common temporary-work
                        ' base row's value.
                        DicPropertyTmp.Add("内訳_共通仮設費_含右大_N階層_明細_単価_端数処理", Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定値)
                        Dim Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.名称 = "内訳_共通仮設費_左大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.名称_ID = "内訳_共通仮設費_左大_N階層_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_共通仮設費_左大_N階層_明細_単価_端数処理", Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定値)
                        ' The standard, package, special and machine detail-price entries store
                        ' the found row's 設定値. No row is built for them; an empty string is stored
                        ' when the lookup returns Nothing.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("標準単価表_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("標準単価表_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("施工Ｐ_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("施工Ｐ_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("特別単価表_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("特別単価表_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("機械運転_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If

                        ' The rental (賃料) block repeats the detail-price sequence above with 賃料 in
                        ' every name. It reuses the same local variables, each reassigned before
                        ' it is read again.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai.名称 = "内訳_賃料_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.名称_ID = "内訳_賃料_明細_単価_端数処理"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        Else
                            Row計算設定Meisai.名称 = "内訳_賃料_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        End If
                        Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.名称 = "内訳_左大_N階層_明細_賃料_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.名称_ID = "内訳_左大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        ' The left-side rental key receives either the found row's value or the
                        ' value copied from the rental base row labelled just above.
                        DicPropertyTmp.Add("内訳_左大_N階層_賃料_明細_単価_端数処理", Row計算設定Meisai_内訳_内訳表_左大_N階層_明細_単価_端数処理.設定値)
                        Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.名称 = "内訳_含右大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.名称_ID = "内訳_含右大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_含右大_N階層_賃料_明細_単価_端数処理", Row計算設定Meisai_内訳_内訳表_含右大_N階層_明細_単価_端数処理.設定値)
                        ' The common temporary-work rental base row is labelled in the same way as
                        ' its non-rental counterpart at case 169's start.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai With {
                                .名称 = "内訳_共通仮設費_賃料_明細_単価_端数処理",
                                .分類１ = "明細単価端数処理",
                                .分類２ = "内訳",
                                .名称_ID = "内訳_共通仮設費_賃料_明細_単価_端数処理",
                                .設定区分 = "端数処理_明細_単価"
                            }
                        Else
                            Row計算設定Meisai.名称 = "内訳_共通仮設費_賃料_明細_単価_端数処理"
                            Row計算設定Meisai.分類１ = "明細単価端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.設定区分 = "端数処理_明細_単価"
                        End If
                        Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.名称 = "内訳_共通仮設費_含右大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.名称_ID = "内訳_共通仮設費_含右大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_共通仮設費_含右大_N階層_賃料_明細_単価_端数処理", Row計算設定Meisai_内訳_共通仮設費_内訳表_左大_N階層_明細_単価_端数処理.設定値)
                        Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.名称 = "内訳_共通仮設費_左大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.名称_ID = "内訳_共通仮設費_左大_N階層_賃料_明細_単価_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai IsNot Nothing AndAlso Row計算設定Meisai.設定値 IsNot Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_共通仮設費_左大_N階層_賃料_明細_単価_端数処理", Row計算設定Meisai_内訳_共通仮設費_内訳表_含右大_N階層_明細_単価_端数処理.設定値)
                        ' The rental entries for the standard, package, special and machine tables
                        ' follow the same store-or-empty rule as their non-rental forms.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("標準単価表_賃料_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("標準単価表_賃料_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("施工Ｐ_賃料_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("施工Ｐ_賃料_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("特別単価表_賃料_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("特別単価表_賃料_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("機械運転_賃料_明細_単価_端数処理", "")
                        Else
                            DicPropertyTmp.Add("機械運転_賃料_明細_単価_端数処理", Row計算設定Meisai.設定値)
                        End If
                        ' Title-total fraction handling starts with the 内訳 base value, stored as
                        ' an empty string when no row is found.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("内訳_表題_合計_端数処理", "")                        'OK
                        Else
                            DicPropertyTmp.Add("内訳_表題_合計_端数処理", Row計算設定Meisai.設定値)       'OK
                        End If
                        Dim Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        ' When the 含右大 variant is missing, its key takes the base row's 設定値 or an
                        ' empty string. The newly built row itself gets no labels, unlike the
                        ' neighbouring variants.
                        If Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理 = New Row_KeisanSettei_Meisai
                            If Row計算設定Meisai Is Nothing OrElse Row計算設定Meisai.設定値 Is Nothing Then
                                DicPropertyTmp.Add("内訳_含右大_N階層_表題_合計_端数処理", "")
                            Else
                                Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                                DicPropertyTmp.Add("内訳_含右大_N階層_表題_合計_端数処理", Row計算設定Meisai.設定値)       'OK
                            End If
                        Else
                            DicPropertyTmp.Add("内訳_含右大_N階層_表題_合計_端数処理", Row計算設定Meisai_内訳_含右大_N階層_表題_合計_端数処理.設定値)       'OK
                        End If
                        Dim Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理 As Row_KeisanSettei_Meisai
                        ' The 左大 title-total variant gets a built row with labels when missing.
                        ' Its 設定値 is the base value, or an empty string when the base row or its
                        ' value is absent.
                        Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.名称 = "内訳_左大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.名称_ID = "内訳_左大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai Is Nothing OrElse Row計算設定Meisai.設定値 Is Nothing Then
                                Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.設定値 = ""
                            Else
                                Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_左大_N階層_表題_合計_端数処理", Row計算設定Meisai_内訳_左大_N階層_表題_合計_端数処理.設定値)
                        ' The common temporary-work title total is labelled 合計金額端数処理 with setting
                        ' type 端数処理_表題_合計. Its two variants below are built with the detail-price
                        ' labels instead.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai With {
                                .名称 = "内訳_共通仮設費_表題_合計_端数処理",
                                .分類１ = "合計金額端数処理",
                                .分類２ = "内訳",
                                .名称_ID = "内訳_共通仮設費_表題_合計_端数処理",
                                .設定区分 = "端数処理_表題_合計"
                            }
                        Else
                            Row計算設定Meisai.名称 = "内訳_共通仮設費_表題_合計_端数処理"
                            Row計算設定Meisai.分類１ = "合計金額端数処理"
                            Row計算設定Meisai.分類２ = "内訳"
                            Row計算設定Meisai.設定区分 = "端数処理_表題_合計"
                        End If
                        ' Stored whether the row was found or newly built. A new row contributes
                        ' whatever 設定値 it was created with.
                        DicPropertyTmp.Add("内訳_共通仮設費_表題_合計_端数処理", Row計算設定Meisai.設定値)
                        Dim Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.名称 = "内訳_共通仮設費_含右大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.名称_ID = "内訳_共通仮設費_含右大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.設定区分 = "端数処理_明細_単価"
                            ' Missing base values give the variant an explicit empty string, so
                            ' the stored entry is never taken from an unset copy.
                            If Row計算設定Meisai Is Nothing OrElse Row計算設定Meisai.設定値 Is Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.設定値 = ""
                            Else
                                Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_共通仮設費_含右大_N階層_表題_合計_端数処理", Row計算設定Meisai_内訳_共通仮設費_含右大_N階層_表題_合計_端数処理.設定値)
                        Dim Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理 As Row_KeisanSettei_Meisai
                        Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理 = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理 Is Nothing Then
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理 = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.名称 = "内訳_共通仮設費_左大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.分類１ = "明細単価端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.分類２ = "内訳"
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.名称_ID = "内訳_共通仮設費_左大_N階層_表題_合計_端数処理"
                            Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.設定区分 = "端数処理_明細_単価"
                            If Row計算設定Meisai Is Nothing OrElse Row計算設定Meisai.設定値 Is Nothing Then
                                Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.設定値 = ""
                            Else
                                Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.設定値 = String.Copy(Row計算設定Meisai.設定値)
                            End If
                        End If
                        DicPropertyTmp.Add("内訳_共通仮設費_左大_N階層_表題_合計_端数処理", Row計算設定Meisai_内訳_共通仮設費_左大_N階層_表題_合計_端数処理.設定値)

                        ' Each keyword-based title total pairs a keyword read from the packed
                        ' parameters with a fraction setting from a detail row. Both default to an
                        ' empty string.
                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("内訳_キーワード指定_表題_合計_端数処理_キーワード", "")                        'OK
                        Else
                            DicPropertyTmp.Add("内訳_キーワード指定_表題_合計_端数処理_キーワード", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "内訳_キーワード指定_表題_合計_端数処理_キーワード"))        'OK
                        End If

                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("内訳_キーワード指定_表題_合計_端数処理", "")                        'OK
                        Else
                            DicPropertyTmp.Add("内訳_キーワード指定_表題_合計_端数処理", Row計算設定Meisai.設定値)       'OK
                        End If

                        If (Row設計書T031.T031_M900_M_予備8 Is Nothing) Then
                            DicPropertyTmp.Add("内訳_共通仮設費_キーワード指定_表題_合計_端数処理_キーワード", "")                        'OK
                        Else
                            DicPropertyTmp.Add("内訳_共通仮設費_キーワード指定_表題_合計_端数処理_キーワード", UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "内訳_共通仮設費_キーワード指定_表題_合計_端数処理_キーワード"))        'OK
                        End If

                        ' The common temporary-work keyword setting follows the same
                        ' store-or-empty rule as the 内訳 one above.
                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            DicPropertyTmp.Add("内訳_共通仮設費_キーワード指定_表題_合計_端数処理", "")                        'OK
                        Else
                            DicPropertyTmp.Add("内訳_共通仮設費_キーワード指定_表題_合計_端数処理", Row計算設定Meisai.設定値)       'OK
                        End If

                        Dim sKey As String
                        ' Five table types each get a title per-unit fraction entry looked up by
                        ' its built name, for example 施工Ｐ_表題_単位当たり_端数処理.
                        Dim itemKey() = {"標準単価表", "施工Ｐ", "特別単価表", "機械運転", "複合単価表"}


                        For Each item In itemKey
                            sKey = item + "_表題_単位当たり_端数処理"

                            ' Unlike most lookups above, this one passes the built name. When
                            ' nothing is found, a row with the table's labels is prepared, but
                            ' only an empty string is stored.
                            Row計算設定Meisai = Get計算設定明細(sKey, Row計算設定Meisai1)
                            If Row計算設定Meisai Is Nothing Then
                                Dim Row計算設定MeisaiNew As New Row_KeisanSettei_Meisai
                                Row計算設定MeisaiNew.名称 = sKey
                                Row計算設定MeisaiNew.分類１ = "単位当たり金額端数処理"

                                ' Classification 2 maps 施工Ｐ to 施工ﾊﾟｯｹｰｼﾞ単価表 and 複合単価表 to
                                ' 標準単価表-明細の単価表. The other three use the table name itself, and the
                                ' same mapping is applied to found rows below.
                                If item = "施工Ｐ" Then
                                    Row計算設定MeisaiNew.分類２ = "施工ﾊﾟｯｹｰｼﾞ単価表"
                                ElseIf item = "複合単価表" Then
                                    Row計算設定MeisaiNew.分類２ = "標準単価表-明細の単価表"
                                Else
                                    Row計算設定MeisaiNew.分類２ = item
                                End If

                                Row計算設定MeisaiNew.名称_ID = sKey
                                Row計算設定MeisaiNew.設定区分 = "端数処理_表題_単位当たり"
                                DicPropertyTmp.Add(sKey, "")

                            Else

                                With Row計算設定Meisai
                                    .名称 = sKey
                                    .分類１ = "単位当たり金額端数処理"
                                    If item = "施工Ｐ" Then
                                        .分類２ = "施工ﾊﾟｯｹｰｼﾞ単価表"
                                    ElseIf item = "複合単価表" Then
                                        .分類２ = "標準単価表-明細の単価表"
                                    Else
                                        .分類２ = item
                                    End If
                                    .設定区分 = "端数処理_表題_単位当たり"
                                End With

                                ' A found row keeps its 設定値, which is what goes into the
                                ' dictionary after its labels are rewritten.
                                DicPropertyTmp.Add(sKey, Row計算設定Meisai.設定値)
                            End If

                            ' Only the standard table gets the extra after-per-unit entry, read
                            ' from the parameter 標準単価表表題単位当たり後に端数処理.
                            If item = "標準単価表" Then

                                sKey = item + "_表題_単位当たり_単位当たり計算後に端数処理"
                                If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                                    DicPropertyTmp.Add(sKey, "")
                                Else
                                    DicPropertyTmp.Add(sKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "標準単価表表題単位当たり後に端数処理"))
                                End If

                            End If

                        Next item


                        ' Each item maps to a dictionary key through the Select Case, and to a
                        ' packed parameter by prefixing 複合単価表. For example, 表題端数処理 reads
                        ' 複合単価表表題端数処理 into 複合単価表_表題_単位当たり_小数端数処理.
                        Dim sKeyItem() As String = {"算定単位当たり", "表題端数処理", "表題有効桁数"}

                        For Each item In sKeyItem

                            Select Case item
                                Case "算定単位当たり"
                                    sKey = "複合単価表_表題_単位当たり_明細単価表算定単位当たり"
                                Case "表題端数処理"
                                    sKey = "複合単価表_表題_単位当たり_小数端数処理"
                                Case "表題有効桁数"
                                    sKey = "複合単価表_表題_単位当たり_諸雑費有効桁"
                            End Select

                            If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                                DicPropertyTmp.Add(sKey, "")
                            Else
                                DicPropertyTmp.Add(sKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "複合単価表" + item))
                            End If

                        Next

                    ' Aggregated-rate fraction handling uses a single detail row, labelled 被集計率
                    ' under 端数処理その他 whether found or built.
                    Case 170, 10201
                        Dim Row計算設定Meisai As Row_KeisanSettei_Meisai

                        Row計算設定Meisai = Get計算設定明細("", Row計算設定Meisai1)
                        If Row計算設定Meisai Is Nothing Then
                            Row計算設定Meisai = New Row_KeisanSettei_Meisai
                            Row計算設定Meisai.名称 = "被集計率計算端数処理"
                            Row計算設定Meisai.分類１ = "被集計率計算端数処理"
                            Row計算設定Meisai.分類２ = "被集計率"
                            Row計算設定Meisai.名称_ID = "被集計率計算端数処理"
                            Row計算設定Meisai.設定区分 = "端数処理その他"
                        Else
                            Row計算設定Meisai.名称 = "被集計率計算端数処理"
                            Row計算設定Meisai.分類１ = "被集計率計算端数処理"
                            Row計算設定Meisai.分類２ = "被集計率"
                            Row計算設定Meisai.設定区分 = "端数処理その他"
                        End If
                        ' The found or built row's 設定値 is stored under 被集計率計算端数処理.
                        DicPropertyTmp.Add("被集計率計算端数処理", Row計算設定Meisai.設定値)

                    Case 180, 10205
                        '100 単価表の抽出 2021.5.14
                        '200 「別紙明細」の項目に対する考慮漏れ、設定漏れ 2021.7.7
                        'ID 10451
                        '100が抜け漏れているので追加処理
                        '基礎単価、損料単価も追加 2021.10.4
                        '表題でも単価表の抽出を行う 2022.02.24

                        Dim group() = {"工事", "費目", "種目", "科目", "中科目", "細目", "別紙明細", "代価表"}
                        Dim sKey As String  'プロパティのキー
                        Dim sValue As String  'プロパティの値
                        ' Keys are built as group, section, table name and kind joined with no
                        ' separators. For example, 細目, 明細, 別紙明細 and 丸め桁 give 細目明細別紙明細丸め桁. Each
                        ' value is the packed parameter of the same name, or an empty string
                        ' without parameters.
                        For Each item In group
                            Dim sHyoudai() = {"明細", "表題", "基礎単価損料単価"}    '明細、表題、基礎単価損料単価
                            Dim sValueTable_I_Names() As String  'プロパティの値（Header1テーブルの場合の数量部分）
                            For Each item2 In sHyoudai

                                ' The top five groups skip the basic/rental section and use only
                                ' the empty table name. This gives four keys each, such as
                                ' 工事明細丸め桁, 工事明細端数処理, 工事表題有効桁数 and 工事表題端数処理.
                                If item = "工事" OrElse item = "費目" OrElse item = "種目" OrElse item = "科目" OrElse item = "中科目" Then
                                    If item2.StartsWith("基礎単価損料単価") Then
                                        Continue For
                                    Else
                                        sValueTable_I_Names = {String.Empty}        'Header1等の場合は空白文字（そのため空白で初期化）
                                    End If

                                ElseIf item2.StartsWith("明細") Then
                                    ' In detail sections, 細目 adds 別紙明細 and 代価表 variants, while 代価表
                                    ' and 別紙明細 add only a 代価表 variant.
                                    If item = "細目" Then
                                        sValueTable_I_Names = {String.Empty, "別紙明細", "代価表"}
                                    ElseIf item = "代価表" Then
                                        sValueTable_I_Names = {String.Empty, "代価表"}
                                    ElseIf item = "別紙明細" Then
                                        sValueTable_I_Names = {String.Empty, "代価表"}
                                    Else
                                        sValueTable_I_Names = {String.Empty}
                                    End If

                                ElseIf item2.StartsWith("表題") Then
                                    ' In title sections, 細目 and 代価表 add 代価表 and 未設定 variants, and
                                    ' 別紙明細 adds only 未設定. Across all groups the loops add 53 keys:
                                    ' 20 for the top five groups, 13 for 細目, 9 for 別紙明細 and 11 for
                                    ' 代価表.
                                    If item = "細目" Then
                                        sValueTable_I_Names = {String.Empty, "代価表", "未設定"}
                                    ElseIf item = "代価表" Then
                                        sValueTable_I_Names = {String.Empty, "代価表", "未設定"}
                                    ElseIf item = "別紙明細" Then
                                        sValueTable_I_Names = {String.Empty, "未設定"}
                                    Else
                                        sValueTable_I_Names = {String.Empty}
                                    End If

                                Else
                                    sValueTable_I_Names = {String.Empty}

                                End If

                                'item2に基づいて、区分をセットする
                                Dim Kubun As String()
                                ' Detail rows carry rounding digits and fraction handling, titles
                                ' carry significant digits and fraction handling, and the
                                ' basic/rental section carries only fraction handling. Any other
                                ' section name would get an empty list and add nothing.
                                If item2 = "明細" Then
                                    Kubun = {"丸め桁", "端数処理"}
                                ElseIf item2 = "基礎単価損料単価" Then
                                    Kubun = {"端数処理"}
                                ElseIf item2 = "表題" Then
                                    Kubun = {"有効桁数", "端数処理"}
                                Else
                                    Kubun = {}
                                End If

                                For Each item3 In sValueTable_I_Names
                                    For Each item4 In Kubun

                                        sKey = item + item2 + item3 + item4
                                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                                            sValue = ""
                                        Else
                                            sValue = UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sKey)
                                        End If
                                        DicPropertyTmp.Add(sKey, sValue)

                                    Next

                                Next

                            Next

                            '表題はここで取得
                            If item = "細目" OrElse item = "別紙明細" Then

                                ' For 細目 and 別紙明細, two more keys such as 細目_代価表_明細_単価_端数処理 come
                                ' from detail rows. Unlike most entries, a missing row or value
                                ' stores Nothing rather than an empty string. A present value is
                                ' stored through String.Copy.
                                For Each item2 In {"代価表", "未設定"}
                                    sKey = String.Format("{0}_{1}_明細_単価_端数処理", item, item2)

                                    Dim Row計算設定Meisai = Get計算設定明細(sKey, Row計算設定Meisai1)
                                    If Row計算設定Meisai Is Nothing Then
                                        DicPropertyTmp.Add(sKey, Nothing)
                                    Else
                                        Dim s As String
                                        If Row計算設定Meisai.設定値 Is Nothing Then
                                            s = Nothing
                                        Else
                                            s = String.Copy(Row計算設定Meisai.設定値)
                                        End If

                                        DicPropertyTmp.Add(sKey, s)
                                    End If
                                Next item2

                            End If
                        Next

                    Case 171, 10212
                        '''''   端数処理  2022.03.01
                        '部材項目
                        If (Row設計書T031.T031_M031_端数処理_集計 Is Nothing) Then
                            ' The key comes from the constant SYUKEI_SYURUI_部材集計, and the value
                            ' from Get部材集計端数処理設定Data applied to the aggregate string. Cases 172 to
                            ' 174 follow the same pattern for the user, non-expense and
                            ' detail-user aggregates.
                            DicPropertyTmp.Add(SYUKEI_SYURUI_部材集計, "")
                        Else
                            DicPropertyTmp.Add(SYUKEI_SYURUI_部材集計, Get部材集計端数処理設定Data(Row設計書T031.T031_M031_端数処理_集計))
                        End If

                    Case 172, 10213
                        'ユーザー項目
                        If (Row設計書T031.T031_M031_端数処理_集計 Is Nothing) Then
                            DicPropertyTmp.Add(SYUKEI_SYURUI_ユーザー集計, "")
                        Else
                            DicPropertyTmp.Add(SYUKEI_SYURUI_ユーザー集計, Getユーザー集計端数処理設定Data(Row設計書T031.T031_M031_端数処理_集計))
                        End If

                    Case 173, 10214
                        If (Row設計書T031.T031_M031_端数処理_集計 Is Nothing) Then
                            DicPropertyTmp.Add(SYUKEI_SYURUI_経費対象外集計, "")
                        Else
                            DicPropertyTmp.Add(SYUKEI_SYURUI_経費対象外集計, Get経費対象外集計端数処理設定Data(Row設計書T031.T031_M031_端数処理_集計))
                        End If

                        ' Besides its helper result, the non-expense aggregate stores the raw
                        ' 経費対象外集計 parameter. It is read from the aggregate string rather than from
                        ' T031_M900_M_予備8.
                        If (Row設計書T031.T031_M031_端数処理_集計 Is Nothing) Then
                            DicPropertyTmp.Add("経費対象外集計", "")
                        Else
                            DicPropertyTmp.Add("経費対象外集計", UT端数処理設定.PrmGet(Row設計書T031.T031_M031_端数処理_集計, "経費対象外集計"))
                        End If

                    Case 174, 10211
                        'GET
                        If (Row設計書T031.T031_M031_端数処理_集計 Is Nothing) Then
                            DicPropertyTmp.Add(SYUKEI_SYURUI_明細ユーザー集計, "")
                        Else
                            DicPropertyTmp.Add(SYUKEI_SYURUI_明細ユーザー集計, Get明細ユーザー集計端数処理設定Data(Row設計書T031.T031_M031_端数処理_集計))
                        End If

                    ' The package code and the parameter-center code both come from the packed
                    ' parameters, or are empty when there are none.
                    Case 175, 10220
                        Dim sPackageCode As String
                        Dim sPackageSettingCode As String

                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            sPackageCode = ""
                            sPackageSettingCode = ""
                        Else
                            sPackageCode = UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "施工パッケージ設定")
                            sPackageSettingCode = UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "パラメータセンタ設定")
                        End If

                        Dim vmパラメータセンタ設定 As New ViewModel_パラメータセンタ設定一覧
                        ' The parameter-center settings are loaded first, using the setting code.
                        ' The package settings are loaded separately only when both codes are
                        ' blank, and in that case the blank package code is passed.
                        vmパラメータセンタ設定.Loadパラメータセンタ設定(sPackageSettingCode)

                        If String.IsNullOrWhiteSpace(sPackageSettingCode) AndAlso String.IsNullOrWhiteSpace(sPackageCode) Then
                            vmパラメータセンタ設定.ViewModel_施工パッケージ設定.Load施工パッケージ設定(sPackageCode)
                        End If

                        ' The package values are collected into a dictionary using Is計算設定マスタ.
                        ' Every name in 設定グループ名一覧 is then copied across under the same key.
                        Dim dic As Dictionary(Of String, Object) = vmパラメータセンタ設定.Get施工パッケージ設定値Only設定項目SaveValueToDictionary(Is計算設定マスタ)
                        Dim keyItem As String

                        For Each keyItem In vmパラメータセンタ設定.設定グループ名一覧
                            If dic.ContainsKey(keyItem) Then
                                DicPropertyTmp.Add(keyItem, dic(keyItem))
                            Else
                                ' A group name missing from that dictionary throws
                                ' ArgumentException. The Catch below turns it into a logged error
                                ' and a False result, with the caller's dictionary cleared.
                                Throw New ArgumentException(keyItem & "がありません。" & vbCrLf & "パラメータセンタ設定の読み込みに失敗している可能性があります。")
                            End If
                        Next

                    ' Stored as the strings "1" or "0". Only the parameter text "1" gives "1";
                    ' missing parameters or any other text give "0".
                    Case 176, 10050
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add("単価端数処理_一括区分別", "0")
                        Else
                            If UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, "単価端数処理_一括区分別") = "1" Then
                                DicPropertyTmp.Add("単価端数処理_一括区分別", "1")
                            Else
                                DicPropertyTmp.Add("単価端数処理_一括区分別", "0")
                            End If
                        End If

                    Case 177, 10052
                        'GET
                        Const cItemKey1 As String = "基礎単価端数処理_"
                        Dim sItemKey As String
                        ' Six keys such as 基礎単価端数処理_材料費 are built from the prefix and the cost
                        ' type, each reading the parameter of the same name. Four more fixed names
                        ' follow, and all are empty when there are no parameters.
                        Dim sKey1() = {"材料費", "労務費", "経費", "損料単価", "市場単価", "実行単価"}
                        For Each item In sKey1
                            sItemKey = cItemKey1 & item
                            If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                                DicPropertyTmp.Add(sItemKey, "")
                            Else
                                DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                            End If
                        Next

                        sItemKey = "損料単価端数処理"
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add(sItemKey, "")
                        Else
                            DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                        End If
                        sItemKey = "補正単価端数処理_賃料"
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add(sItemKey, "")
                        Else
                            DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                        End If
                        sItemKey = "土木工事標準単価端数処理"
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add(sItemKey, "")
                        Else
                            DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                        End If
                        sItemKey = "単価表明細、補正有り端数処理"
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add(sItemKey, "")
                        Else
                            DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                        End If

                    ' 補正単価端数処理 is a different key from 補正単価端数処理_賃料 in case 177, so both entries
                    ' coexist.
                    Case 178, 10053
                        Const cItemKey1 As String = "補正単価端数処理"
                        Dim sItemKey As String
                        sItemKey = cItemKey1
                        If IsNothing(Row設計書T031.T031_M900_M_予備8) Then
                            DicPropertyTmp.Add(sItemKey, "")
                        Else
                            DicPropertyTmp.Add(sItemKey, UT端数処理設定.PrmGet(Row設計書T031.T031_M900_M_予備8, sItemKey))
                        End If

                    Case 190, 10202
                        ' Each of the four categories is looked up by a name such as
                        ' 週休２日_労務費_端数処理. When no row exists, one is built with display labels, and
                        ' 機械経費_賃料 is shown as 機械経費（賃料）.
                        Dim sKeys = New String() {"労務費", "機械経費_賃料", "市場単価", "土木工事標準単価"}

                        For Each sKey As String In sKeys
                            Dim Row計算設定Meisai As Row_KeisanSettei_Meisai
                            Row計算設定Meisai = Get計算設定明細($"週休２日_{sKey}_端数処理", Row計算設定Meisai1)

                            If Row計算設定Meisai Is Nothing Then
                                Row計算設定Meisai = New Row_KeisanSettei_Meisai
                                With Row計算設定Meisai
                                    .名称_ID = $"週休２日_{sKey}_端数処理"


                                    If sKey = "機械経費_賃料" Then
                                        .名称 = "週休２日の補正端数処理_機械経費（賃料）"
                                        .名称_表示用 = "機械経費（賃料）"
                                        .分類１ = "週休２日の補正端数処理"
                                        .分類２ = "機械経費（賃料）"
                                    Else
                                        .名称 = "週休２日の補正端数処理_" & sKey
                                        .名称_表示用 = sKey
                                        .分類１ = "週休２日の補正端数処理"
                                        .分類２ = sKey
                                    End If
                                    .区分 = ""
                                    .設定区分 = "週休２日の補正端数処理"
                                    .集計区分 = ""
                                End With
                            End If

                            ' The key is the same interpolated name used for the lookup, and the
                            ' value is the found or built row's 設定値.
                            DicPropertyTmp.Add($"週休２日_{sKey}_端数処理", Row計算設定Meisai.設定値)
                        Next

                End Select

            Next

            ' Reached only when every case has succeeded. The temporary dictionary replaces the
            ' caller's reference, and True is returned through the function name.
            dicProperty = DicPropertyTmp
            GetPropertyData = True

        Catch ex As Exception
            ' The exception message is appended to myFilelog as an error entry. The caller's
            ' dictionary is then emptied and False is returned.
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            dicProperty.Clear()
            GetPropertyData = False

        End Try

    End Function

#End Region

End Class
