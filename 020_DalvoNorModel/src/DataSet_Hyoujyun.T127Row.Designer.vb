Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T127Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A003_CJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A003_CJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A003_CJ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A003_CJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A004_標準ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A004_標準IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A004_標準ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A004_標準IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A011_名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A011_名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A011_名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT127.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_備考_公開() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.M010_備考_公開Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'M010_備考_公開' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.M010_備考_公開Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_非公開() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.M011_非公開Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'M011_非公開' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.M011_非公開Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_港湾_機械コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A020_港湾_機械コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A020_港湾_機械コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A020_港湾_機械コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S020_運転_運転時間() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT127.S020_運転_運転時間Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'S020_運転_運転時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.S020_運転_運転時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S021_就業_就業時間() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT127.S021_就業_就業時間Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'S021_就業_就業時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.S021_就業_就業時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A001_明細_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A001_明細_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A001_明細_ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A001_明細_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A006_区分_ABCDEHIJ_D_Hのみ() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A006_区分_ABCDEHIJ_D_HのみColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A006_区分_ABCDEHIJ_D_Hのみ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A006_区分_ABCDEHIJ_D_HのみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A007_標準ユーザー_0Z() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A007_標準ユーザー_0ZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A007_標準ユーザー_0Z' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A007_標準ユーザー_0ZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A008_Type_KNU_D_Hのみなので全部() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A008_Type_KNU_D_Hのみなので全部Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A008_Type_KNU_D_Hのみなので全部' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A008_Type_KNU_D_Hのみなので全部Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C040_数量() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT127.C040_数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'C040_数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.C040_数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT127.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_" &
                            "20_土木一般世話役_99' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L041_分類数値_1_99() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.L041_分類数値_1_99Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'L041_分類数値_1_99' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.L041_分類数値_1_99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値Ove" &
                            "rBeta_4_入力値OverT' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I041_使用単価_0_データ値_1_計算値() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.I041_使用単価_0_データ値_1_計算値Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'I041_使用単価_0_データ値_1_計算値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.I041_使用単価_0_データ値_1_計算値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I042_計算式_0_999_標準_1000_1999_ユーザー() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.I042_計算式_0_999_標準_1000_1999_ユーザーColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'I042_計算式_0_999_標準_1000_1999_ユーザー' の値は DBNull で"&
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.I042_計算式_0_999_標準_1000_1999_ユーザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I043_使用損料_0_指定なし_1_99_損料01_99() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT127.I043_使用損料_0_指定なし_1_99_損料01_99Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'I043_使用損料_0_指定なし_1_99_損料01_99' の値は DBNull で"&
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.I043_使用損料_0_指定なし_1_99_損料01_99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A041_数量端数処理() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.A041_数量端数処理Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'A041_数量端数処理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.A041_数量端数処理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT127.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T127' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT127.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT127.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT127.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD000_運用開始年月Null() As Boolean
            Return Me.IsNull(Me.tableT127.D000_運用開始年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD000_運用開始年月Null()
            Me(Me.tableT127.D000_運用開始年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD001_有効終了年月Null() As Boolean
            Return Me.IsNull(Me.tableT127.D001_有効終了年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD001_有効終了年月Null()
            Me(Me.tableT127.D001_有効終了年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA003_CJNull() As Boolean
            Return Me.IsNull(Me.tableT127.A003_CJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA003_CJNull()
            Me(Me.tableT127.A003_CJColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA004_標準IDNull() As Boolean
            Return Me.IsNull(Me.tableT127.A004_標準IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA004_標準IDNull()
            Me(Me.tableT127.A004_標準IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA011_名称Null() As Boolean
            Return Me.IsNull(Me.tableT127.A011_名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA011_名称Null()
            Me(Me.tableT127.A011_名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りNull() As Boolean
            Return Me.IsNull(Me.tableT127.I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りNull()
            Me(Me.tableT127.I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当りColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD010_更新日Null() As Boolean
            Return Me.IsNull(Me.tableT127.D010_更新日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD010_更新日Null()
            Me(Me.tableT127.D010_更新日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_備考_公開Null() As Boolean
            Return Me.IsNull(Me.tableT127.M010_備考_公開Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_備考_公開Null()
            Me(Me.tableT127.M010_備考_公開Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM011_非公開Null() As Boolean
            Return Me.IsNull(Me.tableT127.M011_非公開Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM011_非公開Null()
            Me(Me.tableT127.M011_非公開Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA020_港湾_機械コードNull() As Boolean
            Return Me.IsNull(Me.tableT127.A020_港湾_機械コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA020_港湾_機械コードNull()
            Me(Me.tableT127.A020_港湾_機械コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS020_運転_運転時間Null() As Boolean
            Return Me.IsNull(Me.tableT127.S020_運転_運転時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS020_運転_運転時間Null()
            Me(Me.tableT127.S020_運転_運転時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS021_就業_就業時間Null() As Boolean
            Return Me.IsNull(Me.tableT127.S021_就業_就業時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS021_就業_就業時間Null()
            Me(Me.tableT127.S021_就業_就業時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA001_明細_IDNull() As Boolean
            Return Me.IsNull(Me.tableT127.A001_明細_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA001_明細_IDNull()
            Me(Me.tableT127.A001_明細_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA006_区分_ABCDEHIJ_D_HのみNull() As Boolean
            Return Me.IsNull(Me.tableT127.A006_区分_ABCDEHIJ_D_HのみColumn)
        End Function
        
    End Class
    
End Class
