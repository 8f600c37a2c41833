Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_明細_直工_内訳表_含右大_階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I011_明細_直工_内訳表_含右大_階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I011_明細_直工_内訳表_含右大_階層_端数処理' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I011_明細_直工_内訳表_含右大_階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_明細_直工_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L010_明細_直工_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L010_明細_直工_内訳表_含右大_N階層_階層数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L010_明細_直工_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I015_明細_直工_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I015_明細_直工_内訳表_左大_N階層_丸め桁' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I016_明細_直工_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I016_明細_直工_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I016_明細_直工_内訳表_左大_N階層_端数処理' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I016_明細_直工_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L011_明細_共通仮設費_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L011_明細_共通仮設費_内訳表_含右大_N階層_階層数' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I018_明細_共通仮設費_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I018_明細_共通仮設費_内訳表_左大_N階層_端数処理' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_明細_標準単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I020_明細_標準単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I020_明細_標準単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I020_明細_標準単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_明細_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I021_明細_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I021_明細_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I021_明細_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I022_表題_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I022_表題_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I022_表題_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I022_表題_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I023_表題_標準単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I023_表題_標準単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I023_表題_標準単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I023_表題_標準単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_明細_特別単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I030_明細_特別単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I030_明細_特別単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I030_明細_特別単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_明細_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I031_明細_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I031_明細_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I031_明細_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_表題_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I032_表題_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I032_表題_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I032_表題_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033_表題_特別単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I033_表題_特別単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I033_表題_特別単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I033_表題_特別単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040_明細_機械運転_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I040_明細_機械運転_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I040_明細_機械運転_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I040_明細_機械運転_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I041_明細_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I041_明細_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I041_明細_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I041_明細_機械運転_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I042_表題_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I042_表題_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I042_表題_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I042_表題_機械運転_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I043_表題_機械運転_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I043_表題_機械運転_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I043_表題_機械運転_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I043_表題_機械運転_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I050_経費区分更新番号() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I050_経費区分更新番号Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I050_経費区分更新番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I050_経費区分更新番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I051_再計算完了() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I051_再計算完了Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I051_再計算完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I051_再計算完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I052_率掛処理区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I052_率掛処理区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I052_率掛処理区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I052_率掛処理区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I053_経費按分計算_手修正フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I053_経費按分計算_手修正フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I053_経費按分計算_手修正フラグ' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I053_経費按分計算_手修正フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I054_経費計算実行時の数量未入力_条件未設定チェックフラグ"& _ 
                            "_0_チェックする_1_チェックしない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I055_最低制限価格_区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I055_最低制限価格_区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I055_最低制限価格_区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I055_最低制限価格_区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I056_マイナス金額端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I056_マイナス金額端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I056_マイナス金額端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I056_マイナス金額端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I057_最低制限価格_予定価格公開() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I057_最低制限価格_予定価格公開Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I057_最低制限価格_予定価格公開' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I057_最低制限価格_予定価格公開Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I058_最低制限価格_直工調整() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I058_最低制限価格_直工調整Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I058_最低制限価格_直工調整' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I058_最低制限価格_直工調整Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I059_最低制限価格_共通仮設費調整() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I059_最低制限価格_共通仮設費調整Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I059_最低制限価格_共通仮設費調整' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I059_最低制限価格_共通仮設費調整Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I060_単価表_歩掛_項目値() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I060_単価表_歩掛_項目値Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I060_単価表_歩掛_項目値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I060_単価表_歩掛_項目値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I061_表題_直工_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I061_表題_直工_内訳表_含右大_N階層_端数処理' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
    End Class
    
End Class
