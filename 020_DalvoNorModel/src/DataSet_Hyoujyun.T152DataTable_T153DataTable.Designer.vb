Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T152DataTable
        Inherits Global.System.Data.TypedTableBase(Of T152Row)
        
        '''<summary>
        '''Initializes the class.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = New Global.System.Data.DataColumn("M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus" & _ 
                    "1_罫線_Minus2_SS_Minus3_表示位置", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置)
            Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = New Global.System.Data.DataColumn("M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7)
            Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = New Global.System.Data.DataColumn("M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7)
            Me.columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = New Global.System.Data.DataColumn("A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Min" & _ 
                    "us3_Style", GetType(String), Nothing, Global.System.Data.MappingType.Element)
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
        
        '''<summary>
        '''Creates a new T152Row object.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT152Row() As T152Row
            Return CType(Me.NewRow,T152Row)
        End Function
        
        '''<summary>
        '''Creates a new row from a DataRowBuilder object.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T152Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T152Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T152RowChangedEvent) Is Nothing) Then
                RaiseEvent T152RowChanged(Me, New T152RowChangeEvent(CType(e.Row,T152Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T152RowChangingEvent) Is Nothing) Then
                RaiseEvent T152RowChanging(Me, New T152RowChangeEvent(CType(e.Row,T152Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T152RowDeletedEvent) Is Nothing) Then
                RaiseEvent T152RowDeleted(Me, New T152RowChangeEvent(CType(e.Row,T152Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T152RowDeletingEvent) Is Nothing) Then
                RaiseEvent T152RowDeleting(Me, New T152RowChangeEvent(CType(e.Row,T152Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT152Row(ByVal row As T152Row)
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
            attribute2.FixedValue = "T152DataTable"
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
    Partial Public Class T153DataTable
        Inherits Global.System.Data.TypedTableBase(Of T153Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_単価表カウントID As Global.System.Data.DataColumn
        
        Private columnI000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 As Global.System.Data.DataColumn
        
        Private columnL010_親ID As Global.System.Data.DataColumn
        
        Private columnL003_行 As Global.System.Data.DataColumn
        
        Private columnL011_子ID As Global.System.Data.DataColumn
        
        Private columnM010_ユーザー_一覧選択 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T153"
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
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000_単価表カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_単価表カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_親IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_親ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L011_子IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_子ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_ユーザー_一覧選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_ユーザー_一覧選択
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T153Row
            Get
                Return CType(Me.Rows(index),T153Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T153RowChanging As T153RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T153RowChanged As T153RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T153RowDeleting As T153RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T153RowDeleted As T153RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT153Row(ByVal row As T153Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT153Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_単価表カウントID As String, ByVal I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 As Short, ByVal L010_親ID As Integer, ByVal L003_行 As Integer, ByVal L011_子ID As Integer, ByVal M010_ユーザー_一覧選択 As String, ByVal M900_M_予備1 As String) As T153Row
            Dim rowT153Row As T153Row = CType(Me.NewRow,T153Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_単価表カウントID, I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位, L010_親ID, L003_行, L011_子ID, M010_ユーザー_一覧選択, M900_M_予備1}
            rowT153Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT153Row)
            Return rowT153Row
        End Function
        
    End Class
    
End Class
