Option Strict Off
Option Explicit On

Imports FX
Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_kaisoumeisaiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I010() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I011() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I012() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I013() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I014() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I015() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I015Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M010() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M011() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M012() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M013() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M014() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M015() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I020() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I020Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I021() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I021Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I022() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I022Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I023() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I023Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I024() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I024Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I025() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I025Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I025' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I025Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I026() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I026Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I026' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I026Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I027() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I027Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I027' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I027Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I028() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I028Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I028' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I028Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A020() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C040() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C040Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_O040() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_O040Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_O040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_O040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M100() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M100Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M100' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M150() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M150Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M150' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M150Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A030() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A030Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I030() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I030Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I031() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I031Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I032() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I032Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M030() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M030Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M031() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M031Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M032() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M032Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M033() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M033Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M034() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M034Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I033() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I033Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I034() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I034Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I034Column) = value
            End Set
        End Property
        
    End Class
    
End Class
