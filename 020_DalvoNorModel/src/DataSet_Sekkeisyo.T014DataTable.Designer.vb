Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T014DataTable
        Inherits Global.System.Data.TypedTableBase(Of T014Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T014RowChanged As T014RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T014RowDeleting As T014RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T014RowDeleted As T014RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT014Row(ByVal row As T014Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT014Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_基礎単価カウントID As String, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A002_ワーク As String, ByVal A003_基礎単価CJ As String, ByVal A004_基礎単価標準ID As String, ByVal A005_参照基準ID As String, ByVal A006_参照基準区分 As String, ByVal A007_参照基準標準ユーザー As String, ByVal A008_参照基準Type As String, ByVal A010_カナ名 As String, ByVal A011_名称 As String, ByVal A012_規格 As String, ByVal A013_備考 As String, ByVal A014_単位 As String, ByVal A015_キーワード As String, ByVal A020_ユーザー集計区分 As String, ByVal D010_更新日 As Date, ByVal I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Short, ByVal I011_特殊製品_0_標準_1_特殊製品 As Short, ByVal I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Short, ByVal I013_単価区分_0_標準_1200_1299_賃料 As Short, ByVal I014_共通仮設費_0_設定する_1_しない As Short, ByVal I015_現場管理費_0_設定する_1_しない As Short, ByVal I016_一般管理費_0_設定する_1_しない As Short, ByVal I017_燃料区分_T116の機械運転明細の燃料の中身 As Short, ByVal I018_歩掛集計分類_0_9_分類 As Short, ByVal I020_処分費_0_設定しない_1_設定する As Short, ByVal I021_率掛処理_0_対象にする_1_対象にしない As Short, ByVal I022_諸経費_0_設定する_1_しない As Short, ByVal I023_予備 As Short, ByVal C010_労務歩掛_集計区分eq市場単価のときのみ As Decimal, ByVal M900_M_予備1 As String) As T014Row
            Dim rowT014Row As T014Row = CType(Me.NewRow,T014Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_基礎単価カウントID, D000_運用開始年月, D001_有効終了年月, A002_ワーク, A003_基礎単価CJ, A004_基礎単価標準ID, A005_参照基準ID, A006_参照基準区分, A007_参照基準標準ユーザー, A008_参照基準Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_キーワード, A020_ユーザー集計区分, D010_更新日, I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価, I011_特殊製品_0_標準_1_特殊製品, I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか, I013_単価区分_0_標準_1200_1299_賃料, I014_共通仮設費_0_設定する_1_しない, I015_現場管理費_0_設定する_1_しない, I016_一般管理費_0_設定する_1_しない, I017_燃料区分_T116の機械運転明細の燃料の中身, I018_歩掛集計分類_0_9_分類, I020_処分費_0_設定しない_1_設定する, I021_率掛処理_0_対象にする_1_対象にしない, I022_諸経費_0_設定する_1_しない, I023_予備, C010_労務歩掛_集計区分eq市場単価のときのみ, M900_M_予備1}
            rowT014Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT014Row)
            Return rowT014Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_基礎単価カウントID(ByVal L000_設計書No As Integer, ByVal A000_基礎単価カウントID As String) As T014Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_基礎単価カウントID}),T014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T014DataTable = CType(MyBase.Clone,T014DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T014DataTable()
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
            Me.columnI023_予備 = MyBase.Columns("I023_予備")
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = MyBase.Columns("C010_労務歩掛_集計区分eq市場単価のときのみ")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_基礎単価カウントID = New Global.System.Data.DataColumn("A000_基礎単価カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_基礎単価カウントID)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA002_ワーク = New Global.System.Data.DataColumn("A002_ワーク", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_ワーク)
            Me.columnA003_基礎単価CJ = New Global.System.Data.DataColumn("A003_基礎単価CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_基礎単価CJ)
            Me.columnA004_基礎単価標準ID = New Global.System.Data.DataColumn("A004_基礎単価標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_基礎単価標準ID)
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
            Me.columnI013_単価区分_0_標準_1200_1299_賃料 = New Global.System.Data.DataColumn("I013_単価区分_0_標準_1200_1299_賃料", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_単価区分_0_標準_1200_1299_賃料)
            Me.columnI014_共通仮設費_0_設定する_1_しない = New Global.System.Data.DataColumn("I014_共通仮設費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_共通仮設費_0_設定する_1_しない)
            Me.columnI015_現場管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I015_現場管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_現場管理費_0_設定する_1_しない)
            Me.columnI016_一般管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I016_一般管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_一般管理費_0_設定する_1_しない)
            Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身 = New Global.System.Data.DataColumn("I017_燃料区分_T116の機械運転明細の燃料の中身", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身)
            Me.columnI018_歩掛集計分類_0_9_分類 = New Global.System.Data.DataColumn("I018_歩掛集計分類_0_9_分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_歩掛集計分類_0_9_分類)
            Me.columnI020_処分費_0_設定しない_1_設定する = New Global.System.Data.DataColumn("I020_処分費_0_設定しない_1_設定する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_処分費_0_設定しない_1_設定する)
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = New Global.System.Data.DataColumn("I021_率掛処理_0_対象にする_1_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_率掛処理_0_対象にする_1_対象にしない)
            Me.columnI022_諸経費_0_設定する_1_しない = New Global.System.Data.DataColumn("I022_諸経費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_諸経費_0_設定する_1_しない)
            Me.columnI023_予備 = New Global.System.Data.DataColumn("I023_予備", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_予備)
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = New Global.System.Data.DataColumn("C010_労務歩掛_集計区分eq市場単価のときのみ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_基礎単価カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_基礎単価カウントID.AllowDBNull = false
            Me.columnA000_基礎単価カウントID.MaxLength = 30
            Me.columnA002_ワーク.MaxLength = 30
            Me.columnA003_基礎単価CJ.MaxLength = 50
            Me.columnA004_基礎単価標準ID.MaxLength = 30
            Me.columnA005_参照基準ID.MaxLength = 30
            Me.columnA006_参照基準区分.MaxLength = 1
            Me.columnA007_参照基準標準ユーザー.MaxLength = 1
            Me.columnA008_参照基準Type.MaxLength = 1
            Me.columnA010_カナ名.MaxLength = 100
            Me.columnA011_名称.MaxLength = 100
            Me.columnA012_規格.MaxLength = 100
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_キーワード.MaxLength = 100
            Me.columnA020_ユーザー集計区分.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT014Row() As T014Row
            Return CType(Me.NewRow,T014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T014Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T014RowChangedEvent) Is Nothing) Then
                RaiseEvent T014RowChanged(Me, New T014RowChangeEvent(CType(e.Row,T014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T014RowChangingEvent) Is Nothing) Then
                RaiseEvent T014RowChanging(Me, New T014RowChangeEvent(CType(e.Row,T014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T014RowDeletedEvent) Is Nothing) Then
                RaiseEvent T014RowDeleted(Me, New T014RowChangeEvent(CType(e.Row,T014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T014RowDeletingEvent) Is Nothing) Then
                RaiseEvent T014RowDeleting(Me, New T014RowChangeEvent(CType(e.Row,T014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT014Row(ByVal row As T014Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sekkeisyo = New DataSet_Sekkeisyo()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T014DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is  Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is  Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
