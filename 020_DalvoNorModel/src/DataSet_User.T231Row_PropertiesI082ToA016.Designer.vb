Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T231Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I082_機械運転_明細数量端数処理強制_損耗費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I082_機械運転_明細数量端数処理強制_損耗費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I082_機械運転_明細数量端数処理強制_損耗費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I082_機械運転_明細数量端数処理強制_損耗費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I083_機械運転_明細数量端数処理強制_賃料() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I083_機械運転_明細数量端数処理強制_賃料Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I083_機械運転_明細数量端数処理強制_賃料' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I083_機械運転_明細数量端数処理強制_賃料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I084_機械運転_明細数量端数処理強制_労務費() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I084_機械運転_明細数量端数処理強制_労務費Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I084_機械運転_明細数量端数処理強制_労務費' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I084_機械運転_明細数量端数処理強制_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I085_I_予備9() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I085_I_予備9Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I085_I_予備9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I085_I_予備9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I086_I_予備10() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I086_I_予備10Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I086_I_予備10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I086_I_予備10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I087_I_予備11() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I087_I_予備11Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I087_I_予備11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I087_I_予備11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I088_I_予備12() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I088_I_予備12Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I088_I_予備12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I088_I_予備12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I089_I_予備13() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT231.I089_I_予備13Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'I089_I_予備13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.I089_I_予備13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L020_内訳カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L020_内訳カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L020_内訳カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L020_内訳カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L021_特単カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L021_特単カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L021_特単カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L021_特単カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L022_特基カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L022_特基カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L022_特基カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L022_特基カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L023_特損カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L023_特損カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L023_特損カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L023_特損カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L024_体系カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L024_体系カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L024_体系カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L024_体系カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L025_他の積算に反映用_積算1明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L025_他の積算に反映用_積算1明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L025_他の積算に反映用_積算1明細最終番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L025_他の積算に反映用_積算1明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L026_他の積算に反映用_積算2明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L026_他の積算に反映用_積算2明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L026_他の積算に反映用_積算2明細最終番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L026_他の積算に反映用_積算2明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L027_他の積算に反映用_積算3明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L027_他の積算に反映用_積算3明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L027_他の積算に反映用_積算3明細最終番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L027_他の積算に反映用_積算3明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L028_他の積算に反映用_積算4明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L028_他の積算に反映用_積算4明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L028_他の積算に反映用_積算4明細最終番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L028_他の積算に反映用_積算4明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L029_L_予備1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L029_L_予備1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L029_L_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L029_L_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L030_階層数量集計完了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L030_階層数量集計完了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L030_階層数量集計完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L030_階層数量集計完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L031_L_予備2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L031_L_予備2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L031_L_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L031_L_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L032_L_予備3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L032_L_予備3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L032_L_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L032_L_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L033_L_予備4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L033_L_予備4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L033_L_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L033_L_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L034_L_予備5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L034_L_予備5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L034_L_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L034_L_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L035_L_予備6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L035_L_予備6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L035_L_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L035_L_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L036_L_予備7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L036_L_予備7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L036_L_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L036_L_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L037_L_予備8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L037_L_予備8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L037_L_予備8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L037_L_予備8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L038_L_予備9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L038_L_予備9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L038_L_予備9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L038_L_予備9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L039_L_予備10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT231.L039_L_予備10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'L039_L_予備10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.L039_L_予備10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010_経費近接項目_子設計書基本情報_子設計書番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A010_経費近接項目_子設計書基本情報_子設計書番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A010_経費近接項目_子設計書基本情報_子設計書番号' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A010_経費近接項目_子設計書基本情報_子設計書番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011_経費区分名称_子設計書基本情報_事業名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A011_経費区分名称_子設計書基本情報_事業名称タイトル' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012_経費区分規格_子設計書基本情報_工事名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A012_経費区分規格_子設計書基本情報_工事名称タイトル' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A013_合算シミュレーション追加設計書_工事名_子設計書基本"& _ 
                            "情報_工事場所タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A014_合算シミュレーション追加設計書_積算タイトル_子設"& _ 
                            "計書基本情報_発注者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A015_単価パターン名称_子設計書基本情報_事業者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A015_単価パターン名称_子設計書基本情報_事業者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A015_単価パターン名称_子設計書基本情報_事業者名' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A015_単価パターン名称_子設計書基本情報_事業者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A016_県別仕様区分_子設計書基本情報_事業名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableT231.A016_県別仕様区分_子設計書基本情報_事業名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T231' にある列 'A016_県別仕様区分_子設計書基本情報_事業名称' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT231.A016_県別仕様区分_子設計書基本情報_事業名称Column) = value
            End Set
        End Property
        
    End Class
    
End Class
