Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class T_HanyoDataSet
    Inherits Global.System.Data.DataSet

    Private tableT_Hanyo As T_HanyoDataTable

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
    Public ReadOnly Property T_Hanyo() As T_HanyoDataTable
        Get
            Return Me.tableT_Hanyo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As T_HanyoDataSet = CType(MyBase.Clone,T_HanyoDataSet)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableT_Hanyo = CType(MyBase.Tables("T_Hanyo"),T_HanyoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableT_Hanyo) Is Nothing) Then
                Me.tableT_Hanyo.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "T_HanyoDataSet"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.tableT_Hanyo = New T_HanyoDataTable()
        MyBase.Tables.Add(Me.tableT_Hanyo)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub T_HanyoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_HanyoRowChangeEvent)

    Partial Public Class T_HanyoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_HanyoRow)

        Private columnKeiretu As Global.System.Data.DataColumn

        Private columnKubun As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnName2 As Global.System.Data.DataColumn

        Private columnSuti As Global.System.Data.DataColumn

        Private columnSuti2 As Global.System.Data.DataColumn

        Private columnSuti3 As Global.System.Data.DataColumn

        Public Event T_HanyoRowChanging As T_HanyoRowChangeEventHandler

        Public Event T_HanyoRowChanged As T_HanyoRowChangeEventHandler

        Public Event T_HanyoRowDeleting As T_HanyoRowChangeEventHandler

        Public Event T_HanyoRowDeleted As T_HanyoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_Hanyo"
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
        Public ReadOnly Property KubunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKubun
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnName2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SutiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuti
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Suti2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuti2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Suti3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuti3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_HanyoRow
            Get
                Return CType(Me.Rows(index),T_HanyoRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddT_HanyoRow(ByVal row As T_HanyoRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_HanyoDataTable = CType(MyBase.Clone,T_HanyoDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_HanyoDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnKeiretu = MyBase.Columns("Keiretu")
            Me.columnKubun = MyBase.Columns("Kubun")
            Me.columnName = MyBase.Columns("Name")
            Me.columnName2 = MyBase.Columns("Name2")
            Me.columnSuti = MyBase.Columns("Suti")
            Me.columnSuti2 = MyBase.Columns("Suti2")
            Me.columnSuti3 = MyBase.Columns("Suti3")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnKeiretu = New Global.System.Data.DataColumn("Keiretu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeiretu)
            Me.columnKubun = New Global.System.Data.DataColumn("Kubun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKubun)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnName2 = New Global.System.Data.DataColumn("Name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName2)
            Me.columnSuti = New Global.System.Data.DataColumn("Suti", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuti)
            Me.columnSuti2 = New Global.System.Data.DataColumn("Suti2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuti2)
            Me.columnSuti3 = New Global.System.Data.DataColumn("Suti3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuti3)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewT_HanyoRow() As T_HanyoRow
            Return CType(Me.NewRow,T_HanyoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_HanyoRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_HanyoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_HanyoRowChanged(Me, New T_HanyoRowChangeEvent(CType(e.Row,T_HanyoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_HanyoRowChanging(Me, New T_HanyoRowChangeEvent(CType(e.Row,T_HanyoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_HanyoRowDeleted(Me, New T_HanyoRowChangeEvent(CType(e.Row,T_HanyoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_HanyoRowDeleting(Me, New T_HanyoRowChangeEvent(CType(e.Row,T_HanyoRow), e.Action))
        End Sub
    End Class

    Partial Public Class T_HanyoRow
        Inherits Global.System.Data.DataRow

        Private tableT_Hanyo As T_HanyoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_Hanyo = CType(Me.Table,T_HanyoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kubun() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.KubunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.KubunColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Name' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.Name2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Name2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.Name2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suti() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.SutiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Suti' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.SutiColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suti2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.Suti2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Suti2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.Suti2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suti3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_Hanyo.Suti3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_Hanyo' にある列 'Suti3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_Hanyo.Suti3Column) = value
            End Set
        End Property
    End Class

    Public Class T_HanyoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_HanyoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T_HanyoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T_HanyoRow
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
