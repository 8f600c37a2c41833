Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T182Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L023_Y2_項目高さ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L023_Y2_項目高さColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L023_Y2_項目高さ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L023_Y2_項目高さColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L024_背景色() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L024_背景色Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L024_背景色' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L024_背景色Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I020_バックスタイル_0_透明_1_不透明() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I020_バックスタイル_0_透明_1_不透明Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I020_バックスタイル_0_透明_1_不透明' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I020_バックスタイル_0_透明_1_不透明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_フォントネーム() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.A030_フォントネームColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'A030_フォントネーム' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.A030_フォントネームColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property S030_フォントサイズ() As Single
            Get
                Try 
                    Return CType(Me(Me.tableT182.S030_フォントサイズColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'S030_フォントサイズ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.S030_フォントサイズColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I031_太字_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I031_太字_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I031_太字_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I031_太字_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I032_斜体_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I032_斜体_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I032_斜体_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I032_斜体_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I033_下線_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I033_下線_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I033_下線_Minus1_する_0_しない' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I033_下線_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I034_取り消し線_Minus1_する_0_しない() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I034_取り消し線_Minus1_する_0_しないColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I034_取り消し線_Minus1_する_0_しない' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I034_取り消し線_Minus1_する_0_しないColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Pe"& _ 
                            "rcent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L030_文字色() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L030_文字色Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L030_文字色' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L030_文字色Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線"& _ 
                            "_5_実線_縁取り_6_二重線_Label_Transのみ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I041_線の太さ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I041_線の太さColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I041_線の太さ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I041_線の太さColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property L040_線の色() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableT182.L040_線の色Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'L040_線の色' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.L040_線の色Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I042_矢印の向き_0_なし_1_始点_2_終点_3_両方() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I042_矢印の向き_0_なし_1_始点_2_終点_3_両方' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢"& _ 
                            "印' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あ"& _ 
                            "り_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A060_自動調節_区切り文字() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.A060_自動調節_区切り文字Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'A060_自動調節_区切り文字' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.A060_自動調節_区切り文字Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I060_自動調節_0_しない_1_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I060_自動調節_0_しない_1_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I060_自動調節_0_しない_1_する' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I060_自動調節_0_しない_1_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A100_部材集計_項目名_表示用() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.A100_部材集計_項目名_表示用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'A100_部材集計_項目名_表示用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.A100_部材集計_項目名_表示用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I100_部材集計_明細行_0_しない_1_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I100_部材集計_明細行_0_しない_1_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I100_部材集計_明細行_0_しない_1_する' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I100_部材集計_明細行_0_しない_1_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I101_部材集計_改ページ_0_しない_1_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I101_部材集計_改ページ_0_しない_1_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I101_部材集計_改ページ_0_しない_1_する' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I101_部材集計_改ページ_0_しない_1_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I110_部材集計_集計行の出力_0_しない_1_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I110_部材集計_集計行の出力_0_しない_1_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I110_部材集計_集計行の出力_0_しない_1_する' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I110_部材集計_集計行の出力_0_しない_1_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大"& _ 
                            "計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I120_部材集計_総計_0_しない_1_する() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I120_部材集計_総計_0_しない_1_するColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I120_部材集計_総計_0_しない_1_する' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I120_部材集計_総計_0_しない_1_するColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT182.I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_"& _ 
                            "最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M100_部材集計_検索条件() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.M100_部材集計_検索条件Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'M100_部材集計_検索条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.M100_部材集計_検索条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property M900_M_予備1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT182.M900_M_予備1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T182' にある列 'M900_M_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT182.M900_M_予備1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
