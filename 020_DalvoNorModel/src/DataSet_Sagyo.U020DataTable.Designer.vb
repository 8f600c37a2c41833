Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U020DataTable
        Inherits Global.System.Data.TypedTableBase(Of U020Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S023_残存率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS023_残存率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_燃料消費率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_燃料消費率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S030_機械輸送補正Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS030_機械輸送補正
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S031_基礎価格補正Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS031_基礎価格補正
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S032_保険料率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS032_保険料率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S033_運転日当たり運転時間_TColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS033_運転日当たり運転時間_T
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S034_供用日当たり運転時間_tColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS034_供用日当たり運転時間_t
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S035_低騒音_低振動割増率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS035_低騒音_低振動割増率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S036_超低騒音_超低振動割増率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS036_超低騒音_超低振動割増率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S040_貸与_現場損料率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS040_貸与_現場損料率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S041_貸与_年間管理費率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS041_貸与_年間管理費率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C040_貸与_現場損料費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC040_貸与_現場損料費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C041_貸与_供用日機械管理費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC041_貸与_供用日機械管理費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C042_貸与_換算損料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC042_貸与_換算損料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C043_貸与_評価額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC043_貸与_評価額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As U020Row
            Get
                Return CType(Me.Rows(index),U020Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddU020Row(ByVal row As U020Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddU020Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_損料単価カウントID As String,  _
                    ByVal A002_ワーク_差分更新用 As String,  _
                    ByVal A004_単価別ID As String,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal A010_単位 As String,  _
                    ByVal M020_単位あわせ As String,  _
                    ByVal C010_指定単価 As Decimal,  _
                    ByVal C011_基礎価格_1欄 As Decimal,  _
                    ByVal C012_運転1時間当たり損料_9欄 As Decimal,  _
                    ByVal C013_供用1日_当たり損料_11欄 As Decimal,  _
                    ByVal C014_運転1時間当たり換算値損料_13欄 As Decimal,  _
                    ByVal C015_供用1日_当たり換算値損料_15欄 As Decimal,  _
                    ByVal S010_標準使用年数_年_2欄 As Single,  _
                    ByVal S011_年間標準運転時間_時間_3欄 As Single,  _
                    ByVal S012_年間標準運転日数_日_4欄 As Single,  _
                    ByVal S013_年間標準供用日数_日_5欄 As Single,  _
                    ByVal S014_維持修理費率_6欄 As Single,  _
                    ByVal S015_年間管理費率_7欄 As Single,  _
                    ByVal S016_運転1時間当たり損料率_8欄 As Single,  _
                    ByVal S017_供用1日_当たり損料率_10欄 As Single,  _
                    ByVal S018_運転1時間当たり換算値損料率_12欄 As Single,  _
                    ByVal S019_供用1日_当たり換算値損料率_14欄 As Single,  _
                    ByVal S020_機関出力_PS_1 As Single,  _
                    ByVal S021_機関出力_PS_2 As Single,  _
                    ByVal S022_機械重量_t As Single,  _
                    ByVal S023_残存率 As Single,  _
                    ByVal M010_燃料消費率 As String,  _
                    ByVal S030_機械輸送補正 As Single,  _
                    ByVal S031_基礎価格補正 As Single,  _
                    ByVal S032_保険料率 As Single,  _
                    ByVal S033_運転日当たり運転時間_T As Single,  _
                    ByVal S034_供用日当たり運転時間_t As Single,  _
                    ByVal S035_低騒音_低振動割増率 As Single,  _
                    ByVal S036_超低騒音_超低振動割増率 As Single,  _
                    ByVal S040_貸与_現場損料率 As Single,  _
                    ByVal S041_貸与_年間管理費率 As Single,  _
                    ByVal C040_貸与_現場損料費 As Decimal,  _
                    ByVal C041_貸与_供用日機械管理費 As Decimal,  _
                    ByVal C042_貸与_換算損料 As Decimal,  _
                    ByVal C043_貸与_評価額 As Decimal,  _
                    ByVal M900_M_予備1 As String) As U020Row
            Dim rowU020Row As U020Row = CType(Me.NewRow,U020Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_損料単価カウントID, A002_ワーク_差分更新用, A004_単価別ID, D010_更新日, A010_単位, M020_単位あわせ, C010_指定単価, C011_基礎価格_1欄, C012_運転1時間当たり損料_9欄, C013_供用1日_当たり損料_11欄, C014_運転1時間当たり換算値損料_13欄, C015_供用1日_当たり換算値損料_15欄, S010_標準使用年数_年_2欄, S011_年間標準運転時間_時間_3欄, S012_年間標準運転日数_日_4欄, S013_年間標準供用日数_日_5欄, S014_維持修理費率_6欄, S015_年間管理費率_7欄, S016_運転1時間当たり損料率_8欄, S017_供用1日_当たり損料率_10欄, S018_運転1時間当たり換算値損料率_12欄, S019_供用1日_当たり換算値損料率_14欄, S020_機関出力_PS_1, S021_機関出力_PS_2, S022_機械重量_t, S023_残存率, M010_燃料消費率, S030_機械輸送補正, S031_基礎価格補正, S032_保険料率, S033_運転日当たり運転時間_T, S034_供用日当たり運転時間_t, S035_低騒音_低振動割増率, S036_超低騒音_超低振動割増率, S040_貸与_現場損料率, S041_貸与_年間管理費率, C040_貸与_現場損料費, C041_貸与_供用日機械管理費, C042_貸与_換算損料, C043_貸与_評価額, M900_M_予備1}
            rowU020Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowU020Row)
            Return rowU020Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_損料単価カウントID(ByVal L000_設計書No As Integer, ByVal A000_損料単価カウントID As String) As U020Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_損料単価カウントID}),U020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As U020DataTable = CType(MyBase.Clone,U020DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New U020DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_損料単価カウントID = MyBase.Columns("A000_損料単価カウントID")
            Me.columnA002_ワーク_差分更新用 = MyBase.Columns("A002_ワーク_差分更新用")
            Me.columnA004_単価別ID = MyBase.Columns("A004_単価別ID")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnA010_単位 = MyBase.Columns("A010_単位")
            Me.columnM020_単位あわせ = MyBase.Columns("M020_単位あわせ")
            Me.columnC010_指定単価 = MyBase.Columns("C010_指定単価")
            Me.columnC011_基礎価格_1欄 = MyBase.Columns("C011_基礎価格_1欄")
            Me.columnC012_運転1時間当たり損料_9欄 = MyBase.Columns("C012_運転1時間当たり損料_9欄")
            Me.columnC013_供用1日_当たり損料_11欄 = MyBase.Columns("C013_供用1日_当たり損料_11欄")
            Me.columnC014_運転1時間当たり換算値損料_13欄 = MyBase.Columns("C014_運転1時間当たり換算値損料_13欄")
            Me.columnC015_供用1日_当たり換算値損料_15欄 = MyBase.Columns("C015_供用1日_当たり換算値損料_15欄")
            Me.columnS010_標準使用年数_年_2欄 = MyBase.Columns("S010_標準使用年数_年_2欄")
            Me.columnS011_年間標準運転時間_時間_3欄 = MyBase.Columns("S011_年間標準運転時間_時間_3欄")
            Me.columnS012_年間標準運転日数_日_4欄 = MyBase.Columns("S012_年間標準運転日数_日_4欄")
            Me.columnS013_年間標準供用日数_日_5欄 = MyBase.Columns("S013_年間標準供用日数_日_5欄")
            Me.columnS014_維持修理費率_6欄 = MyBase.Columns("S014_維持修理費率_6欄")
            Me.columnS015_年間管理費率_7欄 = MyBase.Columns("S015_年間管理費率_7欄")
            Me.columnS016_運転1時間当たり損料率_8欄 = MyBase.Columns("S016_運転1時間当たり損料率_8欄")
            Me.columnS017_供用1日_当たり損料率_10欄 = MyBase.Columns("S017_供用1日_当たり損料率_10欄")
            Me.columnS018_運転1時間当たり換算値損料率_12欄 = MyBase.Columns("S018_運転1時間当たり換算値損料率_12欄")
            Me.columnS019_供用1日_当たり換算値損料率_14欄 = MyBase.Columns("S019_供用1日_当たり換算値損料率_14欄")
            Me.columnS020_機関出力_PS_1 = MyBase.Columns("S020_機関出力_PS_1")
            Me.columnS021_機関出力_PS_2 = MyBase.Columns("S021_機関出力_PS_2")
            Me.columnS022_機械重量_t = MyBase.Columns("S022_機械重量_t")
            Me.columnS023_残存率 = MyBase.Columns("S023_残存率")
            Me.columnM010_燃料消費率 = MyBase.Columns("M010_燃料消費率")
            Me.columnS030_機械輸送補正 = MyBase.Columns("S030_機械輸送補正")
            Me.columnS031_基礎価格補正 = MyBase.Columns("S031_基礎価格補正")
            Me.columnS032_保険料率 = MyBase.Columns("S032_保険料率")
            Me.columnS033_運転日当たり運転時間_T = MyBase.Columns("S033_運転日当たり運転時間_T")
            Me.columnS034_供用日当たり運転時間_t = MyBase.Columns("S034_供用日当たり運転時間_t")
            Me.columnS035_低騒音_低振動割増率 = MyBase.Columns("S035_低騒音_低振動割増率")
            Me.columnS036_超低騒音_超低振動割増率 = MyBase.Columns("S036_超低騒音_超低振動割増率")
            Me.columnS040_貸与_現場損料率 = MyBase.Columns("S040_貸与_現場損料率")
            Me.columnS041_貸与_年間管理費率 = MyBase.Columns("S041_貸与_年間管理費率")
            Me.columnC040_貸与_現場損料費 = MyBase.Columns("C040_貸与_現場損料費")
            Me.columnC041_貸与_供用日機械管理費 = MyBase.Columns("C041_貸与_供用日機械管理費")
            Me.columnC042_貸与_換算損料 = MyBase.Columns("C042_貸与_換算損料")
            Me.columnC043_貸与_評価額 = MyBase.Columns("C043_貸与_評価額")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
    End Class
    
End Class
