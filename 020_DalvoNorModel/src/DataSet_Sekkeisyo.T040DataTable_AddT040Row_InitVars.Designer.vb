Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T040DataTable
        Inherits Global.System.Data.TypedTableBase(Of T040Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT040Row(ByVal row As T040Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT040Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal L001_積算No As Integer,  _
                    ByVal L002_階層ID As Integer,  _
                    ByVal L005_実行単価カウントNo As Integer,  _
                    ByVal D000_対象年月日 As Date,  _
                    ByVal I000_条件完了_経費明細_積上区分 As Short,  _
                    ByVal I001_再計算_経費明細_手修正区分 As Short,  _
                    ByVal I002_単価表更新区分 As Short,  _
                    ByVal A000_カウントID As String,  _
                    ByVal A001_明細ID As String,  _
                    ByVal A003_ユーザー_標準ユーザー As String,  _
                    ByVal A004_ユーザーID As String,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A010_カナ名 As String,  _
                    ByVal A011_名称 As String,  _
                    ByVal A012_規格 As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A014_単位 As String,  _
                    ByVal A015_キーワード_経費明細_最低制限価格_調整変数 As String,  _
                    ByVal A016_明細備考 As String,  _
                    ByVal A017_数量計算式端数処理 As String,  _
                    ByVal A018_施工箇所_メモ As String,  _
                    ByVal A019_施工方法等 As String,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal D011_D_予備1 As Date,  _
                    ByVal D012_D_予備2 As Date,  _
                    ByVal D013_D_予備3 As Date,  _
                    ByVal C010_数量 As Decimal,  _
                    ByVal C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる As Decimal,  _
                    ByVal C012_金額 As Decimal,  _
                    ByVal C013_表題数量_経費明細_最低制限価格_調整率 As Decimal,  _
                    ByVal C014_表題合計_経費明細_最低制限価格_調整金額 As Decimal,  _
                    ByVal C015_C_予備1 As Decimal,  _
                    ByVal O010_階層数量 As Double,  _
                    ByVal C020_係数 As Decimal,  _
                    ByVal C030_労務補正_時間外 As Decimal,  _
                    ByVal C031_労務補正_深夜 As Decimal,  _
                    ByVal C032_労務補正_休日 As Decimal,  _
                    ByVal C033_低入札用元数量 As Decimal,  _
                    ByVal C034_低入札用元単価 As Decimal,  _
                    ByVal C035_水替え数量 As Decimal,  _
                    ByVal O030_階層時間外数量 As Double,  _
                    ByVal O031_階層深夜数量 As Double,  _
                    ByVal O035_階層水替え数量 As Double,  _
                    ByVal I010_被系 As Short,  _
                    ByVal I011_集計 As Short,  _
                    ByVal I012_出力フラグ_出力する_出力しない As Short,  _
                    ByVal I013_分割 As Short,  _
                    ByVal I014_レベル4印刷_する_しない As Short,  _
                    ByVal I015_置換え候補_経費明細_最低制限価格_調整項目 As Short,  _
                    ByVal M010_名称計算式 As String,  _
                    ByVal M011_規格計算式 As String,  _
                    ByVal M012_数量計算式 As String,  _
                    ByVal M013_単位計算式 As String,  _
                    ByVal M014_単価計算式_経費明細_金額計算式 As String,  _
                    ByVal M015_係数計算式_経費明細_最低制限価格計算式 As String,  _
                    ByVal I020_集計区分_材料費_労務費_経費_損料_市場単価 As Short,  _
                    ByVal I021_特殊製品_標準_特殊製品 As Short,  _
                    ByVal I022_一覧優先_設定しない_する_一覧で上にくるかどうか As Short,  _
                    ByVal I023_単価区分_基礎価格区分 As Short,  _
                    ByVal I024_共通仮設費_設定する_しない As Short,  _
                    ByVal I025_現場管理費_設定する_しない As Short,  _
                    ByVal I026_一般管理費_設定する_しない As Short,  _
                    ByVal I027_燃料区分_計算式区分 As Short,  _
                    ByVal I028_歩掛集計分類 As Short,  _
                    ByVal A020_ユーザー集計区分_経費明細_変数名 As String,  _
                    ByVal C040_労務歩掛_集計区分eq市場単価のときのみ As Decimal,  _
                    ByVal O040_階層労務歩掛 As Double,  _
                    ByVal M100_最優先基礎単価 As String,  _
                    ByVal M150_最優先損料単価 As String,  _
                    ByVal A030_外注 As String,  _
                    ByVal I030_諸雑費計上_する_しない As Short,  _
                    ByVal I031_水替対象_しない_する As Short,  _
                    ByVal I032_水替明細_しない_水替え日数計算 As Integer,  _
                    ByVal M030_船舶供用係数 As String,  _
                    ByVal M031_施工日数集計フラグ As String,  _
                    ByVal M032_M_予備1 As String,  _
                    ByVal M033_労務費一括割増 As String,  _
                    ByVal M034_機械損料一括補正 As String,  _
                    ByVal I033_共通仮設費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I034_現場管理費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I035_一般管理費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal A040_明細ユーザー集計区分 As String,  _
                    ByVal I040_設計区分 As Short,  _
                    ByVal I041_管理費区分_経費明細_最低制限価格_表示明細 As Short,  _
                    ByVal I042_主たる工種 As Short,  _
                    ByVal I043_集計区分 As Short,  _
                    ByVal I044_設備分類番号 As Short,  _
                    ByVal I045_処分費_0_設定しない_1_設定する As Short,  _
                    ByVal I046_スクラップ費_0_設定しない_1_設定する As Short,  _
                    ByVal I047_I_予備1 As Short,  _
                    ByVal I048_I_予備2 As Short,  _
                    ByVal I049_I_予備3 As Short,  _
                    ByVal A050_総括表用単位 As String,  _
                    ByVal A051_明細メモ As String,  _
                    ByVal A052_低入札用数量 As String,  _
                    ByVal A053_低入札用単価 As String,  _
                    ByVal C050_総括表用数量 As Decimal,  _
                    ByVal C051_単位当り_ユニットプライス As Decimal,  _
                    ByVal C052_共通仮設費率額_ユニットプライス As Decimal,  _
                    ByVal C053_現場管理費率額_ユニットプライス As Decimal,  _
                    ByVal I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない As Short,  _
                    ByVal I051_率掛処理_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I052_率掛処理区分 As Short,  _
                    ByVal I053_諸経費_設定する_しない As Short,  _
                    ByVal I054_諸経費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 As Short,  _
                    ByVal C060_日当施工数量 As Decimal,  _
                    ByVal C061_施工日数 As Decimal,  _
                    ByVal C062_施工日数_編集 As Decimal,  _
                    ByVal C063_施工日数補正率 As Decimal,  _
                    ByVal C064_補正後施工日数 As Decimal,  _
                    ByVal C065_誘導員配置人数 As Decimal,  _
                    ByVal S010_率掛処理_Percent As Single,  _
                    ByVal S030_率掛処理_材料 As Single,  _
                    ByVal S031_率掛処理_労務費 As Single,  _
                    ByVal S032_率掛処理_経費 As Single,  _
                    ByVal S033_率掛処理_損料 As Single,  _
                    ByVal S034_率掛処理_市場単価 As Single,  _
                    ByVal S035_率掛処理_実行単価 As Single,  _
                    ByVal S036_共通仮設費率_ユニットプライス As Single,  _
                    ByVal S037_現場管理費率_ユニットプライス As Single,  _
                    ByVal S038_S_予備1 As Single,  _
                    ByVal S039_S_予備2 As Single,  _
                    ByVal M900_M_予備2 As String) As T040Row
            Dim rowT040Row As T040Row = CType(Me.NewRow,T040Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_積算No, L002_階層ID, L005_実行単価カウントNo, D000_対象年月日, I000_条件完了_経費明細_積上区分, I001_再計算_経費明細_手修正区分, I002_単価表更新区分, A000_カウントID, A001_明細ID, A003_ユーザー_標準ユーザー, A004_ユーザーID, A006_区分, A007_標準ユーザー, A008_Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_キーワード_経費明細_最低制限価格_調整変数, A016_明細備考, A017_数量計算式端数処理, A018_施工箇所_メモ, A019_施工方法等, D010_更新日, D011_D_予備1, D012_D_予備2, D013_D_予備3, C010_数量, C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる, C012_金額, C013_表題数量_経費明細_最低制限価格_調整率, C014_表題合計_経費明細_最低制限価格_調整金額, C015_C_予備1, O010_階層数量, C020_係数, C030_労務補正_時間外, C031_労務補正_深夜, C032_労務補正_休日, C033_低入札用元数量, C034_低入札用元単価, C035_水替え数量, O030_階層時間外数量, O031_階層深夜数量, O035_階層水替え数量, I010_被系, I011_集計, I012_出力フラグ_出力する_出力しない, I013_分割, I014_レベル4印刷_する_しない, I015_置換え候補_経費明細_最低制限価格_調整項目, M010_名称計算式, M011_規格計算式, M012_数量計算式, M013_単位計算式, M014_単価計算式_経費明細_金額計算式, M015_係数計算式_経費明細_最低制限価格計算式, I020_集計区分_材料費_労務費_経費_損料_市場単価, I021_特殊製品_標準_特殊製品, I022_一覧優先_設定しない_する_一覧で上にくるかどうか, I023_単価区分_基礎価格区分, I024_共通仮設費_設定する_しない, I025_現場管理費_設定する_しない, I026_一般管理費_設定する_しない, I027_燃料区分_計算式区分, I028_歩掛集計分類, A020_ユーザー集計区分_経費明細_変数名, C040_労務歩掛_集計区分eq市場単価のときのみ, O040_階層労務歩掛, M100_最優先基礎単価, M150_最優先損料単価, A030_外注, I030_諸雑費計上_する_しない, I031_水替対象_しない_する, I032_水替明細_しない_水替え日数計算, M030_船舶供用係数, M031_施工日数集計フラグ, M032_M_予備1, M033_労務費一括割増, M034_機械損料一括補正, I033_共通仮設費_明細の設定_対象にする_対象にしない, I034_現場管理費_明細の設定_対象にする_対象にしない, I035_一般管理費_明細の設定_対象にする_対象にしない, A040_明細ユーザー集計区分, I040_設計区分, I041_管理費区分_経費明細_最低制限価格_表示明細, I042_主たる工種, I043_集計区分, I044_設備分類番号, I045_処分費_0_設定しない_1_設定する, I046_スクラップ費_0_設定しない_1_設定する, I047_I_予備1, I048_I_予備2, I049_I_予備3, A050_総括表用単位, A051_明細メモ, A052_低入札用数量, A053_低入札用単価, C050_総括表用数量, C051_単位当り_ユニットプライス, C052_共通仮設費率額_ユニットプライス, C053_現場管理費率額_ユニットプライス, I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない, I051_率掛処理_明細の設定_対象にする_対象にしない, I052_率掛処理区分, I053_諸経費_設定する_しない, I054_諸経費_明細の設定_対象にする_対象にしない, I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方, C060_日当施工数量, C061_施工日数, C062_施工日数_編集, C063_施工日数補正率, C064_補正後施工日数, C065_誘導員配置人数, S010_率掛処理_Percent, S030_率掛処理_材料, S031_率掛処理_労務費, S032_率掛処理_経費, S033_率掛処理_損料, S034_率掛処理_市場単価, S035_率掛処理_実行単価, S036_共通仮設費率_ユニットプライス, S037_現場管理費率_ユニットプライス, S038_S_予備1, S039_S_予備2, M900_M_予備2}
            rowT040Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT040Row)
            Return rowT040Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_積算NoL002_階層ID(ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer) As T040Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_積算No, L002_階層ID}),T040Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T040DataTable = CType(MyBase.Clone,T040DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T040DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_積算No = MyBase.Columns("L001_積算No")
            Me.columnL002_階層ID = MyBase.Columns("L002_階層ID")
            Me.columnL005_実行単価カウントNo = MyBase.Columns("L005_実行単価カウントNo")
            Me.columnD000_対象年月日 = MyBase.Columns("D000_対象年月日")
            Me.columnI000_条件完了_経費明細_積上区分 = MyBase.Columns("I000_条件完了_経費明細_積上区分")
            Me.columnI001_再計算_経費明細_手修正区分 = MyBase.Columns("I001_再計算_経費明細_手修正区分")
            Me.columnI002_単価表更新区分 = MyBase.Columns("I002_単価表更新区分")
            Me.columnA000_カウントID = MyBase.Columns("A000_カウントID")
            Me.columnA001_明細ID = MyBase.Columns("A001_明細ID")
            Me.columnA003_ユーザー_標準ユーザー = MyBase.Columns("A003_ユーザー_標準ユーザー")
            Me.columnA004_ユーザーID = MyBase.Columns("A004_ユーザーID")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA010_カナ名 = MyBase.Columns("A010_カナ名")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_規格 = MyBase.Columns("A012_規格")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA015_キーワード_経費明細_最低制限価格_調整変数 = MyBase.Columns("A015_キーワード_経費明細_最低制限価格_調整変数")
            Me.columnA016_明細備考 = MyBase.Columns("A016_明細備考")
            Me.columnA017_数量計算式端数処理 = MyBase.Columns("A017_数量計算式端数処理")
            Me.columnA018_施工箇所_メモ = MyBase.Columns("A018_施工箇所_メモ")
            Me.columnA019_施工方法等 = MyBase.Columns("A019_施工方法等")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnD011_D_予備1 = MyBase.Columns("D011_D_予備1")
            Me.columnD012_D_予備2 = MyBase.Columns("D012_D_予備2")
            Me.columnD013_D_予備3 = MyBase.Columns("D013_D_予備3")
            Me.columnC010_数量 = MyBase.Columns("C010_数量")
            Me.columnC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = MyBase.Columns("C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる")
            Me.columnC012_金額 = MyBase.Columns("C012_金額")
            Me.columnC013_表題数量_経費明細_最低制限価格_調整率 = MyBase.Columns("C013_表題数量_経費明細_最低制限価格_調整率")
            Me.columnC014_表題合計_経費明細_最低制限価格_調整金額 = MyBase.Columns("C014_表題合計_経費明細_最低制限価格_調整金額")
            Me.columnC015_C_予備1 = MyBase.Columns("C015_C_予備1")
            Me.columnO010_階層数量 = MyBase.Columns("O010_階層数量")
            Me.columnC020_係数 = MyBase.Columns("C020_係数")
            Me.columnC030_労務補正_時間外 = MyBase.Columns("C030_労務補正_時間外")
            Me.columnC031_労務補正_深夜 = MyBase.Columns("C031_労務補正_深夜")
            Me.columnC032_労務補正_休日 = MyBase.Columns("C032_労務補正_休日")
            Me.columnC033_低入札用元数量 = MyBase.Columns("C033_低入札用元数量")
            Me.columnC034_低入札用元単価 = MyBase.Columns("C034_低入札用元単価")
            Me.columnC035_水替え数量 = MyBase.Columns("C035_水替え数量")
            Me.columnO030_階層時間外数量 = MyBase.Columns("O030_階層時間外数量")
            Me.columnO031_階層深夜数量 = MyBase.Columns("O031_階層深夜数量")
            Me.columnO035_階層水替え数量 = MyBase.Columns("O035_階層水替え数量")
            Me.columnI010_被系 = MyBase.Columns("I010_被系")
            Me.columnI011_集計 = MyBase.Columns("I011_集計")
            Me.columnI012_出力フラグ_出力する_出力しない = MyBase.Columns("I012_出力フラグ_出力する_出力しない")
            Me.columnI013_分割 = MyBase.Columns("I013_分割")
            Me.columnI014_レベル4印刷_する_しない = MyBase.Columns("I014_レベル4印刷_する_しない")
            Me.columnI015_置換え候補_経費明細_最低制限価格_調整項目 = MyBase.Columns("I015_置換え候補_経費明細_最低制限価格_調整項目")
            Me.columnM010_名称計算式 = MyBase.Columns("M010_名称計算式")
            Me.columnM011_規格計算式 = MyBase.Columns("M011_規格計算式")
            Me.columnM012_数量計算式 = MyBase.Columns("M012_数量計算式")
            Me.columnM013_単位計算式 = MyBase.Columns("M013_単位計算式")
            Me.columnM014_単価計算式_経費明細_金額計算式 = MyBase.Columns("M014_単価計算式_経費明細_金額計算式")
            Me.columnM015_係数計算式_経費明細_最低制限価格計算式 = MyBase.Columns("M015_係数計算式_経費明細_最低制限価格計算式")
            Me.columnI020_集計区分_材料費_労務費_経費_損料_市場単価 = MyBase.Columns("I020_集計区分_材料費_労務費_経費_損料_市場単価")
            Me.columnI021_特殊製品_標準_特殊製品 = MyBase.Columns("I021_特殊製品_標準_特殊製品")
            Me.columnI022_一覧優先_設定しない_する_一覧で上にくるかどうか = MyBase.Columns("I022_一覧優先_設定しない_する_一覧で上にくるかどうか")
            Me.columnI023_単価区分_基礎価格区分 = MyBase.Columns("I023_単価区分_基礎価格区分")
            Me.columnI024_共通仮設費_設定する_しない = MyBase.Columns("I024_共通仮設費_設定する_しない")
            Me.columnI025_現場管理費_設定する_しない = MyBase.Columns("I025_現場管理費_設定する_しない")
            Me.columnI026_一般管理費_設定する_しない = MyBase.Columns("I026_一般管理費_設定する_しない")
            Me.columnI027_燃料区分_計算式区分 = MyBase.Columns("I027_燃料区分_計算式区分")
            Me.columnI028_歩掛集計分類 = MyBase.Columns("I028_歩掛集計分類")
            Me.columnA020_ユーザー集計区分_経費明細_変数名 = MyBase.Columns("A020_ユーザー集計区分_経費明細_変数名")
            Me.columnC040_労務歩掛_集計区分eq市場単価のときのみ = MyBase.Columns("C040_労務歩掛_集計区分eq市場単価のときのみ")
            Me.columnO040_階層労務歩掛 = MyBase.Columns("O040_階層労務歩掛")
            Me.columnM100_最優先基礎単価 = MyBase.Columns("M100_最優先基礎単価")
            Me.columnM150_最優先損料単価 = MyBase.Columns("M150_最優先損料単価")
            Me.columnA030_外注 = MyBase.Columns("A030_外注")
            Me.columnI030_諸雑費計上_する_しない = MyBase.Columns("I030_諸雑費計上_する_しない")
            Me.columnI031_水替対象_しない_する = MyBase.Columns("I031_水替対象_しない_する")
            Me.columnI032_水替明細_しない_水替え日数計算 = MyBase.Columns("I032_水替明細_しない_水替え日数計算")
            Me.columnM030_船舶供用係数 = MyBase.Columns("M030_船舶供用係数")
            Me.columnM031_施工日数集計フラグ = MyBase.Columns("M031_施工日数集計フラグ")
            Me.columnM032_M_予備1 = MyBase.Columns("M032_M_予備1")
            Me.columnM033_労務費一括割増 = MyBase.Columns("M033_労務費一括割増")
            Me.columnM034_機械損料一括補正 = MyBase.Columns("M034_機械損料一括補正")
            Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない = MyBase.Columns("I033_共通仮設費_明細の設定_対象にする_対象にしない")
            Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない = MyBase.Columns("I034_現場管理費_明細の設定_対象にする_対象にしない")
            Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない = MyBase.Columns("I035_一般管理費_明細の設定_対象にする_対象にしない")
            Me.columnA040_明細ユーザー集計区分 = MyBase.Columns("A040_明細ユーザー集計区分")
            Me.columnI040_設計区分 = MyBase.Columns("I040_設計区分")
            Me.columnI041_管理費区分_経費明細_最低制限価格_表示明細 = MyBase.Columns("I041_管理費区分_経費明細_最低制限価格_表示明細")
            Me.columnI042_主たる工種 = MyBase.Columns("I042_主たる工種")
            Me.columnI043_集計区分 = MyBase.Columns("I043_集計区分")
            Me.columnI044_設備分類番号 = MyBase.Columns("I044_設備分類番号")
            Me.columnI045_処分費_0_設定しない_1_設定する = MyBase.Columns("I045_処分費_0_設定しない_1_設定する")
            Me.columnI046_スクラップ費_0_設定しない_1_設定する = MyBase.Columns("I046_スクラップ費_0_設定しない_1_設定する")
            Me.columnI047_I_予備1 = MyBase.Columns("I047_I_予備1")
            Me.columnI048_I_予備2 = MyBase.Columns("I048_I_予備2")
            Me.columnI049_I_予備3 = MyBase.Columns("I049_I_予備3")
            Me.columnA050_総括表用単位 = MyBase.Columns("A050_総括表用単位")
            Me.columnA051_明細メモ = MyBase.Columns("A051_明細メモ")
            Me.columnA052_低入札用数量 = MyBase.Columns("A052_低入札用数量")
            Me.columnA053_低入札用単価 = MyBase.Columns("A053_低入札用単価")
            Me.columnC050_総括表用数量 = MyBase.Columns("C050_総括表用数量")
            Me.columnC051_単位当り_ユニットプライス = MyBase.Columns("C051_単位当り_ユニットプライス")
            Me.columnC052_共通仮設費率額_ユニットプライス = MyBase.Columns("C052_共通仮設費率額_ユニットプライス")
            Me.columnC053_現場管理費率額_ユニットプライス = MyBase.Columns("C053_現場管理費率額_ユニットプライス")
            Me.columnI050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = MyBase.Columns("I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない")
            Me.columnI051_率掛処理_明細の設定_対象にする_対象にしない = MyBase.Columns("I051_率掛処理_明細の設定_対象にする_対象にしない")
            Me.columnI052_率掛処理区分 = MyBase.Columns("I052_率掛処理区分")
            Me.columnI053_諸経費_設定する_しない = MyBase.Columns("I053_諸経費_設定する_しない")
            Me.columnI054_諸経費_明細の設定_対象にする_対象にしない = MyBase.Columns("I054_諸経費_明細の設定_対象にする_対象にしない")
            Me.columnI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 = MyBase.Columns("I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方")
            Me.columnC060_日当施工数量 = MyBase.Columns("C060_日当施工数量")
            Me.columnC061_施工日数 = MyBase.Columns("C061_施工日数")
            Me.columnC062_施工日数_編集 = MyBase.Columns("C062_施工日数_編集")
            Me.columnC063_施工日数補正率 = MyBase.Columns("C063_施工日数補正率")
            Me.columnC064_補正後施工日数 = MyBase.Columns("C064_補正後施工日数")
            Me.columnC065_誘導員配置人数 = MyBase.Columns("C065_誘導員配置人数")
            Me.columnS010_率掛処理_Percent = MyBase.Columns("S010_率掛処理_Percent")
            Me.columnS030_率掛処理_材料 = MyBase.Columns("S030_率掛処理_材料")
            Me.columnS031_率掛処理_労務費 = MyBase.Columns("S031_率掛処理_労務費")
            Me.columnS032_率掛処理_経費 = MyBase.Columns("S032_率掛処理_経費")
            Me.columnS033_率掛処理_損料 = MyBase.Columns("S033_率掛処理_損料")
            Me.columnS034_率掛処理_市場単価 = MyBase.Columns("S034_率掛処理_市場単価")
            Me.columnS035_率掛処理_実行単価 = MyBase.Columns("S035_率掛処理_実行単価")
            Me.columnS036_共通仮設費率_ユニットプライス = MyBase.Columns("S036_共通仮設費率_ユニットプライス")
            Me.columnS037_現場管理費率_ユニットプライス = MyBase.Columns("S037_現場管理費率_ユニットプライス")
            Me.columnS038_S_予備1 = MyBase.Columns("S038_S_予備1")
            Me.columnS039_S_予備2 = MyBase.Columns("S039_S_予備2")
            Me.columnM900_M_予備2 = MyBase.Columns("M900_M_予備2")
        End Sub
        
    End Class
    
End Class
