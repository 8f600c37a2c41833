Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T430Row
        Inherits Global.System.Data.DataRow
        
        Private tableT430 As T430DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_フォーマット() As String
            Get
                Try 
                    Return CType(Me(Me.tableT430.A011_フォーマットColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'A011_フォーマット' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.A011_フォーマットColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M010_定数_関数式_エイリアス関数_ユーザー関数() As String
            Get
                Try 
                    Return CType(Me(Me.tableT430.M010_定数_関数式_エイリアス関数_ユーザー関数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'M010_定数_関数式_エイリアス関数_ユーザー関数' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.M010_定数_関数式_エイリアス関数_ユーザー関数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A030_テーブル名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT430.A030_テーブル名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'A030_テーブル名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.A030_テーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A031_フィールド名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT430.A031_フィールド名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'A031_フィールド名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.A031_フィールド名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I020_0_数値型_1_文字型_2_ブール_3_日付型() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I020_0_数値型_1_文字型_2_ブール_3_日付型Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I020_0_数値型_1_文字型_2_ブール_3_日付型' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I020_0_数値型_1_文字型_2_ブール_3_日付型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L020_WhatsThisHelpID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT430.L020_WhatsThisHelpIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'L020_WhatsThisHelpID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.L020_WhatsThisHelpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M020_ヘルプコンテキスト() As String
            Get
                Try 
                    Return CType(Me(Me.tableT430.M020_ヘルプコンテキストColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'M020_ヘルプコンテキスト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.M020_ヘルプコンテキストColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I100_計算式_土木積算フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I100_計算式_土木積算フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I100_計算式_土木積算フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I100_計算式_土木積算フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I101_計算式_基礎単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I101_計算式_基礎単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I101_計算式_基礎単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I101_計算式_基礎単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I102_計算式_損料単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I102_計算式_損料単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I102_計算式_損料単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I102_計算式_損料単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I103_計算式_機械運転単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I103_計算式_機械運転単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I103_計算式_機械運転単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I103_計算式_機械運転単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I104_計算式_機械運転パターンフラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I104_計算式_機械運転パターンフラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I104_計算式_機械運転パターンフラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I104_計算式_機械運転パターンフラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I105_計算式_機械運転計算式フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I105_計算式_機械運転計算式フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I105_計算式_機械運転計算式フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I105_計算式_機械運転計算式フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I106_計算式_単価表フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I106_計算式_単価表フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I106_計算式_単価表フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I106_計算式_単価表フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I107_計算式_経費区分フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I107_計算式_経費区分フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I107_計算式_経費区分フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I107_計算式_経費区分フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I108_計算式_階層条件フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I108_計算式_階層条件フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I108_計算式_階層条件フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I108_計算式_階層条件フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I109_計算式_フロー図フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I109_計算式_フロー図フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I109_計算式_フロー図フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I109_計算式_フロー図フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I110_計算式_出力帳票フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I110_計算式_出力帳票フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I110_計算式_出力帳票フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I110_計算式_出力帳票フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I111_計算式() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I111_計算式Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I111_計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I111_計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I112_計算式_内訳表フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I112_計算式_内訳表フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I112_計算式_内訳表フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I112_計算式_内訳表フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I113_計算式_経費明細フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I113_計算式_経費明細フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I113_計算式_経費明細フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I113_計算式_経費明細フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I114_計算式_実行単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I114_計算式_実行単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I114_計算式_実行単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I114_計算式_実行単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I130_計算式_棚フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I130_計算式_棚フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I130_計算式_棚フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I130_計算式_棚フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I200_SQL_土木積算フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I200_SQL_土木積算フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I200_SQL_土木積算フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I200_SQL_土木積算フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I201_SQL_基礎単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I201_SQL_基礎単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I201_SQL_基礎単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I201_SQL_基礎単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I202_SQL_損料単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I202_SQL_損料単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I202_SQL_損料単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I202_SQL_損料単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I203_SQL_機械運転単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I203_SQL_機械運転単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I203_SQL_機械運転単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I203_SQL_機械運転単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I204_SQL_機械運転パターンフラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I204_SQL_機械運転パターンフラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I204_SQL_機械運転パターンフラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I204_SQL_機械運転パターンフラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I205_SQL_機械運転計算式フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I205_SQL_機械運転計算式フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I205_SQL_機械運転計算式フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I205_SQL_機械運転計算式フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I206_SQL_単価表フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I206_SQL_単価表フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I206_SQL_単価表フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I206_SQL_単価表フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I207_SQL_経費フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I207_SQL_経費フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I207_SQL_経費フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I207_SQL_経費フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I208_SQL_階層の条件フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I208_SQL_階層の条件フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I208_SQL_階層の条件フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I208_SQL_階層の条件フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I209_SQL_フロー図フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I209_SQL_フロー図フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I209_SQL_フロー図フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I209_SQL_フロー図フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I210_SQL_出力帳票フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I210_SQL_出力帳票フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I210_SQL_出力帳票フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I210_SQL_出力帳票フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I211_SQL() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I211_SQLColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I211_SQL' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I211_SQLColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
