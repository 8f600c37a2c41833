Option Strict Off
Option Explicit On

'''<summary>
'''Parts of the generated DataSet_FJ that its other partial files do not hold, in the generator's form.
'''</summary>
Partial Public Class DataSet_FJ
    Inherits Global.System.Data.DataSet

    Private tablePHOTOT As PHOTOTDataTable

    Private tableTable_Photo As Table_PhotoDataTable

    Private tableDRAFTT As DRAFTTDataTable

    Private tableFOLDERT As FOLDERTDataTable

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
    Public ReadOnly Property PHOTOT() As PHOTOTDataTable
        Get
            Return Me.tablePHOTOT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Table_Photo() As Table_PhotoDataTable
        Get
            Return Me.tableTable_Photo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DRAFTT() As DRAFTTDataTable
        Get
            Return Me.tableDRAFTT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property FOLDERT() As FOLDERTDataTable
        Get
            Return Me.tableFOLDERT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_FJ = CType(MyBase.Clone,DataSet_FJ)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePHOTOT = CType(MyBase.Tables("PHOTOT"),PHOTOTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePHOTOT) Is Nothing) Then
                Me.tablePHOTOT.InitVars
            End If
        End If
        Me.tableTable_Photo = CType(MyBase.Tables("Table_Photo"),Table_PhotoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTable_Photo) Is Nothing) Then
                Me.tableTable_Photo.InitVars
            End If
        End If
        Me.tableDRAFTT = CType(MyBase.Tables("DRAFTT"),DRAFTTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRAFTT) Is Nothing) Then
                Me.tableDRAFTT.InitVars
            End If
        End If
        Me.tableFOLDERT = CType(MyBase.Tables("FOLDERT"),FOLDERTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFOLDERT) Is Nothing) Then
                Me.tableFOLDERT.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_FJ"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.tablePHOTOT = New PHOTOTDataTable()
        MyBase.Tables.Add(Me.tablePHOTOT)
        Me.tableTable_Photo = New Table_PhotoDataTable()
        MyBase.Tables.Add(Me.tableTable_Photo)
        Me.tableDRAFTT = New DRAFTTDataTable()
        MyBase.Tables.Add(Me.tableDRAFTT)
        Me.tableFOLDERT = New FOLDERTDataTable()
        MyBase.Tables.Add(Me.tableFOLDERT)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub PHOTOTRowChangeEventHandler(ByVal sender As Object, ByVal e As PHOTOTRowChangeEvent)

    Public Delegate Sub Table_PhotoRowChangeEventHandler(ByVal sender As Object, ByVal e As Table_PhotoRowChangeEvent)

    Public Delegate Sub DRAFTTRowChangeEventHandler(ByVal sender As Object, ByVal e As DRAFTTRowChangeEvent)

    Public Delegate Sub FOLDERTRowChangeEventHandler(ByVal sender As Object, ByVal e As FOLDERTRowChangeEvent)

    Partial Public Class PHOTOTDataTable
        Inherits Global.System.Data.TypedTableBase(Of PHOTOTRow)

        Private columnPhotoNo As Global.System.Data.DataColumn

        Private columnFolderNo As Global.System.Data.DataColumn

        Private columnPrintFlg As Global.System.Data.DataColumn

        Private columnNohinFlg As Global.System.Data.DataColumn

        Private columnDigestFlg As Global.System.Data.DataColumn

        Private columnPListNo As Global.System.Data.DataColumn

        Private columnPhotoFileName As Global.System.Data.DataColumn

        Private columnPCol1 As Global.System.Data.DataColumn

        Private columnPCol2 As Global.System.Data.DataColumn

        Private columnPCol3 As Global.System.Data.DataColumn

        Private columnPCol4 As Global.System.Data.DataColumn

        Private columnPCol5 As Global.System.Data.DataColumn

        Private columnPCol6 As Global.System.Data.DataColumn

        Private columnPCol7 As Global.System.Data.DataColumn

        Private columnPCol8 As Global.System.Data.DataColumn

        Private columnPCol9 As Global.System.Data.DataColumn

        Private columnPCol10 As Global.System.Data.DataColumn

        Private columnPCol11 As Global.System.Data.DataColumn

        Private columnPCol12 As Global.System.Data.DataColumn

        Private columnPCol13 As Global.System.Data.DataColumn

        Private columnPCol14 As Global.System.Data.DataColumn

        Private columnPCol15 As Global.System.Data.DataColumn

        Private columnPCol16 As Global.System.Data.DataColumn

        Private columnPCol17 As Global.System.Data.DataColumn

        Private columnPCol18 As Global.System.Data.DataColumn

        Private columnPCol19 As Global.System.Data.DataColumn

        Private columnPCol20 As Global.System.Data.DataColumn

        Private columnPCol21 As Global.System.Data.DataColumn

        Private columnPCol22 As Global.System.Data.DataColumn

        Private columnPCol23 As Global.System.Data.DataColumn

        Private columnPCol24 As Global.System.Data.DataColumn

        Private columnPCol25 As Global.System.Data.DataColumn

        Private columnPCol26 As Global.System.Data.DataColumn

        Private columnPCol27 As Global.System.Data.DataColumn

        Private columnPCol28 As Global.System.Data.DataColumn

        Private columnPCol29 As Global.System.Data.DataColumn

        Private columnPCol30 As Global.System.Data.DataColumn

        Private columnPCol31 As Global.System.Data.DataColumn

        Private columnPCol32 As Global.System.Data.DataColumn

        Private columnPCol33 As Global.System.Data.DataColumn

        Private columnPCol34 As Global.System.Data.DataColumn

        Private columnPCol35 As Global.System.Data.DataColumn

        Private columnPCol36 As Global.System.Data.DataColumn

        Private columnPCol37 As Global.System.Data.DataColumn

        Private columnPCol38 As Global.System.Data.DataColumn

        Private columnPCol39 As Global.System.Data.DataColumn

        Private columnPCol40 As Global.System.Data.DataColumn

        Private columnNewPageFlg As Global.System.Data.DataColumn

        Private columnDaihyoFlg As Global.System.Data.DataColumn

        Public Event PHOTOTRowChanging As PHOTOTRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PHOTOT"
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
        Public ReadOnly Property PhotoNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FolderNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintFlg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NohinFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNohinFlg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DigestFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDigestFlg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PListNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPListNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhotoFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoFileName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol7
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol8
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol9
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol11
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol12
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol13
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol14
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol16
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol17
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol18
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol19
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol21
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol22
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol23
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol24
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol26
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol27
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol28
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol29
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol30
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol31
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol32
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol33
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol34
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PCol35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCol35
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PHOTOTRow
            Get
                Return CType(Me.Rows(index),PHOTOTRow)
            End Get
        End Property
    End Class

    Public Class PHOTOTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PHOTOTRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PHOTOTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PHOTOTRow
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

    Partial Public Class Table_PhotoDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_PhotoRow)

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

    Partial Public Class DRAFTTDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRAFTTRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DRAFTT"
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
        Public ReadOnly Property PhotoNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class

    Partial Public Class DRAFTTRow
        Inherits Global.System.Data.DataRow

        Private tableDRAFTT As DRAFTTDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRAFTT = CType(Me.Table,DRAFTTDataTable)
        End Sub
    End Class

    Public Class DRAFTTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DRAFTTRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DRAFTTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DRAFTTRow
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

    Partial Public Class FOLDERTDataTable
        Inherits Global.System.Data.TypedTableBase(Of FOLDERTRow)

        Private columnFolderNo As Global.System.Data.DataColumn

        Private columnFolderMei As Global.System.Data.DataColumn

        Private columnFolderType As Global.System.Data.DataColumn

        Private columnParentNo As Global.System.Data.DataColumn

        Private columnPOrder As Global.System.Data.DataColumn

        Public Event FOLDERTRowChanging As FOLDERTRowChangeEventHandler

        Public Event FOLDERTRowChanged As FOLDERTRowChangeEventHandler

        Public Event FOLDERTRowDeleting As FOLDERTRowChangeEventHandler

        Public Event FOLDERTRowDeleted As FOLDERTRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FOLDERT"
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
        Public ReadOnly Property FolderNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FolderMeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderMei
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FolderTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOrder
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FOLDERTRow
            Get
                Return CType(Me.Rows(index),FOLDERTRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFOLDERTRow(ByVal row As FOLDERTRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FOLDERTDataTable = CType(MyBase.Clone,FOLDERTDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FOLDERTDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFolderNo = MyBase.Columns("FolderNo")
            Me.columnFolderMei = MyBase.Columns("FolderMei")
            Me.columnFolderType = MyBase.Columns("FolderType")
            Me.columnParentNo = MyBase.Columns("ParentNo")
            Me.columnPOrder = MyBase.Columns("POrder")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFolderNo = New Global.System.Data.DataColumn("FolderNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolderNo)
            Me.columnFolderMei = New Global.System.Data.DataColumn("FolderMei", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolderMei)
            Me.columnFolderType = New Global.System.Data.DataColumn("FolderType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolderType)
            Me.columnParentNo = New Global.System.Data.DataColumn("ParentNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentNo)
            Me.columnPOrder = New Global.System.Data.DataColumn("POrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOrder)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFOLDERTRow() As FOLDERTRow
            Return CType(Me.NewRow,FOLDERTRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FOLDERTRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FOLDERTRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FOLDERTRowChanged(Me, New FOLDERTRowChangeEvent(CType(e.Row,FOLDERTRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FOLDERTRowChanging(Me, New FOLDERTRowChangeEvent(CType(e.Row,FOLDERTRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FOLDERTRowDeleted(Me, New FOLDERTRowChangeEvent(CType(e.Row,FOLDERTRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FOLDERTRowDeleting(Me, New FOLDERTRowChangeEvent(CType(e.Row,FOLDERTRow), e.Action))
        End Sub
    End Class

    Public Class FOLDERTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FOLDERTRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FOLDERTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FOLDERTRow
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
