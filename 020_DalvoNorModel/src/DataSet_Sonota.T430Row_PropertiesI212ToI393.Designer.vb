Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T430Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I212_SQL_内訳表フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I212_SQL_内訳表フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I212_SQL_内訳表フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I212_SQL_内訳表フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I213_SQL_経費明細フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I213_SQL_経費明細フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I213_SQL_経費明細フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I213_SQL_経費明細フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I214_SQL_実行単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I214_SQL_実行単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I214_SQL_実行単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I214_SQL_実行単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I230_SQL_棚フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I230_SQL_棚フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I230_SQL_棚フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I230_SQL_棚フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I310_計算式_出力表紙フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I310_計算式_出力表紙フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I310_計算式_出力表紙フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I310_計算式_出力表紙フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I320_計算式_出力工種別内訳1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I320_計算式_出力工種別内訳1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I320_計算式_出力工種別内訳1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I320_計算式_出力工種別内訳1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I321_計算式_出力工種別内訳2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I321_計算式_出力工種別内訳2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I321_計算式_出力工種別内訳2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I321_計算式_出力工種別内訳2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I330_計算式_出力階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I330_計算式_出力階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I330_計算式_出力階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I330_計算式_出力階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I331_計算式_出力階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I331_計算式_出力階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I331_計算式_出力階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I331_計算式_出力階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I340_計算式_出力内訳表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I340_計算式_出力内訳表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I340_計算式_出力内訳表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I340_計算式_出力内訳表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I341_計算式_出力内訳表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I341_計算式_出力内訳表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I341_計算式_出力内訳表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I341_計算式_出力内訳表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I342_計算式_出力内訳表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I342_計算式_出力内訳表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I342_計算式_出力内訳表階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I342_計算式_出力内訳表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I343_計算式_出力内訳表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I343_計算式_出力内訳表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I343_計算式_出力内訳表階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I343_計算式_出力内訳表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I350_計算式_出力特別単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I350_計算式_出力特別単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I350_計算式_出力特別単価表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I350_計算式_出力特別単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I351_計算式_出力特別単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I351_計算式_出力特別単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I351_計算式_出力特別単価表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I351_計算式_出力特別単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I352_計算式_出力特別単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I352_計算式_出力特別単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I352_計算式_出力特別単価表階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I352_計算式_出力特別単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I353_計算式_出力特別単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I353_計算式_出力特別単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I353_計算式_出力特別単価表階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I353_計算式_出力特別単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I360_計算式_出力単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I360_計算式_出力単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I360_計算式_出力単価表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I360_計算式_出力単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I361_計算式_出力単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I361_計算式_出力単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I361_計算式_出力単価表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I361_計算式_出力単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I362_計算式_出力単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I362_計算式_出力単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I362_計算式_出力単価表階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I362_計算式_出力単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I363_計算式_出力単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I363_計算式_出力単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I363_計算式_出力単価表階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I363_計算式_出力単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I364_計算式_出力単価表変数一覧フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I364_計算式_出力単価表変数一覧フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I364_計算式_出力単価表変数一覧フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I364_計算式_出力単価表変数一覧フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I370_計算式_出力機械運転単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I370_計算式_出力機械運転単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I370_計算式_出力機械運転単価表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I370_計算式_出力機械運転単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I371_計算式_出力機械運転単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I371_計算式_出力機械運転単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I371_計算式_出力機械運転単価表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I371_計算式_出力機械運転単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I372_計算式_出力機械運転単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I372_計算式_出力機械運転単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I372_計算式_出力機械運転単価表階層形式1フラグ' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I372_計算式_出力機械運転単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I373_計算式_出力機械運転単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I373_計算式_出力機械運転単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I373_計算式_出力機械運転単価表階層形式2フラグ' の値は DBNull " & _
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I373_計算式_出力機械運転単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I380_計算式_出力全表形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I380_計算式_出力全表形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I380_計算式_出力全表形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I380_計算式_出力全表形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I381_計算式_出力全表形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I381_計算式_出力全表形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I381_計算式_出力全表形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I381_計算式_出力全表形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I382_計算式_出力全表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I382_計算式_出力全表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I382_計算式_出力全表階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I382_計算式_出力全表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I383_計算式_出力全表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I383_計算式_出力全表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I383_計算式_出力全表階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I383_計算式_出力全表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I390_計算式_出力連続形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I390_計算式_出力連続形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I390_計算式_出力連続形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I390_計算式_出力連続形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I391_計算式_出力連続連続2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I391_計算式_出力連続連続2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I391_計算式_出力連続連続2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I391_計算式_出力連続連続2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I392_計算式_出力連続階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I392_計算式_出力連続階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I392_計算式_出力連続階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I392_計算式_出力連続階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I393_計算式_出力連続階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT430.I393_計算式_出力連続階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T430' にある列 'I393_計算式_出力連続階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT430.I393_計算式_出力連続階層形式2フラグColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
