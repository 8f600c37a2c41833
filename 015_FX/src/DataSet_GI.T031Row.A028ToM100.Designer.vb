Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A028() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A028Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A028' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A028Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A029() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A029Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A029' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A029Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A030() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A030Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A030' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A030Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A031() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A031Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A031' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A031Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A032() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A032Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A032' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A032Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A033() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A033Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A033' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A033Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A034() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A034Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A034' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A034Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A035() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A035Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A035' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A035Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A036() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A036Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A036' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A036Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A037() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A037Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A037' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A037Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A038() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A038Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A038' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A038Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A039() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A039Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A039' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A039Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A040() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A040Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A040' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A040Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A041() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A041Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A041' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A041Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A042() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A042Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A042' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A042Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A043() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A043Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A043' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A043Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A044() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A044Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A044' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A044Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A045() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A045Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A045' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A045Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A046() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A046Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A046' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A046Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A047() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A047Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A047' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A047Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A048() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A048Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A048' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A048Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property A049() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.A049Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A049' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.A049Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M010() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M010Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M010' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M010Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M011() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M011Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M011' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M011Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M012() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M012Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M012' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M012Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M013() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M013Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M013' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M013Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M014() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M014Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M014' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M014Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M015() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M015Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M015' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M015Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M020() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M020Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M020' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M020Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M021() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M021Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M021' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M021Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M022() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M022Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M022' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M022Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M023() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M023Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M023' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M023Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M024() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M024Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M024' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M024Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M025() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M025Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M025' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M025Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M030() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M030Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M030' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M030Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M031() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M031Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M031' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M031Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M032() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M032Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M032' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M032Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M033() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M033Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M033' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M033Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M034() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M034Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M034' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M034Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M035() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M035Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M035' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M035Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property M100() As String
            Get
                Try
                    Return CType(Me(Me.tableT031.M100Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M100' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT031.M100Column) = value
            End Set
        End Property


    End Class

End Class
