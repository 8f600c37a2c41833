Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class DataSet_FI
    Inherits Global.System.Data.DataSet

    Private tableTable_Photo As Table_PhotoDataTable

    Private tableTable_Drawing As Table_DrawingDataTable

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
    Public ReadOnly Property Table_Photo() As Table_PhotoDataTable
        Get
            Return Me.tableTable_Photo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Table_Drawing() As Table_DrawingDataTable
        Get
            Return Me.tableTable_Drawing
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_FI = CType(MyBase.Clone,DataSet_FI)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTable_Photo = CType(MyBase.Tables("Table_Photo"),Table_PhotoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_Photo) Is Nothing) Then
                Me.tableTable_Photo.InitVars
            End If
        End If
        Me.tableTable_Drawing = CType(MyBase.Tables("Table_Drawing"),Table_DrawingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_Drawing) Is Nothing) Then
                Me.tableTable_Drawing.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_FI"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.tableTable_Photo = New Table_PhotoDataTable()
        MyBase.Tables.Add(Me.tableTable_Photo)
        Me.tableTable_Drawing = New Table_DrawingDataTable()
        MyBase.Tables.Add(Me.tableTable_Drawing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub Table_PhotoRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_PhotoRowChangeEvent)

    Public Delegate Sub Table_DrawingRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_DrawingRowChangeEvent)

    Partial Public Class Table_PhotoDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_PhotoRow)

        Private columnID1 As Global.System.Data.DataColumn

        Private columnID2 As Global.System.Data.DataColumn

        Private columnParentID As Global.System.Data.DataColumn

        Private columnLine As Global.System.Data.DataColumn

        Private columnKubun As Global.System.Data.DataColumn

        Private columnMeisyo As Global.System.Data.DataColumn

        Private columnPath As Global.System.Data.DataColumn

        Private columnDataName As Global.System.Data.DataColumn

        Private columnDataValue As Global.System.Data.DataColumn

        Public Event Table_PhotoRowChanging As Table_PhotoRowChangeEventHandler

        Public Event Table_PhotoRowChanged As Table_PhotoRowChangeEventHandler

        Public Event Table_PhotoRowDeleting As Table_PhotoRowChangeEventHandler

        Public Event Table_PhotoRowDeleted As Table_PhotoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Table_Photo"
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
        Public ReadOnly Property MeisyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisyo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Table_PhotoRow
            Get
                Return CType(Me.Rows(index),Table_PhotoRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTable_PhotoRow(ByVal row As Table_PhotoRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Table_PhotoDataTable = CType(MyBase.Clone,Table_PhotoDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Table_PhotoDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnLine = MyBase.Columns("Line")
            Me.columnKubun = MyBase.Columns("Kubun")
            Me.columnMeisyo = MyBase.Columns("Meisyo")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnDataName = MyBase.Columns("DataName")
            Me.columnDataValue = MyBase.Columns("DataValue")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            Me.columnMeisyo = New Global.System.Data.DataColumn("Meisyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisyo)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnDataName = New Global.System.Data.DataColumn("DataName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataName)
            Me.columnDataValue = New Global.System.Data.DataColumn("DataValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataValue)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTable_PhotoRow() As Table_PhotoRow
            Return CType(Me.NewRow,Table_PhotoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Table_PhotoRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Table_PhotoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Table_PhotoRowChanged(Me, New Table_PhotoRowChangeEvent(CType(e.Row,Table_PhotoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Table_PhotoRowChanging(Me, New Table_PhotoRowChangeEvent(CType(e.Row,Table_PhotoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Table_PhotoRowDeleted(Me, New Table_PhotoRowChangeEvent(CType(e.Row,Table_PhotoRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Table_PhotoRowDeleting(Me, New Table_PhotoRowChangeEvent(CType(e.Row,Table_PhotoRow), e.Action))
        End Sub
    End Class

    Partial Public Class Table_PhotoRow
        Inherits Global.System.Data.DataRow

        Private tableTable_Photo As Table_PhotoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_Photo = CType(Me.Table,Table_PhotoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.ID1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'ID1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.ID1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.ID2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'ID2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.ID2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.ParentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'ParentID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.ParentIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Line() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.LineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'Line' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.LineColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kubun() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.KubunColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.KubunColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Path() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_Photo.PathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Photo' にある列 'Path' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Photo.PathColumn) = value
            End Set
        End Property
    End Class

    Public Class Table_PhotoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Table_PhotoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Table_PhotoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Table_PhotoRow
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

    Partial Public Class Table_DrawingDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_DrawingRow)

        Private columnID1 As Global.System.Data.DataColumn

        Private columnID2 As Global.System.Data.DataColumn

        Private columnParentID As Global.System.Data.DataColumn

        Private columnLine As Global.System.Data.DataColumn

        Private columnKubun As Global.System.Data.DataColumn

        Private columnMeisyo As Global.System.Data.DataColumn

        Private columnPath As Global.System.Data.DataColumn

        Private columnDataName As Global.System.Data.DataColumn

        Private columnDataValue As Global.System.Data.DataColumn

        Public Event Table_DrawingRowChanging As Table_DrawingRowChangeEventHandler

        Public Event Table_DrawingRowChanged As Table_DrawingRowChangeEventHandler

        Public Event Table_DrawingRowDeleting As Table_DrawingRowChangeEventHandler

        Public Event Table_DrawingRowDeleted As Table_DrawingRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Table_Drawing"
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
        Public ReadOnly Property MeisyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisyo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Table_DrawingRow
            Get
                Return CType(Me.Rows(index),Table_DrawingRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTable_DrawingRow(ByVal row As Table_DrawingRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Table_DrawingDataTable = CType(MyBase.Clone,Table_DrawingDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Table_DrawingDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnLine = MyBase.Columns("Line")
            Me.columnKubun = MyBase.Columns("Kubun")
            Me.columnMeisyo = MyBase.Columns("Meisyo")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnDataName = MyBase.Columns("DataName")
            Me.columnDataValue = MyBase.Columns("DataValue")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            Me.columnMeisyo = New Global.System.Data.DataColumn("Meisyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisyo)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnDataName = New Global.System.Data.DataColumn("DataName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataName)
            Me.columnDataValue = New Global.System.Data.DataColumn("DataValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataValue)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTable_DrawingRow() As Table_DrawingRow
            Return CType(Me.NewRow,Table_DrawingRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Table_DrawingRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Table_DrawingRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Table_DrawingRowChanged(Me, New Table_DrawingRowChangeEvent(CType(e.Row,Table_DrawingRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Table_DrawingRowChanging(Me, New Table_DrawingRowChangeEvent(CType(e.Row,Table_DrawingRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Table_DrawingRowDeleted(Me, New Table_DrawingRowChangeEvent(CType(e.Row,Table_DrawingRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Table_DrawingRowDeleting(Me, New Table_DrawingRowChangeEvent(CType(e.Row,Table_DrawingRow), e.Action))
        End Sub
    End Class

    Partial Public Class Table_DrawingRow
        Inherits Global.System.Data.DataRow

        Private tableTable_Drawing As Table_DrawingDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_Drawing = CType(Me.Table,Table_DrawingDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.ID1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'ID1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.ID1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.ID2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'ID2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.ID2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.ParentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'ParentID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.ParentIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Line() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.LineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'Line' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.LineColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kubun() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.KubunColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.KubunColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Path() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_Drawing.PathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_Drawing' にある列 'Path' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_Drawing.PathColumn) = value
            End Set
        End Property
    End Class

    Public Class Table_DrawingRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Table_DrawingRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Table_DrawingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Table_DrawingRow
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
