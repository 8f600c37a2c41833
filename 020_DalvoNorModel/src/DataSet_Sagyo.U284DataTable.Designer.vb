Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
	Inherits Global.System.Data.DataSet
	
	Partial Public Class U284DataTable
		Inherits Global.System.Data.TypedTableBase(Of U284Row)
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S020Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS020
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S021Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS021
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S022Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS022
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S023Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS023
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property I030Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnI030
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property I031Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnI031
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property I032Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnI032
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S030Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS030
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S031Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS031
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property I040Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnI040
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L040Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnL040
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property S040Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnS040
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L041Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnL041
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L050Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnL050
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L051Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnL051
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property I050Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnI050
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property A040Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnA040
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M040Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM040
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M041Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM041
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M042Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM042
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M043Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM043
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M900Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM900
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
		Public Default ReadOnly Property Item(ByVal index As Integer) As U284Row
			Get
				Return CType(Me.Rows(index),U284Row)
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overloads Sub AddU284Row(ByVal row As U284Row)
			Me.Rows.Add(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overloads Function AddU284Row(ByVal B000 As Byte, ByVal L000 As Integer, ByVal A000 As String, ByVal D000 As Date, ByVal D001 As Date, ByVal A004 As String, ByVal A005 As String, ByVal A006 As String, ByVal A007 As String, ByVal A008 As String, ByVal A010 As String, ByVal A011 As String, ByVal A012 As String, ByVal A013 As String, ByVal D010 As Date, ByVal I020 As Short, ByVal I021 As Short, ByVal L020 As Integer, ByVal L021 As Integer, ByVal S020 As Single, ByVal S021 As Single, ByVal S022 As Single, ByVal S023 As Single, ByVal I030 As Short, ByVal I031 As Short, ByVal I032 As Short, ByVal S030 As Single, ByVal S031 As Single, ByVal I040 As Short, ByVal L040 As Integer, ByVal S040 As Single, ByVal L041 As Integer, ByVal L050 As Integer, ByVal L051 As Integer, ByVal I050 As Short, ByVal A040 As String, ByVal M040 As String, ByVal M041 As String, ByVal M042 As String, ByVal M043 As String, ByVal M900 As String) As U284Row
			Dim rowU284Row As U284Row = CType(Me.NewRow,U284Row)
			Dim columnValuesArray() As Object = New Object() {B000, L000, A000, D000, D001, A004, A005, A006, A007, A008, A010, A011, A012, A013, D010, I020, I021, L020, L021, S020, S021, S022, S023, I030, I031, I032, S030, S031, I040, L040, S040, L041, L050, L051, I050, A040, M040, M041, M042, M043, M900}
			rowU284Row.ItemArray = columnValuesArray
			Me.Rows.Add(rowU284Row)
			Return rowU284Row
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Function FindByL000A000(ByVal L000 As Integer, ByVal A000 As String) As U284Row
			Return CType(Me.Rows.Find(New Object() {L000, A000}),U284Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overrides Function Clone() As Global.System.Data.DataTable
			Dim cln As U284DataTable = CType(MyBase.Clone,U284DataTable)
			cln.InitVars
			Return cln
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
			Return New U284DataTable()
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Friend Sub InitVars()
			Me.columnB000 = MyBase.Columns("B000")
			Me.columnL000 = MyBase.Columns("L000")
			Me.columnA000 = MyBase.Columns("A000")
			Me.columnD000 = MyBase.Columns("D000")
			Me.columnD001 = MyBase.Columns("D001")
			Me.columnA004 = MyBase.Columns("A004")
			Me.columnA005 = MyBase.Columns("A005")
			Me.columnA006 = MyBase.Columns("A006")
			Me.columnA007 = MyBase.Columns("A007")
			Me.columnA008 = MyBase.Columns("A008")
			Me.columnA010 = MyBase.Columns("A010")
			Me.columnA011 = MyBase.Columns("A011")
			Me.columnA012 = MyBase.Columns("A012")
			Me.columnA013 = MyBase.Columns("A013")
			Me.columnD010 = MyBase.Columns("D010")
			Me.columnI020 = MyBase.Columns("I020")
			Me.columnI021 = MyBase.Columns("I021")
			Me.columnL020 = MyBase.Columns("L020")
			Me.columnL021 = MyBase.Columns("L021")
			Me.columnS020 = MyBase.Columns("S020")
			Me.columnS021 = MyBase.Columns("S021")
			Me.columnS022 = MyBase.Columns("S022")
			Me.columnS023 = MyBase.Columns("S023")
			Me.columnI030 = MyBase.Columns("I030")
			Me.columnI031 = MyBase.Columns("I031")
			Me.columnI032 = MyBase.Columns("I032")
			Me.columnS030 = MyBase.Columns("S030")
			Me.columnS031 = MyBase.Columns("S031")
			Me.columnI040 = MyBase.Columns("I040")
			Me.columnL040 = MyBase.Columns("L040")
			Me.columnS040 = MyBase.Columns("S040")
			Me.columnL041 = MyBase.Columns("L041")
			Me.columnL050 = MyBase.Columns("L050")
			Me.columnL051 = MyBase.Columns("L051")
			Me.columnI050 = MyBase.Columns("I050")
			Me.columnA040 = MyBase.Columns("A040")
			Me.columnM040 = MyBase.Columns("M040")
			Me.columnM041 = MyBase.Columns("M041")
			Me.columnM042 = MyBase.Columns("M042")
			Me.columnM043 = MyBase.Columns("M043")
			Me.columnM900 = MyBase.Columns("M900")
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Private Sub InitClass()
			Me.columnB000 = New Global.System.Data.DataColumn("B000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnB000)
			Me.columnL000 = New Global.System.Data.DataColumn("L000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL000)
			Me.columnA000 = New Global.System.Data.DataColumn("A000", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA000)
			Me.columnD000 = New Global.System.Data.DataColumn("D000", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnD000)
			Me.columnD001 = New Global.System.Data.DataColumn("D001", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnD001)
			Me.columnA004 = New Global.System.Data.DataColumn("A004", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA004)
			Me.columnA005 = New Global.System.Data.DataColumn("A005", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA005)
			Me.columnA006 = New Global.System.Data.DataColumn("A006", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA006)
			Me.columnA007 = New Global.System.Data.DataColumn("A007", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA007)
			Me.columnA008 = New Global.System.Data.DataColumn("A008", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA008)
			Me.columnA010 = New Global.System.Data.DataColumn("A010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA010)
			Me.columnA011 = New Global.System.Data.DataColumn("A011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA011)
			Me.columnA012 = New Global.System.Data.DataColumn("A012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA012)
			Me.columnA013 = New Global.System.Data.DataColumn("A013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA013)
			Me.columnD010 = New Global.System.Data.DataColumn("D010", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnD010)
			Me.columnI020 = New Global.System.Data.DataColumn("I020", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI020)
			Me.columnI021 = New Global.System.Data.DataColumn("I021", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI021)
			Me.columnL020 = New Global.System.Data.DataColumn("L020", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL020)
			Me.columnL021 = New Global.System.Data.DataColumn("L021", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL021)
			Me.columnS020 = New Global.System.Data.DataColumn("S020", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS020)
			Me.columnS021 = New Global.System.Data.DataColumn("S021", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS021)
			Me.columnS022 = New Global.System.Data.DataColumn("S022", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS022)
			Me.columnS023 = New Global.System.Data.DataColumn("S023", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS023)
			Me.columnI030 = New Global.System.Data.DataColumn("I030", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI030)
			Me.columnI031 = New Global.System.Data.DataColumn("I031", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI031)
			Me.columnI032 = New Global.System.Data.DataColumn("I032", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI032)
			Me.columnS030 = New Global.System.Data.DataColumn("S030", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS030)
			Me.columnS031 = New Global.System.Data.DataColumn("S031", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS031)
			Me.columnI040 = New Global.System.Data.DataColumn("I040", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI040)
			Me.columnL040 = New Global.System.Data.DataColumn("L040", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL040)
			Me.columnS040 = New Global.System.Data.DataColumn("S040", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnS040)
			Me.columnL041 = New Global.System.Data.DataColumn("L041", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL041)
			Me.columnL050 = New Global.System.Data.DataColumn("L050", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL050)
			Me.columnL051 = New Global.System.Data.DataColumn("L051", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL051)
			Me.columnI050 = New Global.System.Data.DataColumn("I050", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnI050)
			Me.columnA040 = New Global.System.Data.DataColumn("A040", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA040)
			Me.columnM040 = New Global.System.Data.DataColumn("M040", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM040)
			Me.columnM041 = New Global.System.Data.DataColumn("M041", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM041)
			Me.columnM042 = New Global.System.Data.DataColumn("M042", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM042)
			Me.columnM043 = New Global.System.Data.DataColumn("M043", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM043)
			Me.columnM900 = New Global.System.Data.DataColumn("M900", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM900)
			Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000, Me.columnA000}, true))
			Me.columnL000.AllowDBNull = false
			Me.columnA000.AllowDBNull = false
			Me.columnA000.MaxLength = 30
			Me.columnA004.MaxLength = 30
			Me.columnA005.MaxLength = 30
			Me.columnA006.MaxLength = 1
			Me.columnA007.MaxLength = 1
			Me.columnA008.MaxLength = 1
			Me.columnA010.MaxLength = 10
			Me.columnA011.MaxLength = 50
			Me.columnA012.MaxLength = 50
			Me.columnA013.MaxLength = 50
			Me.columnA040.MaxLength = 30
			Me.columnM040.MaxLength = 536870910
			Me.columnM041.MaxLength = 536870910
			Me.columnM042.MaxLength = 536870910
			Me.columnM043.MaxLength = 536870910
			Me.columnM900.MaxLength = 536870910
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Function NewU284Row() As U284Row
			Return CType(Me.NewRow,U284Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
			Return New U284Row(builder)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function GetRowType() As Global.System.Type
			Return GetType(U284Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent U284RowChanged(Me, New U284RowChangeEvent(CType(e.Row,U284Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent U284RowChanging(Me, New U284RowChangeEvent(CType(e.Row,U284Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent U284RowDeleted(Me, New U284RowChangeEvent(CType(e.Row,U284Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent U284RowDeleting(Me, New U284RowChangeEvent(CType(e.Row,U284Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub RemoveU284Row(ByVal row As U284Row)
			Me.Rows.Remove(row)
		End Sub
		
	End Class
	
End Class
