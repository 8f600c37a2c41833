' Opens, runs and closes the control setting screen (M000F). M000Sho reuses an open M000F with the
' same division, table and record, or builds a new one; for display it moves the form's frame into
' the last tab of the caller's tab control, and for maintenance it shows the form as a window
' together with an M900F. M000Get fills the form's grid, M000Fun decides on closing when there are
' unsaved edits, and M000Mnu runs menu commands as nested calls where a later step runs only when
' earlier ones return True. The forms share state through bytKub, lngTbl, lngRec, intMode,
' intChange and intCancel, and progress text goes through ModuB.PBar.
Imports g2.ModuB
Imports System.Data.OleDb

Partial Module M000B

    ''' <summary>
    ''' Returns True only after a display or maintenance screen is fully set up. It returns False
    ''' after a logged exception, after the maintenance check fails, or when intMode is neither 0
    ''' nor 1.
    ''' </summary>
    Public Function M000Sho(ByRef frm As M500F, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef intMode As Short, ByRef strTxt As String) As Boolean
        '       パラメ－タ: intMode  0 表示  1 保守
        '      機能     :コントロールの設定・保守画面を開く
        '       前提     :なし
        '        処理     :すでにオープンされているかを調べ、されていればそれに置き換える
        '      備考     :なし

        Dim obj As Object = Nothing
        Dim frmNew As M000F
        Dim fmpsub As M900F
        Dim blnFnd As Boolean              '検出=True

        Dim pb1 As Short = -1                   'プログレスバ－

        Dim pm2 As String
        ' Choose is 1-based, so intMode 0 gives index 1 and "選択", and 1 gives 2 and "保守". Any
        ' other mode gives Nothing, so only strTxt and " 起動中" appear.
        Dim pm17 As Double = intMode + 1         '1:選択  2:保守

        pm2 = strTxt & Choose(pm17, "選択", "保守") & " 起動中"
        ModuB.PBar(pb1, 5, pm2)             'バ－(処理名)
        pb1 = 4                     'バ－(メッセージ)
        pm2 = ""
        ModuB.PBar(pb1, 0, pm2)
        Try

            ' The forms are late bound. A match needs the form name M000F plus equal bytKub,
            ' lngTbl and lngRec, so the same screen opened for another record gets a form of its
            ' own.
            For Each obj In My.Application.OpenForms       '開かれているForm
                If obj.Name = "M000F" Then

                    If obj.bytKub = bytKub And obj.lngTbl = lngTbl And obj.lngRec = lngRec Then
                        blnFnd = True
                        Exit For
                    End If
                End If
            Next
            If blnFnd Then
                pb1 = 4                 'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)

                ' A reused form takes the new mode, and its cancel, change and shown flags are
                ' reset before setup, as they would be on a fresh form.
                obj.intMode = intMode
                pb1 = 4                     'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)
                pb1 = 4                     'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)

                obj.intCancel = True    '終了（取消）
                obj.intChange = False   '内容変更=False
                obj.blnShown = False    'まだ表示されていない

                Select Case intMode
                    Case 0                       '表示の時
                        obj.Option_Renamed(0).Checked = True                'タイトル設定
                        ' Writes to the last tab page of the caller's first tab control, so that
                        ' page must already exist. With no pages, Item(-1) throws and the Catch
                        ' logs it.
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Text = obj.Text
                        ' Records which screen the tab holds. For example, division 1, table 200
                        ' and record 3 give "1", vbCr, "200", vbCr, "3".
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Tag = bytKub & vbCr & lngTbl & vbCr & lngRec
                        ' Reparenting the frame makes the form's controls appear inside the tab
                        ' while the form itself stays out of view.
                        obj.Frame(0).Parent = frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1) '↓
                        M000Mei(obj, 0, 0, bytKub, lngTbl, lngRec)     '画面設定
                        obj.blnShown = True     '表示済み
                        M000Sho = True          '終了
                        Exit Function

                    Case 1
                        obj.Option_Renamed(1).Checked = True
                        ' The option is read back right after being set. If it did not stay
                        ' checked, the warning is shown and nothing opens; a reused form is left
                        ' as it is.
                        If obj.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK,
                                                MessageBoxIcon.Warning)
                        Else
                            obj.Show()
                            M000Mei(obj, 0, 20, bytKub, lngTbl, lngRec)     '画面設定

                            fmpsub = New M900F
                            ' Each maintenance opening creates a new M900F and hands it the
                            ' maintenance form.
                            M900.M900Sho(fmpsub, obj)
                            obj.blnShown = True     '表示済み
                            M000Sho = True          '終了
                            Exit Function
                        End If
                End Select

            Else
                ' No matching form is open, so a new one is built, owned through frm by N100F, and
                ' given the screen keys that later searches compare against.
                frmNew = New M000F
                frmNew.frm = My.Forms.N100F                                       'フォームの設定
                frmNew.Icon = My.Resources.ico1001

                pb1 = 4                 'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)
                frmNew.Text = strTxt
                frmNew.intMode = intMode
                frmNew.bytKub = bytKub
                frmNew.lngTbl = lngTbl
                frmNew.lngRec = lngRec

                pb1 = 4                 'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)
                ' Column setup must run before M000Get, because the grid is then filled as list 0
                ' with its Tag set to 0.
                frmNew.GridArray_ReDim(0, 0)                       '表示する列名の設定
                Dim Spread As FarPoint.Win.Spread.FpSpread = frmNew._TDBGrid_0

                Spread.Tag = 0
                M000Get(frmNew, Spread, 0)

                pb1 = 4                 'バ－(メッセージ)
                pm2 = ""
                ModuB.PBar(pb1, 0, pm2)
                ModuB.Font_Size(frmNew)                      'フォントに応じた、各コントロールの再設定
                ' Only the first panel stays visible at opening.
                frmNew.SplitContainer1.Panel2Collapsed = True


                Select Case intMode
                    Case 0                       '表示の時
                        frmNew.Option_Renamed(0).Checked = True
                        ' Showing the form minimized and then hiding it lets it load without
                        ' appearing as a window before its frame is moved into the tab.
                        frmNew.WindowState = FormWindowState.Minimized
                        frmNew.Show(My.Forms.N100F)
                        frmNew.Hide()

                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Text = frmNew.Text
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Tag = bytKub & vbCr & lngTbl & vbCr & lngRec
                        frmNew.Frame(0).Parent = frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1) '↓
                        M000Mei(frmNew, 0, 0, bytKub, lngTbl, lngRec)     '画面設定

                        M000Sho = True          '終了
                        Exit Function

                    Case 1
                        frmNew.Option_Renamed(1).Checked = True

                        If frmNew.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK,
                                            MessageBoxIcon.Warning)
                            ' Only a newly built form is disposed on refusal; the reused path
                            ' keeps its form.
                            frmNew.Dispose()
                        Else
                            frmNew.Show(My.Forms.N100F)
                            M000Mei(frmNew, 0, 20, bytKub, lngTbl, lngRec)     '画面設定

                            fmpsub = New M900F
                            M900.M900Sho(fmpsub, frmNew)
                            M000Sho = True          '終了
                            Exit Function
                        End If
                End Select
            End If


        Catch ex As Exception

            ' The error is only logged, so the caller sees False and no message box.
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
        Finally
            ' The Finally also runs on every Exit Function above, so the progress display is reset
            ' on success, refusal and error alike.
            pb1 = 4                 'バ－(メッセージ)
            pm2 = ""
            ModuB.PBar(pb1, 0, pm2)
            pb1 = 1                     'バ－
            pm2 = ""
            ModuB.PBar(pb1, 0, pm2)
        End Try

    End Function
    ''' <summary>
    ''' Returns True only when intLoc is -1, intCancel is nonzero, intChange is -1 and the user
    ''' answers No, which the header treats as not closing. Every other path checks option 0, the
    ''' same as deleting the row, and returns False.
    ''' </summary>
    Public Function M000Fun(ByRef frm As M000F) As Boolean
        '      機能     :変更内容があるとき、閉じて良いかか聞く
        '       前提     :なし
        '        処理     :Yes=閉じる  No=閉じない  Button3=閉じない
        '      備考     C#ではFormが、クラスなので値を返すと無限ループになる

        If frm.intLoc = -1 Then         '終了のとき
            If frm.intCancel = 0 Then
                frm.Option_Renamed(0).Checked = True               '行を削除したのと同じことをする
            Else
                If frm.intChange = -1 Then      '内容の変更有りの場合
                    ' Button2 is the default, so pressing Enter answers No and keeps the form
                    ' open. The answer is kept in My.Settings.Q000F_Action.
                    My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。",
                                                                "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                                                MessageBoxDefaultButton.Button2)
                    Select Case My.Settings.Q000F_Action
                        Case DialogResult.Yes              '保存してから閉じる場合（一時停止）=7  終了=6
                            frm.intChange = 0

                            frm.Option_Renamed(0).Checked = True               '行を削除したのと同じことをする
                        Case DialogResult.No
                            M000Fun = True
                    End Select
                Else
                    frm.Option_Renamed(0).Checked = True               '行を削除したのと同じことをする
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' mn0 picks the menu group and mn1 picks the item. The maintenance items use the selected row
    ''' index stored as text in SplitContainer1.Tag.
    ''' </summary>
    Public Sub M000Mnu(ByRef frm As M000F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short,
                       ByRef mn4 As Short)
        Dim bytKub As Byte
        Dim lngTbl, lngRec As Integer
        Dim intTbl, intRec As Short
        Dim index As Short
        Select Case mn0
            Case 0                   '選択メニュー
                bytKub = frm.bytKub
                lngTbl = frm.lngTbl
                lngRec = frm.lngRec

                ' CShort throws OverflowException for values outside -32768 to 32767. Nothing here
                ' catches it, so it reaches the caller.
                intTbl = CShort(lngTbl)
                intRec = CShort(lngRec)

                Select Case mn1
                    Case 6                                  '定形枠（明細削除）
                        If T200B.T200Out(mn2, intRec, intTbl) Then

                        End If
                    Case 7                                  '定形枠（明細挿入）
                        ' The item number is offset by 10, so mn2 = 3 inserts with 13. After a
                        ' successful update, M000Mei redraws the list whatever M000GetCou returns.
                        If T200B.T200Ins(mn2 + 10, intRec, intTbl) Then
                            frm.intChange = -1          '内容が変更されたこと
                            If M000Upd(frm) Then        '更新
                                If M000GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) Then             '次レコードの読み込み、無い時は挿入
                                End If
                                M000Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)                 '一覧
                            End If
                        End If
                End Select

            Case 1

                Select Case mn1
                    Case 1                                  '切り取り(行削除)
                        ' Len of an unset Tag is 0, so with no row selected the command only
                        ' beeps.
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            index = CShort(frm.SplitContainer1.Tag)
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を切り取ります、よろしいですか。",
                                                                       "確認",
                                                                       MessageBoxButtons.YesNo,
                                                                       MessageBoxIcon.Question,
                                                                       MessageBoxDefaultButton.Button2)

                            Select Case My.Settings.Q000F_Action
                                Case DialogResult.Yes
                                    ' Cut runs in this order: clear the base data for this work
                                    ' ID, update, copy the selected row to slot 0, delete that
                                    ' row, mark the form changed, update again, and redraw. Each
                                    ' step runs only if the one before returned True.
                                    If M000DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) Then          '基本テーブルデータ削除
                                        If M000Upd(frm) Then
                                            If M000Cop(frm, index, 0) Then             '転送
                                                If M000Del(frm, index) Then         'ライブラリ行削除
                                                    frm.intChange = -1          '内容が変更されたこと
                                                    If M000Upd(frm) Then        '更新
                                                        M000Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)                 '一覧
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Case DialogResult.No
                            End Select
                        Else
                            Beep()
                        End If
                    Case 2                                  'コピー
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            index = CShort(frm.SplitContainer1.Tag)
                            ' Copy clears the base data and copies the row to slot 0 without
                            ' deleting it or marking the form changed. The list is redrawn after
                            ' the update even when M000Cop fails.
                            If M000DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) Then          '基本テーブルデータ削除
                                If M000Upd(frm) Then
                                    If M000Cop(frm, index, 0) Then             '転送
                                    End If
                                    M000Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)                 '一覧
                                End If
                            End If
                        Else
                            Beep()
                        End If
                        '----------------------------------------------------------------------------------------------
                    Case 3                               '貼り付け
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            index = CShort(frm.SplitContainer1.Tag)

                            ' Paste puts slot 0 at the selected row. The form is marked changed,
                            ' saved and redrawn only when M000Pst succeeds.
                            If M000Pst(frm, index, 0, -1) Then             '貼り付け
                                frm.intChange = -1          '内容が変更されたこと
                                If M000Upd(frm) Then        '更新
                                    M000Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)                 '一覧
                                End If
                            End If
                        Else
                            Beep()
                        End If
                        '----------------------------------------------------------------------------------------------
                    Case 8                                  '行挿入(定型形)
                    Case 9                                  '行削除(定型形)
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            index = CShort(frm.SplitContainer1.Tag)
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を削除します、よろしいですか。",
                                                                       "確認",
                                                                       MessageBoxButtons.YesNo,
                                                                       MessageBoxIcon.Question,
                                                                       MessageBoxDefaultButton.Button2)

                            Select Case My.Settings.Q000F_Action
                                Case DialogResult.Yes
                                    ' Pending changes are saved first, so the delete works on
                                    ' stored data. The form is then marked changed and saved
                                    ' again.
                                    If M000Upd(frm) Then
                                        If M000Del(frm, index) Then         'ライブラリ行削除
                                            frm.intChange = -1          '内容が変更されたこと
                                            If M000Upd(frm) Then        '更新
                                                M000Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)                 '一覧
                                            End If
                                        End If
                                    End If
                                Case DialogResult.No
                            End Select
                        Else
                            Beep()
                        End If
                End Select

            Case 2                                  'ヘルプメニュー

        End Select

    End Sub
    ''' <summary>
    ''' The table number is offset by intInd, so lngTbl 200 with intInd 0 loads table 200, and
    ''' intInd 1 would load 201. The division and record come unchanged from the form.
    ''' </summary>
    Public Sub M000Get(ByRef frm As M000F, ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef intInd As Short)
        '      機能     :指定されたテーブルの一覧をスプレッドに読み込む
        '       前提     :なし
        '        処理     :区分・テーブル番号・レコード番号を求めて読み込む
        '      備考     :なし

        Dim intBasKub As Byte                    '全体／環境の区分
        Dim intBasTbl As Integer               '指定されたテーブル区分
        Dim intBasRec As Integer               '指定されたレコード番号

        intBasKub = frm.bytKub
        intBasTbl = frm.lngTbl + intInd
        intBasRec = frm.lngRec

        ModuB.Load_Spread_Master(frm, Spread, intInd, intBasKub, intBasTbl, intBasRec)
    End Sub
End Module
