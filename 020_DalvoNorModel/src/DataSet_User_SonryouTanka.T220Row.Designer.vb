Partial Public Class DataSet_User_SonryouTanka
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T220Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A002_ワーク_差分更新用() As String
            Get
                Try 
                    Return CType(Me(Me.tableT220.A002_ワーク_差分更新用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'A002_ワーク_差分更新用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.A002_ワーク_差分更新用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A004_単価別ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT220.A004_単価別IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'A004_単価別ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.A004_単価別IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D010_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT220.D010_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'D010_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.D010_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT220.A010_単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'A010_単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.A010_単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M020_単位換算式() As String
            Get
                Try 
                    Return CType(Me(Me.tableT220.M020_単位換算式Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'M020_単位換算式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.M020_単位換算式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C010_指定単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C010_指定単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C010_指定単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C010_指定単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C011_基礎価格_1欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C011_基礎価格_1欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C011_基礎価格_1欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C011_基礎価格_1欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C012_運転1時間当たり損料_9欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C012_運転1時間当たり損料_9欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C012_運転1時間当たり損料_9欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C012_運転1時間当たり損料_9欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C013_供用1日_当たり損料_11欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C013_供用1日_当たり損料_11欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C013_供用1日_当たり損料_11欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C013_供用1日_当たり損料_11欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C014_運転1時間当たり換算値損料_13欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C014_運転1時間当たり換算値損料_13欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C014_運転1時間当たり換算値損料_13欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C014_運転1時間当たり換算値損料_13欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C015_供用1日_当たり換算値損料_15欄() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C015_供用1日_当たり換算値損料_15欄Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C015_供用1日_当たり換算値損料_15欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C015_供用1日_当たり換算値損料_15欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S010_標準使用年数_年_2欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S010_標準使用年数_年_2欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S010_標準使用年数_年_2欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S010_標準使用年数_年_2欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S011_年間標準運転時間_時間_3欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S011_年間標準運転時間_時間_3欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S011_年間標準運転時間_時間_3欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S011_年間標準運転時間_時間_3欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S012_年間標準運転日数_日_4欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S012_年間標準運転日数_日_4欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S012_年間標準運転日数_日_4欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S012_年間標準運転日数_日_4欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S013_年間標準供用日数_日_5欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S013_年間標準供用日数_日_5欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S013_年間標準供用日数_日_5欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S013_年間標準供用日数_日_5欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S014_維持修理費率_6欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S014_維持修理費率_6欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S014_維持修理費率_6欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S014_維持修理費率_6欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S015_年間管理費率_7欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S015_年間管理費率_7欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S015_年間管理費率_7欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S015_年間管理費率_7欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S016_運転1時間当たり損料率_8欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S016_運転1時間当たり損料率_8欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S016_運転1時間当たり損料率_8欄' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S016_運転1時間当たり損料率_8欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S017_供用1日_当たり損料率_10欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S017_供用1日_当たり損料率_10欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S017_供用1日_当たり損料率_10欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S017_供用1日_当たり損料率_10欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S018_運転1時間当たり換算値損料率_12欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S018_運転1時間当たり換算値損料率_12欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S018_運転1時間当たり換算値損料率_12欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S018_運転1時間当たり換算値損料率_12欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S019_供用1日_当たり換算値損料率_14欄() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S019_供用1日_当たり換算値損料率_14欄Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S019_供用1日_当たり換算値損料率_14欄' の値は DBNull です。",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S019_供用1日_当たり換算値損料率_14欄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S020_機関出力_PS_1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S020_機関出力_PS_1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S020_機関出力_PS_1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S020_機関出力_PS_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S021_機関出力_PS_2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S021_機関出力_PS_2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S021_機関出力_PS_2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S021_機関出力_PS_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S022_機械重量_t() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S022_機械重量_tColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S022_機械重量_t' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S022_機械重量_tColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S023_残存率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S023_残存率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S023_残存率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S023_残存率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M010_燃料消費率() As String
            Get
                Try 
                    Return CType(Me(Me.tableT220.M010_燃料消費率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'M010_燃料消費率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.M010_燃料消費率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S030_機械輸送補正() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S030_機械輸送補正Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S030_機械輸送補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S030_機械輸送補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S031_基礎価格補正() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S031_基礎価格補正Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S031_基礎価格補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S031_基礎価格補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S032_保険料率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S032_保険料率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S032_保険料率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S032_保険料率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S033_運転日当たり運転時間_T() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S033_運転日当たり運転時間_TColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S033_運転日当たり運転時間_T' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S033_運転日当たり運転時間_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S034_供用日当たり運転時間_t() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S034_供用日当たり運転時間_tColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S034_供用日当たり運転時間_t' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S034_供用日当たり運転時間_tColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S035_低騒音_低振動割増率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S035_低騒音_低振動割増率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S035_低騒音_低振動割増率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S035_低騒音_低振動割増率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S036_超低騒音_超低振動割増率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S036_超低騒音_超低振動割増率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S036_超低騒音_超低振動割増率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S036_超低騒音_超低振動割増率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S040_貸与_現場損料率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S040_貸与_現場損料率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S040_貸与_現場損料率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S040_貸与_現場損料率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S041_貸与_年間管理費率() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT220.S041_貸与_年間管理費率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'S041_貸与_年間管理費率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.S041_貸与_年間管理費率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C040_貸与_現場損料費() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT220.C040_貸与_現場損料費Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T220' にある列 'C040_貸与_現場損料費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT220.C040_貸与_現場損料費Column) = value
            End Set
        End Property
        
    End Class
    
End Class
