Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Common.SkLog

''' <summary>
''' Unit-price tables (単価): the lists of price kinds and price tables shared through the
''' application properties ("lst_tankasyurui", "lst_tankaname", "dic_lst_index_tankaname_table"),
''' the numbered price datasets ("dataset_hyoujyun_kisotanka" &amp; N, ...) that the priority search
''' reads, and the orderer master's price slots (M100-M119 / M150-M159).
''' A slot holds "&lt;TankaKijyunTable&gt;:&lt;parameters&gt;": the part before ":" names the table as
''' Kihon_ViewModel_単価詳細設定 and Get_KisoTanka_TankaName read it, the parameters keep the rest
''' of the slot (単価種類No, 単価名, 採用, 地区, 適用年月).
''' </summary>
Public Class ViewModel_Tanka

    Private ReadOnly myEventlog As New SKEventLog
    Private ReadOnly myFilelog As New SKFileLog
    Private ReadOnly skData As New ObraNex.DalviLin

    ''' <summary>
    ''' The four price kinds: table prefix, property key of their datasets, kind name. A table's
    ''' kind is the kind whose prefix its TableName starts with; 基本単価 is the standard base price.
    ''' </summary>
    Private Shared ReadOnly 単価種類 As String(,) = {
        {Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.TANKA_TABLE, "dataset_hyoujyun_kisotanka", "基本単価"},
        {Global_Const.CT_USER_KISOTANKA_TBL.TANKA_TABLE, "dataset_user_kisotanka", "ユーザー基礎単価"},
        {Global_Const.CT_HYOUJYUN_SONRYOUTANKA_TBL.TANKA_TABLE, "dataset_hyoujyun_sonryoutanka", "損料単価"},
        {Global_Const.CT_USER_SONRYOUTANKA_TBL.TANKA_TABLE, "dataset_user_sonryoutanka", "ユーザー損料単価"}}

    ''' <summary>A region of the latest price tables.</summary>
    Public Class Row_地区
        Public Property ChikuCode As String
        Public Property ChikuName As String
    End Class

    Private ReadOnly Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    Private ReadOnly Property lstTankaName As List(Of Row_TankaName)
        Get
            Return TryCast(Application.Current.Properties("lst_tankaname"), List(Of Row_TankaName))
        End Get
    End Property

