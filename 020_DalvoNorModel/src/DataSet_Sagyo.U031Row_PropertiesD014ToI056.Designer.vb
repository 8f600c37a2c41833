Option Strict Off
Option Explicit On

Imports System

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D014_D_予備4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableU031.D014_D_予備4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'D014_D_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.D014_D_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D015_D_予備5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableU031.D015_D_予備5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'D015_D_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.D015_D_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E010_特記仕様書() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableU031.E010_特記仕様書Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'E010_特記仕様書' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.E010_特記仕様書Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C010_請負金額_経費近接金額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU031.C010_請負金額_経費近接金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'C010_請負金額_経費近接金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.C010_請負金額_経費近接金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C011_工事価格() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU031.C011_工事価格Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'C011_工事価格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.C011_工事価格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_明細_直工_内訳表_含右大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I010_明細_直工_内訳表_含右大_N階層_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_明細_直工_内訳表_含右大_階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I011_明細_直工_内訳表_含右大_階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I011_明細_直工_内訳表_含右大_階層_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I011_明細_直工_内訳表_含右大_階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_明細_直工_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L010_明細_直工_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L010_明細_直工_内訳表_含右大_N階層_階層数' の値は DBNull" &
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L010_明細_直工_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I015_明細_直工_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I015_明細_直工_内訳表_左大_N階層_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I016_明細_直工_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I016_明細_直工_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I016_明細_直工_内訳表_左大_N階層_端数処理' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I016_明細_直工_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L011_明細_共通仮設費_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L011_明細_共通仮設費_内訳表_含右大_N階層_階層数' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I018_明細_共通仮設費_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I018_明細_共通仮設費_内訳表_左大_N階層_端数処理' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_明細_標準単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I020_明細_標準単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I020_明細_標準単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I020_明細_標準単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_明細_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I021_明細_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I021_明細_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I021_明細_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I022_表題_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I022_表題_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I022_表題_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I022_表題_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I023_表題_標準単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I023_表題_標準単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I023_表題_標準単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I023_表題_標準単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_明細_特別単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I030_明細_特別単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I030_明細_特別単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I030_明細_特別単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_明細_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I031_明細_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I031_明細_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I031_明細_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_表題_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I032_表題_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I032_表題_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I032_表題_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033_表題_特別単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I033_表題_特別単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I033_表題_特別単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I033_表題_特別単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040_明細_機械運転_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I040_明細_機械運転_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I040_明細_機械運転_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I040_明細_機械運転_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I041_明細_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I041_明細_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I041_明細_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I041_明細_機械運転_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I042_表題_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I042_表題_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I042_表題_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I042_表題_機械運転_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I043_表題_機械運転_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I043_表題_機械運転_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I043_表題_機械運転_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I043_表題_機械運転_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I050_経費区分更新番号() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I050_経費区分更新番号Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I050_経費区分更新番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I050_経費区分更新番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I051_再計算完了() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I051_再計算完了Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I051_再計算完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I051_再計算完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I052_率掛処理区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I052_率掛処理区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I052_率掛処理区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I052_率掛処理区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I053_経費按分計算_手修正フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I053_経費按分計算_手修正フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I053_経費按分計算_手修正フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I053_経費按分計算_手修正フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_"& _ 
                            "0_チェックする_1_チェックしない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I055_最低制限価格_区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I055_最低制限価格_区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I055_最低制限価格_区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I055_最低制限価格_区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I056_マイナス金額端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I056_マイナス金額端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I056_マイナス金額端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I056_マイナス金額端数処理Column) = value
            End Set
        End Property
        
    End Class
    
End Class
