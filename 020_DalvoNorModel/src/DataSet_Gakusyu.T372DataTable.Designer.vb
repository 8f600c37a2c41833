Option Strict Off
Option Explicit On

Partial Public Class DataSet_Gakusyu
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T372DataTable
        Inherits Global.System.Data.TypedTableBase(Of T372Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_上6桁を_更新日_下3桁を_更新番号 As Global.System.Data.DataColumn
        
        Private columnA000_階層条件ID As Global.System.Data.DataColumn
        
        Private columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Global.System.Data.DataColumn
        
        Private columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As Global.System.Data.DataColumn
        
        Private columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As Global.System.Data.DataColumn
        
        Private columnA003_Key_Null_Null_Null_Null_Null_行_行_ID As Global.System.Data.DataColumn
        
        Private columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID As Global.System.Data.DataColumn
        
        Private columnA011_データ_Null As Global.System.Data.DataColumn
        
        Private columnA012_データ_Null_ユーザー歩掛 As Global.System.Data.DataColumn
        
        Private columnA013_データ_Null As Global.System.Data.DataColumn
        
        Private columnI010_選択モード_0_数値型_1_文字型 As Global.System.Data.DataColumn
        
        Private columnM010_0_定数変数_端数処理_エイリアス関数 As Global.System.Data.DataColumn
        
        Private columnM011_0_設定eqPlusMinus As Global.System.Data.DataColumn
        
        Private columnM900_M_予備 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A003_Key_Null_Null_Null_Null_Null_行_行_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_データ_NullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_データ_Null
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012_データ_Null_ユーザー歩掛Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_データ_Null_ユーザー歩掛
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_データ_NullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_データ_Null
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_選択モード_0_数値型_1_文字型Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_選択モード_0_数値型_1_文字型
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_0_定数変数_端数処理_エイリアス関数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_0_定数変数_端数処理_エイリアス関数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M011_0_設定eqPlusMinusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_0_設定eqPlusMinus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T372Row
            Get
                Return CType(Me.Rows(index),T372Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T372RowChanging As T372RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T372RowChanged As T372RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T372RowDeleting As T372RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T372RowDeleted As T372RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT372Row(ByVal row As T372Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT372Row(ByVal B000_制御 As Byte, ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer, ByVal A000_階層条件ID As String, ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short, ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String, ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String, ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String, ByVal A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID As String, ByVal A011_データ_Null As String, ByVal A012_データ_Null_ユーザー歩掛 As String, ByVal A013_データ_Null As String, ByVal I010_選択モード_0_数値型_1_文字型 As Short, ByVal M010_0_定数変数_端数処理_エイリアス関数 As String, ByVal M011_0_設定eqPlusMinus As String, ByVal M900_M_予備 As String) As T372Row
            Dim rowT372Row As T372Row = CType(Me.NewRow,T372Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_上6桁を_更新日_下3桁を_更新番号, A000_階層条件ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID, A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID, A011_データ_Null, A012_データ_Null_ユーザー歩掛, A013_データ_Null, I010_選択モード_0_数値型_1_文字型, M010_0_定数変数_端数処理_エイリアス関数, M011_0_設定eqPlusMinus, M900_M_予備}
            rowT372Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT372Row)
            Return rowT372Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_上6桁を_更新日_下3桁を_更新番号A000_階層条件IDI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時A003_Key_Null_Null_Null_Null_Null_行_行_ID(ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer, ByVal A000_階層条件ID As String, ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short, ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String, ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String, ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String) As T372Row
            Return CType(Me.Rows.Find(New Object() {L000_上6桁を_更新日_下3桁を_更新番号, A000_階層条件ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID}),T372Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T372DataTable = CType(MyBase.Clone,T372DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T372DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = MyBase.Columns("L000_上6桁を_更新日_下3桁を_更新番号")
            Me.columnA000_階層条件ID = MyBase.Columns("A000_階層条件ID")
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 = MyBase.Columns("I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択")
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID = MyBase.Columns("A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID")
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 = MyBase.Columns("A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時")
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID = MyBase.Columns("A003_Key_Null_Null_Null_Null_Null_行_行_ID")
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID = MyBase.Columns("A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID")
            Me.columnA011_データ_Null = MyBase.Columns("A011_データ_Null")
            Me.columnA012_データ_Null_ユーザー歩掛 = MyBase.Columns("A012_データ_Null_ユーザー歩掛")
            Me.columnA013_データ_Null = MyBase.Columns("A013_データ_Null")
            Me.columnI010_選択モード_0_数値型_1_文字型 = MyBase.Columns("I010_選択モード_0_数値型_1_文字型")
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = MyBase.Columns("M010_0_定数変数_端数処理_エイリアス関数")
            Me.columnM011_0_設定eqPlusMinus = MyBase.Columns("M011_0_設定eqPlusMinus")
            Me.columnM900_M_予備 = MyBase.Columns("M900_M_予備")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = New Global.System.Data.DataColumn("L000_上6桁を_更新日_下3桁を_更新番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_上6桁を_更新日_下3桁を_更新番号)
            Me.columnA000_階層条件ID = New Global.System.Data.DataColumn("A000_階層条件ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_階層条件ID)
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 = New Global.System.Data.DataColumn("I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択)
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID = New Global.System.Data.DataColumn("A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID)
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 = New Global.System.Data.DataColumn("A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時)
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID = New Global.System.Data.DataColumn("A003_Key_Null_Null_Null_Null_Null_行_行_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID)
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID = New Global.System.Data.DataColumn("A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID)
            Me.columnA011_データ_Null = New Global.System.Data.DataColumn("A011_データ_Null", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_データ_Null)
            Me.columnA012_データ_Null_ユーザー歩掛 = New Global.System.Data.DataColumn("A012_データ_Null_ユーザー歩掛", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_データ_Null_ユーザー歩掛)
            Me.columnA013_データ_Null = New Global.System.Data.DataColumn("A013_データ_Null", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_データ_Null)
            Me.columnI010_選択モード_0_数値型_1_文字型 = New Global.System.Data.DataColumn("I010_選択モード_0_数値型_1_文字型", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_選択モード_0_数値型_1_文字型)
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = New Global.System.Data.DataColumn("M010_0_定数変数_端数処理_エイリアス関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_定数変数_端数処理_エイリアス関数)
            Me.columnM011_0_設定eqPlusMinus = New Global.System.Data.DataColumn("M011_0_設定eqPlusMinus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_設定eqPlusMinus)
            Me.columnM900_M_予備 = New Global.System.Data.DataColumn("M900_M_予備", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_上6桁を_更新日_下3桁を_更新番号, Me.columnA000_階層条件ID, Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID}, true))
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号.AllowDBNull = false
            Me.columnA000_階層条件ID.AllowDBNull = false
            Me.columnA000_階層条件ID.MaxLength = 30
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択.AllowDBNull = false
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID.AllowDBNull = false
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID.MaxLength = 255
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時.AllowDBNull = false
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時.MaxLength = 255
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID.AllowDBNull = false
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID.MaxLength = 255
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID.MaxLength = 255
            Me.columnA011_データ_Null.MaxLength = 50
            Me.columnA012_データ_Null_ユーザー歩掛.MaxLength = 255
            Me.columnA013_データ_Null.MaxLength = 50
            Me.columnM010_0_定数変数_端数処理_エイリアス関数.MaxLength = 536870910
            Me.columnM011_0_設定eqPlusMinus.MaxLength = 536870910
            Me.columnM900_M_予備.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT372Row() As T372Row
            Return CType(Me.NewRow,T372Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T372Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T372Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T372RowChangedEvent) Is Nothing) Then
                RaiseEvent T372RowChanged(Me, New T372RowChangeEvent(CType(e.Row,T372Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T372RowChangingEvent) Is Nothing) Then
                RaiseEvent T372RowChanging(Me, New T372RowChangeEvent(CType(e.Row,T372Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T372RowDeletedEvent) Is Nothing) Then
                RaiseEvent T372RowDeleted(Me, New T372RowChangeEvent(CType(e.Row,T372Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T372RowDeletingEvent) Is Nothing) Then
                RaiseEvent T372RowDeleting(Me, New T372RowChangeEvent(CType(e.Row,T372Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT372Row(ByVal row As T372Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
