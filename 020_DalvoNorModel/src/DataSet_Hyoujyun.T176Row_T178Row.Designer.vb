Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T176Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA006_区分Null() As Boolean
            Return Me.IsNull(Me.tableT176.A006_区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA006_区分Null()
            Me(Me.tableT176.A006_区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA007_標準ユーザーNull() As Boolean
            Return Me.IsNull(Me.tableT176.A007_標準ユーザーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA007_標準ユーザーNull()
            Me(Me.tableT176.A007_標準ユーザーColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA008_TypeNull() As Boolean
            Return Me.IsNull(Me.tableT176.A008_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA008_TypeNull()
            Me(Me.tableT176.A008_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_階層条件IDNull() As Boolean
            Return Me.IsNull(Me.tableT176.A010_階層条件IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_階層条件IDNull()
            Me(Me.tableT176.A010_階層条件IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_階層名Null() As Boolean
            Return Me.IsNull(Me.tableT176.M010_階層名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_階層名Null()
            Me(Me.tableT176.M010_階層名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_元の階層のカウントNoNull() As Boolean
            Return Me.IsNull(Me.tableT176.L010_元の階層のカウントNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_元の階層のカウントNoNull()
            Me(Me.tableT176.L010_元の階層のカウントNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI001_区分_0_選択可能_1_選択不可_2_必須Null() As Boolean
            Return Me.IsNull(Me.tableT176.I001_区分_0_選択可能_1_選択不可_2_必須Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI001_区分_0_選択可能_1_選択不可_2_必須Null()
            Me(Me.tableT176.I001_区分_0_選択可能_1_選択不可_2_必須Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA014_単位Null() As Boolean
            Return Me.IsNull(Me.tableT176.A014_単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA014_単位Null()
            Me(Me.tableT176.A014_単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA040_明細ユーザー集計区分Null() As Boolean
            Return Me.IsNull(Me.tableT176.A040_明細ユーザー集計区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA040_明細ユーザー集計区分Null()
            Me(Me.tableT176.A040_明細ユーザー集計区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI033_共通仮設費_0_設定しない_1_対象にする_2_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableT176.I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI033_共通仮設費_0_設定しない_1_対象にする_2_対象にしないNull()
            Me(Me.tableT176.I033_共通仮設費_0_設定しない_1_対象にする_2_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI034_現場管理費_0_設定しない_1_対象にする_2_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableT176.I034_現場管理費_0_設定しない_1_対象にする_2_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI034_現場管理費_0_設定しない_1_対象にする_2_対象にしないNull()
            Me(Me.tableT176.I034_現場管理費_0_設定しない_1_対象にする_2_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI035_一般管理費_0_設定しない_1_対象にする_2_対象にしないNull() As Boolean
            Return Me.IsNull(Me.tableT176.I035_一般管理費_0_設定しない_1_対象にする_2_対象にしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI035_一般管理費_0_設定しない_1_対象にする_2_対象にしないNull()
            Me(Me.tableT176.I035_一般管理費_0_設定しない_1_対象にする_2_対象にしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI042_主たる工種Null() As Boolean
            Return Me.IsNull(Me.tableT176.I042_主たる工種Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI042_主たる工種Null()
            Me(Me.tableT176.I042_主たる工種Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI043_集計区分Null() As Boolean
            Return Me.IsNull(Me.tableT176.I043_集計区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI043_集計区分Null()
            Me(Me.tableT176.I043_集計区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA050_総括表用単位Null() As Boolean
            Return Me.IsNull(Me.tableT176.A050_総括表用単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA050_総括表用単位Null()
            Me(Me.tableT176.A050_総括表用単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT176.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT176.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T178Row
        Inherits Global.System.Data.DataRow
        
        Private tableT178 As T178DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT178 = CType(Me.Table,T178DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT178.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No() As Integer
            Get
                Return CType(Me(Me.tableT178.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT178.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_フロー図カウントID() As String
            Get
                Return CType(Me(Me.tableT178.A000_フロー図カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT178.A000_フロー図カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I000_ID枝番_0_フロー図() As Short
            Get
                Return CType(Me(Me.tableT178.I000_ID枝番_0_フロー図Column),Short)
            End Get
            Set
                Me(Me.tableT178.I000_ID枝番_0_フロー図Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目() As String
            Get
                Return CType(Me(Me.tableT178.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目Column),String)
            End Get
            Set
                Me(Me.tableT178.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L001_インデックス() As Integer
            Get
                Return CType(Me(Me.tableT178.L001_インデックスColumn),Integer)
            End Get
            Set
                Me(Me.tableT178.L001_インデックスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT178.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_階層ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT178.A010_階層IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'A010_階層ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.A010_階層IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010_ZOrder() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L010_ZOrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L010_ZOrder' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L010_ZOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_項目名_階層とつながらない項目() As String
            Get
                Try 
                    Return CType(Me(Me.tableT178.A020_項目名_階層とつながらない項目Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'A020_項目名_階層とつながらない項目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.A020_項目名_階層とつながらない項目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_X1_左端座標() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L020_X1_左端座標Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L020_X1_左端座標' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L020_X1_左端座標Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_Y1_上端座標() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L021_Y1_上端座標Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L021_Y1_上端座標' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L021_Y1_上端座標Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022_X2_項目幅() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L022_X2_項目幅Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L022_X2_項目幅' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L022_X2_項目幅Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023_Y2_項目高さ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L023_Y2_項目高さColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L023_Y2_項目高さ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L023_Y2_項目高さColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024_背景色_選択されてない時() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L024_背景色_選択されてない時Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L024_背景色_選択されてない時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L024_背景色_選択されてない時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L025_背景色_選択された時() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT178.L025_背景色_選択された時Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'L025_背景色_選択された時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.L025_背景色_選択された時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_バックスタイル_0_透明_1_不透明() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I020_バックスタイル_0_透明_1_不透明Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I020_バックスタイル_0_透明_1_不透明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I020_バックスタイル_0_透明_1_不透明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_フォントネーム() As String
            Get
                Try 
                    Return CType(Me(Me.tableT178.A030_フォントネームColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'A030_フォントネーム' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.A030_フォントネームColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030_フォントサイズ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT178.S030_フォントサイズColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'S030_フォントサイズ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.S030_フォントサイズColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_太字_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I031_太字_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I031_太字_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I031_太字_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_斜体_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I032_斜体_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I032_斜体_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I032_斜体_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033_下線_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I033_下線_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I033_下線_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I033_下線_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I034_取り消し線_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT178.I034_取り消し線_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T178' にある列 'I034_取り消し線_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT178.I034_取り消し線_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
