Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I057_最低制限価格_予定価格公開() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I057_最低制限価格_予定価格公開Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I057_最低制限価格_予定価格公開' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I057_最低制限価格_予定価格公開Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I058_最低制限価格_直工調整() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I058_最低制限価格_直工調整Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I058_最低制限価格_直工調整' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I058_最低制限価格_直工調整Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I059_最低制限価格_共通仮設費調整() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I059_最低制限価格_共通仮設費調整Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I059_最低制限価格_共通仮設費調整' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I059_最低制限価格_共通仮設費調整Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I060_単価表_歩掛_項目値() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I060_単価表_歩掛_項目値Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I060_単価表_歩掛_項目値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I060_単価表_歩掛_項目値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I061_表題_直工_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I061_表題_直工_内訳表_含右大_N階層_端数処理' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I062_表題_直工_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I062_表題_直工_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I062_表題_直工_内訳表_左大_N階層_端数処理' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I062_表題_直工_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I063_表題_共通仮設費_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I063_表題_共通仮設費_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I063_表題_共通仮設費_含右大_N階層_端数処理' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I063_表題_共通仮設費_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I064_表題_共通仮設費_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I064_表題_共通仮設費_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I064_表題_共通仮設費_左大_N階層_端数処理' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I064_表題_共通仮設費_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I065_単価パターンチェックフラグ_積算オプション() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I065_単価パターンチェックフラグ_積算オプションColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I065_単価パターンチェックフラグ_積算オプション' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I065_単価パターンチェックフラグ_積算オプションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I066_諸雑費端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I066_諸雑費端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I066_諸雑費端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I066_諸雑費端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない' "& _ 
                            "の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I068_最低制限価格_計算方法() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I068_最低制限価格_計算方法Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I068_最低制限価格_計算方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I068_最低制限価格_計算方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I069_複数工事経費計算条件個別() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I069_複数工事経費計算条件個別Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I069_複数工事経費計算条件個別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I069_複数工事経費計算条件個別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I070_単価表_明細数量端数処理強制_単価表() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I070_単価表_明細数量端数処理強制_単価表Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I070_単価表_明細数量端数処理強制_単価表' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I070_単価表_明細数量端数処理強制_単価表Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I071_単価表_明細数量端数処理強制_機械運転() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I071_単価表_明細数量端数処理強制_機械運転Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I071_単価表_明細数量端数処理強制_機械運転' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I071_単価表_明細数量端数処理強制_機械運転Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I072_単価表_明細数量端数処理強制_基礎単価_材料費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I072_単価表_明細数量端数処理強制_基礎単価_材料費' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I073_単価表_明細数量端数処理強制_基礎単価_労務費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I073_単価表_明細数量端数処理強制_基礎単価_労務費' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I074_単価表_明細数量端数処理強制_基礎単価_経費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I074_単価表_明細数量端数処理強制_基礎単価_経費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I074_単価表_明細数量端数処理強制_基礎単価_経費' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I074_単価表_明細数量端数処理強制_基礎単価_経費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I075_単価表_明細数量端数処理強制_基礎単価_損料単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I075_単価表_明細数量端数処理強制_基礎単価_損料単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I076_単価表_明細数量端数処理強制_基礎単価_市場単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I076_単価表_明細数量端数処理強制_基礎単価_市場単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I077_単価表_明細数量端数処理強制_基礎単価_実行単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I077_単価表_明細数量端数処理強制_基礎単価_実行単価' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I078_単価表_明細数量端数処理強制_損料単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I078_単価表_明細数量端数処理強制_損料単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I078_単価表_明細数量端数処理強制_損料単価' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I078_単価表_明細数量端数処理強制_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I079_エイリアス関数対象() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I079_エイリアス関数対象Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I079_エイリアス関数対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I079_エイリアス関数対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I080_機械運転_明細数量端数処理強制_損料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I080_機械運転_明細数量端数処理強制_損料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I080_機械運転_明細数量端数処理強制_損料' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I080_機械運転_明細数量端数処理強制_損料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I081_機械運転_明細数量端数処理強制_燃料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I081_機械運転_明細数量端数処理強制_燃料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I081_機械運転_明細数量端数処理強制_燃料' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I081_機械運転_明細数量端数処理強制_燃料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I082_機械運転_明細数量端数処理強制_損耗費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I082_機械運転_明細数量端数処理強制_損耗費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I082_機械運転_明細数量端数処理強制_損耗費' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I082_機械運転_明細数量端数処理強制_損耗費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I083_機械運転_明細数量端数処理強制_賃料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I083_機械運転_明細数量端数処理強制_賃料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I083_機械運転_明細数量端数処理強制_賃料' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I083_機械運転_明細数量端数処理強制_賃料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I084_機械運転_明細数量端数処理強制_労務費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I084_機械運転_明細数量端数処理強制_労務費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I084_機械運転_明細数量端数処理強制_労務費' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I084_機械運転_明細数量端数処理強制_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I085_I_予備1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I085_I_予備1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I085_I_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I085_I_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I086_低入札価格_区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I086_低入札価格_区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I086_低入札価格_区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I086_低入札価格_区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I087_低入札価格_予定価格公開() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I087_低入札価格_予定価格公開Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I087_低入札価格_予定価格公開' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I087_低入札価格_予定価格公開Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I088_低入札価格_計算方法() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I088_低入札価格_計算方法Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I088_低入札価格_計算方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I088_低入札価格_計算方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I089_I_予備2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU031.I089_I_予備2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'I089_I_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.I089_I_予備2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
