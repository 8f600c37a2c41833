Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T430DataTable
        Inherits Global.System.Data.TypedTableBase(Of T430Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT430Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_No As Integer,  _
                    ByVal I000_Type_Minus1 As Short,  _
                    ByVal A000_区分 As String,  _
                    ByVal L003_行 As Integer,  _
                    ByVal I010_0_変数_1_定数_2_関数_3_演算子_4_データ As Short,  _
                    ByVal A010_関数 As String,  _
                    ByVal A011_フォーマット As String,  _
                    ByVal M010_定数_関数式_エイリアス関数_ユーザー関数 As String,  _
                    ByVal A030_テーブル名 As String,  _
                    ByVal A031_フィールド名 As String,  _
                    ByVal I020_0_数値型_1_文字型_2_ブール_3_日付型 As Short,  _
                    ByVal L020_WhatsThisHelpID As Integer,  _
                    ByVal M020_ヘルプコンテキスト As String,  _
                    ByVal I100_計算式_土木積算フラグ As Short,  _
                    ByVal I101_計算式_基礎単価フラグ As Short,  _
                    ByVal I102_計算式_損料単価フラグ As Short,  _
                    ByVal I103_計算式_機械運転単価フラグ As Short,  _
                    ByVal I104_計算式_機械運転パターンフラグ As Short,  _
                    ByVal I105_計算式_機械運転計算式フラグ As Short,  _
                    ByVal I106_計算式_単価表フラグ As Short,  _
                    ByVal I107_計算式_経費区分フラグ As Short,  _
                    ByVal I108_計算式_階層条件フラグ As Short,  _
                    ByVal I109_計算式_フロー図フラグ As Short,  _
                    ByVal I110_計算式_出力帳票フラグ As Short,  _
                    ByVal I111_計算式 As Short,  _
                    ByVal I112_計算式_内訳表フラグ As Short,  _
                    ByVal I113_計算式_経費明細フラグ As Short,  _
                    ByVal I114_計算式_実行単価フラグ As Short,  _
                    ByVal I130_計算式_棚フラグ As Short,  _
                    ByVal I200_SQL_土木積算フラグ As Short,  _
                    ByVal I201_SQL_基礎単価フラグ As Short,  _
                    ByVal I202_SQL_損料単価フラグ As Short,  _
                    ByVal I203_SQL_機械運転単価フラグ As Short,  _
                    ByVal I204_SQL_機械運転パターンフラグ As Short,  _
                    ByVal I205_SQL_機械運転計算式フラグ As Short,  _
                    ByVal I206_SQL_単価表フラグ As Short,  _
                    ByVal I207_SQL_経費フラグ As Short,  _
                    ByVal I208_SQL_階層の条件フラグ As Short,  _
                    ByVal I209_SQL_フロー図フラグ As Short,  _
                    ByVal I210_SQL_出力帳票フラグ As Short,  _
                    ByVal I211_SQL As Short,  _
                    ByVal I212_SQL_内訳表フラグ As Short,  _
                    ByVal I213_SQL_経費明細フラグ As Short,  _
                    ByVal I214_SQL_実行単価フラグ As Short,  _
                    ByVal I230_SQL_棚フラグ As Short,  _
                    ByVal I310_計算式_出力表紙フラグ As Short,  _
                    ByVal I320_計算式_出力工種別内訳1フラグ As Short,  _
                    ByVal I321_計算式_出力工種別内訳2フラグ As Short,  _
                    ByVal I330_計算式_出力階層形式1フラグ As Short,  _
                    ByVal I331_計算式_出力階層形式2フラグ As Short,  _
                    ByVal I340_計算式_出力内訳表1フラグ As Short,  _
                    ByVal I341_計算式_出力内訳表2フラグ As Short,  _
                    ByVal I342_計算式_出力内訳表階層形式1フラグ As Short,  _
                    ByVal I343_計算式_出力内訳表階層形式2フラグ As Short,  _
                    ByVal I350_計算式_出力特別単価表1フラグ As Short,  _
                    ByVal I351_計算式_出力特別単価表2フラグ As Short,  _
                    ByVal I352_計算式_出力特別単価表階層形式1フラグ As Short,  _
                    ByVal I353_計算式_出力特別単価表階層形式2フラグ As Short,  _
                    ByVal I360_計算式_出力単価表1フラグ As Short,  _
                    ByVal I361_計算式_出力単価表2フラグ As Short,  _
                    ByVal I362_計算式_出力単価表階層形式1フラグ As Short,  _
                    ByVal I363_計算式_出力単価表階層形式2フラグ As Short,  _
                    ByVal I364_計算式_出力単価表変数一覧フラグ As Short,  _
                    ByVal I370_計算式_出力機械運転単価表1フラグ As Short,  _
                    ByVal I371_計算式_出力機械運転単価表2フラグ As Short,  _
                    ByVal I372_計算式_出力機械運転単価表階層形式1フラグ As Short,  _
                    ByVal I373_計算式_出力機械運転単価表階層形式2フラグ As Short,  _
                    ByVal I380_計算式_出力全表形式1フラグ As Short,  _
                    ByVal I381_計算式_出力全表形式2フラグ As Short,  _
                    ByVal I382_計算式_出力全表階層形式1フラグ As Short,  _
                    ByVal I383_計算式_出力全表階層形式2フラグ As Short,  _
                    ByVal I390_計算式_出力連続形式1フラグ As Short,  _
                    ByVal I391_計算式_出力連続連続2フラグ As Short,  _
                    ByVal I392_計算式_出力連続階層形式1フラグ As Short,  _
                    ByVal I393_計算式_出力連続階層形式2フラグ As Short,  _
                    ByVal I400 As Short,  _
                    ByVal I510_計算式_出力部材集計フラグ As Short,  _
                    ByVal I710_計算式_出力経費単独フラグ As Short,  _
                    ByVal I720_計算式_出力経費合算フラグ As Short,  _
                    ByVal M900_M_予備1 As String) As T430Row
            Dim rowT430Row As T430Row = CType(Me.NewRow,T430Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_No, I000_Type_Minus1, A000_区分, L003_行, I010_0_変数_1_定数_2_関数_3_演算子_4_データ, A010_関数, A011_フォーマット, M010_定数_関数式_エイリアス関数_ユーザー関数, A030_テーブル名, A031_フィールド名, I020_0_数値型_1_文字型_2_ブール_3_日付型, L020_WhatsThisHelpID, M020_ヘルプコンテキスト, I100_計算式_土木積算フラグ, I101_計算式_基礎単価フラグ, I102_計算式_損料単価フラグ, I103_計算式_機械運転単価フラグ, I104_計算式_機械運転パターンフラグ, I105_計算式_機械運転計算式フラグ, I106_計算式_単価表フラグ, I107_計算式_経費区分フラグ, I108_計算式_階層条件フラグ, I109_計算式_フロー図フラグ, I110_計算式_出力帳票フラグ, I111_計算式, I112_計算式_内訳表フラグ, I113_計算式_経費明細フラグ, I114_計算式_実行単価フラグ, I130_計算式_棚フラグ, I200_SQL_土木積算フラグ, I201_SQL_基礎単価フラグ, I202_SQL_損料単価フラグ, I203_SQL_機械運転単価フラグ, I204_SQL_機械運転パターンフラグ, I205_SQL_機械運転計算式フラグ, I206_SQL_単価表フラグ, I207_SQL_経費フラグ, I208_SQL_階層の条件フラグ, I209_SQL_フロー図フラグ, I210_SQL_出力帳票フラグ, I211_SQL, I212_SQL_内訳表フラグ, I213_SQL_経費明細フラグ, I214_SQL_実行単価フラグ, I230_SQL_棚フラグ, I310_計算式_出力表紙フラグ, I320_計算式_出力工種別内訳1フラグ, I321_計算式_出力工種別内訳2フラグ, I330_計算式_出力階層形式1フラグ, I331_計算式_出力階層形式2フラグ, I340_計算式_出力内訳表1フラグ, I341_計算式_出力内訳表2フラグ, I342_計算式_出力内訳表階層形式1フラグ, I343_計算式_出力内訳表階層形式2フラグ, I350_計算式_出力特別単価表1フラグ, I351_計算式_出力特別単価表2フラグ, I352_計算式_出力特別単価表階層形式1フラグ, I353_計算式_出力特別単価表階層形式2フラグ, I360_計算式_出力単価表1フラグ, I361_計算式_出力単価表2フラグ, I362_計算式_出力単価表階層形式1フラグ, I363_計算式_出力単価表階層形式2フラグ, I364_計算式_出力単価表変数一覧フラグ, I370_計算式_出力機械運転単価表1フラグ, I371_計算式_出力機械運転単価表2フラグ, I372_計算式_出力機械運転単価表階層形式1フラグ, I373_計算式_出力機械運転単価表階層形式2フラグ, I380_計算式_出力全表形式1フラグ, I381_計算式_出力全表形式2フラグ, I382_計算式_出力全表階層形式1フラグ, I383_計算式_出力全表階層形式2フラグ, I390_計算式_出力連続形式1フラグ, I391_計算式_出力連続連続2フラグ, I392_計算式_出力連続階層形式1フラグ, I393_計算式_出力連続階層形式2フラグ, I400, I510_計算式_出力部材集計フラグ, I710_計算式_出力経費単独フラグ, I720_計算式_出力経費合算フラグ, M900_M_予備1}
            rowT430Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT430Row)
            Return rowT430Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_NoI000_Type_Minus1A000_区分L003_行(ByVal L000_No As Integer, ByVal I000_Type_Minus1 As Short, ByVal A000_区分 As String, ByVal L003_行 As Integer) As T430Row
            Return CType(Me.Rows.Find(New Object() {L000_No, I000_Type_Minus1, A000_区分, L003_行}),T430Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T430DataTable = CType(MyBase.Clone,T430DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T430DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_No = MyBase.Columns("L000_No")
            Me.columnI000_Type_Minus1 = MyBase.Columns("I000_Type_Minus1")
            Me.columnA000_区分 = MyBase.Columns("A000_区分")
            Me.columnL003_行 = MyBase.Columns("L003_行")
            Me.columnI010_0_変数_1_定数_2_関数_3_演算子_4_データ = MyBase.Columns("I010_0_変数_1_定数_2_関数_3_演算子_4_データ")
            Me.columnA010_関数 = MyBase.Columns("A010_関数")
            Me.columnA011_フォーマット = MyBase.Columns("A011_フォーマット")
            Me.columnM010_定数_関数式_エイリアス関数_ユーザー関数 = MyBase.Columns("M010_定数_関数式_エイリアス関数_ユーザー関数")
            Me.columnA030_テーブル名 = MyBase.Columns("A030_テーブル名")
            Me.columnA031_フィールド名 = MyBase.Columns("A031_フィールド名")
            Me.columnI020_0_数値型_1_文字型_2_ブール_3_日付型 = MyBase.Columns("I020_0_数値型_1_文字型_2_ブール_3_日付型")
            Me.columnL020_WhatsThisHelpID = MyBase.Columns("L020_WhatsThisHelpID")
            Me.columnM020_ヘルプコンテキスト = MyBase.Columns("M020_ヘルプコンテキスト")
            Me.columnI100_計算式_土木積算フラグ = MyBase.Columns("I100_計算式_土木積算フラグ")
            Me.columnI101_計算式_基礎単価フラグ = MyBase.Columns("I101_計算式_基礎単価フラグ")
            Me.columnI102_計算式_損料単価フラグ = MyBase.Columns("I102_計算式_損料単価フラグ")
            Me.columnI103_計算式_機械運転単価フラグ = MyBase.Columns("I103_計算式_機械運転単価フラグ")
            Me.columnI104_計算式_機械運転パターンフラグ = MyBase.Columns("I104_計算式_機械運転パターンフラグ")
            Me.columnI105_計算式_機械運転計算式フラグ = MyBase.Columns("I105_計算式_機械運転計算式フラグ")
            Me.columnI106_計算式_単価表フラグ = MyBase.Columns("I106_計算式_単価表フラグ")
            Me.columnI107_計算式_経費区分フラグ = MyBase.Columns("I107_計算式_経費区分フラグ")
            Me.columnI108_計算式_階層条件フラグ = MyBase.Columns("I108_計算式_階層条件フラグ")
            Me.columnI109_計算式_フロー図フラグ = MyBase.Columns("I109_計算式_フロー図フラグ")
            Me.columnI110_計算式_出力帳票フラグ = MyBase.Columns("I110_計算式_出力帳票フラグ")
            Me.columnI111_計算式 = MyBase.Columns("I111_計算式")
            Me.columnI112_計算式_内訳表フラグ = MyBase.Columns("I112_計算式_内訳表フラグ")
            Me.columnI113_計算式_経費明細フラグ = MyBase.Columns("I113_計算式_経費明細フラグ")
            Me.columnI114_計算式_実行単価フラグ = MyBase.Columns("I114_計算式_実行単価フラグ")
            Me.columnI130_計算式_棚フラグ = MyBase.Columns("I130_計算式_棚フラグ")
            Me.columnI200_SQL_土木積算フラグ = MyBase.Columns("I200_SQL_土木積算フラグ")
            Me.columnI201_SQL_基礎単価フラグ = MyBase.Columns("I201_SQL_基礎単価フラグ")
            Me.columnI202_SQL_損料単価フラグ = MyBase.Columns("I202_SQL_損料単価フラグ")
            Me.columnI203_SQL_機械運転単価フラグ = MyBase.Columns("I203_SQL_機械運転単価フラグ")
            Me.columnI204_SQL_機械運転パターンフラグ = MyBase.Columns("I204_SQL_機械運転パターンフラグ")
            Me.columnI205_SQL_機械運転計算式フラグ = MyBase.Columns("I205_SQL_機械運転計算式フラグ")
            Me.columnI206_SQL_単価表フラグ = MyBase.Columns("I206_SQL_単価表フラグ")
            Me.columnI207_SQL_経費フラグ = MyBase.Columns("I207_SQL_経費フラグ")
            Me.columnI208_SQL_階層の条件フラグ = MyBase.Columns("I208_SQL_階層の条件フラグ")
            Me.columnI209_SQL_フロー図フラグ = MyBase.Columns("I209_SQL_フロー図フラグ")
            Me.columnI210_SQL_出力帳票フラグ = MyBase.Columns("I210_SQL_出力帳票フラグ")
            Me.columnI211_SQL = MyBase.Columns("I211_SQL")
            Me.columnI212_SQL_内訳表フラグ = MyBase.Columns("I212_SQL_内訳表フラグ")
            Me.columnI213_SQL_経費明細フラグ = MyBase.Columns("I213_SQL_経費明細フラグ")
            Me.columnI214_SQL_実行単価フラグ = MyBase.Columns("I214_SQL_実行単価フラグ")
            Me.columnI230_SQL_棚フラグ = MyBase.Columns("I230_SQL_棚フラグ")
            Me.columnI310_計算式_出力表紙フラグ = MyBase.Columns("I310_計算式_出力表紙フラグ")
            Me.columnI320_計算式_出力工種別内訳1フラグ = MyBase.Columns("I320_計算式_出力工種別内訳1フラグ")
            Me.columnI321_計算式_出力工種別内訳2フラグ = MyBase.Columns("I321_計算式_出力工種別内訳2フラグ")
            Me.columnI330_計算式_出力階層形式1フラグ = MyBase.Columns("I330_計算式_出力階層形式1フラグ")
            Me.columnI331_計算式_出力階層形式2フラグ = MyBase.Columns("I331_計算式_出力階層形式2フラグ")
            Me.columnI340_計算式_出力内訳表1フラグ = MyBase.Columns("I340_計算式_出力内訳表1フラグ")
            Me.columnI341_計算式_出力内訳表2フラグ = MyBase.Columns("I341_計算式_出力内訳表2フラグ")
            Me.columnI342_計算式_出力内訳表階層形式1フラグ = MyBase.Columns("I342_計算式_出力内訳表階層形式1フラグ")
            Me.columnI343_計算式_出力内訳表階層形式2フラグ = MyBase.Columns("I343_計算式_出力内訳表階層形式2フラグ")
            Me.columnI350_計算式_出力特別単価表1フラグ = MyBase.Columns("I350_計算式_出力特別単価表1フラグ")
            Me.columnI351_計算式_出力特別単価表2フラグ = MyBase.Columns("I351_計算式_出力特別単価表2フラグ")
            Me.columnI352_計算式_出力特別単価表階層形式1フラグ = MyBase.Columns("I352_計算式_出力特別単価表階層形式1フラグ")
            Me.columnI353_計算式_出力特別単価表階層形式2フラグ = MyBase.Columns("I353_計算式_出力特別単価表階層形式2フラグ")
            Me.columnI360_計算式_出力単価表1フラグ = MyBase.Columns("I360_計算式_出力単価表1フラグ")
            Me.columnI361_計算式_出力単価表2フラグ = MyBase.Columns("I361_計算式_出力単価表2フラグ")
            Me.columnI362_計算式_出力単価表階層形式1フラグ = MyBase.Columns("I362_計算式_出力単価表階層形式1フラグ")
            Me.columnI363_計算式_出力単価表階層形式2フラグ = MyBase.Columns("I363_計算式_出力単価表階層形式2フラグ")
            Me.columnI364_計算式_出力単価表変数一覧フラグ = MyBase.Columns("I364_計算式_出力単価表変数一覧フラグ")
            Me.columnI370_計算式_出力機械運転単価表1フラグ = MyBase.Columns("I370_計算式_出力機械運転単価表1フラグ")
            Me.columnI371_計算式_出力機械運転単価表2フラグ = MyBase.Columns("I371_計算式_出力機械運転単価表2フラグ")
            Me.columnI372_計算式_出力機械運転単価表階層形式1フラグ = MyBase.Columns("I372_計算式_出力機械運転単価表階層形式1フラグ")
            Me.columnI373_計算式_出力機械運転単価表階層形式2フラグ = MyBase.Columns("I373_計算式_出力機械運転単価表階層形式2フラグ")
            Me.columnI380_計算式_出力全表形式1フラグ = MyBase.Columns("I380_計算式_出力全表形式1フラグ")
            Me.columnI381_計算式_出力全表形式2フラグ = MyBase.Columns("I381_計算式_出力全表形式2フラグ")
            Me.columnI382_計算式_出力全表階層形式1フラグ = MyBase.Columns("I382_計算式_出力全表階層形式1フラグ")
            Me.columnI383_計算式_出力全表階層形式2フラグ = MyBase.Columns("I383_計算式_出力全表階層形式2フラグ")
            Me.columnI390_計算式_出力連続形式1フラグ = MyBase.Columns("I390_計算式_出力連続形式1フラグ")
            Me.columnI391_計算式_出力連続連続2フラグ = MyBase.Columns("I391_計算式_出力連続連続2フラグ")
            Me.columnI392_計算式_出力連続階層形式1フラグ = MyBase.Columns("I392_計算式_出力連続階層形式1フラグ")
            Me.columnI393_計算式_出力連続階層形式2フラグ = MyBase.Columns("I393_計算式_出力連続階層形式2フラグ")
            Me.columnI400 = MyBase.Columns("I400")
            Me.columnI510_計算式_出力部材集計フラグ = MyBase.Columns("I510_計算式_出力部材集計フラグ")
            Me.columnI710_計算式_出力経費単独フラグ = MyBase.Columns("I710_計算式_出力経費単独フラグ")
            Me.columnI720_計算式_出力経費合算フラグ = MyBase.Columns("I720_計算式_出力経費合算フラグ")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
