Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T182Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA100_部材集計_項目名_表示用Null() As Boolean
            Return Me.IsNull(Me.tableT182.A100_部材集計_項目名_表示用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA100_部材集計_項目名_表示用Null()
            Me(Me.tableT182.A100_部材集計_項目名_表示用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI100_部材集計_明細行_0_しない_1_するNull() As Boolean
            Return Me.IsNull(Me.tableT182.I100_部材集計_明細行_0_しない_1_するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI100_部材集計_明細行_0_しない_1_するNull()
            Me(Me.tableT182.I100_部材集計_明細行_0_しない_1_するColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI101_部材集計_改ページ_0_しない_1_するNull() As Boolean
            Return Me.IsNull(Me.tableT182.I101_部材集計_改ページ_0_しない_1_するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI101_部材集計_改ページ_0_しない_1_するNull()
            Me(Me.tableT182.I101_部材集計_改ページ_0_しない_1_するColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI110_部材集計_集計行の出力_0_しない_1_するNull() As Boolean
            Return Me.IsNull(Me.tableT182.I110_部材集計_集計行の出力_0_しない_1_するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI110_部材集計_集計行の出力_0_しない_1_するNull()
            Me(Me.tableT182.I110_部材集計_集計行の出力_0_しない_1_するColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Null() As Boolean
            Return Me.IsNull(Me.tableT182.I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Null()
            Me(Me.tableT182.I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI120_部材集計_総計_0_しない_1_するNull() As Boolean
            Return Me.IsNull(Me.tableT182.I120_部材集計_総計_0_しない_1_するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI120_部材集計_総計_0_しない_1_するNull()
            Me(Me.tableT182.I120_部材集計_総計_0_しない_1_するColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Null() As Boolean
            Return Me.IsNull(Me.tableT182.I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Null()
            Me(Me.tableT182.I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereNull() As Boolean
            Return Me.IsNull(Me.tableT182.I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereNull()
            Me(Me.tableT182.I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM100_部材集計_検索条件Null() As Boolean
            Return Me.IsNull(Me.tableT182.M100_部材集計_検索条件Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM100_部材集計_検索条件Null()
            Me(Me.tableT182.M100_部材集計_検索条件Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM900_M_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT182.M900_M_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM900_M_予備1Null()
            Me(Me.tableT182.M900_M_予備1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T184Row
        Inherits Global.System.Data.DataRow
        
        Private tableT184 As T184DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT184 = CType(Me.Table,T184DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property B000_制御 As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT184.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.B000_制御Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L000_設計書No As Integer
            Get
                Return CType(Me(Me.tableT184.L000_設計書NoColumn),Integer)
            End Get
            Set
                Me(Me.tableT184.L000_設計書NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A000_出力帳票カウントID As String
            Get
                Return CType(Me(Me.tableT184.A000_出力帳票カウントIDColumn),String)
            End Get
            Set
                Me(Me.tableT184.A000_出力帳票カウントIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D000_運用開始年月 As Date
            Get
                Try 
                    Return CType(Me(Me.tableT184.D000_運用開始年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'D000_運用開始年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.D000_運用開始年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D001_有効終了年月 As Date
            Get
                Try 
                    Return CType(Me(Me.tableT184.D001_有効終了年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'D001_有効終了年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.D001_有効終了年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A004_出力帳票標準ID As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A004_出力帳票標準IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A004_出力帳票標準ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A004_出力帳票標準IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A005_経費区分ID As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A005_経費区分IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A005_経費区分ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A005_経費区分IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A006_参照基準区分 As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A006_参照基準区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A006_参照基準区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A006_参照基準区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A007_参照基準標準ユーザー As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A007_参照基準標準ユーザーColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A007_参照基準標準ユーザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A007_参照基準標準ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A008_参照基準Type As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A008_参照基準TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A008_参照基準Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A008_参照基準TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_帳票の種類 As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A010_帳票の種類Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A010_帳票の種類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A010_帳票の種類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_名称 As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A011_名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A011_名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A011_名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A012_デフォルトのプリンター As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A012_デフォルトのプリンターColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A012_デフォルトのプリンター' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A012_デフォルトのプリンターColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_バージョン As String
            Get
                Try 
                    Return CType(Me(Me.tableT184.A013_バージョンColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'A013_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.A013_バージョンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_更新日 As Date
            Get
                Try 
                    Return CType(Me(Me.tableT184.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_用紙サイズ As Short
            Get
                Try 
                    Return CType(Me(Me.tableT184.I020_用紙サイズColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'I020_用紙サイズ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.I020_用紙サイズColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I021_用紙の向き As Short
            Get
                Try 
                    Return CType(Me(Me.tableT184.I021_用紙の向きColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'I021_用紙の向き' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.I021_用紙の向きColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_用紙幅 As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT184.L020_用紙幅Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'L020_用紙幅' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.L020_用紙幅Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_用紙高さ As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT184.L021_用紙高さColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'L021_用紙高さ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.L021_用紙高さColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S020_上マージン As Single
            Get
                Try 
                    Return CType(Me(Me.tableT184.S020_上マージンColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'S020_上マージン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.S020_上マージンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S021_下マージン As Single
            Get
                Try 
                    Return CType(Me(Me.tableT184.S021_下マージンColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'S021_下マージン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.S021_下マージンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S022_左マージン As Single
            Get
                Try 
                    Return CType(Me(Me.tableT184.S022_左マージンColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'S022_左マージン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.S022_左マージンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S023_右マージン As Single
            Get
                Try 
                    Return CType(Me(Me.tableT184.S023_右マージンColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'S023_右マージン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.S023_右マージンColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_単位 As Short
            Get
                Try 
                    Return CType(Me(Me.tableT184.I030_単位Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'I030_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.I030_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_グリッドに合わせる As Short
            Get
                Try 
                    Return CType(Me(Me.tableT184.I031_グリッドに合わせるColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'I031_グリッドに合わせる' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.I031_グリッドに合わせるColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_グリッドの表示 As Short
            Get
                Try 
                    Return CType(Me(Me.tableT184.I032_グリッドの表示Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'I032_グリッドの表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.I032_グリッドの表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030_グリッドの大きさ As Single
            Get
                Try 
                    Return CType(Me(Me.tableT184.S030_グリッドの大きさColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T184' にある列 'S030_グリッドの大きさ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT184.S030_グリッドの大きさColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
