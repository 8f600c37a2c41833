' Stores this machine's current list number in table s_0009 while holding a lock on s_0000, and
' lays out and fills the two list views of the main form. T100LVC gives each view 15 columns, the
' zero-width ones carrying row data. T100Set relies on that layout when it copies items into list
' view 1, reading subitems 1 to 14 and hidden column 11. T100LstGak touches only the database:
' lock, open, update or insert, close, unlock.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module T100B
    '-------------------------------------------------------------------------------
    '　機能：リストの排他ロック
    '　引数：T100F        （　）frm：メインフォーム
    '      　String      （　）strTreKey：ツリーキー
    '          String      （　）strLstKey：リストキー
    '　戻値：
    '-------------------------------------------------------------------------------
    Public Sub T100LstGak(ByRef frm As T100F, _
                          ByRef strTreKey As String, _
                          ByRef strLstKey As String)

        Dim cmT100 As New Common.Tool
        Dim adoT100 As New ADODB_Processing.Recordset
        Dim rsT100(1) As ADODB.Recordset
        Dim strSQL As String

        ' The lock key is the second character of strTreKey, so that character must be numeric for
        ' CShort.
        If cmT100.Lock(My.Settings.ADODB_ConnectionClass, "s_0000", CShort(Mid(strTreKey, 2, 1))) Then

            ' The row is chosen by this machine's name and the tree key split in two: "x312" gives
            ' tin000 = 3 and int000 = 12, from the third character onward.
            strSQL = ModuB.SQL_SELECT_FROM("s_0009") & _
                     " WHERE vch000 = '" & System.Environment.MachineName & "'" & _
                     " AND tin000 = " & Mid(strTreKey, 2, 1) & _
                     " AND int000 = " & Mid(strTreKey, 3)

            ' A dynamic cursor with optimistic locking lets the fetched row be edited, or a new
            ' one added, in place.
            If adoT100.Open(My.Settings.ADODB_ConnectionClass, rsT100(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                Try
                    If Not rsT100(1).BOF And Not rsT100(1).EOF Then

                        ' The list number is strLstKey from its second character onward: "L34"
                        ' gives 34.
                        rsT100(1).Fields("int010").Value = CInt(Mid(strLstKey, 2))

                        ' Cancelling a failed update leaves no pending edit in the recordset
                        ' before Close.
                        If adoT100.Update(rsT100(1)) = False Then
                            Call GlobB.Log(1, adoT100.Exception, EventLogEntryType.Warning)
                            adoT100.CancelUpdate(rsT100(1))
                        End If

                    Else
                        If adoT100.AddNew(rsT100(1)) Then
                            rsT100(1).Fields("vch000").Value = System.Environment.MachineName
                            rsT100(1).Fields("tin000").Value = CShort(Mid(strTreKey, 2, 1))
                            rsT100(1).Fields("int000").Value = CInt(Mid(strTreKey, 3))
                            ' sin010 is set only on insert, so existing rows keep their value.
                            rsT100(1).Fields("sin010").Value = 0
                            rsT100(1).Fields("int010").Value = CInt(Mid(strLstKey, 2))

                            If adoT100.Update(rsT100(1)) = False Then
                                Call GlobB.Log(2, adoT100.Exception, EventLogEntryType.Warning)
                                adoT100.CancelUpdate(rsT100(1))
                            End If
                        Else
                            Call GlobB.Log(3, adoT100.Exception, EventLogEntryType.Warning)
                        End If
                    End If
                Catch ex As Exception
                    ' Log numbers 1 to 7 each mark a different failure point, so the event log
                    ' shows which step failed.
                    Call GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                Finally
                    ' Close runs whether the edit succeeded, failed or threw.
                    adoT100.Close(rsT100(1))
                End Try

            Else
                Call GlobB.Log(5, adoT100.Exception, EventLogEntryType.Warning)
            End If

            ' Unlock is tried on every path after a successful lock, including when the recordset
            ' did not open.
            If cmT100.UnLock(My.Settings.ADODB_ConnectionClass, "s_0000", CShort(Mid(strTreKey, 2, 1))) Then
            Else
                Call GlobB.Log(6, cmT100.Exception, EventLogEntryType.Warning)
            End If
        Else
            Call GlobB.Log(7, cmT100.Exception, EventLogEntryType.Warning)
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：リストビューコラムの設定
    '　引数：T100F    （　）frm：メインフォーム
    '　戻値：
    '-------------------------------------------------------------------------------
    Public Sub T100LVC(ByRef frm As T100F)

        Dim i As Short

        ' Both views share the first column and the five trailing hidden columns, so each has 15
        ' columns, indices 0 to 14.
        For i = 0 To 1

            With frm.ListView(i)
                .AllowColumnReorder = True

                .Columns.Add("項目名", CInt(VB6.TwipsToPixelsX(2000)))

                Select Case i
                    Case 0
                        ' Zero-width columns hold row values without showing them, and the
                        ' trailing comment names each field.
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'Key
                        .Columns.Add("区分", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("タイプ", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("タイトル", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'dat000
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'dat010
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'dat020
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'dat030
                        .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'dat040
                    Case 1
                        .Columns.Add("Ｎｏ", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("区分", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("タイプ", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("入力順", CInt(VB6.TwipsToPixelsX(2000)))
                        ' TextAlign indices count from the name column at 0, so they must match
                        ' the order of the Add calls above them.
                        .Columns(4).TextAlign = HorizontalAlignment.Right
                        .Columns.Add("変更前", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns.Add("方向", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns(6).TextAlign = HorizontalAlignment.Right
                        .Columns.Add("開始", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns(7).TextAlign = HorizontalAlignment.Right
                        .Columns.Add("終了", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns(8).TextAlign = HorizontalAlignment.Right
                        .Columns.Add("ステップ", CInt(VB6.TwipsToPixelsX(2000)))
                        .Columns(9).TextAlign = HorizontalAlignment.Right

                End Select
                ' In both views index 11 is the sin000 column that T100Set reads for the image
                ' key.
                .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'int000
                .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'sin000
                .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'int010
                .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'int020
                .Columns.Add("", CInt(VB6.TwipsToPixelsX(0)))      'int030
            End With

        Next

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：変更リストから現在リストへのセット
    '　引数：T100F    （　）frm：メインフォーム
    '　戻値：
    '-------------------------------------------------------------------------------
    Public Sub T100Set(ByRef frm As Object)
        Dim i As Short
        Dim objNewItem As System.Windows.Forms.ListViewItem
        Dim objOldItem As System.Windows.Forms.ListViewItem
        Dim lvwDspList As System.Windows.Forms.ListView
        Dim lvwOldList As System.Windows.Forms.ListView
        Dim stKey As String
        Dim stTex As String

        ' The source view is reached through frm.frm and the target is frm's own ListView(1), both
        ' resolved at run time because frm is Object.
        lvwDspList = frm.frm.ListView(0)
        lvwOldList = frm.ListView(1)

        ' List 1 is not cleared here, so copied items are added after any it already holds.
        For Each objNewItem In lvwDspList.Items

            objOldItem = New System.Windows.Forms.ListViewItem

            stKey = objNewItem.Name
            objOldItem.Name = stKey

            stTex = objNewItem.Text
            objOldItem.Text = stTex

            ' Every source item must have subitems up to index 14, as T100LVC lays out.
            For i = 1 To 14
                stTex = objNewItem.SubItems.Item(i).Text
                objOldItem.SubItems.Add(stTex)
            Next

            lvwOldList.Items.Add(objOldItem)

            ' Addition binds tighter than &, so a column 11 value of "2" gives the key "r3".
            objOldItem.ImageKey = "r" & CShort(objNewItem.SubItems(11).Text) + 1

        Next objNewItem

    End Sub
End Module
