Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T130Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A022_工事名2() As String
            Get
                If Me.IsA022_工事名2Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A022_工事名2Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A022_工事名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A023_工事場所1() As String
            Get
                If Me.IsA023_工事場所1Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A023_工事場所1Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A023_工事場所1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A024_工事場所2() As String
            Get
                If Me.IsA024_工事場所2Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A024_工事場所2Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A024_工事場所2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A025_発注者名() As String
            Get
                If Me.IsA025_発注者名Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A025_発注者名Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A025_発注者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A026_事業者名() As String
            Get
                If Me.IsA026_事業者名Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A026_事業者名Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A026_事業者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A027_暗証番号_データ読込() As String
            Get
                If Me.IsA027_暗証番号_データ読込Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A027_暗証番号_データ読込Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A027_暗証番号_データ読込Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A028_暗証番号_データ更新() As String
            Get
                If Me.IsA028_暗証番号_データ更新Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A028_暗証番号_データ更新Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A028_暗証番号_データ更新Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A029_設計者名() As String
            Get
                If Me.IsA029_設計者名Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A029_設計者名Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A029_設計者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A030_設計書番号() As String
            Get
                If Me.IsA030_設計書番号Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A030_設計書番号Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A030_設計書番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A031_工事区分() As String
            Get
                If Me.IsA031_工事区分Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A031_工事区分Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A031_工事区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A032_路線名() As String
            Get
                If Me.IsA032_路線名Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A032_路線名Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A032_路線名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A033_代理人() As String
            Get
                If Me.IsA033_代理人Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A033_代理人Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A033_代理人Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A034_A_予備1() As String
            Get
                If Me.IsA034_A_予備1Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A034_A_予備1Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A034_A_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property A035_積算表示() As String
            Get
                If Me.IsA035_積算表示Null Then
                    Return ""
                Else
                    Return CType(Me(Me.tableT130.A035_積算表示Column),String)
                End If
            End Get
            Set
                Me(Me.tableT130.A035_積算表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C010_設計金額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C010_設計金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C010_設計金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C010_設計金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C011_落札金額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C011_落札金額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C011_落札金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C011_落札金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C012_C_予備1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C012_C_予備1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C012_C_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C012_C_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C013_C_予備2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C013_C_予備2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C013_C_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C013_C_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C014_C_予備3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C014_C_予備3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C014_C_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C014_C_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C015_C_予備4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT130.C015_C_予備4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'C015_C_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.C015_C_予備4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D010_事業年度() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D010_事業年度Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D010_事業年度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D010_事業年度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D011_起工年度() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D011_起工年度Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D011_起工年度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D011_起工年度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D012_工期開始() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D012_工期開始Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D012_工期開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D012_工期開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D013_工期終了() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D013_工期終了Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D013_工期終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D013_工期終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D014_設計日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D014_設計日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D014_設計日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D014_設計日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D015_工期終了_変更() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D015_工期終了_変更Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D015_工期終了_変更' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D015_工期終了_変更Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D016_更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D016_更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D016_更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D016_更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D017_体系年月() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D017_体系年月Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D017_体系年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D017_体系年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D018_入札日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D018_入札日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D018_入札日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D018_入札日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D019_D_予備1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D019_D_予備1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D019_D_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D019_D_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property D020_D_予備2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT130.D020_D_予備2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'D020_D_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.D020_D_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property E010_特記仕様書() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT130.E010_特記仕様書Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'E010_特記仕様書' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.E010_特記仕様書Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I011_日付書式() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I011_日付書式Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I011_日付書式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I011_日付書式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I012_入力支援モード_0_その他_1_変更_2出来高() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I012_入力支援モード_0_その他_1_変更_2出来高Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I012_入力支援モード_0_その他_1_変更_2出来高' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I012_入力支援モード_0_その他_1_変更_2出来高Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I013_表示レベル() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I013_表示レベルColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I013_表示レベル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I013_表示レベルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I015_異常終了() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I015_異常終了Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I015_異常終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I015_異常終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I016_I_予備1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I016_I_予備1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I016_I_予備1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I016_I_予備1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I017_I_予備2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I017_I_予備2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I017_I_予備2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I017_I_予備2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I018_I_予備3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I018_I_予備3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I018_I_予備3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I018_I_予備3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property I019_I_予備4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableT130.I019_I_予備4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T130' にある列 'I019_I_予備4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT130.I019_I_予備4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
