Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A024_単価表_明細数量端数処理5_基礎単価_経費() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A024_単価表_明細数量端数処理5_基礎単価_経費Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A024_単価表_明細数量端数処理5_基礎単価_経費' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A024_単価表_明細数量端数処理5_基礎単価_経費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A025_単価表_明細数量端数処理6_基礎単価_損料単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A025_単価表_明細数量端数処理6_基礎単価_損料単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A025_単価表_明細数量端数処理6_基礎単価_損料単価' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A025_単価表_明細数量端数処理6_基礎単価_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A026_単価表_明細数量端数処理7_基礎単価_市場単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A026_単価表_明細数量端数処理7_基礎単価_市場単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A026_単価表_明細数量端数処理7_基礎単価_市場単価' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A026_単価表_明細数量端数処理7_基礎単価_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A027_単価表_明細数量端数処理8_基礎単価_実行単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A027_単価表_明細数量端数処理8_基礎単価_実行単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A027_単価表_明細数量端数処理8_基礎単価_実行単価' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A027_単価表_明細数量端数処理8_基礎単価_実行単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A028_単価表_明細数量端数処理9_損料単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A028_単価表_明細数量端数処理9_損料単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A028_単価表_明細数量端数処理9_損料単価' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A028_単価表_明細数量端数処理9_損料単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A029_A_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A029_A_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A029_A_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A029_A_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_機械運転_明細数量端数処理1_損料() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A030_機械運転_明細数量端数処理1_損料Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A030_機械運転_明細数量端数処理1_損料' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A030_機械運転_明細数量端数処理1_損料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A031_機械運転_明細数量端数処理2_燃料() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A031_機械運転_明細数量端数処理2_燃料Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A031_機械運転_明細数量端数処理2_燃料' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A031_機械運転_明細数量端数処理2_燃料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A032_機械運転_明細数量端数処理3_損耗費() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A032_機械運転_明細数量端数処理3_損耗費Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A032_機械運転_明細数量端数処理3_損耗費' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A032_機械運転_明細数量端数処理3_損耗費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A033_機械運転_明細数量端数処理4_賃料() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A033_機械運転_明細数量端数処理4_賃料Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A033_機械運転_明細数量端数処理4_賃料' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A033_機械運転_明細数量端数処理4_賃料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A034_機械運転_明細数量端数処理5_労務費() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A034_機械運転_明細数量端数処理5_労務費Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A034_機械運転_明細数量端数処理5_労務費' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A034_機械運転_明細数量端数処理5_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A035_A_予備2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A035_A_予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A035_A_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A035_A_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A036_A_予備3() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A036_A_予備3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A036_A_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A036_A_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A037_A_予備4() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A037_A_予備4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A037_A_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A037_A_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A038_A_予備5() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A038_A_予備5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A038_A_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A038_A_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A039_A_予備6() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A039_A_予備6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A039_A_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A039_A_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A040_A_予備7() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A040_A_予備7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A040_A_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A040_A_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A041_A_予備8() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A041_A_予備8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A041_A_予備8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A041_A_予備8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A042_A_予備9() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A042_A_予備9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A042_A_予備9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A042_A_予備9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A043_A_予備10() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A043_A_予備10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A043_A_予備10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A043_A_予備10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A044_A_予備11() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A044_A_予備11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A044_A_予備11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A044_A_予備11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A045_A_予備12() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A045_A_予備12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A045_A_予備12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A045_A_予備12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A046_A_予備13() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A046_A_予備13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A046_A_予備13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A046_A_予備13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A047_A_予備14() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A047_A_予備14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A047_A_予備14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A047_A_予備14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A048_A_予備15() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A048_A_予備15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A048_A_予備15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A048_A_予備15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A049_A_予備16() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A049_A_予備16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A049_A_予備16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A049_A_予備16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M010_基礎単価_賃料地域補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M010_基礎単価_賃料地域補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M010_基礎単価_賃料地域補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M010_基礎単価_賃料地域補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011_基礎単価_亜熱帯補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M011_基礎単価_亜熱帯補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M011_基礎単価_亜熱帯補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M011_基礎単価_亜熱帯補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M012_基礎単価_冬期補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M012_基礎単価_冬期補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M012_基礎単価_冬期補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M012_基礎単価_冬期補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M013_基礎単価_通勤補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M013_基礎単価_通勤補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M013_基礎単価_通勤補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M013_基礎単価_通勤補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M014_基礎単価_機械賃貸長期割引() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M014_基礎単価_機械賃貸長期割引Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M014_基礎単価_機械賃貸長期割引' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M014_基礎単価_機械賃貸長期割引Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M015_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M015_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M015_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M015_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020_損料単価_風浪海域補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M020_損料単価_風浪海域補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M020_損料単価_風浪海域補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M020_損料単価_風浪海域補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M021_損料単価_豪雪補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M021_損料単価_豪雪補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M021_損料単価_豪雪補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M021_損料単価_豪雪補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M022_M_予備2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M022_M_予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M022_M_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M022_M_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M023_M_予備3() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.M023_M_予備3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'M023_M_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.M023_M_予備3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
