Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T130Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_積算タイプ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L010_積算タイプColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L010_積算タイプ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L010_積算タイプColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L011_事業分野() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L011_事業分野Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L011_事業分野' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L011_事業分野Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L012_事業区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L012_事業区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L012_事業区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L012_事業区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L013_リンク設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L013_リンク設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L013_リンク設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L013_リンク設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L014_入力形式_0_内訳形式_2_階層形式() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L014_入力形式_0_内訳形式_2_階層形式Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L014_入力形式_0_内訳形式_2_階層形式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L014_入力形式_0_内訳形式_2_階層形式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L015_設計書保存用レコード件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L015_設計書保存用レコード件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L015_設計書保存用レコード件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L015_設計書保存用レコード件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_分割親設計書ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L020_分割親設計書IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L020_分割親設計書ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L020_分割親設計書IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_階層形式1ページ当たり明細行数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L021_階層形式1ページ当たり明細行数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L021_階層形式1ページ当たり明細行数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L021_階層形式1ページ当たり明細行数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022_新積算大系入力() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L022_新積算大系入力Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L022_新積算大系入力' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L022_新積算大系入力Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023_新積算大系標準ユーザー() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L023_新積算大系標準ユーザーColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L023_新積算大系標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L023_新積算大系標準ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024_新積算大系事業区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L024_新積算大系事業区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L024_新積算大系事業区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L024_新積算大系事業区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L025_階層形式表示レベル() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L025_階層形式表示レベルColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L025_階層形式表示レベル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L025_階層形式表示レベルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L026_階層形式印刷レベル() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L026_階層形式印刷レベルColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L026_階層形式印刷レベル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L026_階層形式印刷レベルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L027_L_予備1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L027_L_予備1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L027_L_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L027_L_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L028_L_予備2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L028_L_予備2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L028_L_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L028_L_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L029_L_予備3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT130.L029_L_予備3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'L029_L_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.L029_L_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_備考_表紙() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M010_備考_表紙Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M010_備考_表紙' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M010_備考_表紙Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M011_備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M011_備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M011_備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M012_特記仕様書() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M012_特記仕様書Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M012_特記仕様書' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M012_特記仕様書Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M013_入札備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M013_入札備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M013_入札備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M013_入札備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M014_リンク設計書path() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M014_リンク設計書pathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M014_リンク設計書path' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M014_リンク設計書pathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M015_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M015_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M015_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M015_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y010_積算1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT130.Y010_積算1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'Y010_積算1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.Y010_積算1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y011_積算2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT130.Y011_積算2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'Y011_積算2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.Y011_積算2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y012_積算3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT130.Y012_積算3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'Y012_積算3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.Y012_積算3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y013_積算4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT130.Y013_積算4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'Y013_積算4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.Y013_積算4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT130.M900_M_予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'M900_M_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.M900_M_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT130.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT130.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL001_初期値設定_元設計書NoNull() As Boolean
            Return Me.IsNull(Me.tableT130.L001_初期値設定_元設計書NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL001_初期値設定_元設計書NoNull()
            Me(Me.tableT130.L001_初期値設定_元設計書NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA008_初期値名称Null() As Boolean
            Return Me.IsNull(Me.tableT130.A008_初期値名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA008_初期値名称Null()
            Me(Me.tableT130.A008_初期値名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI000_区分_0_標準_1_合算Null() As Boolean
            Return Me.IsNull(Me.tableT130.I000_区分_0_標準_1_合算Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI000_区分_0_標準_1_合算Null()
            Me(Me.tableT130.I000_区分_0_標準_1_合算Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_積算1_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A010_積算1_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_積算1_タイトルNull()
            Me(Me.tableT130.A010_積算1_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA011_積算2_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A011_積算2_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA011_積算2_タイトルNull()
            Me(Me.tableT130.A011_積算2_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA012_積算3_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A012_積算3_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA012_積算3_タイトルNull()
            Me(Me.tableT130.A012_積算3_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA013_積算4_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A013_積算4_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA013_積算4_タイトルNull()
            Me(Me.tableT130.A013_積算4_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA015_事業名_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A015_事業名_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA015_事業名_タイトルNull()
            Me(Me.tableT130.A015_事業名_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA016_工事名_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A016_工事名_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA016_工事名_タイトルNull()
            Me(Me.tableT130.A016_工事名_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA017_工事場所_タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT130.A017_工事場所_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA017_工事場所_タイトルNull()
            Me(Me.tableT130.A017_工事場所_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA020_事業名Null() As Boolean
            Return Me.IsNull(Me.tableT130.A020_事業名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA020_事業名Null()
            Me(Me.tableT130.A020_事業名Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
