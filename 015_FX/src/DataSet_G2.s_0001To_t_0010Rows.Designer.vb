Option Strict Off
Option Explicit On

Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class s_0001Row
        Inherits Global.System.Data.DataRow
        
        Private tables_0001 As s_0001DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvch020Null()
            Me(Me.tables_0001.vch020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tables_0001.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex010Null()
            Me(Me.tables_0001.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex020Null() As Boolean
            Return Me.IsNull(Me.tables_0001.tex020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex020Null()
            Me(Me.tables_0001.tex020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex021Null() As Boolean
            Return Me.IsNull(Me.tables_0001.tex021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex021Null()
            Me(Me.tables_0001.tex021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex022Null() As Boolean
            Return Me.IsNull(Me.tables_0001.tex022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex022Null()
            Me(Me.tables_0001.tex022Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Table_KaisouHyoRow
        Inherits Global.System.Data.DataRow
        
        Private tableTable_KaisouHyo As Table_KaisouHyoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_KaisouHyo = CType(Me.Table,Table_KaisouHyoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tableTable_KaisouHyo.tin000Column),Byte)
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tableTable_KaisouHyo.int000Column),Integer)
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tableTable_KaisouHyo.tin001Column),Byte)
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tableTable_KaisouHyo.int001Column),Integer)
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tableTable_KaisouHyo.int002Column),Integer)
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat010() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouHyo.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouHyo' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouHyo.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdat010Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouHyo.dat010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdat010Null()
            Me(Me.tableTable_KaisouHyo.dat010Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Table_HyoRow
        Inherits Global.System.Data.DataRow
        
        Private tableTable_Hyo As Table_HyoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable_Hyo = CType(Me.Table,Table_HyoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tableTable_Hyo.tin000Column),Byte)
            End Get
            Set
                Me(Me.tableTable_Hyo.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tableTable_Hyo.int000Column),Integer)
            End Get
            Set
                Me(Me.tableTable_Hyo.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tableTable_Hyo.tin001Column),Byte)
            End Get
            Set
                Me(Me.tableTable_Hyo.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tableTable_Hyo.int001Column),Integer)
            End Get
            Set
                Me(Me.tableTable_Hyo.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tableTable_Hyo.int002Column),Integer)
            End Get
            Set
                Me(Me.tableTable_Hyo.int002Column) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class t_0010Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0010 As t_0010DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0010 = CType(Me.Table,t_0010DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0010.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0010.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0010.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0010.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0010.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0010.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin000() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin000Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin001() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin001Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin002() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin002Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin002' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin003() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin003Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin004() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin004Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin004' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin010() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin011() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin010() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.int010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int011() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.int011Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'int011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.int011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int012() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.int012Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'int012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.int012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat010() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat020() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.dat020Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'dat020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.dat020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat021() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.dat021Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'dat021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.dat021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat022() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.dat022Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'dat022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.dat022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin020() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin020Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin021() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin021Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin022() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.sin022Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'sin022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.sin022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch021() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.vch021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'vch021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.vch021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch000() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0010.vch000Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0010' にある列 'vch000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0010.vch000Column) = value
            End Set
        End Property
        
    End Class
    
End Class
