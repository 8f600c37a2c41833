' Loads one construction record, or the whole tree of them, from the database into a single
' DataSet_G2 that is handed back to the caller. The hierarchy comes from t_0000 node rows and
' t_0020 record rows, with each record's attribute columns filled from the typed value tables
' t_0030 to t_0038. DataRead then adds card rows, looked up through s_0001, and template rows,
' from t_0010, in that order. All methods write into the same ads_DataSet_G2 created in the
' constructor, and none of them clear its tables, so calling a read twice on one instance appends
' rows again. Extra hierarchy columns are created up front by TableFieldCreat, which takes each
' column's type and value index from the column name.
Imports FX
Public Class DataManager_G2
    Inherits DataManager

    ''' <summary>
    ''' The one dataset that every read method fills and returns through its ByRef ds argument; it
    ''' is created once in the constructor and reused for the life of the instance.
    ''' </summary>
    Protected ads_DataSet_G2 As DataSet_G2
    ''' <summary>
    ''' One adapter per database table; t_0000 and t_0020 drive the hierarchy walk, and t_0030 to
    ''' t_0038 each hold values of one data type keyed by kub, record id (int000) and item number
    ''' (int001).
    ''' </summary>
    Protected ta_t0000 As DataSet_G2TableAdapters.t_0000TableAdapter = New DataSet_G2TableAdapters.t_0000TableAdapter
    Protected ta_t0020 As DataSet_G2TableAdapters.t_0020TableAdapter = New DataSet_G2TableAdapters.t_0020TableAdapter
    Protected ta_t0030 As DataSet_G2TableAdapters.t_0030TableAdapter = New DataSet_G2TableAdapters.t_0030TableAdapter
    Protected ta_t0031 As DataSet_G2TableAdapters.t_0031TableAdapter = New DataSet_G2TableAdapters.t_0031TableAdapter
    Protected ta_t0032 As DataSet_G2TableAdapters.t_0032TableAdapter = New DataSet_G2TableAdapters.t_0032TableAdapter
    Protected ta_t0033 As DataSet_G2TableAdapters.t_0033TableAdapter = New DataSet_G2TableAdapters.t_0033TableAdapter
    Protected ta_t0034 As DataSet_G2TableAdapters.t_0034TableAdapter = New DataSet_G2TableAdapters.t_0034TableAdapter
    Protected ta_t0035 As DataSet_G2TableAdapters.t_0035TableAdapter = New DataSet_G2TableAdapters.t_0035TableAdapter
    Protected ta_t0036 As DataSet_G2TableAdapters.t_0036TableAdapter = New DataSet_G2TableAdapters.t_0036TableAdapter
    Protected ta_t0037 As DataSet_G2TableAdapters.t_0037TableAdapter = New DataSet_G2TableAdapters.t_0037TableAdapter
    Protected ta_t0038 As DataSet_G2TableAdapters.t_0038TableAdapter = New DataSet_G2TableAdapters.t_0038TableAdapter
    Protected ta_t0040 As DataSet_G2TableAdapters.t_0040TableAdapter = New DataSet_G2TableAdapters.t_0040TableAdapter
    Protected ta_t0045 As DataSet_G2TableAdapters.t_0045TableAdapter = New DataSet_G2TableAdapters.t_0045TableAdapter
    Protected ta_t0050 As DataSet_G2TableAdapters.t_0050TableAdapter = New DataSet_G2TableAdapters.t_0050TableAdapter
    Protected ta_t0051 As DataSet_G2TableAdapters.t_0051TableAdapter = New DataSet_G2TableAdapters.t_0051TableAdapter
    Protected ta_t0055 As DataSet_G2TableAdapters.t_0055TableAdapter = New DataSet_G2TableAdapters.t_0055TableAdapter
    Protected ta_t0100 As DataSet_G2TableAdapters.t_0100TableAdapter = New DataSet_G2TableAdapters.t_0100TableAdapter
    Protected ta_t0101 As DataSet_G2TableAdapters.t_0101TableAdapter = New DataSet_G2TableAdapters.t_0101TableAdapter
    Protected ta_t0102 As DataSet_G2TableAdapters.t_0102TableAdapter = New DataSet_G2TableAdapters.t_0102TableAdapter
    Protected ta_t0103 As DataSet_G2TableAdapters.t_0103TableAdapter = New DataSet_G2TableAdapters.t_0103TableAdapter
    Protected ta_t0104 As DataSet_G2TableAdapters.t_0104TableAdapter = New DataSet_G2TableAdapters.t_0104TableAdapter
    Protected ta_t0105 As DataSet_G2TableAdapters.t_0105TableAdapter = New DataSet_G2TableAdapters.t_0105TableAdapter
    ''' <summary>
    ''' Definition document read through XMLTeigi; when it is Nothing, TableCardData falls back to a
    ''' fixed list of card names.
    ''' </summary>
    Protected xmlDocTeigi As Xml.Linq.XDocument
    ''' <summary>
    ''' Used only for DBStr conversions of t_0010 column values before they are used as names.
    ''' </summary>
    Protected sk_DB As New FenleTra.Common.SkDB.SkDB

    Sub New()
        ' Sets the inherited system identifier before any data is loaded.
        Me.str_SystemID = "G2"

        Me.ads_DataSet_G2 = New DataSet_G2
        ' Each name encodes the source table, a three-letter type code and a three-digit item
        ' number; for example "t_0036_vch001" yields type code "vch" (String, max length 255) and
        ' item 1, which KaisouKihonRow later fills from the t_0036 row whose int001 is 1.
        TableFieldCreat(ads_DataSet_G2.Table_KaisouKihon,
                        "t_0036_vch001;" & "t_0036_vch002;" & "t_0036_vch003;" & "t_0036_vch010;" & "t_0036_vch018;" &
                        "t_0032_dat002;t_0032_dat003;" & "t_0032_dat001")
    End Sub

    Public Overrides Function DataSelectRead(ByRef ds As System.Data.DataSet) As Boolean
        Try
            '工事ID
            Me.KaisouKihon(1, 0)
            ds = ads_DataSet_G2
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    Public Overrides Function DataRead(ByRef ds As System.Data.DataSet, ByRef dic As Dictionary(Of String, Object)) As Boolean
        Try
            'データパスは戻す必要がある
            Me.int_DataID = CInt(cls_DicSyori.ValueGet(dic, "工事No", GetType(Integer), 0))
            Me.dat_DataSakusei = CDate(cls_DicSyori.ValueGet(dic, "作成日", GetType(Date), New Date(1900, 1, 1)))
            Dim strFilePath As String = CStr(cls_DicSyori.ValueGet(dic, "出力先", GetType(String), ""))
            Dim strSelectedIDs As String = CStr(cls_DicSyori.ValueGet(dic, "選択ID", GetType(String), ""))
            ' The overload returns False at the first stage that fails, in which case ds is left
            ' unassigned.
            Return DataRead(ds, Me.int_DataID, Me.dat_DataSakusei, strFilePath, strSelectedIDs)
        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Overloads Function DataRead(ByRef ds As System.Data.DataSet, ByRef intDataID As Integer, ByRef datDataSakusei As DateTime,
                             strFilePath As String, strSelectedID As String) As Boolean
        Try
            'モデルの読み込み 
            If Not Me.KaisouKihonData(1, intDataID) Then Return False
            'カードの読み込み 
            If Not Me.TableCardData(Me.ads_DataSet_G2.Table_card, 1, intDataID) Then Return False
            'テンプレートの読み込み 
            If Not Me.TableTemplateData(Me.ads_DataSet_G2.Table_Template, 1, intDataID, strFilePath, strSelectedID) Then Return False

            ' The same dataset instance is returned each time, so earlier results remain in it.
            ds = Me.ads_DataSet_G2
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Adds one hierarchy row for a single record: the t_0020 row gives the owning node id, and
    ''' that node's t_0000 row gives the node's own parent. When the t_0020 lookup does not return
    ''' exactly one row, nothing is added and True is still returned.
    ''' </summary>
    Private Function KaisouKihonData(ByVal BytKub As Byte, ByVal intID As Integer) As Boolean
        Dim drNew As System.Data.DataRow = Me.ads_DataSet_G2.Table_KaisouKihon.NewRow()
        Dim intParentID As Integer

        Try
            Dim tblt0020 As New System.Data.DataTable
            tblt0020 = Me.ta_t0020.GetDataBy_int000(BytKub, intID)

            Dim tblt0000 As New Data.DataTable
            If tblt0020.Rows.Count = 1 Then

                intParentID = CInt(tblt0020.Rows(0).Item("int001"))
                ' The t_0000 row for the owning node is expected to exist, because Rows(0) is read
                ' without a count check.
                tblt0000 = Me.ta_t0000.GetDataBy_int000(BytKub, intParentID)

                ' Here ID1 holds the owning node id and ID2 holds 0, whereas KaisouKihon puts the
                ' record id in ID1 and the node id in ID2 for record rows.
                drNew.Item("ID1") = intParentID
                drNew.Item("ID2") = 0
                drNew.Item("ParentID") = tblt0000.Rows(0).Item("int001")
                drNew.Item("Line") = 1
                drNew.Item("kubun") = 1
                drNew.Item("t_0000_vch010") = ""

                ' The record id is kept separately from ID1, so the row can be tied back to its
                ' t_0020 entry.
                drNew.Item("t_0020_int000") = intID

                ' Fills the row's typed attribute columns before it is added, so the row enters
                ' the table complete.
                Me.KaisouKihonRow(drNew, BytKub, intID)

                Me.ads_DataSet_G2.Table_KaisouKihon.Rows.Add(drNew)

            End If

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Depth-first walk: for each t_0000 node whose parent (int001) is intID, it adds the node row
    ''' (Kubun 0), then one Kubun 1 row per t_0020 record under that node, then recurses into the
    ''' node's children. Rows therefore come out in pre-order, for example node A, A's records, A's
    ''' first child node, and so on. Recursion stops at nodes that have no children.
    ''' </summary>
    Private Function KaisouKihon(ByVal bytKub As Byte, ByVal intID As Integer) As Boolean

        Dim tblt0000 As New Data.DataTable

        Try
            tblt0000 = Me.ta_t0000.GetDataBy_int001(bytKub, intID)

            For Each drt0000 As System.Data.DataRow In tblt0000.Rows
                Dim intID0000 As Integer = CInt(drt0000.Item("int000"))

                Dim drNew As System.Data.DataRow = Me.ads_DataSet_G2.Table_KaisouKihon.NewRow()

                drNew.Item("ID1") = drt0000.Item("int000")
                drNew.Item("ID2") = 0
                drNew.Item("ParentID") = drt0000.Item("int001")
                ' int002 from t_0000 is used as the display line for the node and, below, for each
                ' of its records as well.
                drNew.Item("Line") = drt0000.Item("int002")
                drNew.Item("Kubun") = 0
                drNew.Item("t_0000_vch010") = drt0000.Item("vch010")

                Me.ads_DataSet_G2.Table_KaisouKihon.Rows.Add(drNew)

                Dim tblt0020 As New Data.DataTable
                tblt0020 = Me.ta_t0020.GetDataBy_int001(bytKub, intID0000)
                For Each drt0020 As Data.DataRow In tblt0020.Rows
                    Dim intID0020 As Integer = CInt(drt0020.Item("int000"))
                    drNew = Me.ads_DataSet_G2.Table_KaisouKihon.NewRow
                    drNew.Item("ID1") = intID0020
                    ' For record rows, both ID2 and ParentID point at the owning node, so the
                    ' records hang under that node in the tree.
                    drNew.Item("ID2") = drt0000.Item("int000")
                    drNew.Item("ParentID") = drt0000.Item("int000")
                    drNew.Item("Line") = drt0000.Item("int002")
                    drNew.Item("Kubun") = 1
                    drNew.Item("t_0000_vch010") = ""

                    drNew.Item("t_0020_int000") = intID0020

                    Me.KaisouKihonRow(drNew, bytKub, intID0020)

                    Me.ads_DataSet_G2.Table_KaisouKihon.Rows.Add(drNew)
                Next
                ' The recursive call uses the node's own id as the next parent id; a False result
                ' from a subtree would stop the walk, and here it comes back False only if nested
                ' calls do.
                If Me.KaisouKihon(bytKub, intID0000) = False Then Return False


            Next


        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Copies one record's values from each typed table (t_0030 to t_0038) into matching columns of
    ''' a hierarchy row. A column receives a value when its name contains the table's prefix, and
    ''' its last three digits select the source row by int001. Columns with no matching source row
    ''' are left as they were.
    ''' </summary>
    Public Sub KaisouKihonRow(ByRef drKaisouKihon As System.Data.DataRow, ByVal bytKub As Byte, ByVal KojiID As Integer)
        '工事詳細後文字を取得
        Dim strFieldHead As String = ""
        ' The query is deferred and reads strFieldHead only when enumerated, so each later For
        ' Each re-runs it with the prefix set just before that loop; the initial empty value is
        ' never used for filtering. Contains matches anywhere in the name, not only at the start.
        Dim cols = From fname In Me.ads_DataSet_G2.Table_KaisouKihon.Columns().Cast(Of Object)
                   Select column = DirectCast(fname, Data.DataColumn)
                   Where column.ColumnName.Contains(strFieldHead)
        Dim strFieldName As String
        Dim tblt_Tin As New System.Data.DataTable
        ' Loads every t_0030 row for this record once; the per-column lookups below filter this
        ' in-memory table.
        tblt_Tin = Me.ta_t0030.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0030_tin"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                ' Any column carrying the prefix must end in three digits, because otherwise there
                ' is no item number to match against int001.
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            ' The comparison is late-bound between the int001 object and the integer; when several
            ' rows share an item number, only the first is used.
            Dim rows_Tin = From dr As Data.DataRow In tblt_Tin Where dr("int001") = intRowIndex
            If rows_Tin.Count() > 0 Then
                ' For example, column "t_0030_tin005" receives tin010 from the t_0030 row whose
                ' int001 is 5.
                drKaisouKihon(strFieldName) = rows_Tin(0)("tin010")
            End If
        Next
        Dim tblt_Mon As New System.Data.DataTable
        tblt_Mon = Me.ta_t0031.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0031_mon"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Mon = From dr As Data.DataRow In tblt_Mon Where dr("int001") = intRowIndex
            If rows_Mon.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Mon(0)("mon010")
            End If
        Next

        Dim tblt_Dat As New System.Data.DataTable
        ' Date values are needed by the constructor's added t_0032 columns, which end in 001, 002
        ' and 003, so rows with int001 1 to 3 supply them.
        tblt_Dat = Me.ta_t0032.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0032_dat"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If

            Dim rows_Dat = From dr As Data.DataRow In tblt_Dat Where dr("int001") = intRowIndex
            If rows_Dat.Count > 0 Then
                drKaisouKihon(strFieldName) = rows_Dat(0)("dat010")
            End If

        Next

        Dim tblt_Sin As New System.Data.DataTable
        tblt_Sin = Me.ta_t0033.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0033_sin"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Sin = From dr As Data.DataRow In tblt_Sin Where dr("int001") = intRowIndex
            If rows_Sin.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Sin(0)("sin010")
            End If
        Next

        Dim tblt_Int As New System.Data.DataTable
        tblt_Int = Me.ta_t0034.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0034_int"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_int = From dr As Data.DataRow In tblt_Int Where dr("int001") = intRowIndex
            If rows_int.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_int(0)("int010")
            End If
        Next
        Dim tblt_Ima As New System.Data.DataTable
        ' ima010 is copied as it comes from the table; TableFieldCreat gives "ima" columns the
        ' type Byte().
        tblt_Ima = Me.ta_t0035.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0035_ima"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Ima = From dr As Data.DataRow In tblt_Ima Where dr("int001") = intRowIndex
            If rows_Ima.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Ima(0)("ima010")
            End If
        Next

        Dim tblt_Vch As New System.Data.DataTable
        ' The t_0036 text values fill the five vch columns added in the constructor, using items
        ' 1, 2, 3, 10 and 18.
        tblt_Vch = Me.ta_t0036.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0036_vch"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Vch = From dr As Data.DataRow In tblt_Vch Where dr("int001") = intRowIndex
            If rows_Vch.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Vch(0)("vch010")
            End If
        Next

        Dim tblt_Tex As New System.Data.DataTable
        tblt_Tex = Me.ta_t0037.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0037_tex"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Tex = From dr As Data.DataRow In tblt_Tex Where dr("int001") = intRowIndex
            If rows_Tex.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Tex(0)("tex010")
            End If
        Next
        Dim tblt_Rea As New System.Data.DataTable
        tblt_Rea = Me.ta_t0038.GetDataBy_int000(bytKub, KojiID)
        strFieldHead = "t_0038_rea"
        For Each col As Data.DataColumn In cols
            strFieldName = col.ColumnName
            Dim intRowIndex As Integer = Me.RowIndexGet(strFieldName)
            If intRowIndex = -1 Then
                Throw New ArgumentException(String.Format("階層基本情報テーブルのフィールド名{0}の末尾の整数が取得できません", strFieldName))
            End If
            Dim rows_Rea = From dr As Data.DataRow In tblt_Rea Where dr("int001") = intRowIndex
            If rows_Rea.Count() > 0 Then
                drKaisouKihon(strFieldName) = rows_Rea(0)("rea010")
            End If
        Next


    End Sub

    ''' <summary>
    ''' Returns True when at least one t_0020 row exists with kub 1 and int000 equal to the 工事No
    ''' value; a missing key checks id 0.
    ''' </summary>
    Public Overrides Function DataReadCheck(ByRef dic As Dictionary(Of String, Object)) As Boolean
        Dim peo As New System.Data.DataTable
        Try
            Dim intDataID As Integer = CInt(cls_DicSyori.ValueGet(dic, "工事No", GetType(Integer), 0))
            '書庫情報取得
            peo = Me.ta_t0020.GetDataBy_int000(1, intDataID)
            If peo.Rows.Count = 0 Then
                Return False
            End If
        Catch ex As Exception
            Throw

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Performs the same existence check on t_0020 as the dictionary overload, applied directly to
    ''' intDataID.
    ''' </summary>
    Public Overloads Function DataReadCheck(ByVal intDataID As Integer, ByVal datDataSakusei As DateTime, ByVal intSekisanID As Integer) As Boolean

        Dim peo As New System.Data.DataTable
        Try
            '書庫情報取得
            peo = Me.ta_t0020.GetDataBy_int000(1, intDataID)
            If peo.Rows.Count = 0 Then
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds typed columns named in a semicolon-separated list. Empty entries, names already present
    ''' and names whose trailing three-digit number is not above zero are skipped without error. For
    ''' the rest, the type comes from the three characters just before that number.
    ''' </summary>
    Protected Overloads Sub TableFieldCreat(ByRef tbl As System.Data.DataTable, ByVal strAddFieldNames As String)
        Dim strSuffixes As String
        Try
            Dim strField() As String = strAddFieldNames.Split(";")
            For Each strFieldName As String In strField
                If strFieldName.Length > 0 Then
                    If tbl.Columns.Contains(strFieldName) = False Then
                        ' A name ending in "000" or in non-digits gets no column here, because
                        ' RowIndexGet returns 0 or -1 for it.
                        If RowIndexGet(strFieldName) > 0 Then

                            ' For "t_0032_dat002" (13 characters), Substring(7, 3) gives "dat", so
                            ' the column becomes DateTime.
                            strSuffixes = strFieldName.Substring(strFieldName.Length - 6, 3)
                            Dim myType As Type
                            Select Case strSuffixes
                                Case "tin"
                                    myType = GetType(Byte)
                                Case "dat"
                                    myType = GetType(DateTime)
                                Case "vch"
                                    myType = GetType(String)
                                Case "tex"
                                    myType = GetType(String)
                                Case "mon"
                                    myType = GetType(Decimal)
                                Case "sin"
                                    myType = GetType(Short)
                                Case "int"
                                    myType = GetType(Int32)
                                Case "rea"
                                    myType = GetType(Single)
                                Case "ima"
                                    myType = GetType(Byte())
                                Case Else
                                    ' An unknown type code stops the whole list: columns added
                                    ' earlier in the list stay, and later ones are not added.
                                    Throw New Exception("データ型の指定が存在しません。フィールド名が正しくない可能性があります。")
                            End Select

                            TableNewColumnAdd(tbl, strFieldName, myType)
                            Select Case strSuffixes
                                Case "tex"
                                    ' The length limit is applied only if the column now exists in
                                    ' the table.
                                    If tbl.Columns.Contains(strFieldName) Then
                                        tbl.Columns(strFieldName).MaxLength = 536870910
                                    End If
                                Case "vch"
                                    If tbl.Columns.Contains(strFieldName) Then
                                        tbl.Columns(strFieldName).MaxLength = 255
                                    End If
                            End Select

                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Returns the integer formed by the last three characters, or -1 when the name has three or
    ''' fewer characters or those characters do not parse; for example "t_0036_vch018" gives 18.
    ''' </summary>
    Private Function RowIndexGet(ByVal strFieldName As String) As Integer
        Dim myRowIndex As Integer = -1

        If strFieldName.Length > 3 Then
            If Integer.TryParse(strFieldName.Substring(strFieldName.Length - 3), myRowIndex) = False Then
                myRowIndex = -1
            End If
        End If
        Return myRowIndex
    End Function

    '''<summary>工事テンプレート情報を取得する</summary>
    Protected Function TableTemplateData(ByRef tbl As Data.DataTable, ByVal BytKub As Byte, ByVal intID As Integer,
                                          ByVal strCurrentPath As String, ByVal SelectedIDs As String) As Boolean

        Dim tblt0010 As DataSet_G2.t_0010DataTable
        Dim ta As New DataSet_G2TableAdapters.t_0010TableAdapter
        Dim strTabMei As String = ""
        Dim intTabIDNow As Short = -1
        Dim intGroupIDNow As Integer = -1
        Dim strGroupMei As String
        Dim intGroupParentID As Integer = -1
        Dim intID_Slct As Integer
        Try
            ' FillBy loads the rows into the dataset's own t_0010 table, so they are also returned
            ' in ds; GetDataBy loads a separate copy that all of the searches below use.
            ta.FillBy_int000(Me.ads_DataSet_G2.t_0010, BytKub, intID)
            tblt0010 = ta.GetDataBy_int000(BytKub, intID)
            '選択しているIDの明細データがあるタブとグループの出力をする

            Dim slctTemplateID() As String = SelectedIDs.Split(";")

            ' The query is deferred and captures intID_Slct, so each pass of the loop below
            ' re-runs it for the ID just parsed. A non-numeric ID, including the single empty
            ' entry produced when SelectedIDs is empty, is turned into -1 and matches only rows
            ' whose int001 is -1.
            Dim rowsTabDetail = From r As DataSet_G2.t_0010Row In tblt0010
                                Where r.int001 = intID_Slct
            ' IDs are not de-duplicated, so an ID listed twice produces its output rows twice.
            For Each strID As String In slctTemplateID
                If Integer.TryParse(strID, intID_Slct) = False Then
                    intID_Slct = -1
                End If
                For Each drTab As DataSet_G2.t_0010Row In rowsTabDetail

                    ' The typed accessors throw when the column is DBNull, so every matched row
                    ' needs sin002, and every non-tab row also needs sin003. A sin002 of -1 marks
                    ' a tab row, a sin003 of -1 marks a group row, and any other row is a file
                    ' row.
                    If drTab.sin002 = -1 Then
                        'タブの明細を見つけたのでタブとグループを検索する
                        intTabIDNow = drTab.sin020
                        strGroupMei = drTab.vch021
                        intGroupIDNow = drTab.int001
                        ' For a selected tab, every group row belonging to that tab number is
                        ' output in sin021 order, each parented to the tab row's int001; the tab
                        ' row itself is not added to tbl.
                        For Each drGroup As DataSet_G2.t_0010Row In From r As DataSet_G2.t_0010Row In tblt0010
                                                             Where Not r.IsNull("sin003") AndAlso r("sin003") = -1 AndAlso Not r.IsNull("sin002") AndAlso
                                                                                    r("sin002") = intTabIDNow
                                                             Order By r("sin021")
                            TableTemplate_Group(tbl, drGroup, intGroupIDNow, strGroupMei, tblt0010, strCurrentPath)

                        Next
                    Else
                        If drTab.sin003 = -1 Then
                            'グループだった場合
                            intTabIDNow = drTab.sin002
                            ' A selected group is parented to its tab's int001, which
                            ' TableTemplate_TabIDGet requires to be unique, so a missing or
                            ' duplicated tab row throws here.
                            intGroupIDNow = TableTemplate_TabIDGet(tblt0010, intTabIDNow)
                            strGroupMei = TableTemplate_TabMeiGet(tblt0010, intGroupIDNow)
                            TableTemplate_Group(tbl, drTab, intGroupIDNow, strGroupMei, tblt0010, strCurrentPath)
                        Else
                            'ファイル明細の場合
                            strTabMei = sk_DB.DBStr(drTab("vch012"))
                            ' A file row's vch012 holds the name of its group, and its sin002
                            ' holds the tab number; when no group matches, the file is parented to
                            ' -1.
                            intGroupParentID = TableTemplate_GroupIDGet(tblt0010, drTab.sin002, strTabMei)
                            TableTemplate_FileMeisaiAdd(tbl, drTab, intGroupParentID, strTabMei, strCurrentPath)
                        End If
                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            ' Every failure in this method is wrapped with one message, and the original exception
            ' is kept as the inner exception.
            Throw New Exception("工事書類テンプレート情報取得エラー", ex)
        End Try
    End Function
    ''' <summary>
    ''' Outputs a group row followed by its files. Files are the rows with the same tab number
    ''' (sin002), a sin003 other than -1 and vch012 equal to this group's vch010 name. They are
    ''' added in sin021 order, under the group's int001, and are given a folder named after the
    ''' group.
    ''' </summary>
    Protected Sub TableTemplate_Group(ByRef tbl As System.Data.DataTable,
                                              ByVal dr_t0010 As DataSet_G2.t_0010Row,
                                              ByVal intParentID As Integer,
                                              ByVal strTabMei As String,
                                              ByVal tbl_t0010 As DataSet_G2.t_0010DataTable,
                                              ByVal strCurrentPath As String)
        Dim strGroupMei As String = ""
        Dim intGroupIDNow As Integer = -1
        Dim intTabIDNow As Short = -1
        Try
            ' The group row must be added before its files, because each file's Line is counted
            ' from the rows already present under the same ParentID.
            TableTemplate_GroupMeisaiAdd(tbl, dr_t0010, intParentID, strTabMei, tbl_t0010)
            strGroupMei = sk_DB.DBStr(dr_t0010("vch010"))
            intTabIDNow = dr_t0010.sin002
            intGroupIDNow = dr_t0010.int001
            Dim rowsGroup As IEnumerable(Of DataSet_G2.t_0010Row) = From r As DataSet_G2.t_0010Row In tbl_t0010
                                                          Where Not r.Issin002Null AndAlso r.sin002 = intTabIDNow AndAlso Not r.Issin003Null AndAlso r.sin003 <> -1 AndAlso
                            Not r.Isvch012Null AndAlso r.vch012 = strGroupMei
                                                          Order By r("sin021")
            For Each drFile As DataSet_G2.t_0010Row In rowsGroup
                TableTemplate_FileMeisaiAdd(tbl, drFile, intGroupIDNow, strGroupMei, strCurrentPath)

            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Protected Sub TableTemplate_GroupMeisaiAdd(ByRef tbl As System.Data.DataTable,
                                              ByVal dr_t0010 As DataSet_G2.t_0010Row,
                                              ByVal intParentID As Integer,
                                              ByVal strTabName As String,
                                              ByVal tbl_t0010 As DataSet_G2.t_0010DataTable)
        Dim sin021 As Short = -1
        Try
            Dim intRows As Integer = (From dr In tbl Where (dr("ParentID") = intParentID)).Count

            If Not dr_t0010.Issin021Null Then
                ' When sin021 is null it stays -1, and both label lookups then return an empty
                ' string.
                sin021 = dr_t0010("sin021")
            End If
            Dim drNew As System.Data.DataRow = tbl.NewRow

            drNew("ID1") = dr_t0010("int001")
            drNew("ID2") = 0
            drNew("ParentID") = intParentID
            drNew("Line") = intRows + 1
            drNew("Kubun") = 0

            drNew("t_0010_vch010") = dr_t0010("vch010")
            ' The same sin021 value feeds two different mappings: a document category here and a
            ' submission target for t_0010_sin021 below.
            drNew("t_0010_Kubun") = TableTemplate_DataKubunGet(sin021)
            drNew("t_0010_vch011") = dr_t0010("vch011")
            drNew("t_0010_vch012") = dr_t0010("vch012")
            drNew("t_0010_vch021") = dr_t0010("vch021")
            drNew("t_0010_sin021") = TableTemplate_DataTeisyutusakiGet(sin021)
            drNew("t_0010_dat010") = dr_t0010("dat010")

            tbl.Rows.Add(drNew)

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Maps 0 and 1 to the two submission-target labels; any other value, including the -1 used for
    ''' null, gives an empty string.
    ''' </summary>
    Protected Function TableTemplate_DataTeisyutusakiGet(ByVal sin021 As Short) As String
        Dim strTeisyutusakiGet As String = ""
        Select Case sin021
            Case 0
                strTeisyutusakiGet = "発注者"
            Case 1
                strTeisyutusakiGet = "受注者"
            Case Else
                strTeisyutusakiGet = ""
        End Select
        Return strTeisyutusakiGet
    End Function
    ''' <summary>
    ''' Maps 0 to 3 to document category labels; any other value gives an empty string.
    ''' </summary>
    Protected Function TableTemplate_DataKubunGet(ByVal sin021 As Short) As String
        Dim strDataKubunGet As String = ""
        Select Case sin021
            Case 0
                strDataKubunGet = "未設定"
            Case 1
                strDataKubunGet = "打ち合わせ簿"
            Case 2
                strDataKubunGet = "施工計画書"
            Case 3
                strDataKubunGet = "その他"
            Case Else
                strDataKubunGet = ""
        End Select
        Return strDataKubunGet
    End Function

    ''' <summary>
    ''' Finds the tab row for a tab number: sin000 = 1, sin002 = -1 and sin020 equal to the
    ''' argument. It returns that row's int001 only when exactly one row matches, and throws when
    ''' none or several do.
    ''' </summary>
    Protected Function TableTemplate_TabIDGet(ByVal tbl_t0010 As DataTable, ByVal sin020 As Short) As Integer
        '該当の明細データを取得
        Dim intTabID As Integer = -1
        Try
            Dim rowsTab = From r As Data.DataRow In tbl_t0010 Where r("sin000") = 1 AndAlso r("sin002") = -1 AndAlso r("sin020") = sin020
            Select Case rowsTab.Count
                Case 1
                    intTabID = rowsTab(0)("int001")
                Case 0
                    intTabID = -1
                    Throw New ApplicationException("タブの明細データが存在しません")
                Case Else
                    Throw New ApplicationException("タブの明細データが複数存在します")
            End Select
            Return intTabID
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns vch021 from the first row with the given int001 and sin002 = -1, or an empty string
    ''' when there is none.
    ''' </summary>
    Protected Function TableTemplate_TabMeiGet(ByVal tbl_t0010 As DataTable, ByVal int001 As Integer) As String
        '該当の明細データを取得
        Dim strGroupMei As String = ""
        Try
            Dim rowsGroup = From r As Data.DataRow In tbl_t0010 Where r("int001") = int001 And r("sin002") = -1
            If rowsGroup.Count() > 0 Then
                strGroupMei = rowsGroup(0)("vch021")
            Else
                strGroupMei = ""
            End If
            Return strGroupMei
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 when there is no match and throws when more than one group row (sin003 = -1)
    ''' matches the tab number and group name.
    ''' </summary>
    Protected Function TableTemplate_GroupIDGet(ByVal tbl_t0010 As DataSet_G2.t_0010DataTable, _
                                               ByVal sin020 As Short, ByVal strGroupMei As String) As Integer
        '該当の明細データを取得
        Dim intGroupID As Integer = -1
        ' A group is matched on its own name in vch010, while files refer to the group through
        ' vch012. The query is deferred, so it runs at the Count below, inside the Try.
        Dim rowsGroup = From r As DataSet_G2.t_0010Row In tbl_t0010 Where Not r.IsNull("sin002") AndAlso r("sin002") = sin020 AndAlso Not r.IsNull("sin003") AndAlso r("sin003") = -1 AndAlso Not r.IsNull("vch010") AndAlso r("vch010") = strGroupMei

        Try
            Select Case rowsGroup.Count
                Case 1
                    intGroupID = rowsGroup(0).int001
                Case 0
                    intGroupID = -1
                Case Else
                    intGroupID = -1
                    Throw New ApplicationException(String.Format("グループ:{0}の明細データが複数存在します", strGroupMei))
            End Select
            Return intGroupID
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Appends a Kubun 1 file row with an output folder and file name. tbl must be a Table_Template
    ''' table, because the new row is cast to Table_TemplateRow. Line is one more than the number of
    ''' rows already under the same ParentID.
    ''' </summary>
    Protected Sub TableTemplate_FileMeisaiAdd(ByRef tbl As System.Data.DataTable,
                                              ByVal dr_t0010 As DataSet_G2.t_0010Row,
                                              ByVal ParentID As Integer,
                                              ByVal GroupMei As String, ByVal strCurrentPath As String)
        Try
            Dim row_Template As DataSet_G2.Table_TemplateRow = DirectCast(tbl.NewRow(), DataSet_G2.Table_TemplateRow)
            Dim strDataMei As String = sk_DB.DBStr(dr_t0010("vch010"))
            Dim tbl_t0010 As DataSet_G2.t_0010DataTable = DirectCast(dr_t0010.Table, DataSet_G2.t_0010DataTable)
            Dim int000 As Integer = dr_t0010.int000
            Dim strExtention As String = sk_DB.DBStr(dr_t0010("vch000"))
            Dim rowsGroup = From r As System.Data.DataRow In tbl
                            Where r("ParentID") = ParentID
            Dim intRows As Integer = rowsGroup.Count

            row_Template.ID1 = dr_t0010.int001
            row_Template.ID2 = 0
            row_Template.ParentID = ParentID
            row_Template.Line = intRows + 1
            row_Template.Kubun = 1
            row_Template.t_0010_vch010 = strDataMei

            ' Invalid characters in the group name are replaced before the name is combined with
            ' the output path; for example, group "A/B" under "out" gives the folder "out\A_B" on
            ' Windows.
            row_Template.file_path = System.IO.Path.Combine(strCurrentPath, ValidFileName(GroupMei))
            ' The extension comes from vch000; for example, data name "x:y" with "pdf" gives
            ' "x_y.pdf", and an empty extension leaves a trailing dot.
            row_Template.file_name =
                       ValidFileName(strDataMei) & "." & strExtention


            tbl.Rows.Add(row_Template)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region "カード情報"

    '''<summary>工事カード情報を取得する</summary>
    Protected Function TableCardData(ByRef tbl As System.Data.DataTable, ByVal BytKub As Byte, ByVal intID As Integer) As Boolean


        ' These hold the table number, item number and date format of the current card name's
        ' s_0001 entry.
        Dim int000 As Integer = -1
        Dim int001 As Integer = -1
        Dim vch020 As String = ""

        Dim ta As New DataSet_G2TableAdapters.s_0001TableAdapter
        Dim tblt0036 As DataSet_G2.s_0001DataTable
        Try
            ' Names come from the definition document when XMLTeigi is set, and from the fixed
            ' fallback list otherwise.
            Dim tblCardDataNames As List(Of String) = TableCardDataNameGet(Me.XMLTeigi)
            For Each NameNow As String In tblCardDataNames
                ' s_0001 maps a card name to its source table (int000), item number (int001) and
                ' date format (vch020). A name without exactly one entry is skipped without adding
                ' a row.
                tblt0036 = ta.GetDataBy_vch010(NameNow)
                If tblt0036.Rows.Count = 1 Then
                    int000 = tblt0036(0).int000
                    int001 = tblt0036(0).int001
                    vch020 = tblt0036(0).vch020
                    ' The argument order shifts the values: the s_0001 int000 becomes the table
                    ' number, while the record id intID is passed as the int000 parameter.
                    If TableCardDataAdd(tbl, NameNow, int000, BytKub, intID, int001, vch020) = False Then
                        Return False

                    End If
                End If
            Next

            Return True
        Catch ex As Exception
            ' Any failure is wrapped with one message, and the cause is kept as the inner
            ' exception.
            Throw New Exception("工事書類カード情報取得エラー", ex)
        End Try

    End Function
    Protected Function TableCardDataNameGet() As List(Of String)
        ' The fallback list holds ten card names, used when no definition document is set.
        Dim strCardDataNameList As String = "工事名;路線名;工事場所;発注元名;入力者名;工期年月日(開始);工期年月日(終了);更新日;共同企業体名;会社名"

        Return strCardDataNameList.Split(";").ToList
    End Function
    Protected Function TableCardDataNameGet(ByVal xmlDoc As System.Xml.Linq.XDocument) As List(Of String)
        Dim strDataNames As New List(Of String)
        Dim strDataName As String
        Try
            If xmlDoc Is Nothing Then
                Return TableCardDataNameGet()
            Else

                ' Every テーブル element is expected to carry a テーブル attribute, since its Value is
                ' read without a check. When no element names Table_Card, the result is an empty
                ' list and no card rows are produced, with no fallback.
                Dim q = From el As System.Xml.Linq.XElement In xmlDoc.Descendants("テーブル")
                        Where el.Attribute("テーブル").Value = "Table_Card"


                ' Takes the 比較文字列 values in document order, dropping empty strings and repeats.
                For Each elName As Xml.Linq.XElement In q.Descendants("比較文字列")
                    strDataName = elName.Value
                    If strDataName.Length > 0 Then
                        If strDataNames.Contains(strDataName) = False Then strDataNames.Add(strDataName)
                    End If
                Next
            End If

        Catch ex As Exception
            Throw
        End Try
        Return strDataNames
    End Function
    ''' <summary>
    ''' Reads one value from the typed table chosen by tableNo, for the given record (int000) and
    ''' item (int001), and appends one card row with the value as text. A table number outside 30 to
    ''' 38 is logged as a warning and still produces a row with an empty value.
    ''' </summary>
    Protected Function TableCardDataAdd(ByRef tbl As System.Data.DataTable, ByVal strDataName As String, ByVal tableNo As G2_CardTableNo, ByVal BytKub As Byte, ByVal int000 As Integer, ByVal int001 As Integer, ByVal vch020 As String) As Boolean

        Dim tblData As System.Data.DataTable
        Dim strFieldName As String = ""
        Try
            Select Case tableNo
                Case G2_CardTableNo.t0030_Byte
                    tblData = ta_t0030.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "tin010"
                Case G2_CardTableNo.t0031_Money
                    tblData = ta_t0031.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "mon010"
                Case G2_CardTableNo.t0032_DataTime
                    tblData = ta_t0032.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "dat010"
                Case G2_CardTableNo.t0033_SmallInt
                    tblData = ta_t0033.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "sin010"
                Case G2_CardTableNo.t0034_Integer
                    tblData = ta_t0034.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "int010"
                Case G2_CardTableNo.t0035_OLEobject
                    tblData = ta_t0035.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "ima010"
                Case G2_CardTableNo.t0036_Text
                    tblData = Me.ta_t0036.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "vch010"
                Case G2_CardTableNo.t0037_Memo
                    tblData = Me.ta_t0037.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "tex010"
                Case G2_CardTableNo.t0038_Single
                    tblData = Me.ta_t0038.GetDataBy_int000int001(BytKub, int000, int001)
                    strFieldName = "rea010"


                Case Else
                    '明細データ、文字情報以外のファイル
                    myFilelog.Append(
                        String.Format("該当のテーブルNo:{0}は対応していません。(テーブルt_{0:0000}はTable_Cardのデータではありません", CInt(tableNo)),
                        EventLogEntryType.Warning, 1)
                    tblData = New System.Data.DataTable

            End Select

            Dim drAdd As System.Data.DataRow = tbl.NewRow()
            drAdd.Item("ID1") = tableNo
            ' ID2 is a running sequence based on the rows already in tbl, so card rows are
            ' numbered 1, 2, 3 in the order they are added.
            drAdd.Item("ID2") = tbl.Rows.Count() + 1
            drAdd.Item("ParentID") = int000
            drAdd.Item("Line") = int001
            drAdd.Item("Kubun") = BytKub
            drAdd.Item("DataName") = strDataName
            drAdd.Item("DataValue") = ""
            ' A value is copied only when exactly one source row matches; with no row, several
            ' rows or DBNull, DataValue stays empty.
            If tblData.Rows.Count() = 1 Then
                Dim value As Object
                value = tblData.Rows(0)(strFieldName)
                If IsDBNull(value) Then
                    drAdd("DataValue") = ""
                Else
                    If tableNo = G2_CardTableNo.t0032_DataTime Then
                        Dim dateValue As Date = DirectCast(value, Date)
                        ' Dates are formatted by vch020. In "yyyy/MM/dd" the slash is replaced by
                        ' the current culture's date separator, "imdate_imtime" uses the culture's
                        ' default date and time format, and any other code leaves DataValue empty.
                        Select Case vch020
                            Case "imdate"
                                drAdd("DataValue") = dateValue.ToString("yyyy/MM/dd")
                            Case "imdate_imtime"
                                drAdd("DataValue") = dateValue.ToString()
                            Case "imtime"
                                drAdd("DataValue") = dateValue.ToLongTimeString()
                        End Select
                    Else
                        ' Non-date values use their default ToString, which is also
                        ' culture-dependent for Decimal and Single.
                        drAdd("DataValue") = value.ToString

                    End If

                End If

            End If


            tbl.Rows.Add(drAdd)
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Must be set before DataRead for card names to come from the definition; when it is left as
    ''' Nothing, the fixed list is used.
    ''' </summary>
    Friend Property XMLTeigi() As System.Xml.Linq.XDocument
        Get
            Return Me.xmlDocTeigi
        End Get
        Set(ByVal value As System.Xml.Linq.XDocument)
            Me.xmlDocTeigi = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces every character that the platform forbids in file names with an underscore; for
    ''' example, "a:b" becomes "a_b" on Windows.
    ''' </summary>
    Public Function ValidFileName(ByVal s As String) As String
        Dim cc() As Char = System.IO.Path.GetInvalidFileNameChars()
        Dim rS As String = s
        For Each c As Char In cc
            rS = rS.Replace(c, "_")
        Next

        Return rS
    End Function
#End Region

    ''' <summary>
    ''' The values equal the numbers of the typed tables, so an s_0001 int000 of 36 selects t_0036,
    ''' and CInt of a value gives the table number used in the log message.
    ''' </summary>
    Public Enum G2_CardTableNo
        t0030_Byte = 30
        t0031_Money = 31
        t0032_DataTime = 32
        t0033_SmallInt = 33
        t0034_Integer = 34
        t0035_OLEobject = 35
        t0036_Text = 36
        t0037_Memo = 37
        t0038_Single = 38
    End Enum

End Class
