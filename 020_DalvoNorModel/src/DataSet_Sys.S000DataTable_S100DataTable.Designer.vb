Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sys
    Inherits Global.System.Data.DataSet
    
    Partial Public Class S000DataTable
        Inherits Global.System.Data.TypedTableBase(Of S000Row)
        
        Private columnA000_リンクテーブル名 As Global.System.Data.DataColumn
        
        Private columnA010_説明 As Global.System.Data.DataColumn
        
        Private columnA011_ファイル_MDB As Global.System.Data.DataColumn
        
        Private columnA012_テーブル名 As Global.System.Data.DataColumn
        
        Private columnA013_パスワード As Global.System.Data.DataColumn
        
        Private columnA014_備考 As Global.System.Data.DataColumn
        
        Private columnI000_ファイル有無 As Global.System.Data.DataColumn
        
        Private columnI010_OpenDataBase As Global.System.Data.DataColumn
        
        Private columnI011_OpenRecordset As Global.System.Data.DataColumn
        
        Private columnA101_プロテクト As Global.System.Data.DataColumn
        
        Private columnI100_バージョン As Global.System.Data.DataColumn
        
        Private columnM100_メモ As Global.System.Data.DataColumn
        
        Private columnM900_予備 As Global.System.Data.DataColumn
        
        Private columnM110_地区名 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S000RowChanging As S000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S000RowChanged As S000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S000RowDeleting As S000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S000RowDeleted As S000RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddS000Row(ByVal row As S000Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddS000Row(ByVal A000_リンクテーブル名 As String, ByVal A010_説明 As String, ByVal A011_ファイル_MDB As String, ByVal A012_テーブル名 As String, ByVal A013_パスワード As String, ByVal A014_備考 As String, ByVal I000_ファイル有無 As Short, ByVal I010_OpenDataBase As Short, ByVal I011_OpenRecordset As Short, ByVal A101_プロテクト As String, ByVal I100_バージョン As Short, ByVal M100_メモ As String, ByVal M900_予備 As String, ByVal M110_地区名 As String) As S000Row
            Dim rowS000Row As S000Row = CType(Me.NewRow,S000Row)
            Dim columnValuesArray() As Object = New Object() {A000_リンクテーブル名, A010_説明, A011_ファイル_MDB, A012_テーブル名, A013_パスワード, A014_備考, I000_ファイル有無, I010_OpenDataBase, I011_OpenRecordset, A101_プロテクト, I100_バージョン, M100_メモ, M900_予備, M110_地区名}
            rowS000Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowS000Row)
            Return rowS000Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByA000_リンクテーブル名(ByVal A000_リンクテーブル名 As String) As S000Row
            Return CType(Me.Rows.Find(New Object() {A000_リンクテーブル名}),S000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As S000DataTable = CType(MyBase.Clone,S000DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New S000DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnA000_リンクテーブル名 = MyBase.Columns("A000_リンクテーブル名")
            Me.columnA010_説明 = MyBase.Columns("A010_説明")
            Me.columnA011_ファイル_MDB = MyBase.Columns("A011_ファイル_MDB")
            Me.columnA012_テーブル名 = MyBase.Columns("A012_テーブル名")
            Me.columnA013_パスワード = MyBase.Columns("A013_パスワード")
            Me.columnA014_備考 = MyBase.Columns("A014_備考")
            Me.columnI000_ファイル有無 = MyBase.Columns("I000_ファイル有無")
            Me.columnI010_OpenDataBase = MyBase.Columns("I010_OpenDataBase")
            Me.columnI011_OpenRecordset = MyBase.Columns("I011_OpenRecordset")
            Me.columnA101_プロテクト = MyBase.Columns("A101_プロテクト")
            Me.columnI100_バージョン = MyBase.Columns("I100_バージョン")
            Me.columnM100_メモ = MyBase.Columns("M100_メモ")
            Me.columnM900_予備 = MyBase.Columns("M900_予備")
            Me.columnM110_地区名 = MyBase.Columns("M110_地区名")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnA000_リンクテーブル名 = New Global.System.Data.DataColumn("A000_リンクテーブル名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_リンクテーブル名)
            Me.columnA010_説明 = New Global.System.Data.DataColumn("A010_説明", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_説明)
            Me.columnA011_ファイル_MDB = New Global.System.Data.DataColumn("A011_ファイル_MDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_ファイル_MDB)
            Me.columnA012_テーブル名 = New Global.System.Data.DataColumn("A012_テーブル名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_テーブル名)
            Me.columnA013_パスワード = New Global.System.Data.DataColumn("A013_パスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_パスワード)
            Me.columnA014_備考 = New Global.System.Data.DataColumn("A014_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_備考)
            Me.columnI000_ファイル有無 = New Global.System.Data.DataColumn("I000_ファイル有無", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_ファイル有無)
            Me.columnI010_OpenDataBase = New Global.System.Data.DataColumn("I010_OpenDataBase", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_OpenDataBase)
            Me.columnI011_OpenRecordset = New Global.System.Data.DataColumn("I011_OpenRecordset", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_OpenRecordset)
            Me.columnA101_プロテクト = New Global.System.Data.DataColumn("A101_プロテクト", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA101_プロテクト)
            Me.columnI100_バージョン = New Global.System.Data.DataColumn("I100_バージョン", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI100_バージョン)
            Me.columnM100_メモ = New Global.System.Data.DataColumn("M100_メモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100_メモ)
            Me.columnM900_予備 = New Global.System.Data.DataColumn("M900_予備", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_予備)
            Me.columnM110_地区名 = New Global.System.Data.DataColumn("M110_地区名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM110_地区名)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnA000_リンクテーブル名}, true))
            Me.columnA000_リンクテーブル名.AllowDBNull = false
            Me.columnA000_リンクテーブル名.Unique = true
            Me.columnA000_リンクテーブル名.MaxLength = 50
            Me.columnA010_説明.MaxLength = 50
            Me.columnA011_ファイル_MDB.MaxLength = 255
            Me.columnA012_テーブル名.MaxLength = 50
            Me.columnA013_パスワード.MaxLength = 50
            Me.columnA014_備考.MaxLength = 50
            Me.columnA101_プロテクト.Caption = "A101"
            Me.columnA101_プロテクト.MaxLength = 50
            Me.columnI100_バージョン.Caption = "I100"
            Me.columnM100_メモ.Caption = "M100"
            Me.columnM100_メモ.MaxLength = 536870910
            Me.columnM900_予備.Caption = "M900"
            Me.columnM900_予備.MaxLength = 536870910
            Me.columnM110_地区名.Caption = "M110"
            Me.columnM110_地区名.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewS000Row() As S000Row
            Return CType(Me.NewRow,S000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New S000Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(S000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.S000RowChangedEvent) Is Nothing) Then
                RaiseEvent S000RowChanged(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.S000RowChangingEvent) Is Nothing) Then
                RaiseEvent S000RowChanging(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.S000RowDeletedEvent) Is Nothing) Then
                RaiseEvent S000RowDeleted(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.S000RowDeletingEvent) Is Nothing) Then
                RaiseEvent S000RowDeleting(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveS000Row(ByVal row As S000Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sys = New DataSet_Sys()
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
            attribute2.FixedValue = "S000DataTable"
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
    '''TableS100のための型指定された DataTable を表します。
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class S100DataTable
        Inherits Global.System.Data.TypedTableBase(Of S100Row)
        
        Private columnA000_フォーム名 As Global.System.Data.DataColumn
        
        Private columnA001_対象 As Global.System.Data.DataColumn
        
        Private columnI010_モード As Global.System.Data.DataColumn
        
        Private columnI011_標準_ユーザー As Global.System.Data.DataColumn
        
        Private columnI012_ツールNo As Global.System.Data.DataColumn
        
        Private columnL010_No_ワーク用 As Global.System.Data.DataColumn
        
        Private columnL011_No_ワーク用 As Global.System.Data.DataColumn
        
        Private columnL012_No_ワーク用 As Global.System.Data.DataColumn
        
        Private columnA010_ID_ワーク用 As Global.System.Data.DataColumn
        
        Private columnA011_ID_ワーク用 As Global.System.Data.DataColumn
        
        Private columnA012_ID_ワーク用 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "S100"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_フォーム名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_フォーム名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A001_対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_モードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_モード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I011_標準_ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_標準_ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I012_ツールNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_ツールNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L010_No_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_No_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L011_No_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_No_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L012_No_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL012_No_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_ID_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_ID_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_ID_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_ID_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012_ID_ワーク用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_ID_ワーク用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As S100Row
            Get
                Return CType(Me.Rows(index),S100Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S100RowChanging As S100RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event S100RowChanged As S100RowChangeEventHandler
        
    End Class
    
End Class
