Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T230DataTable
        Inherits Global.System.Data.TypedTableBase(Of T230Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T230DataTable = CType(MyBase.Clone,T230DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T230DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_初期値設定_元設計書No = MyBase.Columns("L001_初期値設定_元設計書No")
            Me.columnA008_初期値名称 = MyBase.Columns("A008_初期値名称")
            Me.columnI000_区分_0_標準_1_合算 = MyBase.Columns("I000_区分_0_標準_1_合算")
            Me.columnA010_積算1_タイトル = MyBase.Columns("A010_積算1_タイトル")
            Me.columnA011_積算2_タイトル = MyBase.Columns("A011_積算2_タイトル")
            Me.columnA012_積算3_タイトル = MyBase.Columns("A012_積算3_タイトル")
            Me.columnA013_積算4_タイトル = MyBase.Columns("A013_積算4_タイトル")
            Me.columnA015_事業名_タイトル = MyBase.Columns("A015_事業名_タイトル")
            Me.columnA016_工事名_タイトル = MyBase.Columns("A016_工事名_タイトル")
            Me.columnA017_工事場所_タイトル = MyBase.Columns("A017_工事場所_タイトル")
            Me.columnA020_事業名 = MyBase.Columns("A020_事業名")
            Me.columnA021_工事名1 = MyBase.Columns("A021_工事名1")
            Me.columnA022_工事名2 = MyBase.Columns("A022_工事名2")
            Me.columnA023_工事場所1 = MyBase.Columns("A023_工事場所1")
            Me.columnA024_工事場所2 = MyBase.Columns("A024_工事場所2")
            Me.columnA025_発注者名 = MyBase.Columns("A025_発注者名")
            Me.columnA026_事業者名 = MyBase.Columns("A026_事業者名")
            Me.columnA027_暗証番号_データ読込 = MyBase.Columns("A027_暗証番号_データ読込")
            Me.columnA028_暗証番号_データ更新 = MyBase.Columns("A028_暗証番号_データ更新")
            Me.columnA029_設計者名 = MyBase.Columns("A029_設計者名")
            Me.columnA030_設計書番号 = MyBase.Columns("A030_設計書番号")
            Me.columnA031_工事区分 = MyBase.Columns("A031_工事区分")
            Me.columnA032_路線名 = MyBase.Columns("A032_路線名")
            Me.columnA033_代理人 = MyBase.Columns("A033_代理人")
            Me.columnA034_A_予備1 = MyBase.Columns("A034_A_予備1")
            Me.columnA035_積算表示 = MyBase.Columns("A035_積算表示")
            Me.columnC010_設計金額 = MyBase.Columns("C010_設計金額")
            Me.columnC011_落札金額 = MyBase.Columns("C011_落札金額")
            Me.columnC012_C_予備1 = MyBase.Columns("C012_C_予備1")
            Me.columnC013_C_予備2 = MyBase.Columns("C013_C_予備2")
            Me.columnC014_C_予備3 = MyBase.Columns("C014_C_予備3")
            Me.columnC015_C_予備4 = MyBase.Columns("C015_C_予備4")
            Me.columnD010_事業年度 = MyBase.Columns("D010_事業年度")
            Me.columnD011_起工年度 = MyBase.Columns("D011_起工年度")
            Me.columnD012_工期開始 = MyBase.Columns("D012_工期開始")
            Me.columnD013_工期終了 = MyBase.Columns("D013_工期終了")
            Me.columnD014_設計日 = MyBase.Columns("D014_設計日")
            Me.columnD015_工期終了_変更 = MyBase.Columns("D015_工期終了_変更")
            Me.columnD016_更新日 = MyBase.Columns("D016_更新日")
            Me.columnD017_体系年月 = MyBase.Columns("D017_体系年月")
            Me.columnD018_入札日 = MyBase.Columns("D018_入札日")
            Me.columnD019_D_予備1 = MyBase.Columns("D019_D_予備1")
            Me.columnD020_D_予備2 = MyBase.Columns("D020_D_予備2")
            Me.columnE010_特記仕様書 = MyBase.Columns("E010_特記仕様書")
            Me.columnI010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子 = MyBase.Columns("I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子")
            Me.columnI011_日付書式 = MyBase.Columns("I011_日付書式")
            Me.columnI012_入力支援モード_0_その他_1_変更_2出来高 = MyBase.Columns("I012_入力支援モード_0_その他_1_変更_2出来高")
            Me.columnI013_表示レベル = MyBase.Columns("I013_表示レベル")
            Me.columnI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 = MyBase.Columns("I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計")
            Me.columnI015_異常終了 = MyBase.Columns("I015_異常終了")
            Me.columnI016_I_予備1 = MyBase.Columns("I016_I_予備1")
            Me.columnI017_I_予備2 = MyBase.Columns("I017_I_予備2")
            Me.columnI018_I_予備3 = MyBase.Columns("I018_I_予備3")
            Me.columnI019_I_予備4 = MyBase.Columns("I019_I_予備4")
            Me.columnL010_積算タイプ = MyBase.Columns("L010_積算タイプ")
            Me.columnL011_事業分野 = MyBase.Columns("L011_事業分野")
            Me.columnL012_事業区分 = MyBase.Columns("L012_事業区分")
            Me.columnL013_リンク設計書ID = MyBase.Columns("L013_リンク設計書ID")
            Me.columnL014_入力形式_0_内訳形式_2_階層形式 = MyBase.Columns("L014_入力形式_0_内訳形式_2_階層形式")
            Me.columnL015_設計書保存用レコード件数 = MyBase.Columns("L015_設計書保存用レコード件数")
            Me.columnL020_分割親設計書ID = MyBase.Columns("L020_分割親設計書ID")
            Me.columnL021_階層形式1ページ当たり明細行数 = MyBase.Columns("L021_階層形式1ページ当たり明細行数")
            Me.columnL022_新積算大系入力 = MyBase.Columns("L022_新積算大系入力")
            Me.columnL023_新積算大系標準ユーザー = MyBase.Columns("L023_新積算大系標準ユーザー")
            Me.columnL024_新積算大系事業区分 = MyBase.Columns("L024_新積算大系事業区分")
            Me.columnL025_階層形式表示レベル = MyBase.Columns("L025_階層形式表示レベル")
            Me.columnL026_階層形式印刷レベル = MyBase.Columns("L026_階層形式印刷レベル")
            Me.columnL027_汎用単価パターン初期値つながり番号 = MyBase.Columns("L027_汎用単価パターン初期値つながり番号")
            Me.columnL028_汎用単価パターン県区分 = MyBase.Columns("L028_汎用単価パターン県区分")
            Me.columnL029_L_予備1 = MyBase.Columns("L029_L_予備1")
            Me.columnM010_備考_表紙 = MyBase.Columns("M010_備考_表紙")
            Me.columnM011_備考 = MyBase.Columns("M011_備考")
            Me.columnM012_特記仕様書 = MyBase.Columns("M012_特記仕様書")
            Me.columnM013_入札備考 = MyBase.Columns("M013_入札備考")
            Me.columnM014_リンク設計書path = MyBase.Columns("M014_リンク設計書Path")
            Me.columnM015_M_予備1 = MyBase.Columns("M015_M_予備1")
            Me.columnY010_積算1 = MyBase.Columns("Y010_積算1")
            Me.columnY011_積算2 = MyBase.Columns("Y011_積算2")
            Me.columnY012_積算3 = MyBase.Columns("Y012_積算3")
            Me.columnY013_積算4 = MyBase.Columns("Y013_積算4")
            Me.columnM900_M_予備2 = MyBase.Columns("M900_M_予備2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_初期値設定_元設計書No = New Global.System.Data.DataColumn("L001_初期値設定_元設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_初期値設定_元設計書No)
            Me.columnA008_初期値名称 = New Global.System.Data.DataColumn("A008_初期値名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_初期値名称)
            Me.columnI000_区分_0_標準_1_合算 = New Global.System.Data.DataColumn("I000_区分_0_標準_1_合算", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_0_標準_1_合算)
            Me.columnA010_積算1_タイトル = New Global.System.Data.DataColumn("A010_積算1_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_積算1_タイトル)
            Me.columnA011_積算2_タイトル = New Global.System.Data.DataColumn("A011_積算2_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_積算2_タイトル)
            Me.columnA012_積算3_タイトル = New Global.System.Data.DataColumn("A012_積算3_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_積算3_タイトル)
            Me.columnA013_積算4_タイトル = New Global.System.Data.DataColumn("A013_積算4_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_積算4_タイトル)
            Me.columnA015_事業名_タイトル = New Global.System.Data.DataColumn("A015_事業名_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_事業名_タイトル)
            Me.columnA016_工事名_タイトル = New Global.System.Data.DataColumn("A016_工事名_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA016_工事名_タイトル)
            Me.columnA017_工事場所_タイトル = New Global.System.Data.DataColumn("A017_工事場所_タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA017_工事場所_タイトル)
            Me.columnA020_事業名 = New Global.System.Data.DataColumn("A020_事業名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_事業名)
            Me.columnA021_工事名1 = New Global.System.Data.DataColumn("A021_工事名1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA021_工事名1)
            Me.columnA022_工事名2 = New Global.System.Data.DataColumn("A022_工事名2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA022_工事名2)
            Me.columnA023_工事場所1 = New Global.System.Data.DataColumn("A023_工事場所1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA023_工事場所1)
            Me.columnA024_工事場所2 = New Global.System.Data.DataColumn("A024_工事場所2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA024_工事場所2)
            Me.columnA025_発注者名 = New Global.System.Data.DataColumn("A025_発注者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA025_発注者名)
            Me.columnA026_事業者名 = New Global.System.Data.DataColumn("A026_事業者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA026_事業者名)
            Me.columnA027_暗証番号_データ読込 = New Global.System.Data.DataColumn("A027_暗証番号_データ読込", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA027_暗証番号_データ読込)
            Me.columnA028_暗証番号_データ更新 = New Global.System.Data.DataColumn("A028_暗証番号_データ更新", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA028_暗証番号_データ更新)
            Me.columnA029_設計者名 = New Global.System.Data.DataColumn("A029_設計者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA029_設計者名)
            Me.columnA030_設計書番号 = New Global.System.Data.DataColumn("A030_設計書番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_設計書番号)
            Me.columnA031_工事区分 = New Global.System.Data.DataColumn("A031_工事区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA031_工事区分)
            Me.columnA032_路線名 = New Global.System.Data.DataColumn("A032_路線名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA032_路線名)
            Me.columnA033_代理人 = New Global.System.Data.DataColumn("A033_代理人", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA033_代理人)
            Me.columnA034_A_予備1 = New Global.System.Data.DataColumn("A034_A_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA034_A_予備1)
            Me.columnA035_積算表示 = New Global.System.Data.DataColumn("A035_積算表示", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA035_積算表示)
            Me.columnC010_設計金額 = New Global.System.Data.DataColumn("C010_設計金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_設計金額)
            Me.columnC011_落札金額 = New Global.System.Data.DataColumn("C011_落札金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_落札金額)
            Me.columnC012_C_予備1 = New Global.System.Data.DataColumn("C012_C_予備1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC012_C_予備1)
            Me.columnC013_C_予備2 = New Global.System.Data.DataColumn("C013_C_予備2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC013_C_予備2)
            Me.columnC014_C_予備3 = New Global.System.Data.DataColumn("C014_C_予備3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC014_C_予備3)
            Me.columnC015_C_予備4 = New Global.System.Data.DataColumn("C015_C_予備4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC015_C_予備4)
            Me.columnD010_事業年度 = New Global.System.Data.DataColumn("D010_事業年度", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_事業年度)
            Me.columnD011_起工年度 = New Global.System.Data.DataColumn("D011_起工年度", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD011_起工年度)
            Me.columnD012_工期開始 = New Global.System.Data.DataColumn("D012_工期開始", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD012_工期開始)
            Me.columnD013_工期終了 = New Global.System.Data.DataColumn("D013_工期終了", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD013_工期終了)
            Me.columnD014_設計日 = New Global.System.Data.DataColumn("D014_設計日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD014_設計日)
            Me.columnD015_工期終了_変更 = New Global.System.Data.DataColumn("D015_工期終了_変更", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD015_工期終了_変更)
            Me.columnD016_更新日 = New Global.System.Data.DataColumn("D016_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD016_更新日)
            Me.columnD017_体系年月 = New Global.System.Data.DataColumn("D017_体系年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD017_体系年月)
            Me.columnD018_入札日 = New Global.System.Data.DataColumn("D018_入札日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD018_入札日)
            Me.columnD019_D_予備1 = New Global.System.Data.DataColumn("D019_D_予備1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD019_D_予備1)
            Me.columnD020_D_予備2 = New Global.System.Data.DataColumn("D020_D_予備2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD020_D_予備2)
            Me.columnE010_特記仕様書 = New Global.System.Data.DataColumn("E010_特記仕様書", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE010_特記仕様書)
            Me.columnI010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子 = New Global.System.Data.DataColumn("I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子)
            Me.columnI011_日付書式 = New Global.System.Data.DataColumn("I011_日付書式", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_日付書式)
            Me.columnI012_入力支援モード_0_その他_1_変更_2出来高 = New Global.System.Data.DataColumn("I012_入力支援モード_0_その他_1_変更_2出来高", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_入力支援モード_0_その他_1_変更_2出来高)
            Me.columnI013_表示レベル = New Global.System.Data.DataColumn("I013_表示レベル", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_表示レベル)
            Me.columnI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 = New Global.System.Data.DataColumn("I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計)
            Me.columnI015_異常終了 = New Global.System.Data.DataColumn("I015_異常終了", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_異常終了)
            Me.columnI016_I_予備1 = New Global.System.Data.DataColumn("I016_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_I_予備1)
            Me.columnI017_I_予備2 = New Global.System.Data.DataColumn("I017_I_予備2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_I_予備2)
            Me.columnI018_I_予備3 = New Global.System.Data.DataColumn("I018_I_予備3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_I_予備3)
            Me.columnI019_I_予備4 = New Global.System.Data.DataColumn("I019_I_予備4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI019_I_予備4)
            Me.columnL010_積算タイプ = New Global.System.Data.DataColumn("L010_積算タイプ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_積算タイプ)
            Me.columnL011_事業分野 = New Global.System.Data.DataColumn("L011_事業分野", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL011_事業分野)
            Me.columnL012_事業区分 = New Global.System.Data.DataColumn("L012_事業区分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL012_事業区分)
            Me.columnL013_リンク設計書ID = New Global.System.Data.DataColumn("L013_リンク設計書ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL013_リンク設計書ID)
            Me.columnL014_入力形式_0_内訳形式_2_階層形式 = New Global.System.Data.DataColumn("L014_入力形式_0_内訳形式_2_階層形式", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL014_入力形式_0_内訳形式_2_階層形式)
            Me.columnL015_設計書保存用レコード件数 = New Global.System.Data.DataColumn("L015_設計書保存用レコード件数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL015_設計書保存用レコード件数)
            Me.columnL020_分割親設計書ID = New Global.System.Data.DataColumn("L020_分割親設計書ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_分割親設計書ID)
            Me.columnL021_階層形式1ページ当たり明細行数 = New Global.System.Data.DataColumn("L021_階層形式1ページ当たり明細行数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021_階層形式1ページ当たり明細行数)
            Me.columnL022_新積算大系入力 = New Global.System.Data.DataColumn("L022_新積算大系入力", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022_新積算大系入力)
            Me.columnL023_新積算大系標準ユーザー = New Global.System.Data.DataColumn("L023_新積算大系標準ユーザー", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023_新積算大系標準ユーザー)
            Me.columnL024_新積算大系事業区分 = New Global.System.Data.DataColumn("L024_新積算大系事業区分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024_新積算大系事業区分)
            Me.columnL025_階層形式表示レベル = New Global.System.Data.DataColumn("L025_階層形式表示レベル", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL025_階層形式表示レベル)
            Me.columnL026_階層形式印刷レベル = New Global.System.Data.DataColumn("L026_階層形式印刷レベル", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL026_階層形式印刷レベル)
            Me.columnL027_汎用単価パターン初期値つながり番号 = New Global.System.Data.DataColumn("L027_汎用単価パターン初期値つながり番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL027_汎用単価パターン初期値つながり番号)
            Me.columnL028_汎用単価パターン県区分 = New Global.System.Data.DataColumn("L028_汎用単価パターン県区分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL028_汎用単価パターン県区分)
            Me.columnL029_L_予備1 = New Global.System.Data.DataColumn("L029_L_予備1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL029_L_予備1)
            Me.columnM010_備考_表紙 = New Global.System.Data.DataColumn("M010_備考_表紙", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_備考_表紙)
            Me.columnM011_備考 = New Global.System.Data.DataColumn("M011_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_備考)
            Me.columnM012_特記仕様書 = New Global.System.Data.DataColumn("M012_特記仕様書", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_特記仕様書)
            Me.columnM013_入札備考 = New Global.System.Data.DataColumn("M013_入札備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_入札備考)
            Me.columnM014_リンク設計書path = New Global.System.Data.DataColumn("M014_リンク設計書Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnM014_リンク設計書path.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "M014_リンク設計書path")
            Me.columnM014_リンク設計書path.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "M014_リンク設計書pathColumn")
            Me.columnM014_リンク設計書path.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnM014_リンク設計書path")
            Me.columnM014_リンク設計書path.ExtendedProperties.Add("Generator_UserColumnName", "M014_リンク設計書Path")
            MyBase.Columns.Add(Me.columnM014_リンク設計書path)
            Me.columnM015_M_予備1 = New Global.System.Data.DataColumn("M015_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_M_予備1)
            Me.columnY010_積算1 = New Global.System.Data.DataColumn("Y010_積算1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY010_積算1)
            Me.columnY011_積算2 = New Global.System.Data.DataColumn("Y011_積算2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY011_積算2)
            Me.columnY012_積算3 = New Global.System.Data.DataColumn("Y012_積算3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY012_積算3)
            Me.columnY013_積算4 = New Global.System.Data.DataColumn("Y013_積算4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY013_積算4)
            Me.columnM900_M_予備2 = New Global.System.Data.DataColumn("M900_M_予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL000_設計書No.Unique = true
            Me.columnA008_初期値名称.MaxLength = 40
            Me.columnA010_積算1_タイトル.MaxLength = 20
            Me.columnA011_積算2_タイトル.MaxLength = 20
            Me.columnA012_積算3_タイトル.MaxLength = 20
            Me.columnA013_積算4_タイトル.MaxLength = 20
            Me.columnA015_事業名_タイトル.MaxLength = 20
            Me.columnA016_工事名_タイトル.MaxLength = 20
            Me.columnA017_工事場所_タイトル.MaxLength = 20
            Me.columnA020_事業名.MaxLength = 100
            Me.columnA021_工事名1.MaxLength = 100
            Me.columnA022_工事名2.MaxLength = 100
            Me.columnA023_工事場所1.MaxLength = 100
            Me.columnA024_工事場所2.MaxLength = 100
            Me.columnA025_発注者名.MaxLength = 50
            Me.columnA026_事業者名.MaxLength = 50
            Me.columnA027_暗証番号_データ読込.MaxLength = 10
            Me.columnA028_暗証番号_データ更新.MaxLength = 10
            Me.columnA029_設計者名.MaxLength = 20
            Me.columnA030_設計書番号.MaxLength = 50
            Me.columnA031_工事区分.MaxLength = 255
            Me.columnA032_路線名.MaxLength = 50
            Me.columnA033_代理人.MaxLength = 50
            Me.columnA034_A_予備1.MaxLength = 50
            Me.columnA035_積算表示.MaxLength = 50
            Me.columnM010_備考_表紙.MaxLength = 536870910
            Me.columnM011_備考.MaxLength = 536870910
            Me.columnM012_特記仕様書.MaxLength = 536870910
            Me.columnM013_入札備考.MaxLength = 536870910
            Me.columnM014_リンク設計書path.MaxLength = 536870910
            Me.columnM015_M_予備1.MaxLength = 536870910
            Me.columnM900_M_予備2.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT230Row() As T230Row
            Return CType(Me.NewRow,T230Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T230Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T230Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T230RowChangedEvent) Is Nothing) Then
                RaiseEvent T230RowChanged(Me, New T230RowChangeEvent(CType(e.Row,T230Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T230RowChangingEvent) Is Nothing) Then
                RaiseEvent T230RowChanging(Me, New T230RowChangeEvent(CType(e.Row,T230Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T230RowDeletedEvent) Is Nothing) Then
                RaiseEvent T230RowDeleted(Me, New T230RowChangeEvent(CType(e.Row,T230Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T230RowDeletingEvent) Is Nothing) Then
                RaiseEvent T230RowDeleting(Me, New T230RowChangeEvent(CType(e.Row,T230Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
