Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ServerSet_Sys")>  _
Partial Public Class ServerSet_Sys
    Inherits Global.System.Data.DataSet
    
    Private tableS000 As S000DataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property S000() As S000DataTable
        Get
            Return Me.tableS000
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ServerSet_Sys = CType(MyBase.Clone,ServerSet_Sys)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableS000 = CType(MyBase.Tables("S000"),S000DataTable)
        If (initTable = true) Then
            If (Not (Me.tableS000) Is Nothing) Then
                Me.tableS000.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ServerSet_Sys"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ServerSet_Sys.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableS000 = New S000DataTable()
        MyBase.Tables.Add(Me.tableS000)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub S000RowChangeEventHandler(ByVal sender As Object, ByVal e As S000RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class S000RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As S000Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As S000Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As S000Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "S000"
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
        Public ReadOnly Property A000_リンクテーブル名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_リンクテーブル名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_説明Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_説明
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_ファイル_MDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_ファイル_MDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012_テーブル名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_テーブル名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_パスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_パスワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A014_備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000_ファイル有無Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_ファイル有無
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_OpenDataBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_OpenDataBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I011_OpenRecordsetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_OpenRecordset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A101_プロテクトColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA101_プロテクト
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I100_バージョンColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI100_バージョン
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M100_メモColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM100_メモ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_予備Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_予備
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M110_地区名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM110_地区名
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As S000Row
            Get
                Return CType(Me.Rows(index),S000Row)
            End Get
        End Property
        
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
            Me.columnA000_リンクテーブル名.MaxLength = 50
            Me.columnA010_説明.MaxLength = 50
            Me.columnA011_ファイル_MDB.MaxLength = 255
            Me.columnA012_テーブル名.MaxLength = 50
            Me.columnA013_パスワード.MaxLength = 50
            Me.columnA014_備考.MaxLength = 50
            Me.columnA101_プロテクト.MaxLength = 50
            Me.columnM100_メモ.MaxLength = 536870910
            Me.columnM900_予備.MaxLength = 536870910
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
            RaiseEvent S000RowChanged(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent S000RowChanging(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent S000RowDeleted(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent S000RowDeleting(Me, New S000RowChangeEvent(CType(e.Row,S000Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveS000Row(ByVal row As S000Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Partial Public Class S000Row
        Inherits Global.System.Data.DataRow
        
        Private tableS000 As S000DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableS000 = CType(Me.Table,S000DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_リンクテーブル名() As String
            Get
                Return CType(Me(Me.tableS000.A000_リンクテーブル名Column),String)
            End Get
            Set
                Me(Me.tableS000.A000_リンクテーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A010_説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A010_説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A010_説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_ファイル_MDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A011_ファイル_MDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A011_ファイル_MDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A011_ファイル_MDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012_テーブル名() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A012_テーブル名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A012_テーブル名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A012_テーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A013_パスワード() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A013_パスワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A013_パスワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A013_パスワードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A014_備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A014_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A014_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A014_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I000_ファイル有無() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I000_ファイル有無Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I000_ファイル有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I000_ファイル有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_OpenDataBase() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I010_OpenDataBaseColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I010_OpenDataBase' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I010_OpenDataBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I011_OpenRecordset() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I011_OpenRecordsetColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I011_OpenRecordset' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I011_OpenRecordsetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A101_プロテクト() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A101_プロテクトColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A101_プロテクト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A101_プロテクトColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I100_バージョン() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I100_バージョンColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I100_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I100_バージョンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M100_メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M100_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M100_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M100_メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_予備() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M900_予備Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M900_予備' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M900_予備Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M110_地区名() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M110_地区名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M110_地区名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M110_地区名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA011_ファイル_MDBNull() As Boolean
            Return Me.IsNull(Me.tableS000.A011_ファイル_MDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA011_ファイル_MDBNull()
            Me(Me.tableS000.A011_ファイル_MDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA012_テーブル名Null() As Boolean
            Return Me.IsNull(Me.tableS000.A012_テーブル名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA012_テーブル名Null()
            Me(Me.tableS000.A012_テーブル名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI011_OpenRecordsetNull() As Boolean
            Return Me.IsNull(Me.tableS000.I011_OpenRecordsetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI011_OpenRecordsetNull()
            Me(Me.tableS000.I011_OpenRecordsetColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
