''' <summary>
''' Runs a modal property dialog that edits entries of the PropertyArray held by the calling R000F
''' form. R104Sho links the dialog to that form and calls R104Get. R104Get runs R104Ini to copy the
''' per-tab entries into the dialog's TabArray, then loads the other entries into combo boxes,
''' number fields and check boxes. R104GetTab and R104PutTab move one tab's eight entries between
''' TabArray and the shared tab controls. R104Put writes the controls back and copies TabArray into
''' PropertyArray, and R104Fun chooses between saving and a cancel confirmation once the dialog has
''' set intCancel and intChange.
''' </summary>
Module R104B
    '   R104B : プロパティ
    '******************************************
    '   機能        : プロパティ起動
    '   返り値      : なし
    '   機能説明    : プロパティを起動する
    '   備考        :
    '******************************************
    Public Sub R104Sho(ByRef R104F As R104F, ByRef frm As R000F)
        'バー
        PBar(-1, 5, "プロパティ 起動中")
        'バー
        PBar(4, 0, "")
        '位置
        If My.MySettings.Default.R104F_Location = Nothing Then
            ' The dialog is centred only when no location has been saved; otherwise the form keeps
            ' its own start position. Later in this sub the caller form must be assigned before
            ' R104Get, because R104Get and R104Ini read frm.frm.PropertyArray.
            R104F.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        End If
        'アイコン
        R104F.Icon = My.Resources.ico1001
        'ファント
        Font_Size(R104F)
        'バー
        PBar(4, 0, "")
        'データ受渡
        R104F.frm = frm
        'バー
        PBar(4, 0, "")
        '種類
        R104F.intKind = frm.intKind
        '取得
        R104Get(R104F)
        'バー
        PBar(4, 0, "")
        'バー
        PBar(4, 0, "")
        'バー
        PBar(1, 0, "")
        '表示
        R104F.ShowDialog()
    End Sub
    '******************************************
    '   機能: 機能選択
    '******************************************
    Public Function R104Fun(ByRef frm As R104F) As Boolean
        ' Returns True only when intCancel is nonzero, intChange is -1 and the user answers No to
        ' the discard prompt; every other path returns the default False. With intCancel = 0,
        ' edits are saved through R104Put only when intChange is -1, so an unchanged dialog writes
        ' nothing.
        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                R104Put(frm)
            End If
        Else
            If frm.intChange = -1 Then
                ' The DialogResult is stored in the Q000F_Action setting and then compared with
                ' MsgBoxResult values. The two enumerations share the numbers for Yes (6) and No
                ' (7), so the cases match. Button2 makes No the default answer.
                My.MySettings.Default.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.MySettings.Default.Q000F_Action
                    ' Yes accepts the discard and leaves the result False; No sets True.
                    Case MsgBoxResult.Yes
                    Case MsgBoxResult.No
                        R104Fun = True
                End Select
            End If
        End If
    End Function
    '******************************************
    '   機能: 変数→フォーム
    '******************************************
    Public Function R104Get(ByRef frm As R104F) As Boolean
        ' Each entry below follows one rule. A present value goes into its control. A missing
        ' value puts the control into its unset state (SelectedIndex -1, an unchecked box, or
        ' Indeterminate), and R104Put reads that state as leave the stored value alone.
        Dim i As Integer
        '初期化
        R104Ini(frm)
        'データ表示

        ' 大小記録
        If IsNothing(frm.frm.PropertyArray(101).lngDat) = False Then
            i = frm.frm.PropertyArray(101).lngDat
            ' The stored number is used directly as a list position, so a stored 2 selects the
            ' third item. A value outside the item range of Combo(101) raises an
            ' ArgumentOutOfRangeException.
            frm.Combo(101).SelectedIndex = i
        Else
            frm.Combo(101).SelectedIndex = -1
        End If
        ' 配置未完チェック
        '   可視
        If IsNothing(frm.frm.PropertyArray(105).lngDat) = False Then
            i = frm.frm.PropertyArray(105).lngDat
            ' CheckBox105 decides whether R104Put saves this number. Clearing it when the value is
            ' missing keeps the entry missing after saving.
            frm._ImNumber_105.Value = i
        Else
            frm.CheckBox105.Checked = False
        End If
        ' ソート
        If IsNothing(frm.frm.PropertyArray(8).lngDat) = False Then
            i = frm.frm.PropertyArray(8).lngDat
            frm.Combo(8).SelectedIndex = i
        Else
            frm.Combo(8).SelectedIndex = -1
        End If
        ' ビルド
        '   過去
        If IsNothing(frm.frm.PropertyArray(9).lngDat) = False Then
            i = frm.frm.PropertyArray(9).lngDat
            frm._ImNumber_9.Value = i
        Else
            frm.CheckBox9.Checked = False
        End If
        '   今年
        If IsNothing(frm.frm.PropertyArray(10).lngDat) = False Then
            i = frm.frm.PropertyArray(10).lngDat
            frm._ImNumber_10.Value = i
        Else
            frm.CheckBox10.Checked = False
        End If
        '   未来
        If IsNothing(frm.frm.PropertyArray(11).lngDat) = False Then
            i = frm.frm.PropertyArray(11).lngDat
            frm._ImNumber_11.Value = i
        Else
            frm.CheckBox11.Checked = False
        End If
        '   分類０
        If IsNothing(frm.frm.PropertyArray(60).lngDat) = False Then
            i = frm.frm.PropertyArray(60).lngDat
            ' The integer is converted to Boolean, so any nonzero value ticks the box. R104Put
            ' stores CInt(True), which is -1, so a saved tick reads back as -1 → True and a
            ' cleared one as 0 → False.
            frm.Check(60).Checked = i
        Else
            ' Indeterminate stands for no value, and R104Put skips any check box left in this
            ' state.
            frm.Check(60).CheckState = CheckState.Indeterminate
        End If
        '   分類１
        If IsNothing(frm.frm.PropertyArray(61).lngDat) = False Then
            i = frm.frm.PropertyArray(61).lngDat
            frm.Check(61).Checked = i
        Else
            frm.Check(61).CheckState = CheckState.Indeterminate
        End If
        '   分類２
        If IsNothing(frm.frm.PropertyArray(62).lngDat) = False Then
            i = frm.frm.PropertyArray(62).lngDat
            frm.Check(62).Checked = i
        Else
            frm.Check(62).CheckState = CheckState.Indeterminate
        End If
        '   分類３
        If IsNothing(frm.frm.PropertyArray(63).lngDat) = False Then
            i = frm.frm.PropertyArray(63).lngDat
            frm.Check(63).Checked = i
        Else
            frm.Check(63).CheckState = CheckState.Indeterminate
        End If
        '   分類４
        If IsNothing(frm.frm.PropertyArray(64).lngDat) = False Then
            i = frm.frm.PropertyArray(64).lngDat
            frm.Check(64).Checked = i
        Else
            frm.Check(64).CheckState = CheckState.Indeterminate
        End If
        '   分類５
        If IsNothing(frm.frm.PropertyArray(65).lngDat) = False Then
            i = frm.frm.PropertyArray(65).lngDat
            frm.Check(65).Checked = i
        Else
            frm.Check(65).CheckState = CheckState.Indeterminate
        End If
        '   分類６
        If IsNothing(frm.frm.PropertyArray(66).lngDat) = False Then
            i = frm.frm.PropertyArray(66).lngDat
            frm.Check(66).Checked = i
        Else
            frm.Check(66).CheckState = CheckState.Indeterminate
        End If
        '    日付間隔
        If IsNothing(frm.frm.PropertyArray(67).lngDat) = False Then
            i = frm.frm.PropertyArray(67).lngDat
            frm._ImNumber_67.Value = i
        Else
            frm.CheckBox67.Checked = False
        End If
        ' ウィオン下限値
        If IsNothing(frm.frm.PropertyArray(68).lngDat) = False Then
            i = frm.frm.PropertyArray(68).lngDat
            frm._ImNumber_68.Value = i
        Else
            frm.CheckBox68.Checked = False
        End If
    End Function
    '******************************************
    '   機能: 初期化
    '******************************************
    Public Sub R104Ini(ByRef frm As R104F)
        ' Copies the per-tab entries from PropertyArray into TabArray, which is sized to
        ' PropertyArray_Count so that both arrays share indexes. Items 0 to 5 are skipped. Items 6
        ' to 13 give k = j * 19 + i + 8; for example, j = 1 and i = 6 give 33. The three tabs
        ' therefore cover 14-21, 33-40 and 52-59.
        Dim i As Short, j As Short, k As Short
        'データ配列再定義
        frm.TabArray_ReDim(frm.frm.PropertyArray_Count)
        '   タブ
        For j = 0 To 2
            '   項目
            For i = 0 To 13
                '       操作無
                Select Case i
                    Case 0, 1, 2, 3, 4, 5
                    Case 6, 7, 8, 9, 10, 11, 12, 13
                        ' These are the same blocks that R104GetTab and R104PutTab address as
                        ' (intTab - 1) * 19 + 14..21, where tab j here matches intTab = j + 1.
                        k = j * 19 + i + 8
                        frm.TabArray(k).lngDat = frm.frm.PropertyArray(k).lngDat
                End Select
            Next i
        Next j
    End Sub
    '******************************************
    '   機能        : フォーム→変数
    '******************************************
    Public Function R104Put(ByRef frm As R104F) As Boolean
        ' An entry is written only when its control holds a value. An unset control leaves the
        ' earlier stored value in place instead of clearing it.
        Dim i As Integer
        Dim j As Short, k As Short

        ' 大小記録
        If frm.Combo(101).SelectedIndex <> -1 Then
            i = frm.Combo(101).SelectedIndex
            frm.frm.PropertyArray(101).lngDat = i
        End If
        ' 配置未完チェック
        '   可視
        If frm.CheckBox105.Checked = True Then
            i = CInt(frm._ImNumber_105.Value)
            frm.frm.PropertyArray(105).lngDat = i
        End If
        ' ソート
        If frm.Combo(8).SelectedIndex <> -1 Then
            i = frm.Combo(8).SelectedIndex
            frm.frm.PropertyArray(8).lngDat = i
        End If
        ' ビルド
        '  過去
        If frm.CheckBox9.Checked = True Then
            i = CInt(frm._ImNumber_9.Value)
            frm.frm.PropertyArray(9).lngDat = i
        End If
        '   今年
        If frm.CheckBox10.Checked = True Then
            i = CInt(frm._ImNumber_10.Value)
            frm.frm.PropertyArray(10).lngDat = i
        End If
        '   未来
        If frm.CheckBox11.Checked = True Then
            i = CInt(frm._ImNumber_11.Value)
            frm.frm.PropertyArray(11).lngDat = i
        End If
        '   分類０
        If frm.Check(60).CheckState <> CheckState.Indeterminate Then
            ' CInt of a Boolean gives -1 for True and 0 for False, so a ticked box is stored as
            ' -1.
            i = CInt(frm.Check(60).Checked)
            frm.frm.PropertyArray(60).lngDat = i
        End If
        '   分類１
        If frm.Check(61).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(61).Checked)
            frm.frm.PropertyArray(61).lngDat = i
        End If
        '   分類２
        If frm.Check(62).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(62).Checked)
            frm.frm.PropertyArray(62).lngDat = i
        End If
        '   分類３
        If frm.Check(63).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(63).Checked)
            frm.frm.PropertyArray(63).lngDat = i
        End If
        '   分類４
        If frm.Check(64).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(64).Checked)
            frm.frm.PropertyArray(64).lngDat = i
        End If
        '   分類５
        If frm.Check(65).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(65).Checked)
            frm.frm.PropertyArray(65).lngDat = i
        End If
        '   分類６
        If frm.Check(66).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(66).Checked)
            frm.frm.PropertyArray(66).lngDat = i
        End If
        '   日付間隔
        If frm.CheckBox67.Checked = True Then
            i = CInt(frm._ImNumber_67.Value)
            frm.frm.PropertyArray(67).lngDat = i
        End If
        ' ウィオン下限値
        If frm.CheckBox68.Checked = True Then
            i = CInt(frm._ImNumber_68.Value)
            frm.frm.PropertyArray(68).lngDat = i
        End If
        '***** タブ *****
        If frm.VSIT(0).SelectedIndex > 0 Then
            R104PutTab(frm, frm.VSIT(0).SelectedIndex)
        End If

        '***** 変数へ *****
        '   タブ
        For j = 0 To 2
            '       項目
            For k = 0 To 13
                '           操作無
                Select Case k
                    Case 0, 1, 2, 3, 4, 5
                    Case 6, 7, 8, 9, 10, 11, 12, 13
                        'フォームから項目データへ
                        Dim pos As Short = j * 19 + k + 8
                        ' Copies back exactly the indexes that R104Ini filled (14-21, 33-40,
                        ' 52-59). Entries for tabs not shown now are copied back unchanged.
                        frm.frm.PropertyArray(pos).lngDat = frm.TabArray(pos).lngDat
                End Select
            Next k
        Next j
    End Function
    '******************************************
    '   機能        : 変数→フォーム（指定タブ)
    '******************************************
    Public Function R104GetTab(ByRef frm As R104F, ByRef intTab As Short) As Boolean
        ' intTab is 1-based. For example, intTab = 3 gives intPoint = 38, so entries 38 + 14 = 52
        ' to 38 + 21 = 59 are read into the shared controls.
        Dim intPoint As Short
        Dim i As Integer

        '   位置項目設定
        intPoint = (intTab - 1) * 19

        ' 枠
        If IsNothing(frm.TabArray(intPoint + 14).lngDat) = False Then
            i = frm.TabArray(intPoint + 14).lngDat
            ' The frame entry holds an OLE colour value, which ColorTranslator.FromOle turns back
            ' into a Color. A missing value is marked by removing the label's border, and
            ' R104PutTab reads that as no frame colour.
            frm.Label(14).BackColor = ColorTranslator.FromOle(i)
        Else
            frm.Label(14).BorderStyle = BorderStyle.None
        End If
        ' 図種
        If IsNothing(frm.TabArray(intPoint + 15).lngDat) = False Then
            i = frm.TabArray(intPoint + 15).lngDat
            frm.Combo(15).SelectedIndex = i
        Else
            frm.Combo(15).SelectedIndex = -1
        End If
        ' 項目
        If IsNothing(frm.TabArray(intPoint + 16).lngDat) = False Then
            i = frm.TabArray(intPoint + 16).lngDat
            frm.Combo(16).SelectedIndex = i
        Else
            frm.Combo(16).SelectedIndex = -1
        End If
        ' 間隔
        If IsNothing(frm.TabArray(intPoint + 17).lngDat) = False Then
            i = frm.TabArray(intPoint + 17).lngDat
            frm._ImNumber_17.Value = i
            frm.CheckBox17.Checked = True
        Else
            ' Like the other number fields, a missing spacing value clears the box. R104PutTab
            ' then leaves the value missing.
            frm.CheckBox17.Checked = False
        End If
        ' 刻み
        If IsNothing(frm.TabArray(intPoint + 18).lngDat) = False Then
            i = frm.TabArray(intPoint + 18).lngDat
            frm.Combo(18).SelectedIndex = i
        Else
            frm.Combo(18).SelectedIndex = -1
        End If
        ' 凡例
        If IsNothing(frm.TabArray(intPoint + 19).lngDat) = False Then
            i = frm.TabArray(intPoint + 19).lngDat
            frm.Combo(19).SelectedIndex = i
        Else
            frm.Combo(19).SelectedIndex = -1
        End If
        ' 省略
        If IsNothing(frm.TabArray(intPoint + 20).lngDat) = False Then
            i = frm.TabArray(intPoint + 20).lngDat
            frm.Combo(20).SelectedIndex = i
        Else
            frm.Combo(20).SelectedIndex = -1
        End If
        ' 方向
        If IsNothing(frm.TabArray(intPoint + 21).lngDat) = False Then
            i = frm.TabArray(intPoint + 21).lngDat
            frm.Combo(21).SelectedIndex = i
        Else
            frm.Combo(21).SelectedIndex = -1
        End If
    End Function
    '******************************************
    '   機能        : 変数←フォーム（指定タブ)
    '******************************************
    Public Function R104PutTab(ByRef frm As R104F, ByRef intTab As Short) As Boolean
        ' Stores the shared tab controls into TabArray for tab intTab, using the same offsets as
        ' R104GetTab. As in R104Put, unset controls write nothing, so any earlier TabArray value
        ' stays.
        Dim intPoint As Short
        Dim i As Integer

        '   位置項目設定
        intPoint = (intTab - 1) * 19

        '***** フォームから項目データへ *****
        '   枠
        If frm.Label(14).BorderStyle <> BorderStyle.None Then
            ' Only a label with a border counts as holding a colour. ToOle gives the integer form
            ' that R104GetTab reads back with FromOle.
            i = ColorTranslator.ToOle(frm.Label(14).BackColor)
            frm.TabArray(intPoint + 14).lngDat = i
        End If
        ' 図種
        If frm.Combo(15).SelectedIndex <> -1 Then
            ' Every combo field in both tab methods uses SelectedIndex -1 as its unset marker,
            ' matching what R104GetTab sets for a missing value.
            i = frm.Combo(15).SelectedIndex
            frm.TabArray(intPoint + 15).lngDat = i
        End If
        ' 項目
        If frm.Combo(16).SelectedIndex <> -1 Then
            i = frm.Combo(16).SelectedIndex
            frm.TabArray(intPoint + 16).lngDat = i
        End If
        ' 間隔
        If frm.CheckBox17.Checked = True Then
            ' CInt rounds a fractional field value to the nearest integer, and halves go to the
            ' even neighbour, so 2.5 is stored as 2.
            i = CInt(frm._ImNumber_17.Value)
            frm.TabArray(intPoint + 17).lngDat = i
        End If
        ' 刻み
        If frm.Combo(18).SelectedIndex <> -1 Then
            i = frm.Combo(18).SelectedIndex
            frm.TabArray(intPoint + 18).lngDat = i
        End If
        ' 凡例
        If frm.Combo(19).SelectedIndex <> -1 Then
            i = frm.Combo(19).SelectedIndex
            frm.TabArray(intPoint + 19).lngDat = i
        End If
        ' 省略
        If frm.Combo(20).SelectedIndex <> -1 Then
            i = frm.Combo(20).SelectedIndex
            frm.TabArray(intPoint + 20).lngDat = i
        End If
        ' 方向
        If frm.Combo(21).SelectedIndex <> -1 Then
            i = frm.Combo(21).SelectedIndex
            frm.TabArray(intPoint + 21).lngDat = i
        End If
    End Function

End Module
