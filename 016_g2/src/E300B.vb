' Closes an E300F form, either saving or discarding the work for the items selected in the list
' view of the current tab. E300Fun picks a branch from frm.intCancel and frm.intChange, then runs
' a chain of steps in which errFlag carries success from one step to the next, so one failed step
' skips all later ones. The save chain releases the Excel objects, updates edit files, calls
' TableAdapter_Update on open E310F forms, runs S000Cls then S000Opn, and writes and clears work
' data. The other branches only clear work data. The function returns True on failure.
Partial Module E300B
    ''' <summary>
    ''' Returns errFlag2, which is set True only on failure paths, while errFlag is the per-step
    ''' success flag. errFlag starts False, so in the discard branches a delete loop that finds no
    ''' selected item leaves it False and the close is reported as failed. In the save chain, loops
    ''' are entered with errFlag True, so no selection lets it pass.
    ''' </summary>
    Public Function E300Fun(ByRef frm As E300F) As Boolean
        '-------------------------------------------------------------------------------
        '   機能      : メニュー以外の処理を実行
        '
        '   返り値    : True=エラー、False=正常終了
        '
        '-------------------------------------------------------------------------------
        Dim errFlag As Boolean
        Dim errFlag2 As Boolean

        Dim p_objItem As ListViewItem  '項目情報の変数設定
        Dim p_lsv As ListView
        Dim p_spl As SplitContainer
        Dim p_frm As Object

        Dim Updtbl As String    '2012/01/06

        Dim idx As Short
        ' The tab index picks the controls by name; for example, index 2 selects "SplitContainer2"
        ' on tab page 2 and "ListView2" in its second panel.
        idx = frm.frm.VSIT(0).SelectedIndex

        p_spl = CType(frm.frm.TabControl1.TabPages(idx).Controls("SplitContainer" & idx.ToString), SplitContainer)
        p_lsv = CType(p_spl.Panel2.Controls("ListView" & idx.ToString), ListView)

        ' LoadArray is reset to a single element here, and again before the sub-table write and
        ' the final delete, so each step starts from a fresh array.
        LoadArray = New Load_Parameter(0) {}

        ' Updtbl is passed to E000PutDat below; whatever text it holds after the save becomes the
        ' parent form's title.
        Updtbl = Nothing

        ' intCancel 0 leads to the finish branches and any other value to the cancel branches;
        ' inside each, intChange -1 selects the path for changed data.
        If frm.intCancel = 0 Then               '終了
            If frm.intChange = -1 Then          '変更

                PBar(-1, 2, frm.Text & " 保存中")
                PBar(4, 0, "")

                ' When intChk is -1 the user is asked whether to save under a new name. Cancel, or
                ' Yes with an empty name, leaves errFlag False, so every later step is skipped and
                ' True is returned. Yes with a name also sets intChk to 2 before continuing.
                If frm.intChk = -1 Then
                    Beep()
                    My.Settings.Q000F_Action = MessageBox.Show("このテンプレートはエクセル変換されています。名前を付けて保存しますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case My.Settings.Q000F_Action
                        Case Windows.Forms.DialogResult.Cancel
                        Case Windows.Forms.DialogResult.Yes
                            frm.strNam = InputBox("新しい名称を入力してください。", "名前をつけて保存", frm.Text)
                            If Len(frm.strNam) > 0 Then
                                frm.intChk = 2
                                errFlag = True
                            End If
                        Case Windows.Forms.DialogResult.No
                            errFlag = True
                    End Select
                Else
                    errFlag = True
                End If

                If errFlag = True Then
                    ' Excel cleanup and the edit-file update run only while the form is hidden;
                    ' when it is visible they are skipped and errFlag stays True into the
                    ' table-adapter step.
                    If frm.Visible = False Then
                        '保存
                        If IsNothing(frm.tBooksExcel) = False Then           'Bookオブジェクト
                            Try
                                ' Alerts are switched off first so the close and quit calls below
                                ' do not stop on Excel prompts.
                                frm.tBooksExcel.Application.DisplayAlerts = False
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                            End Try
                        End If
                        If IsNothing(frm.tAppExcel) = False Then           'アプリケーションオブジェクト
                            Try
                                ' Only a failure in this save clears errFlag; errors in the close
                                ' and quit steps are logged and do not stop the chain.
                                frm.tAppExcel.ActiveWorkbook.Saved = True
                                frm.tAppExcel.ActiveWorkbook.Save()
                            Catch ex As Exception
                                Log(2, ex.Message, EventLogEntryType.Error)
                                errFlag = False
                            End Try
                        End If
                        If IsNothing(frm.tBookExcel) = False Then           'シートオブジェクト
                            Try
                                ' The Finally blocks run the release calls even when Close throws,
                                ' so each reference reaches MRComObject either way.
                                frm.tBookExcel.Close(False)   '2011/07/21 upd  'InterOPインスタンスの解放
                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(frm.tBookExcel)
                            End Try
                        End If
                        If IsNothing(frm.tBooksExcel) = False Then           'ワークブックオブジェクト
                            Try
                                frm.tBooksExcel.Close()
                            Catch ex As Exception
                                Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(frm.tBooksExcel)
                            End Try
                        End If
                        If IsNothing(frm.tAppExcel) = False Then           'アプリケーションオブジェクト
                            Try
                                ' The order is E900DelBtn, Template_Close_Object, then Quit; the
                                ' field is set to Nothing only if all three succeed, while
                                ' MRComID(frm.intID) runs in every case.
                                E900DelBtn(frm)
                                Template_Close_Object(frm.tAppExcel)
                                frm.tAppExcel.Quit()
                                frm.tAppExcel = Nothing
                            Catch ex As Exception
                                Log(5, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComID(frm.intID)
                            End Try
                        End If
                        ' While the save has succeeded, each selected item clears errFlag and sets it again only on success.
                        ' With no item selected, the loop changes nothing and the step counts as
                        ' passed. Exit For stops at the first failed item.
                        For Each p_objItem In p_lsv.Items
                            '   指定がある場合
                            If p_objItem.Selected = True AndAlso errFlag = True Then
                                errFlag = False

                                ' Mid from position 2 drops the first character of the item name;
                                ' a name of "M105" gives "105" as the key for the calls that
                                ' follow.
                                frm.lngMID = Mid(p_objItem.Name, 2)

                                If E900TmpUpd(frm) = True Then
                                    errFlag = True
                                Else
                                    MessageBox.Show("エクセル編集ファイルを更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If

                            End If
                        Next p_objItem
                    End If
                End If

                If errFlag = True Then
                    ' p_frm is typed Object, so TableAdapter_Update is called late-bound on each
                    ' open form named E310F; the first False stops the loop, and with no such form
                    ' open errFlag stays True.
                    For Each p_frm In My.Application.OpenForms
                        If p_frm.Name = "E310F" Then
                            If p_frm.TableAdapter_Update = True Then
                            Else
                                errFlag = False
                                Exit For
                            End If
                        End If
                    Next p_frm
                End If


                If errFlag = True Then

                    errFlag = False
                    ' S000Cls must succeed before S000Opn is tried, and both must return True for
                    ' the chain to go on.
                    If S000Cls() = True Then
                        If S000Opn() = True Then
                            errFlag = True
                        End If
                    End If

                End If

                If errFlag = True Then

                    For Each p_objItem In p_lsv.Items
                        '   指定がある場合
                        If p_objItem.Selected = True Then
                            errFlag = False

                            frm.lngMID = Mid(p_objItem.Name, 2)

                            ' This first delete uses the codes 20, 10, the same pair the write
                            ' step below uses; the final delete uses 20, 20.
                            If E000DelDat(frm, 20, 10) = True Then
                                errFlag = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If

                        End If
                    Next p_objItem


                End If

                If errFlag = True Then
                    '   サブテーブル 更新
                    ReDim LoadArray(0)

                    For Each p_objItem In p_lsv.Items
                        '   指定がある場合
                        If p_objItem.Selected = True Then
                            errFlag = False

                            frm.lngMID = Mid(p_objItem.Name, 2)

                            ' Both calls must succeed for an item: E000PutSub first, then
                            ' E000PutDat with the same codes plus Updtbl. A failure in either
                            ' shows its own message and stops the loop, leaving errFlag False.
                            If E000PutSub(frm, 20, 10) = True Then
                                If E000PutDat(frm, 20, 10, Updtbl) = True Then          '2012/01/06 upd
                                    errFlag = True
                                Else
                                    MessageBox.Show("項目データを保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            Else
                                MessageBox.Show("作業領域へ保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If

                        End If
                    Next p_objItem


                End If

                If errFlag = True Then
                    ' LoadArray is cleared again so the 20, 20 delete does not see data left by
                    ' the write loop.
                    ReDim LoadArray(0)

                    For Each p_objItem In p_lsv.Items
                        '   指定がある場合
                        If p_objItem.Selected = True Then
                            errFlag = False

                            frm.lngMID = Mid(p_objItem.Name, 2)

                            If E000DelDat(frm, 20, 20) = True Then
                                errFlag = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If

                        End If
                    Next p_objItem


                End If


                ' These PBar calls run whatever the outcome, before the result is recorded.
                PBar(4, 0, "")
                PBar(1, 0, "")

                If errFlag = True Then
                    '正常終了

                    If Updtbl <> Nothing Then          '2012/01/06 upd
                        ' Comparing a String with Nothing in VB treats Nothing as an empty string,
                        ' so the parent form is retitled only when Updtbl holds text.
                        frm.frm.Text = Updtbl          '2012/01/06 upd
                    End If

                    ' On success the parent form's intChange is set to -1, the same value this
                    ' code reads as changed on frm.
                    frm.frm.intChange = -1

                Else
                    '異常終了
                    errFlag2 = True
                End If

            Else                                'その他

                ' With no changes to save, the finish path only deletes the 20, 20 work data for
                ' the selected items.
                PBar(-1, 2, " 終了中")
                PBar(4, 0, "")

                For Each p_objItem In p_lsv.Items
                    '   指定がある場合
                    If p_objItem.Selected = True Then
                        errFlag = False

                        frm.lngMID = Mid(p_objItem.Name, 2)

                        If E000DelDat(frm, 20, 20) = True Then
                            errFlag = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If

                    End If
                Next p_objItem


                PBar(4, 0, "")
                PBar(1, 0, "")

                ' Only a successful delete sets intCancel to -1; a failure leaves it unchanged and
                ' returns True.
                If errFlag = True Then
                    '正常終了
                    frm.intCancel = -1
                Else
                    '異常終了
                    errFlag2 = True
                End If
            End If

        Else                                    'キャンセル

            If frm.intChange = -1 Then          '変更

                ' No is the default button, so pressing Enter keeps the changes and returns True
                ' without deleting anything.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case DialogResult.Yes
                        Call PBar(-1, 2, " 終了中")

                        PBar(4, 0, "")
                        For Each p_objItem In p_lsv.Items
                            '   指定がある場合
                            If p_objItem.Selected = True Then
                                errFlag = False

                                frm.lngMID = Mid(p_objItem.Name, 2)

                                If E000DelDat(frm, 20, 20) = True Then
                                    errFlag = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If

                            End If
                        Next p_objItem
                        PBar(4, 0, "")

                        PBar(1, 0, "")

                        ' On Yes the result depends only on the delete loop; errFlag was never set
                        ' before it, so with no selected item this also returns True.
                        If errFlag = True Then
                        Else
                            '異常終了
                            errFlag2 = True
                        End If
                    Case DialogResult.No
                        ' Choosing No skips the delete and reports failure, so the same result is
                        ' returned as for a failed delete.
                        errFlag2 = True
                End Select

            Else                                'その他

                ' Cancelling without changes needs no prompt; the work data is deleted and only
                ' the return value reflects the outcome.
                PBar(-1, 2, " 終了中")

                PBar(4, 0, "")
                For Each p_objItem In p_lsv.Items
                    '   指定がある場合
                    If p_objItem.Selected = True Then
                        errFlag = False

                        frm.lngMID = Mid(p_objItem.Name, 2)

                        If E000DelDat(frm, 20, 20) = True Then
                            errFlag = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If

                    End If
                Next p_objItem
                PBar(4, 0, "")

                PBar(1, 0, "")

                If errFlag = True Then
                    '正常終了
                Else
                    '異常終了
                    errFlag2 = True
                End If
            End If
        End If

        ' True means some step failed or the user backed out; False means the chosen branch
        ' finished all its steps.
        Return errFlag2
    End Function

End Module
