Option Strict Off
Option Explicit On

Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_kaisoumeisaiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTable_kaisoumeisai As Table_kaisoumeisaiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I035() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I035Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I035Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A040() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A040Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I040() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I040Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I040' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I040Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I041() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I041Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I041' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I041Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I042() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I042Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I042' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I042Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I043() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I043Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I043' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I043Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I044() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I044Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I044' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I044Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I045() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I045Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I045' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I045Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A050() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A050Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A050' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A051() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A051Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A051' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A052() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A052Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A052' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_A053() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_A053Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_A053' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_A053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C050() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C050Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C050' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C051() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C051Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C051' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C052() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C052Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C052' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C053() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C053Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C053' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I050() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I050Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I050' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I051() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I051Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I051' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I051Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I052() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I052Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I052' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I052Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I053() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I053Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I053' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I054() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I054Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I054' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I054Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_I055() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_I055Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_I055' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_I055Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S010() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S030() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S030Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S031() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S031Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S032() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S032Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S032Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S033() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S033Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S034() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S034Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S035() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S035Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S035Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S036() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S036Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S036' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S036Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S037() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S037Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S037' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S037Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S038() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S038Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S038' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S038Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_S039() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_S039Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_S039' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_S039Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_M900() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_M900Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_M900' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_M900Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C060C064() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C060C064Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C060C064' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C060C064Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T040_C061C062() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_kaisoumeisai.T040_C061C062Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouMeisai' にある列 'T040_C061C062' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_kaisoumeisai.T040_C061C062Column) = value
            End Set
        End Property
        
    End Class
    
End Class
