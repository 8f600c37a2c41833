Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T181Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_印刷の拡大縮小率() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT181.I011_印刷の拡大縮小率Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'I011_印刷の拡大縮小率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.I011_印刷の拡大縮小率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_書き出し項目名_0_する_1_しない() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT181.I012_書き出し項目名_0_する_1_しないColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'I012_書き出し項目名_0_する_1_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.I012_書き出し項目名_0_する_1_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_出力フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT181.I020_出力フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'I020_出力フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.I020_出力フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_出力フラグ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT181.I021_出力フラグColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'I021_出力フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.I021_出力フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020_条件() As String
            Get
                Try 
                    Return CType(Me(Me.tableT181.M020_条件Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'M020_条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.M020_条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M021_条件() As String
            Get
                Try 
                    Return CType(Me(Me.tableT181.M021_条件Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'M021_条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.M021_条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT181.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T181' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT181.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT181.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT181.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_上部余白Null() As Boolean
            Return Me.IsNull(Me.tableT181.L010_上部余白Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_上部余白Null()
            Me(Me.tableT181.L010_上部余白Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL011_左余白Null() As Boolean
            Return Me.IsNull(Me.tableT181.L011_左余白Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL011_左余白Null()
            Me(Me.tableT181.L011_左余白Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_プレビューの拡大縮小率Null() As Boolean
            Return Me.IsNull(Me.tableT181.I010_プレビューの拡大縮小率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_プレビューの拡大縮小率Null()
            Me(Me.tableT181.I010_プレビューの拡大縮小率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_印刷の拡大縮小率Null() As Boolean
            Return Me.IsNull(Me.tableT181.I011_印刷の拡大縮小率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_印刷の拡大縮小率Null()
            Me(Me.tableT181.I011_印刷の拡大縮小率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_書き出し項目名_0_する_1_しないNull() As Boolean
            Return Me.IsNull(Me.tableT181.I012_書き出し項目名_0_する_1_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_書き出し項目名_0_する_1_しないNull()
            Me(Me.tableT181.I012_書き出し項目名_0_する_1_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_出力フラグNull() As Boolean
            Return Me.IsNull(Me.tableT181.I020_出力フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_出力フラグNull()
            Me(Me.tableT181.I020_出力フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_出力フラグNull() As Boolean
            Return Me.IsNull(Me.tableT181.I021_出力フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_出力フラグNull()
            Me(Me.tableT181.I021_出力フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM020_条件Null() As Boolean
            Return Me.IsNull(Me.tableT181.M020_条件Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM020_条件Null()
            Me(Me.tableT181.M020_条件Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM021_条件Null() As Boolean
            Return Me.IsNull(Me.tableT181.M021_条件Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM021_条件Null()
            Me(Me.tableT181.M021_条件Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT181.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT181.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T182Row
        Inherits Global.System.Data.DataRow
        
        Private tableT182 As T182DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT182 = CType(Me.Table,T182DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT182.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT182.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT182.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_出力帳票カウントID() As String
            Get
                Return CType(Me(Me.tableT182.A000_出力帳票カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT182.A000_出力帳票カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I000_ID枝番_0_印刷_1_テキスト書出し() As Short
            Get
                Return CType(Me(Me.tableT182.I000_ID枝番_0_印刷_1_テキスト書出しColumn),Short)
            End Get
            Set
                Me(Me.tableT182.I000_ID枝番_0_印刷_1_テキスト書出しColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し() As String
            Get
                Return CType(Me(Me.tableT182.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn),String)
            End Get
            Set
                Me(Me.tableT182.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L001_インデックス() As Integer
            Get
                Return CType(Me(Me.tableT182.L001_インデックスColumn),Integer)
            End Get
            Set
                Me(Me.tableT182.L001_インデックスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_テーブル名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.A010_テーブル名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'A010_テーブル名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.A010_テーブル名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_計算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.M010_計算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'M010_計算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.M010_計算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_出力条件() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.M011_出力条件Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'M011_出力条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.M011_出力条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_ZOrder_小To大_後To前() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L010_ZOrder_小To大_後To前Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L010_ZOrder_小To大_後To前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L010_ZOrder_小To大_後To前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_セクション_0_表題_1_明細_2_表末1_3_表末2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I010_セクション_0_表題_1_明細_2_表末1_3_表末2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I010_セクション_0_表題_1_明細_2_表末1_3_表末2' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I010_セクション_0_表題_1_明細_2_表末1_3_表末2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_枠_0_共通_1_4_枠1_4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I011_枠_0_共通_1_4_枠1_4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I011_枠_0_共通_1_4_枠1_4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I011_枠_0_共通_1_4_枠1_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E010_テンプレート１() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT182.E010_テンプレート１Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'E010_テンプレート１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.E010_テンプレート１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E011_テンプレート２() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT182.E011_テンプレート２Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'E011_テンプレート２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.E011_テンプレート２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E012_テンプレート３() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT182.E012_テンプレート３Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'E012_テンプレート３' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.E012_テンプレート３Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E013_テンプレート４() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT182.E013_テンプレート４Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'E013_テンプレート４' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.E013_テンプレート４Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020_項目名_設計書データとつながらない項目() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.M020_項目名_設計書データとつながらない項目Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'M020_項目名_設計書データとつながらない項目' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.M020_項目名_設計書データとつながらない項目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_X1_左端座標() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L020_X1_左端座標Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L020_X1_左端座標' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L020_X1_左端座標Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_Y1_上端座標() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L021_Y1_上端座標Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L021_Y1_上端座標' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L021_Y1_上端座標Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022_X2_項目幅() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L022_X2_項目幅Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L022_X2_項目幅' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L022_X2_項目幅Column) = value
            End Set
        End Property
        
    End Class
    
End Class
