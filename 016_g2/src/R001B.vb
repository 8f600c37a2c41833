' Moves the caller's numbered property values, PropertyArray entries 7 to 17 of an R000F form,
' into the controls of the R001F dialog and back, and keeps the dialog's enabled states in step.
' R001Sho attaches the dialog to the caller, fills its controls through R001Get and shows it
' modally. R001Fun then either writes the controls back through R001Put or asks before discarding
' changes, depending on the dialog's intCancel and intChange fields. Each kind of control has an
' unset state that stands for an empty entry, and R001Put skips any control left in that state.
' R001Cha works out which controls are enabled from Check items 9 and 13.
Option Strict Off
Option Explicit On
Friend Module R001B
	
	'************************************************************************************************
	'　機能：R001Fの起動
	'
	'　引数：
	'　　　　R001F_          :(I/ )R001Fのフォーム変数
    '       　frm_         :(I/O)フォームクラス
	'　戻値：なし
	'************************************************************************************************
    Public Sub R001Sho(ByRef R001F As R001F, ByRef frm As R000F)
        '-------------------------------------------------------------------------------
        ' 画面呼出し
        '-------------------------------------------------------------------------------
        Call PBar(-1, 5, "プロパティ 起動中")

        Call PBar(4, 0, "")
        ' When the saved location setting equals Nothing, the dialog is centred. Otherwise its
        ' StartPosition is left as it is.
        If My.Settings.R001F_Location = Nothing Then
            R001F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        R001F.Icon = My.Resources.ico1001
        Call Font_Size(R001F)

        Call PBar(4, 0, "")
        ' R001Get reads every value through frm.frm, so this assignment has to come before the
        ' R001Get call below.
        R001F.frm = frm

        Call PBar(4, 0, "")
        R001F.intKind = frm.intKind

        Call R001Get(R001F)
        Call PBar(4, 0, "")
        Call PBar(4, 0, "")
        Call PBar(1, 0, "")

        ' ShowDialog blocks until the dialog closes, so R001Sho returns only after the user has
        ' finished with it.
        Call R001F.ShowDialog()
    End Sub

	'************************************************************************************************
	'　機能：R001F　処理
	'
	'　引数：
	'　　　　R001F_          :(I/O)R001Fのフォーム変数
	'
	'　戻値：True-正常終了
	'************************************************************************************************
    Public Function R001Fun(ByRef frm As R001F) As Boolean
        ' An intCancel of 0 takes the save path, and any other value counts as a cancel. With no
        ' pending change, both paths do nothing and the function returns False.
        If frm.intCancel = 0 Then
            If frm.intChange = True Then
                '変
                Call R001Put(frm)
            End If
        Else
            '変更あり?
            If frm.intChange = True Then
                ' MessageBox.Show returns a DialogResult, which is stored as a Short in the
                ' Q000F_Action setting and compared with MsgBoxResult members. This works because
                ' Yes is 6 and No is 7 in both enums. No is the default button.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    ' Yes means discard: nothing is written and the function returns its default
                    ' False.
                    Case MsgBoxResult.Yes
                    Case MsgBoxResult.No
                        ' True is returned only when the user refuses to discard changes on
                        ' cancel. Every other path returns False.
                        R001Fun = True
                        Exit Function
                End Select
            End If
        End If
    End Function

	'************************************************************************************************
	'　機能：R001Fの初期表示
	'
	'　引数：
	'　　　　R001F_          :(I/O)R001Fのフォーム変数
	'
	'　戻値：True-正常終了
	'************************************************************************************************
    Public Function R001Get(ByRef frm As R001F) As Boolean
        '-------------------------------------------------------------------------------
        'コントロールの初期化
        '-------------------------------------------------------------------------------
        Call R001Ini(frm)
        '-------------------------------------------------------------------------------
        '表示
        '-------------------------------------------------------------------------------
        Dim intVal As Integer
        ' Each entry from 7 to 17 is copied into its control when lngDat holds a value. Otherwise
        ' the control gets the unset state that R001Put skips: SelectedIndex -1 for combos, an
        ' unticked enable box for number fields, Indeterminate for Check items and BorderStyle
        ' None for colour labels.
        If Not IsNothing(frm.frm.PropertyArray(7).lngDat) Then
            intVal = frm.frm.PropertyArray(7).lngDat
            ' The stored number is used directly as the list position, so a stored 2 selects the
            ' third item.
            frm.Combo.Item(7).SelectedIndex = intVal
        Else
            frm.Combo.Item(7).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(8).lngDat) Then
            intVal = frm.frm.PropertyArray(8).lngDat
            frm._ImNumber_8.Value = intVal
        Else
            frm.CheckBox8.Checked = False
        End If

        If Not IsNothing(frm.frm.PropertyArray(9).lngDat) Then
            intVal = frm.frm.PropertyArray(9).lngDat
            ' Any nonzero value ticks the box. R001Put stores -1 for a ticked box, so a saved -1
            ' comes back ticked.
            frm.Check.Item(9).Checked = (intVal <> 0)
        Else
            frm.Check.Item(9).CheckState = System.Windows.Forms.CheckState.Indeterminate
        End If
        If Not IsNothing(frm.frm.PropertyArray(10).lngDat) Then
            intVal = frm.frm.PropertyArray(10).lngDat
            frm.Combo.Item(10).SelectedIndex = intVal
        Else
            frm.Combo.Item(10).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(11).lngDat) Then
            intVal = frm.frm.PropertyArray(11).lngDat
            frm._ImNumber_11.Value = intVal
        Else
            frm.CheckBox11.Checked = False
        End If
        If Not IsNothing(frm.frm.PropertyArray(12).lngDat) Then
            intVal = frm.frm.PropertyArray(12).lngDat
            ' lngDat holds an OLE colour, which ColorTranslator.FromOle turns into a Color. For
            ' example, 255 gives pure red, because OLE colours keep red in the low byte.
            frm.Label.Item(12).BackColor = System.Drawing.ColorTranslator.FromOle(intVal)
        Else
            frm.Label.Item(12).BorderStyle = System.Windows.Forms.BorderStyle.None
        End If
        If Not IsNothing(frm.frm.PropertyArray(13).lngDat) Then
            intVal = frm.frm.PropertyArray(13).lngDat
            frm.Check.Item(13).Checked = (intVal <> 0)
        Else
            frm.Check.Item(13).CheckState = System.Windows.Forms.CheckState.Indeterminate
        End If
        If Not IsNothing(frm.frm.PropertyArray(14).lngDat) Then
            intVal = frm.frm.PropertyArray(14).lngDat
            frm.Label.Item(14).BackColor = System.Drawing.ColorTranslator.FromOle(intVal)
        Else
            frm.Label.Item(14).BorderStyle = System.Windows.Forms.BorderStyle.None
        End If
        If Not IsNothing(frm.frm.PropertyArray(15).lngDat) Then
            intVal = frm.frm.PropertyArray(15).lngDat
            frm.Combo.Item(15).SelectedIndex = intVal
        Else
            frm.Combo.Item(15).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(16).lngDat) Then
            intVal = frm.frm.PropertyArray(16).lngDat
            frm.Combo.Item(16).SelectedIndex = intVal
        Else
            frm.Combo.Item(16).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(17).lngDat) Then
            intVal = frm.frm.PropertyArray(17).lngDat
            frm._ImNumber_17.Value = intVal
        Else
            frm.CheckBox17.Checked = False
        End If
        ' Check 13 is handled first and Check 9 last, because the case for 9 also sets the item 12
        ' controls. Running 9 last lets it disable them whenever it disables its whole group.
        Call R001Cha(frm, 13)
        Call R001Cha(frm, 9)

    End Function
	'************************************************************************************************
	'　機能：R001Fの項目初期化
	'
	'　引数：
	'　　　　R001F_          :(I/ )R001Fのフォーム変数
	'
	'　戻値：なし
	'************************************************************************************************
    Public Sub R001Ini(ByRef frm As R001F)
    End Sub

	'************************************************************************************************
	'　機能：明細の更新
	'
	'　引数：R001F_           :(I/O)R001Fのフォーム 変数
	'
	'　戻値：True-正常終了
	'************************************************************************************************
    Public Function R001Put(ByRef frm As R001F) As Boolean
        Dim intVal As Integer
        '-------------------------------------------------------------------------------
        '設定（コントロールから変数へ)
        '-------------------------------------------------------------------------------
        If frm.Combo.Item(7).SelectedIndex <> -1 Then
            ' Only a real selection is written. A SelectedIndex of -1 leaves entry 7 as it was, so
            ' an entry that started empty stays empty unless the user picks an item.
            intVal = frm.Combo.Item(7).SelectedIndex
            frm.frm.PropertyArray(7).lngDat = intVal
        End If
        ' The number field's value is saved only while its enable box is ticked. An unticked box
        ' leaves entry 8 unchanged.
        If frm.CheckBox8.Checked Then
            intVal = CInt(frm._ImNumber_8.Value)
            frm.frm.PropertyArray(8).lngDat = intVal
        End If

        If frm.Check.Item(9).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then
            ' CInt of a Boolean gives -1 for True and 0 for False, so a ticked box stores -1 and
            ' an unticked one stores 0.
            intVal = CInt(frm.Check.Item(9).Checked)
            frm.frm.PropertyArray(9).lngDat = intVal
        End If
        If frm.Combo.Item(10).SelectedIndex <> -1 Then
            intVal = frm.Combo.Item(10).SelectedIndex
            frm.frm.PropertyArray(10).lngDat = intVal
        End If
        If frm.CheckBox11.Checked Then
            intVal = CInt(frm._ImNumber_11.Value)
            frm.frm.PropertyArray(11).lngDat = intVal
        End If

        If frm.Label.Item(12).BorderStyle <> System.Windows.Forms.BorderStyle.None Then
            ' A border of None marks the colour as unset, and that entry is skipped. Otherwise the
            ' BackColor is stored back as an OLE integer, so Color.Red gives 255.
            intVal = System.Drawing.ColorTranslator.ToOle(frm.Label.Item(12).BackColor)
            frm.frm.PropertyArray(12).lngDat = intVal
        End If
        If frm.Check.Item(13).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then
            intVal = CInt(frm.Check.Item(13).Checked)
            frm.frm.PropertyArray(13).lngDat = intVal
        End If
        If frm.Label.Item(14).BorderStyle <> System.Windows.Forms.BorderStyle.None Then
            intVal = System.Drawing.ColorTranslator.ToOle(frm.Label.Item(14).BackColor)
            frm.frm.PropertyArray(14).lngDat = intVal
        End If
        If frm.Combo.Item(15).SelectedIndex <> -1 Then
            intVal = frm.Combo.Item(15).SelectedIndex
            frm.frm.PropertyArray(15).lngDat = intVal
        End If
        If frm.Combo.Item(16).SelectedIndex <> -1 Then
            intVal = frm.Combo.Item(16).SelectedIndex
            frm.frm.PropertyArray(16).lngDat = intVal
        End If

        If frm.CheckBox17.Checked Then
            intVal = CInt(frm._ImNumber_17.Value)
            frm.frm.PropertyArray(17).lngDat = intVal
        End If
    End Function
    Public Sub R001Cha(ByRef frm As R001F, ByRef index As Short)
        ' intEna holds 0 or -1 and is assigned to Enabled under Option Strict Off, where 0
        ' converts to False and -1 converts to True.
        Dim intEna As Short
        Select Case index
            Case 9
                ' The dependent controls are enabled only when Check 9 is explicitly unticked.
                ' Both a ticked state and Indeterminate disable them.
                If frm.Check.Item(index).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                    intEna = 0
                Else
                    If frm.Check.Item(index).Checked Then
                        intEna = 0
                    Else
                        intEna = -1
                    End If
                End If
                frm.Label.Item(10).Enabled = intEna
                frm.Combo.Item(10).Enabled = intEna
                frm.Label.Item(11).Enabled = intEna
                frm._ImNumber_11.Enabled = intEna
                frm.CheckBox11.Enabled = intEna
                frm.Check.Item(13).Enabled = intEna
                frm.Label.Item(140).Enabled = intEna
                frm.Label.Item(14).Enabled = intEna
                frm.CommandBtn.Item(14).Enabled = intEna
                frm.Label.Item(15).Enabled = intEna
                frm.Combo.Item(15).Enabled = intEna
                frm.Label.Item(16).Enabled = intEna
                frm.Combo.Item(16).Enabled = intEna
                frm.Label.Item(17).Enabled = intEna
                frm._ImNumber_17.Enabled = intEna
                frm.CheckBox17.Enabled = intEna
                ' For this comparison True converts to -1, so this branch runs when the group has
                ' just been enabled.
                If intEna = True Then
                    ' While the group is enabled, the item 12 controls follow Check 13. They are
                    ' enabled only when it is explicitly unticked, and a ticked or Indeterminate
                    ' state disables them.
                    If frm.Check.Item(13).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                        intEna = 0
                    Else
                        If frm.Check.Item(13).Checked Then
                            intEna = 0
                        Else
                            intEna = -1
                        End If
                    End If
                    frm.Label.Item(120).Enabled = intEna
                    frm.Label.Item(12).Enabled = intEna
                    frm.CommandBtn.Item(12).Enabled = intEna
                Else
                    ' Here intEna is 0, so the item 12 controls are disabled whatever the state of
                    ' Check 13.
                    frm.Label.Item(120).Enabled = intEna
                    frm.Label.Item(12).Enabled = intEna
                    frm.CommandBtn.Item(12).Enabled = intEna
                End If
            Case 13
                ' This case applies the same rule to the item 12 controls from Check 13 alone and
                ' does not look at Check 9.
                If frm.Check.Item(index).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                    intEna = 0
                Else
                    If frm.Check.Item(index).Checked Then
                        intEna = 0
                    Else
                        intEna = -1
                    End If
                End If
                frm.Label.Item(120).Enabled = intEna
                frm.Label.Item(12).Enabled = intEna
                frm.CommandBtn.Item(12).Enabled = intEna
        End Select
    End Sub

End Module
