Option Strict Off
Option Explicit On



Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T127DataTable
        Inherits Global.System.Data.TypedTableBase(Of T127Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L041_分類数値_1_99Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL041_分類数値_1_99
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I041_使用単価_0_データ値_1_計算値Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041_使用単価_0_データ値_1_計算値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I042_計算式_0_999_標準_1000_1999_ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I043_使用損料_0_指定なし_1_99_損料01_99Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043_使用損料_0_指定なし_1_99_損料01_99
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A041_数量端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA041_数量端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T127Row
            Get
                Return CType(Me.Rows(index),T127Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T127RowChanging As T127RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T127RowChanged As T127RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T127RowDeleting As T127RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T127RowDeleted As T127RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT127Row(ByVal row As T127Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT127Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_カウントID As String, ByVal L003_行No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A003_CJ As String, ByVal A004_標準ID As String, ByVal A011_名称 As String, ByVal I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り As Short, ByVal D010_更新日 As Date, ByVal M010_備考_公開 As String, ByVal M011_非公開 As String, ByVal A020_港湾_機械コード As String, ByVal S020_運転_運転時間 As Single, ByVal S021_就業_就業時間 As Single, ByVal A001_明細_ID As String, ByVal A006_区分_ABCDEHIJ_D_Hのみ As String, ByVal A007_標準ユーザー_0Z As String, ByVal A008_Type_KNU_D_Hのみなので全部 As String, ByVal C040_数量 As Decimal, ByVal L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 As Integer, ByVal L041_分類数値_1_99 As Short, ByVal I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT As Short, ByVal I041_使用単価_0_データ値_1_計算値 As Short, ByVal I042_計算式_0_999_標準_1000_1999_ユーザー As Short, ByVal I043_使用損料_0_指定なし_1_99_損料01_99 As Short, ByVal A041_数量端数処理 As String, ByVal M900_M_予備1 As String) As T127Row
            Dim rowT127Row As T127Row = CType(Me.NewRow,T127Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_カウントID, L003_行No, D000_運用開始年月, D001_有効終了年月, A003_CJ, A004_標準ID, A011_名称, I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り, D010_更新日, M010_備考_公開, M011_非公開, A020_港湾_機械コード, S020_運転_運転時間, S021_就業_就業時間, A001_明細_ID, A006_区分_ABCDEHIJ_D_Hのみ, A007_標準ユーザー_0Z, A008_Type_KNU_D_Hのみなので全部, C040_数量, L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99, L041_分類数値_1_99, I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT, I041_使用単価_0_データ値_1_計算値, I042_計算式_0_999_標準_1000_1999_ユーザー, I043_使用損料_0_指定なし_1_99_損料01_99, A041_数量端数処理, M900_M_予備1}
            rowT127Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT127Row)
            Return rowT127Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_カウントIDL003_行No(ByVal L000_設計書No As Integer, ByVal A000_カウントID As String, ByVal L003_行No As Integer) As T127Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_カウントID, L003_行No}),T127Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T127DataTable = CType(MyBase.Clone,T127DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T127DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_カウントID = MyBase.Columns("A000_カウントID")
            Me.columnL003_行No = MyBase.Columns("L003_行No")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA003_CJ = MyBase.Columns("A003_CJ")
            Me.columnA004_標準ID = MyBase.Columns("A004_標準ID")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り = MyBase.Columns("I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnM010_備考_公開 = MyBase.Columns("M010_備考_公開")
            Me.columnM011_非公開 = MyBase.Columns("M011_非公開")
            Me.columnA020_港湾_機械コード = MyBase.Columns("A020_港湾_機械コード")
            Me.columnS020_運転_運転時間 = MyBase.Columns("S020_運転_運転時間")
            Me.columnS021_就業_就業時間 = MyBase.Columns("S021_就業_就業時間")
            Me.columnA001_明細_ID = MyBase.Columns("A001_明細_ID")
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ = MyBase.Columns("A006_区分_ABCDEHIJ_D_Hのみ")
            Me.columnA007_標準ユーザー_0Z = MyBase.Columns("A007_標準ユーザー_0Z")
            Me.columnA008_Type_KNU_D_Hのみなので全部 = MyBase.Columns("A008_Type_KNU_D_Hのみなので全部")
            Me.columnC040_数量 = MyBase.Columns("C040_数量")
            Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = MyBase.Columns("L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99")
            Me.columnL041_分類数値_1_99 = MyBase.Columns("L041_分類数値_1_99")
            Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT = MyBase.Columns("I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT")
            Me.columnI041_使用単価_0_データ値_1_計算値 = MyBase.Columns("I041_使用単価_0_データ値_1_計算値")
            Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー = MyBase.Columns("I042_計算式_0_999_標準_1000_1999_ユーザー")
            Me.columnI043_使用損料_0_指定なし_1_99_損料01_99 = MyBase.Columns("I043_使用損料_0_指定なし_1_99_損料01_99")
            Me.columnA041_数量端数処理 = MyBase.Columns("A041_数量端数処理")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_カウントID = New Global.System.Data.DataColumn("A000_カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_カウントID)
            Me.columnL003_行No = New Global.System.Data.DataColumn("L003_行No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行No)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA003_CJ = New Global.System.Data.DataColumn("A003_CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_CJ)
            Me.columnA004_標準ID = New Global.System.Data.DataColumn("A004_標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_標準ID)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り = New Global.System.Data.DataColumn("I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnM010_備考_公開 = New Global.System.Data.DataColumn("M010_備考_公開", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_備考_公開)
            Me.columnM011_非公開 = New Global.System.Data.DataColumn("M011_非公開", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_非公開)
            Me.columnA020_港湾_機械コード = New Global.System.Data.DataColumn("A020_港湾_機械コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_港湾_機械コード)
            Me.columnS020_運転_運転時間 = New Global.System.Data.DataColumn("S020_運転_運転時間", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020_運転_運転時間)
            Me.columnS021_就業_就業時間 = New Global.System.Data.DataColumn("S021_就業_就業時間", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021_就業_就業時間)
            Me.columnA001_明細_ID = New Global.System.Data.DataColumn("A001_明細_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_明細_ID)
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ = New Global.System.Data.DataColumn("A006_区分_ABCDEHIJ_D_Hのみ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分_ABCDEHIJ_D_Hのみ)
            Me.columnA007_標準ユーザー_0Z = New Global.System.Data.DataColumn("A007_標準ユーザー_0Z", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー_0Z)
            Me.columnA008_Type_KNU_D_Hのみなので全部 = New Global.System.Data.DataColumn("A008_Type_KNU_D_Hのみなので全部", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type_KNU_D_Hのみなので全部)
            Me.columnC040_数量 = New Global.System.Data.DataColumn("C040_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC040_数量)
            Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = New Global.System.Data.DataColumn("L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99)
            Me.columnL041_分類数値_1_99 = New Global.System.Data.DataColumn("L041_分類数値_1_99", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL041_分類数値_1_99)
            Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT = New Global.System.Data.DataColumn("I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT)
            Me.columnI041_使用単価_0_データ値_1_計算値 = New Global.System.Data.DataColumn("I041_使用単価_0_データ値_1_計算値", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_使用単価_0_データ値_1_計算値)
            Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー = New Global.System.Data.DataColumn("I042_計算式_0_999_標準_1000_1999_ユーザー", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー)
            Me.columnI043_使用損料_0_指定なし_1_99_損料01_99 = New Global.System.Data.DataColumn("I043_使用損料_0_指定なし_1_99_損料01_99", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_使用損料_0_指定なし_1_99_損料01_99)
            Me.columnA041_数量端数処理 = New Global.System.Data.DataColumn("A041_数量端数処理", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA041_数量端数処理)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_カウントID, Me.columnL003_行No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_カウントID.AllowDBNull = false
            Me.columnA000_カウントID.MaxLength = 30
            Me.columnL003_行No.AllowDBNull = false
            Me.columnA003_CJ.MaxLength = 20
            Me.columnA004_標準ID.MaxLength = 30
            Me.columnA011_名称.MaxLength = 50
            Me.columnM010_備考_公開.MaxLength = 536870910
            Me.columnM011_非公開.MaxLength = 536870910
            Me.columnA020_港湾_機械コード.MaxLength = 30
            Me.columnA001_明細_ID.MaxLength = 30
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ.MaxLength = 1
            Me.columnA007_標準ユーザー_0Z.MaxLength = 1
            Me.columnA008_Type_KNU_D_Hのみなので全部.MaxLength = 1
            Me.columnA041_数量端数処理.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT127Row() As T127Row
            Return CType(Me.NewRow,T127Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T127Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T127Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T127RowChangedEvent) Is Nothing) Then
                RaiseEvent T127RowChanged(Me, New T127RowChangeEvent(CType(e.Row,T127Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T127RowChangingEvent) Is Nothing) Then
                RaiseEvent T127RowChanging(Me, New T127RowChangeEvent(CType(e.Row,T127Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T127RowDeletedEvent) Is Nothing) Then
                RaiseEvent T127RowDeleted(Me, New T127RowChangeEvent(CType(e.Row,T127Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T127RowDeletingEvent) Is Nothing) Then
                RaiseEvent T127RowDeleting(Me, New T127RowChangeEvent(CType(e.Row,T127Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT127Row(ByVal row As T127Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
