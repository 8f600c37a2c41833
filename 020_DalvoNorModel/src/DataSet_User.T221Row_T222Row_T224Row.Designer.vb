Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T221Row
        Inherits Global.System.Data.DataRow
        
        Private tableT221 As T221DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S010_船舶_船員供用係数() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT221.S010_船舶_船員供用係数Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T221' にある列 'S010_船舶_船員供用係数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT221.S010_船舶_船員供用係数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT221.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T221' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT221.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT221.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT221.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsS010_船舶_船員供用係数Null() As Boolean
            Return Me.IsNull(Me.tableT221.S010_船舶_船員供用係数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetS010_船舶_船員供用係数Null()
            Me(Me.tableT221.S010_船舶_船員供用係数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT221.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT221.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class T222Row
        Inherits Global.System.Data.DataRow
        
        Private tableT222 As T222DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT222 = CType(Me.Table,T222DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT222.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T222' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT222.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT222.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT222.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D000_運用開始年月() As Date
            Get
                Return CType(Me(Me.tableT222.D000_運用開始年月Column),Date)
            End Get
            Set
                Me(Me.tableT222.D000_運用開始年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D001_有効終了年月() As Date
            Get
                Return CType(Me(Me.tableT222.D001_有効終了年月Column),Date)
            End Get
            Set
                Me(Me.tableT222.D001_有効終了年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_港湾名() As String
            Get
                Return CType(Me(Me.tableT222.A000_港湾名Column),String)
            End Get
            Set
                Me(Me.tableT222.A000_港湾名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L001_係数ランク() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT222.L001_係数ランクColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T222' にある列 'L001_係数ランク' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT222.L001_係数ランクColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L010_表示順() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT222.L010_表示順Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T222' にある列 'L010_表示順' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT222.L010_表示順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_管轄名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT222.A010_管轄名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T222' にある列 'A010_管轄名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT222.A010_管轄名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT222.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T222' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT222.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT222.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT222.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL001_係数ランクNull() As Boolean
            Return Me.IsNull(Me.tableT222.L001_係数ランクColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL001_係数ランクNull()
            Me(Me.tableT222.L001_係数ランクColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL010_表示順Null() As Boolean
            Return Me.IsNull(Me.tableT222.L010_表示順Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL010_表示順Null()
            Me(Me.tableT222.L010_表示順Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA010_管轄名Null() As Boolean
            Return Me.IsNull(Me.tableT222.A010_管轄名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA010_管轄名Null()
            Me(Me.tableT222.A010_管轄名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT222.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT222.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T224Row
        Inherits Global.System.Data.DataRow
        
        Private tableT224 As T224DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT224 = CType(Me.Table,T224DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT224.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT224.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT224.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_損料単価カウントID() As String
            Get
                Return CType(Me(Me.tableT224.A000_損料単価カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT224.A000_損料単価カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D000_運用開始年月() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT224.D000_運用開始年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'D000_運用開始年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.D000_運用開始年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D001_有効終了年月() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT224.D001_有効終了年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'D001_有効終了年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.D001_有効終了年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A002_ワーク() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A002_ワークColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A002_ワーク' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A002_ワークColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A003_損料単価CJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A003_損料単価CJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A003_損料単価CJ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A003_損料単価CJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A004_損料単価標準ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A004_損料単価標準IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A004_損料単価標準ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A004_損料単価標準IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A005_参照基準ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A005_参照基準IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A005_参照基準ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A005_参照基準IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A006_参照基準区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A006_参照基準区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A006_参照基準区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A006_参照基準区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A007_参照基準標準ユーザー() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A007_参照基準標準ユーザーColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A007_参照基準標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A007_参照基準標準ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A008_参照基準Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A008_参照基準TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A008_参照基準Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A008_参照基準TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_カナ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A010_カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A010_カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A010_カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A011_名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A011_名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A011_名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012_規格() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A012_規格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A012_規格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A012_規格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A013_備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A013_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A013_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A013_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A014_単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A014_単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A014_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A014_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A015_キーワード() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A015_キーワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A015_キーワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A015_キーワードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A020_ユーザー集計区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableT224.A020_ユーザー集計区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'A020_ユーザー集計区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.A020_ユーザー集計区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT224.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT224.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T224' にある列 'I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価' の値は" & _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT224.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column) = value
            End Set
        End Property
        
    End Class
    
End Class
