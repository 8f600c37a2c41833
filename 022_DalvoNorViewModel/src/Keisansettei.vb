' Fills an array of calculation-property records with text settings for 計算プロパティー numbers 0 to 173,
' read from the U031 basic-information row of 設計書 No 1, 積算 No 0. setProperty loads the U031 and
' U041 tables into a fresh working dataset and fetches that row. It then loops over every number,
' choosing a private helper per number that writes its text through a ByRef string. Each pass
' stores the text in slot 0 of the 設定値 array and names the entry from the MeisaiKeisanPrpertyNo
' enum. The helpers catch their own errors and return a Boolean that setProperty ignores, so only
' failures raised in setProperty itself turn its result to False.
Imports System.Windows

''' <summary>
''' Every field below is filled from Application.Current.Properties when an instance is constructed,
''' so the shared objects must already be stored under those keys. TryCast turns a missing or
''' differently typed entry into Nothing rather than throwing, and the problem surfaces later, as
''' with Global_Variable, whose CS_Sagyo is read in setProperty and Property_05.
''' </summary>
Public Class Keisansettei
    '基幹イベントログ処理Class
    Private myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)

    'テキストファイルへのログ書き込みクラス
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

    'プロテクトクラス
    Private Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)

    '共有プロパティークラスの宣言()
    Private Global_Variable As DalvoNor.Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)
    Private Global_CultureInfo As System.Globalization.CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), System.Globalization.CultureInfo)

    'データセットクラスの宣言

    Private _dsSys As DalvoNor.Model.DataSet_Sys = TryCast(System.Windows.Application.Current.Properties("dataset_sys"), DalvoNor.Model.DataSet_Sys)
    Public _dsSagyo As DalvoNor.Model.DataSet_Sagyo = TryCast(System.Windows.Application.Current.Properties("dataset_sagyo"), DalvoNor.Model.DataSet_Sagyo)
    Private _dsHyoujyun As DalvoNor.Model.DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DalvoNor.Model.DataSet_Hyoujyun)
    Private _dsUser As DalvoNor.Model.DataSet_User = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DalvoNor.Model.DataSet_User)
    Private _dsSonota As DalvoNor.Model.DataSet_Sonota = TryCast(System.Windows.Application.Current.Properties("dataset_sonota"), DalvoNor.Model.DataSet_Sonota)



    ''' <summary>
    '''   計算プロパティー
    ''' </summary>
    ''' <param name="keisanProperty1">計算プロパティー値</param>
    ''' <remarks>
    ''' 計算プロパティー(0～173)の設定値と設定値名を設定する
    ''' </remarks>
    Public Function setProperty(ByRef keisanProperty1() As DalvoNor.Model.KeisanProperty) As Object
        Dim result As Object
        Dim sxt As String  '設定値
        Dim RowU031 As DalvoNor.Model.DataSet_Sagyo.U031Row
        Try
            '<-計算プロパティー設定値生成->
            sxt = ""
            ' The manager is built from Global_Variable.CS_Sagyo; if that field is Nothing this
            ' line throws and the Catch returns False before the caller's array has been replaced.
            Dim ds As New DalvoNor.Model.DataManager_Sagyo(Global_Variable.CS_Sagyo)  '作業DSマネージャーインスタンス生成
            Dim ds_Sagyo = New DalvoNor.Model.DataSet_Sagyo '作業用DSインスタンス生成
            ' Fixed keys: 設計書 No 1 and 積算 No 0. intSekisanNo also picks the 設定値 slot written at
            ' the end of each pass, so every setting lands in slot 0.
            Dim intSekkeiNo = 1
            Dim intSekisanNo = 0
            ' Both tables must be loaded before the loop: cases 5 and 6 are handed this same
            ' ds_Sagyo for their U041 search, and the U031 row below is taken from it.
            ds.U031_FillBy_L000(ds_Sagyo, intSekkeiNo)
            ds.U041_FillBy_L000(ds_Sagyo, intSekkeiNo)
            ' A failed lookup only shows a message; the loop still runs, and any exception from
            ' reading RowU031 fields ends in the Catch with a result of False.
            If ds.GetRow_U031_L000_L001(ds_Sagyo, RowU031, intSekkeiNo, intSekisanNo) = False Then
                MessageBox.Show("基本情報計算パラメータの取得に失敗しました。⇒設計書No" & intSekkeiNo & " 積算No：" & intSekisanNo)
            End If

            Dim N見積書枚数 As Integer = 1
            ' With one quotation sheet MAX is 1, so the ReDim below makes a two-element array
            ' (indices 0 and 1) and only index 1 is filled; because the parameter is ByRef, the
            ' caller's variable is replaced by this new array.
            Dim MAX As Integer = 0 + N見積書枚数
            '526 cte200.bas
            ReDim keisanProperty1(MAX)

            '<--計算プロパティー設定値を生成-->
            ReDim keisanProperty1(MAX).計算プロパティー(173)  '計算プロパティー
            ' One converter instance is created per call and reused by every case.
            Dim CV As New FenleTra.Common.Convert.Convert
            Dim sRow As Integer
            For sRow = 0 To 173
                ' Four value slots (0 to 3) per entry; only slot intSekisanNo receives text, and
                ' the others keep their default.
                ReDim keisanProperty1(MAX).計算プロパティー(sRow).設定値(3)
                ' The reset gives an empty string to any number whose case does nothing, such as 3
                ' or 4. Property_01 and Property_02 append to this value, so without the reset
                ' their spaces would pile onto the previous number's text.
                sxt = ""

                ' Each case converts one U031 column with CV.NullValue and hands it to a helper.
                ' Arguments bound to ByVal Integer, Date or String parameters are converted here
                ' at the call, so a value that cannot convert throws in setProperty, not inside
                ' the helper, and ends the whole loop with False.
                Select Case sRow
                    Case 0
                        ' Number 0 is the target date, formatted by RowU031日付.
                        RowU031日付(sxt, CV.NullValue(RowU031.D000_対象年月日))
                    Case 1
                        Property_01_基礎優先順位(sxt, RowU031)
                    Case 2
                        Property_02_損料優先順位(sxt, RowU031)
                    Case 5
                        ' Cases 5 and 6 share one helper and differ only in the property number
                        ' passed, 7 or 8, which the helper uses as the L002 key of its U041
                        ' search.
                        Property_05_基礎置き換え_06_損料置き換え(sxt, 7, ds_Sagyo, intSekkeiNo, intSekisanNo)
                    Case 6
                        Property_05_基礎置き換え_06_損料置き換え(sxt, 8, ds_Sagyo, intSekkeiNo, intSekisanNo)
                    Case 10
                        ' Numbers 10 to 14 copy the five count columns L020 to L024 unchanged.
                        RowU031値(sxt, CV.NullValue(RowU031.L020_内訳カウント))
                    Case 11
                        RowU031値(sxt, CV.NullValue(RowU031.L021_特単カウント))
                    Case 12
                        RowU031値(sxt, CV.NullValue(RowU031.L022_特基カウント))
                    Case 13
                        RowU031値(sxt, CV.NullValue(RowU031.L023_特損カウント))
                    Case 14
                        RowU031値(sxt, CV.NullValue(RowU031.L024_体系カウント))
                    Case 15
                        RowU031値(sxt, CV.NullValue(RowU031.S010_率掛処理_Percent))
                    Case 16
                        ' 16 and 17 blank values by different rules: 16 keeps only values above
                        ' zero, while 17 drops only zero.
                        Property_016_率掛け_種類(sxt, CV.NullValue(RowU031.I052_率掛処理区分))
                    Case 17
                        Property_017_ｴｲﾘｱｽ関数対象(sxt, CV.NullValue(RowU031.I079_エイリアス関数対象))
                    Case 20
                        RowU031値(sxt, CV.NullValue(RowU031.I010_明細_直工_内訳表_含右大_N階層_丸め桁))
                    Case 21
                        端数処理(sxt, CV.NullValue(RowU031.I011_明細_直工_内訳表_含右大_階層_端数処理))
                    Case 22
                        RowU031値(sxt, CV.NullValue(RowU031.L010_明細_直工_内訳表_含右大_N階層_階層数))
                    Case 23
                        RowU031値(sxt, CV.NullValue(RowU031.I015_明細_直工_内訳表_左大_N階層_丸め桁))
                    Case 24
                        端数処理(sxt, CV.NullValue(RowU031.I016_明細_直工_内訳表_左大_N階層_端数処理))
                    Case 25
                        端数処理(sxt, CV.NullValue(RowU031.I061_表題_直工_内訳表_含右大_N階層_端数処理))
                    Case 26
                        端数処理(sxt, CV.NullValue(RowU031.I062_表題_直工_内訳表_左大_N階層_端数処理))
                    Case 27
                        端数処理(sxt, CV.NullValue(RowU031.I063_表題_共通仮設費_含右大_N階層_端数処理))
                    Case 28
                        端数処理(sxt, CV.NullValue(RowU031.I064_表題_共通仮設費_左大_N階層_端数処理))
                    Case 30
                        RowU031値(sxt, CV.NullValue(RowU031.I030_明細_特別単価表_丸め桁))
                    Case 31
                        端数処理(sxt, CV.NullValue(RowU031.I031_明細_特別単価表_端数処理))
                    Case 32
                        端数処理(sxt, CV.NullValue(RowU031.I032_表題_特別単価表_端数処理))
                    Case 33
                        RowU031値(sxt, CV.NullValue(RowU031.I033_表題_特別単価表_有効桁数))
                    Case 40
                        RowU031値(sxt, CV.NullValue(RowU031.I020_明細_標準単価表_丸め桁))
                    Case 41
                        端数処理(sxt, CV.NullValue(RowU031.I021_明細_標準単価表_端数処理))
                    Case 42
                        端数処理(sxt, CV.NullValue(RowU031.I022_表題_標準単価表_端数処理))
                    Case 43
                        RowU031値(sxt, CV.NullValue(RowU031.I023_表題_標準単価表_有効桁数))
                    Case 50
                        RowU031値(sxt, CV.NullValue(RowU031.I040_明細_機械運転_丸め桁))
                    Case 51
                        端数処理(sxt, CV.NullValue(RowU031.I041_明細_機械運転_端数処理))
                    Case 52
                        端数処理(sxt, CV.NullValue(RowU031.I042_表題_機械運転_端数処理))
                    Case 53
                        RowU031値(sxt, CV.NullValue(RowU031.I043_表題_機械運転_有効桁数))
                    Case 60
                        ' Numbers 60, 64, 70 and 83 copy their column's text only when it is
                        ' non-empty.
                        RowU031_C000Cal(sxt, intSekkeiNo, intSekisanNo, CV.NullValue(RowU031.M010_基礎単価_賃料地域補正))
                    Case 64
                        RowU031_C000Cal(sxt, intSekkeiNo, intSekisanNo, CV.NullValue(RowU031.M014_基礎単価_機械賃貸長期割引))
                    Case 70
                        RowU031_C000Cal(sxt, intSekkeiNo, intSekisanNo, CV.NullValue(RowU031.M020_損料単価_風浪海域補正))
                    Case 80
                        RowU031値(sxt, CV.NullValue(RowU031.S020_労務補正_時間外))
                    Case 81
                        RowU031値(sxt, CV.NullValue(RowU031.S021_労務補正_深夜))
                    Case 82
                        RowU031値(sxt, CV.NullValue(RowU031.S022_労務補正_休日))
                    Case 83
                        RowU031_C000Cal(sxt, intSekkeiNo, intSekisanNo, CV.NullValue(RowU031.M033_労務費一括割増))
                    Case 90
                        ' Numbers 90 and 91 read the same 港湾船舶供用ランク column: 90 always ends up
                        ' empty through RowU031_E100SenPakRan, while 91 stores the raw value.
                        RowU031_E100SenPakRan(sxt, CV.NullValue(RowU031.M030_機械運転_港湾船舶供用ランク))
                    Case 91
                        RowU031値(sxt, CV.NullValue(RowU031.M030_機械運転_港湾船舶供用ランク))
                    Case 95
                        ' 95 reads the same M033 column as 83, and 99 the same M014 column as 64;
                        ' M_length and RowU031_C000Cal both store the text only when it is
                        ' non-empty.
                        M_length(sxt, CV.NullValue(RowU031.M033_労務費一括割増))
                    Case 97
                        M_length(sxt, CV.NullValue(RowU031.M021_損料単価_豪雪補正))
                    Case 98
                        M_length(sxt, CV.NullValue(RowU031.M012_基礎単価_冬期補正))
                    Case 99
                        M_length(sxt, CV.NullValue(RowU031.M014_基礎単価_機械賃貸長期割引))
                    Case 100
                        RowU031値(sxt, CV.NullValue(RowU031.I060_単価表_歩掛_項目値))
                    Case 101
                        RowU031値(sxt, CV.NullValue(RowU031.A016_県別仕様区分_子設計書基本情報_事業名称))
                    Case 104
                        ' 104 takes the 支給品費 entry out of the M900 text through RowU031_支給品.
                        RowU031_支給品(sxt, CV.NullValue(RowU031.M900_M_予備8))
                    Case 105
                        RowU031値(sxt, CV.NullValue(RowU031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2))
                    Case 106
                        RowU031値(sxt, CV.NullValue(RowU031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1))
                    Case 107
                        RowU031値(sxt, CV.NullValue(RowU031.I066_諸雑費端数処理))
                    Case 108
                        RowU031値(sxt, CV.NullValue(RowU031.I056_マイナス金額端数処理))
                    Case 109
                        RowU031値(sxt, CV.NullValue(RowU031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない))
                    Case 110
                        ' 110 to 114 and 119 copy the six 率掛処理 rates, from 材料 through 実行単価.
                        RowU031値(sxt, CV.NullValue(RowU031.S030_率掛処理_材料))
                    Case 111
                        RowU031値(sxt, CV.NullValue(RowU031.S031_率掛処理_労務費))
                    Case 112
                        RowU031値(sxt, CV.NullValue(RowU031.S032_率掛処理_経費))
                    Case 113
                        RowU031値(sxt, CV.NullValue(RowU031.S033_率掛処理_損料))
                    Case 114
                        RowU031値(sxt, CV.NullValue(RowU031.S034_率掛処理_市場単価))
                    Case 119
                        RowU031値(sxt, CV.NullValue(RowU031.S035_率掛処理_実行単価))
                    Case 120
                        RowU031値(sxt, CV.NullValue(RowU031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁))
                    Case 121
                        端数処理(sxt, CV.NullValue(RowU031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理))
                    Case 122
                        RowU031値(sxt, CV.NullValue(RowU031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数))
                    Case 123
                        RowU031値(sxt, CV.NullValue(RowU031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁))
                    Case 124
                        端数処理(sxt, CV.NullValue(RowU031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理))
                    Case 130
                        ' 130 to 138 copy the nine forced-rounding flags of the 単価表, 機械運転, 基礎単価
                        ' and 損料単価 groups.
                        RowU031値(sxt, CV.NullValue(RowU031.I070_単価表_明細数量端数処理強制_単価表))
                    Case 131
                        RowU031値(sxt, CV.NullValue(RowU031.I071_単価表_明細数量端数処理強制_機械運転))
                    Case 132
                        RowU031値(sxt, CV.NullValue(RowU031.I072_単価表_明細数量端数処理強制_基礎単価_材料費))
                    Case 133
                        RowU031値(sxt, CV.NullValue(RowU031.I073_単価表_明細数量端数処理強制_基礎単価_労務費))
                    Case 134
                        RowU031値(sxt, CV.NullValue(RowU031.I074_単価表_明細数量端数処理強制_基礎単価_経費))
                    Case 135
                        RowU031値(sxt, CV.NullValue(RowU031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価))
                    Case 136
                        RowU031値(sxt, CV.NullValue(RowU031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価))
                    Case 137
                        RowU031値(sxt, CV.NullValue(RowU031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価))
                    Case 138
                        RowU031値(sxt, CV.NullValue(RowU031.I078_単価表_明細数量端数処理強制_損料単価))
                    Case 140
                        RowU031値(sxt, CV.NullValue(RowU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2))
                    Case 141
                        RowU031値(sxt, CV.NullValue(RowU031.A021_単価表_明細数量端数処理2_機械運転))
                    Case 142
                        RowU031値(sxt, CV.NullValue(RowU031.A022_単価表_明細数量端数処理3_基礎単価_材料費))
                    Case 143
                        RowU031値(sxt, CV.NullValue(RowU031.A023_単価表_明細数量端数処理4_基礎単価_労務))
                    Case 144
                        RowU031値(sxt, CV.NullValue(RowU031.A024_単価表_明細数量端数処理5_基礎単価_経費))
                    Case 145
                        RowU031値(sxt, CV.NullValue(RowU031.A025_単価表_明細数量端数処理6_基礎単価_損料単価))
                    Case 146
                        RowU031値(sxt, CV.NullValue(RowU031.A026_単価表_明細数量端数処理7_基礎単価_市場単価))
                    Case 147
                        RowU031値(sxt, CV.NullValue(RowU031.A027_単価表_明細数量端数処理8_基礎単価_実行単価))
                    Case 148
                        RowU031値(sxt, CV.NullValue(RowU031.A028_単価表_明細数量端数処理9_損料単価))
                    Case 150
                        RowU031値(sxt, CV.NullValue(RowU031.A030_機械運転_明細数量端数処理1_損料))
                    Case 151
                        RowU031値(sxt, CV.NullValue(RowU031.A031_機械運転_明細数量端数処理2_燃料))
                    Case 152
                        ' Numbers 140, 152, 153 and 154 all read the same A020 column, so they
                        ' store identical text.
                        RowU031値(sxt, CV.NullValue(RowU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2))
                    Case 153
                        RowU031値(sxt, CV.NullValue(RowU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2))
                    Case 154
                        RowU031値(sxt, CV.NullValue(RowU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2))
                    Case 160
                        ' 160 to 164 copy the five 機械運転 forced-rounding flags.
                        RowU031値(sxt, CV.NullValue(RowU031.I080_機械運転_明細数量端数処理強制_損料))
                    Case 161
                        RowU031値(sxt, CV.NullValue(RowU031.I081_機械運転_明細数量端数処理強制_燃料))
                    Case 162
                        RowU031値(sxt, CV.NullValue(RowU031.I082_機械運転_明細数量端数処理強制_損耗費))
                    Case 163
                        RowU031値(sxt, CV.NullValue(RowU031.I083_機械運転_明細数量端数処理強制_賃料))
                    Case 164
                        RowU031値(sxt, CV.NullValue(RowU031.I084_機械運転_明細数量端数処理強制_労務費))
                    Case 170
                        ' 170 reads the same I084 column as 164.
                        RowU031値(sxt, CV.NullValue(RowU031.I084_機械運転_明細数量端数処理強制_労務費))
                    Case 171
                        RowU031値(sxt, CV.NullValue(RowU031.L036_L_予備4))
                    Case 172
                        RowU031値(sxt, CV.NullValue(RowU031.L037_L_予備5))
                    Case 173
                        RowU031値(sxt, CV.NullValue(RowU031.L038_L_予備6))

                    ' The commented cases from here down have no code, so they keep the empty
                    ' string set at the top of the pass.
                    Case 3 'Property_02_損料優先順位
                    Case 4 'Property_03_基礎優先順位_基本労務 施工単価_基本
                    Case 7 'Property_07_子設計書
                    Case 8 'Property_08_'Property_07_子設計書
                    Case 9 'Property_09_Property_07_子設計書
                    Case 18 ''Property_18_水替
                    Case 19 'Property_19_水替
                    Case 29 ''Property_29_共通仮設費補正
                    Case 34 ''Property_34_豪雪地域補正   【ex+L010補正率】
                    Case 35 '豪雪地域補正 【L010補正率】
                    Case 36 '豪雪地域適用 【L010補正率】
                    Case 37 '豪雪地域適用拡張 【L010補正率】
                    Case 38 ''Property_38_冬期補正   【ex+L010補正率】
                    Case 39 ''Property_39_冬期補正 【L010補正率】
                    Case 44 'Property_44_賃料休日割増率
                    Case 45 'Property_45_賃料休日割増率
                    Case 46 'Property_46_共通仮設費計上フラグ
                    Case 47 ''Property_47_現場管理費計上フラグ
                    Case 48 ''Property_48_一般管理費計上フラグ
                    Case 49 '"Property_49_諸経費計上フラグ"
                    Case 54 'Property_54_EX+L_階層除外ｾｯﾄ用
                    Case 55 'Property_55_L_階層除外ｾｯﾄ用
                    Case 56 ''Property_56_機械経費率
                    Case 57 ''Property_57_機労経費率
                    Case 58 '"Property_58_共通仮設費率"
                    Case 59 'Property_59_現場管理費率
                    Case 61 'Property_61_現場管理費
                    Case 62 'Property_62_一般管理費
                    Case 63 ''Property_63_諸経費
                    Case 65 '"Property_65_労務費"
                    Case 66 'Property_66_賃料地域補正係数_共通_l010
                    Case 67 'Property_67_賃料地域補正係数_共通_l010_後払い
                    Case 68 'Property_68_賃料地域補正係数_共通_l010_前払い
                    Case 69 'Property_69_賃料地域補正係数_通り交通
                    Case 71 'Property_71_"
                    Case 72 ''Property_72_損料地域補正係数_共通_
                    Case 73 'Property_73_損料地域補正係数_豪雪外
                    Case 74 'Property_74_損料地域補正係数_豪雪(道路)
                    Case 75 ''Property_75_損料地域補正係数_豪雪(道路外)
                    Case 76 'Property_76_機能損料集計
                    Case 77 'Property_77_維持修理機械損料集計
                    Case 78 ''Property_78_機能ふりわけ労務費
                    Case 79 '"Property_79_維持修理機械ふりわけ労務費"
                    Case 84 'Property_84_山頭火計算方式_フラグ
                    Case 85 'Property_85_L_セットアップフラグ
                    Case 86 'Property_86_L_運転設定フラグ
                    Case 87 'Property_87_L_整備用フラグ
                    Case 88 'Property_88_再取得価格_全体将来
                    Case 89 'Property_89_再取得価格_閾値
                    Case 92 ''Property_92_仮設工設定
                    Case 93 'Property_93_共通仮設費(運搬費)_別枠計上
                    Case 94 ''Property_94_現場管理費の補正
                    Case 96 'Property_96_福利厚生費_率
                    Case 102 'Property_102_機械損料内訳
                    Case 103 'Property_103_機械損料内訳_工期２年
                    Case 115 '"Property_115_労務費"
                    Case 116 '"Property_116_労務費"
                    Case 117 '"Property_117_労務費"
                    Case 118 '"Property_118_労務費"
                    Case 125 ''Property_125_機械賃貸_仮設材賃貸長期割引
                    Case 126 'Property_126_単価_表面制御_単価
                    Case 127 'Property_127_単価_表面制御_機械
                    Case 128 ''Property_128_単価_表面制御_材料
                    Case 129 'Property_129_単価_表面制御_労務費
                    Case 139 '"Property_139_労務費"
                    Case 149 '"Property_149_労務費"
                    Case 155 ''Property_154_確定_マッチング処理詳細設定Class
                    Case 156 'Property_155_C_共通仮設費にふり分け区分
                    Case 157 ''"Property_156_C_現場管理費にふり分け区分"
                    Case 158 'Property_157_単価表_内訳書_数量換算ボタン表示
                    Case 159 '"Property_158_単価表_内訳書_数量換算ボタン_起動時押下"
                    Case 165 '"Property_165_単価マッチング_志向_単価優先"
                    Case 166 '"Property_166_歩掛マッチング_志向_単価優先"
                    Case 167 '"Property_167_単価マッチング_検索範囲"
                    Case 168 '"Property_168_歩掛マッチング_検索範囲"
                    Case 169 '"Property_169_運転日数集計違い"

                    Case Else
                        Trace.WriteLine(N見積書枚数)
                End Select

                ' Writes to slot intSekisanNo, which is 0 here, of entry sRow in element MAX.
                keisanProperty1(MAX).計算プロパティー(sRow).設定値(intSekisanNo) = sxt
                Trace.WriteLine("intRec=" & N見積書枚数 & " intPNo=" & sRow & " sxt=" & sxt)
                ' The Integer is converted to the enum without a check. ToString gives the member
                ' name when sRow matches one, such as "Property_10_労務費一括割増" for 10, and plain
                ' digits otherwise, such as "3" for 3 or "120" for 120.
                Dim RowName As MeisaiKeisanPrpertyNo = sRow
                keisanProperty1(MAX).計算プロパティー(sRow).設定値名 = RowName.ToString()
                Console.WriteLine(RowName)
            Next
            ' True only when every pass finished; the helpers' Boolean results are discarded, so a
            ' helper that caught its own error does not change this.
            result = True

        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

#Region "計算プロパティー設定値生成"
    ''' <summary>
    ''' Checks the twenty columns M100_基礎単価01位 to M119_基礎単価20位, building each name from L and L - 99
    ''' (L = 100 gives M100_基礎単価01位). It appends four spaces for each empty column and nothing for a
    ''' filled one, so three empty columns give twelve spaces. A name the row lacks makes the
    ''' indexer throw, and the function returns False keeping the spaces added so far.
    ''' </summary>
    Private Function Property_01_基礎優先順位(ByRef sxt As String, ByVal RowU031 As DalvoNor.Model.DataSet_Sagyo.U031Row) As Boolean
        Try
            Dim CV As New FenleTra.Common.Convert.Convert
            For L As Integer = 100 To 120 - 1
                If Len(CV.NullValue(RowU031(Format("M" & Format(L, "00") & "_基礎単価" & Format((L - 99), "00") & "位", "")))) = 0 Then
                    sxt = sxt & Space(4)
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same scheme over ten columns, M150_損料単価01位 to M159_損料単価10位, with L - 149 running
    ''' from 1 to 10. The result is four spaces per empty column, from 0 to 40 characters.
    ''' </summary>
    Private Function Property_02_損料優先順位(ByRef sxt As String, ByVal RowU031 As DalvoNor.Model.DataSet_Sagyo.U031Row) As Boolean
        Try
            Dim CV As New FenleTra.Common.Convert.Convert
            For L As Integer = 150 To 160 - 1
                If Len(CV.NullValue(RowU031(Format("M" & Format(L, "00") & "_損料単価" & Format((L - 149), "00") & "位", "")))) = 0 Then
                    sxt = sxt & Space(4)
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Looks up U041 rows for the given 設計書 and 積算 numbers with the 内訳 count fixed at 10 and
    ''' intPNo, narrowed to Short, as the L002 key, ordered by L004. Any match stores Str(10), which
    ''' is " 10" because Str adds a leading space for a positive number; no match stores an empty
    ''' string. A new manager is built per call from Global_Variable.CS_Sagyo and given the ds_Sagyo
    ''' that setProperty filled.
    ''' </summary>
    Private Function Property_05_基礎置き換え_06_損料置き換え(ByRef sxt As String, ByVal intPNo As Integer, ByVal ds_Sagyo As DalvoNor.Model.DataSet_Sagyo, ByVal intSekkeiNo As Integer, ByVal intSekisanNo As Integer) As Boolean
        Try
            '取得
            sxt = ""
            Dim L020_内訳カウント = 10
            Dim L002_Pro_No = intPNo
            Dim dsPcl As New DalvoNor.Model.DataManager_Sagyo(Global_Variable.CS_Sagyo)  '作業DSマネージャーインスタンス生成
            Dim rowsclList_U041 As New List(Of DalvoNor.Model.DataSet_Sagyo.U041Row)
            dsPcl.GetList_U041_L000_L001_L002_I000_ORDERBY_L004(ds_Sagyo, rowsclList_U041, intSekkeiNo, intSekisanNo, L020_内訳カウント, CShort(L002_Pro_No))
            If rowsclList_U041.Count > 0 Then
                sxt = Str(L020_内訳カウント)
            Else
                sxt = ""
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The value goes through NullValue and CStr, then back to Date with CDate, and is formatted as
    ''' yyy/MM/dd, where yyy prints the year with at least three digits. A value CDate cannot parse
    ''' makes the function return False and leaves sxt unchanged.
    ''' </summary>
    Private Function RowU031日付(ByRef sxt As String, ByVal RowU031_Item As Date) As Boolean
        Try
            Dim result As Date = CDate(CStr(New FenleTra.Common.Convert.Convert().NullValue(RowU031_Item)))
            sxt = Format(result, "yyy/MM/dd")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the NullValue form of the item into sxt as is; this is the plain copy used by most of
    ''' the filled cases.
    ''' </summary>
    Private Function RowU031値(ByRef sxt As String, ByVal RowU031_Item As Object) As Boolean
        Try
            Dim CV As New FenleTra.Common.Convert.Convert
            sxt = CV.NullValue(RowU031_Item)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Values above zero are stored as text, so 2 gives "2"; zero and negatives give an empty
    ''' string.
    ''' </summary>
    Private Function Property_016_率掛け_種類(ByRef sxt As String, ByVal RowU031_Item As Integer) As Boolean
        Try
            Dim CV As New FenleTra.Common.Convert.Convert
            If CV.NullValue(RowU031_Item) > 0 Then
                sxt = CV.NullValue(RowU031_Item)
            Else
                sxt = ""
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Only zero is blanked; any other value, negatives included, is stored as text.
    ''' </summary>
    Private Function Property_017_ｴｲﾘｱｽ関数対象(ByRef sxt As String, ByVal RowU031_Item As Integer) As Boolean
        Try
            Dim CV As New FenleTra.Common.Convert.Convert
            If CV.NullValue(RowU031_Item) = 0 Then
                sxt = ""
            Else
                sxt = CV.NullValue(RowU031_Item)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Stores the text only when it has at least one character; because Len returns 0 for both an
    ''' empty string and Nothing, either leaves sxt empty.
    ''' </summary>
    Private Function M_length(ByRef sxt As String, ByVal RowU031_Item As String) As Boolean
        Try
            sxt = ""

            Dim S As String = RowU031_Item
            If Len(S) > 0 Then
                sxt = S
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Maps codes 0 to 9 to rounding texts. Codes 0, 1 and 2 give "0.5", "0.9" and "0"; 4, 5 and 6
    ''' give "10.5", "10.9" and "10"; 7, 8 and 9 give "20.5", "20.9" and "20"; and 3 gives "-1". Any
    ''' other code shows a message, leaves sxt as it was (the empty string in setProperty), and
    ''' still returns True.
    ''' </summary>
    Private Function 端数処理(ByRef sxt As String, ByVal RowU031_Item As Integer) As Boolean
        Try
            Select Case RowU031_Item
                Case 0
                    sxt = "0.5"
                Case 1
                    sxt = "0.9"
                Case 2
                    sxt = "0"
                Case 3
                    sxt = "-1"
                Case 4
                    sxt = "10.5"
                Case 5
                    sxt = "10.9"
                Case 6
                    sxt = "10"
                Case 7
                    sxt = "20.5"
                Case 8
                    sxt = "20.9"
                Case 9
                    sxt = "20"
                Case Else
                    MessageBox.Show("不正な端数処理区分です⇒" & RowU031_Item)
            End Select
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the item as text when it is non-empty and otherwise leaves an empty string; an item
    ''' that cannot become a String makes it return False with sxt already cleared.
    ''' </summary>
    Private Function RowU031_C000Cal(ByRef sxt As String, ByVal L000_SekkeiNo As Integer, ByVal L001_SekisanNo As Integer, ByVal RowU031_Item As Object) As Boolean
        Dim erc As Long
        Try
            sxt = ""

            Dim S As String = RowU031_Item    '遡上再計算対象(Byte)
            If Len(S) > 0 Then
                If erc <> 0 Then
                    MessageBox.Show("予期しない erc です。[cte200.bas] 105 (e200pro) erc = " & erc)
                End If
                sxt = S
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 【ex'E100sen】港湾船舶供用ランク
    ''' </summary>
    Private Function RowU031_E100SenPakRan(ByRef sxt As String, ByVal RowU031_Item As Object) As Boolean
        ' sxt is set to the empty string whatever the item holds.
        Try
            Dim strRank As String = RowU031_Item
            sxt = ""
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The item is passed through NullValue, DalviLin.PrmGet is asked for the 支給品費 entry of that
    ''' text, and whatever it returns becomes the setting.
    ''' </summary>
    Private Function RowU031_支給品(ByRef sxt As String, ByVal RowU031_Item As String) As Boolean
        Try
            Dim CV As String = New FenleTra.Common.Convert.Convert().NullValue(RowU031_Item)
            Dim StrMath As New FenleTra.Common.ObraNex.DalviLin
            sxt = StrMath.PrmGet(CV, "支給品費")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Clears the caller's dictionary, then walks the entries 110-TE-1, 110-TE-2 and so on in
    ''' strWork until PrmGet returns empty text. For each k whose TE value is, say, A, it adds BM-A,
    ''' BH-A, HM-A and HH-A from the matching 110-BM-k, 110-BH-k, 110-HM-k and 110-HH-k values. A TE
    ''' value seen twice makes Add throw, and the function returns False with the earlier entries
    ''' kept.
    ''' </summary>
    Private Function 端数処理_集計(ByVal dicHas110 As Dictionary(Of String, String), ByVal strWork As String) As Boolean
        Try
            Dim StrMath As New FenleTra.Common.ObraNex.DalviLin
            Dim DicHas As Dictionary(Of String, String) = dicHas110
            DicHas.Clear()
            Dim k As Integer = 1
            Dim l As Integer = 110
            Dim w0 As String = ""
            Dim w1 As String = ""
            w0 = StrMath.PrmGet(strWork, l & "-TE-" & k)
            While Len(w0) > 0
                w1 = w0
                w0 = StrMath.PrmGet(strWork, l & "-BM-" & k)
                DicHas.Add("BM-" & w1, w0)
                w0 = StrMath.PrmGet(strWork, l & "-BH-" & k)     '_表題_共通仮設費_含む_Ｎ階層_端数処理
                ' Codes "0", "1" and "2" become "0.5", "0.9" and "0"; any other text is stored
                ' unchanged, and the HH value below gets the same mapping.
                Select Case w0
                    Case "0"
                        w0 = "0.5"
                    Case "1"
                        w0 = "0.9"
                    Case "2"
                        w0 = "0"
                End Select
                DicHas.Add("BH-" & w1, w0)

                w0 = StrMath.PrmGet(strWork, l & "-HM-" & k)
                DicHas.Add("HM-" & w1, w0)

                w0 = StrMath.PrmGet(strWork, l & "-HH-" & k)     '_表題_共通仮設費_含む_Ｎ階層_端数処理
                Select Case w0
                    Case "0"
                        w0 = "0.5"
                    Case "1"
                        w0 = "0.9"
                    Case "2"
                        w0 = "0"
                End Select
                DicHas.Add("HH-" & w1, w0)

                k = k + 1
                w0 = StrMath.PrmGet(strWork, l & "-TE-" & k)
            End While
            ' Only the local variable is cleared; the caller's dictionary keeps the entries added
            ' above.
            DicHas = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Supplies the names stored as 設定値名 for each 計算プロパティー number. Its values are sparse, so most
    ''' numbers up to 173 have no member and are named by their digits; two members share the value
    ''' 6.
    ''' </summary>
    Public Enum MeisaiKeisanPrpertyNo
        Property_01_基礎優先順位 = 1
        Property_02_損料優先順位 = 2
        Property_05_基礎置き換え = 5
        Property_06_損料置き換え = 6
        Property_07_子設計書 = 7
        Property_06_孫設計書 = 6

        Property_10_労務費一括割増 = 10
        Property_11_労務補正_時間外 = 11
        Property_12_労務補正_夜間 = 12
        Property_13_労務補正_休日 = 13
        Property_15_率掛け_率_ = 15
        Property_16_率掛け_種類 = 16
        Property_20_外注区分 = 20
        Property_21_諸雑費 = 21
        Property_22_水替対象 = 22
        Property_23_水替対象数量 = 23
        Property_24_水替明細 = 24


        Property_30_稼動状態補正 = 30
        Property_31_賃料地域補正 = 31
        Property_32_長期貸与補正 = 32
        Property_33_賃料夜間割増率 = 33
        Property_34_亜熱帯補正 = 34
        Property_35_冬期補正 = 35
        Property_36_通勤補正 = 36
        Property_37_賃料休日割増率 = 37
        Property_38_機械賃貸長期割引 = 38

        Property_40_風浪海域補正 = 40
        Property_41_豪雪地域補正 = 41
        Property_42_交替制作業補正 = 42
        Property_43_組合せ機械補正 = 43
        Property_44_公害補正 = 44
        Property_45_現場条件補正 = 45

        Property_50_機械運転_港湾船舶供用係数_ﾗﾝｸ = 50
        Property_51_供用係数ﾗﾝｸ表示 = 51

        Property_55_明細集計_ﾕｰｻﾞｰ集計区分 = 55
        Property_56_共通仮設費率ユニットプライス = 56
        Property_57_現場管理費率ユニットプライス = 57

        Property_60_共通仮設費 = 60
        Property_61_現場管理費 = 61
        Property_62_一般管理費 = 62
        Property_63_諸経費_ = 63
        Property_65_労務費一括割増_規格用基本 = 65
        Property_66_明細集計_ﾕｰｻﾞｰ集計区分_規格用 = 66
        Property_67_豪雪地域補正_規格用基本 = 67
        Property_68_冬期補正_規格用基本 = 68
        Property_69_機械賃貸長期割引_規格用基本 = 69

        Property_70_再計算_ = 70

        Property_75_率掛処理_ = 75

        Property_80_率掛け_材料費 = 80
        Property_81_率掛け_労務費 = 81
        Property_82_率掛け_経費 = 82
        Property_83_率掛け_損料 = 83
        Property_84_率掛け_市場単価 = 84
        Property_85_率掛け_実行単価 = 85
        Property_86_共通仮設費率_ユニットプライス = 86
        Property_87_現場管理費率_ユニットプライス = 87

    End Enum

End Class
