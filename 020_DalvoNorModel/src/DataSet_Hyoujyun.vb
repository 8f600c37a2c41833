' Defines the typed tables of a strongly typed ADO.NET DataSet: the T127 table supplies an XML
' schema type for serialization, and the T128 table holds twelve typed columns keyed on six of
' them. The T128 public constructor builds the columns, the primary-key constraint and the null
' and length rules in InitClass. The serialization constructor and Clone restore columns by name
' through InitVars instead. New rows come from NewRow, which NewRowFromBuilder makes T128Row
' instances, so the typed indexer, Find and the row events can cast safely. Add, Find and Remove
' delegate to the underlying Rows collection.
Partial Public Class DataSet_Hyoujyun
	Inherits Global.System.Data.DataSet
	
	Partial Public Class T127DataTable
		Inherits Global.System.Data.TypedTableBase(Of T127Row)
		
		''' <summary>
		''' Builds the XML schema type that describes a T127 table: a sequence of any XSD content
		''' followed by a diffgram element, plus two fixed attributes. As a side effect it adds the
		''' DataSet's own schema to xs, unless xs already holds a byte-identical copy under the same
		''' target namespace. Either way the same complex type is returned, so callers can call this
		''' repeatedly on one schema set without adding duplicates.
		''' </summary>
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
			Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
			Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
			' A throwaway DataSet instance supplies the namespace for the fixed attribute and the
			' serializable schema that is compared against or added to xs.
			Dim ds As DataSet_Hyoujyun = New DataSet_Hyoujyun()
			' The first wildcard admits zero or more elements from the XSD namespace, with
			' MaxOccurs set to Decimal.MaxValue to mean unbounded; Lax validates them only where a
			' declaration is known.
			Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
			any1.Namespace = "http://www.w3.org/2001/XMLSchema"
			any1.MinOccurs = New Decimal(0)
			any1.MaxOccurs = Decimal.MaxValue
			any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
			sequence.Items.Add(any1)
			' The second wildcard requires exactly one diffgram element; MaxOccurs is left at its
			' default of 1.
			Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
			any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
			any2.MinOccurs = New Decimal(1)
			any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
			sequence.Items.Add(any2)
			' Both attributes carry fixed values, so a reader can recognise which DataSet
			' namespace and which table type the XML belongs to.
			Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
			attribute1.Name = "namespace"
			attribute1.FixedValue = ds.Namespace
			type.Attributes.Add(attribute1)
			Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
			attribute2.Name = "tableTypeName"
			attribute2.FixedValue = "T127DataTable"
			type.Attributes.Add(attribute2)
			type.Particle = sequence
			' The DataSet's schema is serialized once into s1 and then compared with every schema
			' in xs that shares its target namespace.
			Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
			' If xs holds nothing under this namespace, the comparison is skipped and the schema
			' is added directly.
			If xs.Contains(dsSchema.TargetNamespace) Then
				Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
				Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
				Try 
					Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
					dsSchema.Write(s1)
					Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
					Do While schemas.MoveNext
						schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
						' s2 is reused for each candidate, so truncating it to zero keeps bytes of
						' an earlier, longer schema from remaining in the comparison.
						s2.SetLength(0)
						schema.Write(s2)
						' Schemas of different serialized lengths cannot be identical, so only
						' equal-length candidates are compared byte by byte.
						If (s1.Length = s2.Length) Then
							s1.Position = 0
							s2.Position = 0
							
							' The loop body is empty because all the work is in the condition:
							' both streams advance one byte per test until s1 is exhausted or a
							' pair of bytes differs.
							Do While ((s1.Position <> s1.Length)  _
										AndAlso (s1.ReadByte = s2.ReadByte))
								
								
							Loop
							' Reaching the end of s1 counts as a match, so the type is returned
							' without adding a second copy of the schema to xs.
							If (s1.Position = s1.Length) Then
								Return type
							End If
						End If
						
					Loop
				Finally
					If (Not (s1) Is Nothing) Then
						s1.Close
					End If
					If (Not (s2) Is Nothing) Then
						s2.Close
					End If
				End Try
			End If
			' Reached when the namespace is absent or when no candidate matched; a differing
			' schema under the same namespace is added next to the existing ones.
			xs.Add(dsSchema)
			Return type
		End Function
	End Class
	
	'''<summary>
	'''Represents the strongly named DataTable class.
	'''</summary>
	<Global.System.Serializable(),  _
	 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
	Partial Public Class T128DataTable
		Inherits Global.System.Data.TypedTableBase(Of T128Row)
		
		''' <summary>
		''' Each field caches the DataColumn of the same name. The fields are set in InitClass for a
		''' new table and rebound in InitVars after deserialization or cloning; the typed column
		''' properties below just return them.
		''' </summary>
		Private columnB000_制御 As Global.System.Data.DataColumn
		
		Private columnL000_設計書No As Global.System.Data.DataColumn
		
		Private columnD000_運用開始年月 As Global.System.Data.DataColumn
		
		Private columnD001_有効終了年月 As Global.System.Data.DataColumn
		
		Private columnA000_ID_S0K_0_共通_1_数量_2_単価 As Global.System.Data.DataColumn
		
		Private columnL003_行No_分類コード As Global.System.Data.DataColumn
		
		Private columnL004_枝No As Global.System.Data.DataColumn
		
		Private columnA010_変数名_分類 As Global.System.Data.DataColumn
		
		Private columnA011_枝名 As Global.System.Data.DataColumn
		
		Private columnM010_計算式 As Global.System.Data.DataColumn
		
		Private columnL010_WhatsThisHelpID As Global.System.Data.DataColumn
		
		Private columnM900_M_予備1 As Global.System.Data.DataColumn
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub New()
			MyBase.New
			Me.TableName = "T128"
			' BeginInit and EndInit bracket the column and constraint setup, so the table is
			' configured as one batch before it is used.
			Me.BeginInit
			Me.InitClass
			Me.EndInit
		End Sub
		
		''' <summary>
		''' Copies the source table's name, prefix and minimum capacity, and copies case
		''' sensitivity, locale and namespace only where the source overrides its DataSet's values.
		''' table.DataSet is read on every call, so a table that belongs to no DataSet raises a
		''' NullReferenceException here.
		''' </summary>
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Friend Sub New(ByVal table As Global.System.Data.DataTable)
			MyBase.New
			Me.TableName = table.TableName
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
			' The base constructor restores columns from the serialized data, so InitVars only
			' looks them up by name instead of creating them again.
			MyBase.New(info, context)
			Me.InitVars
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnB000_制御
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnL000_設計書No
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property D000_運用開始年月Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnD000_運用開始年月
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property D001_有効終了年月Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnD001_有効終了年月
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property A000_ID_S0K_0_共通_1_数量_2_単価Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnA000_ID_S0K_0_共通_1_数量_2_単価
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L003_行No_分類コードColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnL003_行No_分類コード
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L004_枝NoColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnL004_枝No
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property A010_変数名_分類Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnA010_変数名_分類
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property A011_枝名Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnA011_枝名
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property M010_計算式Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnM010_計算式
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public ReadOnly Property L010_WhatsThisHelpIDColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnL010_WhatsThisHelpID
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
		Public Default ReadOnly Property Item(ByVal index As Integer) As T128Row
			Get
				' Rows in this table are always T128Row because NewRowFromBuilder creates them, so
				' the cast holds; an index outside 0 to Count minus 1 throws from the Rows
				' collection.
				Return CType(Me.Rows(index),T128Row)
			End Get
		End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, each after the base
        ''' handling, and carry the row already cast to T128Row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> Public Event T128RowChanging As T128RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> Public Event T128RowChanged As T128RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> Public Event T128RowDeleting As T128RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> Public Event T128RowDeleted As T128RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overloads Sub AddT128Row(ByVal row As T128Row)
			Me.Rows.Add(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overloads Function AddT128Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_ID_S0K_0_共通_1_数量_2_単価 As String, ByVal L003_行No_分類コード As Integer, ByVal L004_枝No As Integer, ByVal A010_変数名_分類 As String, ByVal A011_枝名 As String, ByVal M010_計算式 As String, ByVal L010_WhatsThisHelpID As Integer, ByVal M900_M_予備1 As String) As T128Row
			Dim rowT128Row As T128Row = CType(Me.NewRow,T128Row)
			' The values are assigned by position, so their order must match the order in which
			' InitClass adds the columns; adding, removing or reordering a column means changing
			' this array and the parameter list together.
			Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_ID_S0K_0_共通_1_数量_2_単価, L003_行No_分類コード, L004_枝No, A010_変数名_分類, A011_枝名, M010_計算式, L010_WhatsThisHelpID, M900_M_予備1}
			rowT128Row.ItemArray = columnValuesArray
			' Adding enforces the primary key and the non-null rules, so a duplicate six-column
			' key or a Nothing key value throws here and the row is not added.
			Me.Rows.Add(rowT128Row)
			Return rowT128Row
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Function FindByL000_設計書NoD000_運用開始年月D001_有効終了年月A000_ID_S0K_0_共通_1_数量_2_単価L003_行No_分類コードL004_枝No(ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_ID_S0K_0_共通_1_数量_2_単価 As String, ByVal L003_行No_分類コード As Integer, ByVal L004_枝No As Integer) As T128Row
			' The key values must be given in the constraint's column order: design number, both
			' dates, the string ID, row number and branch number. Nothing is returned when no row
			' matches.
			Return CType(Me.Rows.Find(New Object() {L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_ID_S0K_0_共通_1_数量_2_単価, L003_行No_分類コード, L004_枝No}),T128Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Overrides Function Clone() As Global.System.Data.DataTable
			' The base Clone obtains the new table through CreateInstance, so the cast to
			' T128DataTable holds.
			Dim cln As T128DataTable = CType(MyBase.Clone,T128DataTable)
			' InitVars rebinds the column fields to the clone's own Columns collection, so its
			' typed properties do not refer to this table's columns.
			cln.InitVars
			Return cln
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
			' Returning the typed class here is what lets the base Clone and Copy produce
			' T128DataTable objects rather than plain DataTables.
			Return New T128DataTable()
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Friend Sub InitVars()
			Me.columnB000_制御 = MyBase.Columns("B000_制御")
			Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
			Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
			Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
			Me.columnA000_ID_S0K_0_共通_1_数量_2_単価 = MyBase.Columns("A000_ID_S0K_0_共通_1_数量_2_単価")
			Me.columnL003_行No_分類コード = MyBase.Columns("L003_行No_分類コード")
			Me.columnL004_枝No = MyBase.Columns("L004_枝No")
			Me.columnA010_変数名_分類 = MyBase.Columns("A010_変数名_分類")
			Me.columnA011_枝名 = MyBase.Columns("A011_枝名")
			Me.columnM010_計算式 = MyBase.Columns("M010_計算式")
			Me.columnL010_WhatsThisHelpID = MyBase.Columns("L010_WhatsThisHelpID")
			Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Private Sub InitClass()
			' Columns are added in this order, which fixes the positions that AddT128Row's
			' ItemArray and other positional access rely on.
			Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnB000_制御)
			Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL000_設計書No)
			Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnD000_運用開始年月)
			Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnD001_有効終了年月)
			Me.columnA000_ID_S0K_0_共通_1_数量_2_単価 = New Global.System.Data.DataColumn("A000_ID_S0K_0_共通_1_数量_2_単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA000_ID_S0K_0_共通_1_数量_2_単価)
			Me.columnL003_行No_分類コード = New Global.System.Data.DataColumn("L003_行No_分類コード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL003_行No_分類コード)
			Me.columnL004_枝No = New Global.System.Data.DataColumn("L004_枝No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL004_枝No)
			Me.columnA010_変数名_分類 = New Global.System.Data.DataColumn("A010_変数名_分類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA010_変数名_分類)
			Me.columnA011_枝名 = New Global.System.Data.DataColumn("A011_枝名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnA011_枝名)
			Me.columnM010_計算式 = New Global.System.Data.DataColumn("M010_計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM010_計算式)
			Me.columnL010_WhatsThisHelpID = New Global.System.Data.DataColumn("L010_WhatsThisHelpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnL010_WhatsThisHelpID)
			Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			MyBase.Columns.Add(Me.columnM900_M_予備1)
			' The final True makes this unique constraint the table's primary key, which Rows.Find
			' in the Find method needs; all six key columns are also marked non-null below.
			Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnD000_運用開始年月, Me.columnD001_有効終了年月, Me.columnA000_ID_S0K_0_共通_1_数量_2_単価, Me.columnL003_行No_分類コード, Me.columnL004_枝No}, true))
			' Only the six key columns reject DBNull; the control byte, the names, the formula,
			' the help ID and the spare column may be left empty.
			Me.columnL000_設計書No.AllowDBNull = false
			Me.columnD000_運用開始年月.AllowDBNull = false
			Me.columnD001_有効終了年月.AllowDBNull = false
			Me.columnA000_ID_S0K_0_共通_1_数量_2_単価.AllowDBNull = false
			' Setting a string longer than its MaxLength is rejected at assignment, so the ID is
			' limited to 30 characters and the two name columns to 50.
			Me.columnA000_ID_S0K_0_共通_1_数量_2_単価.MaxLength = 30
			Me.columnL003_行No_分類コード.AllowDBNull = false
			Me.columnL004_枝No.AllowDBNull = false
			Me.columnA010_変数名_分類.MaxLength = 50
			Me.columnA011_枝名.MaxLength = 50
			' The formula and spare text columns get a far larger limit than the other string
			' columns.
			Me.columnM010_計算式.MaxLength = 536870910
			Me.columnM900_M_予備1.MaxLength = 536870910
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Function NewT128Row() As T128Row
			' Returns a detached row with this table's schema; it joins the table only when passed
			' to AddT128Row.
			Return CType(Me.NewRow,T128Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
			' The base NewRow calls this, so every row this table creates is a T128Row; the casts
			' in the indexer, in Find and in the events depend on it.
			Return New T128Row(builder)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Function GetRowType() As Global.System.Type
			Return GetType(T128Row)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' Base handling runs first so untyped RowChanged handlers are notified before the
			' typed event is raised.
			MyBase.OnRowChanged(e)
			RaiseEvent T128RowChanged(Me, New T128RowChangeEvent(CType(e.Row,T128Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			' An exception thrown by a typed RowChanging or RowDeleting handler propagates out of
			' the change and stops it.
			MyBase.OnRowChanging(e)
			RaiseEvent T128RowChanging(Me, New T128RowChangeEvent(CType(e.Row,T128Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent T128RowDeleted(Me, New T128RowChangeEvent(CType(e.Row,T128Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent T128RowDeleting(Me, New T128RowChangeEvent(CType(e.Row,T128Row), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
		Public Sub RemoveT128Row(ByVal row As T128Row)
			' Rows.Remove takes the row out of the collection immediately instead of marking it
			' Deleted, so no pending delete is kept for a later update.
			Me.Rows.Remove(row)
		End Sub
		
	End Class
	
End Class
