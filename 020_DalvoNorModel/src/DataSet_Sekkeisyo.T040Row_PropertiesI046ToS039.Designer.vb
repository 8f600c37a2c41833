Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T040Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I046_スクラップ費_0_設定しない_1_設定する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I046_スクラップ費_0_設定しない_1_設定するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I046_スクラップ費_0_設定しない_1_設定する' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I046_スクラップ費_0_設定しない_1_設定するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I047_I_予備1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I047_I_予備1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I047_I_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I047_I_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I048_I_予備2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I048_I_予備2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I048_I_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I048_I_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I049_I_予備3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I049_I_予備3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I049_I_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I049_I_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A050_総括表用単位() As String
            Get
                Try 
                    Return CType(Me(Me.tableT040.A050_総括表用単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'A050_総括表用単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.A050_総括表用単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A051_明細メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableT040.A051_明細メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'A051_明細メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.A051_明細メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A052_低入札用数量() As String
            Get
                Try 
                    Return CType(Me(Me.tableT040.A052_低入札用数量Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'A052_低入札用数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.A052_低入札用数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A053_低入札用単価() As String
            Get
                Try 
                    Return CType(Me(Me.tableT040.A053_低入札用単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'A053_低入札用単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.A053_低入札用単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C050_総括表用数量() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C050_総括表用数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C050_総括表用数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C050_総括表用数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C051_単位当り_ユニットプライス() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C051_単位当り_ユニットプライスColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C051_単位当り_ユニットプライス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C051_単位当り_ユニットプライスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C052_共通仮設費率額_ユニットプライス() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C052_共通仮設費率額_ユニットプライスColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C052_共通仮設費率額_ユニットプライス' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C052_共通仮設費率額_ユニットプライスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C053_現場管理費率額_ユニットプライス() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C053_現場管理費率額_ユニットプライスColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C053_現場管理費率額_ユニットプライス' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C053_現場管理費率額_ユニットプライスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I051_率掛処理_明細の設定_対象にする_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I051_率掛処理_明細の設定_対象にする_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I051_率掛処理_明細の設定_対象にする_対象にしない' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I051_率掛処理_明細の設定_対象にする_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I052_率掛処理区分() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I052_率掛処理区分Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I052_率掛処理区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I052_率掛処理区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I053_諸経費_設定する_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I053_諸経費_設定する_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I053_諸経費_設定する_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I053_諸経費_設定する_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I054_諸経費_明細の設定_対象にする_対象にしない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I054_諸経費_明細の設定_対象にする_対象にしないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I054_諸経費_明細の設定_対象にする_対象にしない' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I054_諸経費_明細の設定_対象にする_対象にしないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT040.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通"& _ 
                            "仮設費_2_現場管理費_3_共通仮設費と現場管理費両方' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C060_日当施工数量() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C060_日当施工数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C060_日当施工数量' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C060_日当施工数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C061_施工日数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C061_施工日数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C061_施工日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C061_施工日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C062_施工日数_編集() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C062_施工日数_編集Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C062_施工日数_編集' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C062_施工日数_編集Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C063_施工日数補正率() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C063_施工日数補正率Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C063_施工日数補正率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C063_施工日数補正率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C064_補正後施工日数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C064_補正後施工日数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C064_補正後施工日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C064_補正後施工日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C065_誘導員配置人数() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT040.C065_誘導員配置人数Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'C065_誘導員配置人数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.C065_誘導員配置人数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S010_率掛処理_Percent() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S010_率掛処理_PercentColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S010_率掛処理_Percent' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S010_率掛処理_PercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030_率掛処理_材料() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S030_率掛処理_材料Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S030_率掛処理_材料' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S030_率掛処理_材料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S031_率掛処理_労務費() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S031_率掛処理_労務費Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S031_率掛処理_労務費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S031_率掛処理_労務費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S032_率掛処理_経費() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S032_率掛処理_経費Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S032_率掛処理_経費' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S032_率掛処理_経費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S033_率掛処理_損料() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S033_率掛処理_損料Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S033_率掛処理_損料' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S033_率掛処理_損料Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S034_率掛処理_市場単価() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S034_率掛処理_市場単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S034_率掛処理_市場単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S034_率掛処理_市場単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S035_率掛処理_実行単価() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S035_率掛処理_実行単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S035_率掛処理_実行単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S035_率掛処理_実行単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S036_共通仮設費率_ユニットプライス() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S036_共通仮設費率_ユニットプライスColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S036_共通仮設費率_ユニットプライス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S036_共通仮設費率_ユニットプライスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S037_現場管理費率_ユニットプライス() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S037_現場管理費率_ユニットプライスColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S037_現場管理費率_ユニットプライス' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S037_現場管理費率_ユニットプライスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S038_S_予備1() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S038_S_予備1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S038_S_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S038_S_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S039_S_予備2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT040.S039_S_予備2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T040' にある列 'S039_S_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT040.S039_S_予備2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
