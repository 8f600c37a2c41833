Option Strict Off
Option Explicit On

Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M101() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M101Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M101' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M101Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M102() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M102Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M102' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M102Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M103() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M103Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M103' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M103Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M104() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M104Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M104' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M104Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M105() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M105Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M105' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M105Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M106() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M106Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M106' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M106Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M107() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M107Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M107' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M107Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M108() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M108Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M108' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M108Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M109() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M109Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M109' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M109Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M110() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M110Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M110' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M110Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M111() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M111Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M111' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M111Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M112() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M112Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M112' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M112Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M113() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M113Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M113' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M113Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M114() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M114Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M114' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M114Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M115() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M115Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M115' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M115Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M116() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M116Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M116' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M116Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M117() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M117Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M117' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M117Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M118() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M118Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M118' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M118Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M119() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M119Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M119' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M119Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M150() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M150Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M150' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M150Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M151() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M151Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M151' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M151Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M152() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M152Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M152' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M152Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M153() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M153Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M153' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M153Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M154() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M154Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M154' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M154Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M155() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M155Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M155' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M155Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M156() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M156Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M156' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M156Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M157() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M157Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M157' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M157Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M158() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M158Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M158' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M158Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M159() As String
            Get
                Try 
                    Return CType(Me(Me.tableT031.M159Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'M159' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.M159Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S010() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S020() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S020Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S021() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S021Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S022() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S022Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S023() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S023Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S024() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S024Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S030() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S030Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S031() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S031Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S032() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S032Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S033() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S033Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S034() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S034Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S035() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT031.S035Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T031' にある列 'S035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT031.S035Column) = value
            End Set
        End Property
        
    End Class
    
End Class
