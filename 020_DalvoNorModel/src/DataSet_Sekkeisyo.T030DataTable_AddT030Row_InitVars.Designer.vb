Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T030DataTable
        Inherits Global.System.Data.TypedTableBase(Of T030Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT030Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal L001_初期値設定_元設計書No As Integer,  _
                    ByVal A008_初期値名称 As String,  _
                    ByVal I000_区分_0_標準_1_合算 As Short,  _
                    ByVal A010_積算1_タイトル As String,  _
                    ByVal A011_積算2_タイトル As String,  _
                    ByVal A012_積算3_タイトル As String,  _
                    ByVal A013_積算4_タイトル As String,  _
                    ByVal A015_事業名_タイトル As String,  _
                    ByVal A016_工事名_タイトル As String,  _
                    ByVal A017_工事場所_タイトル As String,  _
                    ByVal A020_事業名 As String,  _
                    ByVal A021_工事名1 As String,  _
                    ByVal A022_工事名2 As String,  _
                    ByVal A023_工事場所1 As String,  _
                    ByVal A024_工事場所2 As String,  _
                    ByVal A025_発注者名 As String,  _
                    ByVal A026_事業者名 As String,  _
                    ByVal A027_暗証番号_データ読込 As String,  _
                    ByVal A028_暗証番号_データ更新 As String,  _
                    ByVal A029_設計者名 As String,  _
                    ByVal A030_設計書番号 As String,  _
                    ByVal A031_工事区分 As String,  _
                    ByVal A032_路線名 As String,  _
                    ByVal A033_代理人 As String,  _
                    ByVal A034_A_予備1 As String,  _
                    ByVal A035_積算表示 As String,  _
                    ByVal C010_設計金額 As Decimal,  _
                    ByVal C011_落札金額 As Decimal,  _
                    ByVal C012_C_予備1 As Decimal,  _
                    ByVal C013_C_予備2 As Decimal,  _
                    ByVal C014_C_予備3 As Decimal,  _
                    ByVal C015_C_予備4 As Decimal,  _
                    ByVal D010_事業年度 As Date,  _
                    ByVal D011_起工年度 As Date,  _
                    ByVal D012_工期開始 As Date,  _
                    ByVal D013_工期終了 As Date,  _
                    ByVal D014_設計日 As Date,  _
                    ByVal D015_工期終了_変更 As Date,  _
                    ByVal D016_更新日 As Date,  _
                    ByVal D017_体系年月 As Date,  _
                    ByVal D018_入札日 As Date,  _
                    ByVal D019_D_予備1 As Date,  _
                    ByVal D020_D_予備2 As Date,  _
                    ByVal E010_特記仕様書() As Byte,  _
                    ByVal I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子 As Short,  _
                    ByVal I011_日付書式 As Short,  _
                    ByVal I012_入力支援モード_0_その他_1_変更_2出来高 As Short,  _
                    ByVal I013_表示レベル As Short,  _
                    ByVal I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 As Short,  _
                    ByVal I015_異常終了 As Short,  _
                    ByVal I016_I_予備1 As Short,  _
                    ByVal I017_I_予備2 As Short,  _
                    ByVal I018_I_予備3 As Short,  _
                    ByVal I019_I_予備4 As Short,  _
                    ByVal L010_積算タイプ As Integer,  _
                    ByVal L011_事業分野 As Integer,  _
                    ByVal L012_事業区分 As Integer,  _
                    ByVal L013_リンク設計書ID As Integer,  _
                    ByVal L014_入力形式_0_内訳形式_2_階層形式 As Integer,  _
                    ByVal L015_設計書保存用レコード件数 As Integer,  _
                    ByVal L020_分割親設計書ID As Integer,  _
                    ByVal L021_階層形式1ページ当たり明細行数 As Integer,  _
                    ByVal L022_新積算大系入力 As Integer,  _
                    ByVal L023_新積算大系標準ユーザー As Integer,  _
                    ByVal L024_新積算大系事業区分 As Integer,  _
                    ByVal L025_階層形式表示レベル As Integer,  _
                    ByVal L026_階層形式印刷レベル As Integer,  _
                    ByVal L027_L_予備1 As Integer,  _
                    ByVal L028_L_予備2 As Integer,  _
                    ByVal L029_L_予備3 As Integer,  _
                    ByVal M010_備考_表紙 As String,  _
                    ByVal M011_備考 As String,  _
                    ByVal M012_特記仕様書 As String,  _
                    ByVal M013_入札備考 As String,  _
                    ByVal M014_リンク設計書path As String,  _
                    ByVal M015_M_予備1 As String,  _
                    ByVal Y010_積算1 As Boolean,  _
                    ByVal Y011_積算2 As Boolean,  _
                    ByVal Y012_積算3 As Boolean,  _
                    ByVal Y013_積算4 As Boolean,  _
                    ByVal M900_M_予備2 As String) As T030Row
            Dim rowT030Row As T030Row = CType(Me.NewRow, T030Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_初期値設定_元設計書No, A008_初期値名称, I000_区分_0_標準_1_合算, A010_積算1_タイトル, A011_積算2_タイトル, A012_積算3_タイトル, A013_積算4_タイトル, A015_事業名_タイトル, A016_工事名_タイトル, A017_工事場所_タイトル, A020_事業名, A021_工事名1, A022_工事名2, A023_工事場所1, A024_工事場所2, A025_発注者名, A026_事業者名, A027_暗証番号_データ読込, A028_暗証番号_データ更新, A029_設計者名, A030_設計書番号, A031_工事区分, A032_路線名, A033_代理人, A034_A_予備1, A035_積算表示, C010_設計金額, C011_落札金額, C012_C_予備1, C013_C_予備2, C014_C_予備3, C015_C_予備4, D010_事業年度, D011_起工年度, D012_工期開始, D013_工期終了, D014_設計日, D015_工期終了_変更, D016_更新日, D017_体系年月, D018_入札日, D019_D_予備1, D020_D_予備2, E010_特記仕様書, I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子, I011_日付書式, I012_入力支援モード_0_その他_1_変更_2出来高, I013_表示レベル, I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計, I015_異常終了, I016_I_予備1, I017_I_予備2, I018_I_予備3, I019_I_予備4, L010_積算タイプ, L011_事業分野, L012_事業区分, L013_リンク設計書ID, L014_入力形式_0_内訳形式_2_階層形式, L015_設計書保存用レコード件数, L020_分割親設計書ID, L021_階層形式1ページ当たり明細行数, L022_新積算大系入力, L023_新積算大系標準ユーザー, L024_新積算大系事業区分, L025_階層形式表示レベル, L026_階層形式印刷レベル, L027_L_予備1, L028_L_予備2, L029_L_予備3, M010_備考_表紙, M011_備考, M012_特記仕様書, M013_入札備考, M014_リンク設計書path, M015_M_予備1, Y010_積算1, Y011_積算2, Y012_積算3, Y013_積算4, M900_M_予備2}
            rowT030Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT030Row)
            Return rowT030Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書No(ByVal L000_設計書No As Integer) As T030Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No}),T030Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T030DataTable = CType(MyBase.Clone,T030DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T030DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            Me.columnL027_L_予備1 = MyBase.Columns("L027_L_予備1")
            Me.columnL028_L_予備2 = MyBase.Columns("L028_L_予備2")
            Me.columnL029_L_予備3 = MyBase.Columns("L029_L_予備3")
            Me.columnM010_備考_表紙 = MyBase.Columns("M010_備考_表紙")
            Me.columnM011_備考 = MyBase.Columns("M011_備考")
            Me.columnM012_特記仕様書 = MyBase.Columns("M012_特記仕様書")
            Me.columnM013_入札備考 = MyBase.Columns("M013_入札備考")
            Me.columnM014_リンク設計書path = MyBase.Columns("M014_リンク設計書path")
            Me.columnM015_M_予備1 = MyBase.Columns("M015_M_予備1")
            Me.columnY010_積算1 = MyBase.Columns("Y010_積算1")
            Me.columnY011_積算2 = MyBase.Columns("Y011_積算2")
            Me.columnY012_積算3 = MyBase.Columns("Y012_積算3")
            Me.columnY013_積算4 = MyBase.Columns("Y013_積算4")
            Me.columnM900_M_予備2 = MyBase.Columns("M900_M_予備2")
        End Sub
        
    End Class
    
End Class
