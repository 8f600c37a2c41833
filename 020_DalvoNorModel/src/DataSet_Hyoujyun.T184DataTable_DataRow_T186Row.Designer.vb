Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T184DataTable
        Inherits Global.System.Data.TypedTableBase(Of T184Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT184Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_出力帳票カウントID As String, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A004_出力帳票標準ID As String, ByVal A005_経費区分ID As String, ByVal A006_参照基準区分 As String, ByVal A007_参照基準標準ユーザー As String, ByVal A008_参照基準Type As String, ByVal A010_帳票の種類 As String, ByVal A011_名称 As String, ByVal A012_デフォルトのプリンター As String, ByVal A013_バージョン As String, ByVal D010_更新日 As Date, ByVal I020_用紙サイズ As Short, ByVal I021_用紙の向き As Short, ByVal L020_用紙幅 As Integer, ByVal L021_用紙高さ As Integer, ByVal S020_上マージン As Single, ByVal S021_下マージン As Single, ByVal S022_左マージン As Single, ByVal S023_右マージン As Single, ByVal I030_単位 As Short, ByVal I031_グリッドに合わせる As Short, ByVal I032_グリッドの表示 As Short, ByVal S030_グリッドの大きさ As Single, ByVal S031_画面の拡大縮小率 As Single, ByVal I040_明細の改行の向き As Short, ByVal L040_明細行の行数 As Integer, ByVal S040_明細の改行ピッチ As Single, ByVal L041_出力階層数 As Integer, ByVal L050_表末までの行数 As Integer, ByVal L051_次明細までの行数 As Integer, ByVal I050_改頁処理_未使用 As Short, ByVal A040_出力対象 As String, ByVal M040_表題の出力条件 As String, ByVal M041_明細の出力条件 As String, ByVal M042_表末1の出力条件 As String, ByVal M043_表末2の出力条件 As String, ByVal M900_M_予備1 As String) As T184Row
            Dim rowT184Row As T184Row = CType(Me.NewRow,T184Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_出力帳票カウントID, D000_運用開始年月, D001_有効終了年月, A004_出力帳票標準ID, A005_経費区分ID, A006_参照基準区分, A007_参照基準標準ユーザー, A008_参照基準Type, A010_帳票の種類, A011_名称, A012_デフォルトのプリンター, A013_バージョン, D010_更新日, I020_用紙サイズ, I021_用紙の向き, L020_用紙幅, L021_用紙高さ, S020_上マージン, S021_下マージン, S022_左マージン, S023_右マージン, I030_単位, I031_グリッドに合わせる, I032_グリッドの表示, S030_グリッドの大きさ, S031_画面の拡大縮小率, I040_明細の改行の向き, L040_明細行の行数, S040_明細の改行ピッチ, L041_出力階層数, L050_表末までの行数, L051_次明細までの行数, I050_改頁処理_未使用, A040_出力対象, M040_表題の出力条件, M041_明細の出力条件, M042_表末1の出力条件, M043_表末2の出力条件, M900_M_予備1}
            rowT184Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT184Row)
            Return rowT184Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_出力帳票カウントID(ByVal L000_設計書No As Integer, ByVal A000_出力帳票カウントID As String) As T184Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_出力帳票カウントID}),T184Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T184DataTable = CType(MyBase.Clone,T184DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T184DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_出力帳票カウントID = MyBase.Columns("A000_出力帳票カウントID")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA004_出力帳票標準ID = MyBase.Columns("A004_出力帳票標準ID")
            Me.columnA005_経費区分ID = MyBase.Columns("A005_経費区分ID")
            Me.columnA006_参照基準区分 = MyBase.Columns("A006_参照基準区分")
            Me.columnA007_参照基準標準ユーザー = MyBase.Columns("A007_参照基準標準ユーザー")
            Me.columnA008_参照基準Type = MyBase.Columns("A008_参照基準Type")
            Me.columnA010_帳票の種類 = MyBase.Columns("A010_帳票の種類")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_デフォルトのプリンター = MyBase.Columns("A012_デフォルトのプリンター")
            Me.columnA013_バージョン = MyBase.Columns("A013_バージョン")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnI020_用紙サイズ = MyBase.Columns("I020_用紙サイズ")
            Me.columnI021_用紙の向き = MyBase.Columns("I021_用紙の向き")
            Me.columnL020_用紙幅 = MyBase.Columns("L020_用紙幅")
            Me.columnL021_用紙高さ = MyBase.Columns("L021_用紙高さ")
            Me.columnS020_上マージン = MyBase.Columns("S020_上マージン")
            Me.columnS021_下マージン = MyBase.Columns("S021_下マージン")
            Me.columnS022_左マージン = MyBase.Columns("S022_左マージン")
            Me.columnS023_右マージン = MyBase.Columns("S023_右マージン")
            Me.columnI030_単位 = MyBase.Columns("I030_単位")
            Me.columnI031_グリッドに合わせる = MyBase.Columns("I031_グリッドに合わせる")
            Me.columnI032_グリッドの表示 = MyBase.Columns("I032_グリッドの表示")
            Me.columnS030_グリッドの大きさ = MyBase.Columns("S030_グリッドの大きさ")
            Me.columnS031_画面の拡大縮小率 = MyBase.Columns("S031_画面の拡大縮小率")
            Me.columnI040_明細の改行の向き = MyBase.Columns("I040_明細の改行の向き")
            Me.columnL040_明細行の行数 = MyBase.Columns("L040_明細行の行数")
            Me.columnS040_明細の改行ピッチ = MyBase.Columns("S040_明細の改行ピッチ")
            Me.columnL041_出力階層数 = MyBase.Columns("L041_出力階層数")
            Me.columnL050_表末までの行数 = MyBase.Columns("L050_表末までの行数")
            Me.columnL051_次明細までの行数 = MyBase.Columns("L051_次明細までの行数")
            Me.columnI050_改頁処理_未使用 = MyBase.Columns("I050_改頁処理_未使用")
            Me.columnA040_出力対象 = MyBase.Columns("A040_出力対象")
            Me.columnM040_表題の出力条件 = MyBase.Columns("M040_表題の出力条件")
            Me.columnM041_明細の出力条件 = MyBase.Columns("M041_明細の出力条件")
            Me.columnM042_表末1の出力条件 = MyBase.Columns("M042_表末1の出力条件")
            Me.columnM043_表末2の出力条件 = MyBase.Columns("M043_表末2の出力条件")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_出力帳票カウントID = New Global.System.Data.DataColumn("A000_出力帳票カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_出力帳票カウントID)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA004_出力帳票標準ID = New Global.System.Data.DataColumn("A004_出力帳票標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_出力帳票標準ID)
            Me.columnA005_経費区分ID = New Global.System.Data.DataColumn("A005_経費区分ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA005_経費区分ID)
            Me.columnA006_参照基準区分 = New Global.System.Data.DataColumn("A006_参照基準区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_参照基準区分)
            Me.columnA007_参照基準標準ユーザー = New Global.System.Data.DataColumn("A007_参照基準標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_参照基準標準ユーザー)
            Me.columnA008_参照基準Type = New Global.System.Data.DataColumn("A008_参照基準Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_参照基準Type)
            Me.columnA010_帳票の種類 = New Global.System.Data.DataColumn("A010_帳票の種類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_帳票の種類)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnA012_デフォルトのプリンター = New Global.System.Data.DataColumn("A012_デフォルトのプリンター", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_デフォルトのプリンター)
            Me.columnA013_バージョン = New Global.System.Data.DataColumn("A013_バージョン", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_バージョン)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnI020_用紙サイズ = New Global.System.Data.DataColumn("I020_用紙サイズ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_用紙サイズ)
            Me.columnI021_用紙の向き = New Global.System.Data.DataColumn("I021_用紙の向き", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_用紙の向き)
            Me.columnL020_用紙幅 = New Global.System.Data.DataColumn("L020_用紙幅", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_用紙幅)
            Me.columnL021_用紙高さ = New Global.System.Data.DataColumn("L021_用紙高さ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021_用紙高さ)
            Me.columnS020_上マージン = New Global.System.Data.DataColumn("S020_上マージン", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020_上マージン)
            Me.columnS021_下マージン = New Global.System.Data.DataColumn("S021_下マージン", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021_下マージン)
            Me.columnS022_左マージン = New Global.System.Data.DataColumn("S022_左マージン", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS022_左マージン)
            Me.columnS023_右マージン = New Global.System.Data.DataColumn("S023_右マージン", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS023_右マージン)
            Me.columnI030_単位 = New Global.System.Data.DataColumn("I030_単位", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_単位)
            Me.columnI031_グリッドに合わせる = New Global.System.Data.DataColumn("I031_グリッドに合わせる", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031_グリッドに合わせる)
            Me.columnI032_グリッドの表示 = New Global.System.Data.DataColumn("I032_グリッドの表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032_グリッドの表示)
            Me.columnS030_グリッドの大きさ = New Global.System.Data.DataColumn("S030_グリッドの大きさ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_グリッドの大きさ)
            Me.columnS031_画面の拡大縮小率 = New Global.System.Data.DataColumn("S031_画面の拡大縮小率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031_画面の拡大縮小率)
            Me.columnI040_明細の改行の向き = New Global.System.Data.DataColumn("I040_明細の改行の向き", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_明細の改行の向き)
            Me.columnL040_明細行の行数 = New Global.System.Data.DataColumn("L040_明細行の行数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040_明細行の行数)
            Me.columnS040_明細の改行ピッチ = New Global.System.Data.DataColumn("S040_明細の改行ピッチ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS040_明細の改行ピッチ)
            Me.columnL041_出力階層数 = New Global.System.Data.DataColumn("L041_出力階層数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL041_出力階層数)
            Me.columnL050_表末までの行数 = New Global.System.Data.DataColumn("L050_表末までの行数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL050_表末までの行数)
            Me.columnL051_次明細までの行数 = New Global.System.Data.DataColumn("L051_次明細までの行数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL051_次明細までの行数)
            Me.columnI050_改頁処理_未使用 = New Global.System.Data.DataColumn("I050_改頁処理_未使用", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050_改頁処理_未使用)
            Me.columnA040_出力対象 = New Global.System.Data.DataColumn("A040_出力対象", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040_出力対象)
            Me.columnM040_表題の出力条件 = New Global.System.Data.DataColumn("M040_表題の出力条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM040_表題の出力条件)
            Me.columnM041_明細の出力条件 = New Global.System.Data.DataColumn("M041_明細の出力条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM041_明細の出力条件)
            Me.columnM042_表末1の出力条件 = New Global.System.Data.DataColumn("M042_表末1の出力条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM042_表末1の出力条件)
            Me.columnM043_表末2の出力条件 = New Global.System.Data.DataColumn("M043_表末2の出力条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM043_表末2の出力条件)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_出力帳票カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_出力帳票カウントID.AllowDBNull = false
            Me.columnA000_出力帳票カウントID.MaxLength = 30
            Me.columnA004_出力帳票標準ID.MaxLength = 30
            Me.columnA005_経費区分ID.MaxLength = 30
            Me.columnA006_参照基準区分.MaxLength = 1
            Me.columnA007_参照基準標準ユーザー.MaxLength = 1
            Me.columnA008_参照基準Type.MaxLength = 1
            Me.columnA010_帳票の種類.MaxLength = 10
            Me.columnA011_名称.MaxLength = 50
            Me.columnA012_デフォルトのプリンター.MaxLength = 50
            Me.columnA013_バージョン.MaxLength = 50
            Me.columnA040_出力対象.MaxLength = 30
            Me.columnM040_表題の出力条件.MaxLength = 536870910
            Me.columnM041_明細の出力条件.MaxLength = 536870910
            Me.columnM042_表末1の出力条件.MaxLength = 536870910
            Me.columnM043_表末2の出力条件.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT184Row() As T184Row
            Return CType(Me.NewRow,T184Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T184Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T184Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T184RowChangedEvent) Is Nothing) Then
                RaiseEvent T184RowChanged(Me, New T184RowChangeEvent(CType(e.Row,T184Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T184RowChangingEvent) Is Nothing) Then
                RaiseEvent T184RowChanging(Me, New T184RowChangeEvent(CType(e.Row,T184Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T184RowDeletedEvent) Is Nothing) Then
                RaiseEvent T184RowDeleted(Me, New T184RowChangeEvent(CType(e.Row,T184Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T184RowDeletingEvent) Is Nothing) Then
                RaiseEvent T184RowDeleting(Me, New T184RowChangeEvent(CType(e.Row,T184Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT184Row(ByVal row As T184Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Hyoujyun = New DataSet_Hyoujyun()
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
            attribute2.FixedValue = "T184DataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DataRow
        Inherits Global.System.Data.DataRow
        
        Private tableData As DataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData = CType(Me.Table,DataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_Data() As String
            Get
                Return CType(Me(Me.tableData.A000_DataColumn),String)
            End Get
            Set
                Me(Me.tableData.A000_DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A001_プロテクト() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.A001_プロテクトColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'A001_プロテクト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.A001_プロテクトColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I000_バージョン() As Short
            Get
                Try 
                    Return CType(Me(Me.tableData.I000_バージョンColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'I000_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.I000_バージョンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M000_メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.M000_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'M000_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.M000_メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA001_プロテクトNull() As Boolean
            Return Me.IsNull(Me.tableData.A001_プロテクトColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA001_プロテクトNull()
            Me(Me.tableData.A001_プロテクトColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI000_バージョンNull() As Boolean
            Return Me.IsNull(Me.tableData.I000_バージョンColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI000_バージョンNull()
            Me(Me.tableData.I000_バージョンColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM000_メモNull() As Boolean
            Return Me.IsNull(Me.tableData.M000_メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM000_メモNull()
            Me(Me.tableData.M000_メモColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T186Row
        Inherits Global.System.Data.DataRow
        
        Private tableT186 As T186DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT186 = CType(Me.Table,T186DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT186.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T186' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT186.B000_制御Column) = value
            End Set
        End Property
        
    End Class
    
End Class
