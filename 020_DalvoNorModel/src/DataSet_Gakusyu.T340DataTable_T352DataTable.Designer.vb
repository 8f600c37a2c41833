Partial Public Class DataSet_Gakusyu
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T340DataTable
        Inherits Global.System.Data.TypedTableBase(Of T340Row)
        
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
            attribute2.FixedValue = "T340DataTable"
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
    Partial Public Class T352DataTable
        Inherits Global.System.Data.TypedTableBase(Of T352Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_上6桁を_更新日_下3桁を_更新番号 As Global.System.Data.DataColumn
        
        Private columnA000_単価表ID As Global.System.Data.DataColumn
        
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
            Me.TableName = "T352"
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
        Public ReadOnly Property A000_単価表IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_単価表ID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T352Row
            Get
                Return CType(Me.Rows(index),T352Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T352RowChanging As T352RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T352RowChanged As T352RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T352RowDeleting As T352RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T352RowDeleted As T352RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT352Row(ByVal row As T352Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT352Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer,  _
                    ByVal A000_単価表ID As String,  _
                    ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short,  _
                    ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String,  _
                    ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String,  _
                    ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String,  _
                    ByVal A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID As String,  _
                    ByVal A011_データ_Null As String,  _
                    ByVal A012_データ_Null_ユーザー歩掛 As String,  _
                    ByVal A013_データ_Null As String,  _
                    ByVal I010_選択モード_0_数値型_1_文字型 As Short,  _
                    ByVal M010_0_定数変数_端数処理_エイリアス関数 As String,  _
                    ByVal M011_0_設定eqPlusMinus As String,  _
                    ByVal M900_M_予備1 As String) As T352Row
            Dim rowT352Row As T352Row = CType(Me.NewRow,T352Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_上6桁を_更新日_下3桁を_更新番号, A000_単価表ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID, A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID, A011_データ_Null, A012_データ_Null_ユーザー歩掛, A013_データ_Null, I010_選択モード_0_数値型_1_文字型, M010_0_定数変数_端数処理_エイリアス関数, M011_0_設定eqPlusMinus, M900_M_予備1}
            rowT352Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT352Row)
            Return rowT352Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_上6桁を_更新日_下3桁を_更新番号A000_単価表IDI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時A003_Key_Null_Null_Null_Null_Null_行_行_ID( _
                    ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer,  _
                    ByVal A000_単価表ID As String,  _
                    ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short,  _
                    ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String,  _
                    ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String,  _
                    ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String) As T352Row
            Return CType(Me.Rows.Find(New Object() {L000_上6桁を_更新日_下3桁を_更新番号, A000_単価表ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID}),T352Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T352DataTable = CType(MyBase.Clone,T352DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T352DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = MyBase.Columns("L000_上6桁を_更新日_下3桁を_更新番号")
            Me.columnA000_単価表ID = MyBase.Columns("A000_単価表ID")
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 = MyBase.Columns("I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択")
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID = MyBase.Columns("A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID")
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 = MyBase.Columns("A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時")
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID = MyBase.Columns("A003_Key_Null_Null_Null_Null_Null_行_行_ID")
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID = MyBase.Columns("A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID")
            Me.columnA011_データ_Null = MyBase.Columns("A011_データ_Null")
            Me.columnA012_データ_Null_ユーザー歩掛 = MyBase.Columns("A012_データ_Null_ユーザー歩掛")
            Me.columnA013_データ_Null = MyBase.Columns("A013_データ_Null")
            Me.columnI010_選択モード_0_数値型_1_文字型 = MyBase.Columns("I010_選択モード_0_数値型_1_文字型")
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = MyBase.Columns("M010_0_定数変数_端数処理_エイリアス関数")
            Me.columnM011_0_設定eqPlusMinus = MyBase.Columns("M011_0_設定eqPlusMinus")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
