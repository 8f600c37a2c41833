Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T250DataTable
        Inherits Global.System.Data.TypedTableBase(Of T250Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T250RowDeleted As T250RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT250Row(ByVal row As T250Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT250Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_単価表カウントID As String,  _
                    ByVal L003_単価表行 As Integer,  _
                    ByVal A001_単価表明細ID As String,  _
                    ByVal A005_単価表共通ID As String,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A020_社内備考 As String,  _
                    ByVal A030_J_管理費区分 As String,  _
                    ByVal A031_J_判別方法 As String,  _
                    ByVal C010_数量 As Decimal,  _
                    ByVal C020_係数 As Decimal,  _
                    ByVal I010_被系 As Short,  _
                    ByVal I011_集計 As Short,  _
                    ByVal I020_プロパティー表示 As Short,  _
                    ByVal I030_諸雑費計上_する_しない As Short,  _
                    ByVal I033_共通仮設費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I034_現場管理費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal I035_一般管理費_明細の設定_対象にする_対象にしない As Short,  _
                    ByVal A040_明細ユーザー集計区分 As String,  _
                    ByVal M010_名称計算式 As String,  _
                    ByVal M011_規格計算式 As String,  _
                    ByVal M012_数量計算式 As String,  _
                    ByVal M013_単位計算式 As String,  _
                    ByVal M014_単価計算式 As String,  _
                    ByVal M015_係数計算式 As String,  _
                    ByVal M020_出現条件 As String,  _
                    ByVal M021_日当施工数量 As String,  _
                    ByVal M022_数量出力計算式 As String,  _
                    ByVal M023_数量計算式端数処理 As String,  _
                    ByVal M900_M_予備1 As String) As T250Row
            Dim rowT250Row As T250Row = CType(Me.NewRow,T250Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_単価表カウントID, L003_単価表行, A001_単価表明細ID, A005_単価表共通ID, A006_区分, A007_標準ユーザー, A008_Type, A013_備考, A020_社内備考, A030_J_管理費区分, A031_J_判別方法, C010_数量, C020_係数, I010_被系, I011_集計, I020_プロパティー表示, I030_諸雑費計上_する_しない, I033_共通仮設費_明細の設定_対象にする_対象にしない, I034_現場管理費_明細の設定_対象にする_対象にしない, I035_一般管理費_明細の設定_対象にする_対象にしない, A040_明細ユーザー集計区分, M010_名称計算式, M011_規格計算式, M012_数量計算式, M013_単位計算式, M014_単価計算式, M015_係数計算式, M020_出現条件, M021_日当施工数量, M022_数量出力計算式, M023_数量計算式端数処理, M900_M_予備1}
            rowT250Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT250Row)
            Return rowT250Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_単価表カウントIDL003_単価表行(ByVal L000_設計書No As Integer, ByVal A000_単価表カウントID As String, ByVal L003_単価表行 As Integer) As T250Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_単価表カウントID, L003_単価表行}),T250Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T250DataTable = CType(MyBase.Clone, T250DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T250DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_単価表カウントID = MyBase.Columns("A000_単価表カウントID")
            Me.columnL003_単価表行 = MyBase.Columns("L003_単価表行")
            Me.columnA001_単価表明細ID = MyBase.Columns("A001_単価表明細ID")
            Me.columnA005_単価表共通ID = MyBase.Columns("A005_単価表共通ID")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA020_社内備考 = MyBase.Columns("A020_社内備考")
            Me.columnA030_J_管理費区分 = MyBase.Columns("A030_J_管理費区分")
            Me.columnA031_J_判別方法 = MyBase.Columns("A031_J_判別方法")
            Me.columnC010_数量 = MyBase.Columns("C010_数量")
            Me.columnC020_係数 = MyBase.Columns("C020_係数")
            Me.columnI010_被系 = MyBase.Columns("I010_被系")
            Me.columnI011_集計 = MyBase.Columns("I011_集計")
            Me.columnI020_プロパティー表示 = MyBase.Columns("I020_プロパティー表示")
            Me.columnI030_諸雑費計上_する_しない = MyBase.Columns("I030_諸雑費計上_する_しない")
            Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない = MyBase.Columns("I033_共通仮設費_明細の設定_対象にする_対象にしない")
            Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない = MyBase.Columns("I034_現場管理費_明細の設定_対象にする_対象にしない")
            Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない = MyBase.Columns("I035_一般管理費_明細の設定_対象にする_対象にしない")
            Me.columnA040_明細ユーザー集計区分 = MyBase.Columns("A040_明細ユーザー集計区分")
            Me.columnM010_名称計算式 = MyBase.Columns("M010_名称計算式")
            Me.columnM011_規格計算式 = MyBase.Columns("M011_規格計算式")
            Me.columnM012_数量計算式 = MyBase.Columns("M012_数量計算式")
            Me.columnM013_単位計算式 = MyBase.Columns("M013_単位計算式")
            Me.columnM014_単価計算式 = MyBase.Columns("M014_単価計算式")
            Me.columnM015_係数計算式 = MyBase.Columns("M015_係数計算式")
            Me.columnM020_出現条件 = MyBase.Columns("M020_出現条件")
            Me.columnM021_日当施工数量 = MyBase.Columns("M021_日当施工数量")
            Me.columnM022_数量出力計算式 = MyBase.Columns("M022_数量出力計算式")
            Me.columnM023_数量計算式端数処理 = MyBase.Columns("M023_数量計算式端数処理")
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
            Me.columnL003_単価表行 = New Global.System.Data.DataColumn("L003_単価表行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_単価表行)
            Me.columnA001_単価表明細ID = New Global.System.Data.DataColumn("A001_単価表明細ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_単価表明細ID)
            Me.columnA005_単価表共通ID = New Global.System.Data.DataColumn("A005_単価表共通ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA005_単価表共通ID)
            Me.columnA006_区分 = New Global.System.Data.DataColumn("A006_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分)
            Me.columnA007_標準ユーザー = New Global.System.Data.DataColumn("A007_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー)
            Me.columnA008_Type = New Global.System.Data.DataColumn("A008_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA020_社内備考 = New Global.System.Data.DataColumn("A020_社内備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_社内備考)
            Me.columnA030_J_管理費区分 = New Global.System.Data.DataColumn("A030_J_管理費区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_J_管理費区分)
            Me.columnA031_J_判別方法 = New Global.System.Data.DataColumn("A031_J_判別方法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA031_J_判別方法)
            Me.columnC010_数量 = New Global.System.Data.DataColumn("C010_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_数量)
            Me.columnC020_係数 = New Global.System.Data.DataColumn("C020_係数", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC020_係数)
            Me.columnI010_被系 = New Global.System.Data.DataColumn("I010_被系", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_被系)
            Me.columnI011_集計 = New Global.System.Data.DataColumn("I011_集計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_集計)
            Me.columnI020_プロパティー表示 = New Global.System.Data.DataColumn("I020_プロパティー表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_プロパティー表示)
            Me.columnI030_諸雑費計上_する_しない = New Global.System.Data.DataColumn("I030_諸雑費計上_する_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_諸雑費計上_する_しない)
            Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I033_共通仮設費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033_共通仮設費_明細の設定_対象にする_対象にしない)
            Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I034_現場管理費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034_現場管理費_明細の設定_対象にする_対象にしない)
            Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない = New Global.System.Data.DataColumn("I035_一般管理費_明細の設定_対象にする_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035_一般管理費_明細の設定_対象にする_対象にしない)
            Me.columnA040_明細ユーザー集計区分 = New Global.System.Data.DataColumn("A040_明細ユーザー集計区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040_明細ユーザー集計区分)
            Me.columnM010_名称計算式 = New Global.System.Data.DataColumn("M010_名称計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_名称計算式)
            Me.columnM011_規格計算式 = New Global.System.Data.DataColumn("M011_規格計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_規格計算式)
            Me.columnM012_数量計算式 = New Global.System.Data.DataColumn("M012_数量計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_数量計算式)
            Me.columnM013_単位計算式 = New Global.System.Data.DataColumn("M013_単位計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_単位計算式)
            Me.columnM014_単価計算式 = New Global.System.Data.DataColumn("M014_単価計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014_単価計算式)
            Me.columnM015_係数計算式 = New Global.System.Data.DataColumn("M015_係数計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_係数計算式)
            Me.columnM020_出現条件 = New Global.System.Data.DataColumn("M020_出現条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_出現条件)
            Me.columnM021_日当施工数量 = New Global.System.Data.DataColumn("M021_日当施工数量", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM021_日当施工数量)
            Me.columnM022_数量出力計算式 = New Global.System.Data.DataColumn("M022_数量出力計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM022_数量出力計算式)
            Me.columnM023_数量計算式端数処理 = New Global.System.Data.DataColumn("M023_数量計算式端数処理", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM023_数量計算式端数処理)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_単価表カウントID, Me.columnL003_単価表行}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_単価表カウントID.AllowDBNull = false
            Me.columnA000_単価表カウントID.MaxLength = 30
            Me.columnL003_単価表行.AllowDBNull = false
            Me.columnA001_単価表明細ID.MaxLength = 30
            Me.columnA005_単価表共通ID.MaxLength = 30
            Me.columnA006_区分.MaxLength = 1
            Me.columnA007_標準ユーザー.MaxLength = 1
            Me.columnA008_Type.MaxLength = 1
            Me.columnA013_備考.MaxLength = 100
            Me.columnA020_社内備考.MaxLength = 100
            Me.columnA030_J_管理費区分.MaxLength = 2
            Me.columnA031_J_判別方法.MaxLength = 2
            Me.columnA040_明細ユーザー集計区分.MaxLength = 50
            Me.columnM010_名称計算式.MaxLength = 536870910
            Me.columnM011_規格計算式.MaxLength = 536870910
            Me.columnM012_数量計算式.MaxLength = 536870910
            Me.columnM013_単位計算式.MaxLength = 536870910
            Me.columnM014_単価計算式.MaxLength = 536870910
            Me.columnM015_係数計算式.MaxLength = 536870910
            Me.columnM020_出現条件.MaxLength = 536870910
            Me.columnM021_日当施工数量.MaxLength = 536870910
            Me.columnM022_数量出力計算式.MaxLength = 536870910
            Me.columnM023_数量計算式端数処理.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT250Row() As T250Row
            Return CType(Me.NewRow,T250Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T250Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T250Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T250RowChangedEvent) Is Nothing) Then
                RaiseEvent T250RowChanged(Me, New T250RowChangeEvent(CType(e.Row,T250Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T250RowChangingEvent) Is Nothing) Then
                RaiseEvent T250RowChanging(Me, New T250RowChangeEvent(CType(e.Row,T250Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T250RowDeletedEvent) Is Nothing) Then
                RaiseEvent T250RowDeleted(Me, New T250RowChangeEvent(CType(e.Row,T250Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T250RowDeletingEvent) Is Nothing) Then
                RaiseEvent T250RowDeleting(Me, New T250RowChangeEvent(CType(e.Row,T250Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT250Row(ByVal row As T250Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_User = New DataSet_User()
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
            attribute2.FixedValue = "T250DataTable"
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
    Partial Public Class T251DataTable
        Inherits Global.System.Data.TypedTableBase(Of T251Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_単価表カウントID As Global.System.Data.DataColumn
        
        Private columnL003_単価表行 As Global.System.Data.DataColumn
        
        Private columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報 As Global.System.Data.DataColumn
        
        Private columnI001_インデックス As Global.System.Data.DataColumn
        
        Private columnL004_区分行 As Global.System.Data.DataColumn
        
        Private columnA001_Key1 As Global.System.Data.DataColumn
        
        Private columnA002_Key2 As Global.System.Data.DataColumn
        
        Private columnA003_Key3 As Global.System.Data.DataColumn
        
        Private columnA011_データ1 As Global.System.Data.DataColumn
        
        Private columnA012_データ2 As Global.System.Data.DataColumn
        
        Private columnA013_データ3 As Global.System.Data.DataColumn
        
        Private columnM010_データ4 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T251"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_単価表カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_単価表カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L003_単価表行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_単価表行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I001_インデックスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_インデックス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L004_区分行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004_区分行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A001_Key1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_Key1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A002_Key2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_Key2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A003_Key3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_Key3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_データ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_データ1
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T251RowChanging As T251RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T251RowChanged As T251RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T251RowDeleting As T251RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T251RowDeleted As T251RowChangeEventHandler
        
    End Class
    
End Class
