Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I087() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I087Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I087' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I087Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I088() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I088Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I088' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I088Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I089() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT031.I089Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'I089' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.I089Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L020() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L020Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L021() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L021Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L022() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L022Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L023() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L023Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L024() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L024Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L025() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L025Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L025' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L025Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L026() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L026Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L026' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L026Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L027() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L027Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L027' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L027Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L028() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L028Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L028' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L028Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L029() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L029Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L029' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L029Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L030() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L030Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L031() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L031Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L032() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L032Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L033() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L033Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L034() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L034Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L035() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L035Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L035Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L036() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L036Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L036' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L036Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L037() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L037Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L037' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L037Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L038() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L038Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L038' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L038Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L039() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT031.L039Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'L039' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.L039Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A010() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A011() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A012() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A013() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A014() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A015() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A016() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A017() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A018() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A019() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A020() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A021() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A022() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A023() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A023Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A024() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A025() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A025Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A025' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A025Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A026() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A026Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A026' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A026Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A027() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.A027Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'A027' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.A027Column) = value
            End Set
        End Property
        
    End Class
    
End Class
