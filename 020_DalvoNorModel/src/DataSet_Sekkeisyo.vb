Option Strict Off

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T040DataTable
        Inherits Global.System.Data.TypedTableBase(Of T040Row)
        
        ''' <summary>
        ''' Builds the whole schema of this table: each column is created and added, then the key
        ''' and the length limits are applied to the column fields. The Columns.Add order fixes each
        ''' column's ordinal. Code that reads ItemArray, passes an object array to LoadDataRow or
        ''' addresses columns by index depends on this sequence. Inserting a column anywhere but the
        ''' end shifts every later index. DebuggerNonUserCode makes the debugger step over this
        ''' method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The third argument is the column's Expression. Passing Nothing makes every column in
            ' this table a stored value, none computed. MappingType.Element writes each column as
            ' a child element in WriteXml output. B000_制御 is a Byte, so it holds 0 to 255, and
            ' assigning 256 or -1 fails the type conversion and throws.
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add gives B000_制御 ordinal 0 and makes this table the column's owner. The
            ' field columnB000_制御 keeps the same DataColumn object, so the field and
            ' Columns("B000_制御") reach one column. The DataType passed to the constructor is meant
            ' to stay fixed, because changing DataType once the table holds data throws.
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' L000_設計書No takes ordinal 1, L001_積算No ordinal 2 and L002_階層ID ordinal 3. In a row's
            ' ItemArray the three key values therefore sit at indexes 1 to 3, after B000_制御 at
            ' index 0.
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_積算No = New Global.System.Data.DataColumn("L001_積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add throws DuplicateNameException when a column with the same name is
            ' already in the collection, so each of the 128 names added in this method must differ
            ' from the others.
            MyBase.Columns.Add(Me.columnL001_積算No)
            Me.columnL002_階層ID = New Global.System.Data.DataColumn("L002_階層ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' The key over these three columns is declared only after the last Columns.Add near
            ' the end of this method. Until then these columns carry no uniqueness rule and no
            ' null rule.
            MyBase.Columns.Add(Me.columnL002_階層ID)
            Me.columnL005_実行単価カウントNo = New Global.System.Data.DataColumn("L005_実行単価カウントNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' L005_実行単価カウントNo is an Integer like the key columns but is not part of the key, so
            ' rows may repeat its value or leave it DBNull. Integer stops at 2147483647, and
            ' assigning 2147483648 throws.
            MyBase.Columns.Add(Me.columnL005_実行単価カウントNo)
            ' The Date columns accept DBNull, so a date that was never set is stored as DBNull
            ' rather than as any Date value.
            Me.columnD000_対象年月日 = New Global.System.Data.DataColumn("D000_対象年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' D000_対象年月日 is ordinal 5. A Date value also carries a time of day, so two values on
            ' the same day but with different times compare as unequal in filters and sorts.
            MyBase.Columns.Add(Me.columnD000_対象年月日)
            Me.columnI000_条件完了_経費明細_積上区分 = New Global.System.Data.DataColumn("I000_条件完了_経費明細_積上区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_条件完了_経費明細_積上区分)
            Me.columnI001_再計算_経費明細_手修正区分 = New Global.System.Data.DataColumn("I001_再計算_経費明細_手修正区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001_再計算_経費明細_手修正区分)
            Me.columnI002_単価表更新区分 = New Global.System.Data.DataColumn("I002_単価表更新区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I000 to I002 at ordinals 6 to 8 are the only Short columns before the run of String
            ' columns that starts at ordinal 9.
            MyBase.Columns.Add(Me.columnI002_単価表更新区分)
            Me.columnA000_カウントID = New Global.System.Data.DataColumn("A000_カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A000_カウントID is ordinal 9 and the first String column. A new DataColumn starts with
            ' MaxLength -1, meaning no limit. This column's limit of 30 is set only in the
            ' MaxLength block after the key definition.
            MyBase.Columns.Add(Me.columnA000_カウントID)
            Me.columnA001_明細ID = New Global.System.Data.DataColumn("A001_明細ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_明細ID)
            Me.columnA003_ユーザー_標準ユーザー = New Global.System.Data.DataColumn("A003_ユーザー_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_ユーザー_標準ユーザー)
            Me.columnA004_ユーザーID = New Global.System.Data.DataColumn("A004_ユーザーID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A004_ユーザーID is ordinal 12, and like A000_カウントID and A001_明細ID it is capped at 30
            ' characters below.
            MyBase.Columns.Add(Me.columnA004_ユーザーID)
            Me.columnA006_区分 = New Global.System.Data.DataColumn("A006_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A006_区分 at ordinal 13 is one of four String columns capped at a single character
            ' further down. The other three are A003, A007 and A008.
            MyBase.Columns.Add(Me.columnA006_区分)
            Me.columnA007_標準ユーザー = New Global.System.Data.DataColumn("A007_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー)
            Me.columnA008_Type = New Global.System.Data.DataColumn("A008_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type)
            Me.columnA010_カナ名 = New Global.System.Data.DataColumn("A010_カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A010_カナ名 through A013_備考 take ordinals 16 to 19. All four receive the same
            ' 100-character limit below, so text moves among them without tripping the length
            ' check.
            MyBase.Columns.Add(Me.columnA010_カナ名)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnA012_規格 = New Global.System.Data.DataColumn("A012_規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_規格)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA014_単位 = New Global.System.Data.DataColumn("A014_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A014_単位 takes ordinal 20. Apart from the four single-character columns, its
            ' 10-character cap is the tightest of any text column here, shared only with
            ' A050_総括表用単位.
            MyBase.Columns.Add(Me.columnA014_単位)
            Me.columnA015_キーワード_経費明細_最低制限価格_調整変数 = New Global.System.Data.DataColumn("A015_キーワード_経費明細_最低制限価格_調整変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_キーワード_経費明細_最低制限価格_調整変数)
            Me.columnA016_明細備考 = New Global.System.Data.DataColumn("A016_明細備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA016_明細備考)
            Me.columnA017_数量計算式端数処理 = New Global.System.Data.DataColumn("A017_数量計算式端数処理", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA017_数量計算式端数処理)
            Me.columnA018_施工箇所_メモ = New Global.System.Data.DataColumn("A018_施工箇所_メモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A018_施工箇所_メモ and A019_施工方法等 are ordinals 24 and 25. They are capped at 40 characters
            ' below, less than the 100 allowed in A013_備考 and A016_明細備考.
            MyBase.Columns.Add(Me.columnA018_施工箇所_メモ)
            Me.columnA019_施工方法等 = New Global.System.Data.DataColumn("A019_施工方法等", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA019_施工方法等)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' D010_更新日 starts four consecutive Date columns at ordinals 26 to 29, ending with
            ' D013_D_予備3. Like D000_対象年月日, each is nullable.
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnD011_D_予備1 = New Global.System.Data.DataColumn("D011_D_予備1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD011_D_予備1)
            Me.columnD012_D_予備2 = New Global.System.Data.DataColumn("D012_D_予備2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD012_D_予備2)
            Me.columnD013_D_予備3 = New Global.System.Data.DataColumn("D013_D_予備3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD013_D_予備3)
            ' Quantities, prices, amounts and correction values in the C columns are Decimal, so a
            ' sum such as 0.1 + 0.2 is exactly 0.3, and money totals keep their decimal digits.
            Me.columnC010_数量 = New Global.System.Data.DataColumn("C010_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_数量)
            ' The name describes this unit price as the sum C051 + C052 + C053 in one case, for
            ' example 1000 + 50 + 80 = 1130. This method gives the column no Expression, so
            ' changing the three parts does not update it here.
            Me.columnC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = New Global.System.Data.DataColumn("C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる)
            Me.columnC012_金額 = New Global.System.Data.DataColumn("C012_金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C012_金額 is ordinal 32. Decimal keeps 28 to 29 significant digits up to about 7.9 ×
            ' 10^28. A Decimal result past that throws OverflowException instead of becoming
            ' Infinity.
            MyBase.Columns.Add(Me.columnC012_金額)
            Me.columnC013_表題数量_経費明細_最低制限価格_調整率 = New Global.System.Data.DataColumn("C013_表題数量_経費明細_最低制限価格_調整率", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC013_表題数量_経費明細_最低制限価格_調整率)
            Me.columnC014_表題合計_経費明細_最低制限価格_調整金額 = New Global.System.Data.DataColumn("C014_表題合計_経費明細_最低制限価格_調整金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C014 is ordinal 34. Ordinals 30 to 35 form the first unbroken run of Decimal
            ' columns.
            MyBase.Columns.Add(Me.columnC014_表題合計_経費明細_最低制限価格_調整金額)
            Me.columnC015_C_予備1 = New Global.System.Data.DataColumn("C015_C_予備1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C015_C_予備1 at ordinal 35 closes that first Decimal run, and the next column switches
            ' to Double.
            MyBase.Columns.Add(Me.columnC015_C_予備1)
            ' O010_階層数量 and the other O columns are Double, unlike the Decimal C columns. Under
            ' Option Strict Off a Double can be assigned where a Decimal is expected with no
            ' explicit conversion. In Double, 0.1 + 0.2 gives 0.30000000000000004, not the exact
            ' 0.3 that Decimal gives. Hierarchy quantities combined with C010_数量 can therefore
            ' differ from the exact decimal result in the last digits.
            Me.columnO010_階層数量 = New Global.System.Data.DataColumn("O010_階層数量", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO010_階層数量)
            Me.columnC020_係数 = New Global.System.Data.DataColumn("C020_係数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C020_係数 returns to Decimal right after the Double O010_階層数量. Types are interleaved
            ' across ordinals 30 to 46, so a loop over ItemArray cannot infer a column's type from
            ' its position and has to read DataType per column.
            MyBase.Columns.Add(Me.columnC020_係数)
            Me.columnC030_労務補正_時間外 = New Global.System.Data.DataColumn("C030_労務補正_時間外", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C030_労務補正_時間外, C031_労務補正_深夜 and C032_労務補正_休日 take ordinals 38 to 40. They are three
            ' separate nullable Decimal columns.
            MyBase.Columns.Add(Me.columnC030_労務補正_時間外)
            Me.columnC031_労務補正_深夜 = New Global.System.Data.DataColumn("C031_労務補正_深夜", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC031_労務補正_深夜)
            Me.columnC032_労務補正_休日 = New Global.System.Data.DataColumn("C032_労務補正_休日", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC032_労務補正_休日)
            Me.columnC033_低入札用元数量 = New Global.System.Data.DataColumn("C033_低入札用元数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C033_低入札用元数量 and C034_低入札用元単価 are Decimal, while A052_低入札用数量 and A053_低入札用単価 are
            ' added later as String. The two pairs therefore compare and sort differently.
            MyBase.Columns.Add(Me.columnC033_低入札用元数量)
            Me.columnC034_低入札用元単価 = New Global.System.Data.DataColumn("C034_低入札用元単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC034_低入札用元単価)
            Me.columnC035_水替え数量 = New Global.System.Data.DataColumn("C035_水替え数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC035_水替え数量)
            Me.columnO030_階層時間外数量 = New Global.System.Data.DataColumn("O030_階層時間外数量", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            ' Double columns such as O030_階層時間外数量 accept NaN and Infinity. In Visual Basic 1.0 / 0
            ' gives Infinity, which this column stores, but converting that value to Decimal for a
            ' C column throws OverflowException.
            MyBase.Columns.Add(Me.columnO030_階層時間外数量)
            Me.columnO031_階層深夜数量 = New Global.System.Data.DataColumn("O031_階層深夜数量", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO031_階層深夜数量)
            Me.columnO035_階層水替え数量 = New Global.System.Data.DataColumn("O035_階層水替え数量", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO035_階層水替え数量)
            Me.columnI010_被系 = New Global.System.Data.DataColumn("I010_被系", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I010_被系 begins a run of six Short columns at ordinals 47 to 52, ending with I015.
            MyBase.Columns.Add(Me.columnI010_被系)
            Me.columnI011_集計 = New Global.System.Data.DataColumn("I011_集計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_集計)
            Me.columnI012_出力フラグ_出力する_出力しない = New Global.System.Data.DataColumn("I012_出力フラグ_出力する_出力しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_出力フラグ_出力する_出力しない)
            Me.columnI013_分割 = New Global.System.Data.DataColumn("I013_分割", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_分割)
            Me.columnI014_レベル4印刷_する_しない = New Global.System.Data.DataColumn("I014_レベル4印刷_する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_レベル4印刷_する_しない)
            Me.columnI015_置換え候補_経費明細_最低制限価格_調整項目 = New Global.System.Data.DataColumn("I015_置換え候補_経費明細_最低制限価格_調整項目", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_置換え候補_経費明細_最低制限価格_調整項目)
            Me.columnM010_名称計算式 = New Global.System.Data.DataColumn("M010_名称計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' M010_名称計算式 starts six String formula columns at ordinals 53 to 58. They store the
            ' text only, and nothing in this method parses or evaluates it.
            MyBase.Columns.Add(Me.columnM010_名称計算式)
            Me.columnM011_規格計算式 = New Global.System.Data.DataColumn("M011_規格計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_規格計算式)
            Me.columnM012_数量計算式 = New Global.System.Data.DataColumn("M012_数量計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_数量計算式)
            Me.columnM013_単位計算式 = New Global.System.Data.DataColumn("M013_単位計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_単位計算式)
            Me.columnM014_単価計算式_経費明細_金額計算式 = New Global.System.Data.DataColumn("M014_単価計算式_経費明細_金額計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014_単価計算式_経費明細_金額計算式)
            Me.columnM015_係数計算式_経費明細_最低制限価格計算式 = New Global.System.Data.DataColumn("M015_係数計算式_経費明細_最低制限価格計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_係数計算式_経費明細_最低制限価格計算式)
            Me.columnI020_集計区分_材料費_労務費_経費_損料_市場単価 = New Global.System.Data.DataColumn("I020_集計区分_材料費_労務費_経費_損料_市場単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I020 through I028 occupy ordinals 59 to 67 as nine consecutive Short columns.
            MyBase.Columns.Add(Me.columnI020_集計区分_材料費_労務費_経費_損料_市場単価)
            Me.columnI021_特殊製品_標準_特殊製品 = New Global.System.Data.DataColumn("I021_特殊製品_標準_特殊製品", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_特殊製品_標準_特殊製品)
            Me.columnI022_一覧優先_設定しない_する_一覧で上にくるかどうか = New Global.System.Data.DataColumn("I022_一覧優先_設定しない_する_一覧で上にくるかどうか", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_一覧優先_設定しない_する_一覧で上にくるかどうか)
            Me.columnI023_単価区分_基礎価格区分 = New Global.System.Data.DataColumn("I023_単価区分_基礎価格区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_単価区分_基礎価格区分)
            Me.columnI024_共通仮設費_設定する_しない = New Global.System.Data.DataColumn("I024_共通仮設費_設定する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI024_共通仮設費_設定する_しない)
            Me.columnI025_現場管理費_設定する_しない = New Global.System.Data.DataColumn("I025_現場管理費_設定する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI025_現場管理費_設定する_しない)
            Me.columnI026_一般管理費_設定する_しない = New Global.System.Data.DataColumn("I026_一般管理費_設定する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI026_一般管理費_設定する_しない)
            Me.columnI027_燃料区分_計算式区分 = New Global.System.Data.DataColumn("I027_燃料区分_計算式区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI027_燃料区分_計算式区分)
            Me.columnI028_歩掛集計分類 = New Global.System.Data.DataColumn("I028_歩掛集計分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI028_歩掛集計分類)
            Me.columnA020_ユーザー集計区分_経費明細_変数名 = New Global.System.Data.DataColumn("A020_ユーザー集計区分_経費明細_変数名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A020 at ordinal 68 gets a 50-character cap, the same as A040_明細ユーザー集計区分, so a value
            ' copied between these two fits either one.
            MyBase.Columns.Add(Me.columnA020_ユーザー集計区分_経費明細_変数名)
            Me.columnC040_労務歩掛_集計区分eq市場単価のときのみ = New Global.System.Data.DataColumn("C040_労務歩掛_集計区分eq市場単価のときのみ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C040 is a Decimal at ordinal 69, placed between the String column A020 and the
            ' Double column O040.
            MyBase.Columns.Add(Me.columnC040_労務歩掛_集計区分eq市場単価のときのみ)
            Me.columnO040_階層労務歩掛 = New Global.System.Data.DataColumn("O040_階層労務歩掛", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            ' O040_階層労務歩掛 is the fifth and last Double column. The O columns sit at ordinals 36,
            ' 44, 45, 46 and 70.
            MyBase.Columns.Add(Me.columnO040_階層労務歩掛)
            Me.columnM100_最優先基礎単価 = New Global.System.Data.DataColumn("M100_最優先基礎単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' M100 and M150, at ordinals 71 and 72, are String columns with the large cap used for
            ' formulas, not numeric columns. Sorting on them is by characters, so "9" comes after
            ' "10".
            MyBase.Columns.Add(Me.columnM100_最優先基礎単価)
            Me.columnM150_最優先損料単価 = New Global.System.Data.DataColumn("M150_最優先損料単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM150_最優先損料単価)
            Me.columnA030_外注 = New Global.System.Data.DataColumn("A030_外注", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A030_外注 is ordinal 73 and is capped at 30 characters, like A000, A001 and A004.
            MyBase.Columns.Add(Me.columnA030_外注)
            Me.columnI030_諸雑費計上_する_しない = New Global.System.Data.DataColumn("I030_諸雑費計上_する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I030 and I031 are Short columns at ordinals 74 and 75.
            MyBase.Columns.Add(Me.columnI030_諸雑費計上_する_しない)
            Me.columnI031_水替対象_しない_する = New Global.System.Data.DataColumn("I031_水替対象_しない_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031_水替対象_しない_する)
            Me.columnI032_水替明細_しない_水替え日数計算 = New Global.System.Data.DataColumn("I032_水替明細_しない_水替え日数計算", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032_水替明細_しない_水替え日数計算)
            Me.columnM030_船舶供用係数 = New Global.System.Data.DataColumn("M030_船舶供用係数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' M030 through M034 take ordinals 77 to 81 as String columns with the large cap.
            ' Values in them are checked only for length, never for a numeric range.
            MyBase.Columns.Add(Me.columnM030_船舶供用係数)
            Me.columnM031_施工日数集計フラグ = New Global.System.Data.DataColumn("M031_施工日数集計フラグ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM031_施工日数集計フラグ)
            Me.columnM032_M_予備1 = New Global.System.Data.DataColumn("M032_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM032_M_予備1)
            Me.columnM033_労務費一括割増 = New Global.System.Data.DataColumn("M033_労務費一括割増", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM033_労務費一括割増)
            Me.columnM034_機械損料一括補正 = New Global.System.Data.DataColumn("M034_機械損料一括補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM034_機械損料一括補正)
            Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I033_共通仮設費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I033 to I035 are Short columns at ordinals 82 to 84.
            MyBase.Columns.Add(Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない)
            Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I034_現場管理費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない)
            Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I035_一般管理費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない)
            Me.columnA040_明細ユーザー集計区分 = New Global.System.Data.DataColumn("A040_明細ユーザー集計区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040_明細ユーザー集計区分)
            Me.columnI040_設計区分 = New Global.System.Data.DataColumn("I040_設計区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I040 through I049 take ordinals 86 to 95, ten Short columns in a row, with I047 to
            ' I049 closing the run.
            MyBase.Columns.Add(Me.columnI040_設計区分)
            Me.columnI041_管理費区分_経費明細_最低制限価格_表示明細 = New Global.System.Data.DataColumn("I041_管理費区分_経費明細_最低制限価格_表示明細", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_管理費区分_経費明細_最低制限価格_表示明細)
            Me.columnI042_主たる工種 = New Global.System.Data.DataColumn("I042_主たる工種", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_主たる工種)
            Me.columnI043_集計区分 = New Global.System.Data.DataColumn("I043_集計区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_集計区分)
            Me.columnI044_設備分類番号 = New Global.System.Data.DataColumn("I044_設備分類番号", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI044_設備分類番号)
            Me.columnI045_処分費_0_設定しない_1_設定する = New Global.System.Data.DataColumn("I045_処分費_0_設定しない_1_設定する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI045_処分費_0_設定しない_1_設定する)
            Me.columnI046_スクラップ費_0_設定しない_1_設定する = New Global.System.Data.DataColumn("I046_スクラップ費_0_設定しない_1_設定する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI046_スクラップ費_0_設定しない_1_設定する)
            Me.columnI047_I_予備1 = New Global.System.Data.DataColumn("I047_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI047_I_予備1)
            Me.columnI048_I_予備2 = New Global.System.Data.DataColumn("I048_I_予備2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI048_I_予備2)
            Me.columnI049_I_予備3 = New Global.System.Data.DataColumn("I049_I_予備3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI049_I_予備3)
            Me.columnA050_総括表用単位 = New Global.System.Data.DataColumn("A050_総括表用単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A050_総括表用単位 at ordinal 96 begins four String columns that end with A053 at ordinal
            ' 99.
            MyBase.Columns.Add(Me.columnA050_総括表用単位)
            Me.columnA051_明細メモ = New Global.System.Data.DataColumn("A051_明細メモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA051_明細メモ)
            Me.columnA052_低入札用数量 = New Global.System.Data.DataColumn("A052_低入札用数量", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' A052 and A053 hold text, so a filter or sort on them compares characters and puts
            ' "100" before "20". The Decimal columns C033 and C034 put 20 before 100.
            MyBase.Columns.Add(Me.columnA052_低入札用数量)
            Me.columnA053_低入札用単価 = New Global.System.Data.DataColumn("A053_低入札用単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA053_低入札用単価)
            Me.columnC050_総括表用数量 = New Global.System.Data.DataColumn("C050_総括表用数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C050 is ordinal 100, and C051 to C053 follow at ordinals 101 to 103.
            MyBase.Columns.Add(Me.columnC050_総括表用数量)
            Me.columnC051_単位当り_ユニットプライス = New Global.System.Data.DataColumn("C051_単位当り_ユニットプライス", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC051_単位当り_ユニットプライス)
            Me.columnC052_共通仮設費率額_ユニットプライス = New Global.System.Data.DataColumn("C052_共通仮設費率額_ユニットプライス", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC052_共通仮設費率額_ユニットプライス)
            Me.columnC053_現場管理費率額_ユニットプライス = New Global.System.Data.DataColumn("C053_現場管理費率額_ユニットプライス", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC053_現場管理費率額_ユニットプライス)
            Me.columnI050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = New Global.System.Data.DataColumn("I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I050 through I055 are six Short columns at ordinals 104 to 109.
            MyBase.Columns.Add(Me.columnI050_率掛処理_0_設定しない_1_対象にする_2_対象にしない)
            Me.columnI051_率掛処理_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I051_率掛処理_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051_率掛処理_明細の設定_対象にする_対象にしない)
            Me.columnI052_率掛処理区分 = New Global.System.Data.DataColumn("I052_率掛処理区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052_率掛処理区分)
            Me.columnI053_諸経費_設定する_しない = New Global.System.Data.DataColumn("I053_諸経費_設定する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI053_諸経費_設定する_しない)
            Me.columnI054_諸経費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I054_諸経費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI054_諸経費_明細の設定_対象にする_対象にしない)
            Me.columnI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 = New Global.System.Data.DataColumn("I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' I055 is the last Short column, at ordinal 109. The column accepts any Short value,
            ' and no constraint in this method narrows that range.
            MyBase.Columns.Add(Me.columnI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方)
            Me.columnC060_日当施工数量 = New Global.System.Data.DataColumn("C060_日当施工数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C060 through C065 occupy ordinals 110 to 115 as six Decimal columns.
            MyBase.Columns.Add(Me.columnC060_日当施工数量)
            Me.columnC061_施工日数 = New Global.System.Data.DataColumn("C061_施工日数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC061_施工日数)
            Me.columnC062_施工日数_編集 = New Global.System.Data.DataColumn("C062_施工日数_編集", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' C061_施工日数 and C062_施工日数_編集 are separate stored columns, and nothing in this method
            ' keeps one equal to the other.
            MyBase.Columns.Add(Me.columnC062_施工日数_編集)
            Me.columnC063_施工日数補正率 = New Global.System.Data.DataColumn("C063_施工日数補正率", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC063_施工日数補正率)
            Me.columnC064_補正後施工日数 = New Global.System.Data.DataColumn("C064_補正後施工日数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC064_補正後施工日数)
            Me.columnC065_誘導員配置人数 = New Global.System.Data.DataColumn("C065_誘導員配置人数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC065_誘導員配置人数)
            ' The S rate columns are Single, which keeps only about seven significant digits. A
            ' rate of 12.3 is stored as 12.30000019073486328125 and shows that tail once widened
            ' to Double. Values copied between these and the Decimal C columns pass through binary
            ' floating point.
            Me.columnS010_率掛処理_Percent = New Global.System.Data.DataColumn("S010_率掛処理_Percent", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' S010 starts eleven Single columns at ordinals 116 to 126. Single reaches about 3.4 ×
            ' 10^38 but keeps only about seven digits, so 16777217 is stored as 16777216.
            MyBase.Columns.Add(Me.columnS010_率掛処理_Percent)
            Me.columnS030_率掛処理_材料 = New Global.System.Data.DataColumn("S030_率掛処理_材料", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_率掛処理_材料)
            Me.columnS031_率掛処理_労務費 = New Global.System.Data.DataColumn("S031_率掛処理_労務費", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031_率掛処理_労務費)
            Me.columnS032_率掛処理_経費 = New Global.System.Data.DataColumn("S032_率掛処理_経費", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS032_率掛処理_経費)
            Me.columnS033_率掛処理_損料 = New Global.System.Data.DataColumn("S033_率掛処理_損料", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS033_率掛処理_損料)
            Me.columnS034_率掛処理_市場単価 = New Global.System.Data.DataColumn("S034_率掛処理_市場単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS034_率掛処理_市場単価)
            Me.columnS035_率掛処理_実行単価 = New Global.System.Data.DataColumn("S035_率掛処理_実行単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS035_率掛処理_実行単価)
            ' A Visual Basic expression that mixes a Decimal from a C column with a Single from an
            ' S column is evaluated as Single. For example, 1234567.89D * 1.0F yields 1234567.875,
            ' not the exact Decimal product.
            Me.columnS036_共通仮設費率_ユニットプライス = New Global.System.Data.DataColumn("S036_共通仮設費率_ユニットプライス", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS036_共通仮設費率_ユニットプライス)
            Me.columnS037_現場管理費率_ユニットプライス = New Global.System.Data.DataColumn("S037_現場管理費率_ユニットプライス", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS037_現場管理費率_ユニットプライス)
            Me.columnS038_S_予備1 = New Global.System.Data.DataColumn("S038_S_予備1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS038_S_予備1)
            Me.columnS039_S_予備2 = New Global.System.Data.DataColumn("S039_S_予備2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS039_S_予備2)
            Me.columnM900_M_予備2 = New Global.System.Data.DataColumn("M900_M_予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' M900 is ordinal 127, the last of 128 columns, so ItemArray has length 128. A column
            ' appended after this line gets ordinal 128 and leaves every existing index where it
            ' is.
            MyBase.Columns.Add(Me.columnM900_M_予備2)
            ' The final argument True makes this unique constraint the table's primary key, so the
            ' combination of L000_設計書No, L001_積算No and L002_階層ID must be distinct across rows.
            ' Rows 5, 2, 17 and 5, 2, 18 may coexist, but a second 5, 2, 17 throws a
            ' ConstraintException while constraints are enforced. Rows.Find on this table takes
            ' the three values in this column order. The constraint can only be added once all
            ' three columns are in the table's Columns collection, which is why it follows the
            ' last Columns.Add. The name Constraint1 must stay unique within the table's
            ' Constraints, or adding it throws DuplicateNameException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnL001_積算No, Me.columnL002_階層ID}, true))
            ' Making a column part of the primary key already forbids nulls, and these three lines
            ' state it explicitly. No column here has a default value, so a new row starts with
            ' DBNull in every column. Adding that row to Rows before all three key values are set
            ' throws NoNullAllowedException. Every other column accepts DBNull.
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL001_積算No.AllowDBNull = false
            Me.columnL002_階層ID.AllowDBNull = false
            ' MaxLength applies only to String columns and counts characters as String.Length, not
            ' bytes, so a 30-character ID made of full-width characters still fits. Assigning a
            ' longer string throws ArgumentException rather than truncating it. Lowering a limit
            ' below the length of data already in the table also throws.
            Me.columnA000_カウントID.MaxLength = 30
            ' A001 shares the 30-character cap with A000, A004 and A030. When the DataSet writes
            ' its XML schema, each MaxLength set in this block appears as a maxLength restriction
            ' on that column's element.
            Me.columnA001_明細ID.MaxLength = 30
            ' These columns take at most one character, so a value such as "1" fits and "10"
            ' throws.
            Me.columnA003_ユーザー_標準ユーザー.MaxLength = 1
            Me.columnA004_ユーザーID.MaxLength = 30
            ' Assigning DBNull to a capped column passes, because the length check applies only to
            ' actual string values.
            Me.columnA006_区分.MaxLength = 1
            Me.columnA007_標準ユーザー.MaxLength = 1
            Me.columnA008_Type.MaxLength = 1
            ' With the 100-character cap, a 100-character name fits and a 101-character name
            ' throws on assignment. A011 to A013 follow the same rule.
            Me.columnA010_カナ名.MaxLength = 100
            Me.columnA011_名称.MaxLength = 100
            Me.columnA012_規格.MaxLength = 100
            Me.columnA013_備考.MaxLength = 100
            ' Units are capped at 10 characters, and A050_総括表用単位 has the same limit, so a unit
            ' copied between the two fits either. "m3" fits, while an 11-character unit throws
            ' when assigned.
            Me.columnA014_単位.MaxLength = 10
            ' A015 gets the same 100-character cap as A010 to A013, so text copied among these
            ' columns always fits.
            Me.columnA015_キーワード_経費明細_最低制限価格_調整変数.MaxLength = 100
            Me.columnA016_明細備考.MaxLength = 100
            ' A017 is capped at 50 characters, the same as A020, A040, A052 and A053.
            Me.columnA017_数量計算式端数処理.MaxLength = 50
            ' A 60-character note fits in A013_備考 or A016_明細備考 at 100 characters but throws when
            ' assigned here, where the cap is 40.
            Me.columnA018_施工箇所_メモ.MaxLength = 40
            Me.columnA019_施工方法等.MaxLength = 40
            ' The formula columns get a limit of 536870910 characters, far above the 1 to 100 used
            ' for names, codes and IDs, so long formula text does not trip the length check. The
            ' same limit is set on every M column that follows.
            Me.columnM010_名称計算式.MaxLength = 536870910
            Me.columnM011_規格計算式.MaxLength = 536870910
            Me.columnM012_数量計算式.MaxLength = 536870910
            Me.columnM013_単位計算式.MaxLength = 536870910
            Me.columnM014_単価計算式_経費明細_金額計算式.MaxLength = 536870910
            Me.columnM015_係数計算式_経費明細_最低制限価格計算式.MaxLength = 536870910
            Me.columnA020_ユーザー集計区分_経費明細_変数名.MaxLength = 50
            Me.columnM100_最優先基礎単価.MaxLength = 536870910
            Me.columnM150_最優先損料単価.MaxLength = 536870910
            ' A030_外注 is capped at 30 characters, matching the ID columns A000, A001 and A004.
            Me.columnA030_外注.MaxLength = 30
            Me.columnM030_船舶供用係数.MaxLength = 536870910
            Me.columnM031_施工日数集計フラグ.MaxLength = 536870910
            Me.columnM032_M_予備1.MaxLength = 536870910
            Me.columnM033_労務費一括割増.MaxLength = 536870910
            Me.columnM034_機械損料一括補正.MaxLength = 536870910
            ' A040 is capped at 50 characters, the same as A020, so values copied between them
            ' fit.
            Me.columnA040_明細ユーザー集計区分.MaxLength = 50
            Me.columnA050_総括表用単位.MaxLength = 10
            ' A051_明細メモ allows 100 characters, more than the 40 of A018_施工箇所_メモ, so a note that
            ' fits here may not fit there.
            Me.columnA051_明細メモ.MaxLength = 100
            ' A052 and A053 are each limited to 50 characters of text, which is independent of the
            ' Decimal range of C033 and C034.
            Me.columnA052_低入札用数量.MaxLength = 50
            Me.columnA053_低入札用単価.MaxLength = 50
            Me.columnM900_M_予備2.MaxLength = 536870910
        End Sub
        
    End Class
    
End Class
