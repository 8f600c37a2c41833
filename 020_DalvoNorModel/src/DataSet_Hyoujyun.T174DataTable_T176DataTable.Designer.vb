Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T174DataTable
        Inherits Global.System.Data.TypedTableBase(Of T174Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T174RowChangingEvent) Is Nothing) Then
                RaiseEvent T174RowChanging(Me, New T174RowChangeEvent(CType(e.Row,T174Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T174RowDeletedEvent) Is Nothing) Then
                RaiseEvent T174RowDeleted(Me, New T174RowChangeEvent(CType(e.Row,T174Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T174RowDeletingEvent) Is Nothing) Then
                RaiseEvent T174RowDeleting(Me, New T174RowChangeEvent(CType(e.Row,T174Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT174Row(ByVal row As T174Row)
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
            attribute2.FixedValue = "T174DataTable"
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
    Partial Public Class T176DataTable
        Inherits Global.System.Data.TypedTableBase(Of T176Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999 As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnL002_親No As Global.System.Data.DataColumn
        
        Private columnL003_行 As Global.System.Data.DataColumn
        
        Private columnL004_0階層1明細 As Global.System.Data.DataColumn
        
        Private columnA006_区分 As Global.System.Data.DataColumn
        
        Private columnA007_標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_Type As Global.System.Data.DataColumn
        
        Private columnA010_階層条件ID As Global.System.Data.DataColumn
        
        Private columnM010_階層名 As Global.System.Data.DataColumn
        
        Private columnL010_元の階層のカウントNo As Global.System.Data.DataColumn
        
        Private columnI001_区分_0_選択可能_1_選択不可_2_必須 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA040_明細ユーザー集計区分 As Global.System.Data.DataColumn
        
        Private columnI033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない As Global.System.Data.DataColumn
        
        Private columnI034_現場管理費_0_設定しない_1_対象にする_2_対象にしない As Global.System.Data.DataColumn
        
        Private columnI035_一般管理費_0_設定しない_1_対象にする_2_対象にしない As Global.System.Data.DataColumn
        
        Private columnI042_主たる工種 As Global.System.Data.DataColumn
        
        Private columnI043_集計区分 As Global.System.Data.DataColumn
        
        Private columnA050_総括表用単位 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T176"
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
        Public ReadOnly Property L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999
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
        Public ReadOnly Property L002_親NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002_親No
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
        Public ReadOnly Property L004_0階層1明細Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004_0階層1明細
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_階層条件IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_階層条件ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_階層名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_階層名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_元の階層のカウントNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_元の階層のカウントNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I001_区分_0_選択可能_1_選択不可_2_必須Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_区分_0_選択可能_1_選択不可_2_必須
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
        Public ReadOnly Property A040_明細ユーザー集計区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA040_明細ユーザー集計区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I034_現場管理費_0_設定しない_1_対象にする_2_対象にしないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI034_現場管理費_0_設定しない_1_対象にする_2_対象にしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I035_一般管理費_0_設定しない_1_対象にする_2_対象にしないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI035_一般管理費_0_設定しない_1_対象にする_2_対象にしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I042_主たる工種Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042_主たる工種
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I043_集計区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043_集計区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A050_総括表用単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA050_総括表用単位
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T176Row
            Get
                Return CType(Me.Rows(index),T176Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T176RowChanging As T176RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T176RowChanged As T176RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T176RowDeleting As T176RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T176RowDeleted As T176RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT176Row(ByVal row As T176Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT176Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999 As Integer,  _
                    ByVal D000_運用開始年月 As Date,  _
                    ByVal D001_有効終了年月 As Date,  _
                    ByVal L002_親No As Integer,  _
                    ByVal L003_行 As Integer,  _
                    ByVal L004_0階層1明細 As Integer,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A010_階層条件ID As String,  _
                    ByVal M010_階層名 As String,  _
                    ByVal L010_元の階層のカウントNo As Integer,  _
                    ByVal I001_区分_0_選択可能_1_選択不可_2_必須 As Short,  _
                    ByVal A014_単位 As String,  _
                    ByVal A040_明細ユーザー集計区分 As String,  _
                    ByVal I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない As Short,  _
                    ByVal I034_現場管理費_0_設定しない_1_対象にする_2_対象にしない As Short,  _
                    ByVal I035_一般管理費_0_設定しない_1_対象にする_2_対象にしない As Short,  _
                    ByVal I042_主たる工種 As Short,  _
                    ByVal I043_集計区分 As Short,  _
                    ByVal A050_総括表用単位 As String,  _
                    ByVal M900_M_予備1 As String) As T176Row
            Dim rowT176Row As T176Row = CType(Me.NewRow,T176Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999, D000_運用開始年月, D001_有効終了年月, L002_親No, L003_行, L004_0階層1明細, A006_区分, A007_標準ユーザー, A008_Type, A010_階層条件ID, M010_階層名, L010_元の階層のカウントNo, I001_区分_0_選択可能_1_選択不可_2_必須, A014_単位, A040_明細ユーザー集計区分, I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない, I034_現場管理費_0_設定しない_1_対象にする_2_対象にしない, I035_一般管理費_0_設定しない_1_対象にする_2_対象にしない, I042_主たる工種, I043_集計区分, A050_総括表用単位, M900_M_予備1}
            rowT176Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT176Row)
            Return rowT176Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999D000_運用開始年月D001_有効終了年月(ByVal L000_設計書No As Integer, ByVal L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999 As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date) As T176Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999, D000_運用開始年月, D001_有効終了年月}),T176Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T176DataTable = CType(MyBase.Clone,T176DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T176DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999 = MyBase.Columns("L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnL002_親No = MyBase.Columns("L002_親No")
            Me.columnL003_行 = MyBase.Columns("L003_行")
            Me.columnL004_0階層1明細 = MyBase.Columns("L004_0階層1明細")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA010_階層条件ID = MyBase.Columns("A010_階層条件ID")
            Me.columnM010_階層名 = MyBase.Columns("M010_階層名")
            Me.columnL010_元の階層のカウントNo = MyBase.Columns("L010_元の階層のカウントNo")
            Me.columnI001_区分_0_選択可能_1_選択不可_2_必須 = MyBase.Columns("I001_区分_0_選択可能_1_選択不可_2_必須")
            Me.columnA014_単位 = MyBase.Columns("A014_単位")
            Me.columnA040_明細ユーザー集計区分 = MyBase.Columns("A040_明細ユーザー集計区分")
            Me.columnI033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない = MyBase.Columns("I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしない")
            Me.columnI034_現場管理費_0_設定しない_1_対象にする_2_対象にしない = MyBase.Columns("I034_現場管理費_0_設定しない_1_対象にする_2_対象にしない")
            Me.columnI035_一般管理費_0_設定しない_1_対象にする_2_対象にしない = MyBase.Columns("I035_一般管理費_0_設定しない_1_対象にする_2_対象にしない")
            Me.columnI042_主たる工種 = MyBase.Columns("I042_主たる工種")
            Me.columnI043_集計区分 = MyBase.Columns("I043_集計区分")
            Me.columnA050_総括表用単位 = MyBase.Columns("A050_総括表用単位")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
