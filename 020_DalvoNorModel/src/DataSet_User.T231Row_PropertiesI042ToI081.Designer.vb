Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T231Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I042_表題_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I042_表題_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I042_表題_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I042_表題_機械運転_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I043_表題_機械運転_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I043_表題_機械運転_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I043_表題_機械運転_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I043_表題_機械運転_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I050_経費区分更新番号() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I050_経費区分更新番号Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I050_経費区分更新番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I050_経費区分更新番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I051_再計算完了() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I051_再計算完了Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I051_再計算完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I051_再計算完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I052_率掛処理区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I052_率掛処理区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I052_率掛処理区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I052_率掛処理区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I053_経費按分計算_手修正フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I053_経費按分計算_手修正フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I053_経費按分計算_手修正フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I053_経費按分計算_手修正フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0"& _ 
                            "_チェックする_1_チェックしない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I055_I_予備1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I055_I_予備1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I055_I_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I055_I_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I056_I_予備2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I056_I_予備2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I056_I_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I056_I_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I057_I_予備3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I057_I_予備3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I057_I_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I057_I_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I058_I_予備4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I058_I_予備4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I058_I_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I058_I_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I059_I_予備5() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I059_I_予備5Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I059_I_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I059_I_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I060_単価表_歩掛_項目値() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I060_単価表_歩掛_項目値Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I060_単価表_歩掛_項目値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I060_単価表_歩掛_項目値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I061_表題_直工_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I061_表題_直工_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I061_表題_直工_内訳表_含右大_N階層_端数処理' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I062_表題_直工_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I062_表題_直工_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I062_表題_直工_内訳表_左大_N階層_端数処理' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I062_表題_直工_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I063_表題_共通仮設費_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I063_表題_共通仮設費_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I063_表題_共通仮設費_含右大_N階層_端数処理' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I063_表題_共通仮設費_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I064_表題_共通仮設費_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I064_表題_共通仮設費_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I064_表題_共通仮設費_左大_N階層_端数処理' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I064_表題_共通仮設費_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I065_単価パターンチェックフラグ_積算オプション() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I065_単価パターンチェックフラグ_積算オプションColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I065_単価パターンチェックフラグ_積算オプション' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I065_単価パターンチェックフラグ_積算オプションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I066_諸雑費端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I066_諸雑費端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I066_諸雑費端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I066_諸雑費端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I068_I_予備6() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I068_I_予備6Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I068_I_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I068_I_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I069_I_予備7() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I069_I_予備7Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I069_I_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I069_I_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I070_単価表_明細数量端数処理強制_単価表() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I070_単価表_明細数量端数処理強制_単価表Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I070_単価表_明細数量端数処理強制_単価表' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I070_単価表_明細数量端数処理強制_単価表Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I071_単価表_明細数量端数処理強制_機械運転() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I071_単価表_明細数量端数処理強制_機械運転Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I071_単価表_明細数量端数処理強制_機械運転' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I071_単価表_明細数量端数処理強制_機械運転Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I072_単価表_明細数量端数処理強制_基礎単価_材料費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I072_単価表_明細数量端数処理強制_基礎単価_材料費' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I073_単価表_明細数量端数処理強制_基礎単価_労務費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I073_単価表_明細数量端数処理強制_基礎単価_労務費' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I074_単価表_明細数量端数処理強制_基礎単価_経費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I074_単価表_明細数量端数処理強制_基礎単価_経費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I074_単価表_明細数量端数処理強制_基礎単価_経費' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I074_単価表_明細数量端数処理強制_基礎単価_経費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I075_単価表_明細数量端数処理強制_基礎単価_損料単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I075_単価表_明細数量端数処理強制_基礎単価_損料単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I076_単価表_明細数量端数処理強制_基礎単価_市場単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I076_単価表_明細数量端数処理強制_基礎単価_市場単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I077_単価表_明細数量端数処理強制_基礎単価_実行単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I077_単価表_明細数量端数処理強制_基礎単価_実行単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I078_単価表_明細数量端数処理強制_損料単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I078_単価表_明細数量端数処理強制_損料単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I078_単価表_明細数量端数処理強制_損料単価' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I078_単価表_明細数量端数処理強制_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I079_I_予備8() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I079_I_予備8Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I079_I_予備8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I079_I_予備8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I080_機械運転_明細数量端数処理強制_損料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I080_機械運転_明細数量端数処理強制_損料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I080_機械運転_明細数量端数処理強制_損料' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I080_機械運転_明細数量端数処理強制_損料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I081_機械運転_明細数量端数処理強制_燃料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I081_機械運転_明細数量端数処理強制_燃料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I081_機械運転_明細数量端数処理強制_燃料' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I081_機械運転_明細数量端数処理強制_燃料Column) = value
            End Set
        End Property
        
    End Class
    
End Class