#Region "一覧"
    ''' <summary>
    ''' Fills "lst_tankasyurui" with the four price kinds (TankaSyuruiNo 1-4, TableSyurui = prefix).
    ''' </summary>
    Public Function GetList_TankaSyurui() As Boolean
        Try
            Dim lst As New List(Of Row_TankaSyurui)
            For i = 0 To 単価種類.GetUpperBound(0)
                lst.Add(New Row_TankaSyurui With {.TankaSyuruiNo = i + 1, .TankaSyuruiName = 単価種類(i, 2), .Index = i,
                                                  .Display = 1, .TableSyurui = 単価種類(i, 0)})
            Next
            Application.Current.Properties("lst_tankasyurui") = lst
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills "lst_tankaname" (and "dic_lst_index_tankaname_table", table name to list index) from
    ''' the linked-table list S000 of ctsys: every table of a price kind, with its description as
    ''' name, its database file, its link name as TankaKijyunTable, region name and protect flag.
    ''' </summary>
    Public Function GetList_TankaName() As Boolean
        Try
            Dim dmSys As New DataManager_Sys(Global_Variable.CS_Sys)
            Dim dsSys As New DataSet_Sys
            If dmSys.S000_Fill(dsSys) = False Then Return False
            Dim lst As New List(Of Row_TankaName)
            Dim dic As New Dictionary(Of String, Integer)
            For Each dr In dsSys.S000
                If dr.IsA012_テーブル名Null OrElse dr.IsA011_ファイル_MDBNull Then Continue For
                Dim kind = Get単価種類Index(dr.A012_テーブル名)
                If kind < 0 OrElse dic.ContainsKey(dr.A012_テーブル名) Then Continue For
                Dim row As New Row_TankaName With {.TankaSyuruiNo = kind + 1, .TableName = dr.A012_テーブル名,
                    .FileName = dr.A011_ファイル_MDB, .TankaKijyunTable = dr.A000_リンクテーブル名,
                    .TankaName = If(dr.IsA010_説明Null, dr.A000_リンクテーブル名, dr.A010_説明),
                    .ChikuName = If(dr.IsM110_地区名Null, "", dr.M110_地区名),
                    .プロテクト = If(dr.IsA101_プロテクトNull, "", dr.A101_プロテクト)}
                dic.Add(row.TableName, lst.Count)
                lst.Add(row)
            Next
            Application.Current.Properties("lst_tankaname") = lst
            Application.Current.Properties("dic_lst_index_tankaname_table") = dic
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    Private Shared Function Get単価種類Index(tableName As String) As Integer
        For i = 0 To 単価種類.GetUpperBound(0)
            If tableName.StartsWith(単価種類(i, 0)) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Keeps the tables of the adopted price category; where the region table of that category
    ''' lists regions of this prefecture (key starting with 地区), only the tables of those regions.
    ''' </summary>
    Public Sub GetList_TankaName_Where地区対応表(ByRef y符合 As IEnumerable(Of Row_TankaName), 採用単価区分 As String, 地区 As String)
        y符合 = (From a In y符合 Where a.TableName_単価区分_文字 = 採用単価区分).ToList
        Dim 地区IDs = (From c In New ViewModel_Haccyuusya().Get_lst地区対応表(採用単価区分)
                     Where c.key IsNot Nothing AndAlso c.key.StartsWith(地区) Select c.value).ToList
        If 地区IDs.Count > 0 Then
            y符合 = (From a In y符合 Where 地区IDs.Contains(a.TableName_地区コード)).ToList
        End If
    End Sub

    ''' <summary>One entry per region code: the region of its latest table (highest 年月).</summary>
    Public Function GetList_TankaName_最新地区のみ() As List(Of Row_地区)
        If lstTankaName Is Nothing Then Return New List(Of Row_地区)
        Return (From a In lstTankaName
                Where Not String.IsNullOrEmpty(a.TableName_地区コード)
                Group By a.TableName_地区コード Into g = Group
                Select New Row_地区 With {.ChikuCode = TableName_地区コード,
                                         .ChikuName = g.OrderByDescending(Function(r) r.TableName_年月).First.ChikuName}).ToList
    End Function

    ''' <summary>
    ''' The prefectures (first two characters of the region code) of the tables the protection
    ''' grants (権限). 佐賀県判定 is True when Saga (41) is among them.
    ''' </summary>
    Public Sub get単価権限内の県(ByRef 佐賀県判定 As Boolean, ByRef 県コード As List(Of String))
        If lstTankaName Is Nothing Then Return
        For Each a In lstTankaName
            If a.権限 AndAlso a.TableName_地区コード IsNot Nothing AndAlso a.TableName_地区コード.Length >= 2 Then
                Dim 県 = a.TableName_地区コード.Substring(0, 2)
                If Not 県コード.Contains(県) Then 県コード.Add(県)
            End If
        Next
        佐賀県判定 = 県コード.Contains("41")
    End Sub

    ''' <summary>The link name (TankaKijyunTable) of a price table; "" when it is not listed.</summary>
    Public Function Convert_TableName_To_KijyunName(TableName As String) As String
        Dim row = lstTankaName?.FirstOrDefault(Function(a) a.TableName = TableName)
        Return If(row Is Nothing, "", row.TankaKijyunTable)
    End Function
#End Region

