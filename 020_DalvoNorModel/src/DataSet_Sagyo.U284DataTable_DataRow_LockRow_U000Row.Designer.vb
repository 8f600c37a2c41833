Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U284DataTable
        Inherits Global.System.Data.TypedTableBase(Of U284Row)
        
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
            attribute2.FixedValue = "U284DataTable"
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
    Public Class LockRow
        Inherits Global.System.Data.DataRow
        
        Private tableLock As LockDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLock = CType(Me.Table,LockDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_制御() As String
            Get
                Return CType(Me(Me.tableLock.A000_制御Column),String)
            End Get
            Set
                Me(Me.tableLock.A000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A001_ID() As String
            Get
                Return CType(Me(Me.tableLock.A001_IDColumn),String)
            End Get
            Set
                Me(Me.tableLock.A001_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A002_Lock_R_W() As String
            Get
                Return CType(Me(Me.tableLock.A002_Lock_R_WColumn),String)
            End Get
            Set
                Me(Me.tableLock.A002_Lock_R_WColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A003_ユーザー名() As String
            Get
                Return CType(Me(Me.tableLock.A003_ユーザー名Column),String)
            End Get
            Set
                Me(Me.tableLock.A003_ユーザー名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_Lock情報() As String
            Get
                Try 
                    Return CType(Me(Me.tableLock.M010_Lock情報Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Lock' にある列 'M010_Lock情報' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableLock.M010_Lock情報Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_Lock情報Null() As Boolean
            Return Me.IsNull(Me.tableLock.M010_Lock情報Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_Lock情報Null()
            Me(Me.tableLock.M010_Lock情報Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class U000Row
        Inherits Global.System.Data.DataRow
        
        Private tableU000 As U000DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableU000 = CType(Me.Table,U000DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableU000.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableU000.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableU000.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L001_設計書階層積算No() As Integer
            Get
                Return CType(Me(Me.tableU000.L001_設計書階層積算NoColumn),Integer)
            End Get
            Set
                Me(Me.tableU000.L001_設計書階層積算NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L002_設計書階層カウントNo() As Integer
            Get
                Return CType(Me(Me.tableU000.L002_設計書階層カウントNoColumn),Integer)
            End Get
            Set
                Me(Me.tableU000.L002_設計書階層カウントNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L004_設計書階層親No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L004_設計書階層親NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L004_設計書階層親No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L004_設計書階層親NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L003_設計書階層行() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L003_設計書階層行Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L003_設計書階層行' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L003_設計書階層行Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L005_設計書階引用ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L005_設計書階引用IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L005_設計書階引用ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L005_設計書階引用IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L006_設計書新積算_階層ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L006_設計書新積算_階層IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L006_設計書新積算_階層ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L006_設計書新積算_階層IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L007_子設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L007_子設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L007_子設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L007_子設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L008_孫設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L008_孫設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L008_孫設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L008_孫設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU000.I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可' の値は" & _
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.I000_設計書新積算_0_追加_1_標準_2_流用_Plus10_分割_変更不可Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I001_設計書新積算_0_選択可能_1_選択不可_2_必須() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU000.I001_設計書新積算_0_選択可能_1_選択不可_2_必須Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'I001_設計書新積算_0_選択可能_1_選択不可_2_必須' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.I001_設計書新積算_0_選択可能_1_選択不可_2_必須Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I006_設計書新積算_0_通常_1_標準_2_ユーザー() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU000.I006_設計書新積算_0_通常_1_標準_2_ユーザーColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'I006_設計書新積算_0_通常_1_標準_2_ユーザー' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.I006_設計書新積算_0_通常_1_標準_2_ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_設計書新積算階層条件の有無_0_なし_1_あり() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU000.I010_設計書新積算階層条件の有無_0_なし_1_ありColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'I010_設計書新積算階層条件の有無_0_なし_1_あり' の値は DB" & _
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.I010_設計書新積算階層条件の有無_0_なし_1_ありColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU000.I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_ありColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_あり' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.I011_設計書新積算ﾌﾛｰ図の有無_0_なし_1_ありColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_設計書新積算階層条件の明細行() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU000.L010_設計書新積算階層条件の明細行Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'L010_設計書新積算階層条件の明細行' の値は DBNull です" & _
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.L010_設計書新積算階層条件の明細行Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU000.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U000' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU000.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableU000.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableU000.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL004_設計書階層親NoNull() As Boolean
            Return Me.IsNull(Me.tableU000.L004_設計書階層親NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL004_設計書階層親NoNull()
            Me(Me.tableU000.L004_設計書階層親NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL003_設計書階層行Null() As Boolean
            Return Me.IsNull(Me.tableU000.L003_設計書階層行Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL003_設計書階層行Null()
            Me(Me.tableU000.L003_設計書階層行Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL005_設計書階引用IDNull() As Boolean
            Return Me.IsNull(Me.tableU000.L005_設計書階引用IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL005_設計書階引用IDNull()
            Me(Me.tableU000.L005_設計書階引用IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL006_設計書新積算_階層IDNull() As Boolean
            Return Me.IsNull(Me.tableU000.L006_設計書新積算_階層IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL006_設計書新積算_階層IDNull()
            Me(Me.tableU000.L006_設計書新積算_階層IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL007_子設計書IDNull() As Boolean
            Return Me.IsNull(Me.tableU000.L007_子設計書IDColumn)
        End Function
        
    End Class
    
End Class
