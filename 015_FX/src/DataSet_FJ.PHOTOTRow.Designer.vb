Option Strict Off
Option Explicit On

Imports FX
Partial Public Class DataSet_FJ
    Inherits Global.System.Data.DataSet

    Partial Public Class PHOTOTRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NohinFlg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.NohinFlgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'NohinFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.NohinFlgColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DigestFlg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.DigestFlgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'DigestFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.DigestFlgColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PListNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PListNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PListNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PListNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotoFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PhotoFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PhotoFileName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PhotoFileNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol5Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol6Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol7Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol8Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol9Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol10Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol11() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol11Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol12() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol12Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol13() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol13Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol14() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol14Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol15() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol15Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol16() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol16Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol17() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol17Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol18() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol18Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol19() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol19Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol20() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol20Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol21() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol21Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol22() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol22Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol23() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol23Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol24() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol24Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol25() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol25Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol26() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol26Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol27() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol27Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol28() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol28Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol29() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol29Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol30() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol30Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol31() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol31Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol32() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol32Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol33() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol33Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol34() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol34Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCol35() As String
            Get
                Try 
                    Return CType(Me(Me.tablePHOTOT.PCol35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PHOTOT' にある列 'PCol35' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePHOTOT.PCol35Column) = value
            End Set
        End Property

    End Class

End Class
