Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L020_内訳カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L020_内訳カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L020_内訳カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L020_内訳カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L021_特単カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L021_特単カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L021_特単カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L021_特単カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L022_特基カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L022_特基カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L022_特基カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L022_特基カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023_特損カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L023_特損カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L023_特損カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L023_特損カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024_体系カウント() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L024_体系カウントColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L024_体系カウント' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L024_体系カウントColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L025_他の積算に反映用_積算1明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L025_他の積算に反映用_積算1明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L025_他の積算に反映用_積算1明細最終番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L025_他の積算に反映用_積算1明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L026_他の積算に反映用_積算2明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L026_他の積算に反映用_積算2明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L026_他の積算に反映用_積算2明細最終番号' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L026_他の積算に反映用_積算2明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L027_他の積算に反映用_積算3明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L027_他の積算に反映用_積算3明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L027_他の積算に反映用_積算3明細最終番号' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L027_他の積算に反映用_積算3明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L028_他の積算に反映用_積算4明細最終番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L028_他の積算に反映用_積算4明細最終番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L028_他の積算に反映用_積算4明細最終番号' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L028_他の積算に反映用_積算4明細最終番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L029_最低制限価格_地区歩掛かり() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L029_最低制限価格_地区歩掛かりColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L029_最低制限価格_地区歩掛かり' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L029_最低制限価格_地区歩掛かりColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L030_階層数量集計完了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L030_階層数量集計完了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L030_階層数量集計完了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L030_階層数量集計完了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L031_処分費_支給品費_工場製作を率掛け対象から外す() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L031_処分費_支給品費_工場製作を率掛け対象から外すColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L031_処分費_支給品費_工場製作を率掛け対象から外す' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L031_処分費_支給品費_工場製作を率掛け対象から外すColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L032_低入札価格_地区歩掛かり() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L032_低入札価格_地区歩掛かりColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L032_低入札価格_地区歩掛かり' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L032_低入札価格_地区歩掛かりColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L033_L_予備1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L033_L_予備1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L033_L_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L033_L_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L034_L_予備2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L034_L_予備2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L034_L_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L034_L_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L035_L_予備3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L035_L_予備3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L035_L_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L035_L_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L036_L_予備4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L036_L_予備4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L036_L_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L036_L_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L037_L_予備5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L037_L_予備5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L037_L_予備5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L037_L_予備5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L038_L_予備6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L038_L_予備6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L038_L_予備6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L038_L_予備6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L039_L_予備7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableU031.L039_L_予備7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'L039_L_予備7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.L039_L_予備7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A010_経費近接項目_子設計書基本情報_子設計書番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A010_経費近接項目_子設計書基本情報_子設計書番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A010_経費近接項目_子設計書基本情報_子設計書番号' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A010_経費近接項目_子設計書基本情報_子設計書番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A011_経費区分名称_子設計書基本情報_事業名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A011_経費区分名称_子設計書基本情報_事業名称タイトル'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A012_経費区分規格_子設計書基本情報_工事名称タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A012_経費区分規格_子設計書基本情報_工事名称タイトル'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A013_合算シミュレーション追加設計書_工事名_子設計書基"& _ 
                            "本情報_工事場所タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A014_合算シミュレーション追加設計書_積算タイトル_子設"& _ 
                            "計書基本情報_発注者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A015_単価パターン名称_子設計書基本情報_事業者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A015_単価パターン名称_子設計書基本情報_事業者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A015_単価パターン名称_子設計書基本情報_事業者名' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A015_単価パターン名称_子設計書基本情報_事業者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A016_県別仕様区分_子設計書基本情報_事業名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A016_県別仕様区分_子設計書基本情報_事業名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A016_県別仕様区分_子設計書基本情報_事業名称' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A016_県別仕様区分_子設計書基本情報_事業名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A017_予備_子設計書基本情報_工事名称1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A017_予備_子設計書基本情報_工事名称1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A017_予備_子設計書基本情報_工事名称1' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A017_予備_子設計書基本情報_工事名称1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A018_ユニットプライス経費端数処理_子設計書基本情報_工"& _ 
                            "事名称2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A019_基礎単価損料単価_明細単価端数処理_子設計書基本情"& _ 
                            "報_工事場所1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A020_単価表_明細数量端数処理1_単価表_子設計書基本情報"& _ 
                            "_工事場所2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A021_単価表_明細数量端数処理2_機械運転() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A021_単価表_明細数量端数処理2_機械運転Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A021_単価表_明細数量端数処理2_機械運転' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A021_単価表_明細数量端数処理2_機械運転Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A022_単価表_明細数量端数処理3_基礎単価_材料費() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A022_単価表_明細数量端数処理3_基礎単価_材料費Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A022_単価表_明細数量端数処理3_基礎単価_材料費' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A022_単価表_明細数量端数処理3_基礎単価_材料費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A023_単価表_明細数量端数処理4_基礎単価_労務() As String
            Get
                Try 
                    Return CType(Me(Me.tableU031.A023_単価表_明細数量端数処理4_基礎単価_労務Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'U031' にある列 'A023_単価表_明細数量端数処理4_基礎単価_労務' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableU031.A023_単価表_明細数量端数処理4_基礎単価_労務Column) = value
            End Set
        End Property
        
    End Class
    
End Class
