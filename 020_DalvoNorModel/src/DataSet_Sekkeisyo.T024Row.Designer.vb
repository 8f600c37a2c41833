Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T024Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか'" & _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガ"& _ 
                            "スPlus低騒音_5_排ガスPlus超低騒音' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I014_共通仮設費_0_設定する_1_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I014_共通仮設費_0_設定する_1_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I014_共通仮設費_0_設定する_1_しない' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I014_共通仮設費_0_設定する_1_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I015_現場管理費_0_設定する_1_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I015_現場管理費_0_設定する_1_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I015_現場管理費_0_設定する_1_しない' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I015_現場管理費_0_設定する_1_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I016_一般管理費_0_設定する_1_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I016_一般管理費_0_設定する_1_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I016_一般管理費_0_設定する_1_しない' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I016_一般管理費_0_設定する_1_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I017_計算式区分_0_999_標準_機械運転計算式分類() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I017_計算式区分_0_999_標準_機械運転計算式分類Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I017_計算式区分_0_999_標準_機械運転計算式分類' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I017_計算式区分_0_999_標準_機械運転計算式分類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I018_歩掛集計分類_0_9_分類() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I018_歩掛集計分類_0_9_分類Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I018_歩掛集計分類_0_9_分類' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I018_歩掛集計分類_0_9_分類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_予備() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I020_予備Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I020_予備' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I020_予備Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_率掛処理_0_対象にする_1_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I021_率掛処理_0_対象にする_1_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I021_率掛処理_0_対象にする_1_対象にしない' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I021_率掛処理_0_対象にする_1_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I022_諸経費_0_設定する_1_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I022_諸経費_0_設定する_1_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I022_諸経費_0_設定する_1_しない' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I022_諸経費_0_設定する_1_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I023_予備() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT024.I023_予備Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'I023_予備' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.I023_予備Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C010_労務歩掛_集計区分eq市場単価のときのみ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT024.C010_労務歩掛_集計区分eq市場単価のときのみColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'C010_労務歩掛_集計区分eq市場単価のときのみ' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.C010_労務歩掛_集計区分eq市場単価のときのみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT024.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T024' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT024.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT024.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT024.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD000_運用開始年月Null() As Boolean
            Return Me.IsNull(Me.tableT024.D000_運用開始年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD000_運用開始年月Null()
            Me(Me.tableT024.D000_運用開始年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD001_有効終了年月Null() As Boolean
            Return Me.IsNull(Me.tableT024.D001_有効終了年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD001_有効終了年月Null()
            Me(Me.tableT024.D001_有効終了年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA002_ワークNull() As Boolean
            Return Me.IsNull(Me.tableT024.A002_ワークColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA002_ワークNull()
            Me(Me.tableT024.A002_ワークColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA003_損料単価CJNull() As Boolean
            Return Me.IsNull(Me.tableT024.A003_損料単価CJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA003_損料単価CJNull()
            Me(Me.tableT024.A003_損料単価CJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA004_損料単価標準IDNull() As Boolean
            Return Me.IsNull(Me.tableT024.A004_損料単価標準IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA004_損料単価標準IDNull()
            Me(Me.tableT024.A004_損料単価標準IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA005_参照基準IDNull() As Boolean
            Return Me.IsNull(Me.tableT024.A005_参照基準IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA005_参照基準IDNull()
            Me(Me.tableT024.A005_参照基準IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA006_参照基準区分Null() As Boolean
            Return Me.IsNull(Me.tableT024.A006_参照基準区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA006_参照基準区分Null()
            Me(Me.tableT024.A006_参照基準区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA007_参照基準標準ユーザーNull() As Boolean
            Return Me.IsNull(Me.tableT024.A007_参照基準標準ユーザーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA007_参照基準標準ユーザーNull()
            Me(Me.tableT024.A007_参照基準標準ユーザーColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA008_参照基準TypeNull() As Boolean
            Return Me.IsNull(Me.tableT024.A008_参照基準TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA008_参照基準TypeNull()
            Me(Me.tableT024.A008_参照基準TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_カナ名Null() As Boolean
            Return Me.IsNull(Me.tableT024.A010_カナ名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_カナ名Null()
            Me(Me.tableT024.A010_カナ名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA011_名称Null() As Boolean
            Return Me.IsNull(Me.tableT024.A011_名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA011_名称Null()
            Me(Me.tableT024.A011_名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA012_規格Null() As Boolean
            Return Me.IsNull(Me.tableT024.A012_規格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA012_規格Null()
            Me(Me.tableT024.A012_規格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA013_備考Null() As Boolean
            Return Me.IsNull(Me.tableT024.A013_備考Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA013_備考Null()
            Me(Me.tableT024.A013_備考Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA014_単位Null() As Boolean
            Return Me.IsNull(Me.tableT024.A014_単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA014_単位Null()
            Me(Me.tableT024.A014_単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA015_キーワードNull() As Boolean
            Return Me.IsNull(Me.tableT024.A015_キーワードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA015_キーワードNull()
            Me(Me.tableT024.A015_キーワードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA020_ユーザー集計区分Null() As Boolean
            Return Me.IsNull(Me.tableT024.A020_ユーザー集計区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA020_ユーザー集計区分Null()
            Me(Me.tableT024.A020_ユーザー集計区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD010_更新日Null() As Boolean
            Return Me.IsNull(Me.tableT024.D010_更新日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD010_更新日Null()
            Me(Me.tableT024.D010_更新日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null() As Boolean
            Return Me.IsNull(Me.tableT024.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null()
            Me(Me.tableT024.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_特殊製品_0_標準_1_特殊製品Null() As Boolean
            Return Me.IsNull(Me.tableT024.I011_特殊製品_0_標準_1_特殊製品Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_特殊製品_0_標準_1_特殊製品Null()
            Me(Me.tableT024.I011_特殊製品_0_標準_1_特殊製品Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull() As Boolean
            Return Me.IsNull(Me.tableT024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull()
            Me(Me.tableT024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null() As Boolean
            Return Me.IsNull(Me.tableT024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null()
            Me(Me.tableT024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI014_共通仮設費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT024.I014_共通仮設費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI014_共通仮設費_0_設定する_1_しないNull()
            Me(Me.tableT024.I014_共通仮設費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_現場管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT024.I015_現場管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_現場管理費_0_設定する_1_しないNull()
            Me(Me.tableT024.I015_現場管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_一般管理費_0_設定する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT024.I016_一般管理費_0_設定する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_一般管理費_0_設定する_1_しないNull()
            Me(Me.tableT024.I016_一般管理費_0_設定する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
