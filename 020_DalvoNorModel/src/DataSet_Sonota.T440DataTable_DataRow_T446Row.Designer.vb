Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T440DataTable
        Inherits Global.System.Data.TypedTableBase(Of T440Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_実行単価No = New Global.System.Data.DataColumn("L000_実行単価No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_実行単価No)
            Me.columnA004_標準ID = New Global.System.Data.DataColumn("A004_標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_標準ID)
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
            Me.columnA020_分類 = New Global.System.Data.DataColumn("A020_分類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_分類)
            Me.columnA021_工事名 = New Global.System.Data.DataColumn("A021_工事名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA021_工事名)
            Me.columnA022_工種 = New Global.System.Data.DataColumn("A022_工種", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA022_工種)
            Me.columnA023_作業条件 = New Global.System.Data.DataColumn("A023_作業条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA023_作業条件)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnC010_数量 = New Global.System.Data.DataColumn("C010_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_数量)
            Me.columnC020_工数実行率_実行労務工数dev設計労務工数 = New Global.System.Data.DataColumn("C020_工数実行率_実行労務工数dev設計労務工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC020_工数実行率_実行労務工数dev設計労務工数)
            Me.columnC021_金額実行率_実行単価dev設計単価 = New Global.System.Data.DataColumn("C021_金額実行率_実行単価dev設計単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC021_金額実行率_実行単価dev設計単価)
            Me.columnC100_設計単価 = New Global.System.Data.DataColumn("C100_設計単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC100_設計単価)
            Me.columnC101_設計労務工数 = New Global.System.Data.DataColumn("C101_設計労務工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC101_設計労務工数)
            Me.columnC102_設計労務費 = New Global.System.Data.DataColumn("C102_設計労務費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC102_設計労務費)
            Me.columnC103_設計材料費 = New Global.System.Data.DataColumn("C103_設計材料費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC103_設計材料費)
            Me.columnC104_設計その他費用_経費_損料_市場単価 = New Global.System.Data.DataColumn("C104_設計その他費用_経費_損料_市場単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC104_設計その他費用_経費_損料_市場単価)
            Me.columnC110_設計分類1工数 = New Global.System.Data.DataColumn("C110_設計分類1工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC110_設計分類1工数)
            Me.columnC111_設計分類2工数 = New Global.System.Data.DataColumn("C111_設計分類2工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC111_設計分類2工数)
            Me.columnC112_設計分類3工数 = New Global.System.Data.DataColumn("C112_設計分類3工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC112_設計分類3工数)
            Me.columnC113_設計分類4工数 = New Global.System.Data.DataColumn("C113_設計分類4工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC113_設計分類4工数)
            Me.columnC114_設計分類5工数 = New Global.System.Data.DataColumn("C114_設計分類5工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC114_設計分類5工数)
            Me.columnC115_設計分類6工数 = New Global.System.Data.DataColumn("C115_設計分類6工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC115_設計分類6工数)
            Me.columnC116_設計分類7工数 = New Global.System.Data.DataColumn("C116_設計分類7工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC116_設計分類7工数)
            Me.columnC117_設計分類8工数 = New Global.System.Data.DataColumn("C117_設計分類8工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC117_設計分類8工数)
            Me.columnC118_設計分類9工数 = New Global.System.Data.DataColumn("C118_設計分類9工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC118_設計分類9工数)
            Me.columnC119_設計分類10工数 = New Global.System.Data.DataColumn("C119_設計分類10工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC119_設計分類10工数)
            Me.columnC120_設計市場単価労務工数 = New Global.System.Data.DataColumn("C120_設計市場単価労務工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC120_設計市場単価労務工数)
            Me.columnC200_実行単価 = New Global.System.Data.DataColumn("C200_実行単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC200_実行単価)
            Me.columnC201_実行労務工数 = New Global.System.Data.DataColumn("C201_実行労務工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC201_実行労務工数)
            Me.columnC202_実行労務費 = New Global.System.Data.DataColumn("C202_実行労務費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC202_実行労務費)
            Me.columnC203_実行材料費 = New Global.System.Data.DataColumn("C203_実行材料費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC203_実行材料費)
            Me.columnC204_実行その他費用_経費_損料_市場単価 = New Global.System.Data.DataColumn("C204_実行その他費用_経費_損料_市場単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC204_実行その他費用_経費_損料_市場単価)
            Me.columnC210_実行分類1工数 = New Global.System.Data.DataColumn("C210_実行分類1工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC210_実行分類1工数)
            Me.columnC211_実行分類2工数 = New Global.System.Data.DataColumn("C211_実行分類2工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC211_実行分類2工数)
            Me.columnC212_実行分類3工数 = New Global.System.Data.DataColumn("C212_実行分類3工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC212_実行分類3工数)
            Me.columnC213_実行分類4工数 = New Global.System.Data.DataColumn("C213_実行分類4工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC213_実行分類4工数)
            Me.columnC214_実行分類5工数 = New Global.System.Data.DataColumn("C214_実行分類5工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC214_実行分類5工数)
            Me.columnC215_実行分類6工数 = New Global.System.Data.DataColumn("C215_実行分類6工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC215_実行分類6工数)
            Me.columnC216_実行分類7工数 = New Global.System.Data.DataColumn("C216_実行分類7工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC216_実行分類7工数)
            Me.columnC217_実行分類8工数 = New Global.System.Data.DataColumn("C217_実行分類8工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC217_実行分類8工数)
            Me.columnC218_実行分類9工数 = New Global.System.Data.DataColumn("C218_実行分類9工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC218_実行分類9工数)
            Me.columnC219_実行分類10工数 = New Global.System.Data.DataColumn("C219_実行分類10工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC219_実行分類10工数)
            Me.columnC220_実行市場単価労務工数 = New Global.System.Data.DataColumn("C220_実行市場単価労務工数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC220_実行市場単価労務工数)
            Me.columnI010_実行単価_計算方法 = New Global.System.Data.DataColumn("I010_実行単価_計算方法", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_実行単価_計算方法)
            Me.columnI011_実行労務費_計算方法 = New Global.System.Data.DataColumn("I011_実行労務費_計算方法", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_実行労務費_計算方法)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_実行単価No}, true))
            Me.columnL000_実行単価No.AllowDBNull = false
            Me.columnL000_実行単価No.Unique = true
            Me.columnA004_標準ID.MaxLength = 30
            Me.columnA010_カナ名.MaxLength = 50
            Me.columnA011_名称.MaxLength = 50
            Me.columnA012_規格.MaxLength = 100
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_キーワード.MaxLength = 50
            Me.columnA020_分類.MaxLength = 50
            Me.columnA021_工事名.MaxLength = 100
            Me.columnA022_工種.MaxLength = 50
            Me.columnA023_作業条件.MaxLength = 10
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT440Row() As T440Row
            Return CType(Me.NewRow,T440Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T440Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T440Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T440RowChangedEvent) Is Nothing) Then
                RaiseEvent T440RowChanged(Me, New T440RowChangeEvent(CType(e.Row,T440Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T440RowChangingEvent) Is Nothing) Then
                RaiseEvent T440RowChanging(Me, New T440RowChangeEvent(CType(e.Row,T440Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T440RowDeletedEvent) Is Nothing) Then
                RaiseEvent T440RowDeleted(Me, New T440RowChangeEvent(CType(e.Row,T440Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T440RowDeletingEvent) Is Nothing) Then
                RaiseEvent T440RowDeleting(Me, New T440RowChangeEvent(CType(e.Row,T440Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT440Row(ByVal row As T440Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sonota = New DataSet_Sonota()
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
            attribute2.FixedValue = "T440DataTable"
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
    Public Class DataRow
        Inherits Global.System.Data.DataRow
        
        Private tableData As DataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData = CType(Me.Table,DataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_Data() As String
            Get
                Return CType(Me(Me.tableData.A000_DataColumn),String)
            End Get
            Set
                Me(Me.tableData.A000_DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A001_プロテクト() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.A001_プロテクトColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'A001_プロテクト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.A001_プロテクトColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I000_バージョン() As Short
            Get
                Try 
                    Return CType(Me(Me.tableData.I000_バージョンColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'I000_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.I000_バージョンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M000_メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.M000_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'M000_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.M000_メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA001_プロテクトNull() As Boolean
            Return Me.IsNull(Me.tableData.A001_プロテクトColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA001_プロテクトNull()
            Me(Me.tableData.A001_プロテクトColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI000_バージョンNull() As Boolean
            Return Me.IsNull(Me.tableData.I000_バージョンColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI000_バージョンNull()
            Me(Me.tableData.I000_バージョンColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM000_メモNull() As Boolean
            Return Me.IsNull(Me.tableData.M000_メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM000_メモNull()
            Me(Me.tableData.M000_メモColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T446Row
        Inherits Global.System.Data.DataRow
        
        Private tableT446 As T446DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT446 = CType(Me.Table,T446DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT446.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT446.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT446.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L001_カウントNo() As Integer
            Get
                Return CType(Me(Me.tableT446.L001_カウントNoColumn),Integer)
            End Get
            Set
                Me(Me.tableT446.L001_カウントNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L002_親No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT446.L002_親NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'L002_親No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.L002_親NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L003_行() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT446.L003_行Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'L003_行' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.L003_行Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L004_0階層1明細() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT446.L004_0階層1明細Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'L004_0階層1明細' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.L004_0階層1明細Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A006_区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableT446.A006_区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'A006_区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.A006_区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A007_標準ユーザー() As String
            Get
                Try 
                    Return CType(Me(Me.tableT446.A007_標準ユーザーColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T446' にある列 'A007_標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT446.A007_標準ユーザーColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
