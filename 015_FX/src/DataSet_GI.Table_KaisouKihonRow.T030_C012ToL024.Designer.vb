Option Strict Off
Option Explicit On

Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_KaisouKihonRow
        Inherits Global.System.Data.DataRow
        
        Private tableTable_KaisouKihon As Table_KaisouKihonDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_C012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_C013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_C014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C015() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C015Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_C015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D010() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D011() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D012() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D013() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D014() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D015() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D015Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D016() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D016Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D017() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D017Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D018() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D018Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D019() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D019Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_D020() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_D020Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_D020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_D020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_E010() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_E010Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_E010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_E010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I010() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I011() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I012() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I013() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I014() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I015() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I015Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I016() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I016Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I017() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I017Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I018() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I018Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I019() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I019Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L011() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L011Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L012() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L012Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L013() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L013Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L014() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L014Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L015() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L015Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L020() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L020Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L021() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L021Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L022() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L022Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L023() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L023Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L024() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L024Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L024Column) = value
            End Set
        End Property
        
    End Class
    
End Class
