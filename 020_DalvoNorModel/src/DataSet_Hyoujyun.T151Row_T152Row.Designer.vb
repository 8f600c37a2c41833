Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T151Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT151.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T151' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT151.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT151.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT151.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA001_Key1Null() As Boolean
            Return Me.IsNull(Me.tableT151.A001_Key1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA001_Key1Null()
            Me(Me.tableT151.A001_Key1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA002_Key2Null() As Boolean
            Return Me.IsNull(Me.tableT151.A002_Key2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA002_Key2Null()
            Me(Me.tableT151.A002_Key2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA003_Key3Null() As Boolean
            Return Me.IsNull(Me.tableT151.A003_Key3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA003_Key3Null()
            Me(Me.tableT151.A003_Key3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA011_データ1Null() As Boolean
            Return Me.IsNull(Me.tableT151.A011_データ1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA011_データ1Null()
            Me(Me.tableT151.A011_データ1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA012_データ2Null() As Boolean
            Return Me.IsNull(Me.tableT151.A012_データ2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA012_データ2Null()
            Me(Me.tableT151.A012_データ2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA013_データ3Null() As Boolean
            Return Me.IsNull(Me.tableT151.A013_データ3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA013_データ3Null()
            Me(Me.tableT151.A013_データ3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_データ4Null() As Boolean
            Return Me.IsNull(Me.tableT151.M010_データ4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_データ4Null()
            Me(Me.tableT151.M010_データ4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT151.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT151.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T152Row
        Inherits Global.System.Data.DataRow
        
        Private tableT152 As T152DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT152 = CType(Me.Table,T152DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT152.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT152.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT152.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_単価表カウントID() As String
            Get
                Return CType(Me(Me.tableT152.A000_単価表カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT152.A000_単価表カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L003_条件表カウントID() As Integer
            Get
                Return CType(Me(Me.tableT152.L003_条件表カウントIDColumn),Integer)
            End Get
            Set
                Me(Me.tableT152.L003_条件表カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_PlusシートNo() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT152.I010_PlusシートNoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'I010_PlusシートNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.I010_PlusシートNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT152.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧" & _ 
                            "選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_表示() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT152.I012_表示Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'I012_表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.I012_表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_表示位置() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT152.I013_表示位置Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'I013_表示位置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.I013_表示位置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_セル_Col_X() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT152.L010_セル_Col_XColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'L010_セル_Col_X' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.L010_セル_Col_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L011_セル_Row_Y() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT152.L011_セル_Row_YColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'L011_セル_Row_Y' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.L011_セル_Row_YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算" & _ 
                            "式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_StyleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規"& _ 
                            "格順序_7_Minus1_Style_Minus2_率_Minus3_Style' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_StyleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus"& _ 
                            "1_Type_Minus3_Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複"& _ 
                            "数選択名_7_Minus1_Color_Minus3_Color' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_ColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確"& _ 
                            "定条件_7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT152.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T152' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT152.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT152.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT152.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_PlusシートNoNull() As Boolean
            Return Me.IsNull(Me.tableT152.I010_PlusシートNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_PlusシートNoNull()
            Me(Me.tableT152.I010_PlusシートNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null() As Boolean
            Return Me.IsNull(Me.tableT152.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null()
            Me(Me.tableT152.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_表示Null() As Boolean
            Return Me.IsNull(Me.tableT152.I012_表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_表示Null()
            Me(Me.tableT152.I012_表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_表示位置Null() As Boolean
            Return Me.IsNull(Me.tableT152.I013_表示位置Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_表示位置Null()
            Me(Me.tableT152.I013_表示位置Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_セル_Col_XNull() As Boolean
            Return Me.IsNull(Me.tableT152.L010_セル_Col_XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_セル_Col_XNull()
            Me(Me.tableT152.L010_セル_Col_XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL011_セル_Row_YNull() As Boolean
            Return Me.IsNull(Me.tableT152.L011_セル_Row_YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL011_セル_Row_YNull()
            Me(Me.tableT152.L011_セル_Row_YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null() As Boolean
            Return Me.IsNull(Me.tableT152.M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Column)
        End Function
        
    End Class
    
End Class
