Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T131Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M020_損料単価_風浪海域補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M020_損料単価_風浪海域補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M020_損料単価_風浪海域補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M020_損料単価_風浪海域補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M021_損料単価_豪雪補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M021_損料単価_豪雪補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M021_損料単価_豪雪補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M021_損料単価_豪雪補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M022_M_予備2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M022_M_予備2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M022_M_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M022_M_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M023_M_予備3() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M023_M_予備3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M023_M_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M023_M_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M024_M_予備4() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M024_M_予備4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M024_M_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M024_M_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M025_M_予備5() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M025_M_予備5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M025_M_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M025_M_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M030_機械運転_港湾船舶供用ランク() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M030_機械運転_港湾船舶供用ランクColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M030_機械運転_港湾船舶供用ランク' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M030_機械運転_港湾船舶供用ランクColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M031_M_予備6() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M031_M_予備6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M031_M_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M031_M_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M032_M_予備7() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M032_M_予備7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M032_M_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M032_M_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M033_労務費一括割増() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M033_労務費一括割増Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M033_労務費一括割増' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M033_労務費一括割増Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M034_機械損料一括補正() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M034_機械損料一括補正Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M034_機械損料一括補正' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M034_機械損料一括補正Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M035_M_予備8() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M035_M_予備8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M035_M_予備8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M035_M_予備8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M100_基礎単価01位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M100_基礎単価01位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M100_基礎単価01位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M100_基礎単価01位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M101_基礎単価02位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M101_基礎単価02位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M101_基礎単価02位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M101_基礎単価02位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M102_基礎単価03位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M102_基礎単価03位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M102_基礎単価03位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M102_基礎単価03位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M103_基礎単価04位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M103_基礎単価04位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M103_基礎単価04位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M103_基礎単価04位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M104_基礎単価05位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M104_基礎単価05位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M104_基礎単価05位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M104_基礎単価05位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M105_基礎単価06位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M105_基礎単価06位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M105_基礎単価06位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M105_基礎単価06位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M106_基礎単価07位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M106_基礎単価07位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M106_基礎単価07位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M106_基礎単価07位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M107_基礎単価08位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M107_基礎単価08位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M107_基礎単価08位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M107_基礎単価08位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M108_基礎単価09位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M108_基礎単価09位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M108_基礎単価09位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M108_基礎単価09位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M109_基礎単価10位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M109_基礎単価10位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M109_基礎単価10位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M109_基礎単価10位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M110_基礎単価11位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M110_基礎単価11位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M110_基礎単価11位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M110_基礎単価11位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M111_基礎単価12位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M111_基礎単価12位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M111_基礎単価12位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M111_基礎単価12位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M112_基礎単価13位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M112_基礎単価13位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M112_基礎単価13位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M112_基礎単価13位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M113_基礎単価14位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M113_基礎単価14位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M113_基礎単価14位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M113_基礎単価14位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M114_基礎単価15位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M114_基礎単価15位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M114_基礎単価15位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M114_基礎単価15位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M115_基礎単価16位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M115_基礎単価16位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M115_基礎単価16位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M115_基礎単価16位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M116_基礎単価17位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M116_基礎単価17位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M116_基礎単価17位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M116_基礎単価17位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M117_基礎単価18位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M117_基礎単価18位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M117_基礎単価18位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M117_基礎単価18位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M118_基礎単価19位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M118_基礎単価19位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M118_基礎単価19位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M118_基礎単価19位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M119_基礎単価20位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M119_基礎単価20位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M119_基礎単価20位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M119_基礎単価20位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M150_損料単価01位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M150_損料単価01位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M150_損料単価01位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M150_損料単価01位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M151_損料単価02位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M151_損料単価02位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M151_損料単価02位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M151_損料単価02位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M152_損料単価03位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M152_損料単価03位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M152_損料単価03位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M152_損料単価03位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M153_損料単価04位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M153_損料単価04位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M153_損料単価04位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M153_損料単価04位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M154_損料単価05位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.M154_損料単価05位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'M154_損料単価05位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.M154_損料単価05位Column) = value
            End Set
        End Property
        
    End Class
    
End Class
