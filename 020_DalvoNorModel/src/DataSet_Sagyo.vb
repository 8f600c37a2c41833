' Defines strongly typed tables nested in the DataSet_Sagyo DataSet: U042DataTable sets up its
' columns and five-column key in InitClass, and U043DataTable supplies constructors, column
' accessors, row add/find helpers and cloning. Each table keeps its DataColumn objects in fields.
' InitClass creates those columns and stores them for a new table, and InitVars looks them up
' again by name after deserialization or Clone, so column names must match exactly in both places.
' Base DataTable row events are passed on as typed events carrying the typed row.
' GetTypedTableSchema builds the XML schema type for a table and adds the DataSet's schema to the
' caller's set only when no byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U042DataTable
        Inherits Global.System.Data.TypedTableBase(Of U042Row)
        
        ''' <summary>
        ''' Sets up the table's columns. Each DataColumn is created with its CLR type, stored in its
        ''' field so typed access needs no name lookup, and added to Columns; the order of the Add
        ''' calls sets each column's index, and that is the order ItemArray values must follow. It
        ''' then adds the key, nullability and length rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Columns allow DBNull by default; only the five key columns are made non-nullable
            ' further down, so B000 and the data columns may be left empty.
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_積算No = New Global.System.Data.DataColumn("L001_積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_積算No)
            Me.columnL002_階層ID = New Global.System.Data.DataColumn("L002_階層ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002_階層ID)
            ' This column is typed Short, so any value stored in it must fit in -32768 to 32767 or
            ' the assignment fails with a conversion error.
            Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = New Global.System.Data.DataColumn("I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費)
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順 = New Global.System.Data.DataColumn("A001_Key_変数名_一覧名_規格順序_選択順", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_Key_変数名_一覧名_規格順序_選択順)
            Me.columnA010_データ_変数値_ID_規格値_選択順 = New Global.System.Data.DataColumn("A010_データ_変数値_ID_規格値_選択順", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_データ_変数値_ID_規格値_選択順)
            Me.columnA011_データ_条件ID = New Global.System.Data.DataColumn("A011_データ_条件ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_データ_条件ID)
            Me.columnA012_データ_ユーザー歩掛 = New Global.System.Data.DataColumn("A012_データ_ユーザー歩掛", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_データ_ユーザー歩掛)
            Me.columnA013_データ_出力順位 = New Global.System.Data.DataColumn("A013_データ_出力順位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_データ_出力順位)
            ' Decimal keeps amounts exact, with none of the rounding error Double would add.
            Me.columnC010_金額 = New Global.System.Data.DataColumn("C010_金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_金額)
            Me.columnI010_0_数値型_1_文字型 = New Global.System.Data.DataColumn("I010_0_数値型_1_文字型", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_0_数値型_1_文字型)
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = New Global.System.Data.DataColumn("M010_0_定数変数_端数処理_エイリアス関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_定数変数_端数処理_エイリアス関数)
            Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正 = New Global.System.Data.DataColumn("M011_0_定数変数_設定PlusMinus用_経費_手修正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            ' The final True makes this unique constraint the table's primary key. Rows.Find then
            ' takes values in this column order, and adding a second row with the same five values
            ' throws ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnL001_積算No, Me.columnL002_階層ID, Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費, Me.columnA001_Key_変数名_一覧名_規格順序_選択順}, true))
            ' A row left with DBNull in any key column throws NoNullAllowedException when it is
            ' added to the table.
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL001_積算No.AllowDBNull = false
            Me.columnL002_階層ID.AllowDBNull = false
            Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費.AllowDBNull = false
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順.AllowDBNull = false
            ' Assigning a longer string to a column with a MaxLength throws ArgumentException;
            ' here the limit is 255 characters, and 50 for A011 and A013.
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順.MaxLength = 255
            Me.columnA010_データ_変数値_ID_規格値_選択順.MaxLength = 255
            Me.columnA011_データ_条件ID.MaxLength = 50
            Me.columnA012_データ_ユーザー歩掛.MaxLength = 255
            Me.columnA013_データ_出力順位.MaxLength = 50
            ' These three text columns accept up to 536870910 characters each, far above the
            ' 50/255 limits of the other string columns.
            Me.columnM010_0_定数変数_端数処理_エイリアス関数.MaxLength = 536870910
            Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
            ' With CaseSensitive on, string comparisons in Find, Select and the unique constraint
            ' treat "abc" and "ABC" as different, so two rows may differ only in the case of A001.
            Me.CaseSensitive = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with default values. It belongs to this table but is not in Rows
        ''' until it is added. The cast works because NewRowFromBuilder below builds U042Row
        ''' instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewU042Row() As U042Row
            Return CType(Me.NewRow,U042Row)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this hook, so every row this table creates is a U042Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U042Row(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row class this table holds, so typed row arrays it builds
        ''' have the right element type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U042Row)
        End Function
        
        ''' <summary>
        ''' Calls the base first, so the untyped RowChanged event and the table's own bookkeeping
        ''' run before typed handlers. The typed event is raised only when U042RowChangedEvent, the
        ''' event's delegate field, is set, so no event args object is created when nobody listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U042RowChangedEvent) Is Nothing) Then
                RaiseEvent U042RowChanged(Me, New U042RowChangeEvent(CType(e.Row,U042Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a change is committed; an exception thrown by a handler stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U042RowChangingEvent) Is Nothing) Then
                RaiseEvent U042RowChanging(Me, New U042RowChangeEvent(CType(e.Row,U042Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' By now the row is in the Deleted state, so handlers that read its current values get
        ''' DeletedRowInaccessibleException; original values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U042RowDeletedEvent) Is Nothing) Then
                RaiseEvent U042RowDeleted(Me, New U042RowChangeEvent(CType(e.Row,U042Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the row is marked deleted; a handler can still read current values or
        ''' throw to stop the delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U042RowDeletingEvent) Is Nothing) Then
                RaiseEvent U042RowDeleting(Me, New U042RowChangeEvent(CType(e.Row,U042Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once. Unlike row.Delete, it leaves no
        ''' Deleted row behind for a later database update to act on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU042Row(ByVal row As U042Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type for this table during XML serialization. The sequence allows
        ''' any number of XML Schema elements followed by one diffgram element, both validated
        ''' loosely (Lax). The namespace and tableTypeName attributes let a reader map the XML back
        ''' to this table class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' The DataSet instance is needed only to read its Namespace and its serializable
            ' schema.
            Dim ds As DataSet_Sagyo = New DataSet_Sagyo()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs stands for "unbounded".
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 means exactly one diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "U042DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only when the set already holds a schema for the same target namespace can there be
            ' a duplicate, so the byte comparison below runs only then.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet's own schema is written once into s1 and compared against each
                    ' candidate in turn.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared before each candidate is written, so bytes from an earlier
                        ' schema never remain in it.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch rules a candidate out at once; the byte loop runs only
                        ' for schemas of the same size.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Moves both streams forward together while the bytes match. The loop
                            ' stops at the end of s1 or at the first differing byte, and the check
                            ' below tells which one happened.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the schema is
                            ' already in the set and the type is returned without adding it again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on the early return as well as when an
                    ' exception is thrown.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no candidate matched byte for byte; in the
            ' second case the set ends up with a further schema in the same namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class U043DataTable
        Inherits Global.System.Data.TypedTableBase(Of U043Row)
        
        ''' <summary>
        ''' Names the table "U043" before InitClass runs. BeginInit and EndInit wrap the column
        ''' setup, so constraints and expressions take effect together at EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "U043"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table without creating columns.
        ''' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
        ''' DataSet, so values inherited from the DataSet stay inherited. table.DataSet must be set,
        ''' since it is read at once.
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
        
        ''' <summary>
        ''' Deserialization restores the columns through the base constructor; InitVars then links
        ''' the column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each Column property returns the stored DataColumn field, which is Nothing until
        ''' InitClass or InitVars has set it.
        ''' </summary>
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
        Public ReadOnly Property L001_積算NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_積算No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L002_階層IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002_階層ID
            End Get
        End Property
        
        ''' <summary>
        ''' U043's I000 column has a different name from U042's, so code shared between the tables
        ''' cannot look it up by one name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_親IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_親ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L011_子IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_子ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備2
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids; the value is the plain
        ''' Rows.Count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes Rows directly; an index outside 0 to Count-1 throws IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As U043Row
            Get
                Return CType(Me.Rows(index),U043Row)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events carry the typed U043Row and fire in pairs around changes and deletes:
        ''' Changing before Changed, Deleting before Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U043RowChanging As U043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U043RowChanged As U043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U043RowDeleting As U043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U043RowDeleted As U043RowChangeEventHandler
        
        ''' <summary>
        ''' The row should come from this table's NewRow; Rows.Add throws if it already belongs to a
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddU043Row(ByVal row As U043Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds a row from values given in column order. For example, AddU043Row(0, 1, 2, 3, 1,
        ''' 10, 5, 11, "x", Nothing) fills the ten columns in order, and the Nothing element sets
        ''' M900 to its default, DBNull. Values are checked when ItemArray is assigned, and
        ''' duplicate keys fail at Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddU043Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer, ByVal I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As Short, ByVal L010_親ID As Integer, ByVal L003_行 As Integer, ByVal L011_子ID As Integer, ByVal M010_M_予備1 As String, ByVal M900_M_予備2 As String) As U043Row
            Dim rowU043Row As U043Row = CType(Me.NewRow,U043Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_積算No, L002_階層ID, I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛, L010_親ID, L003_行, L011_子ID, M010_M_予備1, M900_M_予備2}
            rowU043Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowU043Row)
            Return rowU043Row
        End Function
        
        ''' <summary>
        ''' Rows.Find matches the primary key, giving values in the key's column order. It returns
        ''' Nothing when no row matches and throws MissingPrimaryKeyException if the table has no
        ''' primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_積算NoL002_階層IDI000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛L010_親IDL003_行L011_子ID(ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer, ByVal I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As Short, ByVal L010_親ID As Integer, ByVal L003_行 As Integer, ByVal L011_子ID As Integer) As U043Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_積算No, L002_階層ID, I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛, L010_親ID, L003_行, L011_子ID}),U043Row)
        End Function
        
        ''' <summary>
        ''' The base Clone makes the new table through CreateInstance and copies the schema;
        ''' InitVars then points the clone's column fields at the columns the clone itself holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As U043DataTable = CType(MyBase.Clone,U043DataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations such as Clone and Copy produce a U043DataTable rather than a plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New U043DataTable()
        End Function
        
        ''' <summary>
        ''' Looks up each column by exact name; a column missing or renamed in Columns leaves its
        ''' field Nothing, and its Column property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_積算No = MyBase.Columns("L001_積算No")
            Me.columnL002_階層ID = MyBase.Columns("L002_階層ID")
            Me.columnI000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 = MyBase.Columns("I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛")
            Me.columnL010_親ID = MyBase.Columns("L010_親ID")
            Me.columnL003_行 = MyBase.Columns("L003_行")
            Me.columnL011_子ID = MyBase.Columns("L011_子ID")
            Me.columnM010_M_予備1 = MyBase.Columns("M010_M_予備1")
            Me.columnM900_M_予備2 = MyBase.Columns("M900_M_予備2")
        End Sub
        
    End Class
    
End Class
