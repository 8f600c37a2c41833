Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_KaisouKihonRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L025() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L025Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L025' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L025Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L026() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L026Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L026' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L026Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L027() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L027Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L027' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L027Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L028() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L028Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L028' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L028Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L029() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L029Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L029' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L029Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M010() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M011() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M012() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M013() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M014() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M015() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_Y010() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_Y010Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_Y010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_Y010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_Y011() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_Y011Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_Y011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_Y011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_Y012() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_Y012Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_Y012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_Y012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_Y013() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_Y013Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_Y013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_Y013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_M900() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_M900Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_M900' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_M900Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Meisyo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.MeisyoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'Meisyo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.MeisyoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A021A022() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A021A022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A021A022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A021A022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A023A024() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A023A024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A023A024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A023A024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T330_M001() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T330_M001Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T330_M001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T330_M001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T330_M002() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T330_M002Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T330_M002' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T330_M002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T330_M003() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T330_M003Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T330_M003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T330_M003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T330_M004() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T330_M004Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T330_M004' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T330_M004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T330_M005() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T330_M005Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T330_M005' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T330_M005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsID1Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.ID1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetID1Null()
            Me(Me.tableTable_KaisouKihon.ID1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsID2Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.ID2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetID2Null()
            Me(Me.tableTable_KaisouKihon.ID2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentIDNull()
            Me(Me.tableTable_KaisouKihon.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLineNull() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.LineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLineNull()
            Me(Me.tableTable_KaisouKihon.LineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKubunNull() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.KubunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKubunNull()
            Me(Me.tableTable_KaisouKihon.KubunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT090_M010Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T090_M010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT090_M010Null()
            Me(Me.tableTable_KaisouKihon.T090_M010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_B000Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_B000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_B000Null()
            Me(Me.tableTable_KaisouKihon.T030_B000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_L000Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_L000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_L000Null()
            Me(Me.tableTable_KaisouKihon.T030_L000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_L001Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_L001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_L001Null()
            Me(Me.tableTable_KaisouKihon.T030_L001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A008Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A008Null()
            Me(Me.tableTable_KaisouKihon.T030_A008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_I000Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_I000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_I000Null()
            Me(Me.tableTable_KaisouKihon.T030_I000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A010Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A010Null()
            Me(Me.tableTable_KaisouKihon.T030_A010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A011Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A011Null()
            Me(Me.tableTable_KaisouKihon.T030_A011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A012Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A012Null()
            Me(Me.tableTable_KaisouKihon.T030_A012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A013Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A013Null()
            Me(Me.tableTable_KaisouKihon.T030_A013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsT030_A015Null() As Boolean
            Return Me.IsNull(Me.tableTable_KaisouKihon.T030_A015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetT030_A015Null()
            Me(Me.tableTable_KaisouKihon.T030_A015Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
