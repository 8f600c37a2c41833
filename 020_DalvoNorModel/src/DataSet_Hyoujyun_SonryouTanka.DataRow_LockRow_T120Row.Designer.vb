Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun_SonryouTanka
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA001_プロテクトNull() As Boolean
            Return Me.IsNull(Me.tableData.A001_プロテクトColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA001_プロテクトNull()
            Me(Me.tableData.A001_プロテクトColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI000_バージョンNull() As Boolean
            Return Me.IsNull(Me.tableData.I000_バージョンColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI000_バージョンNull()
            Me(Me.tableData.I000_バージョンColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM000_メモNull() As Boolean
            Return Me.IsNull(Me.tableData.M000_メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLock = CType(Me.Table,LockDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_制御() As String
            Get
                Return CType(Me(Me.tableLock.A000_制御Column),String)
            End Get
            Set
                Me(Me.tableLock.A000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A001_ID() As String
            Get
                Return CType(Me(Me.tableLock.A001_IDColumn),String)
            End Get
            Set
                Me(Me.tableLock.A001_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A002_Lock_R_W() As String
            Get
                Return CType(Me(Me.tableLock.A002_Lock_R_WColumn),String)
            End Get
            Set
                Me(Me.tableLock.A002_Lock_R_WColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A003_ユーザー名() As String
            Get
                Return CType(Me(Me.tableLock.A003_ユーザー名Column),String)
            End Get
            Set
                Me(Me.tableLock.A003_ユーザー名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM010_Lock情報Null() As Boolean
            Return Me.IsNull(Me.tableLock.M010_Lock情報Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM010_Lock情報Null()
            Me(Me.tableLock.M010_Lock情報Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T120Row
        Inherits Global.System.Data.DataRow
        
        Private tableT120 As T120DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT120 = CType(Me.Table,T120DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT120.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT120.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT120.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_損料単価カウントID() As String
            Get
                Return CType(Me(Me.tableT120.A000_損料単価カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT120.A000_損料単価カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A002_ワーク_差分更新用() As String
            Get
                Try 
                    Return CType(Me(Me.tableT120.A002_ワーク_差分更新用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'A002_ワーク_差分更新用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.A002_ワーク_差分更新用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A004_単価別ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT120.A004_単価別IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'A004_単価別ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.A004_単価別IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT120.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT120.A010_単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'A010_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.A010_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M020_単位換算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableT120.M020_単位換算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'M020_単位換算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.M020_単位換算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C010_指定単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C010_指定単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C010_指定単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C010_指定単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C011_基礎価格_1欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C011_基礎価格_1欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C011_基礎価格_1欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C011_基礎価格_1欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C012_運転1時間当たり損料_9欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C012_運転1時間当たり損料_9欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C012_運転1時間当たり損料_9欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C012_運転1時間当たり損料_9欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C013_供用1日_当たり損料_11欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C013_供用1日_当たり損料_11欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C013_供用1日_当たり損料_11欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C013_供用1日_当たり損料_11欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C014_運転1時間当たり換算値損料_13欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C014_運転1時間当たり換算値損料_13欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C014_運転1時間当たり換算値損料_13欄' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C014_運転1時間当たり換算値損料_13欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C015_供用1日_当たり換算値損料_15欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT120.C015_供用1日_当たり換算値損料_15欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'C015_供用1日_当たり換算値損料_15欄' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.C015_供用1日_当たり換算値損料_15欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S010_標準使用年数_年_2欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S010_標準使用年数_年_2欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S010_標準使用年数_年_2欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S010_標準使用年数_年_2欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S011_年間標準運転時間_時間_3欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S011_年間標準運転時間_時間_3欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S011_年間標準運転時間_時間_3欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S011_年間標準運転時間_時間_3欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S012_年間標準運転日数_日_4欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S012_年間標準運転日数_日_4欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S012_年間標準運転日数_日_4欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S012_年間標準運転日数_日_4欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S013_年間標準供用日数_日_5欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S013_年間標準供用日数_日_5欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S013_年間標準供用日数_日_5欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S013_年間標準供用日数_日_5欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S014_維持修理費率_6欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S014_維持修理費率_6欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S014_維持修理費率_6欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S014_維持修理費率_6欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S015_年間管理費率_7欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S015_年間管理費率_7欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S015_年間管理費率_7欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S015_年間管理費率_7欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S016_運転1時間当たり損料率_8欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S016_運転1時間当たり損料率_8欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S016_運転1時間当たり損料率_8欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S016_運転1時間当たり損料率_8欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S017_供用1日_当たり損料率_10欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S017_供用1日_当たり損料率_10欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S017_供用1日_当たり損料率_10欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S017_供用1日_当たり損料率_10欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S018_運転1時間当たり換算値損料率_12欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S018_運転1時間当たり換算値損料率_12欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S018_運転1時間当たり換算値損料率_12欄' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S018_運転1時間当たり換算値損料率_12欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S019_供用1日_当たり換算値損料率_14欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S019_供用1日_当たり換算値損料率_14欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S019_供用1日_当たり換算値損料率_14欄' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S019_供用1日_当たり換算値損料率_14欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S020_機関出力_PS_1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S020_機関出力_PS_1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S020_機関出力_PS_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S020_機関出力_PS_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S021_機関出力_PS_2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S021_機関出力_PS_2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S021_機関出力_PS_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S021_機関出力_PS_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S022_機械重量_t() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S022_機械重量_tColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S022_機械重量_t' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S022_機械重量_tColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S023_残存率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT120.S023_残存率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T120' にある列 'S023_残存率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT120.S023_残存率Column) = value
            End Set
        End Property
        
    End Class
    
End Class
