Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T231Row
        Inherits Global.System.Data.DataRow
        
        Private tableT231 As T231DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I003_経費計算_変更元設計() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I003_経費計算_変更元設計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I003_経費計算_変更元設計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I003_経費計算_変更元設計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I004_経費計算_出来高元設計() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I004_経費計算_出来高元設計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I004_経費計算_出来高元設計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I004_経費計算_出来高元設計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I005_経費合算_按分情報() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I005_経費合算_按分情報Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I005_経費合算_按分情報' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I005_経費合算_按分情報Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D000_対象年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D000_対象年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D000_対象年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D000_対象年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D001_経費区分対象年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D001_経費区分対象年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D001_経費区分対象年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D001_経費区分対象年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D010_経費区分更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D010_経費区分更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D010_経費区分更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D010_経費区分更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D011_D_予備1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D011_D_予備1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D011_D_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D011_D_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D012_D_予備2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D012_D_予備2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D012_D_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D012_D_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D013_D_予備3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D013_D_予備3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D013_D_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D013_D_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D014_D_予備4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D014_D_予備4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D014_D_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D014_D_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D015_D_予備5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT231.D015_D_予備5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'D015_D_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.D015_D_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property E010_特記仕様書() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT231.E010_特記仕様書Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'E010_特記仕様書' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.E010_特記仕様書Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C010_請負金額_経費近接金額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT231.C010_請負金額_経費近接金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'C010_請負金額_経費近接金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.C010_請負金額_経費近接金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C011_工事価格() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT231.C011_工事価格Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'C011_工事価格' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.C011_工事価格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_明細_直工_内訳表_含右大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I010_明細_直工_内訳表_含右大_N階層_丸め桁' の値は DBNull " &
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I011_明細_直工_内訳表_含右大_階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I011_明細_直工_内訳表_含右大_階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I011_明細_直工_内訳表_含右大_階層_端数処理' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I011_明細_直工_内訳表_含右大_階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L010_明細_直工_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L010_明細_直工_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L010_明細_直工_内訳表_含右大_N階層_階層数' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L010_明細_直工_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I015_明細_直工_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I015_明細_直工_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I015_明細_直工_内訳表_左大_N階層_丸め桁' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I015_明細_直工_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I016_明細_直工_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I016_明細_直工_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I016_明細_直工_内訳表_左大_N階層_端数処理' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I016_明細_直工_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L011_明細_共通仮設費_内訳表_含右大_N階層_階層数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L011_明細_共通仮設費_内訳表_含右大_N階層_階層数' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I018_明細_共通仮設費_内訳表_左大_N階層_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I018_明細_共通仮設費_内訳表_左大_N階層_端数処理' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I020_明細_標準単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I020_明細_標準単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I020_明細_標準単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I020_明細_標準単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I021_明細_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I021_明細_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I021_明細_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I021_明細_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I022_表題_標準単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I022_表題_標準単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I022_表題_標準単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I022_表題_標準単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I023_表題_標準単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I023_表題_標準単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I023_表題_標準単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I023_表題_標準単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I030_明細_特別単価表_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I030_明細_特別単価表_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I030_明細_特別単価表_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I030_明細_特別単価表_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I031_明細_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I031_明細_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I031_明細_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I031_明細_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I032_表題_特別単価表_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I032_表題_特別単価表_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I032_表題_特別単価表_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I032_表題_特別単価表_端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I033_表題_特別単価表_有効桁数() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I033_表題_特別単価表_有効桁数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I033_表題_特別単価表_有効桁数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I033_表題_特別単価表_有効桁数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I040_明細_機械運転_丸め桁() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I040_明細_機械運転_丸め桁Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I040_明細_機械運転_丸め桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I040_明細_機械運転_丸め桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I041_明細_機械運転_端数処理() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I041_明細_機械運転_端数処理Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I041_明細_機械運転_端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I041_明細_機械運転_端数処理Column) = value
            End Set
        End Property
        
    End Class
    
End Class
