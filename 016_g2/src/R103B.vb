' Links an entry dialog (R103F) to its parent R000F, loads nine of the parent's PropertyArray
' entries into its controls, shows it modally and writes the entries back on a normal close.
' R103Sho sets R103F.frm and intKind, fills the controls through R103Get and then calls
' ShowDialog, calling PBar between steps. R103Get and R103Put mirror each other over the same
' indices: 7, 8, 101, 102 and 103 map to combo selections, and 9, 10, 11 and 105 map to number
' boxes gated by check boxes. R103Fun handles the end of editing, saving through R103Put or asking
' before changes are discarded.
Option Strict Off
Option Explicit On
Module R103B
    '~*******************************************************************************
    '* <説明>                                                                       *
    '*  機器入力画面を表示するイベントプロシジャーです。                            *
    '*                                                                              *
    '* <戻り値>                                                                     *
    '*  なし                                                                        *
    '*                                                                              *
    '* <機能>                                                                       *
    '*                                                                              *
    '* <備考>                                                                       *
    '*                                                                              *
    '*                                                                              *
    '*******************************************************************************
    Public Sub R103Sho(ByRef R103F As R103F, ByRef frm As R000F)

        ' The same three locals are reset and passed to PBar between setup steps. Only the first
        ' call has a message and a non-zero rate, and the last (intPer 1) comes just before the
        ' dialog is shown.
        Dim intPer As Short = -1
        Dim intRate As Integer = 5
        Dim strMsg As String = "プロパティ 起動中"
        PBar(intPer, intRate, strMsg)

        intPer = 4
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        ' The dialog is centred only when no saved location setting exists; otherwise
        ' StartPosition stays as the form defines it.
        If My.Settings.R103F_Location = Nothing Then
            R103F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If

        R103F.Icon = My.Resources.ico1001
        Font_Size(R103F)

        intPer = 4
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        ' This has to come before R103Get, because R103Get and R103Put reach the parent's
        ' PropertyArray through R103F.frm.
        R103F.frm = frm

        intPer = 4
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        R103F.intKind = frm.intKind
        R103Get(R103F)

        intPer = 4
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        intPer = 4
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        intPer = 1
        intRate = 0
        strMsg = ""
        PBar(intPer, intRate, strMsg)

        ' ShowDialog blocks until the dialog closes, so R103Sho returns only after the user is
        ' finished with it.
        R103F.ShowDialog()

    End Sub
    '~*******************************************************************************
    '* <説明>                                                                       *
    '*  機器入力画面で終了する際に利用するプロシジャーです。                        *
    '*                                                                              *
    '* <戻り値>                                                                     *
    '*  Boolean     True  : キャンセル                                          *
    '*              False : 正常終了                                                *
    '*                                                                              *
    '* <機能>                                                                       *
    '*                                                                              *
    '* <備考>                                                                       *
    '*                                                                              *
    '*                                                                              *
    '*******************************************************************************
    Public Function R103Fun(ByRef frm As R103F) As Boolean

        ' On a normal close, PropertyArray is written only when intChange is set, so an unchanged
        ' dialog leaves the parent's data untouched. This path returns False because nothing
        ' assigns the result.
        If frm.intCancel = False Then
            If frm.intChange = True Then
                '変更がある場合
                R103Put(frm)
            End If
        Else
            ' A cancel with changes asks for confirmation, and Button2 makes No the default for
            ' Enter. The answer is stored in My.Settings.Q000F_Action as a Short before it is
            ' tested. A cancel without changes skips the prompt and returns False.
            If frm.intChange = True Then
                '変更がある場合
                My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", _
                                                           "確認", _
                                                           MessageBoxButtons.YesNo, _
                                                           MessageBoxIcon.Question, _
                                                           MessageBoxDefaultButton.Button2))
                ' DialogResult and MsgBoxResult share the values Yes = 6 and No = 7, so the stored
                ' answer can be matched against MsgBoxResult members.
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        ' Yes confirms discarding: False is returned and R103Put is never called,
                        ' so the edits are lost.
                        R103Fun = False
                    Case MsgBoxResult.No

                        ' No returns True, which the header documents as the cancel result.
                        R103Fun = True
                        Exit Function
                End Select
            End If
        End If

    End Function
    '~*******************************************************************************
    '* <説明>                                                                       *
    '*  機器入力画面の画面項目を初期状態に表示するプロシジャーです。                *
    '*                                                                              *
    '* <戻り値>                                                                     *
    '*  Boolean     True  : キャンセル                                          *
    '*              False : 正常終了                                                *
    '*                                                                              *
    '* <機能>                                                                       *
    '*                                                                              *
    '* <備考>                                                                       *
    '*                                                                              *
    '*                                                                              *
    '*******************************************************************************
    Public Function R103Get(ByRef frm As R103F) As Boolean

        ' Ｒ carries each stored value into its control. With Option Strict Off, the assignment
        ' from lngDat converts implicitly and throws OverflowException for a value outside Integer
        ' range.
        Dim Ｒ As Integer

        ' R103Ini has an empty body, so this call leaves the controls unchanged.
        R103Ini(frm)
        ' For combo entries, the stored value is used directly as the item index; for example, a
        ' stored 2 selects the third item. When no value is stored, -1 clears the selection.
        If Not IsNothing(frm.frm.PropertyArray(7).lngDat) Then
            Ｒ = frm.frm.PropertyArray(7).lngDat
            frm.Combo(7).SelectedIndex = Ｒ
        Else
            frm.Combo(7).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(8).lngDat) Then
            Ｒ = frm.frm.PropertyArray(8).lngDat
            frm.Combo(8).SelectedIndex = Ｒ
        Else
            frm.Combo(8).SelectedIndex = -1
        End If
        ' For number entries, a stored value goes into the matching _ImNumber box and the check
        ' box is left as it is. Only a missing value touches the check box, clearing it, and
        ' R103Put reads an unchecked box as "do not save".
        If Not IsNothing(frm.frm.PropertyArray(9).lngDat) Then
            Ｒ = frm.frm.PropertyArray(9).lngDat
            frm._ImNumber_9.Value = Ｒ
        Else
            frm.CheckBox9.Checked = False
        End If
        If Not IsNothing(frm.frm.PropertyArray(10).lngDat) Then
            Ｒ = frm.frm.PropertyArray(10).lngDat
            frm._ImNumber_10.Value = Ｒ
        Else
            frm.CheckBox10.Checked = False
        End If
        If Not IsNothing(frm.frm.PropertyArray(11).lngDat) Then
            Ｒ = frm.frm.PropertyArray(11).lngDat
            frm._ImNumber_11.Value = Ｒ
        Else
            frm.CheckBox11.Checked = False
        End If


        ' The second group uses indices 101 to 103 and 105 in both PropertyArray and the controls;
        ' index 104 is neither loaded here nor saved by R103Put.
        If Not IsNothing(frm.frm.PropertyArray(101).lngDat) Then
            Ｒ = frm.frm.PropertyArray(101).lngDat
            frm.Combo(101).SelectedIndex = Ｒ
        Else
            frm.Combo(101).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(102).lngDat) Then
            Ｒ = frm.frm.PropertyArray(102).lngDat
            frm.Combo(102).SelectedIndex = Ｒ
        Else
            frm.Combo(102).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(103).lngDat) Then
            Ｒ = frm.frm.PropertyArray(103).lngDat
            frm.Combo(103).SelectedIndex = Ｒ
        Else
            frm.Combo(103).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(105).lngDat) Then
            Ｒ = frm.frm.PropertyArray(105).lngDat
            frm._ImNumber_105.Value = Ｒ
        Else
            frm.CheckBox105.Checked = False
        End If

    End Function


    Public Sub R103Ini(ByRef frm As R103F)

    End Sub
    '~*******************************************************************************
    '* <説明>                                                                       *
    '*  機器入力画面の確定データを作成するプロシジャーです。                        *
    '*                                                                              *
    '* <戻り値>                                                                     *
    '*  Boolean     True  : キャンセル                                          *
    '*              False : 正常終了                                                *
    '*                                                                              *
    '* <機能>                                                                       *
    '*                                                                              *
    '* <備考>                                                                       *
    '*                                                                              *
    '*                                                                              *
    '*******************************************************************************
    Public Function R103Put(ByRef frm As R103F) As Boolean
        ' R103Put only writes; nothing assigns its result, so it returns False.
        Dim Ｒ As Integer

        ' An empty selection (-1) skips the write, so clearing a combo keeps the earlier value in
        ' PropertyArray rather than erasing it.
        If Not frm.Combo(7).SelectedIndex = -1 Then
            Ｒ = frm.Combo(7).SelectedIndex
            frm.frm.PropertyArray(7).lngDat = Ｒ
        End If
        If Not frm.Combo(8).SelectedIndex = -1 Then
            Ｒ = frm.Combo(8).SelectedIndex
            frm.frm.PropertyArray(8).lngDat = Ｒ
        End If
        ' Only a checked box saves its number; an unchecked box keeps the old lngDat. If Value
        ' holds a fraction, CInt rounds .5 to the nearest even integer, so 2.5 becomes 2 and 3.5
        ' becomes 4.
        If frm.CheckBox9.Checked = True Then
            Ｒ = CInt(frm._ImNumber_9.Value)
            frm.frm.PropertyArray(9).lngDat = Ｒ
        End If
        If frm.CheckBox10.Checked = True Then
            Ｒ = CInt(frm._ImNumber_10.Value)
            frm.frm.PropertyArray(10).lngDat = Ｒ
        End If
        If frm.CheckBox11.Checked = True Then
            Ｒ = CInt(frm._ImNumber_11.Value)
            frm.frm.PropertyArray(11).lngDat = Ｒ
        End If
        If Not frm.Combo(101).SelectedIndex = -1 Then
            Ｒ = frm.Combo(101).SelectedIndex
            frm.frm.PropertyArray(101).lngDat = Ｒ
        End If
        If Not frm.Combo(102).SelectedIndex = -1 Then
            Ｒ = frm.Combo(102).SelectedIndex
            frm.frm.PropertyArray(102).lngDat = Ｒ
        End If
        If Not frm.Combo(103).SelectedIndex = -1 Then
            Ｒ = frm.Combo(103).SelectedIndex
            frm.frm.PropertyArray(103).lngDat = Ｒ
        End If
        ' Entry 105 uses the same check-box gate as 9 to 11: a checked box saves the rounded
        ' number, and an unchecked box leaves PropertyArray(105) as it was.
        If frm.CheckBox105.Checked = True Then
            Ｒ = CInt(frm._ImNumber_105.Value)
            frm.frm.PropertyArray(105).lngDat = Ｒ
        End If

    End Function

End Module
