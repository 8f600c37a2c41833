' Shows a one-checkbox options dialog modally and handles its close. F103Sho prepares the form and
' loads the checkbox from a setting before ShowDialog. The form's closing handler calls F103Fun,
' which saves through F103Put on OK with changes, or asks for confirmation on cancel with changes.
' The form's closed handler then persists settings, so F103Put only updates the in-memory value.
Option Strict Off
Option Explicit On

Module F103B
	
	'================================================================================
	'   機能　　次画面表示
	'   返値　　なし
	'   備考　　
	'================================================================================
    Public Sub F103Sho(ByRef F103F As F103F, ByRef frm As F100F)

FLOW:
        If True Then
            '    処理中画面表示
            PBar(-1, 4, "工程表 施工数量の更新 読込中")
            PBar(4, 0, "")
            'フォーム位置の指定
            If My.Settings.F103F_Location = Nothing Then
                F103F.StartPosition = FormStartPosition.CenterScreen
            End If
            F103F.Icon = My.Resources.ico1001
            'フォントサイズの再設定
            Font_Size(F103F)
            PBar(4, 0, "")
            'フォームの初期表示
            PBar(4, 0, "")
            '初期値を設定ファイルから設定
            F103F.Check(0).Checked = My.Settings.F100F_SekouSuu_ShowForm
            PBar(4, 0, "")
            '処理中画面非表示
            PBar(1, 0, "")
            F103F.ShowDialog()
        End If

        '================================================================================
    End Sub
	
	'================================================================================
    Public Function F103Fun(ByRef frm As F103F) As Boolean

        '    OK/キャンセル時の確認
        If frm.intCancel = 0 Then
            'OK
            'フォームの変更があったときのみ
            If frm.intChange = -1 Then
                PBar(-1, 2, frm.Text & " 保存中") '処理中画面表示
                PBar(4, 0, "")
                '        データ格納処理
                F103Put(frm)
                PBar(4, 0, "")
                PBar(1, 0, "") '処理中画面非表示
            End If
        Else
            'キャンセル
            If frm.intChange = -1 Then
                ' The second button, No, is the default, so pressing Enter keeps the dialog open.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                
                ' Yes falls through and returns False, so the form closes without saving; No
                ' returns True, which the closing handler turns into eventArgs.Cancel so the
                ' dialog stays open.
                Select Case My.Settings.Q000F_Action
                    Case System.Windows.Forms.DialogResult.Yes
                    Case System.Windows.Forms.DialogResult.No
                        F103Fun = True
                        Exit Function
                End Select
            End If
        End If
        '================================================================================
    End Function
	
	'================================================================================
    Public Function F103Put(ByRef frm As F103F) As Boolean
        '================================================================================
        My.Settings.F100F_SekouSuu_ShowForm = frm.Check(0).Checked
        F103Put = True
        '================================================================================
    End Function

End Module
