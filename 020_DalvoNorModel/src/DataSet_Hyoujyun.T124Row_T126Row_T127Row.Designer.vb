Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T124Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null() As Boolean
            Return Me.IsNull(Me.tableT124.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null()
            Me(Me.tableT124.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI014_共通仮設費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT124.I014_共通仮設費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI014_共通仮設費_0_設定する_1_しないNull()
            Me(Me.tableT124.I014_共通仮設費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_現場管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT124.I015_現場管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_現場管理費_0_設定する_1_しないNull()
            Me(Me.tableT124.I015_現場管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_一般管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT124.I016_一般管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_一般管理費_0_設定する_1_しないNull()
            Me(Me.tableT124.I016_一般管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_計算式区分_0_999_標準_機械運転計算式分類Null() As Boolean
            Return Me.IsNull(Me.tableT124.I017_計算式区分_0_999_標準_機械運転計算式分類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_計算式区分_0_999_標準_機械運転計算式分類Null()
            Me(Me.tableT124.I017_計算式区分_0_999_標準_機械運転計算式分類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_歩掛集計分類_0_9_分類Null() As Boolean
            Return Me.IsNull(Me.tableT124.I018_歩掛集計分類_0_9_分類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_歩掛集計分類_0_9_分類Null()
            Me(Me.tableT124.I018_歩掛集計分類_0_9_分類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_I_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT124.I020_I_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_I_予備1Null()
            Me(Me.tableT124.I020_I_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_率掛処理_0_対象にする_1_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableT124.I021_率掛処理_0_対象にする_1_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_率掛処理_0_対象にする_1_対象にしないNull()
            Me(Me.tableT124.I021_率掛処理_0_対象にする_1_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_諸経費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT124.I022_諸経費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_諸経費_0_設定する_1_しないNull()
            Me(Me.tableT124.I022_諸経費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_I_予備2Null() As Boolean
            Return Me.IsNull(Me.tableT124.I023_I_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_I_予備2Null()
            Me(Me.tableT124.I023_I_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC010_労務歩掛_集計区分eq市場単価のときのみNull() As Boolean
            Return Me.IsNull(Me.tableT124.C010_労務歩掛_集計区分eq市場単価のときのみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_労務歩掛_集計区分eq市場単価のときのみNull()
            Me(Me.tableT124.C010_労務歩掛_集計区分eq市場単価のときのみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT124.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT124.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''one row of 'T126' table
    '''</summary>
    Public Class T126Row
        Inherits Global.System.Data.DataRow
        
        Private tableT126 As T126DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT126 = CType(Me.Table,T126DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT126.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT126.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT126.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L001_カウントNo() As Integer
            Get
                Return CType(Me(Me.tableT126.L001_カウントNoColumn),Integer)
            End Get
            Set
                Me(Me.tableT126.L001_カウントNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D000_運用開始年月() As Date
            Get
                Return CType(Me(Me.tableT126.D000_運用開始年月Column),Date)
            End Get
            Set
                Me(Me.tableT126.D000_運用開始年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D001_有効終了年月() As Date
            Get
                Return CType(Me(Me.tableT126.D001_有効終了年月Column),Date)
            End Get
            Set
                Me(Me.tableT126.D001_有効終了年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L002_親No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT126.L002_親NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'L002_親No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.L002_親NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L003_行() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT126.L003_行Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'L003_行' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.L003_行Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L004_0階層1明細() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT126.L004_0階層1明細Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'L004_0階層1明細' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.L004_0階層1明細Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A006_区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.A006_区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'A006_区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.A006_区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A007_標準ユーザー() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.A007_標準ユーザーColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'A007_標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.A007_標準ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A008_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.A008_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'A008_Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.A008_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_損料単価ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.A010_損料単価IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'A010_損料単価ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.A010_損料単価IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_階層名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.M010_階層名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'M010_階層名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.M010_階層名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT126.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T126' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT126.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT126.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT126.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL002_親NoNull() As Boolean
            Return Me.IsNull(Me.tableT126.L002_親NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL002_親NoNull()
            Me(Me.tableT126.L002_親NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL003_行Null() As Boolean
            Return Me.IsNull(Me.tableT126.L003_行Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL003_行Null()
            Me(Me.tableT126.L003_行Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL004_0階層1明細Null() As Boolean
            Return Me.IsNull(Me.tableT126.L004_0階層1明細Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL004_0階層1明細Null()
            Me(Me.tableT126.L004_0階層1明細Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA006_区分Null() As Boolean
            Return Me.IsNull(Me.tableT126.A006_区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA006_区分Null()
            Me(Me.tableT126.A006_区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA007_標準ユーザーNull() As Boolean
            Return Me.IsNull(Me.tableT126.A007_標準ユーザーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA007_標準ユーザーNull()
            Me(Me.tableT126.A007_標準ユーザーColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA008_TypeNull() As Boolean
            Return Me.IsNull(Me.tableT126.A008_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA008_TypeNull()
            Me(Me.tableT126.A008_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_損料単価IDNull() As Boolean
            Return Me.IsNull(Me.tableT126.A010_損料単価IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_損料単価IDNull()
            Me(Me.tableT126.A010_損料単価IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_階層名Null() As Boolean
            Return Me.IsNull(Me.tableT126.M010_階層名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_階層名Null()
            Me(Me.tableT126.M010_階層名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT126.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT126.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''one row of 'T127' table
    '''</summary>
    Partial Public Class T127Row
        Inherits Global.System.Data.DataRow
        
        Private tableT127 As T127DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT127 = CType(Me.Table,T127DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT127.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT127.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT127.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_カウントID() As String
            Get
                Return CType(Me(Me.tableT127.A000_カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT127.A000_カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L003_行No() As Integer
            Get
                Return CType(Me(Me.tableT127.L003_行NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT127.L003_行NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D000_運用開始年月() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT127.D000_運用開始年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'D000_運用開始年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.D000_運用開始年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D001_有効終了年月() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT127.D001_有効終了年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'D001_有効終了年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.D001_有効終了年月Column) = value
            End Set
        End Property
        
    End Class
    
End Class
