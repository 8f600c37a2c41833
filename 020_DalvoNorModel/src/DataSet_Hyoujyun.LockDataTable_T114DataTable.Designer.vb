Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LockDataTable
        Inherits Global.System.Data.TypedTableBase(Of LockRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddLockRow(ByVal row As LockRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddLockRow(ByVal A000_制御 As String, ByVal A001_ID As String, ByVal A002_Lock_R_W As String, ByVal A003_ユーザー名 As String, ByVal M010_Lock情報 As String) As LockRow
            Dim rowLockRow As LockRow = CType(Me.NewRow,LockRow)
            Dim columnValuesArray() As Object = New Object() {A000_制御, A001_ID, A002_Lock_R_W, A003_ユーザー名, M010_Lock情報}
            rowLockRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLockRow)
            Return rowLockRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByA000_制御A001_IDA002_Lock_R_WA003_ユーザー名(ByVal A000_制御 As String, ByVal A001_ID As String, ByVal A002_Lock_R_W As String, ByVal A003_ユーザー名 As String) As LockRow
            Return CType(Me.Rows.Find(New Object() {A000_制御, A001_ID, A002_Lock_R_W, A003_ユーザー名}),LockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LockDataTable = CType(MyBase.Clone,LockDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LockDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnA000_制御 = MyBase.Columns("A000_制御")
            Me.columnA001_ID = MyBase.Columns("A001_ID")
            Me.columnA002_Lock_R_W = MyBase.Columns("A002_Lock_R_W")
            Me.columnA003_ユーザー名 = MyBase.Columns("A003_ユーザー名")
            Me.columnM010_Lock情報 = MyBase.Columns("M010_Lock情報")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnA000_制御 = New Global.System.Data.DataColumn("A000_制御", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_制御)
            Me.columnA001_ID = New Global.System.Data.DataColumn("A001_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_ID)
            Me.columnA002_Lock_R_W = New Global.System.Data.DataColumn("A002_Lock_R_W", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_Lock_R_W)
            Me.columnA003_ユーザー名 = New Global.System.Data.DataColumn("A003_ユーザー名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_ユーザー名)
            Me.columnM010_Lock情報 = New Global.System.Data.DataColumn("M010_Lock情報", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_Lock情報)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnA000_制御, Me.columnA001_ID, Me.columnA002_Lock_R_W, Me.columnA003_ユーザー名}, true))
            Me.columnA000_制御.AllowDBNull = false
            Me.columnA000_制御.MaxLength = 50
            Me.columnA001_ID.AllowDBNull = false
            Me.columnA001_ID.MaxLength = 50
            Me.columnA002_Lock_R_W.AllowDBNull = false
            Me.columnA002_Lock_R_W.MaxLength = 50
            Me.columnA003_ユーザー名.AllowDBNull = false
            Me.columnA003_ユーザー名.MaxLength = 255
            Me.columnM010_Lock情報.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewLockRow() As LockRow
            Return CType(Me.NewRow,LockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LockRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LockRowChangedEvent) Is Nothing) Then
                RaiseEvent LockRowChanged(Me, New LockRowChangeEvent(CType(e.Row,LockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LockRowChangingEvent) Is Nothing) Then
                RaiseEvent LockRowChanging(Me, New LockRowChangeEvent(CType(e.Row,LockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LockRowDeletedEvent) Is Nothing) Then
                RaiseEvent LockRowDeleted(Me, New LockRowChangeEvent(CType(e.Row,LockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LockRowDeletingEvent) Is Nothing) Then
                RaiseEvent LockRowDeleting(Me, New LockRowChangeEvent(CType(e.Row,LockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveLockRow(ByVal row As LockRow)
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
            attribute2.FixedValue = "LockDataTable"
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
    Partial Public Class T114DataTable
        Inherits Global.System.Data.TypedTableBase(Of T114Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_基礎単価カウントID As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA002_ワーク As Global.System.Data.DataColumn
        
        Private columnA003_基礎単価CJ As Global.System.Data.DataColumn
        
        Private columnA004_基礎単価標準ID As Global.System.Data.DataColumn
        
        Private columnA005_参照基準ID As Global.System.Data.DataColumn
        
        Private columnA006_参照基準区分 As Global.System.Data.DataColumn
        
        Private columnA007_参照基準標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_参照基準Type As Global.System.Data.DataColumn
        
        Private columnA010_カナ名 As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnA012_規格 As Global.System.Data.DataColumn
        
        Private columnA013_備考 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA015_キーワード As Global.System.Data.DataColumn
        
        Private columnA020_ユーザー集計区分 As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Global.System.Data.DataColumn
        
        Private columnI011_特殊製品_0_標準_1_特殊製品 As Global.System.Data.DataColumn
        
        Private columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Global.System.Data.DataColumn
        
        Private columnI013_単価区分_0_標準_1200_1299_賃料 As Global.System.Data.DataColumn
        
        Private columnI014_共通仮設費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI015_現場管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI016_一般管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI017_燃料区分_T116の機械運転明細の燃料の中身 As Global.System.Data.DataColumn
        
        Private columnI018_歩掛集計分類_0_9_分類 As Global.System.Data.DataColumn
        
        Private columnI020_処分費_0_設定しない_1_設定する As Global.System.Data.DataColumn
        
        Private columnI021_率掛処理_0_対象にする_1_対象にしない As Global.System.Data.DataColumn
        
        Private columnI022_諸経費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI023_スクラップ費_0_設定しない_1_設定する As Global.System.Data.DataColumn
        
        Private columnC010_労務歩掛_集計区分eq市場単価のときのみ As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T114"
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
        Public ReadOnly Property A000_基礎単価カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_基礎単価カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D000_運用開始年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000_運用開始年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D001_有効終了年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001_有効終了年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A002_ワークColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_ワーク
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A003_基礎単価CJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_基礎単価CJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_基礎単価標準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_基礎単価標準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A005_参照基準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA005_参照基準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_参照基準区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_参照基準区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_参照基準標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_参照基準標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_参照基準TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_参照基準Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_カナ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_カナ名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_規格Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_規格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A014_単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A015_キーワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_キーワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A020_ユーザー集計区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_ユーザー集計区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_特殊製品_0_標準_1_特殊製品Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_特殊製品_0_標準_1_特殊製品
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_単価区分_0_標準_1200_1299_賃料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_単価区分_0_標準_1200_1299_賃料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I014_共通仮設費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014_共通仮設費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I015_現場管理費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015_現場管理費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I016_一般管理費_0_設定する_1_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016_一般管理費_0_設定する_1_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I017_燃料区分_T116の機械運転明細の燃料の中身Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身
            End Get
        End Property
        
    End Class
    
End Class
