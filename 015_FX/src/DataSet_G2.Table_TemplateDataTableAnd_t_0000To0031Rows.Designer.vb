Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_TemplateDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_TemplateRow)
        
        Private columnID1 As Global.System.Data.DataColumn
        
        Private columnID2 As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnLine As Global.System.Data.DataColumn
        
        Private columnKubun As Global.System.Data.DataColumn
        
        Private columnt_0010_vch010 As Global.System.Data.DataColumn
        
        Private columnt_0010_Kubun As Global.System.Data.DataColumn
        
        Private columnt_0010_vch011 As Global.System.Data.DataColumn
        
        Private columnt_0010_vch012 As Global.System.Data.DataColumn
        
        Private columnt_0010_vch021 As Global.System.Data.DataColumn
        
        Private columnt_0010_sin021 As Global.System.Data.DataColumn
        
        Private columnt_0010_dat010 As Global.System.Data.DataColumn
        
        Private columnfile_path As Global.System.Data.DataColumn
        
        Private columnfile_name As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_TemplateRowDeleted As Table_TemplateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTable_TemplateRow(ByVal row As Table_TemplateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTable_TemplateRow( _
                    ByVal ID1 As Integer,  _
                    ByVal ID2 As Integer,  _
                    ByVal ParentID As Integer,  _
                    ByVal Line As Integer,  _
                    ByVal Kubun As Integer,  _
                    ByVal t_0010_vch010 As String,  _
                    ByVal t_0010_Kubun As String,  _
                    ByVal t_0010_vch011 As String,  _
                    ByVal t_0010_vch012 As String,  _
                    ByVal t_0010_vch021 As String,  _
                    ByVal t_0010_sin021 As String,  _
                    ByVal t_0010_dat010 As Date,  _
                    ByVal file_path As String,  _
                    ByVal file_name As String) As Table_TemplateRow
            Dim rowTable_TemplateRow As Table_TemplateRow = CType(Me.NewRow,Table_TemplateRow)
            Dim columnValuesArray() As Object = New Object() {ID1, ID2, ParentID, Line, Kubun, t_0010_vch010, t_0010_Kubun, t_0010_vch011, t_0010_vch012, t_0010_vch021, t_0010_sin021, t_0010_dat010, file_path, file_name}
            rowTable_TemplateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTable_TemplateRow)
            Return rowTable_TemplateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Table_TemplateDataTable = CType(MyBase.Clone,Table_TemplateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Table_TemplateDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnLine = MyBase.Columns("Line")
            Me.columnKubun = MyBase.Columns("Kubun")
            Me.columnt_0010_vch010 = MyBase.Columns("t_0010_vch010")
            Me.columnt_0010_Kubun = MyBase.Columns("t_0010_Kubun")
            Me.columnt_0010_vch011 = MyBase.Columns("t_0010_vch011")
            Me.columnt_0010_vch012 = MyBase.Columns("t_0010_vch012")
            Me.columnt_0010_vch021 = MyBase.Columns("t_0010_vch021")
            Me.columnt_0010_sin021 = MyBase.Columns("t_0010_sin021")
            Me.columnt_0010_dat010 = MyBase.Columns("t_0010_dat010")
            Me.columnfile_path = MyBase.Columns("file_path")
            Me.columnfile_name = MyBase.Columns("file_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID1 = New Global.System.Data.DataColumn("ID1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID1)
            Me.columnID2 = New Global.System.Data.DataColumn("ID2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID2)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnLine = New Global.System.Data.DataColumn("Line", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine)
            Me.columnKubun = New Global.System.Data.DataColumn("Kubun", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKubun)
            Me.columnt_0010_vch010 = New Global.System.Data.DataColumn("t_0010_vch010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_vch010)
            Me.columnt_0010_Kubun = New Global.System.Data.DataColumn("t_0010_Kubun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_Kubun)
            Me.columnt_0010_vch011 = New Global.System.Data.DataColumn("t_0010_vch011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_vch011)
            Me.columnt_0010_vch012 = New Global.System.Data.DataColumn("t_0010_vch012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_vch012)
            Me.columnt_0010_vch021 = New Global.System.Data.DataColumn("t_0010_vch021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_vch021)
            Me.columnt_0010_sin021 = New Global.System.Data.DataColumn("t_0010_sin021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_sin021)
            Me.columnt_0010_dat010 = New Global.System.Data.DataColumn("t_0010_dat010", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_0010_dat010)
            Me.columnfile_path = New Global.System.Data.DataColumn("file_path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfile_path)
            Me.columnfile_name = New Global.System.Data.DataColumn("file_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfile_name)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTable_TemplateRow() As Table_TemplateRow
            Return CType(Me.NewRow,Table_TemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Table_TemplateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Table_TemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Table_TemplateRowChangedEvent) Is Nothing) Then
                RaiseEvent Table_TemplateRowChanged(Me, New Table_TemplateRowChangeEvent(CType(e.Row,Table_TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Table_TemplateRowChangingEvent) Is Nothing) Then
                RaiseEvent Table_TemplateRowChanging(Me, New Table_TemplateRowChangeEvent(CType(e.Row,Table_TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Table_TemplateRowDeletedEvent) Is Nothing) Then
                RaiseEvent Table_TemplateRowDeleted(Me, New Table_TemplateRowChangeEvent(CType(e.Row,Table_TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Table_TemplateRowDeletingEvent) Is Nothing) Then
                RaiseEvent Table_TemplateRowDeleting(Me, New Table_TemplateRowChangeEvent(CType(e.Row,Table_TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTable_TemplateRow(ByVal row As Table_TemplateRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_G2 = New DataSet_G2()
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
            attribute2.FixedValue = "Table_TemplateDataTable"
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
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0000Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0000 As t_0000DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0000 = CType(Me.Table,t_0000DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vchlock() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0000.vchlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0000' にある列 'vchlock' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0000.vchlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0000.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0000.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0000.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0000.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0000.int001Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0000' にある列 'int001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0000.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int002() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0000.int002Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0000' にある列 'int002' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0000.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0000.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0000' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0000.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsvchlockNull() As Boolean
            Return Me.IsNull(Me.tablet_0000.vchlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetvchlockNull()
            Me(Me.tablet_0000.vchlockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isint001Null() As Boolean
            Return Me.IsNull(Me.tablet_0000.int001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setint001Null()
            Me(Me.tablet_0000.int001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isint002Null() As Boolean
            Return Me.IsNull(Me.tablet_0000.int002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setint002Null()
            Me(Me.tablet_0000.int002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_0000.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvch010Null()
            Me(Me.tablet_0000.vch010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0036Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0036 As t_0036DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0036 = CType(Me.Table,t_0036DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0036.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0036.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0036.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0036.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0036.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0036.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0036.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0036.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0036.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0036' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0036.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_0036.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvch010Null()
            Me(Me.tablet_0036.vch010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0030Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0030 As t_0030DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0030 = CType(Me.Table,t_0030DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0030.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0030.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0030.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0030.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0030.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0030.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0030.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0030.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin010() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0030.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0030' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0030.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0030.tin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settin010Null()
            Me(Me.tablet_0030.tin010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class t_0031Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0031 As t_0031DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0031 = CType(Me.Table,t_0031DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0031.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0031.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0031.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0031.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0031.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0031.tin001Column) = value
            End Set
        End Property
        
    End Class
    
End Class
