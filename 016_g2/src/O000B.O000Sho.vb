' Opens a template form, fills it with working data for the chosen mode, shows it and hides the
' template selection screen. The form F000F is created and reset first. intMode then picks one of
' four paths: new template, re-key an existing template, edit, or Excel output/input. On success
' each path refreshes the form through the same chain: O000Dsp, O000Tab, O000Aba, O000Set and
' O000Itm. A progress display opened at the start is stepped by PBar(4, …) calls and closed with
' PBar(1, …), and the function returns True whichever path ran.
Partial Module O000B
    ''' <summary>
    ''' intMode and lngUID are ByRef: in mode -1 (and mode 0 via U000AddKey) lngUID is overwritten
    ''' with the key entered by the user, so the caller sees the new ID.
    ''' </summary>
    Function O000Sho(ByRef intMode As Short, ByRef intTool As Short, ByRef lngUID As Integer) As Boolean

        '    テンプレート  表示処理

        ' ----- 初期処理 -----

        Dim f As New ADODB_Processing.Recordset
        ' Only index 0 is used here, holding the t_1012 rows read in the Excel branch.
        Dim adoRcd(1) As ADODB.Recordset
        Dim lngBuf As Integer
        Dim F000F As New O000F
        Dim strMessage As String = ""
        Dim strSheet_1012_Select As String

        ' Mode -1 needs its own caption because Choose(intMode + 1, …) would get index 0, for
        ' which Choose returns Nothing; e.g. intMode 2 gives Choose(3) = "新規" and intMode 3 gives
        ' "変更".
        If intMode = -1 Then
            ModuB.PBar(-1, 5, "ﾃﾝﾌﾟﾚｰﾄ 新規変更中")
        Else
            ModuB.PBar(-1, 5, "ﾃﾝﾌﾟﾚｰﾄ " & Choose(intMode + 1, "新規", "変更", "新規", "変更") & "中")
        End If

        '処理中ボタンを歩進
        ModuB.PBar(4, 0, "")

        ' Icon and font sizing are applied before any data routine runs, so later layout works on
        ' the final font.
        F000F.Icon = My.Resources.ico1001
        Call ModuB.Font_Size(F000F)
        '処理中ボタンを歩進
        ModuB.PBar(4, 0, "")

        ' Mode and tool are copied onto the form because the O000/U000/T100 routines read them
        ' from F000F rather than from parameters.
        F000F.intMode = intMode
        F000F.intTool = intTool

        ' The list view borrows its small and large image lists from the selection form N100F, so
        ' N100F must already exist.
        With F000F.ListView(0)
            .SmallImageList = N100F.ImageList(1)
            .LargeImageList = N100F.ImageList(2)
            .View = View.Details
        End With

        ' Tab, item, sheet-column and sheet-row buffers and the selection are emptied before
        ' O000Dsp/O000Tab fill them.
        F000F.TabPageArray_ReDim(0)
        F000F.TmpItemArray_ReDim(0)
        F000F.SheetColumnArray_ReDim(0, 0)
        F000F.SheetRowArray_ReDim(0, 0)
        F000F.selectItem.Clear()

        '処理中ボタンを歩進
        ModuB.PBar(4, 0, "")

        ' O000LVC prepares the list view before the column-click handling for column 4 is applied.
        Call O000LVC(F000F)

        ModuB.ListView_Column_Click(F000F.ListView(0), 4)

        Select Case intMode

            ' New template: each step runs only if the previous one succeeded; any failure or a
            ' cancel in U000F leaves O000Sho False, which sends control to the abort branch below.
            Case 0       '  追加処理

                'キー項目入力

                If U000B.U000AddKey(F000F, lngUID) Then

                    'キー項目入力に成功した場合
                    F000F.lngUID = lngUID

                    '作業用データ（キー以外）を破棄
                    If O000DelKey(F000F, 30, 0, -1) = True Then

                        '作業用データを作成
                        If O000GetKey(F000F, 0, 30) Then
                            '作業用データを複製
                            O000New(F000F)
                            '作業用データのテンプレートを削除
                            O000Del(F000F, 30)

                            'テンプレートフォームに変数を代入
                            Call U000B.U000Add(F000F, lngUID)

                            'データ表示
                            Call O000Dsp(F000F, 30)
                            Call O000Tab(F000F)
                            ' The selection screen is hidden while the U000F and T100F dialogs
                            ' run; it is made visible again when T100F is confirmed and the update
                            ' succeeds, or when T100F is cancelled.
                            N100F.Visible = False

                            ' An intCancel of 0 means the user confirmed U000F; otherwise the
                            ' working data is removed with O000Del(F000F, 0) and the function
                            ' falls through to the abort branch.
                            Dim U000F As New U000F
                            ' ----- 入力処理 -----
                            Call U000B.U000Sho(U000F, F000F)

                            ' ----- 終了処理 -----
                            If U000F.intCancel = 0 Then

                                'テンプレートフォームにキャプションを代入
                                F000F.Text = U000F.strCap

                                'タブ名即時反映
                                Call O000Aba(F000F)
                                ' Cancelling T100F still counts as success: the template created
                                ' so far is kept and shown.
                                Dim T100F As New T100F
                                ' ----- 入力処理 -----
                                Call T100B.T100Sho(T100F, F000F)

                                ' ----- 終了処理 -----
                                If T100F.intCancel = 0 Then

                                    'シート情報設定
                                    If T100B.T100Upd(F000F, strMessage) Then
                                        '一応最新化
                                        Call O000Set(F000F, 30)
                                        'アイテム反映 N100F
                                        Call O000Itm(F000F, 30)
                                        N100F.Visible = True
                                        O000Sho = True
                                    Else
                                        Beep()
                                        MessageBox.Show(strMessage & "　テンプレートを更新できませんでした。 ", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If
                                Else
                                    'キャンセル
                                    N100F.Visible = True
                                    O000Sho = True
                                End If
                                T100F = Nothing

                            Else

                                '作業用データのテンプレートを削除
                                Call O000Del(F000F, 0)

                            End If
                            U000F = Nothing

                        Else
                            Beep()
                            MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else

                        Beep()
                        MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

                ' The result of the branch above decides between showing the form and aborting
                ' through N100Aba and closing F000F.
                If O000Sho = True Then

                    'テンプレートの表示
                    Call F000F.Show()

                    'テンプレート選択画面非表示
                    Call N100B.N100Vis(N100F)

                    'シート選択タブ表示
                    F000F.TabControl1.SelectTab(1)

                    'データ変更なし
                    F000F.intChange = True

                    'メニュー制御
                    Call O000Mnu(F000F, 1, 11, 0, 0, 0)

                Else
                    'テンプレート選択画面中止
                    Call N100B.N100Aba(F000F)
                    Call F000F.Close()
                    F000F = Nothing

                End If

            ' Re-key: the old ID is kept in lngBuf and lngUID is cleared before U000AddKey fills
            ' in the new key. U000UpdKey and U000Upd then move the working data from the old ID to
            ' the new one, so with lngUID 120 on entry, lngBuf holds 120 and lngUID ends as the
            ' newly entered key.
            Case -1              '  戻る 変更処理

                ' Forces tool 1 on the form for every routine that reads intTool after this point,
                ' whatever the caller passed.
                F000F.intTool = 1
                lngBuf = lngUID
                lngUID = 0

                'キー項目入力
                If U000B.U000AddKey(F000F, lngUID) Then

                    'キー項目入力に成功した場合
                    F000F.lngUID = lngUID

                    '作業用データ（キー以外）を破棄
                    If O000DelKey(F000F, 30, 0, -1) = True Then

                        '作業用データに仮のID追加（キー項目）更新
                        'ここで一旦メインテーブルに更新済みID組み込み
                        If U000B.U000UpdKey(F000F, lngBuf, 30) Then

                            '作業用データのテンプレートを削除
                            Call O000Del(F000F, 30)

                            'データデータベースに作業用データを更新
                            Call U000B.U000Upd(F000F, 0, lngBuf, 1, lngUID, 0, 30)

                            'データ表示
                            Call O000Dsp(F000F, 30)
                            Call O000Tab(F000F)

                            'タブ名即時反映
                            Call O000Aba(F000F)

                            '一応最新化
                            Call O000Set(F000F, 30)
                            'アイテム反映 N100F
                            Call O000Itm(F000F, 30)

                            Call ModuB.PBar(4, 0, "")
                            O000Sho = True
                        Else
                            Beep()
                            MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else

                        Beep()
                        MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

                If O000Sho = True Then

                    'テンプレートの表示
                    Call F000F.Show()

                    'テンプレート選択画面非表示
                    Call N100B.N100Vis(N100F)

                    'シート選択タブ表示
                    F000F.TabControl1.SelectTab(1)

                    'データ変更なし
                    F000F.intChange = True

                Else
                    'テンプレート選択画面中止
                    Call N100B.N100Aba(F000F)

                    Call F000F.Close()
                    F000F = Nothing

                End If

            ' Edit: no key input; the form takes the caller's lngUID, and O000Get (not O000New)
            ' loads the existing template into working set 30.
            Case 1          '  変更処理

                'キー項目入力
                F000F.lngUID = lngUID

                '作業用データ（キー以外）を破棄
                If O000DelKey(F000F, 30, 0, -1) = True Then

                    '作業用データを取得
                    If O000GetKey(F000F, 0, 30) Then

                        '処理中ボタンを歩進
                        ModuB.PBar(4, 0, "")

                        '作業用データのテンプレートを削除
                        Call O000Del(F000F, 30)

                        '作業用データを複製
                        Call O000Get(F000F, 0, 30)

                        'データ表示
                        Call O000Dsp(F000F, 30)
                        Call O000Tab(F000F)

                        'タブ名即時反映
                        Call O000Aba(F000F)

                        '一応最新化
                        Call O000Set(F000F, 30)
                        'アイテム反映 N100F
                        Call O000Itm(F000F, 30)

                        '処理中ボタンを歩進
                        ModuB.PBar(4, 0, "")

                        O000Sho = True

                    Else

                        Beep()
                        MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Else
                    Beep()
                    MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄ　作業用ﾃﾞｰﾀを削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

                ' Unlike the other branches, intChange is left untouched here.
                If O000Sho = True Then

                    'テンプレートの表示
                    Call F000F.Show()

                    'テンプレート選択画面非表示
                    Call N100B.N100Vis(N100F)

                    'シート選択タブ表示
                    F000F.TabControl1.SelectTab(1)


                Else
                    'テンプレート選択画面中止
                    Call N100B.N100Aba(F000F)
                    Call F000F.Close()
                    F000F = Nothing

                End If

            ' Excel output/input skips the working-data copy and builds the form from what is
            ' already stored under lngUID.
            Case 2, 3    '  Excel出力, Excel入力(リムーブ)

                F000F.lngUID = lngUID

                '処理中ボタンを歩進
                ModuB.PBar(4, 0, "")

                ' Because + binds tighter than &, intTool + 30 is added before concatenation: tool
                ' 1 and UID 120 give "WHERE tin000 = 31 AND int000 = 120 ORDER BY int001".
                strSheet_1012_Select = ModuB.SQL_SELECT_FROM("t_1012") & _
                " WHERE tin000 = " & F000F.intTool + 30 & _
                " AND int000 = " & F000F.lngUID & _
                " ORDER BY int001"

                ' If the open fails, only a warning is logged and t_1012_int001_Count keeps its
                ' previous value.
                If f.Open(My.Settings.ADODB_ConnectionClass, adoRcd(0), strSheet_1012_Select, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try

                        ' Rows are sorted by int001, so the last row carries the largest int001,
                        ' e.g. 4, which becomes the count; on an empty result MoveLast fails and
                        ' the count is not set.
                        If f.MoveLast(adoRcd(0)) Then
                            F000F.t_1012_int001_Count = adoRcd(0).Fields("int001").Value
                        End If

                    Catch ex As Exception
                        ' Read errors are logged, not rethrown, so the form is still shown;
                        ' Finally closes the recordset in both cases.
                        Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                    Finally
                        Call f.Close(adoRcd(0))
                    End Try

                Else
                    Call GlobB.Log(2, f.Exception, EventLogEntryType.Warning)

                End If

                'ファイルパスを作成
                F000F.strFile = F000F.lngUID.ToString + "-0.xls"

                'データ表示
                Call O000Dsp(F000F, 30)
                ' This branch has no failure path: the form is always shown and the selection
                ' screen hidden.
                Call O000Tab(F000F)

                'タブ名即時反映
                Call O000Aba(F000F)


                '一応最新化
                Call O000Set(F000F, 30)
                'アイテム反映 N100F
                Call O000Itm(F000F, 30)


                '処理中ボタンを歩進
                ModuB.PBar(4, 0, "")

                'テンプレートの表示
                Call F000F.Show()

                'テンプレート選択画面非表示
                Call N100B.N100Vis(N100F)

                'シート選択タブ表示
                F000F.TabControl1.SelectTab(1)

                'データ変更なし
                F000F.intChange = True

        End Select

        '処理中ボタンを歩進
        ModuB.PBar(4, 0, "")

        '処理完了
        ModuB.PBar(1, 0, "")

        '戻り値設定
        O000Sho = True

    End Function

End Module
