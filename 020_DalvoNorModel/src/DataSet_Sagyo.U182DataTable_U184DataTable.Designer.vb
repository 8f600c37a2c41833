Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U182DataTable
        Inherits Global.System.Data.TypedTableBase(Of U182Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U182RowDeleted As U182RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddU182Row(ByVal row As U182Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddU182Row( _
                    ByVal B000 As Byte,  _
                    ByVal L000 As Integer,  _
                    ByVal A000 As String,  _
                    ByVal I000 As Short,  _
                    ByVal A001 As String,  _
                    ByVal L001 As Integer,  _
                    ByVal A010 As String,  _
                    ByVal M010 As String,  _
                    ByVal M011 As String,  _
                    ByVal L010 As Integer,  _
                    ByVal I010 As Short,  _
                    ByVal I011 As Short,  _
                    ByVal I012 As Short,  _
                    ByVal I013 As Short,  _
                    ByVal E010 As Byte(),  _
                    ByVal E011 As Byte(),  _
                    ByVal E012 As Byte(),  _
                    ByVal E013 As Byte(),  _
                    ByVal M020 As String,  _
                    ByVal L020 As Integer,  _
                    ByVal L021 As Integer,  _
                    ByVal L022 As Integer,  _
                    ByVal L023 As Integer,  _
                    ByVal L024 As Integer,  _
                    ByVal I020 As Short,  _
                    ByVal A030 As String,  _
                    ByVal S030 As Single,  _
                    ByVal I030 As Short,  _
                    ByVal I031 As Short,  _
                    ByVal I032 As Short,  _
                    ByVal I033 As Short,  _
                    ByVal I034 As Short,  _
                    ByVal I035 As Short,  _
                    ByVal L030 As Integer,  _
                    ByVal I040 As Short,  _
                    ByVal I041 As Short,  _
                    ByVal L040 As Integer,  _
                    ByVal I042 As Short,  _
                    ByVal I043 As Short,  _
                    ByVal I050 As Short,  _
                    ByVal I051 As Short,  _
                    ByVal I052 As Short,  _
                    ByVal A060 As String,  _
                    ByVal I060 As Short,  _
                    ByVal A100 As String,  _
                    ByVal I100 As Short,  _
                    ByVal I101 As Short,  _
                    ByVal I110 As Short,  _
                    ByVal I111 As Short,  _
                    ByVal I120 As Short,  _
                    ByVal I130 As Short,  _
                    ByVal I131 As Short,  _
                    ByVal M100 As String,  _
                    ByVal M900 As String) As U182Row
            Dim rowU182Row As U182Row = CType(Me.NewRow,U182Row)
            Dim columnValuesArray() As Object = New Object() {B000, L000, A000, I000, A001, L001, A010, M010, M011, L010, I010, I011, I012, I013, E010, E011, E012, E013, M020, L020, L021, L022, L023, L024, I020, A030, S030, I030, I031, I032, I033, I034, I035, L030, I040, I041, L040, I042, I043, I050, I051, I052, A060, I060, A100, I100, I101, I110, I111, I120, I130, I131, M100, M900}
            rowU182Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowU182Row)
            Return rowU182Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000A000I000A001L001(ByVal L000 As Integer, ByVal A000 As String, ByVal I000 As Short, ByVal A001 As String, ByVal L001 As Integer) As U182Row
            Return CType(Me.Rows.Find(New Object() {L000, A000, I000, A001, L001}),U182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As U182DataTable = CType(MyBase.Clone,U182DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New U182DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000 = MyBase.Columns("B000")
            Me.columnL000 = MyBase.Columns("L000")
            Me.columnA000 = MyBase.Columns("A000")
            Me.columnI000 = MyBase.Columns("I000")
            Me.columnA001 = MyBase.Columns("A001")
            Me.columnL001 = MyBase.Columns("L001")
            Me.columnA010 = MyBase.Columns("A010")
            Me.columnM010 = MyBase.Columns("M010")
            Me.columnM011 = MyBase.Columns("M011")
            Me.columnL010 = MyBase.Columns("L010")
            Me.columnI010 = MyBase.Columns("I010")
            Me.columnI011 = MyBase.Columns("I011")
            Me.columnI012 = MyBase.Columns("I012")
            Me.columnI013 = MyBase.Columns("I013")
            Me.columnE010 = MyBase.Columns("E010")
            Me.columnE011 = MyBase.Columns("E011")
            Me.columnE012 = MyBase.Columns("E012")
            Me.columnE013 = MyBase.Columns("E013")
            Me.columnM020 = MyBase.Columns("M020")
            Me.columnL020 = MyBase.Columns("L020")
            Me.columnL021 = MyBase.Columns("L021")
            Me.columnL022 = MyBase.Columns("L022")
            Me.columnL023 = MyBase.Columns("L023")
            Me.columnL024 = MyBase.Columns("L024")
            Me.columnI020 = MyBase.Columns("I020")
            Me.columnA030 = MyBase.Columns("A030")
            Me.columnS030 = MyBase.Columns("S030")
            Me.columnI030 = MyBase.Columns("I030")
            Me.columnI031 = MyBase.Columns("I031")
            Me.columnI032 = MyBase.Columns("I032")
            Me.columnI033 = MyBase.Columns("I033")
            Me.columnI034 = MyBase.Columns("I034")
            Me.columnI035 = MyBase.Columns("I035")
            Me.columnL030 = MyBase.Columns("L030")
            Me.columnI040 = MyBase.Columns("I040")
            Me.columnI041 = MyBase.Columns("I041")
            Me.columnL040 = MyBase.Columns("L040")
            Me.columnI042 = MyBase.Columns("I042")
            Me.columnI043 = MyBase.Columns("I043")
            Me.columnI050 = MyBase.Columns("I050")
            Me.columnI051 = MyBase.Columns("I051")
            Me.columnI052 = MyBase.Columns("I052")
            Me.columnA060 = MyBase.Columns("A060")
            Me.columnI060 = MyBase.Columns("I060")
            Me.columnA100 = MyBase.Columns("A100")
            Me.columnI100 = MyBase.Columns("I100")
            Me.columnI101 = MyBase.Columns("I101")
            Me.columnI110 = MyBase.Columns("I110")
            Me.columnI111 = MyBase.Columns("I111")
            Me.columnI120 = MyBase.Columns("I120")
            Me.columnI130 = MyBase.Columns("I130")
            Me.columnI131 = MyBase.Columns("I131")
            Me.columnM100 = MyBase.Columns("M100")
            Me.columnM900 = MyBase.Columns("M900")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000 = New Global.System.Data.DataColumn("B000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000)
            Me.columnL000 = New Global.System.Data.DataColumn("L000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000)
            Me.columnA000 = New Global.System.Data.DataColumn("A000", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000)
            Me.columnI000 = New Global.System.Data.DataColumn("I000", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000)
            Me.columnA001 = New Global.System.Data.DataColumn("A001", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001)
            Me.columnL001 = New Global.System.Data.DataColumn("L001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001)
            Me.columnA010 = New Global.System.Data.DataColumn("A010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010)
            Me.columnM010 = New Global.System.Data.DataColumn("M010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010)
            Me.columnM011 = New Global.System.Data.DataColumn("M011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011)
            Me.columnL010 = New Global.System.Data.DataColumn("L010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010)
            Me.columnI010 = New Global.System.Data.DataColumn("I010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010)
            Me.columnI011 = New Global.System.Data.DataColumn("I011", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011)
            Me.columnI012 = New Global.System.Data.DataColumn("I012", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012)
            Me.columnI013 = New Global.System.Data.DataColumn("I013", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013)
            Me.columnE010 = New Global.System.Data.DataColumn("E010", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE010)
            Me.columnE011 = New Global.System.Data.DataColumn("E011", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE011)
            Me.columnE012 = New Global.System.Data.DataColumn("E012", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE012)
            Me.columnE013 = New Global.System.Data.DataColumn("E013", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE013)
            Me.columnM020 = New Global.System.Data.DataColumn("M020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020)
            Me.columnL020 = New Global.System.Data.DataColumn("L020", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020)
            Me.columnL021 = New Global.System.Data.DataColumn("L021", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021)
            Me.columnL022 = New Global.System.Data.DataColumn("L022", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022)
            Me.columnL023 = New Global.System.Data.DataColumn("L023", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023)
            Me.columnL024 = New Global.System.Data.DataColumn("L024", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024)
            Me.columnI020 = New Global.System.Data.DataColumn("I020", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020)
            Me.columnA030 = New Global.System.Data.DataColumn("A030", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030)
            Me.columnS030 = New Global.System.Data.DataColumn("S030", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030)
            Me.columnI030 = New Global.System.Data.DataColumn("I030", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030)
            Me.columnI031 = New Global.System.Data.DataColumn("I031", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031)
            Me.columnI032 = New Global.System.Data.DataColumn("I032", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032)
            Me.columnI033 = New Global.System.Data.DataColumn("I033", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033)
            Me.columnI034 = New Global.System.Data.DataColumn("I034", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034)
            Me.columnI035 = New Global.System.Data.DataColumn("I035", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035)
            Me.columnL030 = New Global.System.Data.DataColumn("L030", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL030)
            Me.columnI040 = New Global.System.Data.DataColumn("I040", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040)
            Me.columnI041 = New Global.System.Data.DataColumn("I041", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041)
            Me.columnL040 = New Global.System.Data.DataColumn("L040", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040)
            Me.columnI042 = New Global.System.Data.DataColumn("I042", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042)
            Me.columnI043 = New Global.System.Data.DataColumn("I043", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043)
            Me.columnI050 = New Global.System.Data.DataColumn("I050", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050)
            Me.columnI051 = New Global.System.Data.DataColumn("I051", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051)
            Me.columnI052 = New Global.System.Data.DataColumn("I052", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052)
            Me.columnA060 = New Global.System.Data.DataColumn("A060", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA060)
            Me.columnI060 = New Global.System.Data.DataColumn("I060", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI060)
            Me.columnA100 = New Global.System.Data.DataColumn("A100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA100)
            Me.columnI100 = New Global.System.Data.DataColumn("I100", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI100)
            Me.columnI101 = New Global.System.Data.DataColumn("I101", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI101)
            Me.columnI110 = New Global.System.Data.DataColumn("I110", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI110)
            Me.columnI111 = New Global.System.Data.DataColumn("I111", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI111)
            Me.columnI120 = New Global.System.Data.DataColumn("I120", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI120)
            Me.columnI130 = New Global.System.Data.DataColumn("I130", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI130)
            Me.columnI131 = New Global.System.Data.DataColumn("I131", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI131)
            Me.columnM100 = New Global.System.Data.DataColumn("M100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100)
            Me.columnM900 = New Global.System.Data.DataColumn("M900", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000, Me.columnA000, Me.columnI000, Me.columnA001, Me.columnL001}, true))
            Me.columnL000.AllowDBNull = false
            Me.columnA000.AllowDBNull = false
            Me.columnA000.MaxLength = 30
            Me.columnI000.AllowDBNull = false
            Me.columnA001.AllowDBNull = false
            Me.columnA001.MaxLength = 60
            Me.columnL001.AllowDBNull = false
            Me.columnA010.MaxLength = 50
            Me.columnM010.MaxLength = 536870910
            Me.columnM011.MaxLength = 536870910
            Me.columnM020.MaxLength = 536870910
            Me.columnA030.MaxLength = 50
            Me.columnA060.MaxLength = 255
            Me.columnA100.MaxLength = 50
            Me.columnM100.MaxLength = 536870910
            Me.columnM900.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewU182Row() As U182Row
            Return CType(Me.NewRow,U182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U182Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U182RowChangedEvent) Is Nothing) Then
                RaiseEvent U182RowChanged(Me, New U182RowChangeEvent(CType(e.Row,U182Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U182RowChangingEvent) Is Nothing) Then
                RaiseEvent U182RowChanging(Me, New U182RowChangeEvent(CType(e.Row,U182Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U182RowDeletedEvent) Is Nothing) Then
                RaiseEvent U182RowDeleted(Me, New U182RowChangeEvent(CType(e.Row,U182Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U182RowDeletingEvent) Is Nothing) Then
                RaiseEvent U182RowDeleting(Me, New U182RowChangeEvent(CType(e.Row,U182Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU182Row(ByVal row As U182Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sagyo = New DataSet_Sagyo()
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
            attribute2.FixedValue = "U182DataTable"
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
    Partial Public Class U184DataTable
        Inherits Global.System.Data.TypedTableBase(Of U184Row)
        
        Private columnB000 As Global.System.Data.DataColumn
        
        Private columnL000 As Global.System.Data.DataColumn
        
        Private columnA000 As Global.System.Data.DataColumn
        
        Private columnD000 As Global.System.Data.DataColumn
        
        Private columnD001 As Global.System.Data.DataColumn
        
        Private columnA004 As Global.System.Data.DataColumn
        
        Private columnA005 As Global.System.Data.DataColumn
        
        Private columnA006 As Global.System.Data.DataColumn
        
        Private columnA007 As Global.System.Data.DataColumn
        
        Private columnA008 As Global.System.Data.DataColumn
        
        Private columnA010 As Global.System.Data.DataColumn
        
        Private columnA011 As Global.System.Data.DataColumn
        
        Private columnA012 As Global.System.Data.DataColumn
        
        Private columnA013 As Global.System.Data.DataColumn
        
        Private columnD010 As Global.System.Data.DataColumn
        
        Private columnI020 As Global.System.Data.DataColumn
        
        Private columnI021 As Global.System.Data.DataColumn
        
        Private columnL020 As Global.System.Data.DataColumn
        
        Private columnL021 As Global.System.Data.DataColumn
        
        Private columnS020 As Global.System.Data.DataColumn
        
        Private columnS021 As Global.System.Data.DataColumn
        
        Private columnS022 As Global.System.Data.DataColumn
        
        Private columnS023 As Global.System.Data.DataColumn
        
        Private columnI030 As Global.System.Data.DataColumn
        
        Private columnI031 As Global.System.Data.DataColumn
        
        Private columnI032 As Global.System.Data.DataColumn
        
        Private columnS030 As Global.System.Data.DataColumn
        
        Private columnS031 As Global.System.Data.DataColumn
        
        Private columnI040 As Global.System.Data.DataColumn
        
        Private columnL040 As Global.System.Data.DataColumn
        
        Private columnS040 As Global.System.Data.DataColumn
        
        Private columnL041 As Global.System.Data.DataColumn
        
        Private columnL050 As Global.System.Data.DataColumn
        
        Private columnL051 As Global.System.Data.DataColumn
        
        Private columnI050 As Global.System.Data.DataColumn
        
        Private columnA040 As Global.System.Data.DataColumn
        
        Private columnM040 As Global.System.Data.DataColumn
        
        Private columnM041 As Global.System.Data.DataColumn
        
        Private columnM042 As Global.System.Data.DataColumn
        
        Private columnM043 As Global.System.Data.DataColumn
        
        Private columnM900 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "U184"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A005Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011
            End Get
        End Property
        
    End Class
    
End Class
