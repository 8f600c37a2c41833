Option Strict Off
Option Explicit On

Imports FX
Partial Public Class DataSet_FJ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRAFTTDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRAFTTRow)
        
        Private columnDraftNo As Global.System.Data.DataColumn
        
        Private columnPhotoNo As Global.System.Data.DataColumn
        
        Private columnDraftFileName As Global.System.Data.DataColumn
        
        Private columnDCol1 As Global.System.Data.DataColumn
        
        Private columnDCol2 As Global.System.Data.DataColumn
        
        Private columnDCol3 As Global.System.Data.DataColumn
        
        Private columnDCol4 As Global.System.Data.DataColumn
        
        Private columnDCol5 As Global.System.Data.DataColumn
        
        Private columnDCol6 As Global.System.Data.DataColumn
        
        Private columnDCol7 As Global.System.Data.DataColumn
        
        Private columnDCol8 As Global.System.Data.DataColumn
        
        Private columnDCol9 As Global.System.Data.DataColumn
        
        Private columnDCol10 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DRAFTTRow
            Get
                Return CType(Me.Rows(index),DRAFTTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRAFTTRowChanging As DRAFTTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRAFTTRowChanged As DRAFTTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRAFTTRowDeleting As DRAFTTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRAFTTRowDeleted As DRAFTTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDRAFTTRow(ByVal row As DRAFTTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDRAFTTRow(ByVal DraftNo As Integer, ByVal PhotoNo As Integer, ByVal DraftFileName As String, ByVal DCol1 As String, ByVal DCol2 As String, ByVal DCol3 As String, ByVal DCol4 As String, ByVal DCol5 As String, ByVal DCol6 As String, ByVal DCol7 As String, ByVal DCol8 As String, ByVal DCol9 As String, ByVal DCol10 As String) As DRAFTTRow
            Dim rowDRAFTTRow As DRAFTTRow = CType(Me.NewRow,DRAFTTRow)
            Dim columnValuesArray() As Object = New Object() {DraftNo, PhotoNo, DraftFileName, DCol1, DCol2, DCol3, DCol4, DCol5, DCol6, DCol7, DCol8, DCol9, DCol10}
            rowDRAFTTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDRAFTTRow)
            Return rowDRAFTTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDraftNo(ByVal DraftNo As Integer) As DRAFTTRow
            Return CType(Me.Rows.Find(New Object() {DraftNo}),DRAFTTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DRAFTTDataTable = CType(MyBase.Clone,DRAFTTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DRAFTTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDraftNo = MyBase.Columns("DraftNo")
            Me.columnPhotoNo = MyBase.Columns("PhotoNo")
            Me.columnDraftFileName = MyBase.Columns("DraftFileName")
            Me.columnDCol1 = MyBase.Columns("DCol1")
            Me.columnDCol2 = MyBase.Columns("DCol2")
            Me.columnDCol3 = MyBase.Columns("DCol3")
            Me.columnDCol4 = MyBase.Columns("DCol4")
            Me.columnDCol5 = MyBase.Columns("DCol5")
            Me.columnDCol6 = MyBase.Columns("DCol6")
            Me.columnDCol7 = MyBase.Columns("DCol7")
            Me.columnDCol8 = MyBase.Columns("DCol8")
            Me.columnDCol9 = MyBase.Columns("DCol9")
            Me.columnDCol10 = MyBase.Columns("DCol10")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDraftNo = New Global.System.Data.DataColumn("DraftNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDraftNo)
            Me.columnPhotoNo = New Global.System.Data.DataColumn("PhotoNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoNo)
            Me.columnDraftFileName = New Global.System.Data.DataColumn("DraftFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDraftFileName)
            Me.columnDCol1 = New Global.System.Data.DataColumn("DCol1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol1)
            Me.columnDCol2 = New Global.System.Data.DataColumn("DCol2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol2)
            Me.columnDCol3 = New Global.System.Data.DataColumn("DCol3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol3)
            Me.columnDCol4 = New Global.System.Data.DataColumn("DCol4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol4)
            Me.columnDCol5 = New Global.System.Data.DataColumn("DCol5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol5)
            Me.columnDCol6 = New Global.System.Data.DataColumn("DCol6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol6)
            Me.columnDCol7 = New Global.System.Data.DataColumn("DCol7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol7)
            Me.columnDCol8 = New Global.System.Data.DataColumn("DCol8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol8)
            Me.columnDCol9 = New Global.System.Data.DataColumn("DCol9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol9)
            Me.columnDCol10 = New Global.System.Data.DataColumn("DCol10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCol10)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDraftNo}, true))
            Me.columnDraftNo.AllowDBNull = false
            Me.columnDraftNo.Unique = true
            Me.columnDraftFileName.MaxLength = 50
            Me.columnDCol1.MaxLength = 536870910
            Me.columnDCol2.MaxLength = 536870910
            Me.columnDCol3.MaxLength = 536870910
            Me.columnDCol4.MaxLength = 536870910
            Me.columnDCol5.MaxLength = 536870910
            Me.columnDCol6.MaxLength = 536870910
            Me.columnDCol7.MaxLength = 536870910
            Me.columnDCol8.MaxLength = 536870910
            Me.columnDCol9.MaxLength = 536870910
            Me.columnDCol10.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDRAFTTRow() As DRAFTTRow
            Return CType(Me.NewRow,DRAFTTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DRAFTTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DRAFTTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DRAFTTRowChangedEvent) Is Nothing) Then
                RaiseEvent DRAFTTRowChanged(Me, New DRAFTTRowChangeEvent(CType(e.Row,DRAFTTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DRAFTTRowChangingEvent) Is Nothing) Then
                RaiseEvent DRAFTTRowChanging(Me, New DRAFTTRowChangeEvent(CType(e.Row,DRAFTTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DRAFTTRowDeletedEvent) Is Nothing) Then
                RaiseEvent DRAFTTRowDeleted(Me, New DRAFTTRowChangeEvent(CType(e.Row,DRAFTTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DRAFTTRowDeletingEvent) Is Nothing) Then
                RaiseEvent DRAFTTRowDeleting(Me, New DRAFTTRowChangeEvent(CType(e.Row,DRAFTTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDRAFTTRow(ByVal row As DRAFTTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_FJ = New DataSet_FJ()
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
            attribute2.FixedValue = "DRAFTTDataTable"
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
    Public Class FOLDERTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFOLDERT As FOLDERTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFOLDERT = CType(Me.Table,FOLDERTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FolderNo() As Integer
            Get
                Return CType(Me(Me.tableFOLDERT.FolderNoColumn),Integer)
            End Get
            Set
                Me(Me.tableFOLDERT.FolderNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FolderMei() As String
            Get
                Try 
                    Return CType(Me(Me.tableFOLDERT.FolderMeiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'FOLDERT' にある列 'FolderMei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableFOLDERT.FolderMeiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FolderType() As String
            Get
                Try 
                    Return CType(Me(Me.tableFOLDERT.FolderTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'FOLDERT' にある列 'FolderType' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableFOLDERT.FolderTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFOLDERT.ParentNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'FOLDERT' にある列 'ParentNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableFOLDERT.ParentNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POrder() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFOLDERT.POrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'FOLDERT' にある列 'POrder' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableFOLDERT.POrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFolderMeiNull() As Boolean
            Return Me.IsNull(Me.tableFOLDERT.FolderMeiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFolderMeiNull()
            Me(Me.tableFOLDERT.FolderMeiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFolderTypeNull() As Boolean
            Return Me.IsNull(Me.tableFOLDERT.FolderTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFolderTypeNull()
            Me(Me.tableFOLDERT.FolderTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentNoNull() As Boolean
            Return Me.IsNull(Me.tableFOLDERT.ParentNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentNoNull()
            Me(Me.tableFOLDERT.ParentNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPOrderNull() As Boolean
            Return Me.IsNull(Me.tableFOLDERT.POrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPOrderNull()
            Me(Me.tableFOLDERT.POrderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PHOTOTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePHOTOT As PHOTOTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePHOTOT = CType(Me.Table,PHOTOTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotoNo() As Integer
            Get
                Return CType(Me(Me.tablePHOTOT.PhotoNoColumn),Integer)
            End Get
            Set
                Me(Me.tablePHOTOT.PhotoNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FolderNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.FolderNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'FolderNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.FolderNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintFlg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PrintFlgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PrintFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PrintFlgColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
