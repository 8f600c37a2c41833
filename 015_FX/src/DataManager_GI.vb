' Loads GI data through table adapters into one DataSet_GI and flattens related rows into wide
' records for output. The constructor adds suffixed T031 columns to Table_KaisouKihon and maps
' company-info labels to T330 column names. DataSelectRead or DataRead then fill the base table,
' pull company values through GIUserDataGet, write them into rows with GIUserDataAdd and copy T031
' values into the suffixed columns. DataRead also builds Table_kaisoumeisai with a query chosen by
' SekkeisyoMDBVersionGet, sorts it through KaisoTableHenkan and derives codes for each row.
' DataReadCheck and MDCDataGet work on the parameter dictionary before a read: one confirms the
' data exists and matches the creation date, the other redirects the database path to a companion
' file.
Imports SKCommon
Imports SK

''' <summary>GI用データマネージャークラス</summary>
Public Class DataManager_GI
    Inherits DataManager

    ''' <summary>階層Data</summary>
    Protected ads_DataSet_GI As DataSet_GI
    ''' <summary>
    ''' Adapters shared by all read methods of this instance; each read fills or queries them into
    ''' ads_DataSet_GI.
    ''' </summary>
    Protected ta_KaisouKihon As New FX.DataSet_GITableAdapters.Table_KaisouKihonTableAdapter
    Protected ta_KaisouMeisai As New FX.DataSet_GITableAdapters.Table_kaisoumeisaiTableAdapter
    Protected ta_T031 As New FX.DataSet_GITableAdapters.T031TableAdapter

    '2016/07 Add Start
    ''' <summary>設計書会社名</summary>
    Protected m_Syamei As String
    ''' <summary>設計書代表者名</summary>
    Protected m_Shimei As String
    ''' <summary>設計書住所</summary>
    Protected m_Address As String
    ''' <summary>設計書電話番号</summary>
    Protected m_TEL As String
    ''' <summary>設計書FAX番号</summary>
    Protected m_FAX As String

    ''' <summary>
    ''' Label-to-value map filled by GIUserDataGet; it starts with an empty string for each label,
    ''' so GIUserDataAdd writes blanks when no values have been loaded.
    ''' </summary>
    Protected Shadows hs_CompanyInfo As Hashtable    'GI出力項目(S000) 会社名/住所/電話番号/FAX/従業員氏名 Key：S000より取得したフィールド名
    ''' <summary>
    ''' Label-to-column map, e.g. 出力会社名 to T330_M001; it has the same keys as hs_CompanyInfo, which
    ''' GIUserDataAdd relies on when it looks up the column for each value.
    ''' </summary>
    Protected Shadows hs_CompanyInfoField As Hashtable   'GI出力項目(S000) 会社名/住所/電話番号/FAX/従業員氏名 Key：T330_MXXX
    '2016/07 Add End

    Private cls_dalviLin As New FenleTra.Common.ObraNex.DalviLin

    Sub New()
        MyBase.New()
        str_SystemID = "GI"

        ' The dataset must exist before TableFieldCreat runs, because that method reads its
        ' Table_KaisouKihon and T031 tables.
        ads_DataSet_GI = New DataSet_GI
        TableFieldCreat()


        '2016/07 Add Start
        Dim s_GIUserTableFieldList() As String = {"出力会社名=T330_M001", "出力住所=T330_M002", "出力氏名=T330_M003", _
                                                  "出力TEL=T330_M004", "出力FAX=T330_M005"} 'GI出力項目(S000) 
        Me.hs_CompanyInfo = New Hashtable
        Me.hs_CompanyInfoField = New Hashtable
        Dim key As String
        Dim value As String
        ' Each entry is split on "="; an entry that does not split into exactly two parts is
        ' skipped, and a repeated label keeps its first column because existing keys are left
        ' unchanged.
        For Each kvpField In s_GIUserTableFieldList
            If kvpField.Split("=").Count = 2 Then
                key = kvpField.Split("=")(0)        'Cマスタのフィールド
                value = kvpField.Split("=")(1)      'GI出力項目のフィールド

                If hs_CompanyInfo.ContainsKey(key) Then
                Else
                    hs_CompanyInfo.Add(key, "")
                End If
                If hs_CompanyInfoField.ContainsKey(key) Then
                Else
                    hs_CompanyInfoField.Add(key, value)
                End If
            End If
        Next
        '2016/07 Add End
    End Sub

    ''' <summary>データを取得する</summary>
    ''' <param name="ds">データ格納先Dataset</param>
    ''' <returns>False:エラー True:正常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function DataSelectRead(ByRef ds As System.Data.DataSet) As Boolean
        Try
            Me.ta_KaisouKihon.Fill(ads_DataSet_GI.Table_KaisouKihon)
            Me.ta_T031.Fill(ads_DataSet_GI.T031)
            '2016/07 Add Start            '自社情報の取得
            GIUserDataGet()
            '2016/07 Add End

            Dim T030_L000 As Integer
            ' Only summary rows with Kubun 1 and a non-null T030_L000 receive company info and
            ' T031 values.
            Dim qrKaisou = From a In ads_DataSet_GI.Table_KaisouKihon Where a.Kubun = 1 AndAlso Not a.IsT030_L000Null

            ' The LINQ query is deferred and captures the T030_L000 variable, so each pass of the
            ' outer loop below runs it again with the current row's key; L001 is limited to 0
            ' through 3 because TableFieldCreat only creates suffixes 0 to 3.
            Dim qrT031 = From a In ads_DataSet_GI.T031 Where a.L000 = T030_L000 AndAlso a.L001 < 4 AndAlso a.L001 >= 0

            Dim T031_L001 As Integer

            For Each drKaisou In qrKaisou
                T030_L000 = drKaisou.T030_L000

                '2016/07 Add Start　自社情報をテーブルに書込む
                GIUserDataAdd(drKaisou)
                '2016/07 Add End

                For Each drT031 In qrT031
                    T031_L001 = drT031.L001
                    For Each clmnT031 As DataColumn In ads_DataSet_GI.T031.Columns
                        Dim s_Field As String = clmnT031.ColumnName
                        ' L001 picks the suffix: a T031 row with L001 = 2 writes each of its
                        ' columns into the matching column with suffix _2 in the summary row.
                        Dim s_NewField As String = KaisouKihonNewFieldName(clmnT031, T031_L001)
                        drKaisou.Item(s_NewField) = drT031.Item(s_Field)
                    Next
                Next
            Next
            ds = ads_DataSet_GI

        Catch ex As Exception
            Throw
        End Try
        ' Returns True whenever no exception occurs; errors reach the caller through the rethrow.
        Return True
    End Function

    ''' <summary>データを取得する(オーバーライドメソッド)</summary>
    ''' <param name="ds">データ格納先Dataset</param>
    ''' <param name="dicPrm">入出力情報を持つディクショナリータイプ変数</param>
    ''' <returns>True:処理正常終了、False:エラー</returns>
    ''' <remarks>データ取得処理を行うメソッド</remarks>
    Public Overrides Function DataRead(ByRef ds As System.Data.DataSet _
                                             , ByRef dicPrm As Dictionary(Of String, Object)) As Boolean
        Dim rtn As Boolean = False
        Try
            ' Missing parameters default to 0 for the numbers and to Now for the creation date;
            ' the date is kept in dat_DataSakusei, which DataReadCheck compares against.
            Me.int_DataID = CType(Me.cls_DicSyori.ValueGet(dicPrm, "工事No", GetType(Integer), 0), Integer)
            Me.int_SekisanID = CType(Me.cls_DicSyori.ValueGet(dicPrm, "積算No", GetType(Integer), 0), Integer)
            '2011.04.06 Add Start
            Me.dat_DataSakusei = CType(Me.cls_DicSyori.ValueGet(dicPrm, "作成日", GetType(DateTime), Now), DateTime)
            '2011.04.06 Add End

            rtn = Me.DataRead(ds, int_DataID, dat_DataSakusei, int_SekisanID)

        Catch ex As Exception
            Throw
        End Try
        Return rtn
    End Function

    Public Overloads Function DataRead(ByRef ds As System.Data.DataSet, intDataID As Integer, datDataSakusei As DateTime, intSekisanID As Integer) As Boolean
        Dim cls_KaisoTableHenkan As New KaisoTableHenkan
        Try
            '設計書mdbのバージョン取得
            Dim sgxMDBVersion As Integer = Me.SekkeisyoMDBVersionGet()

            Me.ta_KaisouKihon.FillBy_T030L000(ads_DataSet_GI.Table_KaisouKihon, intDataID)
            ' Company info and the output time are added only when the construction number matched
            ' a summary row; GIUserDataAdd fills just the first row, while OutPutDateTimeDataAdd
            ' stamps every row.
            If ads_DataSet_GI.Table_KaisouKihon.Rows.Count > 0 Then
                '2016/07 Add Start            '自社情報の取得
                GIUserDataGet()
                '2016/07 Add End

                '2016/07 Add Start　自社情報をテーブルに書込む
                Me.GIUserDataAdd(ads_DataSet_GI.Table_KaisouKihon.Item(0))


                '出力日時書込み
                Dim tblOut As DataTable = ads_DataSet_GI.Table_KaisouKihon
                Me.OutPutDateTimeDataAdd(tblOut, DateAndTime.Now)
                '2016/07 Add End
            End If

            Me.ta_T031.FillByID(Me.ads_DataSet_GI.T031, intDataID, intSekisanID)

            ' Only the first T031 row is copied, into the _0 columns of the first summary row;
            ' this path never writes suffixes 1 to 3.
            If ads_DataSet_GI.Table_KaisouKihon.Rows.Count > 0 AndAlso ads_DataSet_GI.T031.Rows.Count > 0 Then
                For Each clmnT031 As DataColumn In ads_DataSet_GI.T031.Columns
                    Dim s_Field As String = clmnT031.ColumnName
                    Dim s_NewField As String = KaisouKihonNewFieldName(clmnT031, 0)
                    ads_DataSet_GI.Table_KaisouKihon.Item(0).Item(s_NewField) = ads_DataSet_GI.T031.Item(0).Item(clmnT031.ColumnName)
                Next
            End If

            Dim dtTa_KaisouMeisai As New DataTable

            ' The two cases cover every integer, so one query always runs: version 19 and above
            ' use GetDataByID, and everything lower uses the version 18 query.
            Select Case sgxMDBVersion
                Case Is >= 19
                    dtTa_KaisouMeisai = Me.ta_KaisouMeisai.GetDataByID(intDataID, intSekisanID)
                Case Is <= 18
                    dtTa_KaisouMeisai = Me.ta_KaisouMeisai.GetDataByID_MDBVer18(intDataID, intSekisanID)
            End Select

            ' Cleared first so that rows from an earlier read on this instance don't stay in the
            ' sorted output.
            Me.ads_DataSet_GI.Table_kaisoumeisai.Clear()
            cls_KaisoTableHenkan.TableSortSub(dtTa_KaisouMeisai, "ParentID", "ID1", "Line", 0, ads_DataSet_GI.Table_kaisoumeisai, 1)
            ' CheckGassan decides which pair of sorting passes follows the first pass; each branch
            ' passes its own argument set to KaisoTableHenkan.
            If Me.CheckGassan(dtTa_KaisouMeisai) = True Then
                cls_KaisoTableHenkan.TableSortSubGassan(dtTa_KaisouMeisai, "ParentID", "ID1", "Line", 1, ads_DataSet_GI.Table_kaisoumeisai, 4)
                cls_KaisoTableHenkan.TableSortSub(dtTa_KaisouMeisai, "ParentID", "ID1", "Line", 5, ads_DataSet_GI.Table_kaisoumeisai, 2)
            Else
                cls_KaisoTableHenkan.TableSortSub(dtTa_KaisouMeisai, "ParentID", "ID1", "Line", 1, ads_DataSet_GI.Table_kaisoumeisai, 4)
                cls_KaisoTableHenkan.TableSortSub(dtTa_KaisouMeisai, "ParentID", "ID1", "Line", 2, ads_DataSet_GI.Table_kaisoumeisai, 2)
            End If

            ' Rows with ID1 10 or 20 stay in the table but are marked with Kubun 3 instead of
            ' being removed.
            Dim qrDeletTarget = From a In ads_DataSet_GI.Table_kaisoumeisai Where a("ID1") = 10 Or a("ID1") = 20
            For Each dr In qrDeletTarget
                dr.Kubun = 3        '論理ダミー
            Next

            Me.KaisouMeisaiTableValueSet(ads_DataSet_GI.Table_kaisoumeisai)

            ds = Me.ads_DataSet_GI

        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns True as soon as a top-level row (ParentID 0) has ID1 above 10. For example,
    ''' top-level ID1 values 5 and 12 give True, values 5 and 10 give False, and an empty table
    ''' gives False.
    ''' </summary>
    Private Function CheckGassan(tbl As DataTable) As Boolean
        Dim rtn As Boolean
        Dim strField As String
        Dim strIDField As String
        Try
            rtn = False
            strField = "ParentID"
            strIDField = "ID1"
            Dim qr = From a In tbl Where a(strField) = 0
            For Each dr In qr
                If dr(strIDField) > 10 Then      '使っては行けないコードがある場合
                    rtn = True
                    Exit For
                End If
            Next


        Catch ex As Exception
            Throw
        End Try
        Return rtn
    End Function

    ''' <summary>データ取得前の処理内容(基本的にはデータ有無をチェックする)</summary>
    ''' <param name="dic">パラメータ保持Dictionary</param>
    ''' <returns>True:処理正常終了、False:異常終了</returns>
    ''' <remarks>各システムにて実装</remarks>
    Public Overrides Function DataReadCheck(ByRef dic As System.Collections.Generic.Dictionary(Of String, Object)) As Boolean

        Try
            Dim dt As New System.Data.DataTable
            Dim intKoujiID As Integer
            Dim intsekkeiID As Integer
            Dim dbCnt As New FenleTra.Common.SkDB.SkDB
            Dim strPrm As String

            ' The IDs come from the dictionary, but the date compared below comes from
            ' dat_DataSakusei, so that field must already hold the expected creation date, as
            ' DataRead(ds, dicPrm) sets it.
            intKoujiID = CType(Me.cls_DicSyori.ValueGet(dic, "工事No", 0), Integer)
            intsekkeiID = CType(Me.cls_DicSyori.ValueGet(dic, "積算No", 0), Integer)
            dt = Me.ta_T031.GetDataByID(intKoujiID, intsekkeiID)
            ' With no T031 row for these IDs the check fails and no date comparison is made.
            If dt.Rows.Count = 0 Then
                Return False
            End If


            strPrm = dbCnt.DBStr(dt(0).Item("M900"))
            ' Only the first row's M900 text is checked. When it holds no 作成日 value the check
            ' passes; otherwise only calendar dates are compared, so 10:00 and 18:00 on the same
            ' day match. A value that DateTime.Parse cannot read raises an exception to the
            ' caller.
            Dim sDate As String = cls_dalviLin.PrmGet(strPrm, "作成日")
            If sDate.Length > 0 Then
                Dim datSekkeisyo As DateTime = DateTime.Parse(sDate)

                If Me.dat_DataSakusei.Date = datSekkeisyo.Date Then
                Else
                    Return False
                End If
            End If

        Catch ERR As Exception
            Throw
        End Try
        Return True
    End Function

    Protected Overrides Sub TableFieldCreat()
        Dim i As Integer
        ' The four column sets, suffixes 0 to 3, match the L001 range that DataSelectRead accepts.
        For i = 0 To 3
            TableFieldAdd(ads_DataSet_GI.Table_KaisouKihon, ads_DataSet_GI.T031, i)
        Next
    End Sub

    Protected Sub TableFieldAdd(ByRef tbl As DataTable, tblRef As DataTable, Optional intEdaNo As Integer = -1)
        Dim addFieldName As String
        Dim newFieldName As String

        For Each clmnRef As DataColumn In tblRef.Columns
            addFieldName = clmnRef.ColumnName

            ' A T031 column L001 with intEdaNo 2 becomes T031_L001_2 in the target table.
            newFieldName = KaisouKihonNewFieldName(clmnRef, intEdaNo)
            Me.TableNewColumnAdd(tbl, newFieldName, clmnRef.DataType)
        Next
    End Sub

    Protected Function KaisouKihonNewFieldName(clmn As DataColumn, Optional intEdaNo As Integer = -1) As String
        Dim rtn As String

        Try
            ' A suffix is added only when intEdaNo is zero or more; the default -1 gives an
            ' unsuffixed name such as T031_L001.
            If intEdaNo >= 0 Then
                rtn = clmn.Table.TableName & "_" & clmn.ColumnName & "_" & intEdaNo.ToString
            Else
                rtn = clmn.Table.TableName & "_" & clmn.ColumnName
            End If

        Catch ex As Exception
            Throw
        End Try

        Return rtn
    End Function

    ''' <summary>GI製品ユーザー情報の取得</summary>
    Protected Overridable Sub GIUserDataGet()                        '2016/07 Add
        Dim autGI As New FX.DataSet_GITableAdapters.S000TableAdapter
        Dim taBASEPOINT As FX.DataSet_GITableAdapters.T330TableAdapter

        Try

            ' Values are fetched only when the registry value exists; otherwise hs_CompanyInfo
            ' keeps what it held before, which is empty strings on first use.
            If CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\ct\setup", "path", Nothing)) <> Nothing Then

                taBASEPOINT = New FX.DataSet_GITableAdapters.T330TableAdapter

                ' The keys are copied to a list first, because assigning hs_CompanyInfo(strKey)
                ' while enumerating the Hashtable itself would invalidate the enumerator.
                Dim lstKey As List(Of String) = New List(Of String) 'S000のキーリスト
                ''hashCompanyInfoTableに定義されたS000フィールドをlstKeyへ移行
                For Each item As System.Collections.DictionaryEntry In hs_CompanyInfo
                    lstKey.Add(item.Key.ToString)
                Next

                Dim strValue As String

                '会社名/住所/電話番号/FAX/従業員氏名 （自社情報項目）
                For Each strKey As String In lstKey
                    ' Each label is passed to ScalarQuery_M010_A001, and the result replaces that
                    ' label's previous value.
                    strValue = taBASEPOINT.ScalarQuery_M010_A001(strKey)
                    hs_CompanyInfo(strKey) = strValue
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>GI製品ユーザー情報をテーブルに書き込む（1レコードのみ）</summary>
    ''' <remarks></remarks>
    Protected Overridable Sub GIUserDataAdd(ByRef drKaisouKihon As DataRow)         '2016/07 Add
        Dim strValue, strKey As String

        ' Labels with no matching column in the row's table are skipped, so the same call works on
        ' tables that lack the T330 columns.
        For Each key In hs_CompanyInfo.Keys
            strValue = hs_CompanyInfo.Item(key)                                                     '各項目の値/会社名/住所/電話番号/FAX/従業員氏名
            strKey = hs_CompanyInfoField.Item(key)                                   'キーに対する追加列名を取得

            If drKaisouKihon.Table.Columns.Contains(strKey) = True Then

                drKaisouKihon.Item(strKey) = strValue

            End If

        Next
    End Sub

    ''' <summary>テーブルデータをセットする</summary>
    ''' <param name="tbl">セットするデータテーブル</param>
    ''' <remarks></remarks>
    Protected Overridable Sub KaisouMeisaiTableValueSet(ByRef tbl As DataTable)
        ' Rows are processed only when the table name equals this exact text; any failure in a row
        ' is wrapped with a table-specific message, and the original is kept as the inner
        ' exception.
        If tbl.TableName = "Table_KaisouMeisai" Then
            Try

                For Each dr As DataRow In tbl.Rows
                    Me.TekiyoCodeData(dr)
                Next
            Catch ex As Exception
                Throw New Exception("階層明細情報テーブルデータ作成エラー", ex)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Code priority is ｺｰﾄﾞ_編集 from the row's T040_M900 text, then ｺｰﾄﾞ. When a code is found,
    ''' T040_A004M900 takes it. Without one, T040_A004M900 copies T040_A004, and TukekaeCode also
    ''' takes T040_A004 when T040_A006 is A, C or AC; otherwise TukekaeCode stays empty.
    ''' </summary>
    Protected Sub TekiyoCodeData(ByRef dr As DataRow)
        Dim strPrm As String
        Dim strCode As String
        Dim strEdit As String
        strCode = ""
        'ここで適用,明細,設計数不要を判断
        strEdit = "AC"
        Try
            strPrm = dr.Item("T040_M900")
            strCode = cls_dalviLin.PrmGet(strPrm, "ｺｰﾄﾞ_編集")
            If strCode.Length = 0 Then
                strCode = cls_dalviLin.PrmGet(strPrm, "ｺｰﾄﾞ")
            End If
            dr.Item("TukekaeCode") = strCode
            If strCode.Length = 0 Then
                dr.Item("T040_A004M900") = dr.Item("T040_A004")
                ' Contains tests for a substring of "AC", so an empty T040_A006 text also matches.
                If strEdit.Contains(dr.Item("T040_A006").ToString) = True Then
                    dr.Item("TukekaeCode") = dr.Item("T040_A004")
                End If
            Else
                dr.Item("T040_A004M900") = strCode
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>設計書仮配置フォルダ名取得</summary>
    ''' <param name="strSekkeisyoPath">設計書フルパス</param>
    ''' <returns>設計書が仮配置されたフォルダ名</returns>
    ''' <remarks></remarks>
    Private Function Get設計書mdcフォルダ名(strSekkeisyoPath As String) As String
        Dim rtn As String
        Try
            ' For abc.v2.mdb the extension is dropped to give abc.v2, everything from the first
            ' dot is cut to give abc, and the result is abcfiles.
            rtn = System.IO.Path.GetFileNameWithoutExtension(strSekkeisyoPath)
            If rtn.Contains(".") = True Then
                rtn = rtn.Substring(0, rtn.IndexOf("."))
            End If
            rtn += "files"
        Catch ex As Exception
            Throw
        End Try
        Return rtn
    End Function

    Public Function MDCDataGet(dicPrm As Dictionary(Of String, Object) _
                                                         , ByRef dicNewPrm As Dictionary(Of String, Object)) As Boolean
        Dim rtn As Boolean = False

        Dim strSekkeisyoMdc As String = ""
        Dim strMdcPath As String = ""
        Dim intKoujiNo As Integer
        Dim intsekkeiNo As Integer

        Dim strSekkeisyo As String
        Dim intSekkeisyoKoujiNo As Integer
        Dim dt_KaisouKihon As FX.DataSet_GI.Table_KaisouKihonDataTable
        Dim blnKaihei As Boolean = True

        Try
            '新しいパラメータに、渡されたパラメータ情報を転送
            For Each kvpPrm In dicPrm
                Me.cls_DicSyori.ValueSet(dicNewPrm, kvpPrm.Key, kvpPrm.Value)
            Next

            '現場日と、現場IDと、ベースパスは必ず渡される
            strSekkeisyo = CType(Me.cls_DicSyori.ValueGet(dicPrm, "データベースパス", ""), String)
            intKoujiNo = CType(Me.cls_DicSyori.ValueGet(dicPrm, "工事No", 0), Integer)
            intsekkeiNo = CType(Me.cls_DicSyori.ValueGet(dicPrm, "積算No", 0), Integer)
            dt_KaisouKihon = Me.ta_KaisouKihon.GetDataBy_T030L000(intKoujiNo)
            ' If no summary row exists for the construction number, the method throws with that
            ' number and the database path.
            If dt_KaisouKihon.Rows.Count > 0 Then
                '仮展　試行許可に　否の設計書は処理しない
                If dt_KaisouKihon.Item(0).Item("T030_M014") Is DBNull.Value Then
                    'バージョン5から
                Else
                    strSekkeisyoMdc = CType(dt_KaisouKihon.Item(0).Item("T030_M014"), String)
                    intSekkeisyoKoujiNo = CType(dt_KaisouKihon.Item(0).Item("T030_L013"), Integer)

                End If

                If strSekkeisyoMdc.Length > 0 Then
                    '現場から、mdcが置かれているフォルダ名を作成
                    strMdcPath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(strSekkeisyo), Me.Get設計書mdcフォルダ名(strSekkeisyo))
                    '検索フォルダの下位にある設計書mdcフォルダに、発現の設計書mdcがあるかチェック
                    strMdcPath = System.IO.Path.Combine(strMdcPath, strSekkeisyoMdc)
                    If System.IO.File.Exists(strMdcPath) Then
                        ' On success the database path and construction number in dicNewPrm are
                        ' replaced by the companion file and its T030_L013 number, so a later read
                        ' uses that file.
                        Me.cls_DicSyori.ValueSet(dicNewPrm, "データベースパス", strMdcPath)
                        Me.cls_DicSyori.ValueSet(dicNewPrm, "工事No", intSekkeisyoKoujiNo)
                    Else
                        Throw New ApplicationException(String.Format("設計書ファイル:{0}はありません。確認して下さい", strMdcPath))
                    End If
                Else
                    Return False

                End If
            Else
                Throw New ApplicationException(String.Format("データベース{1}に工事データ（工事No={0}）はありません。確認して下さい", intKoujiNo, strSekkeisyo))
            End If

            rtn = blnKaihei

        Catch ex As Exception
            Throw
        End Try
        Return rtn
    End Function

    ''' <summary>設計書mdbのバージョンを取得する</summary>
    ''' <returns>設計書mdbのバージョン情報</returns>
    ''' <remarks></remarks>
    Protected Friend Function SekkeisyoMDBVersionGet() As Integer
        Dim rtn As Integer

        Dim ta_DATA As New FX.DataSet_GITableAdapters.DataTableAdapter
        Dim ads_DATA As DataSet_GI.DataDataTable

        Try
            ads_DATA = ta_DATA.GetData

            ' The version is I000 of the first row whose A000 is 設計書, and it stays 0 when no such
            ' row exists.
            Dim qrSekkeisyo = From dr In ads_DATA Where dr.A000 = "設計書"

            If qrSekkeisyo.Count > 0 Then
                rtn = qrSekkeisyo(0).I000
            End If

        Catch ex As Exception
            Throw
        End Try

        Return rtn

    End Function

    ''' <summary>出力時刻書込み</summary>
    ''' <remarks></remarks>
    Protected Sub OutPutDateTimeDataAdd(ByRef tbl As DataTable, OutPutJikoku As Date)
        Try
            Dim strField As String = "OutPutDateTime"
            ' The column is typed from the value, so it is DateTime, and every row receives the
            ' same timestamp.
            Me.TableNewColumnAdd(tbl, strField, OutPutJikoku.GetType)
            For i As Integer = 0 To tbl.Rows.Count - 1
                tbl(i).Item(strField) = OutPutJikoku
            Next
        Catch ex As Exception
            Throw New Exception("出力時刻書込みエラー", ex)
        End Try

    End Sub

    ''' <summary>GI製品Version書込み</summary>
    ''' <remarks>
    ''' </remarks>
    Protected Sub GIVersionDataAdd(ByRef tbl As DataTable)
        Try
            ' Every row of tbl gets the same version string from DataOperator_GI.AppVersionGet,
            ' stored in a String column named GI_Version; failures are wrapped with a
            ' version-specific message.
            Dim cls_DataOpe As New DataOperator_GI
            Dim GIVersion As String    'GI製品Version
            GIVersion = cls_DataOpe.AppVersionGet

            Dim strField As String = "GI_Version"

            Me.TableNewColumnAdd(tbl, strField, GIVersion.GetType)
            For i As Integer = 0 To tbl.Rows.Count - 1
                tbl(i).Item(strField) = GIVersion
            Next
        Catch ex As Exception
            Throw New Exception("GI製品Version情報書込みエラー", ex)
        End Try

    End Sub

End Class
