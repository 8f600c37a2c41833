Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T224DataTable
        Inherits Global.System.Data.TypedTableBase(Of T224Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_損料単価カウントID As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA002_ワーク As Global.System.Data.DataColumn
        
        Private columnA003_損料単価CJ As Global.System.Data.DataColumn
        
        Private columnA004_損料単価標準ID As Global.System.Data.DataColumn
        
        Private columnA005_参照基準ID As Global.System.Data.DataColumn
        
        Private columnA006_参照基準区分 As Global.System.Data.DataColumn
        
        Private columnA007_参照基準標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_参照基準Type As Global.System.Data.DataColumn
        
        Private columnA010_カナ名 As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnA012_規格 As Global.System.Data.DataColumn
        
        Private columnA013_備考 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA015_キーワード As Global.System.Data.DataColumn
        
        Private columnA020_ユーザー集計区分 As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Global.System.Data.DataColumn
        
        Private columnI011_特殊製品_0_標準_1_特殊製品 As Global.System.Data.DataColumn
        
        Private columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Global.System.Data.DataColumn
        
        Private columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 As Global.System.Data.DataColumn
        
        Private columnI014_共通仮設費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI015_現場管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI016_一般管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI017_計算式区分_0_999_標準_機械運転計算式分類 As Global.System.Data.DataColumn
        
        Private columnI018_歩掛集計分類_0_9_分類 As Global.System.Data.DataColumn
        
        Private columnI020_I_予備1 As Global.System.Data.DataColumn
        
        Private columnI021_率掛処理_0_対象にする_1_対象にしない As Global.System.Data.DataColumn
        
        Private columnI022_諸経費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI023_I_予備 As Global.System.Data.DataColumn
        
        Private columnC010_労務歩掛_集計区分eq市場単価のときのみ As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I021_率掛処理_0_対象にする_1_対象にしないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI021_率掛処理_0_対象にする_1_対象にしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I022_諸経費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI022_諸経費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I023_I_予備Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI023_I_予備
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C010_労務歩掛_集計区分eq市場単価のときのみColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T224Row
            Get
                Return CType(Me.Rows(index),T224Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T224RowChanging As T224RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T224RowChanged As T224RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T224RowDeleting As T224RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T224RowDeleted As T224RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT224Row(ByVal row As T224Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT224Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_損料単価カウントID As String,  _
                    ByVal D000_運用開始年月 As Date,  _
                    ByVal D001_有効終了年月 As Date,  _
                    ByVal A002_ワーク As String,  _
                    ByVal A003_損料単価CJ As String,  _
                    ByVal A004_損料単価標準ID As String,  _
                    ByVal A005_参照基準ID As String,  _
                    ByVal A006_参照基準区分 As String,  _
                    ByVal A007_参照基準標準ユーザー As String,  _
                    ByVal A008_参照基準Type As String,  _
                    ByVal A010_カナ名 As String,  _
                    ByVal A011_名称 As String,  _
                    ByVal A012_規格 As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A014_単位 As String,  _
                    ByVal A015_キーワード As String,  _
                    ByVal A020_ユーザー集計区分 As String,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Short,  _
                    ByVal I011_特殊製品_0_標準_1_特殊製品 As Short,  _
                    ByVal I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Short,  _
                    ByVal I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 As Short,  _
                    ByVal I014_共通仮設費_0_設定する_1_しない As Short,  _
                    ByVal I015_現場管理費_0_設定する_1_しない As Short,  _
                    ByVal I016_一般管理費_0_設定する_1_しない As Short,  _
                    ByVal I017_計算式区分_0_999_標準_機械運転計算式分類 As Short,  _
                    ByVal I018_歩掛集計分類_0_9_分類 As Short,  _
                    ByVal I020_I_予備1 As Short,  _
                    ByVal I021_率掛処理_0_対象にする_1_対象にしない As Short,  _
                    ByVal I022_諸経費_0_設定する_1_しない As Short,  _
                    ByVal I023_I_予備 As Short,  _
                    ByVal C010_労務歩掛_集計区分eq市場単価のときのみ As Decimal,  _
                    ByVal M900_M_予備1 As String) As T224Row
            Dim rowT224Row As T224Row = CType(Me.NewRow,T224Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_損料単価カウントID, D000_運用開始年月, D001_有効終了年月, A002_ワーク, A003_損料単価CJ, A004_損料単価標準ID, A005_参照基準ID, A006_参照基準区分, A007_参照基準標準ユーザー, A008_参照基準Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_キーワード, A020_ユーザー集計区分, D010_更新日, I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価, I011_特殊製品_0_標準_1_特殊製品, I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか, I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音, I014_共通仮設費_0_設定する_1_しない, I015_現場管理費_0_設定する_1_しない, I016_一般管理費_0_設定する_1_しない, I017_計算式区分_0_999_標準_機械運転計算式分類, I018_歩掛集計分類_0_9_分類, I020_I_予備1, I021_率掛処理_0_対象にする_1_対象にしない, I022_諸経費_0_設定する_1_しない, I023_I_予備, C010_労務歩掛_集計区分eq市場単価のときのみ, M900_M_予備1}
            rowT224Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT224Row)
            Return rowT224Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_損料単価カウントID(ByVal L000_設計書No As Integer, ByVal A000_損料単価カウントID As String) As T224Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_損料単価カウントID}),T224Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T224DataTable = CType(MyBase.Clone,T224DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T224DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_損料単価カウントID = MyBase.Columns("A000_損料単価カウントID")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA002_ワーク = MyBase.Columns("A002_ワーク")
            Me.columnA003_損料単価CJ = MyBase.Columns("A003_損料単価CJ")
            Me.columnA004_損料単価標準ID = MyBase.Columns("A004_損料単価標準ID")
            Me.columnA005_参照基準ID = MyBase.Columns("A005_参照基準ID")
            Me.columnA006_参照基準区分 = MyBase.Columns("A006_参照基準区分")
            Me.columnA007_参照基準標準ユーザー = MyBase.Columns("A007_参照基準標準ユーザー")
            Me.columnA008_参照基準Type = MyBase.Columns("A008_参照基準Type")
            Me.columnA010_カナ名 = MyBase.Columns("A010_カナ名")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_規格 = MyBase.Columns("A012_規格")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA015_キーワード = MyBase.Columns("A015_キーワード")
            Me.columnA020_ユーザー集計区分 = MyBase.Columns("A020_ユーザー集計区分")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 = MyBase.Columns("I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価")
            Me.columnI011_特殊製品_0_標準_1_特殊製品 = MyBase.Columns("I011_特殊製品_0_標準_1_特殊製品")
            Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか = MyBase.Columns("I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか")
            Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 = MyBase.Columns("I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音")
            Me.columnI014_共通仮設費_0_設定する_1_しない = MyBase.Columns("I014_共通仮設費_0_設定する_1_しない")
            Me.columnI015_現場管理費_0_設定する_1_しない = MyBase.Columns("I015_現場管理費_0_設定する_1_しない")
            Me.columnI016_一般管理費_0_設定する_1_しない = MyBase.Columns("I016_一般管理費_0_設定する_1_しない")
            Me.columnI017_計算式区分_0_999_標準_機械運転計算式分類 = MyBase.Columns("I017_計算式区分_0_999_標準_機械運転計算式分類")
            Me.columnI018_歩掛集計分類_0_9_分類 = MyBase.Columns("I018_歩掛集計分類_0_9_分類")
            Me.columnI020_I_予備1 = MyBase.Columns("I020_I_予備1")
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = MyBase.Columns("I021_率掛処理_0_対象にする_1_対象にしない")
            Me.columnI022_諸経費_0_設定する_1_しない = MyBase.Columns("I022_諸経費_0_設定する_1_しない")
            Me.columnI023_I_予備 = MyBase.Columns("I023_I_予備")
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = MyBase.Columns("C010_労務歩掛_集計区分eq市場単価のときのみ")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_損料単価カウントID = New Global.System.Data.DataColumn("A000_損料単価カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_損料単価カウントID)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA002_ワーク = New Global.System.Data.DataColumn("A002_ワーク", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_ワーク)
            Me.columnA003_損料単価CJ = New Global.System.Data.DataColumn("A003_損料単価CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_損料単価CJ)
            Me.columnA004_損料単価標準ID = New Global.System.Data.DataColumn("A004_損料単価標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_損料単価標準ID)
            Me.columnA005_参照基準ID = New Global.System.Data.DataColumn("A005_参照基準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA005_参照基準ID)
            Me.columnA006_参照基準区分 = New Global.System.Data.DataColumn("A006_参照基準区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_参照基準区分)
            Me.columnA007_参照基準標準ユーザー = New Global.System.Data.DataColumn("A007_参照基準標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_参照基準標準ユーザー)
            Me.columnA008_参照基準Type = New Global.System.Data.DataColumn("A008_参照基準Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_参照基準Type)
            Me.columnA010_カナ名 = New Global.System.Data.DataColumn("A010_カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_カナ名)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnA012_規格 = New Global.System.Data.DataColumn("A012_規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_規格)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA014_単位 = New Global.System.Data.DataColumn("A014_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_単位)
            Me.columnA015_キーワード = New Global.System.Data.DataColumn("A015_キーワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_キーワード)
            Me.columnA020_ユーザー集計区分 = New Global.System.Data.DataColumn("A020_ユーザー集計区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_ユーザー集計区分)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 = New Global.System.Data.DataColumn("I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価)
            Me.columnI011_特殊製品_0_標準_1_特殊製品 = New Global.System.Data.DataColumn("I011_特殊製品_0_標準_1_特殊製品", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_特殊製品_0_標準_1_特殊製品)
            Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか = New Global.System.Data.DataColumn("I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか)
            Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 = New Global.System.Data.DataColumn("I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音)
            Me.columnI014_共通仮設費_0_設定する_1_しない = New Global.System.Data.DataColumn("I014_共通仮設費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_共通仮設費_0_設定する_1_しない)
            Me.columnI015_現場管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I015_現場管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_現場管理費_0_設定する_1_しない)
            Me.columnI016_一般管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I016_一般管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_一般管理費_0_設定する_1_しない)
            Me.columnI017_計算式区分_0_999_標準_機械運転計算式分類 = New Global.System.Data.DataColumn("I017_計算式区分_0_999_標準_機械運転計算式分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_計算式区分_0_999_標準_機械運転計算式分類)
            Me.columnI018_歩掛集計分類_0_9_分類 = New Global.System.Data.DataColumn("I018_歩掛集計分類_0_9_分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_歩掛集計分類_0_9_分類)
            Me.columnI020_I_予備1 = New Global.System.Data.DataColumn("I020_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_I_予備1)
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = New Global.System.Data.DataColumn("I021_率掛処理_0_対象にする_1_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_率掛処理_0_対象にする_1_対象にしない)
            Me.columnI022_諸経費_0_設定する_1_しない = New Global.System.Data.DataColumn("I022_諸経費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_諸経費_0_設定する_1_しない)
            Me.columnI023_I_予備 = New Global.System.Data.DataColumn("I023_I_予備", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_I_予備)
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = New Global.System.Data.DataColumn("C010_労務歩掛_集計区分eq市場単価のときのみ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_損料単価カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_損料単価カウントID.AllowDBNull = false
            Me.columnA000_損料単価カウントID.MaxLength = 30
            Me.columnA002_ワーク.MaxLength = 30
            Me.columnA003_損料単価CJ.MaxLength = 20
            Me.columnA004_損料単価標準ID.MaxLength = 30
            Me.columnA005_参照基準ID.MaxLength = 30
            Me.columnA006_参照基準区分.MaxLength = 1
            Me.columnA007_参照基準標準ユーザー.MaxLength = 1
            Me.columnA008_参照基準Type.MaxLength = 1
            Me.columnA010_カナ名.MaxLength = 50
            Me.columnA011_名称.MaxLength = 50
            Me.columnA012_規格.MaxLength = 50
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_キーワード.MaxLength = 50
            Me.columnA020_ユーザー集計区分.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT224Row() As T224Row
            Return CType(Me.NewRow,T224Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T224Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T224Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T224RowChangedEvent) Is Nothing) Then
                RaiseEvent T224RowChanged(Me, New T224RowChangeEvent(CType(e.Row,T224Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T224RowChangingEvent) Is Nothing) Then
                RaiseEvent T224RowChanging(Me, New T224RowChangeEvent(CType(e.Row,T224Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T224RowDeletedEvent) Is Nothing) Then
                RaiseEvent T224RowDeleted(Me, New T224RowChangeEvent(CType(e.Row,T224Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T224RowDeletingEvent) Is Nothing) Then
                RaiseEvent T224RowDeleting(Me, New T224RowChangeEvent(CType(e.Row,T224Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT224Row(ByVal row As T224Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
