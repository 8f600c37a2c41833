Option Strict Off
Option Explicit On

Partial Public Class DataSet_Gakusyu
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T352DataTable
        Inherits Global.System.Data.TypedTableBase(Of T352Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = New Global.System.Data.DataColumn("L000_上6桁を_更新日_下3桁を_更新番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_上6桁を_更新日_下3桁を_更新番号)
            Me.columnA000_単価表ID = New Global.System.Data.DataColumn("A000_単価表ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_単価表ID)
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
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_上6桁を_更新日_下3桁を_更新番号, Me.columnA000_単価表ID, Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID}, true))
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号.AllowDBNull = false
            Me.columnA000_単価表ID.AllowDBNull = false
            Me.columnA000_単価表ID.MaxLength = 30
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
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT352Row() As T352Row
            Return CType(Me.NewRow,T352Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T352Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T352Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T352RowChangedEvent) Is Nothing) Then
                RaiseEvent T352RowChanged(Me, New T352RowChangeEvent(CType(e.Row,T352Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T352RowChangingEvent) Is Nothing) Then
                RaiseEvent T352RowChanging(Me, New T352RowChangeEvent(CType(e.Row,T352Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T352RowDeletedEvent) Is Nothing) Then
                RaiseEvent T352RowDeleted(Me, New T352RowChangeEvent(CType(e.Row,T352Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T352RowDeletingEvent) Is Nothing) Then
                RaiseEvent T352RowDeleting(Me, New T352RowChangeEvent(CType(e.Row,T352Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT352Row(ByVal row As T352Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Gakusyu = New DataSet_Gakusyu()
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
            attribute2.FixedValue = "T352DataTable"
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
    Partial Public Class T362DataTable
        Inherits Global.System.Data.TypedTableBase(Of T362Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_上6桁を_更新日_下3桁を_更新番号 As Global.System.Data.DataColumn
        
        Private columnA000_経費区分ID As Global.System.Data.DataColumn
        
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
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T362"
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
        Public ReadOnly Property L000_上6桁を_更新日_下3桁を_更新番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_上6桁を_更新日_下3桁を_更新番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_経費区分IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_経費区分ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T362Row
            Get
                Return CType(Me.Rows(index),T362Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T362RowChanging As T362RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T362RowChanged As T362RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T362RowDeleting As T362RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T362RowDeleted As T362RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT362Row(ByVal row As T362Row)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
