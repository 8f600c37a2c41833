Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T230Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I015_異常終了() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT230.I015_異常終了Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'I015_異常終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.I015_異常終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I016_I_予備1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT230.I016_I_予備1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'I016_I_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.I016_I_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I017_I_予備2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT230.I017_I_予備2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'I017_I_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.I017_I_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I018_I_予備3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT230.I018_I_予備3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'I018_I_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.I018_I_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I019_I_予備4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT230.I019_I_予備4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'I019_I_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.I019_I_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L010_積算タイプ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L010_積算タイプColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L010_積算タイプ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L010_積算タイプColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L011_事業分野() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L011_事業分野Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L011_事業分野' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L011_事業分野Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L012_事業区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L012_事業区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L012_事業区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L012_事業区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L013_リンク設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L013_リンク設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L013_リンク設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L013_リンク設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L014_入力形式_0_内訳形式_2_階層形式() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L014_入力形式_0_内訳形式_2_階層形式Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L014_入力形式_0_内訳形式_2_階層形式' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L014_入力形式_0_内訳形式_2_階層形式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L015_設計書保存用レコード件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L015_設計書保存用レコード件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L015_設計書保存用レコード件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L015_設計書保存用レコード件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L020_分割親設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L020_分割親設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L020_分割親設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L020_分割親設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L021_階層形式1ページ当たり明細行数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L021_階層形式1ページ当たり明細行数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L021_階層形式1ページ当たり明細行数' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L021_階層形式1ページ当たり明細行数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L022_新積算大系入力() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L022_新積算大系入力Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L022_新積算大系入力' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L022_新積算大系入力Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L023_新積算大系標準ユーザー() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L023_新積算大系標準ユーザーColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L023_新積算大系標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L023_新積算大系標準ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L024_新積算大系事業区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L024_新積算大系事業区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L024_新積算大系事業区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L024_新積算大系事業区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L025_階層形式表示レベル() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L025_階層形式表示レベルColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L025_階層形式表示レベル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L025_階層形式表示レベルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L026_階層形式印刷レベル() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L026_階層形式印刷レベルColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L026_階層形式印刷レベル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L026_階層形式印刷レベルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L027_汎用単価パターン初期値つながり番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L027_汎用単価パターン初期値つながり番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L027_汎用単価パターン初期値つながり番号' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L027_汎用単価パターン初期値つながり番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L028_汎用単価パターン県区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L028_汎用単価パターン県区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L028_汎用単価パターン県区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L028_汎用単価パターン県区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L029_L_予備1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT230.L029_L_予備1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'L029_L_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.L029_L_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M010_備考_表紙() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M010_備考_表紙Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M010_備考_表紙' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M010_備考_表紙Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M011_備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M011_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M011_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M011_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M012_特記仕様書() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M012_特記仕様書Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M012_特記仕様書' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M012_特記仕様書Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M013_入札備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M013_入札備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M013_入札備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M013_入札備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M014_リンク設計書path() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M014_リンク設計書pathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M014_リンク設計書Path' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M014_リンク設計書pathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M015_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M015_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M015_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M015_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Y010_積算1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT230.Y010_積算1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'Y010_積算1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.Y010_積算1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Y011_積算2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT230.Y011_積算2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'Y011_積算2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.Y011_積算2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Y012_積算3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT230.Y012_積算3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'Y012_積算3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.Y012_積算3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Y013_積算4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT230.Y013_積算4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'Y013_積算4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.Y013_積算4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_M_予備2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT230.M900_M_予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T230' にある列 'M900_M_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT230.M900_M_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT230.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT230.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsL001_初期値設定_元設計書NoNull() As Boolean
            Return Me.IsNull(Me.tableT230.L001_初期値設定_元設計書NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetL001_初期値設定_元設計書NoNull()
            Me(Me.tableT230.L001_初期値設定_元設計書NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA008_初期値名称Null() As Boolean
            Return Me.IsNull(Me.tableT230.A008_初期値名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA008_初期値名称Null()
            Me(Me.tableT230.A008_初期値名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI000_区分_0_標準_1_合算Null() As Boolean
            Return Me.IsNull(Me.tableT230.I000_区分_0_標準_1_合算Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI000_区分_0_標準_1_合算Null()
            Me(Me.tableT230.I000_区分_0_標準_1_合算Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA010_積算1_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT230.A010_積算1_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA010_積算1_タイトルNull()
            Me(Me.tableT230.A010_積算1_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA011_積算2_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT230.A011_積算2_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA011_積算2_タイトルNull()
            Me(Me.tableT230.A011_積算2_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA012_積算3_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT230.A012_積算3_タイトルColumn)
        End Function
        
    End Class
    
End Class
