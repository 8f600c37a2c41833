Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U024Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_特殊製品_0_標準_1_特殊製品Null()
            Me(Me.tableU024.I011_特殊製品_0_標準_1_特殊製品Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull() As Boolean
            Return Me.IsNull(Me.tableU024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull()
            Me(Me.tableU024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null() As Boolean
            Return Me.IsNull(Me.tableU024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null()
            Me(Me.tableU024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI014_共通仮設費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU024.I014_共通仮設費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI014_共通仮設費_0_設定する_1_しないNull()
            Me(Me.tableU024.I014_共通仮設費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_現場管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU024.I015_現場管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_現場管理費_0_設定する_1_しないNull()
            Me(Me.tableU024.I015_現場管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_一般管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU024.I016_一般管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_一般管理費_0_設定する_1_しないNull()
            Me(Me.tableU024.I016_一般管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_計算式区分_0_999_標準_機械運転計算式分類Null() As Boolean
            Return Me.IsNull(Me.tableU024.I017_計算式区分_0_999_標準_機械運転計算式分類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_計算式区分_0_999_標準_機械運転計算式分類Null()
            Me(Me.tableU024.I017_計算式区分_0_999_標準_機械運転計算式分類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_歩掛集計分類_0_9_分類Null() As Boolean
            Return Me.IsNull(Me.tableU024.I018_歩掛集計分類_0_9_分類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_歩掛集計分類_0_9_分類Null()
            Me(Me.tableU024.I018_歩掛集計分類_0_9_分類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_I_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU024.I020_I_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_I_予備1Null()
            Me(Me.tableU024.I020_I_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_率掛処理_0_対象にする_1_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableU024.I021_率掛処理_0_対象にする_1_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_率掛処理_0_対象にする_1_対象にしないNull()
            Me(Me.tableU024.I021_率掛処理_0_対象にする_1_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_諸経費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableU024.I022_諸経費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_諸経費_0_設定する_1_しないNull()
            Me(Me.tableU024.I022_諸経費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_I_予備2Null() As Boolean
            Return Me.IsNull(Me.tableU024.I023_I_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_I_予備2Null()
            Me(Me.tableU024.I023_I_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC010_労務歩掛_集計区分eq市場単価のときのみNull() As Boolean
            Return Me.IsNull(Me.tableU024.C010_労務歩掛_集計区分eq市場単価のときのみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_労務歩掛_集計区分eq市場単価のときのみNull()
            Me(Me.tableU024.C010_労務歩掛_集計区分eq市場単価のときのみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU024.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableU024.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class U030Row
        Inherits Global.System.Data.DataRow
        
        Private tableU030 As U030DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableU030 = CType(Me.Table,U030DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableU030.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableU030.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableU030.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L001_初期値設定_元設計書No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU030.L001_初期値設定_元設計書NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'L001_初期値設定_元設計書No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.L001_初期値設定_元設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A008_初期値名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A008_初期値名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A008_初期値名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A008_初期値名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I000_区分_0_標準_1_合算() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU030.I000_区分_0_標準_1_合算Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'I000_区分_0_標準_1_合算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.I000_区分_0_標準_1_合算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_積算1_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A010_積算1_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A010_積算1_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A010_積算1_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_積算2_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A011_積算2_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A011_積算2_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A011_積算2_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A012_積算3_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A012_積算3_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A012_積算3_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A012_積算3_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_積算4_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A013_積算4_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A013_積算4_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A013_積算4_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A015_事業名_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A015_事業名_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A015_事業名_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A015_事業名_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A016_工事名_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A016_工事名_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A016_工事名_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A016_工事名_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A017_工事場所_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A017_工事場所_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A017_工事場所_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A017_工事場所_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_事業名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A020_事業名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A020_事業名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A020_事業名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A021_工事名1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A021_工事名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A021_工事名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A021_工事名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A022_工事名2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A022_工事名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A022_工事名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A022_工事名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A023_工事場所1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A023_工事場所1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A023_工事場所1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A023_工事場所1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A024_工事場所2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A024_工事場所2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A024_工事場所2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A024_工事場所2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A025_発注者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A025_発注者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A025_発注者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A025_発注者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A026_事業者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A026_事業者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A026_事業者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A026_事業者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A027_暗証番号_データ読込() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A027_暗証番号_データ読込Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A027_暗証番号_データ読込' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A027_暗証番号_データ読込Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A028_暗証番号_データ更新() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A028_暗証番号_データ更新Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A028_暗証番号_データ更新' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A028_暗証番号_データ更新Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A029_設計者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A029_設計者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A029_設計者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A029_設計者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_設計書番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A030_設計書番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A030_設計書番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A030_設計書番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A031_工事区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableU030.A031_工事区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U030' にある列 'A031_工事区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU030.A031_工事区分Column) = value
            End Set
        End Property
        
    End Class
    
End Class
