Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U014Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA020_ユーザー集計区分Null()
            Me(Me.tableU014.A020_ユーザー集計区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD010_更新日Null() As Boolean
            Return Me.IsNull(Me.tableU014.D010_更新日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD010_更新日Null()
            Me(Me.tableU014.D010_更新日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null() As Boolean
            Return Me.IsNull(Me.tableU014.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null()
            Me(Me.tableU014.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_特殊製品_0_標準_1_特殊製品Null() As Boolean
            Return Me.IsNull(Me.tableU014.I011_特殊製品_0_標準_1_特殊製品Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_特殊製品_0_標準_1_特殊製品Null()
            Me(Me.tableU014.I011_特殊製品_0_標準_1_特殊製品Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull() As Boolean
            Return Me.IsNull(Me.tableU014.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull()
            Me(Me.tableU014.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_単価区分_0_標準_1200_1299_賃料Null() As Boolean
            Return Me.IsNull(Me.tableU014.I013_単価区分_0_標準_1200_1299_賃料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_単価区分_0_標準_1200_1299_賃料Null()
            Me(Me.tableU014.I013_単価区分_0_標準_1200_1299_賃料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI014_共通仮設費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU014.I014_共通仮設費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI014_共通仮設費_0_設定する_1_しないNull()
            Me(Me.tableU014.I014_共通仮設費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_現場管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU014.I015_現場管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_現場管理費_0_設定する_1_しないNull()
            Me(Me.tableU014.I015_現場管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_一般管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU014.I016_一般管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_一般管理費_0_設定する_1_しないNull()
            Me(Me.tableU014.I016_一般管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_燃料区分_T116の機械運転明細の燃料の中身Null() As Boolean
            Return Me.IsNull(Me.tableU014.I017_燃料区分_T116の機械運転明細の燃料の中身Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_燃料区分_T116の機械運転明細の燃料の中身Null()
            Me(Me.tableU014.I017_燃料区分_T116の機械運転明細の燃料の中身Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_歩掛集計分類_0_9_分類Null() As Boolean
            Return Me.IsNull(Me.tableU014.I018_歩掛集計分類_0_9_分類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_歩掛集計分類_0_9_分類Null()
            Me(Me.tableU014.I018_歩掛集計分類_0_9_分類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_処分費_0_設定しない_1_設定するNull() As Boolean
            Return Me.IsNull(Me.tableU014.I020_処分費_0_設定しない_1_設定するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_処分費_0_設定しない_1_設定するNull()
            Me(Me.tableU014.I020_処分費_0_設定しない_1_設定するColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_率掛処理_0_対象にする_1_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableU014.I021_率掛処理_0_対象にする_1_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_率掛処理_0_対象にする_1_対象にしないNull()
            Me(Me.tableU014.I021_率掛処理_0_対象にする_1_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_諸経費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU014.I022_諸経費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_諸経費_0_設定する_1_しないNull()
            Me(Me.tableU014.I022_諸経費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_I_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU014.I023_I_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_I_予備1Null()
            Me(Me.tableU014.I023_I_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC010_労務歩掛_集計区分eq市場単価のときのみNull() As Boolean
            Return Me.IsNull(Me.tableU014.C010_労務歩掛_集計区分eq市場単価のときのみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_労務歩掛_集計区分eq市場単価のときのみNull()
            Me(Me.tableU014.C010_労務歩掛_集計区分eq市場単価のときのみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU014.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableU014.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class U020Row
        Inherits Global.System.Data.DataRow
        
        Private tableU020 As U020DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableU020 = CType(Me.Table,U020DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableU020.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableU020.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableU020.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_損料単価カウントID() As String
            Get
                Return CType(Me(Me.tableU020.A000_損料単価カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableU020.A000_損料単価カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A002_ワーク_差分更新用() As String
            Get
                Try 
                    Return CType(Me(Me.tableU020.A002_ワーク_差分更新用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'A002_ワーク_差分更新用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.A002_ワーク_差分更新用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A004_単価別ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableU020.A004_単価別IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'A004_単価別ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.A004_単価別IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableU020.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableU020.A010_単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'A010_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.A010_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020_単位あわせ() As String
            Get
                Try 
                    Return CType(Me(Me.tableU020.M020_単位あわせColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'M020_単位あわせ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.M020_単位あわせColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C010_指定単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C010_指定単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C010_指定単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C010_指定単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C011_基礎価格_1欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C011_基礎価格_1欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C011_基礎価格_1欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C011_基礎価格_1欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C012_運転1時間当たり損料_9欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C012_運転1時間当たり損料_9欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C012_運転1時間当たり損料_9欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C012_運転1時間当たり損料_9欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C013_供用1日_当たり損料_11欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C013_供用1日_当たり損料_11欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C013_供用1日_当たり損料_11欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C013_供用1日_当たり損料_11欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C014_運転1時間当たり換算値損料_13欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C014_運転1時間当たり換算値損料_13欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C014_運転1時間当たり換算値損料_13欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C014_運転1時間当たり換算値損料_13欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C015_供用1日_当たり換算値損料_15欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU020.C015_供用1日_当たり換算値損料_15欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'C015_供用1日_当たり換算値損料_15欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.C015_供用1日_当たり換算値損料_15欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S010_標準使用年数_年_2欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S010_標準使用年数_年_2欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S010_標準使用年数_年_2欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S010_標準使用年数_年_2欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S011_年間標準運転時間_時間_3欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S011_年間標準運転時間_時間_3欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S011_年間標準運転時間_時間_3欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S011_年間標準運転時間_時間_3欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S012_年間標準運転日数_日_4欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S012_年間標準運転日数_日_4欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S012_年間標準運転日数_日_4欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S012_年間標準運転日数_日_4欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S013_年間標準供用日数_日_5欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S013_年間標準供用日数_日_5欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S013_年間標準供用日数_日_5欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S013_年間標準供用日数_日_5欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S014_維持修理費率_6欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S014_維持修理費率_6欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S014_維持修理費率_6欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S014_維持修理費率_6欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S015_年間管理費率_7欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S015_年間管理費率_7欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S015_年間管理費率_7欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S015_年間管理費率_7欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S016_運転1時間当たり損料率_8欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU020.S016_運転1時間当たり損料率_8欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U020' にある列 'S016_運転1時間当たり損料率_8欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU020.S016_運転1時間当たり損料率_8欄Column) = value
            End Set
        End Property
        
    End Class
    
End Class
