Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T020DataTable
        Inherits Global.System.Data.TypedTableBase(Of T020Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_損料単価カウントID As Global.System.Data.DataColumn
        
        Private columnA002_ワーク_差分更新用 As Global.System.Data.DataColumn
        
        Private columnA004_単価別ID As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnA010_単位 As Global.System.Data.DataColumn
        
        Private columnM020_単位あわせ As Global.System.Data.DataColumn
        
        Private columnC010_指定単価 As Global.System.Data.DataColumn
        
        Private columnC011_基礎価格_1欄 As Global.System.Data.DataColumn
        
        Private columnC012_運転1時間当たり損料_9欄 As Global.System.Data.DataColumn
        
        Private columnC013_供用1日_当たり損料_11欄 As Global.System.Data.DataColumn
        
        Private columnC014_運転1時間当たり換算値損料_13欄 As Global.System.Data.DataColumn
        
        Private columnC015_供用1日_当たり換算値損料_15欄 As Global.System.Data.DataColumn
        
        Private columnS010_標準使用年数_年_2欄 As Global.System.Data.DataColumn
        
        Private columnS011_年間標準運転時間_時間_3欄 As Global.System.Data.DataColumn
        
        Private columnS012_年間標準運転日数_日_4欄 As Global.System.Data.DataColumn
        
        Private columnS013_年間標準供用日数_日_5欄 As Global.System.Data.DataColumn
        
        Private columnS014_維持修理費率_6欄 As Global.System.Data.DataColumn
        
        Private columnS015_年間管理費率_7欄 As Global.System.Data.DataColumn
        
        Private columnS016_運転1時間当たり損料率_8欄 As Global.System.Data.DataColumn
        
        Private columnS017_供用1日_当たり損料率_10欄 As Global.System.Data.DataColumn
        
        Private columnS018_運転1時間当たり換算値損料率_12欄 As Global.System.Data.DataColumn
        
        Private columnS019_供用1日_当たり換算値損料率_14欄 As Global.System.Data.DataColumn
        
        Private columnS020_機関出力_PS_1 As Global.System.Data.DataColumn
        
        Private columnS021_機関出力_PS_2 As Global.System.Data.DataColumn
        
        Private columnS022_機械重量_t As Global.System.Data.DataColumn
        
        Private columnS023_残存率 As Global.System.Data.DataColumn
        
        Private columnM010_燃料消費率 As Global.System.Data.DataColumn
        
        Private columnS030_機械輸送補正 As Global.System.Data.DataColumn
        
        Private columnS031_基礎価格補正 As Global.System.Data.DataColumn
        
        Private columnS032_保険料率 As Global.System.Data.DataColumn
        
        Private columnS033_運転日当たり運転時間_T As Global.System.Data.DataColumn
        
        Private columnS034_供用日当たり運転時間_t As Global.System.Data.DataColumn
        
        Private columnS035_低騒音_低振動割増率 As Global.System.Data.DataColumn
        
        Private columnS036_超低騒音_超低振動割増率 As Global.System.Data.DataColumn
        
        Private columnS040_貸与_現場損料率 As Global.System.Data.DataColumn
        
        Private columnS041_貸与_年間管理費率 As Global.System.Data.DataColumn
        
        Private columnC040_貸与_現場損料費 As Global.System.Data.DataColumn
        
        Private columnC041_貸与_供用日機械管理費 As Global.System.Data.DataColumn
        
        Private columnC042_貸与_換算損料 As Global.System.Data.DataColumn
        
        Private columnC043_貸与_評価額 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T020"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000_損料単価カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_損料単価カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A002_ワーク_差分更新用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_ワーク_差分更新用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_単価別IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_単価別ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M020_単位あわせColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM020_単位あわせ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_指定単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_指定単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C011_基礎価格_1欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011_基礎価格_1欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C012_運転1時間当たり損料_9欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012_運転1時間当たり損料_9欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C013_供用1日_当たり損料_11欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013_供用1日_当たり損料_11欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C014_運転1時間当たり換算値損料_13欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014_運転1時間当たり換算値損料_13欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C015_供用1日_当たり換算値損料_15欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015_供用1日_当たり換算値損料_15欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S010_標準使用年数_年_2欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS010_標準使用年数_年_2欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S011_年間標準運転時間_時間_3欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS011_年間標準運転時間_時間_3欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S012_年間標準運転日数_日_4欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS012_年間標準運転日数_日_4欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S013_年間標準供用日数_日_5欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS013_年間標準供用日数_日_5欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S014_維持修理費率_6欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS014_維持修理費率_6欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S015_年間管理費率_7欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS015_年間管理費率_7欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S016_運転1時間当たり損料率_8欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS016_運転1時間当たり損料率_8欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S017_供用1日_当たり損料率_10欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS017_供用1日_当たり損料率_10欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S018_運転1時間当たり換算値損料率_12欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS018_運転1時間当たり換算値損料率_12欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S019_供用1日_当たり換算値損料率_14欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS019_供用1日_当たり換算値損料率_14欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S020_機関出力_PS_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS020_機関出力_PS_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S021_機関出力_PS_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS021_機関出力_PS_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S022_機械重量_tColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS022_機械重量_t
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T020Row
            Get
                Return CType(Me.Rows(index),T020Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T020RowChanging As T020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T020RowChanged As T020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T020RowDeleting As T020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T020RowDeleted As T020RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT020Row(ByVal row As T020Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT020Row( _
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
                    ByVal M900_M_予備1 As String) As T020Row
            Dim rowT020Row As T020Row = CType(Me.NewRow,T020Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_損料単価カウントID, A002_ワーク_差分更新用, A004_単価別ID, D010_更新日, A010_単位, M020_単位あわせ, C010_指定単価, C011_基礎価格_1欄, C012_運転1時間当たり損料_9欄, C013_供用1日_当たり損料_11欄, C014_運転1時間当たり換算値損料_13欄, C015_供用1日_当たり換算値損料_15欄, S010_標準使用年数_年_2欄, S011_年間標準運転時間_時間_3欄, S012_年間標準運転日数_日_4欄, S013_年間標準供用日数_日_5欄, S014_維持修理費率_6欄, S015_年間管理費率_7欄, S016_運転1時間当たり損料率_8欄, S017_供用1日_当たり損料率_10欄, S018_運転1時間当たり換算値損料率_12欄, S019_供用1日_当たり換算値損料率_14欄, S020_機関出力_PS_1, S021_機関出力_PS_2, S022_機械重量_t, S023_残存率, M010_燃料消費率, S030_機械輸送補正, S031_基礎価格補正, S032_保険料率, S033_運転日当たり運転時間_T, S034_供用日当たり運転時間_t, S035_低騒音_低振動割増率, S036_超低騒音_超低振動割増率, S040_貸与_現場損料率, S041_貸与_年間管理費率, C040_貸与_現場損料費, C041_貸与_供用日機械管理費, C042_貸与_換算損料, C043_貸与_評価額, M900_M_予備1}
            rowT020Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT020Row)
            Return rowT020Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_損料単価カウントID(ByVal L000_設計書No As Integer, ByVal A000_損料単価カウントID As String) As T020Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_損料単価カウントID}),T020Row)
        End Function
        
    End Class
    
End Class
