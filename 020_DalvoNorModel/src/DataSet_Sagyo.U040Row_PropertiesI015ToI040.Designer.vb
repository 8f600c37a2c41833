Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U040Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I015_置換え候補_経費明細_最低制限価格_調整項目() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I015_置換え候補_経費明細_最低制限価格_調整項目Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I015_置換え候補_経費明細_最低制限価格_調整項目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I015_置換え候補_経費明細_最低制限価格_調整項目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_名称計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M010_名称計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M010_名称計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M010_名称計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_規格計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M011_規格計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M011_規格計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M011_規格計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M012_数量計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M012_数量計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M012_数量計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M012_数量計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M013_単位計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M013_単位計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M013_単位計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M013_単位計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M014_単価計算式_経費明細_金額計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M014_単価計算式_経費明細_金額計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M014_単価計算式_経費明細_金額計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M014_単価計算式_経費明細_金額計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M015_係数計算式_経費明細_最低制限価格計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M015_係数計算式_経費明細_最低制限価格計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M015_係数計算式_経費明細_最低制限価格計算式' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M015_係数計算式_経費明細_最低制限価格計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_集計区分_材料費_労務費_経費_損料_市場単価() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I020_集計区分_材料費_労務費_経費_損料_市場単価Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I020_集計区分_材料費_労務費_経費_損料_市場単価' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I020_集計区分_材料費_労務費_経費_損料_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_特殊製品_標準_特殊製品() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I021_特殊製品_標準_特殊製品Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I021_特殊製品_標準_特殊製品' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I021_特殊製品_標準_特殊製品Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I022_一覧優先_設定しない_する_一覧で上にくるかどうか() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I022_一覧優先_設定しない_する_一覧で上にくるかどうかColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I022_一覧優先_設定しない_する_一覧で上にくるかどうか' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I022_一覧優先_設定しない_する_一覧で上にくるかどうかColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I023_単価区分_基礎価格区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I023_単価区分_基礎価格区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I023_単価区分_基礎価格区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I023_単価区分_基礎価格区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I024_共通仮設費_設定する_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I024_共通仮設費_設定する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I024_共通仮設費_設定する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I024_共通仮設費_設定する_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I025_現場管理費_設定する_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I025_現場管理費_設定する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I025_現場管理費_設定する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I025_現場管理費_設定する_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I026_一般管理費_設定する_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I026_一般管理費_設定する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I026_一般管理費_設定する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I026_一般管理費_設定する_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I027_燃料区分_計算式区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I027_燃料区分_計算式区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I027_燃料区分_計算式区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I027_燃料区分_計算式区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I028_歩掛集計分類() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I028_歩掛集計分類Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I028_歩掛集計分類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I028_歩掛集計分類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_ユーザー集計区分_経費明細_変数名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A020_ユーザー集計区分_経費明細_変数名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A020_ユーザー集計区分_経費明細_変数名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A020_ユーザー集計区分_経費明細_変数名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C040_労務歩掛_集計区分eq市場単価のときのみ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C040_労務歩掛_集計区分eq市場単価のときのみColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C040_労務歩掛_集計区分eq市場単価のときのみ' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C040_労務歩掛_集計区分eq市場単価のときのみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O040_階層労務歩掛() As Double
            Get
                Try 
                    Return CType(Me(Me.tableU040.O040_階層労務歩掛Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'O040_階層労務歩掛' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.O040_階層労務歩掛Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M100_最優先基礎単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M100_最優先基礎単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M100_最優先基礎単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M100_最優先基礎単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M150_最優先損料単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M150_最優先損料単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M150_最優先損料単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M150_最優先損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_外注() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A030_外注Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A030_外注' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A030_外注Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_諸雑費計上_する_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I030_諸雑費計上_する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I030_諸雑費計上_する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I030_諸雑費計上_する_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_水替対象_しない_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I031_水替対象_しない_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I031_水替対象_しない_する' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I031_水替対象_しない_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_水替明細_しない_水替え日数計算() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU040.I032_水替明細_しない_水替え日数計算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I032_水替明細_しない_水替え日数計算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I032_水替明細_しない_水替え日数計算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M030_船舶供用係数() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M030_船舶供用係数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M030_船舶供用係数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M030_船舶供用係数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M031_施工日数集計フラグ() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M031_施工日数集計フラグColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M031_施工日数集計フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M031_施工日数集計フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M032_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M032_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M032_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M032_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M033_労務費一括割増() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M033_労務費一括割増Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M033_労務費一括割増' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M033_労務費一括割増Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M034_機械損料一括補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.M034_機械損料一括補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'M034_機械損料一括補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.M034_機械損料一括補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033_共通仮設費_明細の設定_対象にする_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I033_共通仮設費_明細の設定_対象にする_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I033_共通仮設費_明細の設定_対象にする_対象にしない' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I033_共通仮設費_明細の設定_対象にする_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I034_現場管理費_明細の設定_対象にする_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I034_現場管理費_明細の設定_対象にする_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I034_現場管理費_明細の設定_対象にする_対象にしない' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I034_現場管理費_明細の設定_対象にする_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I035_一般管理費_明細の設定_対象にする_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I035_一般管理費_明細の設定_対象にする_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I035_一般管理費_明細の設定_対象にする_対象にしない' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I035_一般管理費_明細の設定_対象にする_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A040_明細ユーザー集計区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A040_明細ユーザー集計区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A040_明細ユーザー集計区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A040_明細ユーザー集計区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040_設計区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I040_設計区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I040_設計区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I040_設計区分Column) = value
            End Set
        End Property
        
    End Class
    
End Class
