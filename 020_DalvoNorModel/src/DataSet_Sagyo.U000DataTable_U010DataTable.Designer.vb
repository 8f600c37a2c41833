Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class U000DataTable
        Inherits Global.System.Data.TypedTableBase(Of U000Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L002_設計書階層カウントNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002_設計書階層カウントNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L004_設計書階層親NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004_設計書階層親No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_設計書階層行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_設計書階層行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L005_設計書階引用IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL005_設計書階引用ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L006_設計書新積算_階層IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL006_設計書新積算_階層ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L007_子設計書IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL007_子設計書ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L008_孫設計書IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL008_孫設計書ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I001_設計書新積算_0_選択可能_1_選択不可_2_必須Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_設計書新積算_0_選択可能_1_選択不可_2_必須
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I006_設計書新積算_0_通常_1_標準_2_ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI006_設計書新積算_0_通常_1_標準_2_ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_設計書新積算階層条件の有無_0_なし_1_ありColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_設計書新積算階層条件の有無_0_なし_1_あり
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_ありColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_設計書新積算階層条件の明細行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_設計書新積算階層条件の明細行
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As U000Row
            Get
                Return CType(Me.Rows(index),U000Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddU000Row(ByVal row As U000Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddU000Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal L001_設計書階層積算No As Integer,  _
                    ByVal L002_設計書階層カウントNo As Integer,  _
                    ByVal L004_設計書階層親No As Integer,  _
                    ByVal L003_設計書階層行 As Integer,  _
                    ByVal L005_設計書階引用ID As Integer,  _
                    ByVal L006_設計書新積算_階層ID As Integer,  _
                    ByVal L007_子設計書ID As Integer,  _
                    ByVal L008_孫設計書ID As Integer,  _
                    ByVal I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可 As Short,  _
                    ByVal I001_設計書新積算_0_選択可能_1_選択不可_2_必須 As Short,  _
                    ByVal I006_設計書新積算_0_通常_1_標準_2_ユーザー As Short,  _
                    ByVal I010_設計書新積算階層条件の有無_0_なし_1_あり As Short,  _
                    ByVal I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり As Short,  _
                    ByVal L010_設計書新積算階層条件の明細行 As Integer,  _
                    ByVal M900_M_予備1 As String) As U000Row
            Dim rowU000Row As U000Row = CType(Me.NewRow,U000Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_設計書階層積算No, L002_設計書階層カウントNo, L004_設計書階層親No, L003_設計書階層行, L005_設計書階引用ID, L006_設計書新積算_階層ID, L007_子設計書ID, L008_孫設計書ID, I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可, I001_設計書新積算_0_選択可能_1_選択不可_2_必須, I006_設計書新積算_0_通常_1_標準_2_ユーザー, I010_設計書新積算階層条件の有無_0_なし_1_あり, I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり, L010_設計書新積算階層条件の明細行, M900_M_予備1}
            rowU000Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowU000Row)
            Return rowU000Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_設計書階層積算NoL002_設計書階層カウントNo(ByVal L000_設計書No As Integer, ByVal L001_設計書階層積算No As Integer, ByVal L002_設計書階層カウントNo As Integer) As U000Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_設計書階層積算No, L002_設計書階層カウントNo}),U000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As U000DataTable = CType(MyBase.Clone,U000DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New U000DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_設計書階層積算No = MyBase.Columns("L001_設計書階層積算No")
            Me.columnL002_設計書階層カウントNo = MyBase.Columns("L002_設計書階層カウントNo")
            Me.columnL004_設計書階層親No = MyBase.Columns("L004_設計書階層親No")
            Me.columnL003_設計書階層行 = MyBase.Columns("L003_設計書階層行")
            Me.columnL005_設計書階引用ID = MyBase.Columns("L005_設計書階引用ID")
            Me.columnL006_設計書新積算_階層ID = MyBase.Columns("L006_設計書新積算_階層ID")
            Me.columnL007_子設計書ID = MyBase.Columns("L007_子設計書ID")
            Me.columnL008_孫設計書ID = MyBase.Columns("L008_孫設計書ID")
            Me.columnI000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可 = MyBase.Columns("I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可")
            Me.columnI001_設計書新積算_0_選択可能_1_選択不可_2_必須 = MyBase.Columns("I001_設計書新積算_0_選択可能_1_選択不可_2_必須")
            Me.columnI006_設計書新積算_0_通常_1_標準_2_ユーザー = MyBase.Columns("I006_設計書新積算_0_通常_1_標準_2_ユーザー")
            Me.columnI010_設計書新積算階層条件の有無_0_なし_1_あり = MyBase.Columns("I010_設計書新積算階層条件の有無_0_なし_1_あり")
            Me.columnI011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり = MyBase.Columns("I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり")
            Me.columnL010_設計書新積算階層条件の明細行 = MyBase.Columns("L010_設計書新積算階層条件の明細行")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_設計書階層積算No = New Global.System.Data.DataColumn("L001_設計書階層積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_設計書階層積算No)
            Me.columnL002_設計書階層カウントNo = New Global.System.Data.DataColumn("L002_設計書階層カウントNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002_設計書階層カウントNo)
            Me.columnL004_設計書階層親No = New Global.System.Data.DataColumn("L004_設計書階層親No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL004_設計書階層親No)
            Me.columnL003_設計書階層行 = New Global.System.Data.DataColumn("L003_設計書階層行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_設計書階層行)
            Me.columnL005_設計書階引用ID = New Global.System.Data.DataColumn("L005_設計書階引用ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL005_設計書階引用ID)
            Me.columnL006_設計書新積算_階層ID = New Global.System.Data.DataColumn("L006_設計書新積算_階層ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL006_設計書新積算_階層ID)
            Me.columnL007_子設計書ID = New Global.System.Data.DataColumn("L007_子設計書ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL007_子設計書ID)
            Me.columnL008_孫設計書ID = New Global.System.Data.DataColumn("L008_孫設計書ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL008_孫設計書ID)
            Me.columnI000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可 = New Global.System.Data.DataColumn("I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可)
            Me.columnI001_設計書新積算_0_選択可能_1_選択不可_2_必須 = New Global.System.Data.DataColumn("I001_設計書新積算_0_選択可能_1_選択不可_2_必須", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001_設計書新積算_0_選択可能_1_選択不可_2_必須)
            Me.columnI006_設計書新積算_0_通常_1_標準_2_ユーザー = New Global.System.Data.DataColumn("I006_設計書新積算_0_通常_1_標準_2_ユーザー", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI006_設計書新積算_0_通常_1_標準_2_ユーザー)
            Me.columnI010_設計書新積算階層条件の有無_0_なし_1_あり = New Global.System.Data.DataColumn("I010_設計書新積算階層条件の有無_0_なし_1_あり", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_設計書新積算階層条件の有無_0_なし_1_あり)
            Me.columnI011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり = New Global.System.Data.DataColumn("I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり)
            Me.columnL010_設計書新積算階層条件の明細行 = New Global.System.Data.DataColumn("L010_設計書新積算階層条件の明細行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_設計書新積算階層条件の明細行)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnL001_設計書階層積算No, Me.columnL002_設計書階層カウントNo}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL001_設計書階層積算No.AllowDBNull = false
            Me.columnL002_設計書階層カウントNo.AllowDBNull = false
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewU000Row() As U000Row
            Return CType(Me.NewRow,U000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U000Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U000RowChangedEvent) Is Nothing) Then
                RaiseEvent U000RowChanged(Me, New U000RowChangeEvent(CType(e.Row,U000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U000RowChangingEvent) Is Nothing) Then
                RaiseEvent U000RowChanging(Me, New U000RowChangeEvent(CType(e.Row,U000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U000RowDeletedEvent) Is Nothing) Then
                RaiseEvent U000RowDeleted(Me, New U000RowChangeEvent(CType(e.Row,U000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U000RowDeletingEvent) Is Nothing) Then
                RaiseEvent U000RowDeleting(Me, New U000RowChangeEvent(CType(e.Row,U000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU000Row(ByVal row As U000Row)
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
            attribute2.FixedValue = "U000DataTable"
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
    Partial Public Class U010DataTable
        Inherits Global.System.Data.TypedTableBase(Of U010Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_基礎単価カウントID As Global.System.Data.DataColumn
        
        Private columnA002_ワーク_差分更新用 As Global.System.Data.DataColumn
        
        Private columnA004_単価別ID As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnA010_単位 As Global.System.Data.DataColumn
        
        Private columnM020_単位あわせ As Global.System.Data.DataColumn
        
        Private columnC010_単価 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
    End Class
    
End Class
