' Keeps two in-memory data sets, _dsHyoujyun and _dsUser, in step with the _clt発注者マスター collection,
' and saves, snapshots or restores them. The item's HyoujyunUser value picks the data set: "0"
' uses _dsHyoujyun with T146/T130/T131, and "Z" uses _dsUser with T246/T230/T231. Added items get
' a link row, a name row and a detail row, either built new or copied from originalSourceID.
' Removed items have those rows deleted through DataSet_RemoveRow. UpdateDatabase writes the link,
' name and detail tables of each data set to the database in that order, while DataTable_BackUp
' and DataTable_Restore let 破棄確認 put the name and detail tables back from member memory streams.
Option Strict Off
Option Explicit On

Imports System.Collections.Specialized
Imports System.Windows
Imports FenleTra
Imports FenleTra.WPF
Imports DalvoNor.Model


Partial Public Class ViewModel_Haccyuusya

    '標準
    'ユーザー


    Public Sub _HaccyuusyaMaster_CollectionChangedEnded(sender As Object, e As NotifyCollectionChangedEventArgs)
        ' Any exception from the data managers is caught and logged here, and the collection
        ' change is not undone, so the collection and the data sets can then disagree.
        Try

            ' Only Add and Remove are handled, so a Replace, Move or Reset change of the
            ' collection reaches neither data set.
            Select Case e.Action
                Case NotifyCollectionChangedAction.Add

                    For Each newItem In e.NewItems
                        ' idx only proves that the ID is an integer; the code below converts i.ID
                        ' again with CInt when it fills the rows.
                        Dim idx As Integer
                        ' TryCast gives Nothing for an item of another type, so such an item is
                        ' skipped instead of throwing.
                        Dim i As row_HaccyuusyaMaster = TryCast(newItem, row_HaccyuusyaMaster)
                        If i Is Nothing Then
                            ' Continue For skips only this item. Later items in the same Add
                            ' event are still processed when one item has no ID, has no parent ID
                            ' or has a non-integer ID.
                            Continue For
                        End If
                        ' Both values are needed because every add and copy path below writes a
                        ' link row under i.Kaisou_ParentID.
                        If i.ID Is Nothing Or i.Kaisou_ParentID Is Nothing Then Continue For
                        ' Example: an ID of "12" passes and yields 12, while "12a" or "" skips the
                        ' item, which keeps the later CInt(i.ID) calls from throwing.
                        If Not Integer.TryParse(i.ID, idx) Then Continue For

                        ' An empty originalSourceID means a brand-new entry built from blank rows;
                        ' any other value means the item is a copy whose rows are cloned from that
                        ' source ID.
                        If String.IsNullOrEmpty(i.originalSourceID) Then
                            ' The value must be exactly "0" or "Z"; for any other value the item
                            ' goes into neither data set.
                            Select Case i.HyoujyunUser
                                Case "0"
                                    '階層追加
                                    If _dm_Hyoujyun.Insert_T146_リンクレコード(_dsHyoujyun, 2, "V", i.ID, i.Kaisou_ParentID) Then

                                        '標準名称追加
                                        Dim targetRow1 As DataSet_Hyoujyun.T130Row = Nothing
                                        ' The name row is created only after the link insert
                                        ' succeeded, and the detail row only after the name row
                                        ' was added. The first failure shows a message and stops
                                        ' the chain, but rows added before it stay in the data
                                        ' set.
                                        targetRow1 = _dsHyoujyun.T130.NewT130Row
                                        targetRow1.L000_設計書No = CInt(i.ID)
                                        targetRow1.A008_初期値名称 = i.Name

                                        If _dm_Hyoujyun.AddRow_T130(_dsHyoujyun, targetRow1) = True Then

                                            '標準明細追加
                                            Dim targetRow2 As DataSet_Hyoujyun.T131Row = Nothing
                                            targetRow2 = _dsHyoujyun.T131.NewT131Row
                                            targetRow2.L000_設計書No = CInt(i.ID)
                                            ' The first detail row of a new ID starts with 積算No 0
                                            ' and has only its two key fields set here.
                                            targetRow2.L001_積算No = 0

                                            If _dm_Hyoujyun.AddRow_T131(_dsHyoujyun, targetRow2) = False Then MessageBox.Show("標準明細の追加に失敗しました。")

                                        Else

                                            MessageBox.Show("標準名称の追加に失敗しました。")

                                        End If

                                    Else

                                        MessageBox.Show("標準階層の追加に失敗しました。")

                                    End If

                                ' This is the same three-step chain as the "0" case, run against
                                ' _dm_User and the T246, T230 and T231 tables of _dsUser.
                                Case "Z"
                                    'Zマスターの場合
                                    If _dm_User.Insert_T246_リンクレコード(_dsUser, 2, "V", i.ID, i.Kaisou_ParentID) Then

                                        'ユーザー名称追加
                                        Dim targetRow1 As DataSet_User.T230Row = Nothing
                                        targetRow1 = _dsUser.T230.NewT230Row
                                        targetRow1.L000_設計書No = CInt(i.ID)
                                        targetRow1.A008_初期値名称 = i.Name

                                        If _dm_User.AddRow_T230(_dsUser, targetRow1) = True Then

                                            'ユーザー明細追加
                                            Dim targetRow2 As DataSet_User.T231Row = Nothing
                                            targetRow2 = _dsUser.T231.NewT231Row
                                            targetRow2.L000_設計書No = CInt(i.ID)
                                            targetRow2.L001_積算No = 0

                                            If _dm_User.AddRow_T231(_dsUser, targetRow2) = False Then MessageBox.Show("ユーザー明細の追加に失敗しました。")

                                        Else

                                            MessageBox.Show("ユーザー名称の追加に失敗しました。")

                                        End If

                                    Else

                                        MessageBox.Show("ユーザー階層の追加に失敗しました。")

                                    End If

                                Case Else
                                    Continue For
                            End Select
                        Else

                            ' In the copy branch, each step copies rows keyed by originalSourceID
                            ' to i.ID. The next step runs only when the one before it reports
                            ' success.
                            Select Case i.HyoujyunUser
                                Case "0"
                                    '階層コピー
                                    If _dm_Hyoujyun.Copy_T146_リンクレコード(_dsHyoujyun, 2, i.originalSourceID, i.ID, i.Kaisou_ParentID, i.Kaisou_ParentID) Then

                                        '標準名称コピー
                                        If _dm_Hyoujyun.Copy_T130(_dsHyoujyun, i.originalSourceID, i.ID, i.Name) Then

                                            '標準明細コピー
                                            If _dm_Hyoujyun.Copy_T131(_dsHyoujyun, i.originalSourceID, i.ID) Then
                                            Else
                                                MessageBox.Show("標準明細のコピーに失敗しました。")
                                            End If
                                        Else
                                            MessageBox.Show("標準名称のコピーに失敗しました。")
                                        End If
                                    Else
                                        MessageBox.Show("標準階層のコピーに失敗しました。")
                                    End If
                                ' A "0ToZ" link value marks an item copied from the _dsHyoujyun
                                ' side into _dsUser: its name and detail rows are read from
                                ' _dsHyoujyun. Any other value copies _dsUser rows to _dsUser
                                ' through Copy_T246, Copy_T230 and Copy_T231.
                                Case "Z"
                                    '階層コピー
                                    If i.Kaisou_HyoujyunUser = "0ToZ" Then
                                        '標準をユーザーにコピーします

                                        i.Kaisou_HyoujyunUser = "Z"
                                        ' The item's Kaisou_HyoujyunUser was set to "Z" just
                                        ' before this query. The query takes the T246 rows that
                                        ' already carry this ID, newest 카운트No first; for example,
                                        ' with rows of カウントNo 1 and 3, the row with 3 becomes
                                        ' SrcRow.
                                        Dim srcRows = (From c In _dsUser.T246
                                                       Where c.L000_設計書No = i.ID).OrderByDescending(Function(c) c.L001_カウントNo)
                                        Dim SrcRow As DataSet_User.T246Row = srcRows.FirstOrDefault
                                        ' logic records whether the user-side link row now exists,
                                        ' made either by an insert or by a copy. The name and
                                        ' detail copies below run only when it is True.
                                        Dim logic As Boolean = False

                                        ' With no T246 row for this ID, a new "V" link row is
                                        ' inserted as for a new entry. Otherwise the link is
                                        ' copied from SrcRow.A010_内訳表ID, not from
                                        ' originalSourceID.
                                        If SrcRow Is Nothing Then
                                            'マスター階層が無い場合
                                            If _dm_User.Insert_T246_リンクレコード(_dsUser, 2, "V", i.ID, i.Kaisou_ParentID) Then
                                                logic = True
                                            Else
                                                MessageBox.Show("ユーザー階層の作成に失敗しました。")
                                            End If
                                        Else
                                            'マスター階層が存在する場合
                                            If _dm_User.Copy_T246_リンクレコード(_dsUser, 2, SrcRow.A010_内訳表ID, i.ID, i.Kaisou_ParentID, i.Kaisou_ParentID) Then
                                                logic = True
                                            Else
                                                MessageBox.Show("ユーザー階層のコピーに失敗しました。")
                                            End If
                                        End If

                                        ' Copy_T130ToT230 and Copy_T131ToT231 take both data sets:
                                        ' they read the source rows of originalSourceID in
                                        ' _dsHyoujyun and write them into _dsUser under i.ID.
                                        If logic Then
                                            'ユーザー作成成功
                                            If _dm_User.Copy_T130ToT230(_dsHyoujyun, _dsUser, i.originalSourceID, i.ID, i.Name) Then
                                                'ユーザー名称コピー成功
                                                If _dm_User.Copy_T131ToT231(_dsHyoujyun, _dsUser, i.originalSourceID, i.ID) Then
                                                    'ユーザー明細コピー成功
                                                Else
                                                    'ユーザー明細失敗
                                                    MessageBox.Show("ユーザー明細のコピーに失敗しました。")
                                                End If
                                            Else
                                                MessageBox.Show("ユーザー名称のコピーに失敗しました。")
                                            End If
                                        End If

                                    Else
                                        'ユーザーをユーザーにコピーする
                                        If _dm_User.Copy_T246_リンクレコード(_dsUser, 2, i.originalSourceID, i.ID, i.Kaisou_ParentID, i.Kaisou_ParentID) Then

                                            'ユーザー名称コピー
                                            If _dm_User.Copy_T230(_dsUser, i.originalSourceID, i.ID, i.Name) Then

                                                'ユーザー明細コピー
                                                If _dm_User.Copy_T231(_dsUser, i.originalSourceID, i.ID) Then
                                                Else
                                                    MessageBox.Show("ユーザー明細のコピーに失敗しました。")
                                                End If
                                            Else
                                                MessageBox.Show("ユーザー名称のコピーに失敗しました。")
                                            End If
                                        Else
                                            MessageBox.Show("ユーザー階層のコピーに失敗しました。")
                                        End If
                                    End If
                            End Select
                        End If
                    Next newItem
                ' Each removed item is passed to DataSet_RemoveRow. Its Boolean result is not
                ' checked here, and failures show up only through its own message boxes.
                Case NotifyCollectionChangedAction.Remove
                    For Each oldItem In e.OldItems
                        Dim i As row_HaccyuusyaMaster = TryCast(oldItem, row_HaccyuusyaMaster)
                        DataSet_RemoveRow(i)
                    Next oldItem
            End Select

        Catch ex As Exception
            ' Only ex.Message is recorded, both to the event log and to the file log, as a
            ' warning.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the link rows, then the name rows, then the detail rows for the item's ID from the
    ''' data set that HyoujyunUser selects. The first failing step shows a message and returns
    ''' False, and deletions done before it stay in the data set. An exception is logged and also
    ''' gives False, so True means all three deletions reported success.
    ''' </summary>
    Private Function DataSet_RemoveRow(row_HaccyuusyaMaster As row_HaccyuusyaMaster) As Boolean
        Try
            '■リレーション親子階層の全削除
            Select Case row_HaccyuusyaMaster.HyoujyunUser
                Case "0"
                    '■発注者に存在するすべての階層を削除できる
                    Dim dm_Foldering_Temp As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
                    ' A new data manager is built from Global_Variable.CS_Hyoujyun instead of
                    ' using the _dm_Hyoujyun field. The link delete gets the constants 2 and 1
                    ' together with the HyoujyunUser value and the ID as text, while the name and
                    ' detail deletes below get the ID as an Integer.
                    If dm_Foldering_Temp.Delete_T146_L000_L004_A007_A010(_dsHyoujyun, 2, 1, row_HaccyuusyaMaster.HyoujyunUser, row_HaccyuusyaMaster.ID) Then
                        '■標準名称の全削除
                        If dm_Foldering_Temp.Delete_T130_L000(_dsHyoujyun, CInt(row_HaccyuusyaMaster.ID)) = True Then
                            '■標準明細の全削除
                            If dm_Foldering_Temp.Delete_T131_L000(_dsHyoujyun, CInt(row_HaccyuusyaMaster.ID)) = True Then
                            Else
                                MessageBox.Show("標準明細の削除に失敗しました。")
                                Return False
                            End If
                        Else
                            MessageBox.Show("標準名称の削除に失敗しました。")
                            Return False
                        End If
                    Else
                        MessageBox.Show("標準階層の削除に失敗しました。")
                        Return False
                    End If
                Case "Z"
                    '■発注者に存在するすべての階層を削除できる
                    Dim dm_Foldering_Temp As New DataManager_User(Global_Variable.CS_User)
                    ' This mirrors the "0" branch, with a DataManager_User built from
                    ' Global_Variable.CS_User and the T246, T230 and T231 tables of _dsUser.
                    If dm_Foldering_Temp.Delete_T246_L000_L004_A007_A010(_dsUser, 2, 1, row_HaccyuusyaMaster.HyoujyunUser, row_HaccyuusyaMaster.ID) Then
                        '■ユーザー名称の全削除
                        If dm_Foldering_Temp.Delete_T230_L000(_dsUser, CInt(row_HaccyuusyaMaster.ID)) = True Then
                            '■ユーザー明細の全削除
                            If dm_Foldering_Temp.Delete_T231_L000(_dsUser, CInt(row_HaccyuusyaMaster.ID)) = True Then
                            Else
                                MessageBox.Show("ユーザー明細の削除に失敗しました。")
                                Return False
                            End If
                        Else
                            MessageBox.Show("ユーザー名称の削除に失敗しました。")
                            Return False
                        End If
                    Else
                        MessageBox.Show("ユーザー階層の削除に失敗しました。")
                        Return False
                    End If
                Case Else
                    ' A HyoujyunUser value other than "0" or "Z" refuses the delete, so neither
                    ' data set is touched.
                    MessageBox.Show("「標準/ユーザー」に、「0」「Z」以外の文字が入力されています。発注者マスターから削除できません。")
                    Return False
            End Select
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the largest numeric ID in _clt発注者マスター, or -1 when the collection is empty or no ID
    ''' parses. Example: the IDs "3", "10" and "x" give 10. The IDs are parsed as Double but stored
    ''' through CInt, so a fractional ID is rounded to an Integer, and the result is widened back to
    ''' Double on return.
    ''' </summary>
    Public Function _clt発注者マスター_PrimaryID_Max() As Double
        Dim m As Integer = -1
        For Each item As row_HaccyuusyaMaster In _clt発注者マスター
            Dim idx As Double
            If Double.TryParse(item.ID, idx) Then
                If m < idx Then m = CInt(idx)
            End If
        Next
        Return m
    End Function


    ''' <summary>
    ''' Saves _dsHyoujyun (T146, T130, T131) and then _dsUser (T246, T230, T231), and each chain
    ''' stops at its first failure with an error box. The user chain runs even when the first chain
    ''' failed. The result is True only when both chains succeed; a failed user chain or an
    ''' exception falls through to Return False.
    ''' </summary>
    Public Function UpdateDatabase() As Boolean
        Try

            Dim hyoujyunSaved As Boolean = False
            '■標準へ保存？
            If Update_T146() Then '発注者マスタ
                If Update_T130() Then '表題
                    If Update_T131() Then '積算

                        ' Once all three _dsHyoujyun tables are saved, the ItemPropertyChanged
                        ' handler is detached and set特殊設定 runs before the user chain starts.
                        RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged '変更通知の登録解除
                        Me.set特殊設定()
                        hyoujyunSaved = True
                    Else
                        MessageBox.Show("標準積算を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
                    End If
                Else
                    MessageBox.Show("標準表題を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
                End If
            Else
                MessageBox.Show("標準階層を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
            End If


            '■ユーザーの保存
            If Update_T246() Then '発注者マスタ
                If Update_T230() Then '表題
                    If Update_T231() Then '積算

                        RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged '変更通知の登録解除
                        ' Returning hyoujyunSaved makes a successful user save still yield False
                        ' when the first chain did not finish.
                        Return hyoujyunSaved
                    Else
                        MessageBox.Show("ユーザー積算を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
                    End If
                Else
                    MessageBox.Show("ユーザー表題を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
                End If
            Else
                MessageBox.Show("ユーザー階層を保存できませんでした。", "確認", MessageBoxButton.OK, MessageBoxImage.Error)
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns True when neither data set has pending changes, or when the user answers OK and the
    ''' restore succeeds. Cancel, a failed restore or any other exception returns False and leaves
    ''' the data as it is.
    ''' </summary>
    Public Function 破棄確認() As Boolean
        Try
            '■発注者マスタに変更がある場合（変更前の状態に戻した場合も考慮）
            If _dsHyoujyun.HasChanges Or _dsUser.HasChanges Then

                Dim msgrtn As MessageBoxResult
                msgrtn = MessageBox.Show("破棄終了しますか。", "確認", MessageBoxButton.OKCancel, MessageBoxImage.Question)
                If msgrtn = MessageBoxResult.OK Then
                    '■復元
                    If DataTable_Restore() = False Then
                        ' A failed restore is turned into an exception, so the Catch below logs
                        ' its message and returns False.
                        Throw New ApplicationException("発注者マスターをリストアできませんでした。 処理を中断します。")
                    End If
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Each Update_ helper wraps a single table update of a data manager and turns an exception
    ''' into False after logging it. Update_T146, Update_T246 and Update_T130 also show the full
    ''' exception text in a message box, while the other three only log.
    ''' </summary>
    Private Function Update_T146() As Boolean
        Try
            Dim dm As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            Return dm.T146_Update(_dsHyoujyun)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ' The entry is written with the Warning entry type but with EventID.Error.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function

    Private Function Update_T246() As Boolean
        Try
            Dim dm As New DataManager_User(Global_Variable.CS_User)
            Return _dm_User.T246_Update(_dsUser)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function
    Private Function Update_T130() As Boolean
        Try
            Dim dm As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            Return dm.T130_Update(_dsHyoujyun)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function
    Private Function Update_T131() As Boolean
        Try
            Dim dm As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            Return dm.T131_Update(_dsHyoujyun)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function

    Private Function Update_T230() As Boolean
        Try
            Dim dm As New DataManager_User(Global_Variable.CS_User)
            Return dm.T230_Update(_dsUser)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function
    Private Function Update_T231() As Boolean
        Try
            Dim dm As New DataManager_User(Global_Variable.CS_User)
            Return dm.T231_Update(_dsUser)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Error)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes only the name and detail tables of the current Program_Mode into the matching member
    ''' streams; the link tables T146 and T246 are not snapshotted. For any other mode nothing is
    ''' written and True is still returned. DataTable_Restore reads these same streams, so this has
    ''' to run first.
    ''' </summary>
    Public Function DataTable_BackUp() As Boolean
        Try
            Dim dm As New FenleTra.Model.DataManager
            Select Case Global_Variable.Program_Mode
                Case EnmProgramMode.標準

                    If dm.DataTable_WriteXml_MemoryStream(_dsHyoujyun.T130, _T130xmlStream) = False Then Return False
                    If dm.DataTable_WriteXml_MemoryStream(_dsHyoujyun.T131, _T131xmlStream) = False Then Return False
                Case EnmProgramMode.ユーザー
                    If dm.DataTable_WriteXml_MemoryStream(_dsUser.T230, _T230xmlStream) = False Then Return False
                    If dm.DataTable_WriteXml_MemoryStream(_dsUser.T231, _T231xmlStream) = False Then Return False
            End Select

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the name and detail tables of the current Program_Mode back from the streams that
    ''' DataTable_BackUp wrote. A failed read returns False before any changes are rejected.
    ''' </summary>
    Private Function DataTable_Restore() As Boolean
        Try
            Dim dm As New FenleTra.Model.DataManager
            Select Case Global_Variable.Program_Mode
                Case EnmProgramMode.標準
                    If dm.DataTable_ReadXml_MemoryStream(_dsHyoujyun.T130, _T130xmlStream) = False Then Return False
                    If dm.DataTable_ReadXml_MemoryStream(_dsHyoujyun.T131, _T131xmlStream) = False Then Return False
                Case EnmProgramMode.ユーザー
                    If dm.DataTable_ReadXml_MemoryStream(_dsUser.T230, _T230xmlStream) = False Then Return False
                    If dm.DataTable_ReadXml_MemoryStream(_dsUser.T231, _T231xmlStream) = False Then Return False
            End Select

            ' RejectChanges runs on all four tables whatever the mode is, so pending edits in the
            ' other mode's tables are undone as well, without being reloaded from a stream.
            _dsHyoujyun.T130.RejectChanges()
            _dsHyoujyun.T131.RejectChanges()
            _dsUser.T230.RejectChanges()
            _dsUser.T231.RejectChanges()

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, EventID.Warning)
            Return False
        End Try
        Return True
    End Function


End Class
