' Builds and saves a flat name-to-value property dictionary for one hierarchy level of a
' DataSet_Sekkeisyo held in Application.Current.Properties, using its T000 row, its T040 row and
' the T041 rows that share the same three IDs. The dictionary-based override and the ID overload
' find those rows and pass them to the row overload, which fills every property in one pass;
' GetPropertyValue returns a single property by the same rules. GetPropertyData階層 walks up the
' parent chain, caching each level's dictionary in a shared field and merging it into the result
' through GetPropertyData親比較. UpdatePropertyData works in the other direction, writing dictionary
' values back to the T040 row and the T041 list.
Imports System.Windows
Imports DalvoNor.Model
Imports FenleTra
Imports FenleTra.Common.ObraNex
''' <summary>
''' Property provider for a detail level, built on the GetPropertyData and UpdatePropertyData
''' dictionary contract of ViewModel_PropertyData_Base. The string keys written by the getters are
''' also listed in GetPropertyData親比較 and matched in UpdatePropertyData. Renaming a key in one place
''' needs the same change in all three, or the merge and the write-back will quietly skip it.
''' </summary>
Public Class ViewModel_PropertyData_明細
    Inherits ViewModel_PropertyData_Base

    ''' <summary>
    ''' Cache of property dictionaries already built by GetPropertyData階層, keyed only by hierarchy
    ''' ID. It is created on first use and kept for the lifetime of the instance, so an ancestor
    ''' read once is reused on later walks without reading the data set again.
    ''' </summary>
    Protected _dicProperty既読 As Dictionary(Of Integer, Dictionary(Of String, Object))
    Sub New()
    End Sub
    ''' <summary>
    ''' Takes the IDs from dicPrm under the keys DataSetNo, L000, L001 and L002, passing -1 as the
    ''' fallback for each, and delegates to the ID overload. That overload rethrows, so exceptions
    ''' from the row lookups are logged here and become a False result. On that path dicProperty is
    ''' left exactly as the caller passed it.
    ''' </summary>
    Public Overrides Function GetPropertyData(dicPrm As Dictionary(Of String, Object), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim dic As New Common.Dictionary
        Try
            Dim DataSetNo As Integer = dic.ValueGet(dicPrm, "DataSetNo", -1)
            Dim L000設計書ID As Integer = dic.ValueGet(dicPrm, "L000", -1)
            Dim L001積算ID As Integer = dic.ValueGet(dicPrm, "L001", -1)
            Dim L002階層ID As Integer = dic.ValueGet(dicPrm, "L002", -1)
            Return Me.GetPropertyData(DataSetNo, L000設計書ID, L001積算ID, L002階層ID, dicProperty)
        Catch ex As Exception
            ' Only the exception message is written to the file log; the stack trace is not kept.
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Finds the three sources for one level and passes them to the row overload. The data set is
    ''' read from application properties under a key with the set number appended: DataSetNo 3 reads
    ''' "dataset_sekkeisyo3". TryCast yields Nothing when that entry is missing or has another type.
    ''' Exceptions are rethrown to the caller, not logged here.
    ''' </summary>
    Public Overloads Function GetPropertyData(DataSetNo As Integer, L000設計書ID As Integer, L001積算ID As Integer, L002階層ID As Integer, ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim ds As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & DataSetNo.ToString), DataSet_Sekkeisyo)
        Try
            Dim dm As New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
            Dim Row設計書T000 As DataSet_Sekkeisyo.T000Row = Nothing
            ' Both rows start as Nothing and are handed to the data manager to fill. The Boolean
            ' results of these lookups are not checked, so a level without a T040 row reaches the
            ' row overload as Nothing. There the first T040 access fails, and the row overload
            ' logs the error and returns False.
            dm.GetRow_T000_L000_L001_L002(ds, Row設計書T000, L000設計書ID, L001積算ID, L002階層ID)

            Dim Row設計書T040 As DataSet_Sekkeisyo.T040Row = Nothing
            dm.GetRow_T040_L000_L001_L002(ds, Row設計書T040, L000設計書ID, L001積算ID, L002階層ID)
            ' The T041 rows are filtered on all three IDs, so the helper lookups further down only
            ' ever search this level's rows.
            Dim lst設計書T041 As List(Of DataSet_Sekkeisyo.T041Row) = ds.T041.Where(Function(a) a.L000_設計書No = L000設計書ID AndAlso a.L001_積算No = L001積算ID AndAlso a.L002_階層ID = L002階層ID).ToList

            Return GetPropertyData(Row設計書T000, Row設計書T040, lst設計書T041, dicProperty)
        Catch ex As Exception
            ' Rethrowing here leaves the logging to the dictionary override or to the
            ' GetPropertyData階層 caller.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Builds the property set of one level merged with its ancestors. First the level's own
    ''' dictionary is built and cached. Each loop pass then finds the T000 row of the current ID and
    ''' moves to its parent. It takes the parent's dictionary from the cache, or builds and caches
    ''' it, and merges it into dicProperty against the level's own values. The walk stops when a
    ''' T000 row is not found or when the parent number reached is 40 or less. Returns True when the
    ''' walk ends and throws when the level's own properties can't be built.
    ''' </summary>
    Public Function GetPropertyData階層(DataSetNo As Integer, L000設計書ID As Integer, L001積算ID As Integer, L002階層ID As Integer, ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        ' The data set key and the data manager are set up once and reused for every ancestor
        ' lookup in the loop below.
        Dim ds As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & DataSetNo.ToString), DataSet_Sekkeisyo)
        Dim dm As New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
        Dim dicDummy As New Dictionary(Of String, Object)
        Dim dic既読階層 As New Dictionary(Of String, Object)
        Try
            ' Creates the cache lazily, so the first walk on this instance has somewhere to store
            ' the levels it reads.
            If _dicProperty既読 Is Nothing Then _dicProperty既読 = New Dictionary(Of Integer, Dictionary(Of String, Object))
            ' The starting level's dictionary replaces any cached entry for the same ID. The
            ' starting level is therefore always read fresh, while its ancestors may come from the
            ' cache.
            If GetPropertyData(DataSetNo, L000設計書ID, L001積算ID, L002階層ID, dicDummy) = True Then
                If _dicProperty既読.ContainsKey(L002階層ID) Then
                    _dicProperty既読(L002階層ID) = dicDummy
                Else
                    _dicProperty既読.Add(L002階層ID, dicDummy)
                End If
            Else
                ' Reached only when the row overload returned False after logging its own
                ' exception. The caller then gets this generic exception instead of the original
                ' one.
                Throw New Exception("明細プロパティの取得に失敗しました。")
            End If
            ' li holds the ID whose parent is looked up next; it starts at the requested level.
            Dim li As Integer = L002階層ID
            Dim Row設計書T000 As DataSet_Sekkeisyo.T000Row = Nothing
            Do
                ' A True result means a T000 row exists for li, and its parent number becomes the
                ' next li. Example: start at 120, whose parent is 85, whose parent is 30. The
                ' first pass merges 85, the second merges 30, and the loop condition then fails
                ' because 30 is not above 40, so 30's parent is never visited.
                If dm.GetRow_T000_L000_L001_L002(ds, Row設計書T000, L000設計書ID, L001積算ID, li) Then
                    li = Row設計書T000.L004_設計書階層親No
                    If _dicProperty既読.ContainsKey(li) Then
                        dic既読階層 = _dicProperty既読(li)
                    Else
                        ' When an ancestor's dictionary can't be built, Continue Do jumps to the
                        ' loop condition with li already moved to that ancestor. That ancestor is
                        ' left out of the merge and not cached, and if its number is above 40 the
                        ' walk goes on to its parent.
                        If GetPropertyData(DataSetNo, L000設計書ID, L001積算ID, li, dic既読階層) = False Then Continue Do
                        ' Newly built ancestor dictionaries are cached, so a later walk through
                        ' the same ancestor takes it from here.
                        _dicProperty既読.Add(li, dic既読階層)
                    End If
                    ' Each merge pairs the starting level's own values with the ancestor of the
                    ' current pass, so dicProperty builds up across passes. It is never cleared in
                    ' this method, so keys already in the caller's dictionary affect the
                    ' keep-or-replace decisions of the merge.
                    GetPropertyData親比較(dicDummy, dic既読階層, dicProperty)
                Else
                    ' A level with no T000 row ends the walk, and that includes a starting ID that
                    ' isn't found. If this happens on the first pass, no merge runs and
                    ' dicProperty keeps whatever the caller passed in.
                    li = 0
                    Exit Do
                End If

            Loop While (li > 40)

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Merges one ancestor's dictionary into dicProperty. The level's own dictionary drives the
    ''' loop, so only keys present in dicProperty明細 are written. Keys follow one of three rules. In
    ''' the first list the ancestor's non-empty value wins. In the second list a non-empty value
    ''' already in dicProperty is kept and an empty one is filled from the level or the ancestor.
    ''' Every other key takes the level's own value. The arguments are ByRef but none is reassigned;
    ''' only the contents of dicProperty change.
    ''' </summary>
    Public Sub GetPropertyData親比較(ByRef dicProperty明細 As Dictionary(Of String, Object),
                                 ByRef dicProperty上位 As Dictionary(Of String, Object),
                                 ByRef dicProperty As Dictionary(Of String, Object))
        ' Common.Dictionary supplies ValueGet, which is used to read keys with a fallback value.
        Dim dic As New Common.Dictionary
        Try
            For Each kvp As KeyValuePair(Of String, Object) In dicProperty明細
                Dim strKey As String = kvp.Key
                Dim objVal As Object = kvp.Value
                Select Case strKey
                    ' Ancestor wins. When the ancestor's value is non-empty it overwrites
                    ' dicProperty. Only when it is empty does the level's own value go in, and
                    ' only if the key isn't there yet. Across passes, the last ancestor visited
                    ' with a non-empty value prevails. Example: own 率掛け 5, parent empty,
                    ' grandparent 8. The first pass adds 5 and the second replaces it with 8.
                    Case "率掛処理区分", "率掛け", "諸雑費計上", "水替対象", "水替明細", "船舶供用係数ﾗﾝｸ", "諸経費", "再計算", "率掛処理_明細"
                        ' The "" fallback treats a key missing from the ancestor as empty. This
                        ' matters for 率掛け, which the row overload writes only when 率掛処理区分 is 1.
                        If String.IsNullOrEmpty(dic.ValueGet(dicProperty上位, strKey, "")) Then
                            If dicProperty.ContainsKey(strKey) Then Continue For
                            dicProperty.Add(strKey, objVal)
                        Else
                            If dicProperty.ContainsKey(strKey) Then
                                dicProperty(strKey) = dicProperty上位(strKey)
                            Else
                                dicProperty.Add(strKey, dicProperty上位(strKey))
                            End If
                        End If

                    ' Level first, then the nearest ancestor. A non-empty value already in
                    ' dicProperty is kept, and an empty one is filled from the ancestor when the
                    ' ancestor's value is non-empty. Example for 外注区分 with own value empty, parent
                    ' empty and grandparent 2: the first pass adds the parent's empty value, the
                    ' second replaces it with 2, and later ancestors no longer change it.
                    Case "労務費一括割増", "労務補正 時間外", "労務補正 夜間", "労務補正 休日", "外注区分",
                         "稼動状態補正", "賃料地域補正", "長期貸与補正", "賃料夜間割増率", "亜熱帯補正",
                         "冬期補正", "通勤補正", "賃料休日割増率", "機械賃貸長期割引", "風浪海域補正",
                         "豪雪地域補正", "交替制作業補正", "組合せ機械補正", "公害補正", "現場条件補正",
                         "タイヤ損耗費引継", "ﾕｰｻﾞｰ集計区分", "共通仮設費率", "現場管理費率", "共通仮設費",
                         "現場管理費", "一般管理費", "共通仮設費率(ユニットプライス）", "現場管理費率(ユニットプライス）"
                        If dicProperty.ContainsKey(strKey) Then
                            If Not String.IsNullOrEmpty(dic.ValueGet(dicProperty, strKey, "")) Then Continue For
                            If String.IsNullOrEmpty(dic.ValueGet(dicProperty上位, strKey, "")) = False Then
                                dicProperty(strKey) = dicProperty上位(strKey)
                            End If
                        Else
                            ' The first time a key is seen, an empty own value takes the
                            ' ancestor's value as it stands, even if that is empty. The indexer
                            ' requires the key to exist in the ancestor, and dictionaries built by
                            ' the row overload carry every key of this list.
                            If String.IsNullOrEmpty(objVal) Then
                                dicProperty.Add(strKey, dicProperty上位(strKey))
                            Else
                                If dicProperty.ContainsKey(strKey) Then Continue For
                                dicProperty.Add(strKey, objVal)
                            End If
                        End If

                    ' Every other key, such as 基礎優先順位 or 親ID, carries the level's own value
                    ' whatever the ancestors hold. Each pass rewrites the same value, which
                    ' changes nothing after the first pass.
                    Case Else
                        If dicProperty.ContainsKey(strKey) Then
                            If dicProperty(strKey) <> objVal Then dicProperty(strKey) = objVal
                        Else
                            dicProperty.Add(strKey, objVal)
                        End If
                End Select
            Next
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Returns one property by name, so a single value can be read without building the whole
    ''' dictionary. Null columns mostly give "", while the three 労務補正 values, 水替対象数量, 率掛処理区分 and 率掛け
    ''' give 0. Cases with no statements, and 率掛け when the 区分 is not 1, leave the Select without a
    ''' Return, so the function returns Nothing. Unknown names give "". Exceptions are rethrown.
    ''' </summary>
    Public Function GetPropertyValue(Row設計書T000 As DataSet_Sekkeisyo.T000Row, Row設計書T040 As DataSet_Sekkeisyo.T040Row, lst設計書T041 As List(Of DataSet_Sekkeisyo.T041Row), PropertyName As String) As Object
        ' skSD reads the named settings packed into the M900 column.
        Dim skSD As New DalviLin
        Try
            Select Case PropertyName
                Case 0
                Case 1, "基礎優先順位"
                    ' 基礎優先順位 and 損料優先順位 give "" for a null column, the same as the row overload.
                    If Row設計書T040.IsM100_最優先基礎単価Null Then
                        Return ""
                    Else
                        Return Row設計書T040.M100_最優先基礎単価
                    End If
                Case "損料優先順位", 2
                    If Row設計書T040.IsM150_最優先損料単価Null Then
                        Return ""
                    Else
                        Return Row設計書T040.M150_最優先損料単価
                    End If
                Case "親ID", 4
                    If Row設計書T040.IsA001_明細IDNull Then
                        Return ""
                    Else
                        Return Row設計書T040.A001_明細ID
                    End If
                Case "子設計書", 7
                    If Row設計書T000.IsL007_子設計書IDNull Then
                        Return ""
                    Else
                        ' The child design ID comes back prefixed with vbCr, the same as the row
                        ' overload, so callers get a String starting with a carriage return rather
                        ' than the bare ID.
                        Return vbCr & Row設計書T000.L007_子設計書ID
                    End If
                Case 9
                Case "労務費一括割増", 10
                    If Row設計書T040.IsM033_労務費一括割増Null Then
                        Return ""
                    Else
                        Return Row設計書T040.M033_労務費一括割増
                    End If
                ' The three 労務補正 values return integer 0 for a null column, never "".
                Case "労務補正 時間外", 11
                    If Row設計書T040.IsC030_労務補正_時間外Null Then
                        Return 0
                    Else
                        Return Row設計書T040.C030_労務補正_時間外
                    End If
                Case "労務補正 夜間", 12
                    If Row設計書T040.IsC031_労務補正_深夜Null Then
                        Return 0
                    Else
                        Return Row設計書T040.C031_労務補正_深夜
                    End If
                Case "労務補正 休日", 13
                    If Row設計書T040.IsC032_労務補正_休日Null Then
                        Return 0
                    Else
                        Return Row設計書T040.C032_労務補正_休日
                    End If
                Case "基礎置き換え", 5
                    ' 基礎置き換え comes from the T041 row whose I000 column is 7 and whose hierarchy ID
                    ' matches this T040 row. The value returned is that row's 区分行 number, not a
                    ' data column; 損料置き換え below does the same with I000 8.
                    Dim row As DataSet_Sekkeisyo.T041Row = GetT041RowBYL002(lst設計書T041, 7, Row設計書T040.L002_階層ID)
                    If row IsNot Nothing Then
                        Return row.L004_区分行
                    Else
                        Return ""
                    End If

                Case "損料置き換え", 6
                    Dim row As DataSet_Sekkeisyo.T041Row = GetT041RowBYL002(lst設計書T041, 8, Row設計書T040.L002_階層ID)
                    If row IsNot Nothing Then
                        Return row.L004_区分行
                    Else
                        Return ""
                    End If
                ' A null 区分 returns integer 0 here, while the row overload stores the string "0"
                ' under the same key.
                Case "率掛処理区分", 15
                    If Row設計書T040.IsI052_率掛処理区分Null Then
                        Return 0
                    Else
                        Return Row設計書T040.I052_率掛処理区分
                    End If
                Case "率掛け", 15
                    '率掛処理区分
                    If Row設計書T040.IsI052_率掛処理区分Null Then Return 0
                    ' 率掛け has a value only for 区分 1, where the percent is returned, or 0 when
                    ' null. For 0, 2 and any other 区分 the code falls out of the Select and returns
                    ' Nothing.
                    Select Case Row設計書T040.I052_率掛処理区分
                        Case 0
                        Case 2
                        Case 1
                            If Row設計書T040.IsS010_率掛処理_PercentNull Then Return 0
                            Return Row設計書T040.S010_率掛処理_Percent
                        Case Else
                    End Select
                Case "親施工パッケージ", 17
                    If Row設計書T040.IsA001_明細IDNull Then
                        Return ""
                    Else
                        ' 親施工パッケージ is derived, not stored: 1 when the detail ID starts with "B3",
                        ' otherwise "". UpdatePropertyData writes nothing for this key.
                        If Row設計書T040.A001_明細ID.StartsWith("B3") = True Then
                            Return 1
                        Else
                            Return ""
                        End If
                    End If

                Case 18, 19
                Case "外注区分", 20
                    If Row設計書T040.IsA030_外注Null Then
                        Return ""
                    Else
                        Return Row設計書T040.A030_外注
                    End If

                Case "諸雑費計上", 21
                    If Row設計書T040.IsI030_諸雑費計上_する_しないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I030_諸雑費計上_する_しない
                    End If

                Case "水替対象", 22
                    If Row設計書T040.IsI031_水替対象_しない_するNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I031_水替対象_しない_する
                    End If

                ' 水替対象数量 returns 0 for a null column, while the neighbouring flag columns return
                ' "".
                Case "水替対象数量", 23
                    If Row設計書T040.IsC035_水替え数量Null Then
                        Return 0
                    Else
                        Return Row設計書T040.C035_水替え数量
                    End If

                Case "水替明細", 24
                    If Row設計書T040.IsI032_水替明細_しない_水替え日数計算Null Then
                        Return ""
                    Else
                        Return Row設計書T040.I032_水替明細_しない_水替え日数計算
                    End If

                Case "明細丸め桁", 25
                    If Row設計書T040.IsM900_M_予備2Null Then
                        Return ""
                    Else
                        ' The four rounding settings, タイヤ損耗費引継 and 明細種類 are all read by name from
                        ' the single M900 column through skSD.PrmGet. A null column gives "" for
                        ' all of them.
                        Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細丸め桁")
                    End If

                Case "明細端数処理", 26
                    If Row設計書T040.IsM900_M_予備2Null Then
                        Return ""
                    Else
                        Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細端数処理")
                    End If

                Case "表題端数処理", 27
                    If Row設計書T040.IsM900_M_予備2Null Then
                        Return ""
                    Else
                        Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題端数処理")
                    End If

                Case "表題有効桁数", 28
                    If Row設計書T040.IsM900_M_予備2Null Then
                        Return ""
                    Else
                        Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題有効桁数")
                    End If

                Case 29
                Case "稼動状態補正", 30
                    ' These corrections are read from T041 rows with I000 5, one row per 区分行 from
                    ' 0 to 8. GetT041M010Value returns that row's M010 text or "". Example:
                    ' 賃料夜間割増率 reads the row with I000 5 and 区分行 3.
                    Return GetT041M010Value(lst設計書T041, 5, 0)
                Case "賃料地域補正", 31
                    Return GetT041M010Value(lst設計書T041, 5, 1)
                Case "長期貸与補正", 32
                    Return GetT041M010Value(lst設計書T041, 5, 2)
                Case "賃料夜間割増率", 33
                    Return GetT041M010Value(lst設計書T041, 5, 3)
                Case "亜熱帯補正", 34
                    Return GetT041M010Value(lst設計書T041, 5, 4)
                Case "冬期補正", 35
                    Return GetT041M010Value(lst設計書T041, 5, 5)
                Case "通勤補正", 36
                    Return GetT041M010Value(lst設計書T041, 5, 6)
                Case "賃料休日割増率", 37
                    Return GetT041M010Value(lst設計書T041, 5, 7)
                Case "機械賃貸長期割引", 38
                    Return GetT041M010Value(lst設計書T041, 5, 8)
                Case 39
                Case "風浪海域補正", 40
                    ' This group uses I000 6 with 区分行 0 to 5. UpdatePropertyData writes to the
                    ' same pairs through SetT041M010Value, so both tables must be changed
                    ' together.
                    Return GetT041M010Value(lst設計書T041, 6, 0)
                Case "豪雪地域補正", 41
                    Return GetT041M010Value(lst設計書T041, 6, 1)
                Case "交替制作業補正", 42
                    Return GetT041M010Value(lst設計書T041, 6, 2)
                Case "組合せ機械補正", 43
                    Return GetT041M010Value(lst設計書T041, 6, 3)
                Case "公害補正", 44
                    Return GetT041M010Value(lst設計書T041, 6, 4)
                Case "現場条件補正", 45
                    Return GetT041M010Value(lst設計書T041, 6, 5)
                Case 46 To 49
                Case 50
                Case "船舶供用係数ﾗﾝｸ", 51
                    ' 船舶供用係数ﾗﾝｸ and ﾕｰｻﾞｰ集計区分 return the stored column, or "" when it is null.
                    If Row設計書T040.IsM030_船舶供用係数Null Then Return ""
                    Return Row設計書T040.M030_船舶供用係数
                Case "タイヤ損耗費引継", 52
                    If Row設計書T040.IsM900_M_予備2Null Then Return ""
                    Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "タイヤ損耗費引継")
                Case 53 To 54
                Case "ﾕｰｻﾞｰ集計区分", 55
                    If Row設計書T040.IsA040_明細ユーザー集計区分Null Then Return ""
                    Return Row設計書T040.A040_明細ユーザー集計区分
                Case "共通仮設費率", 56
                    If Row設計書T040.IsS036_共通仮設費率_ユニットプライスNull Then
                        Return ""
                    Else
                        ' A stored 0 is reported as "", so callers can't tell a zero rate from a
                        ' null one.
                        If Row設計書T040.S036_共通仮設費率_ユニットプライス = 0 Then
                            Return ""
                        Else
                            Return Row設計書T040.S036_共通仮設費率_ユニットプライス
                        End If
                    End If
                Case "現場管理費率", 57
                    If Row設計書T040.IsS037_現場管理費率_ユニットプライスNull Then
                        Return ""
                    Else
                        If Row設計書T040.S037_現場管理費率_ユニットプライス = 0 Then
                            Return ""
                        Else
                            Return Row設計書T040.S037_現場管理費率_ユニットプライス
                        End If
                    End If
                Case 58 To 59
                ' The four 明細の設定 flags return the stored column, or "" when null. The merge in
                ' GetPropertyData親比較 lets a non-empty ancestor flag override the level for 諸経費 but
                ' not for the other three.
                Case "共通仮設費", 60
                    If Row設計書T040.IsI033_共通仮設費_明細の設定_対象にする_対象にしないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I033_共通仮設費_明細の設定_対象にする_対象にしない
                    End If
                Case "現場管理費", 61
                    If Row設計書T040.IsI034_現場管理費_明細の設定_対象にする_対象にしないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I034_現場管理費_明細の設定_対象にする_対象にしない
                    End If
                Case "一般管理費", 62
                    If Row設計書T040.IsI035_一般管理費_明細の設定_対象にする_対象にしないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I035_一般管理費_明細の設定_対象にする_対象にしない
                    End If
                Case "諸経費", 63
                    If Row設計書T040.IsI054_諸経費_明細の設定_対象にする_対象にしないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I054_諸経費_明細の設定_対象にする_対象にしない
                    End If
                Case 64 To 69
                Case "再計算", 70
                    ' 再計算 and 率掛処理_明細 are also ancestor-wins keys in GetPropertyData親比較.
                    If Row設計書T040.IsI001_再計算_経費明細_手修正区分Null Then
                        Return ""
                    Else
                        Return Row設計書T040.I001_再計算_経費明細_手修正区分
                    End If
                Case 71 To 74
                Case "率掛処理_明細", 75
                    If Row設計書T040.IsI051_率掛処理_明細の設定_対象にする_対象にしないNull Then
                        Return ""
                    Else
                        Return Row設計書T040.I051_率掛処理_明細の設定_対象にする_対象にしない
                    End If
                ' Unlike the row overload, the six 率掛け amounts are returned as stored whatever
                ' 率掛処理区分 holds. A null column gives "".
                Case "率掛け(材料費)", 80
                    If Row設計書T040.IsS030_率掛処理_材料Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S030_率掛処理_材料
                    End If
                Case "率掛け(労務費)", 81
                    If Row設計書T040.IsS031_率掛処理_労務費Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S031_率掛処理_労務費
                    End If
                Case "率掛け(経費)", 82
                    If Row設計書T040.IsS032_率掛処理_経費Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S032_率掛処理_経費
                    End If
                Case "率掛け(損料)", 83
                    If Row設計書T040.IsS033_率掛処理_損料Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S033_率掛処理_損料
                    End If
                Case "率掛け(市場単価)", 84
                    If Row設計書T040.IsS034_率掛処理_市場単価Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S034_率掛処理_市場単価
                    End If
                Case "率掛け(実行単価)", 85
                    If Row設計書T040.IsS035_率掛処理_実行単価Null Then
                        Return ""
                    Else
                        Return Row設計書T040.S035_率掛処理_実行単価
                    End If
                Case "共通仮設費率(ユニットプライス）", 86
                    ' The unit-price variants apply only when the T000 parent number is 10000 or
                    ' more; below that they are "" even when a rate is stored. Example: parent
                    ' number 9999 with rate 12 gives "", and parent 10000 with rate 12 gives 12. A
                    ' stored 0 is also reported as "".
                    If Row設計書T000.L004_設計書階層親No < 10000 Then Return ""
                    If Row設計書T040.IsS036_共通仮設費率_ユニットプライスNull Then
                        Return ""
                    Else
                        If Row設計書T040.S036_共通仮設費率_ユニットプライス = 0 Then
                            Return ""
                        Else
                            Return Row設計書T040.S036_共通仮設費率_ユニットプライス
                        End If
                    End If

                Case "現場管理費率(ユニットプライス）", 87
                    If Row設計書T000.L004_設計書階層親No < 10000 Then Return ""
                    If Row設計書T040.IsS037_現場管理費率_ユニットプライスNull Then
                        Return ""
                    Else
                        If Row設計書T040.S037_現場管理費率_ユニットプライス = 0 Then
                            Return ""
                        Else
                            Return Row設計書T040.S037_現場管理費率_ユニットプライス
                        End If
                    End If

                ' 明細種類 has no numeric label and is not produced by the row overload, so this
                ' method is the only way to read it.
                Case "明細種類"
                    If Row設計書T040.IsM900_M_予備2Null Then Return ""
                    Return skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細種類")
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the full property dictionary of one level by visiting indexes 0 to 87, each writing
    ''' one or more named keys. Indexes with an empty case or no case at all, such as 3, 8, 14 or 76
    ''' to 79, add nothing. Results go into a fresh working dictionary that replaces dicProperty
    ''' only after every index succeeds. On an exception the caller's dictionary is untouched, the
    ''' error is logged and False is returned.
    ''' </summary>
    Public Overloads Function GetPropertyData(Row設計書T000 As DataSet_Sekkeisyo.T000Row, Row設計書T040 As DataSet_Sekkeisyo.T040Row, lst設計書T041 As List(Of DataSet_Sekkeisyo.T041Row), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim dicPropertyWk As New Dictionary(Of String, Object)
        Dim dic As New Common.Dictionary
        Dim skSD As New DalviLin
        Try
            ' Each key is written by exactly one index, so reordering the cases changes no values.
            ' Index 15 is the one place that may add a second key, 率掛け.
            For i As Integer = 0 To 87

                Select Case i
                    Case 0
                    Case 1
                        If Row設計書T040.IsM100_最優先基礎単価Null Then
                            dic.ValueSet(dicPropertyWk, "基礎優先順位", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "基礎優先順位", Row設計書T040.M100_最優先基礎単価)
                        End If
                    Case 2
                        If Row設計書T040.IsM150_最優先損料単価Null Then
                            dic.ValueSet(dicPropertyWk, "損料優先順位", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "損料優先順位", Row設計書T040.M150_最優先損料単価)
                        End If
                    Case 4
                        If Row設計書T040.IsA001_明細IDNull Then
                            dic.ValueSet(dicPropertyWk, "親ID", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "親ID", Row設計書T040.A001_明細ID)
                        End If
                    Case 7
                        ' 子設計書 is stored with a leading vbCr, the same as GetPropertyValue.
                        If Row設計書T000.IsL007_子設計書IDNull Then
                            dic.ValueSet(dicPropertyWk, "子設計書", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "子設計書", vbCr & Row設計書T000.L007_子設計書ID)
                        End If
                    Case 9
                    Case 10

                        If Row設計書T040.IsM033_労務費一括割増Null Then
                            dic.ValueSet(dicPropertyWk, "労務費一括割増", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "労務費一括割増", Row設計書T040.M033_労務費一括割増)
                        End If

                    ' The three labour corrections are always stored as Decimal, 0 when null, so
                    ' callers never see "" for them.
                    Case 11 To 13
                        Dim property_name As String
                        Dim DEC_一括割増 As Decimal
                        Select Case i
                            Case 11
                                property_name = "労務補正 時間外"
                                If Row設計書T040.IsC030_労務補正_時間外Null Then
                                    DEC_一括割増 = 0
                                Else
                                    DEC_一括割増 = Row設計書T040.C030_労務補正_時間外
                                End If

                            Case 12
                                property_name = "労務補正 夜間"
                                If Row設計書T040.IsC031_労務補正_深夜Null Then
                                    DEC_一括割増 = 0
                                Else
                                    DEC_一括割増 = Row設計書T040.C031_労務補正_深夜
                                End If

                            Case 13
                                property_name = "労務補正 休日"
                                If Row設計書T040.IsC032_労務補正_休日Null Then
                                    DEC_一括割増 = 0
                                Else
                                    DEC_一括割増 = Row設計書T040.C032_労務補正_休日
                                End If

                            Case Else
                                Continue For
                        End Select
                        dic.ValueSet(dicPropertyWk, property_name, DEC_一括割増)
                    Case 5
                        ' The replacement rows are found by this T040 row's hierarchy ID with I000
                        ' 7, or 8 for the 損料 case. The stored value is the matching row's 区分行, or
                        ' "" when no row matches.
                        Dim row As DataSet_Sekkeisyo.T041Row = GetT041RowBYL002(lst設計書T041, 7, Row設計書T040.L002_階層ID)
                        If row IsNot Nothing Then
                            dic.ValueSet(dicPropertyWk, "基礎置き換え", row.L004_区分行)
                        Else
                            dic.ValueSet(dicPropertyWk, "基礎置き換え", "")
                        End If
                    Case 6
                        Dim row As DataSet_Sekkeisyo.T041Row = GetT041RowBYL002(lst設計書T041, 8, Row設計書T040.L002_階層ID)
                        If row IsNot Nothing Then
                            dic.ValueSet(dicPropertyWk, "損料置き換え", row.L004_区分行)
                        Else
                            dic.ValueSet(dicPropertyWk, "損料置き換え", "")
                        End If
                    Case 15
                        ' A null 区分 stores the string "0", and Continue For skips the 率掛け step, so
                        ' 率掛け is then missing from the dictionary rather than empty.
                        If Row設計書T040.IsI052_率掛処理区分Null Then
                            dic.ValueSet(dicPropertyWk, "率掛処理区分", "0")
                            Continue For
                        Else
                            dic.ValueSet(dicPropertyWk, "率掛処理区分", Row設計書T040.I052_率掛処理区分)
                        End If
                        ' 率掛け is written only for 区分 1, as the percent or 0 when null. For 0, 2 or
                        ' any other value the key is not added at all.
                        Select Case Row設計書T040.I052_率掛処理区分
                            Case 0, 2
                            Case 1
                                If Row設計書T040.IsS010_率掛処理_PercentNull Then
                                    dic.ValueSet(dicPropertyWk, "率掛け", 0)
                                Else
                                    dic.ValueSet(dicPropertyWk, "率掛け", Row設計書T040.S010_率掛処理_Percent)
                                End If
                            Case Else
                        End Select
                    Case 17
                        If Row設計書T040.IsA001_明細IDNull Then
                            dic.ValueSet(dicPropertyWk, "親施工パッケージ", "")
                        Else
                            ' Derived from the detail ID prefix, the same as in GetPropertyValue.
                            If Row設計書T040.A001_明細ID.StartsWith("B3") = True Then
                                dic.ValueSet(dicPropertyWk, "親施工パッケージ", 1)
                            Else
                                dic.ValueSet(dicPropertyWk, "親施工パッケージ", "")
                            End If
                        End If
                    Case 18, 19
                    Case 20
                        If Row設計書T040.IsA030_外注Null Then
                            dic.ValueSet(dicPropertyWk, "外注区分", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "外注区分", Row設計書T040.A030_外注)
                        End If
                    Case 21
                        If Row設計書T040.IsI030_諸雑費計上_する_しないNull Then
                            dic.ValueSet(dicPropertyWk, "諸雑費計上", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "諸雑費計上", Row設計書T040.I030_諸雑費計上_する_しない)
                        End If
                    Case 22
                        If Row設計書T040.IsI031_水替対象_しない_するNull Then
                            dic.ValueSet(dicPropertyWk, "水替対象", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "水替対象", Row設計書T040.I031_水替対象_しない_する)
                        End If
                    Case 23
                        ' The water quantity defaults to numeric 0, not "", like the labour
                        ' corrections.
                        If Row設計書T040.IsC035_水替え数量Null Then
                            dic.ValueSet(dicPropertyWk, "水替対象数量", 0)
                        Else
                            dic.ValueSet(dicPropertyWk, "水替対象数量", Row設計書T040.C035_水替え数量)
                        End If
                    Case 24
                        If Row設計書T040.IsI032_水替明細_しない_水替え日数計算Null Then
                            dic.ValueSet(dicPropertyWk, "水替明細", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "水替明細", Row設計書T040.I032_水替明細_しない_水替え日数計算)
                        End If
                    Case 25
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "明細丸め桁", "")
                        Else
                            ' Each packed setting is read by name from M900. A null M900 gives ""
                            ' for all four settings and for タイヤ損耗費引継 further down.
                            dic.ValueSet(dicPropertyWk, "明細丸め桁", skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細丸め桁"))
                        End If
                    Case 26
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "明細端数処理", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "明細端数処理", skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細端数処理"))
                        End If
                    Case 27
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "表題端数処理", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "表題端数処理", skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題端数処理"))
                        End If
                    Case 28
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "表題有効桁数", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "表題有効桁数", skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題有効桁数"))
                        End If
                    Case 29
                    Case 30 To 38
                        Dim property_name As String
                        Dim L004 As Integer
                        Select Case i
                            Case 30
                                property_name = "稼動状態補正"
                                L004 = 0
                            Case 31
                                property_name = "賃料地域補正"
                                L004 = 1
                            Case 32
                                property_name = "長期貸与補正"
                                L004 = 2
                            Case 33
                                property_name = "賃料夜間割増率"
                                L004 = 3
                            Case 34
                                property_name = "亜熱帯補正"
                                L004 = 4
                            Case 35
                                property_name = "冬期補正"
                                L004 = 5
                            Case 36
                                property_name = "通勤補正"
                                L004 = 6
                            Case 37
                                property_name = "賃料休日割増率"
                                L004 = 7
                            Case 38
                                property_name = "機械賃貸長期割引"
                                L004 = 8
                            Case Else
                                Continue For
                        End Select
                        ' Example: index 33 maps to 賃料夜間割増率 and 区分行 3, which is read from the T041
                        ' row with I000 5.
                        dic.ValueSet(dicPropertyWk, property_name, GetT041M010Value(lst設計書T041, 5, L004))
                    Case 39
                    Case 40 To 45
                        Dim property_name As String
                        Dim L004 As Integer
                        Select Case i
                            Case 40
                                property_name = "風浪海域補正"
                                L004 = 0
                            Case 41
                                property_name = "豪雪地域補正"
                                L004 = 1
                            Case 42
                                property_name = "交替制作業補正"
                                L004 = 2
                            Case 43
                                property_name = "組合せ機械補正"
                                L004 = 3
                            Case 44
                                property_name = "公害補正"
                                L004 = 4
                            Case 45
                                property_name = "現場条件補正"
                                L004 = 5
                            Case Else
                                Continue For
                        End Select
                        ' Indexes 40 to 45 map to 区分行 0 to 5 of the rows with I000 6.
                        dic.ValueSet(dicPropertyWk, property_name, GetT041M010Value(lst設計書T041, 6, L004))
                    Case 46 To 49
                    Case 50
                    Case 51
                        If Row設計書T040.IsM030_船舶供用係数Null Then
                            dic.ValueSet(dicPropertyWk, "船舶供用係数ﾗﾝｸ", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "船舶供用係数ﾗﾝｸ", Row設計書T040.M030_船舶供用係数)
                        End If
                    Case 52
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "タイヤ損耗費引継", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "タイヤ損耗費引継", skSD.PrmGet(Row設計書T040.M900_M_予備2, "タイヤ損耗費引継"))
                        End If
                    Case 53 To 54
                    Case 55
                        If Row設計書T040.IsA040_明細ユーザー集計区分Null Then
                            dic.ValueSet(dicPropertyWk, "ﾕｰｻﾞｰ集計区分", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "ﾕｰｻﾞｰ集計区分", Row設計書T040.A040_明細ユーザー集計区分)
                        End If
                    Case 56
                        If Row設計書T040.IsS036_共通仮設費率_ユニットプライスNull Then
                            dic.ValueSet(dicPropertyWk, "共通仮設費率", "")
                        Else
                            ' A zero rate is stored as "", the same as a null one.
                            If Row設計書T040.S036_共通仮設費率_ユニットプライス = 0 Then
                                dic.ValueSet(dicPropertyWk, "共通仮設費率", "")
                            Else
                                dic.ValueSet(dicPropertyWk, "共通仮設費率", Row設計書T040.S036_共通仮設費率_ユニットプライス)
                            End If
                        End If
                    Case 57
                        If Row設計書T040.IsS037_現場管理費率_ユニットプライスNull Then
                            dic.ValueSet(dicPropertyWk, "現場管理費率", "")
                        Else
                            If Row設計書T040.S037_現場管理費率_ユニットプライス = 0 Then
                                dic.ValueSet(dicPropertyWk, "現場管理費率", "")
                            Else
                                dic.ValueSet(dicPropertyWk, "現場管理費率", Row設計書T040.S037_現場管理費率_ユニットプライス)
                            End If
                        End If
                    Case 58 To 59
                    Case 60
                        ' The 明細の設定 flags are copied as stored, or "" when null.
                        If Row設計書T040.IsI033_共通仮設費_明細の設定_対象にする_対象にしないNull Then
                            dic.ValueSet(dicPropertyWk, "共通仮設費", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "共通仮設費", Row設計書T040.I033_共通仮設費_明細の設定_対象にする_対象にしない)
                        End If
                    Case 61
                        If Row設計書T040.IsI034_現場管理費_明細の設定_対象にする_対象にしないNull Then
                            dic.ValueSet(dicPropertyWk, "現場管理費", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "現場管理費", Row設計書T040.I034_現場管理費_明細の設定_対象にする_対象にしない)
                        End If
                    Case 62
                        If Row設計書T040.IsI035_一般管理費_明細の設定_対象にする_対象にしないNull Then
                            dic.ValueSet(dicPropertyWk, "一般管理費", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "一般管理費", Row設計書T040.I035_一般管理費_明細の設定_対象にする_対象にしない)
                        End If
                    Case 63
                        If Row設計書T040.IsI054_諸経費_明細の設定_対象にする_対象にしないNull Then
                            dic.ValueSet(dicPropertyWk, "諸経費", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "諸経費", Row設計書T040.I054_諸経費_明細の設定_対象にする_対象にしない)
                        End If
                    Case 64 To 69
                    Case 70
                        If Row設計書T040.IsI001_再計算_経費明細_手修正区分Null Then
                            dic.ValueSet(dicPropertyWk, "再計算", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "再計算", Row設計書T040.I001_再計算_経費明細_手修正区分)
                        End If
                    Case 71 To 74
                    Case 75
                        If Row設計書T040.IsI051_率掛処理_明細の設定_対象にする_対象にしないNull Then
                            dic.ValueSet(dicPropertyWk, "率掛処理_明細", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "率掛処理_明細", Row設計書T040.I051_率掛処理_明細の設定_対象にする_対象にしない)
                        End If
                    Case 80 To 85
                        ' Each of the six 率掛け amounts is read first and kept only when 率掛処理区分 is
                        ' 2. A null 区分, 0 or 1 store "", and any other 区分 adds no key. The amount
                        ' is held as a String. Example: 区分 2 with a material rate of 7 stores "7"
                        ' under 率掛け(材料費); 区分 1 with the same row stores "".
                        Dim property_name, property_value As String
                        Select Case i
                            Case 80
                                property_name = "率掛け(材料費)"
                                If Row設計書T040.IsS030_率掛処理_材料Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S030_率掛処理_材料
                                End If
                            Case 81
                                property_name = "率掛け(労務費)"
                                If Row設計書T040.IsS031_率掛処理_労務費Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S031_率掛処理_労務費
                                End If
                            Case 82
                                property_name = "率掛け(経費)"
                                If Row設計書T040.IsS032_率掛処理_経費Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S032_率掛処理_経費
                                End If
                            Case 83
                                property_name = "率掛け(損料)"
                                If Row設計書T040.IsS033_率掛処理_損料Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S033_率掛処理_損料
                                End If
                            Case 84
                                property_name = "率掛け(市場単価)"
                                If Row設計書T040.IsS034_率掛処理_市場単価Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S034_率掛処理_市場単価
                                End If
                            Case 85
                                property_name = "率掛け(実行単価)"
                                If Row設計書T040.IsS035_率掛処理_実行単価Null Then
                                    property_value = ""
                                Else
                                    property_value = Row設計書T040.S035_率掛処理_実行単価
                                End If
                            Case Else
                                Continue For
                        End Select
                        If Row設計書T040.IsI052_率掛処理区分Null Then
                            dic.ValueSet(dicPropertyWk, property_name, "")
                        Else
                            Select Case Row設計書T040.I052_率掛処理区分
                                Case 0
                                    dic.ValueSet(dicPropertyWk, property_name, "")
                                Case 1
                                    dic.ValueSet(dicPropertyWk, property_name, "")
                                Case 2
                                    dic.ValueSet(dicPropertyWk, property_name, property_value)
                                Case Else
                            End Select
                        End If

                    Case 86
                        ' The ユニットプライス rates are blanked unless the T000 parent number is at least
                        ' 10000, and again for null or 0, the same as GetPropertyValue.
                        If Row設計書T000.L004_設計書階層親No < 10000 Then
                            dic.ValueSet(dicPropertyWk, "共通仮設費率(ユニットプライス）", "")
                        ElseIf Row設計書T040.IsS036_共通仮設費率_ユニットプライスNull Then
                            dic.ValueSet(dicPropertyWk, "共通仮設費率(ユニットプライス）", "")
                        ElseIf Row設計書T040.S036_共通仮設費率_ユニットプライス = 0 Then
                            dic.ValueSet(dicPropertyWk, "共通仮設費率(ユニットプライス）", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "共通仮設費率(ユニットプライス）", Row設計書T040.S036_共通仮設費率_ユニットプライス)
                        End If
                    Case 87
                        If Row設計書T000.L004_設計書階層親No < 10000 Then
                            dic.ValueSet(dicPropertyWk, "現場管理費率(ユニットプライス）", "")
                        ElseIf Row設計書T040.IsS037_現場管理費率_ユニットプライスNull Then
                            dic.ValueSet(dicPropertyWk, "現場管理費率(ユニットプライス）", "")
                        ElseIf Row設計書T040.S037_現場管理費率_ユニットプライス = 0 Then
                            dic.ValueSet(dicPropertyWk, "現場管理費率(ユニットプライス）", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "現場管理費率(ユニットプライス）", Row設計書T040.S037_現場管理費率_ユニットプライス)
                        End If
                End Select
            Next
            ' The working dictionary replaces the caller's reference as a whole; keys the caller
            ' had before are not carried over.
            dicProperty = dicPropertyWk

        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            ' The partly filled working dictionary is cleared. dicProperty was not reassigned on
            ' this path.
            dicPropertyWk.Clear()
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Returns the first T041 row in the list whose 区分行 and I000 match, or Nothing. The hierarchy
    ''' ID is not compared, so the list passed in decides which level is searched.
    ''' </summary>
    Private Function GetT041Row(lstT041 As List(Of DataSet_Sekkeisyo.T041Row), I000 As Integer, L004 As Integer) As DataSet_Sekkeisyo.T041Row
        Try
            Return (From rcd01 As DataSet_Sekkeisyo.T041Row In lstT041
                    Where rcd01.L004_区分行 = L004 AndAlso
                        rcd01.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Like GetT041Row but matching on hierarchy ID instead of 区分行. When several rows share the ID
    ''' and I000, the first one in list order is returned.
    ''' </summary>
    Private Function GetT041RowBYL002(lstT041 As List(Of DataSet_Sekkeisyo.T041Row), I000 As Integer, L002 As Integer) As DataSet_Sekkeisyo.T041Row
        Try
            Return (From rcd01 As DataSet_Sekkeisyo.T041Row In lstT041
                    Where rcd01.L002_階層ID = L002 AndAlso
                        rcd01.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns M010 of the first row that matches I000 and 区分行. A missing row and a null column
    ''' both give "", so callers can't tell them apart.
    ''' </summary>
    Private Function GetT041M010Value(lstT041 As List(Of DataSet_Sekkeisyo.T041Row), I000 As Integer, L004 As Integer) As String
        Try
            Dim row As DataSet_Sekkeisyo.T041Row = (From rcd01 As DataSet_Sekkeisyo.T041Row In lstT041
                                                    Where rcd01.L004_区分行 = L004 AndAlso
                                                            rcd01.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000).FirstOrDefault
            If row Is Nothing Then
                Return ""
            Else
                If row.IsM010_データ4Null Then Return ""
                Return row.M010_データ4
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Overrides Function UpdatePropertyData(dicPrm As Dictionary(Of String, Object), dicProperty As Dictionary(Of String, Object)) As Boolean
    End Function
    ''' <summary>
    ''' Finds the rows for one level and passes them, with the values, to the row overload. The data
    ''' set is read from the application property "dataset_sekkeisyo" with no set number appended,
    ''' unlike the getters. Lookup exceptions are rethrown; failures while writing are logged and
    ''' returned as False by the row overload.
    ''' </summary>
    Public Overloads Function UpdatePropertyData(L000設計書ID As Integer, L001積算ID As Integer, L002階層ID As Integer,
                                      dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim ds As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
        Try
            Dim dm As New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
            Dim Row設計書T000 As DataSet_Sekkeisyo.T000Row = Nothing
            dm.GetRow_T000_L000_L001_L002(ds, Row設計書T000, L000設計書ID, L001積算ID, L002階層ID)

            Dim Row設計書T040 As DataSet_Sekkeisyo.T040Row = Nothing
            dm.GetRow_T040_L000_L001_L002(ds, Row設計書T040, L000設計書ID, L001積算ID, L002階層ID)
            ' The T041 list is filtered on the same three IDs as in the getter, so
            ' SetT041M010Value searches only this level's rows.
            Dim lst設計書T041 As List(Of DataSet_Sekkeisyo.T041Row) = ds.T041.Where(Function(a) a.L000_設計書No = L000設計書ID AndAlso a.L001_積算No = L001積算ID AndAlso a.L002_階層ID = L002階層ID).ToList

            Return UpdatePropertyData(Row設計書T000, Row設計書T040, lst設計書T041, dicProperty)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Writes each entry of dicProperty back to the level's rows; keys not listed are ignored. For
    ''' most T040 columns a null column is set only when the incoming value is non-empty, or
    ''' non-zero for flag and quantity columns. A non-null column is assigned only when the value
    ''' differs, so unchanged values leave the column alone. Exceptions are logged and give False,
    ''' and assignments made before the failure stay on the rows.
    ''' </summary>
    Public Overloads Function UpdatePropertyData(Row設計書T000 As DataSet_Sekkeisyo.T000Row, Row設計書T040 As DataSet_Sekkeisyo.T040Row, lst設計書T041 As List(Of DataSet_Sekkeisyo.T041Row),
                                      dicProperty As Dictionary(Of String, Object)) As Boolean
        Dim dicPropertyWk As New Dictionary(Of String, Object)
        Dim dic As New Common.Dictionary
        Dim skSD As New DalviLin
        Try
            ' Values are Objects and are converted late to the column types on assignment, so a
            ' value that can't be converted raises an exception and ends the loop through the
            ' Catch.
            For Each kvp As KeyValuePair(Of String, Object) In dicProperty
                Dim PropertyName As String = kvp.Key
                Select Case PropertyName
                    Case 0

                    Case "基礎優先順位", 1
                        If Row設計書T040.IsM100_最優先基礎単価Null Then
                            ' An empty or Nothing value never turns a null column into a value, so
                            ' a blank that came from a getter round-trips without creating data.
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M100_最優先基礎単価 = kvp.Value
                            End If

                        Else
                            ' Equality is tested with late binding, so a string value that
                            ' converts to the stored number compares equal and skips the write.
                            If Row設計書T040.M100_最優先基礎単価 = kvp.Value Then Continue For
                            Row設計書T040.M100_最優先基礎単価 = kvp.Value
                        End If
                    Case "損料優先順位", 2
                        If Row設計書T040.IsM150_最優先損料単価Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M150_最優先損料単価 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.M150_最優先損料単価 = kvp.Value Then Continue For
                            Row設計書T040.M150_最優先損料単価 = kvp.Value
                        End If
                    Case 4
                        If Row設計書T040.IsA001_明細IDNull Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.A001_明細ID = kvp.Value
                            End If
                        Else
                            If Row設計書T040.A001_明細ID = kvp.Value Then Continue For
                            Row設計書T040.A001_明細ID = kvp.Value
                        End If

                    Case 7
                    Case 9
                    Case "労務費一括割増", 10
                        If Row設計書T040.IsM033_労務費一括割増Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M033_労務費一括割増 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.M033_労務費一括割増 = kvp.Value Then Continue For
                            Row設計書T040.M033_労務費一括割増 = kvp.Value
                        End If
                    Case "労務補正 時間外"
                        ' The three labour corrections break the usual pattern. A null column is
                        ' set only for a non-zero value, and a non-null column is always
                        ' reassigned, even to the same value.
                        If Row設計書T040.IsC030_労務補正_時間外Null Then
                            If kvp.Value <> 0 Then

                                Row設計書T040.C030_労務補正_時間外 = kvp.Value
                            End If
                        Else
                            Row設計書T040.C030_労務補正_時間外 = kvp.Value
                        End If
                    Case "労務補正 夜間"
                        If Row設計書T040.IsC031_労務補正_深夜Null Then
                            If kvp.Value <> 0 Then
                                Row設計書T040.C031_労務補正_深夜 = kvp.Value
                            End If
                        Else
                            Row設計書T040.C031_労務補正_深夜 = kvp.Value
                        End If
                    Case "労務補正 休日"
                        If Row設計書T040.IsC032_労務補正_休日Null Then
                            If kvp.Value <> 0 Then
                                Row設計書T040.C032_労務補正_休日 = kvp.Value
                            End If
                        Else
                            Row設計書T040.C032_労務補正_休日 = kvp.Value
                        End If
                    Case "ﾕｰｻﾞｰ集計区分"
                        If Row設計書T040.IsA040_明細ユーザー集計区分Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value Then Continue For
                            Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value
                        End If
                    Case 5
                        dic.ValueSet(dicPropertyWk, "基礎置き換え", GetT041RowBYL002(lst設計書T041, 7, Row設計書T040.L002_階層ID).L004_区分行)
                    Case 6
                        dic.ValueSet(dicPropertyWk, "損料置き換え", GetT041RowBYL002(lst設計書T041, 8, Row設計書T040.L002_階層ID).L004_区分行)
                    ' Both key spellings write the same 率掛処理区分 column. With a null column, a value
                    ' of 0 leaves it null.
                    Case "率掛け種類", "率掛処理区分"
                        If Row設計書T040.IsI052_率掛処理区分Null Then
                            If kvp.Value <> 0 Then

                                Row設計書T040.I052_率掛処理区分 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I052_率掛処理区分 = kvp.Value Then Continue For
                            Row設計書T040.I052_率掛処理区分 = kvp.Value
                        End If
                    ' 親施工パッケージ is derived from the detail ID by the getters, so nothing is written
                    ' for it.
                    Case "親施工パッケージ", 18, 19
                    Case "外注区分"
                        If Row設計書T040.IsA030_外注Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.A030_外注 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.A030_外注 = kvp.Value Then Continue For
                            Row設計書T040.A030_外注 = kvp.Value
                        End If
                    Case "諸雑費計上"
                        If Row設計書T040.IsI030_諸雑費計上_する_しないNull Then
                            ' Flag columns test for non-zero rather than emptiness in the null
                            ' case, so 0 leaves the column null.
                            If kvp.Value <> 0 Then

                                Row設計書T040.I030_諸雑費計上_する_しない = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I030_諸雑費計上_する_しない = kvp.Value Then Continue For
                            Row設計書T040.I030_諸雑費計上_する_しない = kvp.Value
                        End If
                    Case "水替対象"
                        If Row設計書T040.IsI031_水替対象_しない_するNull Then
                            If kvp.Value <> 0 Then

                                Row設計書T040.I031_水替対象_しない_する = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I031_水替対象_しない_する = kvp.Value Then Continue For
                            Row設計書T040.I031_水替対象_しない_する = kvp.Value
                        End If
                    ' The water quantity follows the flag rule: 0 never fills a null column, and
                    ' any different value replaces a stored one.
                    Case "水替対象数量"
                        If Row設計書T040.IsC035_水替え数量Null Then
                            If kvp.Value <> 0 Then

                                Row設計書T040.C035_水替え数量 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.C035_水替え数量 = kvp.Value Then Continue For
                            Row設計書T040.C035_水替え数量 = kvp.Value
                        End If
                    Case "水替明細"
                        If Row設計書T040.IsI032_水替明細_しない_水替え日数計算Null Then
                            If kvp.Value <> 0 Then

                                Row設計書T040.I032_水替明細_しない_水替え日数計算 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I032_水替明細_しない_水替え日数計算 = kvp.Value Then Continue For
                            Row設計書T040.I032_水替明細_しない_水替え日数計算 = kvp.Value
                        End If
                    Case "明細丸め桁"
                        If Row設計書T040.IsM900_M_予備2Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "明細丸め桁", kvp.Value)
                            End If
                        Else
                            ' The named entry is compared first through PrmGet, and the whole M900
                            ' text is then replaced by the value PrmSet returns.
                            If skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細丸め桁") = kvp.Value Then Continue For
                            Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "明細丸め桁", kvp.Value)
                        End If
                    Case "明細端数処理"
                        If Row設計書T040.IsM900_M_予備2Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "明細端数処理", kvp.Value)
                            End If
                        Else
                            If skSD.PrmGet(Row設計書T040.M900_M_予備2, "明細端数処理") = kvp.Value Then Continue For
                            Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "明細端数処理", kvp.Value)
                        End If
                    Case "表題端数処理"
                        If Row設計書T040.IsM900_M_予備2Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "表題端数処理", kvp.Value)
                            End If
                        Else
                            If skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題端数処理") = kvp.Value Then Continue For
                            Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "表題端数処理", kvp.Value)
                        End If
                    Case "表題有効桁数"
                        If Row設計書T040.IsM900_M_予備2Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "表題有効桁数", kvp.Value)
                            End If
                        Else
                            If skSD.PrmGet(Row設計書T040.M900_M_予備2, "表題有効桁数") = kvp.Value Then Continue For
                            Row設計書T040.M900_M_予備2 = skSD.PrmSet(Row設計書T040.M900_M_予備2, "表題有効桁数", kvp.Value)
                        End If
                    Case 29
                    Case "稼動状態補正"
                        ' Correction values go to the T041 row with I000 5 or 6 and the listed
                        ' 区分行, the same pairs GetT041M010Value reads. The T000 row's L000, L001
                        ' and L002 values are passed along.
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 0, kvp.Value)

                    Case "賃料地域補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 1, kvp.Value)

                    Case "長期貸与補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 2, kvp.Value)

                    Case "賃料夜間割増率"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 3, kvp.Value)

                    Case "亜熱帯補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 4, kvp.Value)

                    Case "冬期補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 5, kvp.Value)

                    Case "通勤補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 6, kvp.Value)
                    Case "賃料休日割増率"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 7, kvp.Value)
                    Case "機械賃貸長期割引"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 5, 8, kvp.Value)
                    Case "風浪海域補正"
                        ' The I000 6 group covers 区分行 0 to 5, matching indexes 40 to 45 in the row
                        ' overload.
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 0, kvp.Value)
                    Case "豪雪地域補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 1, kvp.Value)
                    Case "交替制作業補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 2, kvp.Value)
                    Case "組合せ機械補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 3, kvp.Value)

                    Case "公害補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 4, kvp.Value)
                    Case "現場条件補正"
                        SetT041M010Value(lst設計書T041, Row設計書T000.L000_設計書No, Row設計書T000.L001_設計書階層積算No, Row設計書T000.L002_設計書階層カウントNo, 6, 5, kvp.Value)
                    Case 50
                    Case "船舶供用係数ﾗﾝｸ"
                        ' 船舶供用係数ﾗﾝｸ follows the usual rule: a null column is filled only from a
                        ' non-empty value, and a stored one is replaced only by a different value.
                        If Row設計書T040.IsM030_船舶供用係数Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.M030_船舶供用係数 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.M030_船舶供用係数 = kvp.Value Then Continue For
                            Row設計書T040.M030_船舶供用係数 = kvp.Value
                        End If
                    Case 52
                        If Row設計書T040.IsM900_M_予備2Null Then
                            dic.ValueSet(dicPropertyWk, "タイヤ損耗費引継", "")
                        Else
                            dic.ValueSet(dicPropertyWk, "タイヤ損耗費引継", skSD.PrmGet(Row設計書T040.M900_M_予備2, "タイヤ損耗費引継"))
                        End If
                    Case 53 To 54
                    Case "ﾕｰｻﾞｰ集計区分"
                        If Row設計書T040.IsA040_明細ユーザー集計区分Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value Then Continue For
                            Row設計書T040.A040_明細ユーザー集計区分 = kvp.Value
                        End If
                    ' A rate stored here as 0 is read back by the getters as "", and writing that
                    ' "" back to a non-null column runs the equality test against "".
                    Case "共通仮設費率"
                        If Row設計書T040.IsS036_共通仮設費率_ユニットプライスNull Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S036_共通仮設費率_ユニットプライス = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S036_共通仮設費率_ユニットプライス = kvp.Value Then Continue For
                            Row設計書T040.S036_共通仮設費率_ユニットプライス = kvp.Value
                        End If
                    Case "現場管理費率"
                        If Row設計書T040.IsS037_現場管理費率_ユニットプライスNull Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S037_現場管理費率_ユニットプライス = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S037_現場管理費率_ユニットプライス = kvp.Value Then Continue For
                            Row設計書T040.S037_現場管理費率_ユニットプライス = kvp.Value
                        End If
                    Case "共通仮設費"
                        If Row設計書T040.IsI033_共通仮設費_明細の設定_対象にする_対象にしないNull Then
                            ' For these four columns both Nothing and "" leave a null column null;
                            ' any other value is assigned.
                            If kvp.Value Is Nothing Then Continue For
                            If kvp.Value = "" Then Continue For
                            Row設計書T040.I033_共通仮設費_明細の設定_対象にする_対象にしない = kvp.Value
                        Else
                            If Row設計書T040.I033_共通仮設費_明細の設定_対象にする_対象にしない = kvp.Value Then Continue For
                            Row設計書T040.I033_共通仮設費_明細の設定_対象にする_対象にしない = kvp.Value
                        End If
                    Case "現場管理費"
                        If Row設計書T040.IsI034_現場管理費_明細の設定_対象にする_対象にしないNull Then
                            If kvp.Value Is Nothing Then Continue For
                            If kvp.Value = "" Then Continue For
                            Row設計書T040.I034_現場管理費_明細の設定_対象にする_対象にしない = kvp.Value
                        Else
                            If Row設計書T040.I034_現場管理費_明細の設定_対象にする_対象にしない = kvp.Value Then Continue For
                            Row設計書T040.I034_現場管理費_明細の設定_対象にする_対象にしない = kvp.Value
                        End If
                    Case "一般管理費"
                        If Row設計書T040.IsI035_一般管理費_明細の設定_対象にする_対象にしないNull Then
                            If kvp.Value Is Nothing Then Continue For
                            If kvp.Value = "" Then Continue For
                            Row設計書T040.I035_一般管理費_明細の設定_対象にする_対象にしない = kvp.Value
                        Else
                            If Row設計書T040.I035_一般管理費_明細の設定_対象にする_対象にしない = kvp.Value Then Continue For
                            Row設計書T040.I035_一般管理費_明細の設定_対象にする_対象にしない = kvp.Value
                        End If
                    Case "諸経費"
                        If Row設計書T040.IsI054_諸経費_明細の設定_対象にする_対象にしないNull Then
                            If kvp.Value Is Nothing Then Continue For
                            If kvp.Value = "" Then Continue For
                            Row設計書T040.I054_諸経費_明細の設定_対象にする_対象にしない = kvp.Value
                        Else
                            If Row設計書T040.I054_諸経費_明細の設定_対象にする_対象にしない = kvp.Value Then Continue For
                            Row設計書T040.I054_諸経費_明細の設定_対象にする_対象にしない = kvp.Value
                        End If
                    Case "再計算"
                        Dim value As Integer
                        If Integer.TryParse(kvp.Value, value) = False Then value = 0
                        If Row設計書T040.IsI001_再計算_経費明細_手修正区分Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.I001_再計算_経費明細_手修正区分 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I001_再計算_経費明細_手修正区分 = kvp.Value Then Continue For
                            Row設計書T040.I001_再計算_経費明細_手修正区分 = kvp.Value
                        End If
                    Case "率掛処理_明細"
                        If Row設計書T040.IsI051_率掛処理_明細の設定_対象にする_対象にしないNull Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.I051_率掛処理_明細の設定_対象にする_対象にしない = kvp.Value
                            End If
                        Else
                            If Row設計書T040.I051_率掛処理_明細の設定_対象にする_対象にしない = kvp.Value Then Continue For
                            Row設計書T040.I051_率掛処理_明細の設定_対象にする_対象にしない = kvp.Value
                        End If
                    ' The six 率掛け amounts are written as given whatever 率掛処理区分 holds, although the
                    ' row overload reports them only for 区分 2.
                    Case "率掛け(材料費)"
                        If Row設計書T040.IsS030_率掛処理_材料Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S030_率掛処理_材料 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S030_率掛処理_材料 = kvp.Value Then Continue For
                            Row設計書T040.S030_率掛処理_材料 = kvp.Value
                        End If
                    Case "率掛け(労務費)"
                        If Row設計書T040.IsS031_率掛処理_労務費Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S031_率掛処理_労務費 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S031_率掛処理_労務費 = kvp.Value Then Continue For
                            Row設計書T040.S031_率掛処理_労務費 = kvp.Value
                        End If
                    Case "率掛け(経費)"
                        If Row設計書T040.IsS032_率掛処理_経費Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S032_率掛処理_経費 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S032_率掛処理_経費 = kvp.Value Then Continue For
                            Row設計書T040.S032_率掛処理_経費 = kvp.Value
                        End If
                    Case "率掛け(損料)"
                        If Row設計書T040.IsS033_率掛処理_損料Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S033_率掛処理_損料 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S033_率掛処理_損料 = kvp.Value Then Continue For
                            Row設計書T040.S033_率掛処理_損料 = kvp.Value
                        End If
                    Case "率掛け(市場単価)"
                        If Row設計書T040.IsS034_率掛処理_市場単価Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S034_率掛処理_市場単価 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S034_率掛処理_市場単価 = kvp.Value Then Continue For
                            Row設計書T040.S034_率掛処理_市場単価 = kvp.Value
                        End If
                    Case "率掛け(実行単価)"
                        If Row設計書T040.IsS035_率掛処理_実行単価Null Then
                            If String.IsNullOrEmpty(kvp.Value) = False Then
                                Row設計書T040.S035_率掛処理_実行単価 = kvp.Value
                            End If
                        Else
                            If Row設計書T040.S035_率掛処理_実行単価 = kvp.Value Then Continue For
                            Row設計書T040.S035_率掛処理_実行単価 = kvp.Value
                        End If
                End Select
            Next
        Catch ex As Exception
            ' The file log gets only the message; the rows keep whatever was written before the
            ' failure.
            myFilelog.Append(ex.Message, EventLogEntryType.Error, 0)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Writes one correction value into the M010 column of the list's T041 row that matches I000
    ''' and 区分行. The passed list is searched rather than the data set table, so it must be the
    ''' level's filtered list, or another level's row may be changed.
    ''' </summary>
    Private Sub SetT041M010Value(lstT041 As List(Of DataSet_Sekkeisyo.T041Row), L000 As Integer, L001 As Integer, L002 As Integer, I000 As Integer, L004 As Integer, strValue As String)
        Try

            Dim row As DataSet_Sekkeisyo.T041Row = (From rcd01 As DataSet_Sekkeisyo.T041Row In lstT041
                                                    Where rcd01.L004_区分行 = L004 AndAlso
                        rcd01.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000).FirstOrDefault
            If row Is Nothing Then
                Dim ds As DataSet_Sekkeisyo = row.Table.DataSet
                Dim rowメモ As DataSet_Sekkeisyo.T041Row = ds.T041.NewT041Row
                rowメモ.L004_区分行 = L004
                rowメモ.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = I000
                rowメモ.M010_データ4 = strValue
                rowメモ.L000_設計書No = L000
                rowメモ.L001_積算No = L001
                rowメモ.L002_階層ID = L002
                lstT041.Add(rowメモ)
                ds.T041.AddT041Row(rowメモ)
            Else
                ' For an existing row the T040 rule applies. A null M010 is set only for a
                ' non-empty string, and a non-null one only when the text differs.
                If row.IsM010_データ4Null Then
                    If String.IsNullOrEmpty(strValue) = False Then
                        row.M010_データ4 = strValue
                    End If
                Else
                    If row.M010_データ4 = strValue Then
                    Else
                        row.M010_データ4 = strValue
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
