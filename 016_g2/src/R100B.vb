''' <summary>
''' Shows the property dialog R100F modally and moves settings between it and the calling form's
''' PropertyArray. R100Sho links the dialog to the calling R000F and has R100Get copy entries 7, 8,
''' 100, 101 and 105 into combos, a colour label and a number box before showing it. R100Fun decides
''' what happens at close: when not cancelled and changed, R100Put writes the controls back, and
''' when cancelled with changes, the user must confirm discarding them. R100Ini is empty, so no
''' defaults are set before loading.
''' </summary>
Module R100B

    '**********************************************************************
    '*  処理説明   :フォーム処理/表示
    '*  引き数     :R100F：次回フォーム
    '*             :frm　：呼び出し元フォーム
    '*  処理説明   :
    '**********************************************************************
    Public Sub R100Sho(ByRef R100F As R100F, ByRef frm As R000F)

        'プロパティバー表示
        Call PBar(-1, 5, "プロパティ 起動中")

        '初期処理
        Call PBar(4, 0, "")
        ' With no saved location the dialog opens centred on screen; otherwise the form's own
        ' StartPosition stays in effect.
        If My.Settings.R100F_Location = Nothing Then
            R100F.StartPosition = FormStartPosition.CenterScreen
        End If
        R100F.Icon = My.Resources.ico1001  'アイコン設定

        Call Font_Size(R100F)

        Call PBar(4, 0, "")
        ' This must be set before R100Get runs, because R100Get reads the caller's PropertyArray
        ' through R100F.frm, and R100Put later writes back through the same reference.
        R100F.frm = frm

        Call PBar(4, 0, "")
        R100F.intKind = frm.intKind
        Call R100Get(R100F)

        Call PBar(4, 0, "")

        Call PBar(4, 0, "")

        'プロパティバー表示
        Call PBar(1, 0, "")

        ' ShowDialog blocks here until the dialog closes, so R100Sho returns only after editing
        ' ends.
        R100F.ShowDialog()

    End Sub

    '**********************************************************************
    '*  処理説明   :終了処理
    '*  戻り値     : True :キャンセル、False:続行
    '*  処理説明   :
    '*             :
    '*             :
    '**********************************************************************
    Public Function R100Fun(ByRef frm As R100F) As Boolean


        '終了処理
        If frm.intCancel = 0 Then   'キャンセル以外は
            ' Changes are saved only when the dialog was not cancelled and intChange marks an
            ' edit. Otherwise nothing is written and the function returns False.
            If frm.intChange = True Then
                Call R100Put(frm)   '情報更新処理
            End If
        Else
            If frm.intChange = True Then
                ' The Yes/No answer is kept in settings as a Short. DialogResult.Yes and No have
                ' the same values as MsgBoxResult.Yes and No, so the Select Case below matches
                ' them. No is the default button.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    ' Yes discards the edits: nothing is saved and the function returns its
                    ' default False, which the header defines as continue.
                    Case MsgBoxResult.Yes 'はい？
                    Case MsgBoxResult.No  'いいえ？
                        ' No returns True, which the header defines as cancel, so the discard is
                        ' refused.
                        R100Fun = True
                        Exit Function
                End Select
            End If
        End If

    End Function

    '**********************************************************************
    '*  処理説明   :情報取得処理
    '*  引き数     :frm：フォーム
    '*             : 
    '*  処理説明   :
    '**********************************************************************
    Public Function R100Get(ByRef frm As R100F) As Boolean

        Dim intWork As Integer

        '初期値設定
        Call R100Ini(frm)

        '情報設定
        If IsNothing(frm.frm.PropertyArray(7).lngDat) = False Then
            intWork = frm.frm.PropertyArray(7).lngDat
            ' The stored number is used directly as the list position. It must lie between -1 and
            ' the item count minus one, or ComboBox throws ArgumentOutOfRangeException.
            frm.Combo(7).SelectedIndex = intWork
        Else
            frm.Combo(7).SelectedIndex = -1
        End If

        If IsNothing(frm.frm.PropertyArray(8).lngDat) = False Then
            intWork = frm.frm.PropertyArray(8).lngDat
            frm.Combo(8).SelectedIndex = intWork
        Else
            frm.Combo(8).SelectedIndex = -1
        End If

        If IsNothing(frm.frm.PropertyArray(100).lngDat) = False Then
            intWork = frm.frm.PropertyArray(100).lngDat
            ' Entry 100 holds an OLE colour in BGR order, so 255 becomes red. With no value the
            ' label loses its border, and R100Put treats a borderless label as meaning no colour
            ' is set.
            frm.Label(100).BackColor = ColorTranslator.FromOle(intWork)
        Else
            frm.Label(100).BorderStyle = BorderStyle.None
        End If

        If IsNothing(frm.frm.PropertyArray(101).lngDat) = False Then
            intWork = frm.frm.PropertyArray(101).lngDat
            frm.Combo(101).SelectedIndex = intWork
        Else
            frm.Combo(101).SelectedIndex = -1
        End If

        If IsNothing(frm.frm.PropertyArray(105).lngDat) = False Then
            intWork = frm.frm.PropertyArray(105).lngDat
            frm._ImNumber_105.Value = intWork
        Else
            ' An unchecked box marks entry 105 as absent, and R100Put saves the number only while
            ' the box is checked.
            frm.CheckBox105.Checked = False
        End If

    End Function

    '**********************************************************************
    '*  処理説明   :初期値設定
    '*  引き数     :frm：フォーム 
    '*  処理説明   :
    '**********************************************************************
    Public Sub R100Ini(ByRef frm As R100F)

    End Sub
    '**********************************************************************
    '*  処理説明   :登録処理
    '*  引き数     :
    '*  処理説明   :
    '**********************************************************************
    Public Function R100Put(ByRef frm As R100F) As Boolean

        Dim intWork As Integer

        'カラー1
        If frm.Combo(7).SelectedIndex <> -1 Then
            intWork = frm.Combo(7).SelectedIndex
            frm.frm.PropertyArray(7).lngDat = intWork
        End If

        'カラー2
        If frm.Combo(8).SelectedIndex <> -1 Then
            intWork = frm.Combo(8).SelectedIndex
            frm.frm.PropertyArray(8).lngDat = intWork
        End If

        'ｸﾞﾘｯﾄﾞｶﾗｰ 
        If frm.Label(100).BorderStyle <> BorderStyle.None Then
            ' This reverses R100Get: the label colour is converted back to an OLE integer, so red
            ' is stored as 255.
            intWork = ColorTranslator.ToOle(frm.Label(100).BackColor)
            frm.frm.PropertyArray(100).lngDat = intWork

        End If
        If frm.Combo(101).SelectedIndex <> -1 Then
            intWork = frm.Combo(101).SelectedIndex
            frm.frm.PropertyArray(101).lngDat = intWork
        End If

        '注意書き
        If frm.CheckBox105.Checked Then
            intWork = frm._ImNumber_105.Value
            frm.frm.PropertyArray(105).lngDat = intWork
        End If

    End Function

End Module
