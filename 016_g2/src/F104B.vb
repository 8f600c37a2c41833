' Shows the copy-settings dialog modally for a calling F100F form and writes the chosen copy
' options back onto that form. F104Sho links the dialog to the caller, sets the label and, when
' bytKub is 2, clears both options before ShowDialog. F104Fun reads the dialog's intCancel and
' intChange flags and calls F104Put only for OK with changes; it returns False on every path.
Option Strict Off
Option Explicit On

Module F104B
	'**************************************************************************************************
	'
	'   処理概要            ：複写設定画面
	'
	'   関数名：F104Sho     ：次画面表示
	'           F104Fun     ：OK/キャンセル時の確認
	'           F104Put     ：複写項目の格納
	'**************************************************************************************************
	
	'================================================================================
    Public Sub F104Sho(ByRef F104F As F104F, ByRef frm As F100F, ByRef strLabel As String, ByRef bytKub As Byte)

FLOW:
        If True Then
            '    処理中画面表示
            PBar(-1, 4, "工程表 複写設定 読込中")
            PBar(4, 0, "")
            'フォーム位置の指定
            If My.Settings.F104F_Location = Nothing Then
                F104F.StartPosition = FormStartPosition.CenterScreen
            End If
            F104F.Icon = My.Resources.ico1001
            'フォントサイズの再設定
            Font_Size(F104F)
            'フォームの追加設定
            PBar(4, 0, "")
            ' Keeping the caller in F104F.frm is what lets F104Put reach blnCopVer and blnCopSuu
            ' later.
            F104F.frm = frm
            'フォームの初期表示
            PBar(4, 0, "")
            'ラベルの設定
            F104F.Label1.Text = strLabel
            'イニシャライズ
            If bytKub = 2 Then
                '送り出し
                F104F.Check(0).Checked = False
                ' Both options start cleared only when bytKub is 2; for any other value the
                ' checkboxes keep the state the form already has.
                F104F.Check(1).Checked = False
            End If
            PBar(4, 0, "")
            '    処理中画面非表示
            PBar(1, 0, "")
            ' ShowDialog blocks, so F104Sho returns only once the dialog has closed.
            F104F.ShowDialog()
        End If

        '================================================================================
    End Sub
	
	'================================================================================
    Public Function F104Fun(ByRef frm As F104F) As Boolean

        '    OK/キャンセル時の確認
        If frm.intCancel = 0 Then
            'OK
            'フォームの変更があったときのみ
            If frm.intChange = -1 Then
                PBar(-1, 2, frm.Text & " 保存中") '処理中画面表示
                PBar(4, 0, "")
                '        データ格納処理
                F104Put(frm)
                PBar(4, 0, "")
                PBar(1, 0, "") '処理中画面非表示
            End If
        Else
            'キャンセル
            If frm.intChange = -1 Then
            End If
        End If
        '================================================================================
    End Function
	
	'================================================================================
    Public Function F104Put(ByRef frm As F104F) As Boolean
        '================================================================================
        frm.frm.blnCopVer = frm.Check(0).Checked
        ' Check(0) maps to blnCopVer and Check(1) to blnCopSuu on the caller; F104Put always
        ' returns True and F104Fun ignores the result.
        frm.frm.blnCopSuu = frm.Check(1).Checked
        F104Put = True
        '================================================================================
    End Function

End Module
