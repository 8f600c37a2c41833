Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T020Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S023_残存率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S023_残存率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S023_残存率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S023_残存率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_燃料消費率() As String
            Get
                Try 
                    Return CType(Me(Me.tableT020.M010_燃料消費率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'M010_燃料消費率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.M010_燃料消費率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030_機械輸送補正() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S030_機械輸送補正Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S030_機械輸送補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S030_機械輸送補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S031_基礎価格補正() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S031_基礎価格補正Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S031_基礎価格補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S031_基礎価格補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S032_保険料率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S032_保険料率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S032_保険料率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S032_保険料率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S033_運転日当たり運転時間_T() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S033_運転日当たり運転時間_TColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S033_運転日当たり運転時間_T' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S033_運転日当たり運転時間_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S034_供用日当たり運転時間_t() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S034_供用日当たり運転時間_tColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S034_供用日当たり運転時間_t' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S034_供用日当たり運転時間_tColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S035_低騒音_低振動割増率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S035_低騒音_低振動割増率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S035_低騒音_低振動割増率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S035_低騒音_低振動割増率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S036_超低騒音_超低振動割増率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S036_超低騒音_超低振動割増率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S036_超低騒音_超低振動割増率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S036_超低騒音_超低振動割増率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S040_貸与_現場損料率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S040_貸与_現場損料率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S040_貸与_現場損料率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S040_貸与_現場損料率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S041_貸与_年間管理費率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT020.S041_貸与_年間管理費率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'S041_貸与_年間管理費率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.S041_貸与_年間管理費率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C040_貸与_現場損料費() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT020.C040_貸与_現場損料費Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'C040_貸与_現場損料費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.C040_貸与_現場損料費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C041_貸与_供用日機械管理費() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT020.C041_貸与_供用日機械管理費Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'C041_貸与_供用日機械管理費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.C041_貸与_供用日機械管理費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C042_貸与_換算損料() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT020.C042_貸与_換算損料Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'C042_貸与_換算損料' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.C042_貸与_換算損料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C043_貸与_評価額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT020.C043_貸与_評価額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'C043_貸与_評価額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.C043_貸与_評価額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT020.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T020' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT020.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT020.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT020.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA002_ワーク_差分更新用Null() As Boolean
            Return Me.IsNull(Me.tableT020.A002_ワーク_差分更新用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA002_ワーク_差分更新用Null()
            Me(Me.tableT020.A002_ワーク_差分更新用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA004_単価別IDNull() As Boolean
            Return Me.IsNull(Me.tableT020.A004_単価別IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA004_単価別IDNull()
            Me(Me.tableT020.A004_単価別IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD010_更新日Null() As Boolean
            Return Me.IsNull(Me.tableT020.D010_更新日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD010_更新日Null()
            Me(Me.tableT020.D010_更新日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_単位Null() As Boolean
            Return Me.IsNull(Me.tableT020.A010_単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_単位Null()
            Me(Me.tableT020.A010_単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM020_単位あわせNull() As Boolean
            Return Me.IsNull(Me.tableT020.M020_単位あわせColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM020_単位あわせNull()
            Me(Me.tableT020.M020_単位あわせColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC010_指定単価Null() As Boolean
            Return Me.IsNull(Me.tableT020.C010_指定単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_指定単価Null()
            Me(Me.tableT020.C010_指定単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC011_基礎価格_1欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.C011_基礎価格_1欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC011_基礎価格_1欄Null()
            Me(Me.tableT020.C011_基礎価格_1欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC012_運転1時間当たり損料_9欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.C012_運転1時間当たり損料_9欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC012_運転1時間当たり損料_9欄Null()
            Me(Me.tableT020.C012_運転1時間当たり損料_9欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC013_供用1日_当たり損料_11欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.C013_供用1日_当たり損料_11欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC013_供用1日_当たり損料_11欄Null()
            Me(Me.tableT020.C013_供用1日_当たり損料_11欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC014_運転1時間当たり換算値損料_13欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.C014_運転1時間当たり換算値損料_13欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC014_運転1時間当たり換算値損料_13欄Null()
            Me(Me.tableT020.C014_運転1時間当たり換算値損料_13欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC015_供用1日_当たり換算値損料_15欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.C015_供用1日_当たり換算値損料_15欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC015_供用1日_当たり換算値損料_15欄Null()
            Me(Me.tableT020.C015_供用1日_当たり換算値損料_15欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS010_標準使用年数_年_2欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S010_標準使用年数_年_2欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS010_標準使用年数_年_2欄Null()
            Me(Me.tableT020.S010_標準使用年数_年_2欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS011_年間標準運転時間_時間_3欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S011_年間標準運転時間_時間_3欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS011_年間標準運転時間_時間_3欄Null()
            Me(Me.tableT020.S011_年間標準運転時間_時間_3欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS012_年間標準運転日数_日_4欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S012_年間標準運転日数_日_4欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS012_年間標準運転日数_日_4欄Null()
            Me(Me.tableT020.S012_年間標準運転日数_日_4欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS013_年間標準供用日数_日_5欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S013_年間標準供用日数_日_5欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS013_年間標準供用日数_日_5欄Null()
            Me(Me.tableT020.S013_年間標準供用日数_日_5欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS014_維持修理費率_6欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S014_維持修理費率_6欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS014_維持修理費率_6欄Null()
            Me(Me.tableT020.S014_維持修理費率_6欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS015_年間管理費率_7欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S015_年間管理費率_7欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS015_年間管理費率_7欄Null()
            Me(Me.tableT020.S015_年間管理費率_7欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS016_運転1時間当たり損料率_8欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S016_運転1時間当たり損料率_8欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS016_運転1時間当たり損料率_8欄Null()
            Me(Me.tableT020.S016_運転1時間当たり損料率_8欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS017_供用1日_当たり損料率_10欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S017_供用1日_当たり損料率_10欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS017_供用1日_当たり損料率_10欄Null()
            Me(Me.tableT020.S017_供用1日_当たり損料率_10欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS018_運転1時間当たり換算値損料率_12欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S018_運転1時間当たり換算値損料率_12欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS018_運転1時間当たり換算値損料率_12欄Null()
            Me(Me.tableT020.S018_運転1時間当たり換算値損料率_12欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS019_供用1日_当たり換算値損料率_14欄Null() As Boolean
            Return Me.IsNull(Me.tableT020.S019_供用1日_当たり換算値損料率_14欄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS019_供用1日_当たり換算値損料率_14欄Null()
            Me(Me.tableT020.S019_供用1日_当たり換算値損料率_14欄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS020_機関出力_PS_1Null() As Boolean
            Return Me.IsNull(Me.tableT020.S020_機関出力_PS_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS020_機関出力_PS_1Null()
            Me(Me.tableT020.S020_機関出力_PS_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS021_機関出力_PS_2Null() As Boolean
            Return Me.IsNull(Me.tableT020.S021_機関出力_PS_2Column)
        End Function
        
    End Class
    
End Class
