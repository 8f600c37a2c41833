Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T260DataTable
        Inherits Global.System.Data.TypedTableBase(Of T260Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_経費区分カウントID As Global.System.Data.DataColumn
        
        Private columnL003_経費区分行 As Global.System.Data.DataColumn
        
        Private _columnI000_積上_近接計算 As Global.System.Data.DataColumn
        
        Private columnA006_区分 As Global.System.Data.DataColumn
        
        Private columnA007_標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_Type As Global.System.Data.DataColumn
        
        Private columnA010_カナ名 As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnA012_規格 As Global.System.Data.DataColumn
        
        Private columnA013_備考 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA015_最低限度額調整変数 As Global.System.Data.DataColumn
        
        Private columnA020_変数 As Global.System.Data.DataColumn
        
        Private columnC010_数量 As Global.System.Data.DataColumn
        
        Private columnC011_予備 As Global.System.Data.DataColumn
        
        Private columnC012_予備 As Global.System.Data.DataColumn
        
        Private columnI010_手入力区分 As Global.System.Data.DataColumn
        
        Private columnI011_最低限度額表示 As Global.System.Data.DataColumn
        
        Private columnI012_明細表示フラグ_0_表示_1_非表示 As Global.System.Data.DataColumn
        
        Private columnI013_I_予備1 As Global.System.Data.DataColumn
        
        Private columnI014_I_予備2 As Global.System.Data.DataColumn
        
        Private columnI015_I_予備3 As Global.System.Data.DataColumn
        
        Private columnM010_計算式名称 As Global.System.Data.DataColumn
        
        Private columnM011_計算式規格 As Global.System.Data.DataColumn
        
        Private columnM012_計算式数量 As Global.System.Data.DataColumn
        
        Private columnM013_計算式単位 As Global.System.Data.DataColumn
        
        Private columnM014_計算式金額 As Global.System.Data.DataColumn
        
        Private columnM015_計算式最低限度額 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT260Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_経費区分カウントID As String,  _
                    ByVal L003_経費区分行 As Integer,  _
                    ByVal _I000_積上_近接計算 As Short,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A010_カナ名 As String,  _
                    ByVal A011_名称 As String,  _
                    ByVal A012_規格 As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A014_単位 As String,  _
                    ByVal A015_最低限度額調整変数 As String,  _
                    ByVal A020_変数 As String,  _
                    ByVal C010_数量 As Decimal,  _
                    ByVal C011_予備 As Decimal,  _
                    ByVal C012_予備 As Decimal,  _
                    ByVal I010_手入力区分 As Short,  _
                    ByVal I011_最低限度額表示 As Short,  _
                    ByVal I012_明細表示フラグ_0_表示_1_非表示 As Short,  _
                    ByVal I013_I_予備1 As Short,  _
                    ByVal I014_I_予備2 As Short,  _
                    ByVal I015_I_予備3 As Short,  _
                    ByVal M010_計算式名称 As String,  _
                    ByVal M011_計算式規格 As String,  _
                    ByVal M012_計算式数量 As String,  _
                    ByVal M013_計算式単位 As String,  _
                    ByVal M014_計算式金額 As String,  _
                    ByVal M015_計算式最低限度額 As String,  _
                    ByVal M900_M_予備1 As String) As T260Row
            Dim rowT260Row As T260Row = CType(Me.NewRow,T260Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_経費区分カウントID, L003_経費区分行, _I000_積上_近接計算, A006_区分, A007_標準ユーザー, A008_Type, A010_カナ名, A011_名称, A012_規格, A013_備考, A014_単位, A015_最低限度額調整変数, A020_変数, C010_数量, C011_予備, C012_予備, I010_手入力区分, I011_最低限度額表示, I012_明細表示フラグ_0_表示_1_非表示, I013_I_予備1, I014_I_予備2, I015_I_予備3, M010_計算式名称, M011_計算式規格, M012_計算式数量, M013_計算式単位, M014_計算式金額, M015_計算式最低限度額, M900_M_予備1}
            rowT260Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT260Row)
            Return rowT260Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_経費区分カウントIDL003_経費区分行(ByVal L000_設計書No As Integer, ByVal A000_経費区分カウントID As String, ByVal L003_経費区分行 As Integer) As T260Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_経費区分カウントID, L003_経費区分行}),T260Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T260DataTable = CType(MyBase.Clone,T260DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T260DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_経費区分カウントID = MyBase.Columns("A000_経費区分カウントID")
            Me.columnL003_経費区分行 = MyBase.Columns("L003_経費区分行")
            Me._columnI000_積上_近接計算 = MyBase.Columns("I000_積上、近接計算")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA010_カナ名 = MyBase.Columns("A010_カナ名")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnA012_規格 = MyBase.Columns("A012_規格")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA015_最低限度額調整変数 = MyBase.Columns("A015_最低限度額調整変数")
            Me.columnA020_変数 = MyBase.Columns("A020_変数")
            Me.columnC010_数量 = MyBase.Columns("C010_数量")
            Me.columnC011_予備 = MyBase.Columns("C011_予備")
            Me.columnC012_予備 = MyBase.Columns("C012_予備")
            Me.columnI010_手入力区分 = MyBase.Columns("I010_手入力区分")
            Me.columnI011_最低限度額表示 = MyBase.Columns("I011_最低限度額表示")
            Me.columnI012_明細表示フラグ_0_表示_1_非表示 = MyBase.Columns("I012_明細表示フラグ_0_表示_1_非表示")
            Me.columnI013_I_予備1 = MyBase.Columns("I013_I_予備1")
            Me.columnI014_I_予備2 = MyBase.Columns("I014_I_予備2")
            Me.columnI015_I_予備3 = MyBase.Columns("I015_I_予備3")
            Me.columnM010_計算式名称 = MyBase.Columns("M010_計算式名称")
            Me.columnM011_計算式規格 = MyBase.Columns("M011_計算式規格")
            Me.columnM012_計算式数量 = MyBase.Columns("M012_計算式数量")
            Me.columnM013_計算式単位 = MyBase.Columns("M013_計算式単位")
            Me.columnM014_計算式金額 = MyBase.Columns("M014_計算式金額")
            Me.columnM015_計算式最低限度額 = MyBase.Columns("M015_計算式最低限度額")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_経費区分カウントID = New Global.System.Data.DataColumn("A000_経費区分カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_経費区分カウントID)
            Me.columnL003_経費区分行 = New Global.System.Data.DataColumn("L003_経費区分行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_経費区分行)
            Me._columnI000_積上_近接計算 = New Global.System.Data.DataColumn("I000_積上、近接計算", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me._columnI000_積上_近接計算.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnI000_積上_近接計算")
            Me._columnI000_積上_近接計算.ExtendedProperties.Add("Generator_UserColumnName", "I000_積上、近接計算")
            MyBase.Columns.Add(Me._columnI000_積上_近接計算)
            Me.columnA006_区分 = New Global.System.Data.DataColumn("A006_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分)
            Me.columnA007_標準ユーザー = New Global.System.Data.DataColumn("A007_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー)
            Me.columnA008_Type = New Global.System.Data.DataColumn("A008_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type)
            Me.columnA010_カナ名 = New Global.System.Data.DataColumn("A010_カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_カナ名)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnA012_規格 = New Global.System.Data.DataColumn("A012_規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_規格)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA014_単位 = New Global.System.Data.DataColumn("A014_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_単位)
            Me.columnA015_最低限度額調整変数 = New Global.System.Data.DataColumn("A015_最低限度額調整変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_最低限度額調整変数)
            Me.columnA020_変数 = New Global.System.Data.DataColumn("A020_変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_変数)
            Me.columnC010_数量 = New Global.System.Data.DataColumn("C010_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_数量)
            Me.columnC011_予備 = New Global.System.Data.DataColumn("C011_予備", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_予備)
            Me.columnC012_予備 = New Global.System.Data.DataColumn("C012_予備", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC012_予備)
            Me.columnI010_手入力区分 = New Global.System.Data.DataColumn("I010_手入力区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_手入力区分)
            Me.columnI011_最低限度額表示 = New Global.System.Data.DataColumn("I011_最低限度額表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_最低限度額表示)
            Me.columnI012_明細表示フラグ_0_表示_1_非表示 = New Global.System.Data.DataColumn("I012_明細表示フラグ_0_表示_1_非表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_明細表示フラグ_0_表示_1_非表示)
            Me.columnI013_I_予備1 = New Global.System.Data.DataColumn("I013_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_I_予備1)
            Me.columnI014_I_予備2 = New Global.System.Data.DataColumn("I014_I_予備2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_I_予備2)
            Me.columnI015_I_予備3 = New Global.System.Data.DataColumn("I015_I_予備3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_I_予備3)
            Me.columnM010_計算式名称 = New Global.System.Data.DataColumn("M010_計算式名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_計算式名称)
            Me.columnM011_計算式規格 = New Global.System.Data.DataColumn("M011_計算式規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_計算式規格)
            Me.columnM012_計算式数量 = New Global.System.Data.DataColumn("M012_計算式数量", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_計算式数量)
            Me.columnM013_計算式単位 = New Global.System.Data.DataColumn("M013_計算式単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_計算式単位)
            Me.columnM014_計算式金額 = New Global.System.Data.DataColumn("M014_計算式金額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014_計算式金額)
            Me.columnM015_計算式最低限度額 = New Global.System.Data.DataColumn("M015_計算式最低限度額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_計算式最低限度額)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_経費区分カウントID, Me.columnL003_経費区分行}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_経費区分カウントID.AllowDBNull = false
            Me.columnA000_経費区分カウントID.MaxLength = 30
            Me.columnL003_経費区分行.AllowDBNull = false
            Me.columnA006_区分.MaxLength = 1
            Me.columnA007_標準ユーザー.MaxLength = 1
            Me.columnA008_Type.MaxLength = 1
            Me.columnA010_カナ名.MaxLength = 50
            Me.columnA011_名称.MaxLength = 50
            Me.columnA012_規格.MaxLength = 50
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_最低限度額調整変数.MaxLength = 50
            Me.columnA020_変数.MaxLength = 50
            Me.columnM010_計算式名称.MaxLength = 536870910
            Me.columnM011_計算式規格.MaxLength = 536870910
            Me.columnM012_計算式数量.MaxLength = 536870910
            Me.columnM013_計算式単位.MaxLength = 536870910
            Me.columnM014_計算式金額.MaxLength = 536870910
            Me.columnM015_計算式最低限度額.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT260Row() As T260Row
            Return CType(Me.NewRow,T260Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T260Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T260Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T260RowChangedEvent) Is Nothing) Then
                RaiseEvent T260RowChanged(Me, New T260RowChangeEvent(CType(e.Row,T260Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T260RowChangingEvent) Is Nothing) Then
                RaiseEvent T260RowChanging(Me, New T260RowChangeEvent(CType(e.Row,T260Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T260RowDeletedEvent) Is Nothing) Then
                RaiseEvent T260RowDeleted(Me, New T260RowChangeEvent(CType(e.Row,T260Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T260RowDeletingEvent) Is Nothing) Then
                RaiseEvent T260RowDeleting(Me, New T260RowChangeEvent(CType(e.Row,T260Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT260Row(ByVal row As T260Row)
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
            attribute2.FixedValue = "T260DataTable"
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
    Partial Public Class T261DataTable
        Inherits Global.System.Data.TypedTableBase(Of T261Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_単価表カウントID As Global.System.Data.DataColumn
        
        Private columnL003_単価表行 As Global.System.Data.DataColumn
        
        Private columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 As Global.System.Data.DataColumn
        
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
            Me.TableName = "T261"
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
        Public ReadOnly Property I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012_データ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_データ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_データ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_データ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_データ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_データ4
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T261Row
            Get
                Return CType(Me.Rows(index),T261Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T261RowChanging As T261RowChangeEventHandler
        
    End Class
    
End Class
