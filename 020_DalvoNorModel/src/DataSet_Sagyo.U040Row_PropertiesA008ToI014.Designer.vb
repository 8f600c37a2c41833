Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U040Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A008_Type As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A008_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A008_Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A008_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_カナ名 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A010_カナ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A010_カナ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A010_カナ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_名称 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A011_名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A011_名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A011_名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A012_規格 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A012_規格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A012_規格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A012_規格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_備考 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A013_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A013_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A013_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A014_単位 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A014_単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A014_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A014_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A015_キーワード_経費明細_最低制限価格_調整変数 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A015_キーワード_経費明細_最低制限価格_調整変数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A015_キーワード_経費明細_最低制限価格_調整変数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A015_キーワード_経費明細_最低制限価格_調整変数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A016_明細備考 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A016_明細備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A016_明細備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A016_明細備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A017_数量計算式端数処理 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A017_数量計算式端数処理Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A017_数量計算式端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A017_数量計算式端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A018_施工箇所_メモ As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A018_施工箇所_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A018_施工箇所_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A018_施工箇所_メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A019_施工方法等 As String
            Get
                Try 
                    Return CType(Me(Me.tableU040.A019_施工方法等Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'A019_施工方法等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.A019_施工方法等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_更新日 As Date
            Get
                Try 
                    Return CType(Me(Me.tableU040.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D011_D_予備1 As Date
            Get
                Try 
                    Return CType(Me(Me.tableU040.D011_D_予備1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'D011_D_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.D011_D_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D012_D_予備2 As Date
            Get
                Try 
                    Return CType(Me(Me.tableU040.D012_D_予備2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'D012_D_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.D012_D_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D013_D_予備3 As Date
            Get
                Try 
                    Return CType(Me(Me.tableU040.D013_D_予備3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'D013_D_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.D013_D_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C010_数量 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C010_数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C010_数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C010_数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になるColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になるColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C012_金額 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C012_金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C012_金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C012_金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C013_表題数量_経費明細_最低制限価格_調整率 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C013_表題数量_経費明細_最低制限価格_調整率Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C013_表題数量_経費明細_最低制限価格_調整率' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C013_表題数量_経費明細_最低制限価格_調整率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C014_表題合計_経費明細_最低制限価格_調整金額 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C014_表題合計_経費明細_最低制限価格_調整金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C014_表題合計_経費明細_最低制限価格_調整金額' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C014_表題合計_経費明細_最低制限価格_調整金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C015_C_予備1 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C015_C_予備1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C015_C_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C015_C_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O010_階層数量 As Double
            Get
                Try 
                    Return CType(Me(Me.tableU040.O010_階層数量Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'O010_階層数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.O010_階層数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C020_係数 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C020_係数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C020_係数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C020_係数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C030_労務補正_時間外 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C030_労務補正_時間外Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C030_労務補正_時間外' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C030_労務補正_時間外Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C031_労務補正_深夜 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C031_労務補正_深夜Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C031_労務補正_深夜' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C031_労務補正_深夜Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C032_労務補正_休日 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C032_労務補正_休日Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C032_労務補正_休日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C032_労務補正_休日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C033_低入札用元数量 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C033_低入札用元数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C033_低入札用元数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C033_低入札用元数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C034_低入札用元単価 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C034_低入札用元単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C034_低入札用元単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C034_低入札用元単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C035_水替え数量 As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableU040.C035_水替え数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'C035_水替え数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.C035_水替え数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O030_階層時間外数量 As Double
            Get
                Try 
                    Return CType(Me(Me.tableU040.O030_階層時間外数量Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'O030_階層時間外数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.O030_階層時間外数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O031_階層深夜数量 As Double
            Get
                Try 
                    Return CType(Me(Me.tableU040.O031_階層深夜数量Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'O031_階層深夜数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.O031_階層深夜数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property O035_階層水替え数量 As Double
            Get
                Try 
                    Return CType(Me(Me.tableU040.O035_階層水替え数量Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'O035_階層水替え数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.O035_階層水替え数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_被系 As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I010_被系Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I010_被系' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I010_被系Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_集計 As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I011_集計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I011_集計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I011_集計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_出力フラグ_出力する_出力しない As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I012_出力フラグ_出力する_出力しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I012_出力フラグ_出力する_出力しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I012_出力フラグ_出力する_出力しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_分割 As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I013_分割Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I013_分割' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I013_分割Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I014_レベル3印刷_する_しない As Short
            Get
                Try 
                    Return CType(Me(Me.tableU040.I014_レベル3印刷_する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U040' にある列 'I014_レベル3印刷_する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU040.I014_レベル3印刷_する_しないColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
