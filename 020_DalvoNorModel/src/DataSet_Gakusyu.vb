' A typed DataSet whose nested classes give column-by-column typed access to in-memory tables and
' rows. T362DataTable builds its 15 columns and a six-column primary key in InitClass, caches the
' column objects in fields through InitVars, and produces T362Row objects through
' NewRowFromBuilder, so NewRow, Clone and the typed add and find helpers all return the typed row
' class. The row classes keep a reference to their owning typed table, read and write cells
' through that table's column properties, and turn a failed cast on a DBNull cell into a
' StrongTypingException on most nullable columns. GetTypedTableSchema publishes an XML schema type
' for the table and adds the dataset schema to the caller's schema set unless an identical one is
' already there.
Partial Public Class DataSet_Gakusyu
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T362DataTable
        Inherits Global.System.Data.TypedTableBase(Of T362Row)
        
        ''' <summary>
        ''' Creates a row, fills every column at once and appends it to the table. The values are
        ''' positional, so their order must match the order in which InitClass added the columns;
        ''' reordering either side silently puts values into the wrong columns or fails type
        ''' conversion. Rows.Add enforces the table's rules. A second call with the same six key
        ''' values (L000 through A003) throws a ConstraintException. A Nothing key value is rejected
        ''' because those columns disallow DBNull. A string longer than its column's MaxLength, such
        ''' as a 31-character A000 value, is rejected as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT362Row(ByVal B000_制御 As Byte, ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer, ByVal A000_経費区分ID As String, ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short, ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String, ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String, ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String, ByVal A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID As String, ByVal A011_データ_Null As String, ByVal A012_データ_Null_ユーザー歩掛 As String, ByVal A013_データ_Null As String, ByVal I010_選択モード_0_数値型_1_文字型 As Short, ByVal M010_0_定数変数_端数処理_エイリアス関数 As String, ByVal M011_0_設定eqPlusMinus As String, ByVal M900_M_予備1 As String) As T362Row
            ' NewRow goes through NewRowFromBuilder below, which is why the cast to T362Row cannot
            ' fail.
            Dim rowT362Row As T362Row = CType(Me.NewRow,T362Row)
            ' Fifteen values for fifteen columns: B000 comes first but is not part of the key, and
            ' the six key columns follow in key order.
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_上6桁を_更新日_下3桁を_更新番号, A000_経費区分ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID, A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID, A011_データ_Null, A012_データ_Null_ユーザー歩掛, A013_データ_Null, I010_選択モード_0_数値型_1_文字型, M010_0_定数変数_端数処理_エイリアス関数, M011_0_設定eqPlusMinus, M900_M_予備1}
            ' Assigning ItemArray copies each element into the column at the same index and
            ' converts it to that column's type, for example the Short arguments into the two
            ' Short columns.
            rowT362Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT362Row)
            Return rowT362Row
        End Function
        
        ''' <summary>
        ''' Looks a row up by its composite primary key and returns Nothing when no row matches.
        ''' Rows.Find matches the values against the primary key columns in the order they were
        ''' given to the constraint in InitClass, so the array below must keep the order L000, A000,
        ''' I000, A001, A002, A003. Find works only because that constraint was created as the
        ''' primary key. Without it the table has no key and Find throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_上6桁を_更新日_下3桁を_更新番号A000_経費区分IDI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時A003_Key_Null_Null_Null_Null_Null_行_行_ID(ByVal L000_上6桁を_更新日_下3桁を_更新番号 As Integer, ByVal A000_経費区分ID As String, ByVal I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 As Short, ByVal A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID As String, ByVal A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 As String, ByVal A003_Key_Null_Null_Null_Null_Null_行_行_ID As String) As T362Row
            Return CType(Me.Rows.Find(New Object() {L000_上6桁を_更新日_下3桁を_更新番号, A000_経費区分ID, I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, A003_Key_Null_Null_Null_Null_Null_行_行_ID}),T362Row)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance from CreateInstance. InitVars is
        ''' then called on the copy so that its cached column fields are re-read by name from the
        ''' copy's own Columns collection. Without it, the typed accessors on the clone would not be
        ''' tied to the clone's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T362DataTable = CType(MyBase.Clone,T362DataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Used by the base class whenever it needs a new empty table of this kind. Returning the
        ''' typed class here is what lets Clone cast the result to T362DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T362DataTable()
        End Function
        
        ''' <summary>
        ''' Refreshes every cached column field by looking the column up by name in this table's
        ''' Columns collection. A renamed column would leave its field as Nothing, so the names here
        ''' must match those used in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = MyBase.Columns("L000_上6桁を_更新日_下3桁を_更新番号")
            Me.columnA000_経費区分ID = MyBase.Columns("A000_経費区分ID")
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 = MyBase.Columns("I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択")
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID = MyBase.Columns("A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID")
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 = MyBase.Columns("A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時")
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID = MyBase.Columns("A003_Key_Null_Null_Null_Null_Null_行_行_ID")
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID = MyBase.Columns("A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID")
            Me.columnA011_データ_Null = MyBase.Columns("A011_データ_Null")
            Me.columnA012_データ_Null_ユーザー歩掛 = MyBase.Columns("A012_データ_Null_ユーザー歩掛")
            Me.columnA013_データ_Null = MyBase.Columns("A013_データ_Null")
            Me.columnI010_選択モード_0_数値型_1_文字型 = MyBase.Columns("I010_選択モード_0_数値型_1_文字型")
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = MyBase.Columns("M010_0_定数変数_端数処理_エイリアス関数")
            Me.columnM011_0_設定eqPlusMinus = MyBase.Columns("M011_0_設定eqPlusMinus")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        ''' <summary>
        ''' Defines the table schema. The order of the Columns.Add calls fixes each column's
        ''' position, and AddT362Row depends on those positions. The constraint and the per-column
        ''' limits set after the columns then govern every row added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号 = New Global.System.Data.DataColumn("L000_上6桁を_更新日_下3桁を_更新番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_上6桁を_更新日_下3桁を_更新番号)
            Me.columnA000_経費区分ID = New Global.System.Data.DataColumn("A000_経費区分ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_経費区分ID)
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択 = New Global.System.Data.DataColumn("I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択)
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID = New Global.System.Data.DataColumn("A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID)
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時 = New Global.System.Data.DataColumn("A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時)
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID = New Global.System.Data.DataColumn("A003_Key_Null_Null_Null_Null_Null_行_行_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID)
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID = New Global.System.Data.DataColumn("A010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID)
            Me.columnA011_データ_Null = New Global.System.Data.DataColumn("A011_データ_Null", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_データ_Null)
            Me.columnA012_データ_Null_ユーザー歩掛 = New Global.System.Data.DataColumn("A012_データ_Null_ユーザー歩掛", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_データ_Null_ユーザー歩掛)
            Me.columnA013_データ_Null = New Global.System.Data.DataColumn("A013_データ_Null", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_データ_Null)
            Me.columnI010_選択モード_0_数値型_1_文字型 = New Global.System.Data.DataColumn("I010_選択モード_0_数値型_1_文字型", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_選択モード_0_数値型_1_文字型)
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = New Global.System.Data.DataColumn("M010_0_定数変数_端数処理_エイリアス関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_定数変数_端数処理_エイリアス関数)
            Me.columnM011_0_設定eqPlusMinus = New Global.System.Data.DataColumn("M011_0_設定eqPlusMinus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_設定eqPlusMinus)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            ' The last argument True makes this unique constraint the table's primary key over six
            ' columns. Uniqueness applies to the combination, so two rows that differ only in A003
            ' can both exist, while two rows with all six values equal cannot.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_上6桁を_更新日_下3桁を_更新番号, Me.columnA000_経費区分ID, Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択, Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID, Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時, Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID}, true))
            ' Every key column is made non-nullable here, and the primary key requires the same.
            Me.columnL000_上6桁を_更新日_下3桁を_更新番号.AllowDBNull = false
            Me.columnA000_経費区分ID.AllowDBNull = false
            ' A string longer than 30 characters assigned to this column is rejected when it is
            ' set, not truncated.
            Me.columnA000_経費区分ID.MaxLength = 30
            Me.columnI000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択.AllowDBNull = false
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID.AllowDBNull = false
            Me.columnA001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID.MaxLength = 255
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時.AllowDBNull = false
            Me.columnA002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時.MaxLength = 255
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID.AllowDBNull = false
            Me.columnA003_Key_Null_Null_Null_Null_Null_行_行_ID.MaxLength = 255
            ' The non-key string columns stay nullable; only their length is capped, at 255 or 50
            ' characters.
            Me.columnA010_データ_Null_変数値_ユーザーID_規格名_選択_子ID_子ID.MaxLength = 255
            Me.columnA011_データ_Null.MaxLength = 50
            Me.columnA012_データ_Null_ユーザー歩掛.MaxLength = 255
            Me.columnA013_データ_Null.MaxLength = 50
            ' These three columns share the same very large length cap, so in practice their
            ' length is bounded by this value rather than by a small limit.
            Me.columnM010_0_定数変数_端数処理_エイリアス関数.MaxLength = 536870910
            Me.columnM011_0_設定eqPlusMinus.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that is not in the table yet. The caller must fill the six
        ''' non-null key columns before passing it to Rows.Add, or the add fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT362Row() As T362Row
            Return CType(Me.NewRow,T362Row)
        End Function
        
        ''' <summary>
        ''' Called by the base class for every new row, including rows created by NewRow, Clone and
        ''' loading. This is the single place that decides which row class the table holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T362Row(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table produces. It must agree with
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T362Row)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so the untyped RowChanged event fires before the typed one.
        ''' The typed event receives the same row cast to T362Row together with the original action,
        ''' such as Add or Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' T362RowChangedEvent is the hidden delegate behind the T362RowChanged event. The
            ' event arguments object is created only when at least one handler is attached.
            If (Not (Me.T362RowChangedEvent) Is Nothing) Then
                RaiseEvent T362RowChanged(Me, New T362RowChangeEvent(CType(e.Row,T362Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a change is applied, in the same base-then-typed order as OnRowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T362RowChangingEvent) Is Nothing) Then
                RaiseEvent T362RowChanging(Me, New T362RowChangeEvent(CType(e.Row,T362Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after a row has been deleted; handlers get the row with its action, so they should
        ''' not read current values from a deleted row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T362RowDeletedEvent) Is Nothing) Then
                RaiseEvent T362RowDeleted(Me, New T362RowChangeEvent(CType(e.Row,T362Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a deletion takes place, with the same null-handler check as the other row
        ''' events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T362RowDeletingEvent) Is Nothing) Then
                RaiseEvent T362RowDeleting(Me, New T362RowChangeEvent(CType(e.Row,T362Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted.
        ''' An update to a data source will therefore not see it as a deletion; row.Delete is the
        ''' call that keeps that record.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT362Row(ByVal row As T362Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table for typed serialization. It ensures
        ''' the schema set contains the dataset schema. The returned type allows any number of
        ''' elements from the XML Schema namespace followed by at least one diffgram element. Two
        ''' fixed attributes record the dataset namespace and the table type name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance is created only to read its Namespace and its
            ' serializable schema.
            Dim ds As DataSet_Gakusyu = New DataSet_Gakusyu()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The first wildcard is optional and unbounded, from zero up to Decimal.MaxValue
            ' occurrences.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram wildcard must occur at least once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T362DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema obtained here is either found already in the set or added below.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas with the same target namespace are compared; if the set has none, the
            ' code goes straight to adding the schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once to s1, and each candidate in the set is
                    ' then written to s2 for a byte-by-byte comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate so that bytes left from an earlier,
                        ' longer schema cannot affect the length test.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different byte length cannot be identical, so the byte
                        ' comparison runs only when the lengths match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams together and stops at the first differing byte
                            ' or at the end of s1. The loop body is empty because ReadByte itself
                            ' moves the positions.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The type is
                            ' returned without adding the schema, so repeated calls do not
                            ' register the same schema twice.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every path, including the early return from
                    ' inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no schema in the set has the same target namespace or none matched byte
            ' for byte. A schema in the same namespace with different content therefore still
            ' leads to this one being added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DataRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once in the constructor and used by every accessor to reach its
        ''' column objects.
        ''' </summary>
        Private tableData As DataDataTable
        
        ''' <summary>
        ''' Rows are built by the base class through a row builder. The cast requires the owning
        ''' table to be a DataDataTable, and any other table type fails here with an
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData = CType(Me.Table,DataDataTable)
        End Sub
        
        ''' <summary>
        ''' Unlike the other properties of this row, the getter has no Try/Catch. A DBNull in this
        ''' cell therefore comes out as a raw InvalidCastException rather than a
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_Data() As String
            Get
                Return CType(Me(Me.tableData.A000_DataColumn),String)
            End Get
            Set
                Me(Me.tableData.A000_DataColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a DBNull cell makes the String cast fail, and the getter rethrows that as a
        ''' StrongTypingException with the cast error as its inner exception. Callers should test
        ''' IsA001_プロテクトNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A001_プロテクト() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.A001_プロテクトColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'A001_プロテクト' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.A001_プロテクトColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short column whose getter throws a StrongTypingException when the cell holds DBNull.
        ''' Since a Short cannot hold Nothing, SetI000_バージョンNull is the way to clear it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I000_バージョン() As Short
            Get
                Try 
                    Return CType(Me(Me.tableData.I000_バージョンColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'I000_バージョン' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.I000_バージョンColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as A001_プロテクト: reading a DBNull cell throws a StrongTypingException, so
        ''' check IsM000_メモNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M000_メモ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData.M000_メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Data' にある列 'M000_メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableData.M000_メモColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when the cell holds DBNull; this is the check that lets callers avoid the
        ''' exception in the matching getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA001_プロテクトNull() As Boolean
            Return Me.IsNull(Me.tableData.A001_プロテクトColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull directly, which the typed setter cannot do for value-type columns and is
        ''' the explicit way to clear this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA001_プロテクトNull()
            Me(Me.tableData.A001_プロテクトColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the Short column, to be called before reading I000_バージョン.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsI000_バージョンNull() As Boolean
            Return Me.IsNull(Me.tableData.I000_バージョンColumn)
        End Function
        
        ''' <summary>
        ''' Writing DBNull is the only way to empty this Short column, because the typed setter
        ''' accepts only Short values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetI000_バージョンNull()
            Me(Me.tableData.I000_バージョンColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsM000_メモNull() As Boolean
            Return Me.IsNull(Me.tableData.M000_メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetM000_メモNull()
            Me(Me.tableData.M000_メモColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T372Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning T372 table, cached by the constructor and used by every property to find its
        ''' columns.
        ''' </summary>
        Private tableT372 As T372DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT372 = CType(Me.Table,T372DataTable)
        End Sub
        
        ''' <summary>
        ''' This getter turns a DBNull cell into a StrongTypingException, so the column can hold
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property B000_制御() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableT372.B000_制御Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T372' にある列 'B000_制御' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT372.B000_制御Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Try/Catch here, so a DBNull cell surfaces as an InvalidCastException from the Integer
        ''' cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property L000_上6桁を_更新日_下3桁を_更新番号() As Integer
            Get
                Return CType(Me(Me.tableT372.L000_上6桁を_更新日_下3桁を_更新番号Column),Integer)
            End Get
            Set
                Me(Me.tableT372.L000_上6桁を_更新日_下3桁を_更新番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String column read with a plain cast; a DBNull cell throws an InvalidCastException
        ''' instead of a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A000_階層条件ID() As String
            Get
                Return CType(Me(Me.tableT372.A000_階層条件IDColumn),String)
            End Get
            Set
                Me(Me.tableT372.A000_階層条件IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short column read with a plain cast and no DBNull handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択() As Short
            Get
                Return CType(Me(Me.tableT372.I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択Column),Short)
            End Get
            Set
                Me(Me.tableT372.I000_区分_Minus1_条件選択_0_変数_1_一覧_2_規格_3_条件_11_次の絞込_13_値の絞込_21_一覧選択Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String column accessed directly through the cached T372 column, with no DBNull handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A001_Key_Null_階層_階層_階層_階層_階層_階層_条件ID() As String
            Get
                Return CType(Me(Me.tableT372.A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDColumn),String)
            End Get
            Set
                Me(Me.tableT372.A001_Key_Null_階層_階層_階層_階層_階層_階層_条件IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same direct access as the other unwrapped properties: a DBNull value makes the String
        ''' cast throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時() As String
            Get
                Return CType(Me(Me.tableT372.A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時Column),String)
            End Get
            Set
                Me(Me.tableT372.A002_Key_Null_変数名_一覧名_規格順_Null_親ID_親ID_更新日時Column) = value
            End Set
        End Property
        
    End Class
    
End Class
