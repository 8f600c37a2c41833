Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sys
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LockRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM010_Lock情報Null()
            Me(Me.tableLock.M010_Lock情報Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class S000Row
        Inherits Global.System.Data.DataRow
        
        Private tableS000 As S000DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableS000 = CType(Me.Table,S000DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_リンクテーブル名() As String
            Get
                Return CType(Me(Me.tableS000.A000_リンクテーブル名Column),String)
            End Get
            Set
                Me(Me.tableS000.A000_リンクテーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A010_説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A010_説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A010_説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_ファイル_MDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A011_ファイル_MDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A011_ファイル_MDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A011_ファイル_MDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012_テーブル名() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A012_テーブル名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A012_テーブル名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A012_テーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A013_パスワード() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A013_パスワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A013_パスワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A013_パスワードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A014_備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A014_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A014_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A014_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I000_ファイル有無() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I000_ファイル有無Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I000_ファイル有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I000_ファイル有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_OpenDataBase() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I010_OpenDataBaseColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I010_OpenDataBase' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I010_OpenDataBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I011_OpenRecordset() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I011_OpenRecordsetColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I011_OpenRecordset' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I011_OpenRecordsetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A101_プロテクト() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.A101_プロテクトColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'A101_プロテクト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.A101_プロテクトColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I100_バージョン() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS000.I100_バージョンColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'I100_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.I100_バージョンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M100_メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M100_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M100_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M100_メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_予備() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M900_予備Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M900_予備' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M900_予備Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M110_地区名() As String
            Get
                Try 
                    Return CType(Me(Me.tableS000.M110_地区名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S000' にある列 'M110_地区名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS000.M110_地区名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA010_説明Null() As Boolean
            Return Me.IsNull(Me.tableS000.A010_説明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA010_説明Null()
            Me(Me.tableS000.A010_説明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA011_ファイル_MDBNull() As Boolean
            Return Me.IsNull(Me.tableS000.A011_ファイル_MDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA011_ファイル_MDBNull()
            Me(Me.tableS000.A011_ファイル_MDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA012_テーブル名Null() As Boolean
            Return Me.IsNull(Me.tableS000.A012_テーブル名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA012_テーブル名Null()
            Me(Me.tableS000.A012_テーブル名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA013_パスワードNull() As Boolean
            Return Me.IsNull(Me.tableS000.A013_パスワードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA013_パスワードNull()
            Me(Me.tableS000.A013_パスワードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA014_備考Null() As Boolean
            Return Me.IsNull(Me.tableS000.A014_備考Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA014_備考Null()
            Me(Me.tableS000.A014_備考Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI000_ファイル有無Null() As Boolean
            Return Me.IsNull(Me.tableS000.I000_ファイル有無Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI000_ファイル有無Null()
            Me(Me.tableS000.I000_ファイル有無Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI010_OpenDataBaseNull() As Boolean
            Return Me.IsNull(Me.tableS000.I010_OpenDataBaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI010_OpenDataBaseNull()
            Me(Me.tableS000.I010_OpenDataBaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI011_OpenRecordsetNull() As Boolean
            Return Me.IsNull(Me.tableS000.I011_OpenRecordsetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI011_OpenRecordsetNull()
            Me(Me.tableS000.I011_OpenRecordsetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA101_プロテクトNull() As Boolean
            Return Me.IsNull(Me.tableS000.A101_プロテクトColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA101_プロテクトNull()
            Me(Me.tableS000.A101_プロテクトColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI100_バージョンNull() As Boolean
            Return Me.IsNull(Me.tableS000.I100_バージョンColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI100_バージョンNull()
            Me(Me.tableS000.I100_バージョンColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM100_メモNull() As Boolean
            Return Me.IsNull(Me.tableS000.M100_メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM100_メモNull()
            Me(Me.tableS000.M100_メモColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM900_予備Null() As Boolean
            Return Me.IsNull(Me.tableS000.M900_予備Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM900_予備Null()
            Me(Me.tableS000.M900_予備Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM110_地区名Null() As Boolean
            Return Me.IsNull(Me.tableS000.M110_地区名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM110_地区名Null()
            Me(Me.tableS000.M110_地区名Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class S100Row
        Inherits Global.System.Data.DataRow
        
        Private tableS100 As S100DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableS100 = CType(Me.Table,S100DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_フォーム名() As String
            Get
                Return CType(Me(Me.tableS100.A000_フォーム名Column),String)
            End Get
            Set
                Me(Me.tableS100.A000_フォーム名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A001_対象() As String
            Get
                Return CType(Me(Me.tableS100.A001_対象Column),String)
            End Get
            Set
                Me(Me.tableS100.A001_対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_モード() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS100.I010_モードColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'I010_モード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.I010_モードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I011_標準_ユーザー() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS100.I011_標準_ユーザーColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'I011_標準_ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.I011_標準_ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I012_ツールNo() As Short
            Get
                Try 
                    Return CType(Me(Me.tableS100.I012_ツールNoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'I012_ツールNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.I012_ツールNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L010_No_ワーク用() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableS100.L010_No_ワーク用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'L010_No_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.L010_No_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L011_No_ワーク用() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableS100.L011_No_ワーク用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'L011_No_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.L011_No_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L012_No_ワーク用() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableS100.L012_No_ワーク用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'L012_No_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.L012_No_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_ID_ワーク用() As String
            Get
                Try 
                    Return CType(Me(Me.tableS100.A010_ID_ワーク用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'A010_ID_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.A010_ID_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_ID_ワーク用() As String
            Get
                Try 
                    Return CType(Me(Me.tableS100.A011_ID_ワーク用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'A011_ID_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.A011_ID_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012_ID_ワーク用() As String
            Get
                Try 
                    Return CType(Me(Me.tableS100.A012_ID_ワーク用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'S100' にある列 'A012_ID_ワーク用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableS100.A012_ID_ワーク用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI010_モードNull() As Boolean
            Return Me.IsNull(Me.tableS100.I010_モードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI010_モードNull()
            Me(Me.tableS100.I010_モードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI011_標準_ユーザーNull() As Boolean
            Return Me.IsNull(Me.tableS100.I011_標準_ユーザーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI011_標準_ユーザーNull()
            Me(Me.tableS100.I011_標準_ユーザーColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI012_ツールNoNull() As Boolean
            Return Me.IsNull(Me.tableS100.I012_ツールNoColumn)
        End Function
        
    End Class
    
End Class
