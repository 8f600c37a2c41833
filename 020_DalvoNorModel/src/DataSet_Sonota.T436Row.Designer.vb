Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T436Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I208_SQL_階層条件フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I208_SQL_階層条件フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I208_SQL_階層条件フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I208_SQL_階層条件フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I209_SQL_フロー図フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I209_SQL_フロー図フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I209_SQL_フロー図フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I209_SQL_フロー図フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I210_SQL_出力帳票フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I210_SQL_出力帳票フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I210_SQL_出力帳票フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I210_SQL_出力帳票フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I211_SQL() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I211_SQLColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I211_SQL' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I211_SQLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I212_SQL_内訳表フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I212_SQL_内訳表フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I212_SQL_内訳表フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I212_SQL_内訳表フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I213_SQL_経費明細フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I213_SQL_経費明細フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I213_SQL_経費明細フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I213_SQL_経費明細フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I214_SQL_実行単価フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I214_SQL_実行単価フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I214_SQL_実行単価フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I214_SQL_実行単価フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I230_SQL_棚フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I230_SQL_棚フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I230_SQL_棚フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I230_SQL_棚フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I310_計算式_出力表紙フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I310_計算式_出力表紙フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I310_計算式_出力表紙フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I310_計算式_出力表紙フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I320_計算式_出力工種別内訳1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I320_計算式_出力工種別内訳1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I320_計算式_出力工種別内訳1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I320_計算式_出力工種別内訳1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I321_計算式_出力工種別内訳2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I321_計算式_出力工種別内訳2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I321_計算式_出力工種別内訳2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I321_計算式_出力工種別内訳2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I330_計算式_出力階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I330_計算式_出力階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I330_計算式_出力階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I330_計算式_出力階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I331_計算式_出力階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I331_計算式_出力階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I331_計算式_出力階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I331_計算式_出力階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I340_計算式_出力内訳表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I340_計算式_出力内訳表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I340_計算式_出力内訳表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I340_計算式_出力内訳表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I341_計算式_出力内訳表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I341_計算式_出力内訳表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I341_計算式_出力内訳表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I341_計算式_出力内訳表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I342_計算式_出力内訳表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I342_計算式_出力内訳表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I342_計算式_出力内訳表階層形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I342_計算式_出力内訳表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I343_計算式_出力内訳表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I343_計算式_出力内訳表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I343_計算式_出力内訳表階層形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I343_計算式_出力内訳表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I350_計算式_出力特別単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I350_計算式_出力特別単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I350_計算式_出力特別単価表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I350_計算式_出力特別単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I351_計算式_出力特別単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I351_計算式_出力特別単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I351_計算式_出力特別単価表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I351_計算式_出力特別単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I352_計算式_出力特別単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I352_計算式_出力特別単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I352_計算式_出力特別単価表階層形式1フラグ' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I352_計算式_出力特別単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I353_計算式_出力特別単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I353_計算式_出力特別単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I353_計算式_出力特別単価表階層形式2フラグ' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I353_計算式_出力特別単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I360_計算式_出力単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I360_計算式_出力単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I360_計算式_出力単価表1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I360_計算式_出力単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I361_計算式_出力単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I361_計算式_出力単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I361_計算式_出力単価表2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I361_計算式_出力単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I362_計算式_出力単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I362_計算式_出力単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I362_計算式_出力単価表階層形式1フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I362_計算式_出力単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I363_計算式_出力単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I363_計算式_出力単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I363_計算式_出力単価表階層形式2フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I363_計算式_出力単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I364_計算式_出力単価表変数一覧フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I364_計算式_出力単価表変数一覧フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I364_計算式_出力単価表変数一覧フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I364_計算式_出力単価表変数一覧フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I370_計算式_出力機械運転単価表1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I370_計算式_出力機械運転単価表1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I370_計算式_出力機械運転単価表1フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I370_計算式_出力機械運転単価表1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I371_計算式_出力機械運転単価表2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I371_計算式_出力機械運転単価表2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I371_計算式_出力機械運転単価表2フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I371_計算式_出力機械運転単価表2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I372_計算式_出力機械運転単価表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I372_計算式_出力機械運転単価表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I372_計算式_出力機械運転単価表階層形式1フラグ' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I372_計算式_出力機械運転単価表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I373_計算式_出力機械運転単価表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I373_計算式_出力機械運転単価表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I373_計算式_出力機械運転単価表階層形式2フラグ' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I373_計算式_出力機械運転単価表階層形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I380_計算式_出力全表形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I380_計算式_出力全表形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I380_計算式_出力全表形式1フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I380_計算式_出力全表形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I381_計算式_出力全表形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I381_計算式_出力全表形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I381_計算式_出力全表形式2フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I381_計算式_出力全表形式2フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I382_計算式_出力全表階層形式1フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I382_計算式_出力全表階層形式1フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I382_計算式_出力全表階層形式1フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I382_計算式_出力全表階層形式1フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I383_計算式_出力全表階層形式2フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT436.I383_計算式_出力全表階層形式2フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I383_計算式_出力全表階層形式2フラグ' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT436.I383_計算式_出力全表階層形式2フラグColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
