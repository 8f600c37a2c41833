Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T440Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C104_設計その他費用_経費_損料_市場単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C104_設計その他費用_経費_損料_市場単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C104_設計その他費用_経費_損料_市場単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C104_設計その他費用_経費_損料_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C110_設計分類1工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C110_設計分類1工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C110_設計分類1工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C110_設計分類1工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C111_設計分類2工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C111_設計分類2工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C111_設計分類2工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C111_設計分類2工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C112_設計分類3工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C112_設計分類3工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C112_設計分類3工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C112_設計分類3工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C113_設計分類4工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C113_設計分類4工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C113_設計分類4工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C113_設計分類4工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C114_設計分類5工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C114_設計分類5工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C114_設計分類5工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C114_設計分類5工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C115_設計分類6工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C115_設計分類6工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C115_設計分類6工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C115_設計分類6工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C116_設計分類7工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C116_設計分類7工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C116_設計分類7工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C116_設計分類7工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C117_設計分類8工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C117_設計分類8工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C117_設計分類8工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C117_設計分類8工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C118_設計分類9工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C118_設計分類9工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C118_設計分類9工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C118_設計分類9工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C119_設計分類10工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C119_設計分類10工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C119_設計分類10工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C119_設計分類10工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C120_設計市場単価労務工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C120_設計市場単価労務工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C120_設計市場単価労務工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C120_設計市場単価労務工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C200_実行単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C200_実行単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C200_実行単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C200_実行単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C201_実行労務工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C201_実行労務工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C201_実行労務工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C201_実行労務工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C202_実行労務費() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C202_実行労務費Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C202_実行労務費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C202_実行労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C203_実行材料費() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C203_実行材料費Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C203_実行材料費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C203_実行材料費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C204_実行その他費用_経費_損料_市場単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C204_実行その他費用_経費_損料_市場単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C204_実行その他費用_経費_損料_市場単価' の値は DBNull"& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C204_実行その他費用_経費_損料_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C210_実行分類1工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C210_実行分類1工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C210_実行分類1工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C210_実行分類1工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C211_実行分類2工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C211_実行分類2工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C211_実行分類2工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C211_実行分類2工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C212_実行分類3工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C212_実行分類3工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C212_実行分類3工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C212_実行分類3工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C213_実行分類4工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C213_実行分類4工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C213_実行分類4工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C213_実行分類4工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C214_実行分類5工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C214_実行分類5工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C214_実行分類5工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C214_実行分類5工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C215_実行分類6工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C215_実行分類6工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C215_実行分類6工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C215_実行分類6工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C216_実行分類7工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C216_実行分類7工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C216_実行分類7工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C216_実行分類7工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C217_実行分類8工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C217_実行分類8工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C217_実行分類8工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C217_実行分類8工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C218_実行分類9工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C218_実行分類9工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C218_実行分類9工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C218_実行分類9工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C219_実行分類10工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C219_実行分類10工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C219_実行分類10工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C219_実行分類10工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C220_実行市場単価労務工数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT440.C220_実行市場単価労務工数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'C220_実行市場単価労務工数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.C220_実行市場単価労務工数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I010_実行単価_計算方法() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT440.I010_実行単価_計算方法Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'I010_実行単価_計算方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.I010_実行単価_計算方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I011_実行労務費_計算方法() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT440.I011_実行労務費_計算方法Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'I011_実行労務費_計算方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.I011_実行労務費_計算方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT440.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T440' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT440.M900_M_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT440.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT440.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA004_標準IDNull() As Boolean
            Return Me.IsNull(Me.tableT440.A004_標準IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA004_標準IDNull()
            Me(Me.tableT440.A004_標準IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA010_カナ名Null() As Boolean
            Return Me.IsNull(Me.tableT440.A010_カナ名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA010_カナ名Null()
            Me(Me.tableT440.A010_カナ名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA011_名称Null() As Boolean
            Return Me.IsNull(Me.tableT440.A011_名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA011_名称Null()
            Me(Me.tableT440.A011_名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA012_規格Null() As Boolean
            Return Me.IsNull(Me.tableT440.A012_規格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA012_規格Null()
            Me(Me.tableT440.A012_規格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA013_備考Null() As Boolean
            Return Me.IsNull(Me.tableT440.A013_備考Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA013_備考Null()
            Me(Me.tableT440.A013_備考Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA014_単位Null() As Boolean
            Return Me.IsNull(Me.tableT440.A014_単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA014_単位Null()
            Me(Me.tableT440.A014_単位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA015_キーワードNull() As Boolean
            Return Me.IsNull(Me.tableT440.A015_キーワードColumn)
        End Function
        
    End Class
    
End Class
