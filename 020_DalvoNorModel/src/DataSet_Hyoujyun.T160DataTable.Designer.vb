Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T160DataTable
        Inherits Global.System.Data.TypedTableBase(Of T160Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_手修正区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_手修正区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_最低限度額表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_最低限度額表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_明細表示フラグ_0_表示_1_非表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_明細表示フラグ_0_表示_1_非表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_I_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_I_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I014_I_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014_I_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I015_I_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015_I_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_計算式名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_計算式名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M011_計算式規格Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_計算式規格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M012_計算式数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012_計算式数量
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M013_計算式単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM013_計算式単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M014_計算式金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM014_計算式金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M015_計算式最低限度額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM015_計算式最低限度額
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T160Row
            Get
                Return CType(Me.Rows(index),T160Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T160RowChanging As T160RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T160RowChanged As T160RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T160RowDeleting As T160RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T160RowDeleted As T160RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT160Row(ByVal row As T160Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT160Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_経費区分カウントID As String,  _
                    ByVal L003_経費区分行 As Integer,  _
                    ByVal I000_積上_近接計算 As Short,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A010_カナ名 As String,  _
                    ByVal A011_名称 As String,  _
                    ByVal A012_規格 As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A014_単位 As String,  _
                    ByVal A015_最低限度額調整変数 As String,  _
                    ByVal A020_変数 As String,  _
                    ByVal C010_数量 As Decimal,  _
                    ByVal C011_予備 As Decimal,  _
                    ByVal C012_予備 As Decimal,  _
                    ByVal I010_手修正区分 As Short,  _
                    ByVal I011_最低限度額表示 As Short,  _
                    ByVal I012_明細表示フラグ_0_表示_1_非表示 As Short,  _
                    ByVal I013_I_予備1 As Short,  _
                    ByVal I014_I_予備2 As Short,  _
                    ByVal I015_I_予備3 As Short,  _
                    ByVal M010_計算式名称 As String,  _
                    ByVal M011_計算式規格 As String,  _
                    ByVal M012_計算式数量 As String,  _
                    ByVal M013_計算式単位 As String,  _
                    ByVal M014_計算式金額 As String,  _
                    ByVal M015_計算式最低限度額 As String,  _
                    ByVal M900_M_予備1 As String) As T160Row
            Dim rowT160Row As T160Row = CType(Me.NewRow,T160Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_経費区分カウントID, L003_経費区分行, I000_積上_近接計算, A006_区分, A007_標準ユーザー, A008_Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_最低限度額調整変数, A020_変数, C010_数量, C011_予備, C012_予備, I010_手修正区分, I011_最低限度額表示, I012_明細表示フラグ_0_表示_1_非表示, I013_I_予備1, I014_I_予備2, I015_I_予備3, M010_計算式名称, M011_計算式規格, M012_計算式数量, M013_計算式単位, M014_計算式金額, M015_計算式最低限度額, M900_M_予備1}
            rowT160Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT160Row)
            Return rowT160Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_経費区分カウントIDL003_経費区分行(ByVal L000_設計書No As Integer, ByVal A000_経費区分カウントID As String, ByVal L003_経費区分行 As Integer) As T160Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_経費区分カウントID, L003_経費区分行}),T160Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T160DataTable = CType(MyBase.Clone,T160DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T160DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_経費区分カウントID = MyBase.Columns("A000_経費区分カウントID")
            Me.columnL003_経費区分行 = MyBase.Columns("L003_経費区分行")
            Me.columnI000_積上_近接計算 = MyBase.Columns("I000_積上_近接計算")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA010_カナ名 = MyBase.Columns("A010_カナ名")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_規格 = MyBase.Columns("A012_規格")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA015_最低限度額調整変数 = MyBase.Columns("A015_最低限度額調整変数")
            Me.columnA020_変数 = MyBase.Columns("A020_変数")
            Me.columnC010_数量 = MyBase.Columns("C010_数量")
            Me.columnC011_予備 = MyBase.Columns("C011_予備")
            Me.columnC012_予備 = MyBase.Columns("C012_予備")
            Me.columnI010_手修正区分 = MyBase.Columns("I010_手修正区分")
            Me.columnI011_最低限度額表示 = MyBase.Columns("I011_最低限度額表示")
            Me.columnI012_明細表示フラグ_0_表示_1_非表示 = MyBase.Columns("I012_明細表示フラグ_0_表示_1_非表示")
            Me.columnI013_I_予備1 = MyBase.Columns("I013_I_予備1")
            Me.columnI014_I_予備2 = MyBase.Columns("I014_I_予備2")
            Me.columnI015_I_予備3 = MyBase.Columns("I015_I_予備3")
            Me.columnM010_計算式名称 = MyBase.Columns("M010_計算式名称")
            Me.columnM011_計算式規格 = MyBase.Columns("M011_計算式規格")
            Me.columnM012_計算式数量 = MyBase.Columns("M012_計算式数量")
            Me.columnM013_計算式単位 = MyBase.Columns("M013_計算式単位")
            Me.columnM014_計算式金額 = MyBase.Columns("M014_計算式金額")
            Me.columnM015_計算式最低限度額 = MyBase.Columns("M015_計算式最低限度額")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_経費区分カウントID = New Global.System.Data.DataColumn("A000_経費区分カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_経費区分カウントID)
            Me.columnL003_経費区分行 = New Global.System.Data.DataColumn("L003_経費区分行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_経費区分行)
            Me.columnI000_積上_近接計算 = New Global.System.Data.DataColumn("I000_積上_近接計算", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_積上_近接計算)
            Me.columnA006_区分 = New Global.System.Data.DataColumn("A006_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分)
            Me.columnA007_標準ユーザー = New Global.System.Data.DataColumn("A007_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー)
            Me.columnA008_Type = New Global.System.Data.DataColumn("A008_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type)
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
            Me.columnA015_最低限度額調整変数 = New Global.System.Data.DataColumn("A015_最低限度額調整変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_最低限度額調整変数)
            Me.columnA020_変数 = New Global.System.Data.DataColumn("A020_変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_変数)
            Me.columnC010_数量 = New Global.System.Data.DataColumn("C010_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_数量)
            Me.columnC011_予備 = New Global.System.Data.DataColumn("C011_予備", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_予備)
            Me.columnC012_予備 = New Global.System.Data.DataColumn("C012_予備", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC012_予備)
            Me.columnI010_手修正区分 = New Global.System.Data.DataColumn("I010_手修正区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_手修正区分)
            Me.columnI011_最低限度額表示 = New Global.System.Data.DataColumn("I011_最低限度額表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_最低限度額表示)
            Me.columnI012_明細表示フラグ_0_表示_1_非表示 = New Global.System.Data.DataColumn("I012_明細表示フラグ_0_表示_1_非表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_明細表示フラグ_0_表示_1_非表示)
            Me.columnI013_I_予備1 = New Global.System.Data.DataColumn("I013_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_I_予備1)
            Me.columnI014_I_予備2 = New Global.System.Data.DataColumn("I014_I_予備2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_I_予備2)
            Me.columnI015_I_予備3 = New Global.System.Data.DataColumn("I015_I_予備3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_I_予備3)
            Me.columnM010_計算式名称 = New Global.System.Data.DataColumn("M010_計算式名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_計算式名称)
            Me.columnM011_計算式規格 = New Global.System.Data.DataColumn("M011_計算式規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_計算式規格)
            Me.columnM012_計算式数量 = New Global.System.Data.DataColumn("M012_計算式数量", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_計算式数量)
            Me.columnM013_計算式単位 = New Global.System.Data.DataColumn("M013_計算式単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_計算式単位)
            Me.columnM014_計算式金額 = New Global.System.Data.DataColumn("M014_計算式金額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014_計算式金額)
            Me.columnM015_計算式最低限度額 = New Global.System.Data.DataColumn("M015_計算式最低限度額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_計算式最低限度額)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_経費区分カウントID, Me.columnL003_経費区分行}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_経費区分カウントID.AllowDBNull = false
            Me.columnA000_経費区分カウントID.MaxLength = 30
            Me.columnL003_経費区分行.AllowDBNull = false
            Me.columnA006_区分.MaxLength = 1
            Me.columnA007_標準ユーザー.MaxLength = 1
            Me.columnA008_Type.MaxLength = 1
            Me.columnA010_カナ名.MaxLength = 50
            Me.columnA011_名称.MaxLength = 50
            Me.columnA012_規格.MaxLength = 50
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_最低限度額調整変数.MaxLength = 50
            Me.columnA020_変数.MaxLength = 50
            Me.columnM010_計算式名称.MaxLength = 536870910
            Me.columnM011_計算式規格.MaxLength = 536870910
            Me.columnM012_計算式数量.MaxLength = 536870910
            Me.columnM013_計算式単位.MaxLength = 536870910
            Me.columnM014_計算式金額.MaxLength = 536870910
            Me.columnM015_計算式最低限度額.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT160Row() As T160Row
            Return CType(Me.NewRow,T160Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T160Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T160Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T160RowChangedEvent) Is Nothing) Then
                RaiseEvent T160RowChanged(Me, New T160RowChangeEvent(CType(e.Row,T160Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T160RowChangingEvent) Is Nothing) Then
                RaiseEvent T160RowChanging(Me, New T160RowChangeEvent(CType(e.Row,T160Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T160RowDeletedEvent) Is Nothing) Then
                RaiseEvent T160RowDeleted(Me, New T160RowChangeEvent(CType(e.Row,T160Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T160RowDeletingEvent) Is Nothing) Then
                RaiseEvent T160RowDeleting(Me, New T160RowChangeEvent(CType(e.Row,T160Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT160Row(ByVal row As T160Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
