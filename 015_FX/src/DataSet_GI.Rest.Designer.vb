Option Strict Off
Option Explicit On

'''<summary>
'''Parts of the generated DataSet_GI that its other partial files do not hold, in the generator's form.
'''</summary>
Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet

    Private tableT330 As T330DataTable

    Private tableData As DataDataTable

    Private tableT090 As T090DataTable

    Private tableT000 As T000DataTable

    Private tableT030 As T030DataTable

    Private tableT031 As T031DataTable

    Private tableT040 As T040DataTable

    Private tableTable_kaisoumeisai As Table_kaisoumeisaiDataTable

    Private tableTable_KaisouKihon As Table_KaisouKihonDataTable

    Private tableTable_Kihon As Table_KihonDataTable

    Private tableS000 As S000DataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T330() As T330DataTable
        Get
            Return Me.tableT330
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Data() As DataDataTable
        Get
            Return Me.tableData
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T090() As T090DataTable
        Get
            Return Me.tableT090
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T000() As T000DataTable
        Get
            Return Me.tableT000
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T030() As T030DataTable
        Get
            Return Me.tableT030
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T031() As T031DataTable
        Get
            Return Me.tableT031
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property T040() As T040DataTable
        Get
            Return Me.tableT040
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Table_kaisoumeisai() As Table_kaisoumeisaiDataTable
        Get
            Return Me.tableTable_kaisoumeisai
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Table_KaisouKihon() As Table_KaisouKihonDataTable
        Get
            Return Me.tableTable_KaisouKihon
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Table_Kihon() As Table_KihonDataTable
        Get
            Return Me.tableTable_Kihon
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property S000() As S000DataTable
        Get
            Return Me.tableS000
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_GI = CType(MyBase.Clone,DataSet_GI)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableT330 = CType(MyBase.Tables("T330"),T330DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT330) Is Nothing) Then
                Me.tableT330.InitVars
            End If
        End If
        Me.tableData = CType(MyBase.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableT090 = CType(MyBase.Tables("T090"),T090DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT090) Is Nothing) Then
                Me.tableT090.InitVars
            End If
        End If
        Me.tableT000 = CType(MyBase.Tables("T000"),T000DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT000) Is Nothing) Then
                Me.tableT000.InitVars
            End If
        End If
        Me.tableT030 = CType(MyBase.Tables("T030"),T030DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT030) Is Nothing) Then
                Me.tableT030.InitVars
            End If
        End If
        Me.tableT031 = CType(MyBase.Tables("T031"),T031DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT031) Is Nothing) Then
                Me.tableT031.InitVars
            End If
        End If
        Me.tableT040 = CType(MyBase.Tables("T040"),T040DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT040) Is Nothing) Then
                Me.tableT040.InitVars
            End If
        End If
        Me.tableTable_kaisoumeisai = CType(MyBase.Tables("Table_kaisoumeisai"),Table_kaisoumeisaiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_kaisoumeisai) Is Nothing) Then
                Me.tableTable_kaisoumeisai.InitVars
            End If
        End If
        Me.tableTable_KaisouKihon = CType(MyBase.Tables("Table_KaisouKihon"),Table_KaisouKihonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_KaisouKihon) Is Nothing) Then
                Me.tableTable_KaisouKihon.InitVars
            End If
        End If
        Me.tableTable_Kihon = CType(MyBase.Tables("Table_Kihon"),Table_KihonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_Kihon) Is Nothing) Then
                Me.tableTable_Kihon.InitVars
            End If
        End If
        Me.tableS000 = CType(MyBase.Tables("S000"),S000DataTable)
        If (initTable = true) Then
            If (Not (Me.tableS000) Is Nothing) Then
                Me.tableS000.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_GI"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.tableT330 = New T330DataTable()
        MyBase.Tables.Add(Me.tableT330)
        Me.tableData = New DataDataTable()
        MyBase.Tables.Add(Me.tableData)
        Me.tableT090 = New T090DataTable()
        MyBase.Tables.Add(Me.tableT090)
        Me.tableT000 = New T000DataTable()
        MyBase.Tables.Add(Me.tableT000)
        Me.tableT030 = New T030DataTable()
        MyBase.Tables.Add(Me.tableT030)
        Me.tableT031 = New T031DataTable()
        MyBase.Tables.Add(Me.tableT031)
        Me.tableT040 = New T040DataTable()
        MyBase.Tables.Add(Me.tableT040)
        Me.tableTable_kaisoumeisai = New Table_kaisoumeisaiDataTable(true)
        MyBase.Tables.Add(Me.tableTable_kaisoumeisai)
        Me.tableTable_KaisouKihon = New Table_KaisouKihonDataTable()
        MyBase.Tables.Add(Me.tableTable_KaisouKihon)
        Me.tableTable_Kihon = New Table_KihonDataTable()
        MyBase.Tables.Add(Me.tableTable_Kihon)
        Me.tableS000 = New S000DataTable()
        MyBase.Tables.Add(Me.tableS000)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub T330RowChangeEventHandler(ByVal sender As Object, ByVal e As T330RowChangeEvent)

    Public Delegate Sub DataRowChangeEventHandler(ByVal sender As Object, ByVal e As DataRowChangeEvent)

    Public Delegate Sub T090RowChangeEventHandler(ByVal sender As Object, ByVal e As T090RowChangeEvent)

    Public Delegate Sub T000RowChangeEventHandler(ByVal sender As Object, ByVal e As T000RowChangeEvent)

    Public Delegate Sub T030RowChangeEventHandler(ByVal sender As Object, ByVal e As T030RowChangeEvent)

    Public Delegate Sub T031RowChangeEventHandler(ByVal sender As Object, ByVal e As T031RowChangeEvent)

    Public Delegate Sub T040RowChangeEventHandler(ByVal sender As Object, ByVal e As T040RowChangeEvent)

    Public Delegate Sub Table_kaisoumeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_kaisoumeisaiRowChangeEvent)

    Public Delegate Sub Table_KaisouKihonRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_KaisouKihonRowChangeEvent)

    Public Delegate Sub Table_KihonRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_KihonRowChangeEvent)

    Public Delegate Sub S000RowChangeEventHandler(ByVal sender As Object, ByVal e As S000RowChangeEvent)

    Partial Public Class T330Row
        Inherits Global.System.Data.DataRow

        Private tableT330 As T330DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT330 = CType(Me.Table,T330DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L000() As Integer
            Get
                Return CType(Me(Me.tableT330.L000Column),Integer)
            End Get
            Set
                Me(Me.tableT330.L000Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A000() As String
            Get
                Return CType(Me(Me.tableT330.A000Column),String)
            End Get
            Set
                Me(Me.tableT330.A000Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property I000() As Short
            Get
                Return CType(Me(Me.tableT330.I000Column),Short)
            End Get
            Set
                Me(Me.tableT330.I000Column) = value
            End Set
        End Property
    End Class

    Public Class T330RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T330Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T330Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T330Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DataRow
        Inherits Global.System.Data.DataRow

        Private tableData As DataDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData = CType(Me.Table,DataDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A000() As String
            Get
                Return CType(Me(Me.tableData.A000Column),String)
            End Get
            Set
                Me(Me.tableData.A000Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property I000() As Short
            Get
                Try 
                    Return CType(Me(Me.tableData.I000Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'I000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.I000Column) = value
            End Set
        End Property
    End Class

    Public Class DataRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DataRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class T090DataTable
        Inherits Global.System.Data.TypedTableBase(Of T090Row)

        Private columnB000 As Global.System.Data.DataColumn

        Private columnL000 As Global.System.Data.DataColumn

        Private columnL001 As Global.System.Data.DataColumn

        Private columnL002 As Global.System.Data.DataColumn

        Private columnL003 As Global.System.Data.DataColumn

        Private columnL004 As Global.System.Data.DataColumn

        Private columnA006 As Global.System.Data.DataColumn

        Private columnA007 As Global.System.Data.DataColumn

        Private columnA008 As Global.System.Data.DataColumn

        Private columnL010 As Global.System.Data.DataColumn

        Private columnM010 As Global.System.Data.DataColumn

        Private columnM900 As Global.System.Data.DataColumn

        Public Event T090RowChanging As T090RowChangeEventHandler

        Public Event T090RowChanged As T090RowChangeEventHandler

        Public Event T090RowDeleting As T090RowChangeEventHandler

        Public Event T090RowDeleted As T090RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T090"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T090Row
            Get
                Return CType(Me.Rows(index),T090Row)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddT090Row(ByVal row As T090Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T090DataTable = CType(MyBase.Clone,T090DataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T090DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnB000 = MyBase.Columns("B000")
            Me.columnL000 = MyBase.Columns("L000")
            Me.columnL001 = MyBase.Columns("L001")
            Me.columnL002 = MyBase.Columns("L002")
            Me.columnL003 = MyBase.Columns("L003")
            Me.columnL004 = MyBase.Columns("L004")
            Me.columnA006 = MyBase.Columns("A006")
            Me.columnA007 = MyBase.Columns("A007")
            Me.columnA008 = MyBase.Columns("A008")
            Me.columnL010 = MyBase.Columns("L010")
            Me.columnM010 = MyBase.Columns("M010")
            Me.columnM900 = MyBase.Columns("M900")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnB000 = New Global.System.Data.DataColumn("B000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000)
            Me.columnL000 = New Global.System.Data.DataColumn("L000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000)
            Me.columnL001 = New Global.System.Data.DataColumn("L001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001)
            Me.columnL002 = New Global.System.Data.DataColumn("L002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002)
            Me.columnL003 = New Global.System.Data.DataColumn("L003", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003)
            Me.columnL004 = New Global.System.Data.DataColumn("L004", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL004)
            Me.columnA006 = New Global.System.Data.DataColumn("A006", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006)
            Me.columnA007 = New Global.System.Data.DataColumn("A007", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007)
            Me.columnA008 = New Global.System.Data.DataColumn("A008", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008)
            Me.columnL010 = New Global.System.Data.DataColumn("L010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010)
            Me.columnM010 = New Global.System.Data.DataColumn("M010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010)
            Me.columnM900 = New Global.System.Data.DataColumn("M900", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewT090Row() As T090Row
            Return CType(Me.NewRow,T090Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T090Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T090Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T090RowChanged(Me, New T090RowChangeEvent(CType(e.Row,T090Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T090RowChanging(Me, New T090RowChangeEvent(CType(e.Row,T090Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T090RowDeleted(Me, New T090RowChangeEvent(CType(e.Row,T090Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T090RowDeleting(Me, New T090RowChangeEvent(CType(e.Row,T090Row), e.Action))
        End Sub
    End Class

    Public Class T090RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T090Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T090Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T090Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class T000DataTable
        Inherits Global.System.Data.TypedTableBase(Of T000Row)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T000"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL005
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T000Row
            Get
                Return CType(Me.Rows(index),T000Row)
            End Get
        End Property
    End Class

    Public Class T000RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T000Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T000Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T000Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class T030DataTable
        Inherits Global.System.Data.TypedTableBase(Of T030Row)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA029
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property E010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL029
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T030Row
            Get
                Return CType(Me.Rows(index),T030Row)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddT030Row(ByVal row As T030Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T030DataTable = CType(MyBase.Clone,T030DataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T030DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnB000 = MyBase.Columns("B000")
            Me.columnL000 = MyBase.Columns("L000")
            Me.columnL001 = MyBase.Columns("L001")
            Me.columnA008 = MyBase.Columns("A008")
            Me.columnI000 = MyBase.Columns("I000")
            Me.columnA010 = MyBase.Columns("A010")
            Me.columnA011 = MyBase.Columns("A011")
            Me.columnA012 = MyBase.Columns("A012")
            Me.columnA013 = MyBase.Columns("A013")
            Me.columnA015 = MyBase.Columns("A015")
            Me.columnA016 = MyBase.Columns("A016")
            Me.columnA017 = MyBase.Columns("A017")
            Me.columnA020 = MyBase.Columns("A020")
            Me.columnA021 = MyBase.Columns("A021")
            Me.columnA022 = MyBase.Columns("A022")
            Me.columnA023 = MyBase.Columns("A023")
            Me.columnA024 = MyBase.Columns("A024")
            Me.columnA025 = MyBase.Columns("A025")
            Me.columnA026 = MyBase.Columns("A026")
            Me.columnA027 = MyBase.Columns("A027")
            Me.columnA028 = MyBase.Columns("A028")
            Me.columnA029 = MyBase.Columns("A029")
            Me.columnA030 = MyBase.Columns("A030")
            Me.columnA031 = MyBase.Columns("A031")
            Me.columnA032 = MyBase.Columns("A032")
            Me.columnA033 = MyBase.Columns("A033")
            Me.columnA034 = MyBase.Columns("A034")
            Me.columnA035 = MyBase.Columns("A035")
            Me.columnC010 = MyBase.Columns("C010")
            Me.columnC011 = MyBase.Columns("C011")
            Me.columnC012 = MyBase.Columns("C012")
            Me.columnC013 = MyBase.Columns("C013")
            Me.columnC014 = MyBase.Columns("C014")
            Me.columnC015 = MyBase.Columns("C015")
            Me.columnD010 = MyBase.Columns("D010")
            Me.columnD011 = MyBase.Columns("D011")
            Me.columnD012 = MyBase.Columns("D012")
            Me.columnD013 = MyBase.Columns("D013")
            Me.columnD014 = MyBase.Columns("D014")
            Me.columnD015 = MyBase.Columns("D015")
            Me.columnD016 = MyBase.Columns("D016")
            Me.columnD017 = MyBase.Columns("D017")
            Me.columnD018 = MyBase.Columns("D018")
            Me.columnD019 = MyBase.Columns("D019")
            Me.columnD020 = MyBase.Columns("D020")
            Me.columnE010 = MyBase.Columns("E010")
            Me.columnI010 = MyBase.Columns("I010")
            Me.columnI011 = MyBase.Columns("I011")
            Me.columnI012 = MyBase.Columns("I012")
            Me.columnI013 = MyBase.Columns("I013")
            Me.columnI014 = MyBase.Columns("I014")
            Me.columnI015 = MyBase.Columns("I015")
            Me.columnI016 = MyBase.Columns("I016")
            Me.columnI017 = MyBase.Columns("I017")
            Me.columnI018 = MyBase.Columns("I018")
            Me.columnI019 = MyBase.Columns("I019")
            Me.columnL010 = MyBase.Columns("L010")
            Me.columnL011 = MyBase.Columns("L011")
            Me.columnL012 = MyBase.Columns("L012")
            Me.columnL013 = MyBase.Columns("L013")
            Me.columnL014 = MyBase.Columns("L014")
            Me.columnL015 = MyBase.Columns("L015")
            Me.columnL020 = MyBase.Columns("L020")
            Me.columnL021 = MyBase.Columns("L021")
            Me.columnL022 = MyBase.Columns("L022")
            Me.columnL023 = MyBase.Columns("L023")
            Me.columnL024 = MyBase.Columns("L024")
            Me.columnL025 = MyBase.Columns("L025")
            Me.columnL026 = MyBase.Columns("L026")
            Me.columnL027 = MyBase.Columns("L027")
            Me.columnL028 = MyBase.Columns("L028")
            Me.columnL029 = MyBase.Columns("L029")
            Me.columnM010 = MyBase.Columns("M010")
            Me.columnM011 = MyBase.Columns("M011")
            Me.columnM012 = MyBase.Columns("M012")
            Me.columnM013 = MyBase.Columns("M013")
            Me.columnM014 = MyBase.Columns("M014")
            Me.columnM015 = MyBase.Columns("M015")
            Me.columnY010 = MyBase.Columns("Y010")
            Me.columnY011 = MyBase.Columns("Y011")
            Me.columnY012 = MyBase.Columns("Y012")
            Me.columnY013 = MyBase.Columns("Y013")
            Me.columnM900 = MyBase.Columns("M900")
        End Sub
    End Class

    Public Class T030RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T030Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T030Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T030Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class T031DataTable
        Inherits Global.System.Data.TypedTableBase(Of T031Row)

        Private columnB000 As Global.System.Data.DataColumn

        Private columnL000 As Global.System.Data.DataColumn

        Private columnL001 As Global.System.Data.DataColumn

        Private columnA001 As Global.System.Data.DataColumn

        Private columnA006 As Global.System.Data.DataColumn

        Private columnA007 As Global.System.Data.DataColumn

        Private columnA008 As Global.System.Data.DataColumn

        Private columnL006 As Global.System.Data.DataColumn

        Private columnL007 As Global.System.Data.DataColumn

        Private columnI000 As Global.System.Data.DataColumn

        Private columnI001 As Global.System.Data.DataColumn

        Private columnI002 As Global.System.Data.DataColumn

        Private columnI003 As Global.System.Data.DataColumn

        Private columnI004 As Global.System.Data.DataColumn

        Private columnI005 As Global.System.Data.DataColumn

        Private columnD000 As Global.System.Data.DataColumn

        Private columnD001 As Global.System.Data.DataColumn

        Private columnD010 As Global.System.Data.DataColumn

        Private columnD011 As Global.System.Data.DataColumn

        Private columnD012 As Global.System.Data.DataColumn

        Private columnD013 As Global.System.Data.DataColumn

        Private columnD014 As Global.System.Data.DataColumn

        Private columnD015 As Global.System.Data.DataColumn

        Private columnE010 As Global.System.Data.DataColumn

        Private columnC010 As Global.System.Data.DataColumn

        Private columnC011 As Global.System.Data.DataColumn

        Private columnI010 As Global.System.Data.DataColumn

        Private columnI011 As Global.System.Data.DataColumn

        Private columnL010 As Global.System.Data.DataColumn

        Private columnI015 As Global.System.Data.DataColumn

        Private columnI016 As Global.System.Data.DataColumn

        Private columnI012 As Global.System.Data.DataColumn

        Private columnI013 As Global.System.Data.DataColumn

        Private columnL011 As Global.System.Data.DataColumn

        Private columnI017 As Global.System.Data.DataColumn

        Private columnI018 As Global.System.Data.DataColumn

        Private columnI020 As Global.System.Data.DataColumn

        Private columnI021 As Global.System.Data.DataColumn

        Private columnI022 As Global.System.Data.DataColumn

        Private columnI023 As Global.System.Data.DataColumn

        Private columnI030 As Global.System.Data.DataColumn

        Private columnI031 As Global.System.Data.DataColumn

        Private columnI032 As Global.System.Data.DataColumn

        Private columnI033 As Global.System.Data.DataColumn

        Private columnI040 As Global.System.Data.DataColumn

        Private columnI041 As Global.System.Data.DataColumn

        Private columnI042 As Global.System.Data.DataColumn

        Private columnI043 As Global.System.Data.DataColumn

        Private columnI050 As Global.System.Data.DataColumn

        Private columnI051 As Global.System.Data.DataColumn

        Private columnI052 As Global.System.Data.DataColumn

        Private columnI053 As Global.System.Data.DataColumn

        Private columnI054 As Global.System.Data.DataColumn

        Private columnI055 As Global.System.Data.DataColumn

        Private columnI056 As Global.System.Data.DataColumn

        Private columnI057 As Global.System.Data.DataColumn

        Private columnI058 As Global.System.Data.DataColumn

        Private columnI059 As Global.System.Data.DataColumn

        Private columnI060 As Global.System.Data.DataColumn

        Private columnI061 As Global.System.Data.DataColumn

        Private columnI062 As Global.System.Data.DataColumn

        Private columnI063 As Global.System.Data.DataColumn

        Private columnI064 As Global.System.Data.DataColumn

        Private columnI065 As Global.System.Data.DataColumn

        Private columnI066 As Global.System.Data.DataColumn

        Private columnI067 As Global.System.Data.DataColumn

        Private columnI068 As Global.System.Data.DataColumn

        Private columnI069 As Global.System.Data.DataColumn

        Private columnI070 As Global.System.Data.DataColumn

        Private columnI071 As Global.System.Data.DataColumn

        Private columnI072 As Global.System.Data.DataColumn

        Private columnI073 As Global.System.Data.DataColumn

        Private columnI074 As Global.System.Data.DataColumn

        Private columnI075 As Global.System.Data.DataColumn

        Private columnI076 As Global.System.Data.DataColumn

        Private columnI077 As Global.System.Data.DataColumn

        Private columnI078 As Global.System.Data.DataColumn

        Private columnI079 As Global.System.Data.DataColumn

        Private columnI080 As Global.System.Data.DataColumn

        Private columnI081 As Global.System.Data.DataColumn

        Private columnI082 As Global.System.Data.DataColumn

        Private columnI083 As Global.System.Data.DataColumn

        Private columnI084 As Global.System.Data.DataColumn

        Private columnI085 As Global.System.Data.DataColumn

        Private columnI086 As Global.System.Data.DataColumn

        Private columnI087 As Global.System.Data.DataColumn

        Private columnI088 As Global.System.Data.DataColumn

        Private columnI089 As Global.System.Data.DataColumn

        Private columnL020 As Global.System.Data.DataColumn

        Private columnL021 As Global.System.Data.DataColumn

        Private columnL022 As Global.System.Data.DataColumn

        Private columnL023 As Global.System.Data.DataColumn

        Private columnL024 As Global.System.Data.DataColumn

        Private columnL025 As Global.System.Data.DataColumn

        Private columnL026 As Global.System.Data.DataColumn

        Private columnL027 As Global.System.Data.DataColumn

        Private columnL028 As Global.System.Data.DataColumn

        Private columnL029 As Global.System.Data.DataColumn

        Private columnL030 As Global.System.Data.DataColumn

        Private columnL031 As Global.System.Data.DataColumn

        Private columnL032 As Global.System.Data.DataColumn

        Private columnL033 As Global.System.Data.DataColumn

        Private columnL034 As Global.System.Data.DataColumn

        Private columnL035 As Global.System.Data.DataColumn

        Private columnL036 As Global.System.Data.DataColumn

        Private columnL037 As Global.System.Data.DataColumn

        Private columnL038 As Global.System.Data.DataColumn

        Private columnL039 As Global.System.Data.DataColumn

        Private columnA010 As Global.System.Data.DataColumn

        Private columnA011 As Global.System.Data.DataColumn

        Private columnA012 As Global.System.Data.DataColumn

        Private columnA013 As Global.System.Data.DataColumn

        Private columnA014 As Global.System.Data.DataColumn

        Private columnA015 As Global.System.Data.DataColumn

        Private columnA016 As Global.System.Data.DataColumn

        Private columnA017 As Global.System.Data.DataColumn

        Private columnA018 As Global.System.Data.DataColumn

        Private columnA019 As Global.System.Data.DataColumn

        Private columnA020 As Global.System.Data.DataColumn

        Private columnA021 As Global.System.Data.DataColumn

        Private columnA022 As Global.System.Data.DataColumn

        Private columnA023 As Global.System.Data.DataColumn

        Private columnA024 As Global.System.Data.DataColumn

        Private columnA025 As Global.System.Data.DataColumn

        Private columnA026 As Global.System.Data.DataColumn

        Private columnA027 As Global.System.Data.DataColumn

        Private columnA028 As Global.System.Data.DataColumn

        Private columnA029 As Global.System.Data.DataColumn

        Private columnA030 As Global.System.Data.DataColumn

        Private columnA031 As Global.System.Data.DataColumn

        Private columnA032 As Global.System.Data.DataColumn

        Private columnA033 As Global.System.Data.DataColumn

        Private columnA034 As Global.System.Data.DataColumn

        Private columnA035 As Global.System.Data.DataColumn

        Private columnA036 As Global.System.Data.DataColumn

        Private columnA037 As Global.System.Data.DataColumn

        Private columnA038 As Global.System.Data.DataColumn

        Private columnA039 As Global.System.Data.DataColumn

        Private columnA040 As Global.System.Data.DataColumn

        Private columnA041 As Global.System.Data.DataColumn

        Private columnA042 As Global.System.Data.DataColumn

        Private columnA043 As Global.System.Data.DataColumn

        Private columnA044 As Global.System.Data.DataColumn

        Private columnA045 As Global.System.Data.DataColumn

        Private columnA046 As Global.System.Data.DataColumn

        Private columnA047 As Global.System.Data.DataColumn

        Private columnA048 As Global.System.Data.DataColumn

        Private columnA049 As Global.System.Data.DataColumn

        Private columnM010 As Global.System.Data.DataColumn

        Private columnM011 As Global.System.Data.DataColumn

        Private columnM012 As Global.System.Data.DataColumn

        Private columnM013 As Global.System.Data.DataColumn

        Private columnM014 As Global.System.Data.DataColumn

        Private columnM015 As Global.System.Data.DataColumn

        Private columnM020 As Global.System.Data.DataColumn

        Private columnM021 As Global.System.Data.DataColumn

        Private columnM022 As Global.System.Data.DataColumn

        Private columnM023 As Global.System.Data.DataColumn

        Private columnM024 As Global.System.Data.DataColumn

        Private columnM025 As Global.System.Data.DataColumn

        Private columnM030 As Global.System.Data.DataColumn

        Private columnM031 As Global.System.Data.DataColumn

        Private columnM032 As Global.System.Data.DataColumn

        Private columnM033 As Global.System.Data.DataColumn

        Private columnM034 As Global.System.Data.DataColumn

        Private columnM035 As Global.System.Data.DataColumn

        Private columnM100 As Global.System.Data.DataColumn

        Private columnM101 As Global.System.Data.DataColumn

        Private columnM102 As Global.System.Data.DataColumn

        Private columnM103 As Global.System.Data.DataColumn

        Private columnM104 As Global.System.Data.DataColumn

        Private columnM105 As Global.System.Data.DataColumn

        Private columnM106 As Global.System.Data.DataColumn

        Private columnM107 As Global.System.Data.DataColumn

        Private columnM108 As Global.System.Data.DataColumn

        Private columnM109 As Global.System.Data.DataColumn

        Private columnM110 As Global.System.Data.DataColumn

        Private columnM111 As Global.System.Data.DataColumn

        Private columnM112 As Global.System.Data.DataColumn

        Private columnM113 As Global.System.Data.DataColumn

        Private columnM114 As Global.System.Data.DataColumn

        Private columnM115 As Global.System.Data.DataColumn

        Private columnM116 As Global.System.Data.DataColumn

        Private columnM117 As Global.System.Data.DataColumn

        Private columnM118 As Global.System.Data.DataColumn

        Private columnM119 As Global.System.Data.DataColumn

        Private columnM150 As Global.System.Data.DataColumn

        Private columnM151 As Global.System.Data.DataColumn

        Private columnM152 As Global.System.Data.DataColumn

        Private columnM153 As Global.System.Data.DataColumn

        Private columnM154 As Global.System.Data.DataColumn

        Private columnM155 As Global.System.Data.DataColumn

        Private columnM156 As Global.System.Data.DataColumn

        Private columnM157 As Global.System.Data.DataColumn

        Private columnM158 As Global.System.Data.DataColumn

        Private columnM159 As Global.System.Data.DataColumn

        Private columnS010 As Global.System.Data.DataColumn

        Private columnS020 As Global.System.Data.DataColumn

        Private columnS021 As Global.System.Data.DataColumn

        Private columnS022 As Global.System.Data.DataColumn

        Private columnS023 As Global.System.Data.DataColumn

        Private columnS024 As Global.System.Data.DataColumn

        Private columnS030 As Global.System.Data.DataColumn

        Private columnS031 As Global.System.Data.DataColumn

        Private columnS032 As Global.System.Data.DataColumn

        Private columnS033 As Global.System.Data.DataColumn

        Private columnS034 As Global.System.Data.DataColumn

        Private columnS035 As Global.System.Data.DataColumn

        Private columnS036 As Global.System.Data.DataColumn

        Private columnS037 As Global.System.Data.DataColumn

        Private columnS038 As Global.System.Data.DataColumn

        Private columnS039 As Global.System.Data.DataColumn

        Private columnM900 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T031"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI002
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI003
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI004
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI005
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property E010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI054
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI055
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I056Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI056
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I057Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI057
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I058Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI058
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I059Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI059
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I060Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI060
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I061Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI061
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI062
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I063Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI063
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I064Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI064
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I065Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI065
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I066Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI066
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I067Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI067
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I068Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI068
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I069Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI069
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I070Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI070
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I071Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI071
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I072Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI072
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I073Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI073
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I074Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI074
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I075Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI075
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I076Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI076
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I077Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI077
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I078Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI078
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I079Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI079
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I080Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI080
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I081Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI081
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I082Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI082
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I083Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI083
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I084Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI084
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I085Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI085
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I086Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI086
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I087Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI087
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I088Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI088
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I089Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI089
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL029
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL036
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL037
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL038
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL039
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA029
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA036
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA037
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA038
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA039
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA041
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA042
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA043
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA044
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA045
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A046Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA046
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A047Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA047
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A048Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA048
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A049Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA049
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M101Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM101
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M102Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM102
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M103Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM103
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M104Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM104
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M105Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM105
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M106Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM106
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M107Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM107
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M108Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM108
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M109Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM109
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M110Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM110
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M111Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM111
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M112Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM112
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M113Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM113
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M114Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM114
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M115Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM115
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M116Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM116
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M117Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM117
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M118Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM118
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewT031Row() As T031Row
            Return CType(Me.NewRow,T031Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T031Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T031Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T031RowChanged(Me, New T031RowChangeEvent(CType(e.Row,T031Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T031RowChanging(Me, New T031RowChangeEvent(CType(e.Row,T031Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T031RowDeleted(Me, New T031RowChangeEvent(CType(e.Row,T031Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T031RowDeleting(Me, New T031RowChangeEvent(CType(e.Row,T031Row), e.Action))
        End Sub
    End Class

    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT031 = CType(Me.Table,T031DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L000() As Integer
            Get
                Return CType(Me(Me.tableT031.L000Column),Integer)
            End Get
            Set
                Me(Me.tableT031.L000Column) = value
            End Set
        End Property
    End Class

    Public Class T031RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T031Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T031Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T031Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class T040DataTable
        Inherits Global.System.Data.TypedTableBase(Of T040Row)

        Private columnB000 As Global.System.Data.DataColumn

        Private columnL000 As Global.System.Data.DataColumn

        Private columnL001 As Global.System.Data.DataColumn

        Private columnL002 As Global.System.Data.DataColumn

        Private columnL005 As Global.System.Data.DataColumn

        Private columnD000 As Global.System.Data.DataColumn

        Private columnI000 As Global.System.Data.DataColumn

        Private columnI001 As Global.System.Data.DataColumn

        Private columnI002 As Global.System.Data.DataColumn

        Private columnA000 As Global.System.Data.DataColumn

        Private columnA001 As Global.System.Data.DataColumn

        Private columnA003 As Global.System.Data.DataColumn

        Private columnA004 As Global.System.Data.DataColumn

        Private columnA006 As Global.System.Data.DataColumn

        Private columnA007 As Global.System.Data.DataColumn

        Private columnA008 As Global.System.Data.DataColumn

        Private columnA010 As Global.System.Data.DataColumn

        Private columnA011 As Global.System.Data.DataColumn

        Private columnA012 As Global.System.Data.DataColumn

        Private columnA013 As Global.System.Data.DataColumn

        Private columnA014 As Global.System.Data.DataColumn

        Private columnA015 As Global.System.Data.DataColumn

        Private columnA016 As Global.System.Data.DataColumn

        Private columnA017 As Global.System.Data.DataColumn

        Private columnD010 As Global.System.Data.DataColumn

        Private columnD011 As Global.System.Data.DataColumn

        Private columnD012 As Global.System.Data.DataColumn

        Private columnD013 As Global.System.Data.DataColumn

        Private columnC010 As Global.System.Data.DataColumn

        Private columnC011 As Global.System.Data.DataColumn

        Private columnC012 As Global.System.Data.DataColumn

        Private columnC013 As Global.System.Data.DataColumn

        Private columnC014 As Global.System.Data.DataColumn

        Private columnC015 As Global.System.Data.DataColumn

        Private columnO010 As Global.System.Data.DataColumn

        Private columnC020 As Global.System.Data.DataColumn

        Private columnC030 As Global.System.Data.DataColumn

        Private columnC031 As Global.System.Data.DataColumn

        Private columnC032 As Global.System.Data.DataColumn

        Private columnC033 As Global.System.Data.DataColumn

        Private columnC034 As Global.System.Data.DataColumn

        Private columnC035 As Global.System.Data.DataColumn

        Private columnO030 As Global.System.Data.DataColumn

        Private columnO031 As Global.System.Data.DataColumn

        Private columnO035 As Global.System.Data.DataColumn

        Private columnI010 As Global.System.Data.DataColumn

        Private columnI011 As Global.System.Data.DataColumn

        Private columnI012 As Global.System.Data.DataColumn

        Private columnI013 As Global.System.Data.DataColumn

        Private columnI014 As Global.System.Data.DataColumn

        Private columnI015 As Global.System.Data.DataColumn

        Private columnM010 As Global.System.Data.DataColumn

        Private columnM011 As Global.System.Data.DataColumn

        Private columnM012 As Global.System.Data.DataColumn

        Private columnM013 As Global.System.Data.DataColumn

        Private columnM014 As Global.System.Data.DataColumn

        Private columnM015 As Global.System.Data.DataColumn

        Private columnI020 As Global.System.Data.DataColumn

        Private columnI021 As Global.System.Data.DataColumn

        Private columnI022 As Global.System.Data.DataColumn

        Private columnI023 As Global.System.Data.DataColumn

        Private columnI024 As Global.System.Data.DataColumn

        Private columnI025 As Global.System.Data.DataColumn

        Private columnI026 As Global.System.Data.DataColumn

        Private columnI027 As Global.System.Data.DataColumn

        Private columnI028 As Global.System.Data.DataColumn

        Private columnA020 As Global.System.Data.DataColumn

        Private columnC040 As Global.System.Data.DataColumn

        Private columnO040 As Global.System.Data.DataColumn

        Private columnM100 As Global.System.Data.DataColumn

        Private columnM150 As Global.System.Data.DataColumn

        Private columnA030 As Global.System.Data.DataColumn

        Private columnI030 As Global.System.Data.DataColumn

        Private columnI031 As Global.System.Data.DataColumn

        Private columnI032 As Global.System.Data.DataColumn

        Private columnM030 As Global.System.Data.DataColumn

        Private columnM031 As Global.System.Data.DataColumn

        Private columnM032 As Global.System.Data.DataColumn

        Private columnM033 As Global.System.Data.DataColumn

        Private columnM034 As Global.System.Data.DataColumn

        Private columnI033 As Global.System.Data.DataColumn

        Private columnI034 As Global.System.Data.DataColumn

        Private columnI035 As Global.System.Data.DataColumn

        Private columnA040 As Global.System.Data.DataColumn

        Private columnI040 As Global.System.Data.DataColumn

        Private columnI041 As Global.System.Data.DataColumn

        Private columnI042 As Global.System.Data.DataColumn

        Private columnI043 As Global.System.Data.DataColumn

        Private columnI044 As Global.System.Data.DataColumn

        Private columnI045 As Global.System.Data.DataColumn

        Private columnA050 As Global.System.Data.DataColumn

        Private columnA051 As Global.System.Data.DataColumn

        Private columnA052 As Global.System.Data.DataColumn

        Private columnA053 As Global.System.Data.DataColumn

        Private columnC050 As Global.System.Data.DataColumn

        Private columnC051 As Global.System.Data.DataColumn

        Private columnC052 As Global.System.Data.DataColumn

        Private columnC053 As Global.System.Data.DataColumn

        Private columnM900 As Global.System.Data.DataColumn

        Private columnI050 As Global.System.Data.DataColumn

        Private columnI051 As Global.System.Data.DataColumn

        Private columnI052 As Global.System.Data.DataColumn

        Private columnI053 As Global.System.Data.DataColumn

        Private columnI054 As Global.System.Data.DataColumn

        Private columnI055 As Global.System.Data.DataColumn

        Private columnS010 As Global.System.Data.DataColumn

        Private columnS030 As Global.System.Data.DataColumn

        Private columnS031 As Global.System.Data.DataColumn

        Private columnS032 As Global.System.Data.DataColumn

        Private columnS033 As Global.System.Data.DataColumn

        Private columnS034 As Global.System.Data.DataColumn

        Private columnS035 As Global.System.Data.DataColumn

        Private columnS036 As Global.System.Data.DataColumn

        Private columnS037 As Global.System.Data.DataColumn

        Private columnS038 As Global.System.Data.DataColumn

        Private columnS039 As Global.System.Data.DataColumn

        Private columnA018 As Global.System.Data.DataColumn

        Private columnA019 As Global.System.Data.DataColumn

        Public Event T040RowChanging As T040RowChangeEventHandler

        Public Event T040RowChanged As T040RowChangeEventHandler

        Public Event T040RowDeleting As T040RowChangeEventHandler

        Public Event T040RowDeleted As T040RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T040"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL005
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI002
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property O010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property O030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property O031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property O035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property O040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM150
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI044
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI045
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI054
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property I055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI055
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS036
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS037
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS038
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS039
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T040Row
            Get
                Return CType(Me.Rows(index),T040Row)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddT040Row(ByVal row As T040Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T040DataTable = CType(MyBase.Clone,T040DataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T040DataTable()
        End Function
    End Class

    Public Class T040RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T040Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T040Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T040Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Table_kaisoumeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_kaisoumeisaiRow)

        Public Event Table_kaisoumeisaiRowChanging As Table_kaisoumeisaiRowChangeEventHandler

        Public Event Table_kaisoumeisaiRowChanged As Table_kaisoumeisaiRowChangeEventHandler

        Public Event Table_kaisoumeisaiRowDeleting As Table_kaisoumeisaiRowChangeEventHandler

        Public Event Table_kaisoumeisaiRowDeleted As Table_kaisoumeisaiRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "Table_KaisouMeisai"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KubunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKubun
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A003
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A004
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A006
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A007
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_D010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_D010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_D011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_D011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_D012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_D012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_D013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_D013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_O010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_O010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_O030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_O030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_O031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_O031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_O035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_O035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_O040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_O040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M150
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I040Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I040
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I041Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I041
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I042Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I042
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I043Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I043
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I044Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I044
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I045Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I045
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_A053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_A053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I050
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I051Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I051
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I052Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I052
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I053
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I054Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I054
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_I055Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_I055
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S036Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S036
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S037Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S037
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S038
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_S039Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_S039
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_M900
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C060C064Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C060C064
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C061C062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C061C062
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T040_C011xO010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT040_C011xO010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Table_kaisoumeisaiRow
            Get
                Return CType(Me.Rows(index),Table_kaisoumeisaiRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTable_kaisoumeisaiRow(ByVal row As Table_kaisoumeisaiRow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Partial Public Class Table_kaisoumeisaiRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_kaisoumeisai = CType(Me.Table,Table_kaisoumeisaiDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.ID1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_kaisoumeisai' にある列 'ID1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.ID1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.ID2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_kaisoumeisai' にある列 'ID2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.ID2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.ParentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_kaisoumeisai' にある列 'ParentID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.ParentIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Line() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.LineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_kaisoumeisai' にある列 'Line' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.LineColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kubun() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.KubunColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_kaisoumeisai' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.KubunColumn) = value
            End Set
        End Property
    End Class

    Public Class Table_kaisoumeisaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Table_kaisoumeisaiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Table_kaisoumeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Table_kaisoumeisaiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Table_KaisouKihonDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_KaisouKihonRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Table_KaisouKihon"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KubunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKubun
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T090_M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT090_M010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_B000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L001
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A008
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I000
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A021
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A022
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A023
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A024
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A025
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A026
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A027
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A028
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A029
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A030
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A031
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A032Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A032
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A033
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A034Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A034
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_A035Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A035
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_C015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_C015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_D020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_D020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_E010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_E010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I016
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I017
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I018
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_I019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_I019
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L010
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L011
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L012
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L013
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L014
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L015
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L020
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T030_L021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L021
            End Get
        End Property
    End Class

    Public Class Table_KaisouKihonRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Table_KaisouKihonRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Table_KaisouKihonRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Table_KaisouKihonRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Table_KihonRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_Kihon = CType(Me.Table,Table_KihonDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kubun() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_Kihon.KubunColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Kihon' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Kihon.KubunColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L000() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Kihon.L000Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Kihon' にある列 'L000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Kihon.L000Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Kihon.ID2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Kihon' にある列 'ID2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Kihon.ID2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_Kihon.TypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Kihon' にある列 'Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Kihon.TypeColumn) = value
            End Set
        End Property
    End Class

    Public Class Table_KihonRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Table_KihonRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Table_KihonRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Table_KihonRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class S000Row
        Inherits Global.System.Data.DataRow

        Private tableS000 As S000DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableS000 = CType(Me.Table,S000DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A000() As String
            Get
                Return CType(Me(Me.tableS000.A000Column),String)
            End Get
            Set
                Me(Me.tableS000.A000Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property I000() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I000Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I000Column) = value
            End Set
        End Property
    End Class

    Public Class S000RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As S000Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As S000Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As S000Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
