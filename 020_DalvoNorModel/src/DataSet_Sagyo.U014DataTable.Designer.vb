Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U014DataTable
        Inherits Global.System.Data.TypedTableBase(Of U014Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D001_有効終了年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001_有効終了年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A002_ワークColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_ワーク
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A003_基礎単価CJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_基礎単価CJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_基礎単価標準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_基礎単価標準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A005_参照基準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA005_参照基準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_参照基準区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_参照基準区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_参照基準標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_参照基準標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_参照基準TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_参照基準Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_カナ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_カナ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_規格Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_規格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A014_単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A015_キーワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_キーワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A020_ユーザー集計区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_ユーザー集計区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_特殊製品_0_標準_1_特殊製品Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_特殊製品_0_標準_1_特殊製品
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_単価区分_0_標準_1200_1299_賃料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_単価区分_0_標準_1200_1299_賃料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I014_共通仮設費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014_共通仮設費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I015_現場管理費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015_現場管理費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I016_一般管理費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016_一般管理費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I017_燃料区分_T116の機械運転明細の燃料の中身Column() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I018_歩掛集計分類_0_9_分類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI018_歩掛集計分類_0_9_分類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I020_処分費_0_設定しない_1_設定するColumn() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI020_処分費_0_設定しない_1_設定する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I021_率掛処理_0_対象にする_1_対象にしないColumn() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI021_率掛処理_0_対象にする_1_対象にしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I022_諸経費_0_設定する_1_しないColumn() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnI022_諸経費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I023_I_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI023_I_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_労務歩掛_集計区分eq市場単価のときのみColumn() As  _
                Global.System.Data.DataColumn
            Get
                Return Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As U014Row
            Get
                Return CType(Me.Rows(index),U014Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U014RowChanging As U014RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U014RowChanged As U014RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U014RowDeleting As U014RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U014RowDeleted As U014RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddU014Row(ByVal row As U014Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddU014Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_基礎単価カウントID As String,  _
                    ByVal D000_運用開始年月 As Date,  _
                    ByVal D001_有効終了年月 As Date,  _
                    ByVal A002_ワーク As String,  _
                    ByVal A003_基礎単価CJ As String,  _
                    ByVal A004_基礎単価標準ID As String,  _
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
                    ByVal I013_単価区分_0_標準_1200_1299_賃料 As Short,  _
                    ByVal I014_共通仮設費_0_設定する_1_しない As Short,  _
                    ByVal I015_現場管理費_0_設定する_1_しない As Short,  _
                    ByVal I016_一般管理費_0_設定する_1_しない As Short,  _
                    ByVal I017_燃料区分_T116の機械運転明細の燃料の中身 As Short,  _
                    ByVal I018_歩掛集計分類_0_9_分類 As Short,  _
                    ByVal I020_処分費_0_設定しない_1_設定する As Short,  _
                    ByVal I021_率掛処理_0_対象にする_1_対象にしない As Short,  _
                    ByVal I022_諸経費_0_設定する_1_しない As Short,  _
                    ByVal I023_I_予備1 As Short,  _
                    ByVal C010_労務歩掛_集計区分eq市場単価のときのみ As Decimal,  _
                    ByVal M900_M_予備1 As String) As U014Row
            Dim rowU014Row As U014Row = CType(Me.NewRow,U014Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_基礎単価カウントID, D000_運用開始年月, D001_有効終了年月, A002_ワーク, A003_基礎単価CJ, A004_基礎単価標準ID, A005_参照基準ID, A006_参照基準区分, A007_参照基準標準ユーザー, A008_参照基準Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_キーワード, A020_ユーザー集計区分, D010_更新日, I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価, I011_特殊製品_0_標準_1_特殊製品, I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか, I013_単価区分_0_標準_1200_1299_賃料, I014_共通仮設費_0_設定する_1_しない, I015_現場管理費_0_設定する_1_しない, I016_一般管理費_0_設定する_1_しない, I017_燃料区分_T116の機械運転明細の燃料の中身, I018_歩掛集計分類_0_9_分類, I020_処分費_0_設定しない_1_設定する, I021_率掛処理_0_対象にする_1_対象にしない, I022_諸経費_0_設定する_1_しない, I023_I_予備1, C010_労務歩掛_集計区分eq市場単価のときのみ, M900_M_予備1}
            rowU014Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowU014Row)
            Return rowU014Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_基礎単価カウントID(ByVal L000_設計書No As Integer, ByVal A000_基礎単価カウントID As String) As U014Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_基礎単価カウントID}),U014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As U014DataTable = CType(MyBase.Clone,U014DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New U014DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_基礎単価カウントID = MyBase.Columns("A000_基礎単価カウントID")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA002_ワーク = MyBase.Columns("A002_ワーク")
            Me.columnA003_基礎単価CJ = MyBase.Columns("A003_基礎単価CJ")
            Me.columnA004_基礎単価標準ID = MyBase.Columns("A004_基礎単価標準ID")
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
            Me.columnI013_単価区分_0_標準_1200_1299_賃料 = MyBase.Columns("I013_単価区分_0_標準_1200_1299_賃料")
            Me.columnI014_共通仮設費_0_設定する_1_しない = MyBase.Columns("I014_共通仮設費_0_設定する_1_しない")
            Me.columnI015_現場管理費_0_設定する_1_しない = MyBase.Columns("I015_現場管理費_0_設定する_1_しない")
            Me.columnI016_一般管理費_0_設定する_1_しない = MyBase.Columns("I016_一般管理費_0_設定する_1_しない")
            Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身 = MyBase.Columns("I017_燃料区分_T116の機械運転明細の燃料の中身")
            Me.columnI018_歩掛集計分類_0_9_分類 = MyBase.Columns("I018_歩掛集計分類_0_9_分類")
            Me.columnI020_処分費_0_設定しない_1_設定する = MyBase.Columns("I020_処分費_0_設定しない_1_設定する")
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = MyBase.Columns("I021_率掛処理_0_対象にする_1_対象にしない")
            Me.columnI022_諸経費_0_設定する_1_しない = MyBase.Columns("I022_諸経費_0_設定する_1_しない")
            Me.columnI023_I_予備1 = MyBase.Columns("I023_I_予備1")
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = MyBase.Columns("C010_労務歩掛_集計区分eq市場単価のときのみ")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
