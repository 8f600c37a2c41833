Module R003B
    ''' <summary>
    ''' Opens the dialog modally for the parent form. The parent and its intKind must be set before
    ''' R003Get, because R003Get reads the parent's PropertyArray.
    ''' </summary>
    Public Sub R003Sho(ByRef R003F As R003F, ByRef frm As R000F)
        PBar(-1, 5, "プロパティ 起動中")
        PBar(4, 0, "")
        ' An all-default Point means no position was ever saved, so the dialog is centred.
        ' Otherwise StartPosition is left as the form defines it.
        If My.Settings.R003F_Location = New Drawing.Point Then R003F.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        R003F.Icon = My.Resources.ico1001
        Font_Size(R003F)
        PBar(4, 0, "")
        R003F.frm = frm
        PBar(4, 0, "")
        R003F.intKind = frm.intKind  'V1.03
        Call R003Get(R003F)
        PBar(4, 0, "")
        PBar(4, 0, "")
        PBar(1, 0, "")
        ' Blocks until the dialog closes. R003Fun reads intCancel and intChange afterwards.
        R003F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns True only when the user cancels with pending changes and then answers No to
    ''' discarding them. Every other path returns False.
    ''' </summary>
    Public Function R003Fun(ByRef frm As R003F) As Boolean
        Select Case frm.intCancel
            Case 0  'OK
                ' intChange is -1 (VB True) when something was edited. An unchanged dialog writes
                ' nothing back.
                If frm.intChange = -1 Then R003Put(frm)
            Case Else
                If frm.intChange = -1 Then
                    ' Button2 (No) is the default, so pressing Enter keeps the edits. The result
                    ' is stored as Short, and DialogResult.Yes/No have the same numeric values as
                    ' MsgBoxResult.Yes/No (6 and 7), so the comparison below holds.
                    My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                    Select Case My.Settings.Q000F_Action
                        ' Yes falls through and returns False, so the changes are discarded.
                        Case MsgBoxResult.Yes
                        Case MsgBoxResult.No
                            Return True
                    End Select
                End If
        End Select
    End Function
    ''' <summary>
    ''' Copies PropertyArray entries 30 to 35 into the controls. A Nothing value means "not set":
    ''' checkboxes show Indeterminate, number fields have their enabling checkbox cleared, and lists
    ''' show no selection.
    ''' </summary>
    Public Function R003Get(ByRef frm As R003F) As Boolean
        Call R003Ini(frm)
        Dim lngToInt32 As Integer
        If IsNothing(frm.frm.PropertyArray(30).lngDat) = False Then                                              '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
            ' CInt throws OverflowException if the stored value is outside the Int32 range.
            lngToInt32 = CInt(frm.frm.PropertyArray(30).lngDat)                                                  '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
            ' Any non-zero value shows as checked, so both -1 and 1 load as on.
            frm.Check(30).Checked = lngToInt32                                                                   '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
        Else                                                                                                    '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
            frm.Check(30).CheckState = System.Windows.Forms.CheckState.Indeterminate                             '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
        End If                                                                                                  '風配図／温度湿度グラフ 図パレットの使用 チェックボックス表示取得
        If IsNothing(frm.frm.PropertyArray(31).lngDat) = False Then                                              '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
            lngToInt32 = CInt(frm.frm.PropertyArray(31).lngDat)                                                  '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
            frm._ImNumber_31.Value = lngToInt32                                                                 '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
        Else                                                                                                    '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
            ' Only the enabling checkbox is cleared; the number keeps whatever value the control
            ' already holds.
            frm.CheckBox31.Checked = False                                                                      '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
        End If                                                                                                  '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト表示取得
        If IsNothing(frm.frm.PropertyArray(32).lngDat) = False Then                                              '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
            lngToInt32 = CInt(frm.frm.PropertyArray(32).lngDat)                                                  '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
            frm._ImNumber_32.Value = lngToInt32                                                                 '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
        Else                                                                                                    '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
            frm.CheckBox32.Checked = False                                                                      '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
        End If                                                                                                  '風配図／温度湿度グラフ 風向分割数 テキスト表示取得
        If IsNothing(frm.frm.PropertyArray(33).lngDat) = False Then                                              '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
            lngToInt32 = CInt(frm.frm.PropertyArray(33).lngDat)                                                  '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
            ' SelectedIndex throws ArgumentOutOfRangeException unless the stored value is -1 or a
            ' valid item index.
            frm.Combo(33).SelectedIndex = lngToInt32                                                             '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
        Else                                                                                                    '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
            frm.Combo(33).SelectedIndex = -1                                                                     '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
        End If                                                                                                  '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス表示取得
        If IsNothing(frm.frm.PropertyArray(34).lngDat) = False Then                                              '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
            lngToInt32 = CInt(frm.frm.PropertyArray(34).lngDat)                                                  '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
            frm.Check(34).Checked = lngToInt32                                                                   '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
        Else                                                                                                    '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
            frm.Check(34).CheckState = System.Windows.Forms.CheckState.Indeterminate                             '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
        End If                                                                                                  '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス表示取得
        If IsNothing(frm.frm.PropertyArray(35).lngDat) = False Then                                              '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
            lngToInt32 = CInt(frm.frm.PropertyArray(35).lngDat)                                                  '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
            frm.Combo(35).SelectedIndex = lngToInt32                                                             '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
        Else                                                                                                    '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
            frm.Combo(35).SelectedIndex = -1                                                                     '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
        End If                                                                                                  '風配図－現地気象観測指針 表示データ範囲 コンボボックス表示取得
        ' Must run after the values load, so that the dependent controls match the loaded state of
        ' Check(30).
        Call R003Cha(frm, 30)
    End Function
    Public Sub R003Ini(ByRef frm As R003F)
    End Sub
    ''' <summary>
    ''' Writes back only values the user actually set. Indeterminate checkboxes, unticked number
    ''' fields and lists with no selection leave the stored entry unchanged, so a Nothing stays
    ''' Nothing and an existing value is never cleared here.
    ''' </summary>
    Public Function R003Put(ByRef frm As R003F) As Boolean
        Dim lngToInt32 As Integer
        If frm.Check(30).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then                        '風配図／温度湿度グラフ 図パレットの使用 チェックボックス
            ' CInt(True) is -1 and CInt(False) is 0. R003Get reads any non-zero value as checked,
            ' so the round trip is stable.
            lngToInt32 = CInt(frm.Check(30).Checked)
            frm.frm.PropertyArray(30).lngDat = lngToInt32                                                        '風配図／温度湿度グラフ 図パレットの使用 チェックボックス
        End If                                                                                                  '風配図／温度湿度グラフ 図パレットの使用 チェックボックス
        If frm.CheckBox31.Checked = True Then                                                                   '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
            lngToInt32 = CInt(frm._ImNumber_31.Value)
            frm.frm.PropertyArray(31).lngDat = lngToInt32                                                        '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
        End If                                                                                                  '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
        If frm.CheckBox32.Checked = True Then                                                                   '風配図／温度湿度グラフ 風向分割数 テキスト
            lngToInt32 = CInt(frm._ImNumber_32.Value)
            frm.frm.PropertyArray(32).lngDat = lngToInt32                                                        '風配図／温度湿度グラフ 風向分割数 テキスト
        End If                                                                                                  '風配図／温度湿度グラフ 風向分割数 テキスト
        If frm.Combo(33).SelectedIndex <> -1 Then                                                                '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
            lngToInt32 = CInt(frm.Combo(33).SelectedIndex)
            frm.frm.PropertyArray(33).lngDat = lngToInt32                                                        '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
        End If                                                                                                  '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
        If frm.Check(34).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then                        '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス
            lngToInt32 = CInt(frm.Check(34).Checked)
            frm.frm.PropertyArray(34).lngDat = lngToInt32                                                        '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス
        End If                                                                                                  '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス
        If frm.Combo(35).SelectedIndex <> -1 Then                                                                '風配図－現地気象観測指針 表示データ範囲 コンボボックス
            lngToInt32 = CInt(frm.Combo(35).SelectedIndex)
            frm.frm.PropertyArray(35).lngDat = lngToInt32                                                        '風配図－現地気象観測指針 表示データ範囲 コンボボックス
        End If                                                                                                  '風配図－現地気象観測指針 表示データ範囲 コンボボックス
    End Function
    ''' <summary>
    ''' Only index 30 has an effect: it enables or disables every dependent control. Indexes 31 to
    ''' 34 do nothing.
    ''' </summary>
    Public Sub R003Cha(ByRef frm As R003F, ByRef Index As Short)              'チェックボックス
        Dim sEnabled As Short
        Select Case Index
            Case 30
                ' Indeterminate counts as off, so the dependents stay disabled until the main
                ' option is explicitly checked.
                If frm.Check(Index).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                    sEnabled = 0
                ElseIf frm.Check(Index).Checked = True Then
                    sEnabled = -1
                Else
                    sEnabled = 0
                End If
                ' When assigned to Enabled, -1 converts to True and 0 to False.
                frm.Label(31).Enabled = sEnabled                                                  '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
                frm._ImNumber_31.Enabled = sEnabled                                               '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
                frm.CheckBox31.Enabled = sEnabled                                                 '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
                frm.Label(32).Enabled = sEnabled                                                  '風配図／温度湿度グラフ 風向分割数 テキスト
                frm._ImNumber_32.Enabled = sEnabled                                               '風配図／温度湿度グラフ 風向分割数 テキスト
                frm.CheckBox32.Enabled = sEnabled                                                 '風配図／温度湿度グラフ 風向分割数 テキスト
                frm.Label(33).Enabled = sEnabled                                                  '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
                frm.Combo(33).Enabled = sEnabled                                                  '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
                ' Check(34) has no matching Label, unlike the other dependents.
                frm.Check(34).Enabled = sEnabled                                                  '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス
                frm.Label(35).Enabled = sEnabled                                                  '風配図－現地気象観測指針 表示データ範囲 コンボボックス
                frm.Combo(35).Enabled = sEnabled                                                  '風配図－現地気象観測指針 表示データ範囲 コンボボックス
            Case 31                                                                               '風配図／温度湿度グラフ 図パレットの使用（低風速） テキスト
            Case 32                                                                               '風配図／温度湿度グラフ 風向分割数 テキスト
            Case 33                                                                               '風配図－現地気象観測指針 風向分布図 グラフ種類 コンボボックス
            Case 34                                                                               '風配図／温度湿度グラフ 日本時間-24時間表示 チェックボックス
        End Select
    End Sub
End Module
