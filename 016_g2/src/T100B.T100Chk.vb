' Handles list-view menu commands and validates and stores the kind of a template's rows. T100Mnu
' switches the display mode of the form's current list view. T100Chk maps each row's kind text to
' a number through Kind_Put and checks that the kinds can coexist. It updates the caller's int1 to
' the combined kind and writes it to field sin001 of the owning form's tool record. T100Cmb fills
' two combo boxes with a wildcard entry and the first list view's titled columns.
Imports ADODB

Partial Module T100B
    '-------------------------------------------------------------------------------
    'タイトル        _t100b.vb
    '機能            ツールデータベース
    '
    '履歴            2004/08/21
    '-------------------------------------------------------------------------------
    Public Sub T100Mnu(ByRef frm As Object, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        '引数
        'frm         フォーム
        'mn0         メニュー0
        'mn1         メニュー1
        'mn2         メニュー2
        'mn3         メニュー3
        'mn4         メニュー4

        Dim ctlLview As ListView

        ' Only mn0 = 2 is handled; any other value goes to ErM. The forms passed in must expose
        ' ListView and intInd.
        Select Case mn0
            Case 2 'リスト
                Select Case mn1
                    Case 10 '各種類
                        ctlLview = frm.ListView(frm.intInd)
                        ' Case 10 steps through the modes in a cycle: LargeIcon → Details → List →
                        ' SmallIcon → LargeIcon.
                        Select Case ctlLview.View
                            Case View.LargeIcon
                                ctlLview.View = View.Details
                            Case View.SmallIcon
                                ctlLview.View = View.LargeIcon
                            Case View.List
                                ctlLview.View = View.SmallIcon
                            Case View.Details
                                ctlLview.View = View.List
                        End Select

                    Case 11 '大アイコン
                        ctlLview = frm.ListView(frm.intInd)
                        ctlLview.View = View.LargeIcon
                    Case 12 '小アイコン
                        ctlLview = frm.ListView(frm.intInd)
                        ctlLview.View = View.SmallIcon
                    Case 13 '一覧
                        ctlLview = frm.ListView(frm.intInd)
                        ctlLview.View = View.List
                    Case 14 '詳細
                        ctlLview = frm.ListView(frm.intInd)
                        ctlLview.View = View.Details
                    ' This is an accepted command that does nothing at present.
                    Case 31 'カラム・マスターの設定

                    Case Else
                        ErM("予期しないセレクト条件　mn1=" & mn1 & "のため Case Else が実行されました。  挿入番号[ 370][t000b][t000mnu]", 0)

                End Select

            Case Else
                ErM("予期しないセレクト条件　mn0=" & mn0 & "のため Case Else が実行されました。  挿入番号[ 375][t000b][t000mnu]", 0)

        End Select

    End Sub

    '-------------------------------------------------------------------------------
    'タイトル       T100.vb
    '機能           “種別”　Column Refresh Check
    '引数           intInd  レポート出力のための項目インデックスNo.  この Index より１つ
    '               下層の要素が更新される。
    '               int1    Column No.
    '戻値           True    OK
    '               False   NG
    '機能説明
    '-------------------------------------------------------------------------------
    Public Function T100Chk(ByRef frm As Object, ByRef intInd As Short, _
                            ByRef int1 As Short) As Boolean

        'DB
        Dim adoRs As New ADODB_Processing.Recordset
        'レコード
        Dim ADOwk(0) As Recordset
        Dim strWork As String = ""            '         'Work用
        Dim strWork1 As String = ""            '         'Work用

        '種類チェック用
        Dim intKind As Short '操作対象の種類
        Dim ivwList As ListViewItem
        Dim ctlLView As ListView
        Dim intChk As Short

        ' Stays 0 unless a row with a nonzero kind is accepted. After the loop, 0 makes int1 fall
        ' back to 0.
        Dim intChkF As Short  '連続チェック開始フラグ
        ' Becomes -1 once any row of kind 2 is seen.
        Dim intChkP As Short  '連続チェック対象者

        '操作対象種類の取得
        ctlLView = frm.ListView(intInd)

        ' An empty list skips all checks and stores -2.
        If ctlLView.Items.Count > 0 Then
            For Each ivwList In ctlLView.Items
                intChk = -1

                'nsi2003.int001 の不要な含み文字の排除
                If ivwList.SubItems(2).Text.IndexOf("_") > -1 Then
                    strWork1 = ivwList.SubItems(2).Text.Substring(0, ivwList.SubItems(2).Text.IndexOf("_"))
                Else
                    strWork1 = ivwList.SubItems(2).Text
                End If

                intKind = Kind_Put(strWork1)

                'レコード単位で以下のチェックを掛ける
                If int1 <> intKind Then
                    Select Case int1
                        ' With int1 = -1, any row whose kind is not -1 fails.
                        Case -1 'Select 初期化時以外、通過できません
                            intChk = 0
                        Case 0
                            Select Case intKind
                                Case -1
                                    intChk = 0
                                Case 100, 101, 102, 103, 104, 105
                                    int1 = 100
                                    intChkF = -1
                                Case Else
                                    int1 = intKind
                                    intChkF = -1
                            End Select
                        ' Kind 1 may be upgraded to 2 when a kind 2 row appears. Example: entering
                        ' 1 with rows of kind 0, 1 and 2 ends with int1 = 2.
                        Case 1
                            Select Case intKind
                                Case 0
                                Case 1
                                    intChkF = -1
                                Case 2
                                    intChkF = -1
                                    int1 = 2
                                Case Else
                                    intChk = 0
                            End Select
                        ' Kind 2 also accepts kind 1 rows, but nothing else except 0.
                        Case 2
                            Select Case intKind
                                Case 0
                                Case 1
                                    intChkF = -1
                                Case 2
                                    intChkF = -1
                                Case Else
                                    intChk = 0
                            End Select

                        ' Kind 3 mixes only with kind 0 rows.
                        Case 3
                            Select Case intKind
                                Case 0
                                Case 3
                                    intChkF = -1
                                Case Else
                                    intChk = 0
                            End Select

                        ' A kind outside 100–105 fails here. Example: int1 = 100 with a row of
                        ' kind 3 gives the mixed-kind message.
                        Case 100
                            Select Case intKind
                                Case 0
                                Case 100 To 105
                                    intChkF = -1
                                Case Else
                                    intChk = 0
                            End Select

                        ' An established kind with no rule of its own, such as 4, fails on any
                        ' different nonzero row kind.
                        Case Else
                            intChk = 0

                    End Select
                Else
                    ' A row equal to the running kind is accepted, and only a nonzero kind sets
                    ' the flag.
                    Select Case intKind
                        Case 0
                        Case Else
                            intChkF = -1
                    End Select
                End If

                Select Case intKind
                    Case 2
                        intChkP = -1

                End Select

                'Model,Task,Schduleが連続する場合は OK
                If intChk = 0 Then
                    ' If no kind 2 row has been seen yet, a running kind of 2 is reported as 1 in
                    ' the message.
                    If intChkP = 0 And int1 = 2 Then
                        int1 = 1
                    End If

                    Beep()
                    MessageBox.Show("このテンプレートには、" & Kind_Get(intKind) & _
                                    "　と " & Kind_Get(int1) & "　が混在します。" & _
                                    "種類を確認してください。", _
                                    "確認", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)

                    ' Validation failure returns before the database is touched, so sin001 keeps
                    ' its old value.
                    T100Chk = False
                    Exit Function
                End If
            Next

            ' After a full pass, int1 falls back to 0 if only kind 0 rows were accepted. It also
            ' drops from 2 to 1 when no row actually had kind 2, for example when 2 was passed in
            ' and only kind 1 rows followed.
            Select Case int1
                Case -1
                Case Else
                    If intChkF = 0 Then
                        int1 = 0
                    ElseIf intChkP = 0 And int1 = 2 Then
                        int1 = 1
                    End If
            End Select
        Else
            int1 = -2
        End If

        ' The record is chosen from the calling form. When called from T100F, the values come from
        ' its parent form frm.frm. For J000F the key includes lngMID; for O000F it does not.
        ' tin000 is the tool number plus 30.
        Select Case frm.Name
            Case "J000F"
                strWork = SQL_SELECT_FROM("t_0010") & _
                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                            " AND int000 = " & CStr(frm.lngUID) & _
                            " AND int001 = " & CStr(frm.lngMID)
            Case "O000F"
                strWork = SQL_SELECT_FROM("t_1010") & _
                            " WHERE tin000 = " & CStr(frm.intTool + 30) & _
                            " AND int000 = " & CStr(frm.lngUID)

            Case "T100F"
                Select Case frm.frm.Name
                    Case "J000F"
                        strWork = SQL_SELECT_FROM("t_0010") & _
                                    " WHERE tin000 = " & CStr(frm.frm.intTool + 30) & _
                                    " AND int000 = " & CStr(frm.frm.lngUID) & _
                                    " AND int001 = " & CStr(frm.frm.lngMID)
                    Case "O000F"
                        strWork = SQL_SELECT_FROM("t_1010") & _
                                    " WHERE tin000 = " & CStr(frm.frm.intTool + 30) & _
                                    " AND int000 = " & CStr(frm.frm.lngUID)

                End Select

        End Select
        ' The value written is the final int1, including -2 for an empty list.
        If adoRs.Open(My.Settings.ADODB_ConnectionClass, ADOwk(0), strWork, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' If no matching record exists, nothing is written and the function still returns
                ' True.
                If Not ADOwk(0).BOF And Not ADOwk(0).EOF Then
                    'レコードセット
                    ADOwk(0).Fields("sin001").Value = int1

                    'レコード更新
                    If adoRs.Update(ADOwk(0)) = False Then
                        ' A failed update is logged and cancelled before returning False.
                        Log(1, adoRs.Exception, EventLogEntryType.Warning)
                        adoRs.CancelUpdate(ADOwk(0))
                        Return False
                    End If
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The recordset is closed on every path once it has been opened, including errors
                ' and early returns.
                adoRs.Close(ADOwk(0))
            End Try
        Else
            Log(3, adoRs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True


    End Function

    ''' <summary>
    ''' Combo(0) gets a single "*" entry. Combo(1) gets one entry per list column.
    ''' </summary>
    Public Sub T100Cmb(ByRef frm As Object)
        Dim i As Short
        Dim comItem As ComboItem

        Dim ctlLview As ListView

        frm.Combo(0).items.Add("*")

        ctlLview = frm.ListView(0)
        For i = 0 To ctlLview.Columns.Count - 1
            ' Len returns a nonzero number for any non-blank header, and that counts as True.
            ' Columns with blank or space-only titles are skipped.
            If Len(Trim(ctlLview.Columns(i).Text)) Then

                comItem = New ComboItem
                comItem.Text = ctlLview.Columns(i).Text
                ' The real column index is kept, so skipped columns do not shift the numbers. For
                ' example, if column 1 is blank, column 2 still gets Number 2.
                comItem.Number = i
                frm.Combo(1).Items.Add(comItem)
            End If
        Next

    End Sub

End Module
