Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class t_0040DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_0040Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_0040RowChanged As t_0040RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_0040RowDeleting As t_0040RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_0040RowDeleted As t_0040RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addt_0040Row(ByVal row As t_0040Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addt_0040Row( _
                    ByVal tin000 As Byte,  _
                    ByVal int000 As Integer,  _
                    ByVal tin001 As Byte,  _
                    ByVal int001 As Integer,  _
                    ByVal int002 As Integer,  _
                    ByVal tin010 As Byte,  _
                    ByVal tin011 As Byte,  _
                    ByVal tin012 As Byte,  _
                    ByVal tin013 As Byte,  _
                    ByVal tin014 As Byte,  _
                    ByVal mon010 As Decimal,  _
                    ByVal mon011 As Decimal,  _
                    ByVal mon012 As Decimal,  _
                    ByVal mon013 As Decimal,  _
                    ByVal mon014 As Decimal,  _
                    ByVal mon015 As Decimal,  _
                    ByVal mon016 As Decimal,  _
                    ByVal mon017 As Decimal,  _
                    ByVal mon018 As Decimal,  _
                    ByVal mon019 As Decimal,  _
                    ByVal dat010 As Date,  _
                    ByVal dat011 As Date,  _
                    ByVal dat012 As Date,  _
                    ByVal dat013 As Date,  _
                    ByVal dat014 As Date,  _
                    ByVal sin010 As Short,  _
                    ByVal sin011 As Short,  _
                    ByVal sin012 As Short,  _
                    ByVal sin013 As Short,  _
                    ByVal sin014 As Short,  _
                    ByVal int010 As Integer,  _
                    ByVal int011 As Integer,  _
                    ByVal int012 As Integer,  _
                    ByVal int013 As Integer,  _
                    ByVal int014 As Integer,  _
                    ByVal vch010 As String,  _
                    ByVal vch011 As String,  _
                    ByVal vch012 As String,  _
                    ByVal vch013 As String,  _
                    ByVal vch014 As String,  _
                    ByVal vch015 As String,  _
                    ByVal vch016 As String,  _
                    ByVal vch017 As String,  _
                    ByVal vch018 As String,  _
                    ByVal vch019 As String,  _
                    ByVal vch020 As String,  _
                    ByVal vch021 As String,  _
                    ByVal vch022 As String,  _
                    ByVal vch023 As String,  _
                    ByVal vch024 As String,  _
                    ByVal tex010 As String,  _
                    ByVal tex011 As String,  _
                    ByVal tex012 As String,  _
                    ByVal tex013 As String,  _
                    ByVal tex014 As String,  _
                    ByVal rea010 As Single,  _
                    ByVal rea011 As Single,  _
                    ByVal rea012 As Single,  _
                    ByVal rea013 As Single,  _
                    ByVal rea014 As Single) As t_0040Row
            Dim row0040Row As t_0040Row = CType(Me.NewRow,t_0040Row)
            Dim columnValuesArray() As Object = New Object() {tin000, int000, tin001, int001, int002, tin010, tin011, tin012, tin013, tin014, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014}
            row0040Row.ItemArray = columnValuesArray
            Me.Rows.Add(row0040Row)
            Return row0040Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytin000int000tin001int001int002(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal tin001 As Byte, ByVal int001 As Integer, ByVal int002 As Integer) As t_0040Row
            Return CType(Me.Rows.Find(New Object() {tin000, int000, tin001, int001, int002}),t_0040Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_0040DataTable = CType(MyBase.Clone,t_0040DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_0040DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntin000 = MyBase.Columns("tin000")
            Me.columnint000 = MyBase.Columns("int000")
            Me.columntin001 = MyBase.Columns("tin001")
            Me.columnint001 = MyBase.Columns("int001")
            Me.columnint002 = MyBase.Columns("int002")
            Me.columntin010 = MyBase.Columns("tin010")
            Me.columntin011 = MyBase.Columns("tin011")
            Me.columntin012 = MyBase.Columns("tin012")
            Me.columntin013 = MyBase.Columns("tin013")
            Me.columntin014 = MyBase.Columns("tin014")
            Me.columnmon010 = MyBase.Columns("mon010")
            Me.columnmon011 = MyBase.Columns("mon011")
            Me.columnmon012 = MyBase.Columns("mon012")
            Me.columnmon013 = MyBase.Columns("mon013")
            Me.columnmon014 = MyBase.Columns("mon014")
            Me.columnmon015 = MyBase.Columns("mon015")
            Me.columnmon016 = MyBase.Columns("mon016")
            Me.columnmon017 = MyBase.Columns("mon017")
            Me.columnmon018 = MyBase.Columns("mon018")
            Me.columnmon019 = MyBase.Columns("mon019")
            Me.columndat010 = MyBase.Columns("dat010")
            Me.columndat011 = MyBase.Columns("dat011")
            Me.columndat012 = MyBase.Columns("dat012")
            Me.columndat013 = MyBase.Columns("dat013")
            Me.columndat014 = MyBase.Columns("dat014")
            Me.columnsin010 = MyBase.Columns("sin010")
            Me.columnsin011 = MyBase.Columns("sin011")
            Me.columnsin012 = MyBase.Columns("sin012")
            Me.columnsin013 = MyBase.Columns("sin013")
            Me.columnsin014 = MyBase.Columns("sin014")
            Me.columnint010 = MyBase.Columns("int010")
            Me.columnint011 = MyBase.Columns("int011")
            Me.columnint012 = MyBase.Columns("int012")
            Me.columnint013 = MyBase.Columns("int013")
            Me.columnint014 = MyBase.Columns("int014")
            Me.columnvch010 = MyBase.Columns("vch010")
            Me.columnvch011 = MyBase.Columns("vch011")
            Me.columnvch012 = MyBase.Columns("vch012")
            Me.columnvch013 = MyBase.Columns("vch013")
            Me.columnvch014 = MyBase.Columns("vch014")
            Me.columnvch015 = MyBase.Columns("vch015")
            Me.columnvch016 = MyBase.Columns("vch016")
            Me.columnvch017 = MyBase.Columns("vch017")
            Me.columnvch018 = MyBase.Columns("vch018")
            Me.columnvch019 = MyBase.Columns("vch019")
            Me.columnvch020 = MyBase.Columns("vch020")
            Me.columnvch021 = MyBase.Columns("vch021")
            Me.columnvch022 = MyBase.Columns("vch022")
            Me.columnvch023 = MyBase.Columns("vch023")
            Me.columnvch024 = MyBase.Columns("vch024")
            Me.columntex010 = MyBase.Columns("tex010")
            Me.columntex011 = MyBase.Columns("tex011")
            Me.columntex012 = MyBase.Columns("tex012")
            Me.columntex013 = MyBase.Columns("tex013")
            Me.columntex014 = MyBase.Columns("tex014")
            Me.columnrea010 = MyBase.Columns("rea010")
            Me.columnrea011 = MyBase.Columns("rea011")
            Me.columnrea012 = MyBase.Columns("rea012")
            Me.columnrea013 = MyBase.Columns("rea013")
            Me.columnrea014 = MyBase.Columns("rea014")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntin000 = New Global.System.Data.DataColumn("tin000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin000)
            Me.columnint000 = New Global.System.Data.DataColumn("int000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint000)
            Me.columntin001 = New Global.System.Data.DataColumn("tin001", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin001)
            Me.columnint001 = New Global.System.Data.DataColumn("int001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint001)
            Me.columnint002 = New Global.System.Data.DataColumn("int002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint002)
            Me.columntin010 = New Global.System.Data.DataColumn("tin010", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin010)
            Me.columntin011 = New Global.System.Data.DataColumn("tin011", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin011)
            Me.columntin012 = New Global.System.Data.DataColumn("tin012", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin012)
            Me.columntin013 = New Global.System.Data.DataColumn("tin013", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin013)
            Me.columntin014 = New Global.System.Data.DataColumn("tin014", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin014)
            Me.columnmon010 = New Global.System.Data.DataColumn("mon010", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon010)
            Me.columnmon011 = New Global.System.Data.DataColumn("mon011", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon011)
            Me.columnmon012 = New Global.System.Data.DataColumn("mon012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon012)
            Me.columnmon013 = New Global.System.Data.DataColumn("mon013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon013)
            Me.columnmon014 = New Global.System.Data.DataColumn("mon014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon014)
            Me.columnmon015 = New Global.System.Data.DataColumn("mon015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon015)
            Me.columnmon016 = New Global.System.Data.DataColumn("mon016", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon016)
            Me.columnmon017 = New Global.System.Data.DataColumn("mon017", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon017)
            Me.columnmon018 = New Global.System.Data.DataColumn("mon018", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon018)
            Me.columnmon019 = New Global.System.Data.DataColumn("mon019", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon019)
            Me.columndat010 = New Global.System.Data.DataColumn("dat010", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat010)
            Me.columndat011 = New Global.System.Data.DataColumn("dat011", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat011)
            Me.columndat012 = New Global.System.Data.DataColumn("dat012", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat012)
            Me.columndat013 = New Global.System.Data.DataColumn("dat013", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat013)
            Me.columndat014 = New Global.System.Data.DataColumn("dat014", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat014)
            Me.columnsin010 = New Global.System.Data.DataColumn("sin010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin010)
            Me.columnsin011 = New Global.System.Data.DataColumn("sin011", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin011)
            Me.columnsin012 = New Global.System.Data.DataColumn("sin012", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin012)
            Me.columnsin013 = New Global.System.Data.DataColumn("sin013", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin013)
            Me.columnsin014 = New Global.System.Data.DataColumn("sin014", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin014)
            Me.columnint010 = New Global.System.Data.DataColumn("int010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint010)
            Me.columnint011 = New Global.System.Data.DataColumn("int011", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint011)
            Me.columnint012 = New Global.System.Data.DataColumn("int012", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint012)
            Me.columnint013 = New Global.System.Data.DataColumn("int013", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint013)
            Me.columnint014 = New Global.System.Data.DataColumn("int014", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint014)
            Me.columnvch010 = New Global.System.Data.DataColumn("vch010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch010)
            Me.columnvch011 = New Global.System.Data.DataColumn("vch011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch011)
            Me.columnvch012 = New Global.System.Data.DataColumn("vch012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch012)
            Me.columnvch013 = New Global.System.Data.DataColumn("vch013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch013)
            Me.columnvch014 = New Global.System.Data.DataColumn("vch014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch014)
            Me.columnvch015 = New Global.System.Data.DataColumn("vch015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch015)
            Me.columnvch016 = New Global.System.Data.DataColumn("vch016", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch016)
            Me.columnvch017 = New Global.System.Data.DataColumn("vch017", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch017)
            Me.columnvch018 = New Global.System.Data.DataColumn("vch018", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch018)
            Me.columnvch019 = New Global.System.Data.DataColumn("vch019", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch019)
            Me.columnvch020 = New Global.System.Data.DataColumn("vch020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch020)
            Me.columnvch021 = New Global.System.Data.DataColumn("vch021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch021)
            Me.columnvch022 = New Global.System.Data.DataColumn("vch022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch022)
            Me.columnvch023 = New Global.System.Data.DataColumn("vch023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch023)
            Me.columnvch024 = New Global.System.Data.DataColumn("vch024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch024)
            Me.columntex010 = New Global.System.Data.DataColumn("tex010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex010)
            Me.columntex011 = New Global.System.Data.DataColumn("tex011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex011)
            Me.columntex012 = New Global.System.Data.DataColumn("tex012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex012)
            Me.columntex013 = New Global.System.Data.DataColumn("tex013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex013)
            Me.columntex014 = New Global.System.Data.DataColumn("tex014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex014)
            Me.columnrea010 = New Global.System.Data.DataColumn("rea010", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea010)
            Me.columnrea011 = New Global.System.Data.DataColumn("rea011", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea011)
            Me.columnrea012 = New Global.System.Data.DataColumn("rea012", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea012)
            Me.columnrea013 = New Global.System.Data.DataColumn("rea013", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea013)
            Me.columnrea014 = New Global.System.Data.DataColumn("rea014", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea014)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntin000, Me.columnint000, Me.columntin001, Me.columnint001, Me.columnint002}, true))
            Me.columntin000.AllowDBNull = false
            Me.columnint000.AllowDBNull = false
            Me.columntin001.AllowDBNull = false
            Me.columnint001.AllowDBNull = false
            Me.columnint002.AllowDBNull = false
            Me.columnvch010.MaxLength = 255
            Me.columnvch011.MaxLength = 255
            Me.columnvch012.MaxLength = 255
            Me.columnvch013.MaxLength = 255
            Me.columnvch014.MaxLength = 255
            Me.columnvch015.MaxLength = 255
            Me.columnvch016.MaxLength = 255
            Me.columnvch017.MaxLength = 255
            Me.columnvch018.MaxLength = 255
            Me.columnvch019.MaxLength = 255
            Me.columnvch020.MaxLength = 255
            Me.columnvch021.MaxLength = 255
            Me.columnvch022.MaxLength = 255
            Me.columnvch023.MaxLength = 255
            Me.columnvch024.MaxLength = 255
            Me.columntex010.MaxLength = 536870910
            Me.columntex011.MaxLength = 536870910
            Me.columntex012.MaxLength = 536870910
            Me.columntex013.MaxLength = 536870910
            Me.columntex014.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newt_0040Row() As t_0040Row
            Return CType(Me.NewRow,t_0040Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_0040Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_0040Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_0040RowChangedEvent) Is Nothing) Then
                RaiseEvent t_0040RowChanged(Me, New t_0040RowChangeEvent(CType(e.Row,t_0040Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_0040RowChangingEvent) Is Nothing) Then
                RaiseEvent t_0040RowChanging(Me, New t_0040RowChangeEvent(CType(e.Row,t_0040Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_0040RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_0040RowDeleted(Me, New t_0040RowChangeEvent(CType(e.Row,t_0040Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_0040RowDeletingEvent) Is Nothing) Then
                RaiseEvent t_0040RowDeleting(Me, New t_0040RowChangeEvent(CType(e.Row,t_0040Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removet_0040Row(ByVal row As t_0040Row)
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
            attribute2.FixedValue = "t_0040DataTable"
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
    Partial Public Class t_0045DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_0045Row)
        
        Private columntin000 As Global.System.Data.DataColumn
        
        Private columnint000 As Global.System.Data.DataColumn
        
        Private columntin001 As Global.System.Data.DataColumn
        
        Private columnint001 As Global.System.Data.DataColumn
        
        Private columnint002 As Global.System.Data.DataColumn
        
        Private columntin010 As Global.System.Data.DataColumn
        
        Private columnint010 As Global.System.Data.DataColumn
        
        Private columnint011 As Global.System.Data.DataColumn
        
        Private columnint012 As Global.System.Data.DataColumn
        
        Private columndat010 As Global.System.Data.DataColumn
        
        Private columnima010 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_0045"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