#Region "優先順のデータセット"
    ''' <summary>
    ''' The dataset number already holding the table a slot names. blnData False when the slot is
    ''' empty, the table is not listed or not loaded.
    ''' </summary>
    Public Function Get_DataSet_Yuusenjyun_Tanka(strTanka As String, ByRef intDataSet_No As Integer, ByRef blnData As Boolean) As Boolean
        blnData = False
        intDataSet_No = 0
        Dim index = GetIndex_TankaName(strTanka)
        If index < 0 Then Return True
        intDataSet_No = Find_DataSet(lstTankaName(index).TableName)
        blnData = intDataSet_No > 0
        Return True
    End Function

    ''' <summary>
    ''' Loads the table a slot names into a numbered dataset (the one holding it already, else the
    ''' next free number). An empty or "_" slot gives number 0. intError: 1 = the table is not
    ''' listed, 2 = it could not be read.
    ''' </summary>
    Public Function Add_DataSet_Yuusenjyun_Tanka(strTanka As String, ByRef intDataSet_No As Integer, ByRef intIndex_Tankaname As Integer, ByRef intError As Integer) As Boolean
        intDataSet_No = 0
        intError = 0
        If String.IsNullOrEmpty(strTanka) OrElse strTanka = "_" Then Return True
        Try
            intIndex_Tankaname = GetIndex_TankaName(strTanka)
            If intIndex_Tankaname < 0 Then
                intError = 1
                Return False
            End If
            Dim row = lstTankaName(intIndex_Tankaname)
            intDataSet_No = Find_DataSet(row.TableName)
            If intDataSet_No > 0 Then Return True

            Dim kind = Get単価種類Index(row.TableName)
            Dim no = 1
            Do While Application.Current.Properties.Contains(単価種類(kind, 1) & no.ToString)
                no += 1
            Loop
            Dim cs = (New Access).Get_ConnectionString("Microsoft.ACE.OLEDB.12.0", row.FileName, Global_Variable.Workgroup_FilePath,
                                                       Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.PASSWORD, "CTﾕｰｻﾞｰ", "YOUR_WORKGROUP_PASSWORD")
            Dim ds As DataSet
            Dim blnFill As Boolean
            Select Case kind
                Case 0
                    Dim d As New DataSet_Hyoujyun_KisoTanka
                    d.T110.TableName = row.TableName
                    blnFill = New DataManager_Hyoujyun_KisoTanka(cs).T110_Fill(d, False)
                    ds = d
                Case 1
                    Dim d As New DataSet_User_KisoTanka
                    d.T210.TableName = row.TableName
                    blnFill = New DataManager_User_KisoTanka(cs).T210_Fill(d, False)
                    ds = d
                Case 2
                    Dim d As New DataSet_Hyoujyun_SonryouTanka
                    d.T120.TableName = row.TableName
                    blnFill = New DataManager_Hyoujyun_SonryouTanka(cs).T120_Fill(d, False)
                    ds = d
                Case Else
                    Dim d As New DataSet_User_SonryouTanka
                    d.T220.TableName = row.TableName
                    blnFill = New DataManager_User_SonryouTanka(cs).T220_Fill(d, False)
                    ds = d
            End Select
            If Not blnFill Then
                intError = 2
                Return False
            End If
            Application.Current.Properties(単価種類(kind, 1) & no.ToString) = ds
            intDataSet_No = no
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            intError = 2
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The row index of code strA001 in dataset number intDataSet_No: base prices ("D") by
    ''' A000_基礎単価標準ID, rental prices ("H") by A000_損料単価カウントID; intHyoujyun_User 1 =
    ''' standard, 2 = user. blnData False when the dataset or the code is not there.
    ''' </summary>
    Public Function Get_Yuusenjyun_Tanka(intL000 As Integer, intL001 As Integer, strSyubetu As String, strA001 As String,
                                         intHyoujyun_User As Integer, intDataSet_No As Integer,
                                         ByRef intData_Index As Integer, ByRef blnData As Boolean) As Boolean
        blnData = False
        intData_Index = -1
        Dim kind = If(strSyubetu = "H", 2, 0) + If(intHyoujyun_User = 2, 1, 0)
        Dim ds = TryCast(Application.Current.Properties(単価種類(kind, 1) & intDataSet_No.ToString), DataSet)
        If ds Is Nothing Then Return True
        Dim tbl = ds.Tables(0)
        Dim col = If(strSyubetu = "H", "A000_損料単価カウントID", "A000_基礎単価標準ID")
        For i = 0 To tbl.Rows.Count - 1
            If Not tbl.Rows(i).IsNull(col) AndAlso CStr(tbl.Rows(i)(col)) = strA001 Then
                intData_Index = i
                blnData = True
                Exit For
            End If
        Next
        Return True
    End Function

    ''' <summary>Index in lst_tankaname of the table a slot names (text before ":"); -1 if none.</summary>
    Private Function GetIndex_TankaName(strTanka As String) As Integer
        If String.IsNullOrEmpty(strTanka) OrElse strTanka = "_" OrElse lstTankaName Is Nothing Then Return -1
        Dim name = strTanka.Split(":"c)(0)
        Return lstTankaName.FindIndex(Function(a) a.TankaKijyunTable = name)
    End Function

    ''' <summary>The dataset number of a loaded table of its kind; 0 when it is not loaded.</summary>
    Private Shared Function Find_DataSet(tableName As String) As Integer
        Dim kind = Get単価種類Index(tableName)
        If kind < 0 Then Return 0
        Dim no = 1
        Do While Application.Current.Properties.Contains(単価種類(kind, 1) & no.ToString)
            Dim ds = TryCast(Application.Current.Properties(単価種類(kind, 1) & no.ToString), DataSet)
            If ds IsNot Nothing AndAlso ds.Tables(0).TableName = tableName Then Return no
            no += 1
        Loop
        Return 0
    End Function
#End Region

#Region "発注者マスター"
    ''' <summary>
    ''' The stored text of a price slot: empty when no table is chosen, else
    ''' "&lt;TankaKijyunTable&gt;:単価種類No=..;単価名=..;採用=..;地区=..;適用年月=..;".
    ''' </summary>
    Public Sub Set_HaccyuusyaMaster_Tanka(TankaSyuruiNo As Integer, TankaKijyunTable As String, TankaName As String,
                                          Saiyou As String, Chiku As String, TekiyouNengetu As String,
                                          ByRef s1 As String, PropertyName As String)
        If String.IsNullOrEmpty(TankaKijyunTable) Then
            s1 = ""
            Return
        End If
        Dim prm As String = ""
        prm = skData.PrmSet(prm, "単価種類No=" & TankaSyuruiNo.ToString)
        prm = skData.PrmSet(prm, "単価名=" & TankaName)
        prm = skData.PrmSet(prm, "採用=" & Saiyou)
        prm = skData.PrmSet(prm, "地区=" & Chiku)
        prm = skData.PrmSet(prm, "適用年月=" & TekiyouNengetu)
        s1 = TankaKijyunTable & ":" & prm
    End Sub

    ''' <summary>Reads a stored price slot back into its parts (the inverse of Set_HaccyuusyaMaster_Tanka).</summary>
    Public Sub Get_HaccyuusyaMaster_Tanka(ByRef TankaSyuruiNo As Integer, ByRef TankaKijyunTable As String, ByRef TankaName As String,
                                          ByRef Saiyou As String, ByRef Chiku As String, ByRef TekiyouNengetu As String, strTanka As String)
        Dim parts = strTanka.Split(New Char() {":"c}, 2)
        TankaKijyunTable = parts(0)
        Dim prm = If(parts.Length > 1, parts(1), "")
        If Not Integer.TryParse(skData.PrmGet(prm, "単価種類No"), TankaSyuruiNo) Then TankaSyuruiNo = 0
        TankaName = skData.PrmGet(prm, "単価名")
        Saiyou = skData.PrmGet(prm, "採用")
        Chiku = skData.PrmGet(prm, "地区")
        TekiyouNengetu = skData.PrmGet(prm, "適用年月")
    End Sub

    ''' <summary>Writes slot i (0-19) of the base prices, Kiso01-Kiso20, of an orderer row.</summary>
    Public Function SetRow_HaccyuusyaMaster_Kiso(r As row_HaccyuusyaMaster, i As Integer, TankaSyuruiNo As Integer, TankaKijyunTable As String,
                                                TankaName As String, Saiyou As String, Chiku As String, TekiyouNengetu As String) As Boolean
        Return SetRow_HaccyuusyaMaster("Kiso" & (i + 1).ToString("00"), r, TankaSyuruiNo, TankaKijyunTable, TankaName, Saiyou, Chiku, TekiyouNengetu)
    End Function

    ''' <summary>Writes slot i (0-9) of the rental prices, Sonryou01-Sonryou10, of an orderer row.</summary>
    Public Function SetRow_HaccyuusyaMaster_Sonryou(r As row_HaccyuusyaMaster, i As Integer, TankaSyuruiNo As Integer, TankaKijyunTable As String,
                                                   TankaName As String, Saiyou As String, Chiku As String, TekiyouNengetu As String) As Boolean
        Return SetRow_HaccyuusyaMaster("Sonryou" & (i + 1).ToString("00"), r, TankaSyuruiNo, TankaKijyunTable, TankaName, Saiyou, Chiku, TekiyouNengetu)
    End Function

    Private Function SetRow_HaccyuusyaMaster(slot As String, r As row_HaccyuusyaMaster, TankaSyuruiNo As Integer, TankaKijyunTable As String,
                                             TankaName As String, Saiyou As String, Chiku As String, TekiyouNengetu As String) As Boolean
        Try
            ' A slot number below 0 (no setting) clears the slot.
            CallByName(r, slot & "TankaSyuruiNo", CallType.Let, Math.Max(TankaSyuruiNo, 0))
            CallByName(r, slot & "TankaKijyunTable", CallType.Let, TankaKijyunTable)
            CallByName(r, slot & "TankaName", CallType.Let, TankaName)
            CallByName(r, slot & "Saiyou", CallType.Let, Saiyou)
            CallByName(r, slot & "Chiku", CallType.Let, Chiku)
            CallByName(r, slot & "TekiyouNengetu", CallType.Let, TekiyouNengetu)
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
#End Region

End Class
