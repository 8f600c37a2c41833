' Strongly typed ADO.NET tables nested in the DataSet_User dataset: T271DataTable and
' T272DataTable extend TypedTableBase, so rows come back as T271Row or T272Row and columns are
' reached through cached fields instead of string lookups. For T272DataTable, each construction
' path ends with those fields bound. The public constructor runs InitClass inside
' BeginInit/EndInit, while the serialization constructor and Clone rebind the fields by column
' name through InitVars. Rows enter through AddT272Row, either as a ready row or as 18 values
' placed in column order, and are found by the table's primary key. For T271DataTable,
' GetTypedTableSchema returns the XML schema type for the table and adds the dataset's schema to
' the caller's set unless a byte-identical one is already there; OnRowDeleting forwards the base
' deleting notification as a typed event.
Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T271DataTable
        Inherits Global.System.Data.TypedTableBase(Of T271Row)
        
        ''' <summary>
        ''' Calls the base handler first, so the untyped RowDeleting event and base bookkeeping run
        ''' before typed listeners. T271RowDeletingEvent is the hidden backing delegate that VB
        ''' creates for the T271RowDeleting event. It is Nothing while no handler is attached, so
        ''' the typed event arguments are only built when someone is listening.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T271RowDeletingEvent) Is Nothing) Then
                RaiseEvent T271RowDeleting(Me, New T271RowChangeEvent(CType(e.Row,T271Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection outright instead of marking it Deleted,
        ''' so no pending deletion is left for a later update to send. The row must be in this
        ''' table's Rows for the call to succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT271Row(ByVal row As T271Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Acts as the schema provider for XML serialization. It returns a complex type whose
        ''' content is left open (any elements, processed laxly). As a side effect, it makes sure
        ''' the dataset's own schema is in xs so that the open content can be checked against it.
        ''' The same type object is returned whether or not the schema was added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh DataSet_User is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As DataSet_User = New DataSet_User()
            ' First open slot: zero or more elements from the XML Schema namespace, which is where
            ' an inline schema written with the table goes. Decimal.MaxValue is how XmlSchemaAny
            ' expresses an unbounded maximum.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Second slot: exactly one element from the diffgram namespace, which carries the row
            ' data with its change state. MaxOccurs keeps its default of one.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes are fixed-value markers. One pins the dataset's XML namespace and
            ' the other names the typed table class this type describes.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T271DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is added only when xs holds no schema under the same target
            ' namespace whose serialized bytes are identical to it.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Both streams are scratch buffers. s1 is written once with the candidate schema;
                ' s2 is refilled for each registered schema in turn.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' xs.Schemas(namespace) yields every schema registered under that target
                    ' namespace, and each one is serialized and compared against s1.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) discards the previous schema's bytes, so a shorter schema
                        ' is not compared with leftovers from a longer one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first as a cheap filter; only equal-length outputs
                        ' are walked byte by byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty because the condition does the work, and
                            ' ReadByte advances both streams. Example: two 100-byte outputs that
                            ' differ at the 40th byte stop with s1.Position at 40, not 100, so the
                            ' next schema is tried. Identical outputs run on until Position
                            ' reaches 100.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so an identical
                            ' schema is already in xs and nothing is added. The Finally block
                            ' still closes both streams on this early return.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on every exit from the Try, including the early Return and any
                    ' exception thrown while writing a schema.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the target namespace or none of its schemas
            ' matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T272DataTable
        Inherits Global.System.Data.TypedTableBase(Of T272Row)
        
        ''' <summary>
        ''' TableName is set first. InitClass then runs between BeginInit and EndInit, so the table
        ''' stays in initialization mode until EndInit completes it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T272"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an untyped table, not its columns or rows.
        ''' CaseSensitive, Locale and Namespace are copied only where the source overrides its
        ''' dataset's value; otherwise the typed table keeps following the dataset it belongs to.
        ''' table.DataSet is read without a check, so the source table must belong to a dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names through ToString rather than by object
            ' identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are taken as they are, without comparing them against the
            ' dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization path. The base constructor restores the columns from info, and InitClass
        ''' is not run here, so InitVars must look the existing columns up by name to fill the
        ''' cached fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each Column property returns the field that construction or InitVars stored. Callers get
        ''' the DataColumn object itself for expressions, sorting or key setup without a string
        ''' lookup. After InitVars, the field is Nothing if the table has no column with that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_階層条件カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_階層条件カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L003_条件表カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_条件表カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_PlusシートNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_PlusシートNo
            End Get
        End Property
        
        ''' <summary>
        ''' The long column names are used verbatim, both as the property name and as the lookup key
        ''' in InitVars. A schema column renamed without updating that key leaves this property
        ''' returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I012_表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I013_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L010_セル_Col_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_セル_Col_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L011_セル_Row_YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_セル_Row_Y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_StyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted whose deletion has not been
        ''' accepted yet. Browsable(false) keeps the property out of designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes Rows by position and casts the result to T272Row. An index outside 0 to Count -
        ''' 1 makes Rows(index) throw before the cast is reached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T272Row
            Get
                Return CType(Me.Rows(index),T272Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T272RowChanging As T272RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T272RowChanged As T272RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T272RowDeleting As T272RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T272RowDeleted As T272RowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was built elsewhere, normally from this table's NewRow. Rows.Add rejects
        ''' a row that already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT272Row(ByVal row As T272Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' NewRow gives a detached T272Row with default values, and ItemArray then writes all 18
        ''' arguments by position. The argument order must therefore match the table's column order,
        ''' and two same-typed arguments passed in swapped order are stored in the wrong columns
        ''' without any error. If the table has a primary key, a duplicate key makes Rows.Add throw.
        ''' The added row is returned so the caller can keep using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT272Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_階層条件カウントID As String, ByVal L003_条件表カウントID As Integer, ByVal I010_PlusシートNo As Short, ByVal I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As Short, ByVal I012_表示 As Short, ByVal I013_表示位置 As Short, ByVal L010_セル_Col_X As Integer, ByVal L011_セル_Row_Y As Integer, ByVal M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As String, ByVal M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 As String, ByVal M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 As String, ByVal A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style As String, ByVal A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type As String, ByVal A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color As String, ByVal M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 As String, ByVal M900_M_予備1 As String) As T272Row
            Dim rowT272Row As T272Row = CType(Me.NewRow,T272Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_階層条件カウントID, L003_条件表カウントID, I010_PlusシートNo, I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置, I012_表示, I013_表示位置, L010_セル_Col_X, L011_セル_Row_Y, M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置, M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7, M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7, A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style, A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type, A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color, M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7, M900_M_予備1}
            rowT272Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT272Row)
            Return rowT272Row
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the table's primary key and matches the array to the key columns in
        ''' order. It therefore needs a key of exactly these three columns in this order. It returns
        ''' Nothing when no row has that key and throws if the table has no primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_階層条件カウントIDL003_条件表カウントID(ByVal L000_設計書No As Integer, ByVal A000_階層条件カウントID As String, ByVal L003_条件表カウントID As Integer) As T272Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_階層条件カウントID, L003_条件表カウントID}),T272Row)
        End Function
        
        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance, which is why the result can be cast
        ''' to T272DataTable. InitVars then rebinds the cached column fields by name, so the clone's
        ''' typed properties return the clone's own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T272DataTable = CType(MyBase.Clone,T272DataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Overridden so that base operations creating a new table of the same kind, such as Clone,
        ''' produce a T272DataTable instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T272DataTable()
        End Function
        
        ''' <summary>
        ''' Fills each cached column field by name from the current Columns collection. The string
        ''' indexer returns Nothing for a name it does not have, so a missing or renamed column
        ''' leaves its field Nothing instead of failing here. It must run whenever the columns exist
        ''' but construction did not set the fields, as in the serialization constructor and Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_階層条件カウントID = MyBase.Columns("A000_階層条件カウントID")
            Me.columnL003_条件表カウントID = MyBase.Columns("L003_条件表カウントID")
            Me.columnI010_PlusシートNo = MyBase.Columns("I010_PlusシートNo")
            Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = MyBase.Columns("I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置")
            Me.columnI012_表示 = MyBase.Columns("I012_表示")
            Me.columnI013_表示位置 = MyBase.Columns("I013_表示位置")
            Me.columnL010_セル_Col_X = MyBase.Columns("L010_セル_Col_X")
            Me.columnL011_セル_Row_Y = MyBase.Columns("L011_セル_Row_Y")
            Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = MyBase.Columns("M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置")
            Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = MyBase.Columns("M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7")
            Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = MyBase.Columns("M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7")
            Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = MyBase.Columns("A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style")
            Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type = MyBase.Columns("A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type")
            Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color = MyBase.Columns("A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color")
            Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 = MyBase.Columns("M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
