Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_0020Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0020 As t_0020DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex011Null()
            Me(Me.tablet_0020.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_0020.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex012Null()
            Me(Me.tablet_0020.tex012Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0033Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0033 As t_0033DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0033 = CType(Me.Table,t_0033DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0033.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0033.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0033.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0033.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0033.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0033.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0033.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0033.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin010() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0033.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0033' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0033.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0033.sin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsin010Null()
            Me(Me.tablet_0033.sin010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0034Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0034 As t_0034DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0034 = CType(Me.Table,t_0034DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0034.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0034.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0034.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0034.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0034.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0034.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0034.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0034.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0034.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0034' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0034.int010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isint010Null() As Boolean
            Return Me.IsNull(Me.tablet_0034.int010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setint010Null()
            Me(Me.tablet_0034.int010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0035Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0035 As t_0035DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0035 = CType(Me.Table,t_0035DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0035.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0035.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0035.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0035.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0035.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0035.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0035.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0035.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ima010() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablet_0035.ima010Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0035' にある列 'ima010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0035.ima010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isima010Null() As Boolean
            Return Me.IsNull(Me.tablet_0035.ima010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setima010Null()
            Me(Me.tablet_0035.ima010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0037Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0037 As t_0037DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0037 = CType(Me.Table,t_0037DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0037.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0037.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0037.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0037.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0037.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0037.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0037.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0037.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0037.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0037' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0037.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_0037.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex010Null()
            Me(Me.tablet_0037.tex010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_0038Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0038 As t_0038DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0038 = CType(Me.Table,t_0038DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0038.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0038.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0038.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0038.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0038.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0038.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0038.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0038.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rea010() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0038.rea010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0038' にある列 'rea010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0038.rea010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea010Null() As Boolean
            Return Me.IsNull(Me.tablet_0038.rea010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea010Null()
            Me(Me.tablet_0038.rea010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class t_0040Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0040 As t_0040DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0040 = CType(Me.Table,t_0040DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0040.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0040.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0040.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0040.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0040.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0040.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0040.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0040.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tablet_0040.int002Column),Integer)
            End Get
            Set
                Me(Me.tablet_0040.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin010() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin011() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tin011Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin012() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tin012Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin013() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tin013Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin014() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tin014Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon010() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon010Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon011() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon011Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon015() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon015Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon016() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon016Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon016Column) = value
            End Set
        End Property
        
    End Class
    
End Class
