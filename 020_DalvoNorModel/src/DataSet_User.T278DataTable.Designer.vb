Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T278DataTable
        Inherits Global.System.Data.TypedTableBase(Of T278Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I032_斜体_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI032_斜体_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I033_下線_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033_下線_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I034_取り消し線_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI034_取り消し線_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I035_網掛け_未使用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI035_網掛け_未使用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L030_文字色Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL030_文字色
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I041_線の太さColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041_線の太さ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L040_線の色Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL040_線の色
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T278Row
            Get
                Return CType(Me.Rows(index),T278Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT278Row(ByVal row As T278Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT278Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_フロー図カウントID As String,  _
                    ByVal I000_ID枝番_0_フロー図 As Short,  _
                    ByVal A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 As String,  _
                    ByVal L001_インデックス As Integer,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal A010_階層ID As String,  _
                    ByVal L010_ZOrder As Integer,  _
                    ByVal A020_項目名_階層とつながらない項目 As String,  _
                    ByVal L020_X1_左端座標 As Integer,  _
                    ByVal L021_Y1_上端座標 As Integer,  _
                    ByVal L022_X2_項目幅 As Integer,  _
                    ByVal L023_Y2_項目高さ As Integer,  _
                    ByVal L024_背景色_選択されてない時 As Integer,  _
                    ByVal L025_背景色_選択された時 As Integer,  _
                    ByVal I020_バックスタイル_0_透明_1_不透明 As Short,  _
                    ByVal A030_フォントネーム As String,  _
                    ByVal S030_フォントサイズ As Single,  _
                    ByVal I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え As Short,  _
                    ByVal I031_太字_Minus1_する_0_しない As Short,  _
                    ByVal I032_斜体_Minus1_する_0_しない As Short,  _
                    ByVal I033_下線_Minus1_する_0_しない As Short,  _
                    ByVal I034_取り消し線_Minus1_する_0_しない As Short,  _
                    ByVal I035_網掛け_未使用 As Short,  _
                    ByVal L030_文字色 As Integer,  _
                    ByVal I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ As Short,  _
                    ByVal I041_線の太さ As Short,  _
                    ByVal L040_線の色 As Integer,  _
                    ByVal I042_矢印の向き_0_なし_1_始点_2_終点_3_両方 As Short,  _
                    ByVal I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 As Short,  _
                    ByVal M900_M_予備1 As String) As T278Row
            Dim rowT278Row As T278Row = CType(Me.NewRow,T278Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_フロー図カウントID, I000_ID枝番_0_フロー図, A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目, L001_インデックス, D010_更新日, A010_階層ID, L010_ZOrder, A020_項目名_階層とつながらない項目, L020_X1_左端座標, L021_Y1_上端座標, L022_X2_項目幅, L023_Y2_項目高さ, L024_背景色_選択されてない時, L025_背景色_選択された時, I020_バックスタイル_0_透明_1_不透明, A030_フォントネーム, S030_フォントサイズ, I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え, I031_太字_Minus1_する_0_しない, I032_斜体_Minus1_する_0_しない, I033_下線_Minus1_する_0_しない, I034_取り消し線_Minus1_する_0_しない, I035_網掛け_未使用, L030_文字色, I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ, I041_線の太さ, L040_線の色, I042_矢印の向き_0_なし_1_始点_2_終点_3_両方, I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印, M900_M_予備1}
            rowT278Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT278Row)
            Return rowT278Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_フロー図カウントIDI000_ID枝番_0_フロー図A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目L001_インデックス(ByVal L000_設計書No As Integer, ByVal A000_フロー図カウントID As String, ByVal I000_ID枝番_0_フロー図 As Short, ByVal A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 As String, ByVal L001_インデックス As Integer) As T278Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_フロー図カウントID, I000_ID枝番_0_フロー図, A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目, L001_インデックス}),T278Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T278DataTable = CType(MyBase.Clone,T278DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T278DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_フロー図カウントID = MyBase.Columns("A000_フロー図カウントID")
            Me.columnI000_ID枝番_0_フロー図 = MyBase.Columns("I000_ID枝番_0_フロー図")
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 = MyBase.Columns("A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目")
            Me.columnL001_インデックス = MyBase.Columns("L001_インデックス")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnA010_階層ID = MyBase.Columns("A010_階層ID")
            Me.columnL010_ZOrder = MyBase.Columns("L010_ZOrder")
            Me.columnA020_項目名_階層とつながらない項目 = MyBase.Columns("A020_項目名_階層とつながらない項目")
            Me.columnL020_X1_左端座標 = MyBase.Columns("L020_X1_左端座標")
            Me.columnL021_Y1_上端座標 = MyBase.Columns("L021_Y1_上端座標")
            Me.columnL022_X2_項目幅 = MyBase.Columns("L022_X2_項目幅")
            Me.columnL023_Y2_項目高さ = MyBase.Columns("L023_Y2_項目高さ")
            Me.columnL024_背景色_選択されてない時 = MyBase.Columns("L024_背景色_選択されてない時")
            Me.columnL025_背景色_選択された時 = MyBase.Columns("L025_背景色_選択された時")
            Me.columnI020_バックスタイル_0_透明_1_不透明 = MyBase.Columns("I020_バックスタイル_0_透明_1_不透明")
            Me.columnA030_フォントネーム = MyBase.Columns("A030_フォントネーム")
            Me.columnS030_フォントサイズ = MyBase.Columns("S030_フォントサイズ")
            Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え = MyBase.Columns("I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え")
            Me.columnI031_太字_Minus1_する_0_しない = MyBase.Columns("I031_太字_Minus1_する_0_しない")
            Me.columnI032_斜体_Minus1_する_0_しない = MyBase.Columns("I032_斜体_Minus1_する_0_しない")
            Me.columnI033_下線_Minus1_する_0_しない = MyBase.Columns("I033_下線_Minus1_する_0_しない")
            Me.columnI034_取り消し線_Minus1_する_0_しない = MyBase.Columns("I034_取り消し線_Minus1_する_0_しない")
            Me.columnI035_網掛け_未使用 = MyBase.Columns("I035_網掛け_未使用")
            Me.columnL030_文字色 = MyBase.Columns("L030_文字色")
            Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ = MyBase.Columns("I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ")
            Me.columnI041_線の太さ = MyBase.Columns("I041_線の太さ")
            Me.columnL040_線の色 = MyBase.Columns("L040_線の色")
            Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方 = MyBase.Columns("I042_矢印の向き_0_なし_1_始点_2_終点_3_両方")
            Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 = MyBase.Columns("I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_フロー図カウントID = New Global.System.Data.DataColumn("A000_フロー図カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_フロー図カウントID)
            Me.columnI000_ID枝番_0_フロー図 = New Global.System.Data.DataColumn("I000_ID枝番_0_フロー図", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_ID枝番_0_フロー図)
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 = New Global.System.Data.DataColumn("A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目)
            Me.columnL001_インデックス = New Global.System.Data.DataColumn("L001_インデックス", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_インデックス)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnA010_階層ID = New Global.System.Data.DataColumn("A010_階層ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_階層ID)
            Me.columnL010_ZOrder = New Global.System.Data.DataColumn("L010_ZOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_ZOrder)
            Me.columnA020_項目名_階層とつながらない項目 = New Global.System.Data.DataColumn("A020_項目名_階層とつながらない項目", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_項目名_階層とつながらない項目)
            Me.columnL020_X1_左端座標 = New Global.System.Data.DataColumn("L020_X1_左端座標", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_X1_左端座標)
            Me.columnL021_Y1_上端座標 = New Global.System.Data.DataColumn("L021_Y1_上端座標", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021_Y1_上端座標)
            Me.columnL022_X2_項目幅 = New Global.System.Data.DataColumn("L022_X2_項目幅", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022_X2_項目幅)
            Me.columnL023_Y2_項目高さ = New Global.System.Data.DataColumn("L023_Y2_項目高さ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023_Y2_項目高さ)
            Me.columnL024_背景色_選択されてない時 = New Global.System.Data.DataColumn("L024_背景色_選択されてない時", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024_背景色_選択されてない時)
            Me.columnL025_背景色_選択された時 = New Global.System.Data.DataColumn("L025_背景色_選択された時", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL025_背景色_選択された時)
            Me.columnI020_バックスタイル_0_透明_1_不透明 = New Global.System.Data.DataColumn("I020_バックスタイル_0_透明_1_不透明", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_バックスタイル_0_透明_1_不透明)
            Me.columnA030_フォントネーム = New Global.System.Data.DataColumn("A030_フォントネーム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_フォントネーム)
            Me.columnS030_フォントサイズ = New Global.System.Data.DataColumn("S030_フォントサイズ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_フォントサイズ)
            Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え = New Global.System.Data.DataColumn("I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え)
            Me.columnI031_太字_Minus1_する_0_しない = New Global.System.Data.DataColumn("I031_太字_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031_太字_Minus1_する_0_しない)
            Me.columnI032_斜体_Minus1_する_0_しない = New Global.System.Data.DataColumn("I032_斜体_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032_斜体_Minus1_する_0_しない)
            Me.columnI033_下線_Minus1_する_0_しない = New Global.System.Data.DataColumn("I033_下線_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033_下線_Minus1_する_0_しない)
            Me.columnI034_取り消し線_Minus1_する_0_しない = New Global.System.Data.DataColumn("I034_取り消し線_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034_取り消し線_Minus1_する_0_しない)
            Me.columnI035_網掛け_未使用 = New Global.System.Data.DataColumn("I035_網掛け_未使用", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035_網掛け_未使用)
            Me.columnL030_文字色 = New Global.System.Data.DataColumn("L030_文字色", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL030_文字色)
            Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ = New Global.System.Data.DataColumn("I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ)
            Me.columnI041_線の太さ = New Global.System.Data.DataColumn("I041_線の太さ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_線の太さ)
            Me.columnL040_線の色 = New Global.System.Data.DataColumn("L040_線の色", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040_線の色)
            Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方 = New Global.System.Data.DataColumn("I042_矢印の向き_0_なし_1_始点_2_終点_3_両方", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方)
            Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 = New Global.System.Data.DataColumn("I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_フロー図カウントID, Me.columnI000_ID枝番_0_フロー図, Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目, Me.columnL001_インデックス}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_フロー図カウントID.AllowDBNull = false
            Me.columnA000_フロー図カウントID.MaxLength = 40
            Me.columnI000_ID枝番_0_フロー図.AllowDBNull = false
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目.AllowDBNull = false
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目.MaxLength = 10
            Me.columnL001_インデックス.AllowDBNull = false
            Me.columnA010_階層ID.MaxLength = 255
            Me.columnA020_項目名_階層とつながらない項目.MaxLength = 50
            Me.columnA030_フォントネーム.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT278Row() As T278Row
            Return CType(Me.NewRow,T278Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T278Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T278Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T278RowChangedEvent) Is Nothing) Then
                RaiseEvent T278RowChanged(Me, New T278RowChangeEvent(CType(e.Row,T278Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T278RowChangingEvent) Is Nothing) Then
                RaiseEvent T278RowChanging(Me, New T278RowChangeEvent(CType(e.Row,T278Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T278RowDeletedEvent) Is Nothing) Then
                RaiseEvent T278RowDeleted(Me, New T278RowChangeEvent(CType(e.Row,T278Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
