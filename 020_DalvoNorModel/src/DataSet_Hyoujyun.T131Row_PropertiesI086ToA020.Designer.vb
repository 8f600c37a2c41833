Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T131Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I086_I_予備3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT131.I086_I_予備3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'I086_I_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.I086_I_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I087_I_予備4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT131.I087_I_予備4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'I087_I_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.I087_I_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I088_I_予備5() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT131.I088_I_予備5Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'I088_I_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.I088_I_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I089_I_予備6() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT131.I089_I_予備6Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'I089_I_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.I089_I_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_内訳カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L020_内訳カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L020_内訳カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L020_内訳カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_特単カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L021_特単カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L021_特単カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L021_特単カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022_特基カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L022_特基カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L022_特基カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L022_特基カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023_特損カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L023_特損カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L023_特損カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L023_特損カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024_体系カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L024_体系カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L024_体系カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L024_体系カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L025_他の積算に反映用_積算1明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L025_他の積算に反映用_積算1明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L025_他の積算に反映用_積算1明細最終番号' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L025_他の積算に反映用_積算1明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L026_他の積算に反映用_積算2明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L026_他の積算に反映用_積算2明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L026_他の積算に反映用_積算2明細最終番号' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L026_他の積算に反映用_積算2明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L027_他の積算に反映用_積算3明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L027_他の積算に反映用_積算3明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L027_他の積算に反映用_積算3明細最終番号' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L027_他の積算に反映用_積算3明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L028_他の積算に反映用_積算4明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L028_他の積算に反映用_積算4明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L028_他の積算に反映用_積算4明細最終番号' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L028_他の積算に反映用_積算4明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L029_L_予備1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L029_L_予備1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L029_L_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L029_L_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L030_階層数量集計完了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L030_階層数量集計完了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L030_階層数量集計完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L030_階層数量集計完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L031_L_予備2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L031_L_予備2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L031_L_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L031_L_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L032_L_予備3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L032_L_予備3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L032_L_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L032_L_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L033_L_予備4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L033_L_予備4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L033_L_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L033_L_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L034_L_予備5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L034_L_予備5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L034_L_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L034_L_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L035_L_予備6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L035_L_予備6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L035_L_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L035_L_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L036_L_予備7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L036_L_予備7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L036_L_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L036_L_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L037_L_予備8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L037_L_予備8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L037_L_予備8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L037_L_予備8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L038_L_予備9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L038_L_予備9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L038_L_予備9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L038_L_予備9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L039_L_予備10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT131.L039_L_予備10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'L039_L_予備10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.L039_L_予備10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_経費近接項目_子設計書基本情報_子設計書番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A010_経費近接項目_子設計書基本情報_子設計書番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A010_経費近接項目_子設計書基本情報_子設計書番号' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A010_経費近接項目_子設計書基本情報_子設計書番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_経費区分名称_子設計書基本情報_事業名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A011_経費区分名称_子設計書基本情報_事業名称タイトル' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A012_経費区分規格_子設計書基本情報_工事名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A012_経費区分規格_子設計書基本情報_工事名称タイトル' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A013_合算シミュレーション追加設計書_工事名_子設計書基本情"& _ 
                            "報_工事場所タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A014_合算シミュレーション追加設計書_積算タイトル_子設計"& _ 
                            "書基本情報_発注者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A015_予備_子設計書基本情報_事業者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A015_予備_子設計書基本情報_事業者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A015_予備_子設計書基本情報_事業者名' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A015_予備_子設計書基本情報_事業者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A016_予備_子設計書基本情報_事業名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A016_予備_子設計書基本情報_事業名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A016_予備_子設計書基本情報_事業名称' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A016_予備_子設計書基本情報_事業名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A017_予備_子設計書基本情報_工事名称1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A017_予備_子設計書基本情報_工事名称1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A017_予備_子設計書基本情報_工事名称1' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A017_予備_子設計書基本情報_工事名称1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A018_予備_子設計書基本情報_工事名称2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A018_予備_子設計書基本情報_工事名称2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A018_予備_子設計書基本情報_工事名称2' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A018_予備_子設計書基本情報_工事名称2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_"& _ 
                            "工事場所1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T131' にある列 'A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_"& _ 
                            "工事場所2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
