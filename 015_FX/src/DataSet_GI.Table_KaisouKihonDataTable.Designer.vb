Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_KaisouKihonDataTable
        Inherits Global.System.Data.TypedTableBase(Of Table_KaisouKihonRow)
        
        Private columnID1 As Global.System.Data.DataColumn
        
        Private columnID2 As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnLine As Global.System.Data.DataColumn
        
        Private columnKubun As Global.System.Data.DataColumn
        
        Private columnT090_M010 As Global.System.Data.DataColumn
        
        Private columnT030_B000 As Global.System.Data.DataColumn
        
        Private columnT030_L000 As Global.System.Data.DataColumn
        
        Private columnT030_L001 As Global.System.Data.DataColumn
        
        Private columnT030_A008 As Global.System.Data.DataColumn
        
        Private columnT030_I000 As Global.System.Data.DataColumn
        
        Private columnT030_A010 As Global.System.Data.DataColumn
        
        Private columnT030_A011 As Global.System.Data.DataColumn
        
        Private columnT030_A012 As Global.System.Data.DataColumn
        
        Private columnT030_A013 As Global.System.Data.DataColumn
        
        Private columnT030_A015 As Global.System.Data.DataColumn
        
        Private columnT030_A016 As Global.System.Data.DataColumn
        
        Private columnT030_A017 As Global.System.Data.DataColumn
        
        Private columnT030_A020 As Global.System.Data.DataColumn
        
        Private columnT030_A021 As Global.System.Data.DataColumn
        
        Private columnT030_A022 As Global.System.Data.DataColumn
        
        Private columnT030_A023 As Global.System.Data.DataColumn
        
        Private columnT030_A024 As Global.System.Data.DataColumn
        
        Private columnT030_A025 As Global.System.Data.DataColumn
        
        Private columnT030_A026 As Global.System.Data.DataColumn
        
        Private columnT030_A027 As Global.System.Data.DataColumn
        
        Private columnT030_A028 As Global.System.Data.DataColumn
        
        Private columnT030_A029 As Global.System.Data.DataColumn
        
        Private columnT030_A030 As Global.System.Data.DataColumn
        
        Private columnT030_A031 As Global.System.Data.DataColumn
        
        Private columnT030_A032 As Global.System.Data.DataColumn
        
        Private columnT030_A033 As Global.System.Data.DataColumn
        
        Private columnT030_A034 As Global.System.Data.DataColumn
        
        Private columnT030_A035 As Global.System.Data.DataColumn
        
        Private columnT030_C010 As Global.System.Data.DataColumn
        
        Private columnT030_C011 As Global.System.Data.DataColumn
        
        Private columnT030_C012 As Global.System.Data.DataColumn
        
        Private columnT030_C013 As Global.System.Data.DataColumn
        
        Private columnT030_C014 As Global.System.Data.DataColumn
        
        Private columnT030_C015 As Global.System.Data.DataColumn
        
        Private columnT030_D010 As Global.System.Data.DataColumn
        
        Private columnT030_D011 As Global.System.Data.DataColumn
        
        Private columnT030_D012 As Global.System.Data.DataColumn
        
        Private columnT030_D013 As Global.System.Data.DataColumn
        
        Private columnT030_D014 As Global.System.Data.DataColumn
        
        Private columnT030_D015 As Global.System.Data.DataColumn
        
        Private columnT030_D016 As Global.System.Data.DataColumn
        
        Private columnT030_D017 As Global.System.Data.DataColumn
        
        Private columnT030_D018 As Global.System.Data.DataColumn
        
        Private columnT030_D019 As Global.System.Data.DataColumn
        
        Private columnT030_D020 As Global.System.Data.DataColumn
        
        Private columnT030_E010 As Global.System.Data.DataColumn
        
        Private columnT030_I010 As Global.System.Data.DataColumn
        
        Private columnT030_I011 As Global.System.Data.DataColumn
        
        Private columnT030_I012 As Global.System.Data.DataColumn
        
        Private columnT030_I013 As Global.System.Data.DataColumn
        
        Private columnT030_I014 As Global.System.Data.DataColumn
        
        Private columnT030_I015 As Global.System.Data.DataColumn
        
        Private columnT030_I016 As Global.System.Data.DataColumn
        
        Private columnT030_I017 As Global.System.Data.DataColumn
        
        Private columnT030_I018 As Global.System.Data.DataColumn
        
        Private columnT030_I019 As Global.System.Data.DataColumn
        
        Private columnT030_L010 As Global.System.Data.DataColumn
        
        Private columnT030_L011 As Global.System.Data.DataColumn
        
        Private columnT030_L012 As Global.System.Data.DataColumn
        
        Private columnT030_L013 As Global.System.Data.DataColumn
        
        Private columnT030_L014 As Global.System.Data.DataColumn
        
        Private columnT030_L015 As Global.System.Data.DataColumn
        
        Private columnT030_L020 As Global.System.Data.DataColumn
        
        Private columnT030_L021 As Global.System.Data.DataColumn
        
        Private columnT030_L022 As Global.System.Data.DataColumn
        
        Private columnT030_L023 As Global.System.Data.DataColumn
        
        Private columnT030_L024 As Global.System.Data.DataColumn
        
        Private columnT030_L025 As Global.System.Data.DataColumn
        
        Private columnT030_L026 As Global.System.Data.DataColumn
        
        Private columnT030_L027 As Global.System.Data.DataColumn
        
        Private columnT030_L028 As Global.System.Data.DataColumn
        
        Private columnT030_L029 As Global.System.Data.DataColumn
        
        Private columnT030_M010 As Global.System.Data.DataColumn
        
        Private columnT030_M011 As Global.System.Data.DataColumn
        
        Private columnT030_M012 As Global.System.Data.DataColumn
        
        Private columnT030_M013 As Global.System.Data.DataColumn
        
        Private columnT030_M014 As Global.System.Data.DataColumn
        
        Private columnT030_M015 As Global.System.Data.DataColumn
        
        Private columnT030_Y010 As Global.System.Data.DataColumn
        
        Private columnT030_Y011 As Global.System.Data.DataColumn
        
        Private columnT030_Y012 As Global.System.Data.DataColumn
        
        Private columnT030_Y013 As Global.System.Data.DataColumn
        
        Private columnT030_M900 As Global.System.Data.DataColumn
        
        Private columnMeisyo As Global.System.Data.DataColumn
        
        Private columnT030_A021A022 As Global.System.Data.DataColumn
        
        Private columnT030_A023A024 As Global.System.Data.DataColumn
        
        Private columnT330_M001 As Global.System.Data.DataColumn
        
        Private columnT330_M002 As Global.System.Data.DataColumn
        
        Private columnT330_M003 As Global.System.Data.DataColumn
        
        Private columnT330_M004 As Global.System.Data.DataColumn
        
        Private columnT330_M005 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L025
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L026
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L027
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L028
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_L029Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_L029
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_Y010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_Y010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_Y011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_Y011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_Y012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_Y012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_Y013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_Y013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_M900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_M900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MeisyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisyo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_A021A022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A021A022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T030_A023A024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT030_A023A024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T330_M001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT330_M001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T330_M002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT330_M002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T330_M003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT330_M003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T330_M004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT330_M004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T330_M005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT330_M005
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Table_KaisouKihonRow
            Get
                Return CType(Me.Rows(index),Table_KaisouKihonRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_KaisouKihonRowChanging As Table_KaisouKihonRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_KaisouKihonRowChanged As Table_KaisouKihonRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_KaisouKihonRowDeleting As Table_KaisouKihonRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Table_KaisouKihonRowDeleted As Table_KaisouKihonRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTable_KaisouKihonRow(ByVal row As Table_KaisouKihonRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTable_KaisouKihonRow( _
                    ByVal ID1 As Integer,  _
                    ByVal ID2 As Integer,  _
                    ByVal ParentID As Integer,  _
                    ByVal Line As Integer,  _
                    ByVal Kubun As Integer,  _
                    ByVal T090_M010 As String,  _
                    ByVal T030_B000 As Byte,  _
                    ByVal T030_L000 As Integer,  _
                    ByVal T030_L001 As Integer,  _
                    ByVal T030_A008 As String,  _
                    ByVal T030_I000 As Short,  _
                    ByVal T030_A010 As String,  _
                    ByVal T030_A011 As String,  _
                    ByVal T030_A012 As String,  _
                    ByVal T030_A013 As String,  _
                    ByVal T030_A015 As String,  _
                    ByVal T030_A016 As String,  _
                    ByVal T030_A017 As String,  _
                    ByVal T030_A020 As String,  _
                    ByVal T030_A021 As String,  _
                    ByVal T030_A022 As String,  _
                    ByVal T030_A023 As String,  _
                    ByVal T030_A024 As String,  _
                    ByVal T030_A025 As String,  _
                    ByVal T030_A026 As String,  _
                    ByVal T030_A027 As String,  _
                    ByVal T030_A028 As String,  _
                    ByVal T030_A029 As String,  _
                    ByVal T030_A030 As String,  _
                    ByVal T030_A031 As String,  _
                    ByVal T030_A032 As String,  _
                    ByVal T030_A033 As String,  _
                    ByVal T030_A034 As String,  _
                    ByVal T030_A035 As String,  _
                    ByVal T030_C010 As Decimal,  _
                    ByVal T030_C011 As Decimal,  _
                    ByVal T030_C012 As Decimal,  _
                    ByVal T030_C013 As Decimal,  _
                    ByVal T030_C014 As Decimal,  _
                    ByVal T030_C015 As Decimal,  _
                    ByVal T030_D010 As Date,  _
                    ByVal T030_D011 As Date,  _
                    ByVal T030_D012 As Date,  _
                    ByVal T030_D013 As Date,  _
                    ByVal T030_D014 As Date,  _
                    ByVal T030_D015 As Date,  _
                    ByVal T030_D016 As Date,  _
                    ByVal T030_D017 As Date,  _
                    ByVal T030_D018 As Date,  _
                    ByVal T030_D019 As Date,  _
                    ByVal T030_D020 As Date,  _
                    ByVal T030_E010 As Byte(),  _
                    ByVal T030_I010 As Short,  _
                    ByVal T030_I011 As Short,  _
                    ByVal T030_I012 As Short,  _
                    ByVal T030_I013 As Short,  _
                    ByVal T030_I014 As Short,  _
                    ByVal T030_I015 As Short,  _
                    ByVal T030_I016 As Short,  _
                    ByVal T030_I017 As Short,  _
                    ByVal T030_I018 As Short,  _
                    ByVal T030_I019 As Short,  _
                    ByVal T030_L010 As Integer,  _
                    ByVal T030_L011 As Integer,  _
                    ByVal T030_L012 As Integer,  _
                    ByVal T030_L013 As Integer,  _
                    ByVal T030_L014 As Integer,  _
                    ByVal T030_L015 As Integer,  _
                    ByVal T030_L020 As Integer,  _
                    ByVal T030_L021 As Integer,  _
                    ByVal T030_L022 As Integer,  _
                    ByVal T030_L023 As Integer,  _
                    ByVal T030_L024 As Integer,  _
                    ByVal T030_L025 As Integer,  _
                    ByVal T030_L026 As Integer,  _
                    ByVal T030_L027 As Integer,  _
                    ByVal T030_L028 As Integer,  _
                    ByVal T030_L029 As Integer,  _
                    ByVal T030_M010 As String,  _
                    ByVal T030_M011 As String,  _
                    ByVal T030_M012 As String,  _
                    ByVal T030_M013 As String,  _
                    ByVal T030_M014 As String,  _
                    ByVal T030_M015 As String,  _
                    ByVal T030_Y010 As Boolean,  _
                    ByVal T030_Y011 As Boolean,  _
                    ByVal T030_Y012 As Boolean,  _
                    ByVal T030_Y013 As Boolean,  _
                    ByVal T030_M900 As String,  _
                    ByVal Meisyo As String,  _
                    ByVal T030_A021A022 As String,  _
                    ByVal T030_A023A024 As String,  _
                    ByVal T330_M001 As String,  _
                    ByVal T330_M002 As String,  _
                    ByVal T330_M003 As String,  _
                    ByVal T330_M004 As String,  _
                    ByVal T330_M005 As String) As Table_KaisouKihonRow
            Dim rowTable_KaisouKihonRow As Table_KaisouKihonRow = CType(Me.NewRow,Table_KaisouKihonRow)
            Dim columnValuesArray() As Object = New Object() {ID1, ID2, ParentID, Line, Kubun, T090_M010, T030_B000, T030_L000, T030_L001, T030_A008, T030_I000, T030_A010, T030_A011, T030_A012, T030_A013, T030_A015, T030_A016, T030_A017, T030_A020, T030_A021, T030_A022, T030_A023, T030_A024, T030_A025, T030_A026, T030_A027, T030_A028, T030_A029, T030_A030, T030_A031, T030_A032, T030_A033, T030_A034, T030_A035, T030_C010, T030_C011, T030_C012, T030_C013, T030_C014, T030_C015, T030_D010, T030_D011, T030_D012, T030_D013, T030_D014, T030_D015, T030_D016, T030_D017, T030_D018, T030_D019, T030_D020, T030_E010, T030_I010, T030_I011, T030_I012, T030_I013, T030_I014, T030_I015, T030_I016, T030_I017, T030_I018, T030_I019, T030_L010, T030_L011, T030_L012, T030_L013, T030_L014, T030_L015, T030_L020, T030_L021, T030_L022, T030_L023, T030_L024, T030_L025, T030_L026, T030_L027, T030_L028, T030_L029, T030_M010, T030_M011, T030_M012, T030_M013, T030_M014, T030_M015, T030_Y010, T030_Y011, T030_Y012, T030_Y013, T030_M900, Meisyo, T030_A021A022, T030_A023A024, T330_M001, T330_M002, T330_M003, T330_M004, T330_M005}
            rowTable_KaisouKihonRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTable_KaisouKihonRow)
            Return rowTable_KaisouKihonRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Table_KaisouKihonDataTable = CType(MyBase.Clone,Table_KaisouKihonDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Table_KaisouKihonDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnLine = MyBase.Columns("Line")
            Me.columnKubun = MyBase.Columns("Kubun")
            Me.columnT090_M010 = MyBase.Columns("T090_M010")
            Me.columnT030_B000 = MyBase.Columns("T030_B000")
            Me.columnT030_L000 = MyBase.Columns("T030_L000")
            Me.columnT030_L001 = MyBase.Columns("T030_L001")
            Me.columnT030_A008 = MyBase.Columns("T030_A008")
            Me.columnT030_I000 = MyBase.Columns("T030_I000")
            Me.columnT030_A010 = MyBase.Columns("T030_A010")
            Me.columnT030_A011 = MyBase.Columns("T030_A011")
            Me.columnT030_A012 = MyBase.Columns("T030_A012")
            Me.columnT030_A013 = MyBase.Columns("T030_A013")
            Me.columnT030_A015 = MyBase.Columns("T030_A015")
            Me.columnT030_A016 = MyBase.Columns("T030_A016")
            Me.columnT030_A017 = MyBase.Columns("T030_A017")
            Me.columnT030_A020 = MyBase.Columns("T030_A020")
            Me.columnT030_A021 = MyBase.Columns("T030_A021")
            Me.columnT030_A022 = MyBase.Columns("T030_A022")
            Me.columnT030_A023 = MyBase.Columns("T030_A023")
            Me.columnT030_A024 = MyBase.Columns("T030_A024")
            Me.columnT030_A025 = MyBase.Columns("T030_A025")
            Me.columnT030_A026 = MyBase.Columns("T030_A026")
            Me.columnT030_A027 = MyBase.Columns("T030_A027")
            Me.columnT030_A028 = MyBase.Columns("T030_A028")
            Me.columnT030_A029 = MyBase.Columns("T030_A029")
            Me.columnT030_A030 = MyBase.Columns("T030_A030")
            Me.columnT030_A031 = MyBase.Columns("T030_A031")
            Me.columnT030_A032 = MyBase.Columns("T030_A032")
            Me.columnT030_A033 = MyBase.Columns("T030_A033")
            Me.columnT030_A034 = MyBase.Columns("T030_A034")
            Me.columnT030_A035 = MyBase.Columns("T030_A035")
            Me.columnT030_C010 = MyBase.Columns("T030_C010")
            Me.columnT030_C011 = MyBase.Columns("T030_C011")
            Me.columnT030_C012 = MyBase.Columns("T030_C012")
            Me.columnT030_C013 = MyBase.Columns("T030_C013")
            Me.columnT030_C014 = MyBase.Columns("T030_C014")
            Me.columnT030_C015 = MyBase.Columns("T030_C015")
            Me.columnT030_D010 = MyBase.Columns("T030_D010")
            Me.columnT030_D011 = MyBase.Columns("T030_D011")
            Me.columnT030_D012 = MyBase.Columns("T030_D012")
            Me.columnT030_D013 = MyBase.Columns("T030_D013")
            Me.columnT030_D014 = MyBase.Columns("T030_D014")
            Me.columnT030_D015 = MyBase.Columns("T030_D015")
            Me.columnT030_D016 = MyBase.Columns("T030_D016")
            Me.columnT030_D017 = MyBase.Columns("T030_D017")
            Me.columnT030_D018 = MyBase.Columns("T030_D018")
            Me.columnT030_D019 = MyBase.Columns("T030_D019")
            Me.columnT030_D020 = MyBase.Columns("T030_D020")
            Me.columnT030_E010 = MyBase.Columns("T030_E010")
            Me.columnT030_I010 = MyBase.Columns("T030_I010")
            Me.columnT030_I011 = MyBase.Columns("T030_I011")
            Me.columnT030_I012 = MyBase.Columns("T030_I012")
            Me.columnT030_I013 = MyBase.Columns("T030_I013")
            Me.columnT030_I014 = MyBase.Columns("T030_I014")
            Me.columnT030_I015 = MyBase.Columns("T030_I015")
            Me.columnT030_I016 = MyBase.Columns("T030_I016")
            Me.columnT030_I017 = MyBase.Columns("T030_I017")
            Me.columnT030_I018 = MyBase.Columns("T030_I018")
            Me.columnT030_I019 = MyBase.Columns("T030_I019")
            Me.columnT030_L010 = MyBase.Columns("T030_L010")
            Me.columnT030_L011 = MyBase.Columns("T030_L011")
            Me.columnT030_L012 = MyBase.Columns("T030_L012")
            Me.columnT030_L013 = MyBase.Columns("T030_L013")
            Me.columnT030_L014 = MyBase.Columns("T030_L014")
            Me.columnT030_L015 = MyBase.Columns("T030_L015")
            Me.columnT030_L020 = MyBase.Columns("T030_L020")
            Me.columnT030_L021 = MyBase.Columns("T030_L021")
            Me.columnT030_L022 = MyBase.Columns("T030_L022")
            Me.columnT030_L023 = MyBase.Columns("T030_L023")
            Me.columnT030_L024 = MyBase.Columns("T030_L024")
            Me.columnT030_L025 = MyBase.Columns("T030_L025")
            Me.columnT030_L026 = MyBase.Columns("T030_L026")
            Me.columnT030_L027 = MyBase.Columns("T030_L027")
            Me.columnT030_L028 = MyBase.Columns("T030_L028")
            Me.columnT030_L029 = MyBase.Columns("T030_L029")
            Me.columnT030_M010 = MyBase.Columns("T030_M010")
            Me.columnT030_M011 = MyBase.Columns("T030_M011")
            Me.columnT030_M012 = MyBase.Columns("T030_M012")
            Me.columnT030_M013 = MyBase.Columns("T030_M013")
            Me.columnT030_M014 = MyBase.Columns("T030_M014")
            Me.columnT030_M015 = MyBase.Columns("T030_M015")
            Me.columnT030_Y010 = MyBase.Columns("T030_Y010")
            Me.columnT030_Y011 = MyBase.Columns("T030_Y011")
            Me.columnT030_Y012 = MyBase.Columns("T030_Y012")
            Me.columnT030_Y013 = MyBase.Columns("T030_Y013")
            Me.columnT030_M900 = MyBase.Columns("T030_M900")
            Me.columnMeisyo = MyBase.Columns("Meisyo")
            Me.columnT030_A021A022 = MyBase.Columns("T030_A021A022")
            Me.columnT030_A023A024 = MyBase.Columns("T030_A023A024")
            Me.columnT330_M001 = MyBase.Columns("T330_M001")
            Me.columnT330_M002 = MyBase.Columns("T330_M002")
            Me.columnT330_M003 = MyBase.Columns("T330_M003")
            Me.columnT330_M004 = MyBase.Columns("T330_M004")
            Me.columnT330_M005 = MyBase.Columns("T330_M005")
        End Sub
        
    End Class
    
End Class
