Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_0050Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvch023Null()
            Me(Me.tablet_0050.vch023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvch024Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch024Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvch024Null()
            Me(Me.tablet_0050.vch024Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex010Null()
            Me(Me.tablet_0050.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex011Null()
            Me(Me.tablet_0050.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex012Null()
            Me(Me.tablet_0050.tex012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex013Null()
            Me(Me.tablet_0050.tex013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istex014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settex014Null()
            Me(Me.tablet_0050.tex014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea010Null()
            Me(Me.tablet_0050.rea010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea011Null()
            Me(Me.tablet_0050.rea011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea012Null()
            Me(Me.tablet_0050.rea012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea013Null()
            Me(Me.tablet_0050.rea013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrea014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrea014Null()
            Me(Me.tablet_0050.rea014Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class t_0051Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0051 As t_0051DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0051 = CType(Me.Table,t_0051DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0051.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0051.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0051.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0051.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int002Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int003() As Integer
            Get
                Try
                    Return CType(Me(Me.tablet_0051.int003Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin010() As Byte
            Get
                Try
                    Return CType(Me(Me.tablet_0051.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin011() As Byte
            Get
                Try
                    Return CType(Me(Me.tablet_0051.tin011Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin012() As Byte
            Get
                Try
                    Return CType(Me(Me.tablet_0051.tin012Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin013() As Byte
            Get
                Try
                    Return CType(Me(Me.tablet_0051.tin013Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin014() As Byte
            Get
                Try
                    Return CType(Me(Me.tablet_0051.tin014Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon010() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon010Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon011() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon011Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon012() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon013() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon014() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon015() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon015Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon016() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon016Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon017() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon017Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon018() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon018Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon019() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_0051.mon019Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat010() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_0051.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat011() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_0051.dat011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat012() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_0051.dat012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat013() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_0051.dat013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat014() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_0051.dat014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin010() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_0051.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin011() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_0051.sin011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin012() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_0051.sin012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin013() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_0051.sin013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin014() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_0051.sin014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int010() As Integer
            Get
                Try
                    Return CType(Me(Me.tablet_0051.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int010Column) = value
            End Set
        End Property
        
    End Class
    
End Class
