Option Strict Off
Option Explicit On

Partial Public Class DataSet_G2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_0040Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon017() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon017Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon018() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon018Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mon019() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.mon019Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'mon019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.mon019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat010() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat011() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.dat011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'dat011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.dat011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat012() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.dat012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'dat012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.dat012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat013() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.dat013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'dat013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.dat013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dat014() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.dat014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'dat014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.dat014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin010() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin011() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.sin011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'sin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.sin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin012() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.sin012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'sin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.sin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin013() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.sin013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'sin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.sin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sin014() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.sin014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'sin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.sin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.int010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int011() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.int011Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'int011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.int011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int012() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.int012Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'int012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.int012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int013() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.int013Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'int013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.int013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property int014() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.int014Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'int014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.int014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch015() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch016() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch017() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch018() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch019() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch020() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch021() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch022() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch023() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch023Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vch024() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.vch024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'vch024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.vch024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tex012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tex012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tex012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tex013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tex013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tex013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tex014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.tex014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'tex014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.tex014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rea010() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.rea010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'rea010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.rea010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rea011() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0040.rea011Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0040' にある列 'rea011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0040.rea011Column) = value
            End Set
        End Property
        
    End Class
    
End Class
