' Runs a modal property dialog (R002F) opened from an R000F form, and moves property entries 9 to
' 17 between the caller's PropertyArray and the dialog's controls. R002Sho prepares the dialog,
' links it back to the caller, loads values through R002Get and shows it. R002Cha enables or
' disables dependent controls from checkbox states. R002Fun handles closing: it writes back
' through R002Put or asks whether to discard changes. An absent value is shown as a control state:
' an indeterminate checkbox, a combo selection of -1, a label with no border, or a cleared
' companion checkbox. R002Put reads that same state to skip writing the entry.
Option Strict Off
Option Explicit On

Module R002B

    '********************************************************************************
    'Summary  : プロパティ設定（描画）  呼び出し元（R000F.frmSho）
    'Argument : ARG1 - (I ) R002F    R002Fオブジェクト
    '         : ARG2 - (I ) frm      R000Fオブジェクト
    'Return   : なし
    '********************************************************************************
    Public Sub R002Sho(ByRef R002F As R002F, ByRef frm As R000F)

        Dim MsgW As Short
        Dim KeyW As Integer
        Dim WkTxt As String

        MsgW = -1 : KeyW = 5 : WkTxt = "プロパティ 起動中"
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        MsgW = 4 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        ' Centering applies only when no saved location setting exists; otherwise the form's
        ' StartPosition is left unchanged.
        If My.Settings.R002F_Location = Nothing Then
            R002F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        R002F.Icon = My.Resources.ico1001

        Call ModuB.Font_Size(R002F)

        MsgW = 4 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        ' The back-reference must be set before R002Get runs, because R002Get reads the caller's
        ' PropertyArray through R002F.frm.
        R002F.frm = frm

        MsgW = 4 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        R002F.intKind = frm.intKind
        ' intKind is copied first, so it is already on the dialog while its controls are filled.
        ' ShowDialog below blocks until the dialog closes.
        Call R002Get(R002F)

        MsgW = 4 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        MsgW = 4 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        MsgW = 1 : KeyW = 0 : WkTxt = ""
        Call ModuB.PBar(MsgW, KeyW, WkTxt)

        'プロパティ設定（描画）
        R002F.ShowDialog()

    End Sub

    '********************************************************************************
    'Summary  : プロパティ設定（選択）
    'Argument : ARG1 - (I ) frm      R002Fオブジェクト
    'Return   : R002Fun - (Boolean)
    '********************************************************************************
    Public Function R002Fun(ByRef frm As R002F) As Boolean
        ' intCancel 0 is the non-cancel path. Values are written back only when intChange is -1
        ' (True), and the function still returns False.
        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                Call R002Put(frm)
            End If
        Else
            ' Cancel with no pending change returns False without asking.
            If frm.intChange = -1 Then
                ' Button2 makes No the default. The returned DialogResult is kept in a setting and
                ' compared against MsgBoxResult, whose Yes and No values match DialogResult's.
                My.Settings.Q000F_Action = System.Windows.Forms.MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
                ' Only No sets the result to True; Yes and every other path leave the default
                ' False.
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        'はいボタン
                    Case MsgBoxResult.No
                        'いいえボタン
                        R002Fun = True
                End Select
            End If
        End If
    End Function

    '********************************************************************************
    'Summary  : プロパティ設定（取得）
    'Argument : ARG1 - (I ) frm      R002Fオブジェクト
    'Return   : R002Get - (Boolean)
    '********************************************************************************
    Public Function R002Get(ByRef frm As R002F) As Boolean

        Dim intCol As Integer

        ' R002Ini runs before any control is filled.
        Call R002Ini(frm)

        ' A present value is loaded into its control. Under Option Strict Off, any nonzero integer
        ' checks the box and 0 clears it. An absent value leaves the checkbox Indeterminate, which
        ' R002Put treats as "do not write".
        If IsNothing(frm.frm.PropertyArray(9).lngDat) = False Then
            intCol = frm.frm.PropertyArray(9).lngDat
            frm.Check.Item(9).Checked = intCol
        Else
            frm.Check.Item(9).CheckState = System.Windows.Forms.CheckState.Indeterminate
        End If

        ' The stored number is used directly as the list position, so a value of 2 selects the
        ' third item. Absence clears the selection to -1.
        If IsNothing(frm.frm.PropertyArray(10).lngDat) = False Then
            intCol = frm.frm.PropertyArray(10).lngDat
            frm.Combo.Item(10).SelectedIndex = intCol
        Else
            frm.Combo.Item(10).SelectedIndex = -1
        End If


        ' When the value is absent, CheckBox11 is cleared. R002Put writes entry 11 only while that
        ' box is checked.
        If IsNothing(frm.frm.PropertyArray(11).lngDat) = False Then
            intCol = frm.frm.PropertyArray(11).lngDat
            frm._ImNumber_11.Value = intCol
        Else
            frm.CheckBox11.Checked = 0
        End If

        ' Entry 12 is an OLE color integer shown as the label's BackColor. When it is absent, the
        ' border is removed, and R002Put reads the border as the "has value" flag.
        If IsNothing(frm.frm.PropertyArray(12).lngDat) = False Then
            intCol = frm.frm.PropertyArray(12).lngDat
            frm.Label.Item(12).BackColor = System.Drawing.ColorTranslator.FromOle(intCol)
        Else
            frm.Label.Item(12).BorderStyle = System.Windows.Forms.BorderStyle.None
        End If

        If IsNothing(frm.frm.PropertyArray(13).lngDat) = False Then
            intCol = frm.frm.PropertyArray(13).lngDat
            frm.Check.Item(13).Checked = intCol
        Else
            frm.Check.Item(13).CheckState = System.Windows.Forms.CheckState.Indeterminate
        End If

        If IsNothing(frm.frm.PropertyArray(14).lngDat) = False Then
            intCol = frm.frm.PropertyArray(14).lngDat
            frm.Label.Item(14).BackColor = System.Drawing.ColorTranslator.FromOle(intCol)
        Else
            frm.Label.Item(14).BorderStyle = System.Windows.Forms.BorderStyle.None
        End If

        If IsNothing(frm.frm.PropertyArray(15).lngDat) = False Then
            intCol = frm.frm.PropertyArray(15).lngDat
            frm.Combo.Item(15).SelectedIndex = intCol
        Else
            frm.Combo.Item(15).SelectedIndex = -1
        End If

        If IsNothing(frm.frm.PropertyArray(16).lngDat) = False Then
            intCol = frm.frm.PropertyArray(16).lngDat
            frm.Combo.Item(16).SelectedIndex = intCol
        Else
            frm.Combo.Item(16).SelectedIndex = -1
        End If

        If IsNothing(frm.frm.PropertyArray(17).lngDat) = False Then
            intCol = frm.frm.PropertyArray(17).lngDat
            frm._ImNumber_17.Value = intCol
        Else
            frm.CheckBox17.Checked = 0
        End If


        ' Case 9 runs last because it disables the label 120/12 group whenever Check 9 is off,
        ' overriding the state case 13 set. When Check 9 is on, case 9 repeats the Check 13 test.
        Call R002Cha(frm, 13)
        Call R002Cha(frm, 9)

    End Function

    '********************************************************************************
    'Summary  : プロパティ設定（ＩＮＩＴ）
    'Argument : ARG1 - (I ) frm      R002Fオブジェクト
    'Return   : なし
    '********************************************************************************
    Public Sub R002Ini(ByRef frm As R002F)

    End Sub

    '********************************************************************************
    'Summary  : プロパティ設定（書込）
    'Argument : ARG1 - (I ) frm      R002Fオブジェクト
    'Return   : R002Put - (Boolean)
    '********************************************************************************
    Public Function R002Put(ByRef frm As R002F) As Boolean

        Dim intCol As Integer

        ' Each entry is written only when its control is not in its "absent" state. Converting
        ' Checked to Integer gives -1 for True and 0 for False, so entries 9 and 13 are stored as
        ' -1 or 0.
        If frm.Check.Item(9).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then
            intCol = frm.Check.Item(9).Checked
            frm.frm.PropertyArray(9).lngDat = intCol
        End If

        If frm.Combo.Item(10).SelectedIndex <> -1 Then
            intCol = frm.Combo.Item(10).SelectedIndex
            frm.frm.PropertyArray(10).lngDat = intCol
        End If


        ' The numeric value is saved only while its companion checkbox is ticked; otherwise entry
        ' 11 keeps its previous value.
        If frm.CheckBox11.Checked Then
            intCol = frm._ImNumber_11.Value
            frm.frm.PropertyArray(11).lngDat = intCol
        End If

        If frm.Label.Item(12).BorderStyle <> System.Windows.Forms.BorderStyle.None Then
            ' ToOle packs the color with red in the low byte, so Color.Red is stored as 255.
            intCol = System.Drawing.ColorTranslator.ToOle(frm.Label.Item(12).BackColor)
            frm.frm.PropertyArray(12).lngDat = intCol
        End If

        If frm.Check.Item(13).CheckState <> System.Windows.Forms.CheckState.Indeterminate Then
            intCol = frm.Check.Item(13).Checked
            frm.frm.PropertyArray(13).lngDat = intCol
        End If

        If frm.Label.Item(14).BorderStyle <> System.Windows.Forms.BorderStyle.None Then
            intCol = System.Drawing.ColorTranslator.ToOle(frm.Label.Item(14).BackColor)
            frm.frm.PropertyArray(14).lngDat = intCol
        End If

        If frm.Combo.Item(15).SelectedIndex <> -1 Then
            intCol = frm.Combo.Item(15).SelectedIndex
            frm.frm.PropertyArray(15).lngDat = intCol
        End If

        If frm.Combo.Item(16).SelectedIndex <> -1 Then
            intCol = frm.Combo.Item(16).SelectedIndex
            frm.frm.PropertyArray(16).lngDat = intCol
        End If


        ' Entry 17 follows the same checkbox-gated rule as entry 11.
        If frm.CheckBox17.Checked Then
            intCol = frm._ImNumber_17.Value
            frm.frm.PropertyArray(17).lngDat = intCol
        End If


    End Function

    '********************************************************************************
    'Summary  : プロパティ設定（画面制御）
    'Argument : ARG1 - (I ) frm      R002Fオブジェクト
    '         : ARG2 - (I ) Index    添字
    'Return   : なし
    '********************************************************************************
    Public Sub R002Cha(ByRef frm As R002F, ByRef Index As Short)

        Dim intFlg As Short

        ' Only indexes 9 and 13 change anything; any other index leaves every control as it is.
        Select Case Index
            Case 9
                ' An Indeterminate or unchecked Check 9 gives 0, and a checked one gives -1.
                ' Assigning the flag to Enabled turns -1 into True and 0 into False.
                If frm.Check.Item(Index).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                    intFlg = 0
                Else
                    If frm.Check.Item(Index).Checked Then
                        intFlg = -1
                    Else
                        intFlg = 0
                    End If
                End If
                frm.Label.Item(10).Enabled = intFlg
                frm.Combo.Item(10).Enabled = intFlg
                frm.Label.Item(11).Enabled = intFlg
                frm._ImNumber_11.Enabled = intFlg
                frm.CheckBox11.Enabled = intFlg

                ' Check 13 and label 140 follow Check 9 as well, so the colour-12 group below can
                ' only be enabled while Check 9 is on.
                frm.Check.Item(13).Enabled = intFlg
                frm.Label.Item(140).Enabled = intFlg

                frm.Label.Item(14).Enabled = intFlg
                frm.CommandBtn.Item(14).Enabled = intFlg

                frm.Label.Item(15).Enabled = intFlg
                frm.Combo.Item(15).Enabled = intFlg
                frm.Label.Item(16).Enabled = intFlg
                frm.Combo.Item(16).Enabled = intFlg
                frm.Label.Item(17).Enabled = intFlg
                frm._ImNumber_17.Enabled = intFlg
                frm.CheckBox17.Enabled = intFlg

                ' When Check 9 is on, the label 120/12 group is enabled only if Check 13 is
                ' explicitly unchecked. Indeterminate and checked both disable it. For example,
                ' Check 9 checked with Check 13 cleared gives -1 (enabled).
                If intFlg = -1 Then
                    If frm.Check.Item(13).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                        intFlg = 0
                    Else
                        If frm.Check.Item(13).Checked Then
                            intFlg = 0
                        Else
                            intFlg = -1
                        End If
                    End If

                    frm.Label.Item(120).Enabled = intFlg
                    frm.Label.Item(12).Enabled = intFlg
                    frm.CommandBtn.Item(12).Enabled = intFlg
                Else
                    ' With Check 9 off, intFlg is still 0, so the group is disabled whatever Check
                    ' 13 shows.
                    frm.Label.Item(120).Enabled = intFlg
                    frm.Label.Item(12).Enabled = intFlg
                    frm.CommandBtn.Item(12).Enabled = intFlg
                End If


            Case 13
                ' Same rule as the nested test in case 9. A checked or Indeterminate Check 13
                ' disables the colour-12 controls, and only an explicit uncheck enables them.
                If frm.Check.Item(Index).CheckState = System.Windows.Forms.CheckState.Indeterminate Then
                    intFlg = 0
                Else
                    If frm.Check.Item(Index).Checked Then
                        intFlg = 0
                    Else
                        intFlg = -1
                    End If
                End If
                frm.Label.Item(120).Enabled = intFlg
                frm.Label.Item(12).Enabled = intFlg
                frm.CommandBtn.Item(12).Enabled = intFlg
        End Select

    End Sub

End Module
