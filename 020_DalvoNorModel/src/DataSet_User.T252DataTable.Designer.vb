Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T252DataTable
        Inherits Global.System.Data.TypedTableBase(Of T252Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I012_表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I013_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L010_セル_Col_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_セル_Col_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L011_セル_Row_YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_セル_Row_Y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_StyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T252Row
            Get
                Return CType(Me.Rows(index),T252Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T252RowChanging As T252RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T252RowChanged As T252RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T252RowDeleting As T252RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T252RowDeleted As T252RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT252Row(ByVal row As T252Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT252Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_単価表カウントID As String,  _
                    ByVal L003_条件表カウントID As Integer,  _
                    ByVal I010_PlusシートNo As Short,  _
                    ByVal I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As Short,  _
                    ByVal I012_表示 As Short,  _
                    ByVal I013_表示位置 As Short,  _
                    ByVal L010_セル_Col_X As Integer,  _
                    ByVal L011_セル_Row_Y As Integer,  _
                    ByVal M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As String,  _
                    ByVal M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 As String,  _
                    ByVal M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 As String,  _
                    ByVal A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style As String,  _
                    ByVal A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type As String,  _
                    ByVal A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color As String,  _
                    ByVal M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 As String,  _
                    ByVal M900_M_予備1 As String) As T252Row
            Dim rowT252Row As T252Row = CType(Me.NewRow,T252Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_単価表カウントID, L003_条件表カウントID, I010_PlusシートNo, I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置, I012_表示, I013_表示位置, L010_セル_Col_X, L011_セル_Row_Y, M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置, M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7, M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7, A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style, A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type, A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color, M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7, M900_M_予備1}
            rowT252Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT252Row)
            Return rowT252Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_単価表カウントIDL003_条件表カウントID(ByVal L000_設計書No As Integer, ByVal A000_単価表カウントID As String, ByVal L003_条件表カウントID As Integer) As T252Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_単価表カウントID, L003_条件表カウントID}),T252Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T252DataTable = CType(MyBase.Clone,T252DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T252DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_単価表カウントID = MyBase.Columns("A000_単価表カウントID")
            Me.columnL003_条件表カウントID = MyBase.Columns("L003_条件表カウントID")
            Me.columnI010_PlusシートNo = MyBase.Columns("I010_PlusシートNo")
            Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = MyBase.Columns("I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置")
            Me.columnI012_表示 = MyBase.Columns("I012_表示")
            Me.columnI013_表示位置 = MyBase.Columns("I013_表示位置")
            Me.columnL010_セル_Col_X = MyBase.Columns("L010_セル_Col_X")
            Me.columnL011_セル_Row_Y = MyBase.Columns("L011_セル_Row_Y")
            Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = MyBase.Columns("M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置")
            Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = MyBase.Columns("M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7")
            Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = MyBase.Columns("M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7")
            Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = MyBase.Columns("A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style")
            Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type = MyBase.Columns("A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type")
            Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color = MyBase.Columns("A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color")
            Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 = MyBase.Columns("M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_単価表カウントID = New Global.System.Data.DataColumn("A000_単価表カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_単価表カウントID)
            Me.columnL003_条件表カウントID = New Global.System.Data.DataColumn("L003_条件表カウントID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_条件表カウントID)
            Me.columnI010_PlusシートNo = New Global.System.Data.DataColumn("I010_PlusシートNo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_PlusシートNo)
            Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = New Global.System.Data.DataColumn("I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置)
            Me.columnI012_表示 = New Global.System.Data.DataColumn("I012_表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_表示)
            Me.columnI013_表示位置 = New Global.System.Data.DataColumn("I013_表示位置", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_表示位置)
            Me.columnL010_セル_Col_X = New Global.System.Data.DataColumn("L010_セル_Col_X", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_セル_Col_X)
            Me.columnL011_セル_Row_Y = New Global.System.Data.DataColumn("L011_セル_Row_Y", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL011_セル_Row_Y)
            Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = New Global.System.Data.DataColumn("M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置)
            Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = New Global.System.Data.DataColumn("M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7)
            Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = New Global.System.Data.DataColumn("M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7)
            Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = New Global.System.Data.DataColumn("A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style)
            Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type = New Global.System.Data.DataColumn("A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type)
            Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color = New Global.System.Data.DataColumn("A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color)
            Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 = New Global.System.Data.DataColumn("M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_単価表カウントID, Me.columnL003_条件表カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_単価表カウントID.AllowDBNull = false
            Me.columnA000_単価表カウントID.MaxLength = 30
            Me.columnL003_条件表カウントID.AllowDBNull = false
            Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置.MaxLength = 536870910
            Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7.MaxLength = 536870910
            Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7.MaxLength = 536870910
            Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style.MaxLength = 50
            Me.columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type.MaxLength = 50
            Me.columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color.MaxLength = 50
            Me.columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT252Row() As T252Row
            Return CType(Me.NewRow,T252Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T252Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T252Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T252RowChangedEvent) Is Nothing) Then
                RaiseEvent T252RowChanged(Me, New T252RowChangeEvent(CType(e.Row,T252Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T252RowChangingEvent) Is Nothing) Then
                RaiseEvent T252RowChanging(Me, New T252RowChangeEvent(CType(e.Row,T252Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
