Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_0051DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_0051Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sin011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sin012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sin013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sin014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property int010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property int011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property int012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property int013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property int014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch019
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vch024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tex010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tex011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tex012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tex013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tex014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rea010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rea011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rea012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rea013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rea014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea014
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_0051Row
            Get
                Return CType(Me.Rows(index),t_0051Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addt_0051Row(ByVal row As t_0051Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addt_0051Row( _
                    ByVal tin000 As Byte,  _
                    ByVal int000 As Integer,  _
                    ByVal tin001 As Byte,  _
                    ByVal int001 As Integer,  _
                    ByVal int002 As Integer,  _
                    ByVal int003 As Integer,  _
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
                    ByVal rea014 As Single) As t_0051Row
            Dim rowt_0051Row As t_0051Row = CType(Me.NewRow,t_0051Row)
            Dim columnValuesArray() As Object = New Object() {tin000, int000, tin001, int001, int002, int003, tin010, tin011, tin012, tin013, tin014, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014}
            rowt_0051Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_0051Row)
            Return rowt_0051Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytin000int000tin001int001int002(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal tin001 As Byte, ByVal int001 As Integer, ByVal int002 As Integer) As t_0051Row
            Return CType(Me.Rows.Find(New Object() {tin000, int000, tin001, int001, int002}),t_0051Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_0051DataTable = CType(MyBase.Clone,t_0051DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_0051DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntin000 = MyBase.Columns("tin000")
            Me.columnint000 = MyBase.Columns("int000")
            Me.columntin001 = MyBase.Columns("tin001")
            Me.columnint001 = MyBase.Columns("int001")
            Me.columnint002 = MyBase.Columns("int002")
            Me.columnint003 = MyBase.Columns("int003")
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
        
    End Class
End Class
