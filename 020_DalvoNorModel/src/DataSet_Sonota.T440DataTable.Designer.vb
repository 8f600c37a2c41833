Option Strict On
Option Explicit On

Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T440DataTable
        Inherits Global.System.Data.TypedTableBase(Of T440Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T440RowChanging As T440RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T440RowChanged As T440RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T440RowDeleting As T440RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T440RowDeleted As T440RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT440Row(ByVal row As T440Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT440Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_実行単価No As Integer,  _
                    ByVal A004_標準ID As String,  _
                    ByVal A010_カナ名 As String,  _
                    ByVal A011_名称 As String,  _
                    ByVal A012_規格 As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A014_単位 As String,  _
                    ByVal A015_キーワード As String,  _
                    ByVal A020_分類 As String,  _
                    ByVal A021_工事名 As String,  _
                    ByVal A022_工種 As String,  _
                    ByVal A023_作業条件 As String,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal C010_数量 As Decimal,  _
                    ByVal C020_工数実行率_実行労務工数dev設計労務工数 As Decimal,  _
                    ByVal C021_金額実行率_実行単価dev設計単価 As Decimal,  _
                    ByVal C100_設計単価 As Decimal,  _
                    ByVal C101_設計労務工数 As Decimal,  _
                    ByVal C102_設計労務費 As Decimal,  _
                    ByVal C103_設計材料費 As Decimal,  _
                    ByVal C104_設計その他費用_経費_損料_市場単価 As Decimal,  _
                    ByVal C110_設計分類1工数 As Decimal,  _
                    ByVal C111_設計分類2工数 As Decimal,  _
                    ByVal C112_設計分類3工数 As Decimal,  _
                    ByVal C113_設計分類4工数 As Decimal,  _
                    ByVal C114_設計分類5工数 As Decimal,  _
                    ByVal C115_設計分類6工数 As Decimal,  _
                    ByVal C116_設計分類7工数 As Decimal,  _
                    ByVal C117_設計分類8工数 As Decimal,  _
                    ByVal C118_設計分類9工数 As Decimal,  _
                    ByVal C119_設計分類10工数 As Decimal,  _
                    ByVal C120_設計市場単価労務工数 As Decimal,  _
                    ByVal C200_実行単価 As Decimal,  _
                    ByVal C201_実行労務工数 As Decimal,  _
                    ByVal C202_実行労務費 As Decimal,  _
                    ByVal C203_実行材料費 As Decimal,  _
                    ByVal C204_実行その他費用_経費_損料_市場単価 As Decimal,  _
                    ByVal C210_実行分類1工数 As Decimal,  _
                    ByVal C211_実行分類2工数 As Decimal,  _
                    ByVal C212_実行分類3工数 As Decimal,  _
                    ByVal C213_実行分類4工数 As Decimal,  _
                    ByVal C214_実行分類5工数 As Decimal,  _
                    ByVal C215_実行分類6工数 As Decimal,  _
                    ByVal C216_実行分類7工数 As Decimal,  _
                    ByVal C217_実行分類8工数 As Decimal,  _
                    ByVal C218_実行分類9工数 As Decimal,  _
                    ByVal C219_実行分類10工数 As Decimal,  _
                    ByVal C220_実行市場単価労務工数 As Decimal,  _
                    ByVal I010_実行単価_計算方法 As Short,  _
                    ByVal I011_実行労務費_計算方法 As Short,  _
                    ByVal M900_M_予備1 As String) As T440Row
            Dim rowT440Row As T440Row = CType(Me.NewRow,T440Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_実行単価No, A004_標準ID, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_キーワード, A020_分類, A021_工事名, A022_工種, A023_作業条件, D010_更新日, C010_数量, C020_工数実行率_実行労務工数dev設計労務工数, C021_金額実行率_実行単価dev設計単価, C100_設計単価, C101_設計労務工数, C102_設計労務費, C103_設計材料費, C104_設計その他費用_経費_損料_市場単価, C110_設計分類1工数, C111_設計分類2工数, C112_設計分類3工数, C113_設計分類4工数, C114_設計分類5工数, C115_設計分類6工数, C116_設計分類7工数, C117_設計分類8工数, C118_設計分類9工数, C119_設計分類10工数, C120_設計市場単価労務工数, C200_実行単価, C201_実行労務工数, C202_実行労務費, C203_実行材料費, C204_実行その他費用_経費_損料_市場単価, C210_実行分類1工数, C211_実行分類2工数, C212_実行分類3工数, C213_実行分類4工数, C214_実行分類5工数, C215_実行分類6工数, C216_実行分類7工数, C217_実行分類8工数, C218_実行分類9工数, C219_実行分類10工数, C220_実行市場単価労務工数, I010_実行単価_計算方法, I011_実行労務費_計算方法, M900_M_予備1}
            rowT440Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT440Row)
            Return rowT440Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_実行単価No(ByVal L000_実行単価No As Integer) As T440Row
            Return CType(Me.Rows.Find(New Object() {L000_実行単価No}),T440Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T440DataTable = CType(MyBase.Clone,T440DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T440DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_実行単価No = MyBase.Columns("L000_実行単価No")
            Me.columnA004_標準ID = MyBase.Columns("A004_標準ID")
            Me.columnA010_カナ名 = MyBase.Columns("A010_カナ名")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_規格 = MyBase.Columns("A012_規格")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA015_キーワード = MyBase.Columns("A015_キーワード")
            Me.columnA020_分類 = MyBase.Columns("A020_分類")
            Me.columnA021_工事名 = MyBase.Columns("A021_工事名")
            Me.columnA022_工種 = MyBase.Columns("A022_工種")
            Me.columnA023_作業条件 = MyBase.Columns("A023_作業条件")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnC010_数量 = MyBase.Columns("C010_数量")
            Me.columnC020_工数実行率_実行労務工数dev設計労務工数 = MyBase.Columns("C020_工数実行率_実行労務工数dev設計労務工数")
            Me.columnC021_金額実行率_実行単価dev設計単価 = MyBase.Columns("C021_金額実行率_実行単価dev設計単価")
            Me.columnC100_設計単価 = MyBase.Columns("C100_設計単価")
            Me.columnC101_設計労務工数 = MyBase.Columns("C101_設計労務工数")
            Me.columnC102_設計労務費 = MyBase.Columns("C102_設計労務費")
            Me.columnC103_設計材料費 = MyBase.Columns("C103_設計材料費")
            Me.columnC104_設計その他費用_経費_損料_市場単価 = MyBase.Columns("C104_設計その他費用_経費_損料_市場単価")
            Me.columnC110_設計分類1工数 = MyBase.Columns("C110_設計分類1工数")
            Me.columnC111_設計分類2工数 = MyBase.Columns("C111_設計分類2工数")
            Me.columnC112_設計分類3工数 = MyBase.Columns("C112_設計分類3工数")
            Me.columnC113_設計分類4工数 = MyBase.Columns("C113_設計分類4工数")
            Me.columnC114_設計分類5工数 = MyBase.Columns("C114_設計分類5工数")
            Me.columnC115_設計分類6工数 = MyBase.Columns("C115_設計分類6工数")
            Me.columnC116_設計分類7工数 = MyBase.Columns("C116_設計分類7工数")
            Me.columnC117_設計分類8工数 = MyBase.Columns("C117_設計分類8工数")
            Me.columnC118_設計分類9工数 = MyBase.Columns("C118_設計分類9工数")
            Me.columnC119_設計分類10工数 = MyBase.Columns("C119_設計分類10工数")
            Me.columnC120_設計市場単価労務工数 = MyBase.Columns("C120_設計市場単価労務工数")
            Me.columnC200_実行単価 = MyBase.Columns("C200_実行単価")
            Me.columnC201_実行労務工数 = MyBase.Columns("C201_実行労務工数")
            Me.columnC202_実行労務費 = MyBase.Columns("C202_実行労務費")
            Me.columnC203_実行材料費 = MyBase.Columns("C203_実行材料費")
            Me.columnC204_実行その他費用_経費_損料_市場単価 = MyBase.Columns("C204_実行その他費用_経費_損料_市場単価")
            Me.columnC210_実行分類1工数 = MyBase.Columns("C210_実行分類1工数")
            Me.columnC211_実行分類2工数 = MyBase.Columns("C211_実行分類2工数")
            Me.columnC212_実行分類3工数 = MyBase.Columns("C212_実行分類3工数")
            Me.columnC213_実行分類4工数 = MyBase.Columns("C213_実行分類4工数")
            Me.columnC214_実行分類5工数 = MyBase.Columns("C214_実行分類5工数")
            Me.columnC215_実行分類6工数 = MyBase.Columns("C215_実行分類6工数")
            Me.columnC216_実行分類7工数 = MyBase.Columns("C216_実行分類7工数")
            Me.columnC217_実行分類8工数 = MyBase.Columns("C217_実行分類8工数")
            Me.columnC218_実行分類9工数 = MyBase.Columns("C218_実行分類9工数")
            Me.columnC219_実行分類10工数 = MyBase.Columns("C219_実行分類10工数")
            Me.columnC220_実行市場単価労務工数 = MyBase.Columns("C220_実行市場単価労務工数")
            Me.columnI010_実行単価_計算方法 = MyBase.Columns("I010_実行単価_計算方法")
            Me.columnI011_実行労務費_計算方法 = MyBase.Columns("I011_実行労務費_計算方法")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T440Row
            Get
                Return CType(Me.Rows(index),T440Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C021_金額実行率_実行単価dev設計単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC021_金額実行率_実行単価dev設計単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C100_設計単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC100_設計単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C101_設計労務工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC101_設計労務工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C102_設計労務費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC102_設計労務費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C103_設計材料費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC103_設計材料費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C104_設計その他費用_経費_損料_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC104_設計その他費用_経費_損料_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C110_設計分類1工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC110_設計分類1工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C111_設計分類2工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC111_設計分類2工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C112_設計分類3工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC112_設計分類3工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C113_設計分類4工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC113_設計分類4工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C114_設計分類5工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC114_設計分類5工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C115_設計分類6工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC115_設計分類6工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C116_設計分類7工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC116_設計分類7工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C117_設計分類8工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC117_設計分類8工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C118_設計分類9工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC118_設計分類9工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C119_設計分類10工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC119_設計分類10工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C120_設計市場単価労務工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC120_設計市場単価労務工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C200_実行単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC200_実行単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C201_実行労務工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC201_実行労務工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C202_実行労務費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC202_実行労務費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C203_実行材料費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC203_実行材料費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C204_実行その他費用_経費_損料_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC204_実行その他費用_経費_損料_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C210_実行分類1工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC210_実行分類1工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C211_実行分類2工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC211_実行分類2工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C212_実行分類3工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC212_実行分類3工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C213_実行分類4工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC213_実行分類4工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C214_実行分類5工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC214_実行分類5工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C215_実行分類6工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC215_実行分類6工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C216_実行分類7工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC216_実行分類7工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C217_実行分類8工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC217_実行分類8工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C218_実行分類9工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC218_実行分類9工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C219_実行分類10工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC219_実行分類10工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property C220_実行市場単価労務工数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC220_実行市場単価労務工数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_実行単価_計算方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_実行単価_計算方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I011_実行労務費_計算方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_実行労務費_計算方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
    End Class
    
End Class
