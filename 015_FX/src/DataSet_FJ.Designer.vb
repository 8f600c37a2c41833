Option Strict Off
Option Explicit On

Partial Public Class DataSet_FJ
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PHOTOTDataTable
        Inherits Global.System.Data.TypedTableBase(Of PHOTOTRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PHOTOTRowChanged As PHOTOTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PHOTOTRowDeleting As PHOTOTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PHOTOTRowDeleted As PHOTOTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPHOTOTRow(ByVal row As PHOTOTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPHOTOTRow( _
                    ByVal PhotoNo As Integer,  _
                    ByVal FolderNo As Integer,  _
                    ByVal PrintFlg As Integer,  _
                    ByVal NohinFlg As Integer,  _
                    ByVal DigestFlg As Integer,  _
                    ByVal PListNo As Integer,  _
                    ByVal PhotoFileName As String,  _
                    ByVal PCol1 As String,  _
                    ByVal PCol2 As String,  _
                    ByVal PCol3 As String,  _
                    ByVal PCol4 As String,  _
                    ByVal PCol5 As String,  _
                    ByVal PCol6 As String,  _
                    ByVal PCol7 As String,  _
                    ByVal PCol8 As String,  _
                    ByVal PCol9 As String,  _
                    ByVal PCol10 As String,  _
                    ByVal PCol11 As String,  _
                    ByVal PCol12 As String,  _
                    ByVal PCol13 As String,  _
                    ByVal PCol14 As String,  _
                    ByVal PCol15 As String,  _
                    ByVal PCol16 As String,  _
                    ByVal PCol17 As String,  _
                    ByVal PCol18 As String,  _
                    ByVal PCol19 As String,  _
                    ByVal PCol20 As String,  _
                    ByVal PCol21 As String,  _
                    ByVal PCol22 As String,  _
                    ByVal PCol23 As String,  _
                    ByVal PCol24 As String,  _
                    ByVal PCol25 As String,  _
                    ByVal PCol26 As String,  _
                    ByVal PCol27 As String,  _
                    ByVal PCol28 As String,  _
                    ByVal PCol29 As String,  _
                    ByVal PCol30 As String,  _
                    ByVal PCol31 As String,  _
                    ByVal PCol32 As String,  _
                    ByVal PCol33 As String,  _
                    ByVal PCol34 As String,  _
                    ByVal PCol35 As String,  _
                    ByVal PCol36 As String,  _
                    ByVal PCol37 As String,  _
                    ByVal PCol38 As String,  _
                    ByVal PCol39 As String,  _
                    ByVal PCol40 As String,  _
                    ByVal NewPageFlg As String,  _
                    ByVal DaihyoFlg As Integer) As PHOTOTRow
            Dim rowPHOTOTRow As PHOTOTRow = CType(Me.NewRow,PHOTOTRow)
            Dim columnValuesArray() As Object = New Object() {PhotoNo, FolderNo, PrintFlg, NohinFlg, DigestFlg, PListNo, PhotoFileName, PCol1, PCol2, PCol3, PCol4, PCol5, PCol6, PCol7, PCol8, PCol9, PCol10, PCol11, PCol12, PCol13, PCol14, PCol15, PCol16, PCol17, PCol18, PCol19, PCol20, PCol21, PCol22, PCol23, PCol24, PCol25, PCol26, PCol27, PCol28, PCol29, PCol30, PCol31, PCol32, PCol33, PCol34, PCol35, PCol36, PCol37, PCol38, PCol39, PCol40, NewPageFlg, DaihyoFlg}
            rowPHOTOTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPHOTOTRow)
            Return rowPHOTOTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPhotoNo(ByVal PhotoNo As Integer) As PHOTOTRow
            Return CType(Me.Rows.Find(New Object() {PhotoNo}),PHOTOTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PHOTOTDataTable = CType(MyBase.Clone,PHOTOTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PHOTOTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPhotoNo = MyBase.Columns("PhotoNo")
            Me.columnFolderNo = MyBase.Columns("FolderNo")
            Me.columnPrintFlg = MyBase.Columns("PrintFlg")
            Me.columnNohinFlg = MyBase.Columns("NohinFlg")
            Me.columnDigestFlg = MyBase.Columns("DigestFlg")
            Me.columnPListNo = MyBase.Columns("PListNo")
            Me.columnPhotoFileName = MyBase.Columns("PhotoFileName")
            Me.columnPCol1 = MyBase.Columns("PCol1")
            Me.columnPCol2 = MyBase.Columns("PCol2")
            Me.columnPCol3 = MyBase.Columns("PCol3")
            Me.columnPCol4 = MyBase.Columns("PCol4")
            Me.columnPCol5 = MyBase.Columns("PCol5")
            Me.columnPCol6 = MyBase.Columns("PCol6")
            Me.columnPCol7 = MyBase.Columns("PCol7")
            Me.columnPCol8 = MyBase.Columns("PCol8")
            Me.columnPCol9 = MyBase.Columns("PCol9")
            Me.columnPCol10 = MyBase.Columns("PCol10")
            Me.columnPCol11 = MyBase.Columns("PCol11")
            Me.columnPCol12 = MyBase.Columns("PCol12")
            Me.columnPCol13 = MyBase.Columns("PCol13")
            Me.columnPCol14 = MyBase.Columns("PCol14")
            Me.columnPCol15 = MyBase.Columns("PCol15")
            Me.columnPCol16 = MyBase.Columns("PCol16")
            Me.columnPCol17 = MyBase.Columns("PCol17")
            Me.columnPCol18 = MyBase.Columns("PCol18")
            Me.columnPCol19 = MyBase.Columns("PCol19")
            Me.columnPCol20 = MyBase.Columns("PCol20")
            Me.columnPCol21 = MyBase.Columns("PCol21")
            Me.columnPCol22 = MyBase.Columns("PCol22")
            Me.columnPCol23 = MyBase.Columns("PCol23")
            Me.columnPCol24 = MyBase.Columns("PCol24")
            Me.columnPCol25 = MyBase.Columns("PCol25")
            Me.columnPCol26 = MyBase.Columns("PCol26")
            Me.columnPCol27 = MyBase.Columns("PCol27")
            Me.columnPCol28 = MyBase.Columns("PCol28")
            Me.columnPCol29 = MyBase.Columns("PCol29")
            Me.columnPCol30 = MyBase.Columns("PCol30")
            Me.columnPCol31 = MyBase.Columns("PCol31")
            Me.columnPCol32 = MyBase.Columns("PCol32")
            Me.columnPCol33 = MyBase.Columns("PCol33")
            Me.columnPCol34 = MyBase.Columns("PCol34")
            Me.columnPCol35 = MyBase.Columns("PCol35")
            Me.columnPCol36 = MyBase.Columns("PCol36")
            Me.columnPCol37 = MyBase.Columns("PCol37")
            Me.columnPCol38 = MyBase.Columns("PCol38")
            Me.columnPCol39 = MyBase.Columns("PCol39")
            Me.columnPCol40 = MyBase.Columns("PCol40")
            Me.columnNewPageFlg = MyBase.Columns("NewPageFlg")
            Me.columnDaihyoFlg = MyBase.Columns("DaihyoFlg")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPhotoNo = New Global.System.Data.DataColumn("PhotoNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoNo)
            Me.columnFolderNo = New Global.System.Data.DataColumn("FolderNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolderNo)
            Me.columnPrintFlg = New Global.System.Data.DataColumn("PrintFlg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintFlg)
            Me.columnNohinFlg = New Global.System.Data.DataColumn("NohinFlg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNohinFlg)
            Me.columnDigestFlg = New Global.System.Data.DataColumn("DigestFlg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDigestFlg)
            Me.columnPListNo = New Global.System.Data.DataColumn("PListNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPListNo)
            Me.columnPhotoFileName = New Global.System.Data.DataColumn("PhotoFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoFileName)
            Me.columnPCol1 = New Global.System.Data.DataColumn("PCol1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol1)
            Me.columnPCol2 = New Global.System.Data.DataColumn("PCol2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol2)
            Me.columnPCol3 = New Global.System.Data.DataColumn("PCol3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol3)
            Me.columnPCol4 = New Global.System.Data.DataColumn("PCol4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol4)
            Me.columnPCol5 = New Global.System.Data.DataColumn("PCol5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol5)
            Me.columnPCol6 = New Global.System.Data.DataColumn("PCol6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol6)
            Me.columnPCol7 = New Global.System.Data.DataColumn("PCol7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol7)
            Me.columnPCol8 = New Global.System.Data.DataColumn("PCol8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol8)
            Me.columnPCol9 = New Global.System.Data.DataColumn("PCol9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol9)
            Me.columnPCol10 = New Global.System.Data.DataColumn("PCol10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol10)
            Me.columnPCol11 = New Global.System.Data.DataColumn("PCol11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol11)
            Me.columnPCol12 = New Global.System.Data.DataColumn("PCol12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol12)
            Me.columnPCol13 = New Global.System.Data.DataColumn("PCol13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol13)
            Me.columnPCol14 = New Global.System.Data.DataColumn("PCol14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol14)
            Me.columnPCol15 = New Global.System.Data.DataColumn("PCol15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol15)
            Me.columnPCol16 = New Global.System.Data.DataColumn("PCol16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol16)
            Me.columnPCol17 = New Global.System.Data.DataColumn("PCol17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol17)
            Me.columnPCol18 = New Global.System.Data.DataColumn("PCol18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol18)
            Me.columnPCol19 = New Global.System.Data.DataColumn("PCol19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol19)
            Me.columnPCol20 = New Global.System.Data.DataColumn("PCol20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol20)
            Me.columnPCol21 = New Global.System.Data.DataColumn("PCol21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol21)
            Me.columnPCol22 = New Global.System.Data.DataColumn("PCol22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol22)
            Me.columnPCol23 = New Global.System.Data.DataColumn("PCol23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol23)
            Me.columnPCol24 = New Global.System.Data.DataColumn("PCol24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol24)
            Me.columnPCol25 = New Global.System.Data.DataColumn("PCol25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol25)
            Me.columnPCol26 = New Global.System.Data.DataColumn("PCol26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol26)
            Me.columnPCol27 = New Global.System.Data.DataColumn("PCol27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol27)
            Me.columnPCol28 = New Global.System.Data.DataColumn("PCol28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol28)
            Me.columnPCol29 = New Global.System.Data.DataColumn("PCol29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol29)
            Me.columnPCol30 = New Global.System.Data.DataColumn("PCol30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol30)
            Me.columnPCol31 = New Global.System.Data.DataColumn("PCol31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol31)
            Me.columnPCol32 = New Global.System.Data.DataColumn("PCol32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol32)
            Me.columnPCol33 = New Global.System.Data.DataColumn("PCol33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol33)
            Me.columnPCol34 = New Global.System.Data.DataColumn("PCol34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol34)
            Me.columnPCol35 = New Global.System.Data.DataColumn("PCol35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol35)
            Me.columnPCol36 = New Global.System.Data.DataColumn("PCol36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol36)
            Me.columnPCol37 = New Global.System.Data.DataColumn("PCol37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol37)
            Me.columnPCol38 = New Global.System.Data.DataColumn("PCol38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol38)
            Me.columnPCol39 = New Global.System.Data.DataColumn("PCol39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol39)
            Me.columnPCol40 = New Global.System.Data.DataColumn("PCol40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCol40)
            Me.columnNewPageFlg = New Global.System.Data.DataColumn("NewPageFlg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewPageFlg)
            Me.columnDaihyoFlg = New Global.System.Data.DataColumn("DaihyoFlg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaihyoFlg)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPhotoNo}, true))
            Me.columnPhotoNo.AllowDBNull = false
            Me.columnPhotoNo.Unique = true
            Me.columnPhotoFileName.MaxLength = 50
            Me.columnPCol1.MaxLength = 536870910
            Me.columnPCol2.MaxLength = 536870910
            Me.columnPCol3.MaxLength = 536870910
            Me.columnPCol4.MaxLength = 536870910
            Me.columnPCol5.MaxLength = 536870910
            Me.columnPCol6.MaxLength = 536870910
            Me.columnPCol7.MaxLength = 536870910
            Me.columnPCol8.MaxLength = 536870910
            Me.columnPCol9.MaxLength = 536870910
            Me.columnPCol10.MaxLength = 536870910
            Me.columnPCol11.MaxLength = 536870910
            Me.columnPCol12.MaxLength = 536870910
            Me.columnPCol13.MaxLength = 536870910
            Me.columnPCol14.MaxLength = 536870910
            Me.columnPCol15.MaxLength = 536870910
            Me.columnPCol16.MaxLength = 536870910
            Me.columnPCol17.MaxLength = 536870910
            Me.columnPCol18.MaxLength = 536870910
            Me.columnPCol19.MaxLength = 536870910
            Me.columnPCol20.MaxLength = 536870910
            Me.columnPCol21.MaxLength = 536870910
            Me.columnPCol22.MaxLength = 536870910
            Me.columnPCol23.MaxLength = 536870910
            Me.columnPCol24.MaxLength = 536870910
            Me.columnPCol25.MaxLength = 536870910
            Me.columnPCol26.MaxLength = 536870910
            Me.columnPCol27.MaxLength = 536870910
            Me.columnPCol28.MaxLength = 536870910
            Me.columnPCol29.MaxLength = 536870910
            Me.columnPCol30.MaxLength = 536870910
            Me.columnPCol31.MaxLength = 536870910
            Me.columnPCol32.MaxLength = 536870910
            Me.columnPCol33.MaxLength = 536870910
            Me.columnPCol34.MaxLength = 536870910
            Me.columnPCol35.MaxLength = 536870910
            Me.columnPCol36.MaxLength = 536870910
            Me.columnPCol37.MaxLength = 536870910
            Me.columnPCol38.MaxLength = 536870910
            Me.columnPCol39.MaxLength = 536870910
            Me.columnPCol40.MaxLength = 536870910
            Me.columnNewPageFlg.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewPHOTOTRow() As PHOTOTRow
            Return CType(Me.NewRow,PHOTOTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PHOTOTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PHOTOTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PHOTOTRowChangedEvent) Is Nothing) Then
                RaiseEvent PHOTOTRowChanged(Me, New PHOTOTRowChangeEvent(CType(e.Row,PHOTOTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PHOTOTRowChangingEvent) Is Nothing) Then
                RaiseEvent PHOTOTRowChanging(Me, New PHOTOTRowChangeEvent(CType(e.Row,PHOTOTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PHOTOTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PHOTOTRowDeleted(Me, New PHOTOTRowChangeEvent(CType(e.Row,PHOTOTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PHOTOTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PHOTOTRowDeleting(Me, New PHOTOTRowChangeEvent(CType(e.Row,PHOTOTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovePHOTOTRow(ByVal row As PHOTOTRow)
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
            attribute2.FixedValue = "PHOTOTDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Table_Photo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_PhotoRowChanging As Table_PhotoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_PhotoRowChanged As Table_PhotoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_PhotoRowDeleting As Table_PhotoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_PhotoRowDeleted As Table_PhotoRowChangeEventHandler
        
    End Class
    
End Class
