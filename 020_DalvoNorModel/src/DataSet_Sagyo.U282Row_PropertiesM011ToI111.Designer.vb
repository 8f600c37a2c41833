Option Strict Off
Option Explicit On

Imports System

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U282Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M011() As String
            Get
                Try 
                    Return CType(Me(Me.tableU282.M011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'M011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.M011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E010() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableU282.E010Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'E010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.E010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E011() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableU282.E011Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'E011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.E011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E012() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableU282.E012Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'E012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.E012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E013() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableU282.E013Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'E013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.E013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020() As String
            Get
                Try 
                    Return CType(Me(Me.tableU282.M020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'M020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.M020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L020Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L021Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L022Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L023Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L024Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I020Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030() As String
            Get
                Try 
                    Return CType(Me(Me.tableU282.A030Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'A030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.A030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030() As Single
            Get
                Try 
                    Return CType(Me(Me.tableU282.S030Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'S030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.S030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I030Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I031Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I032Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I033Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I034() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I034Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I035() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I035Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I035Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L030() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L030Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I040Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I041() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I041Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I041' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I041Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L040() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU282.L040Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'L040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.L040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I042() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I042Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I042' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I042Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I043() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I043Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I043' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I043Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I050() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I050Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I050' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I051() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I051Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I051' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I052() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I052Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I052' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A060() As String
            Get
                Try 
                    Return CType(Me(Me.tableU282.A060Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'A060' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.A060Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I060() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I060Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I060' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I060Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A100() As String
            Get
                Try 
                    Return CType(Me(Me.tableU282.A100Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'A100' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.A100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I100() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I100Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I100' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I101() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I101Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I101' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I101Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I110() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I110Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I110' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I110Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I111() As Short
            Get
                Try 
                    Return CType(Me(Me.tableU282.I111Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U282' にある列 'I111' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU282.I111Column) = value
            End Set
        End Property
        
    End Class
    
End Class
