''' <summary>
''' Shows a modal property dialog that edits slots 20 to 26 of the owner form's PropertyArray
''' through combo boxes and numeric inputs. R050Sho links the dialog to its owner and calls R050Get,
''' which fills the lists via R050Ini and then loads the stored values. R050Fun handles closing: a
''' cancel with changes asks for confirmation, and a confirm with changes writes the values back
''' through R050Put.
''' </summary>
Module R050B

	Public Sub R050Sho(ByRef R050F As R050F, ByRef frm As R000F)

    PBar(-1, 5, "プロパティ 起動中")

    PBar(4, 0, "")

		If My.Settings.R050F_Location = Nothing Then
			R050F.StartPosition = FormStartPosition.CenterScreen
		End If
    R050F.Icon = My.Resources.ico1001 '20090429()

		Font_Size(R050F)


    PBar(4, 0, "")

    ' The owner must be set before R050Get runs, because loading reads frm.frm.PropertyArray.
    R050F.frm = frm

    PBar(4, 0, "")

    R050F.intKind = frm.intKind

    R050Get(R050F)

    PBar(4, 0, "")

    PBar(4, 0, "")

    PBar(1, 0, "")

    ' ShowDialog blocks until the dialog closes.
    R050F.ShowDialog()

    End Sub

	Public Function R050Fun(ByRef frm As R050F) As Boolean

		R050Fun = False

		' Returns True only on a cancel with changes that the user answers No. The answer is also
		' kept in the Q000F_Action setting.
		If frm.intCancel <> 0 Then
			If frm.intChange = -1 Then
        My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))

				Select Case My.Settings.Q000F_Action
					Case vbYes
						'OK
					Case vbNo
						Return True
				End Select
			End If
		Else
			If frm.intChange = -1 Then
        R050Put(frm)
      End If
		End If

	End Function

	Public Function R050Get(ByRef frm As R050F) As Boolean

		Call R050Ini(frm)

		If IsNothing(frm.frm.PropertyArray(20).lngDat) = False Then
			frm.Combo(0).SelectedIndex = frm.frm.PropertyArray(20).lngDat
		Else
			frm.Combo(0).SelectedIndex = -1
		End If

		If IsNothing(frm.frm.PropertyArray(21).lngDat) = False Then
			frm.Combo(1).SelectedIndex = frm.frm.PropertyArray(21).lngDat
		Else
			frm.Combo(1).SelectedIndex = -1
		End If

		' An empty slot clears its checkbox and leaves the number unchanged. R050Put then skips
		' that slot.
		If IsNothing(frm.frm.PropertyArray(22).lngDat) = False Then
			frm._ImNumber_2.Value = frm.frm.PropertyArray(22).lngDat
		Else
			frm.CheckBox2.Checked = False
		End If

		If IsNothing(frm.frm.PropertyArray(23).lngDat) = False Then
			frm._ImNumber_3.Value = frm.frm.PropertyArray(23).lngDat
		Else
			frm.CheckBox3.Checked = False
		End If

		If IsNothing(frm.frm.PropertyArray(24).lngDat) = False Then
			frm._ImNumber_4.Value = frm.frm.PropertyArray(24).lngDat
		Else
			frm.CheckBox4.Checked = False
		End If

		If IsNothing(frm.frm.PropertyArray(25).lngDat) = False Then
			frm._ImNumber_5.Value = frm.frm.PropertyArray(25).lngDat
		Else
			frm.CheckBox5.Checked = False
		End If


    If IsNothing(frm.frm.PropertyArray(26).lngDat) = False Then
      frm.Combo(6).SelectedIndex = frm.frm.PropertyArray(26).lngDat
    Else
      frm.Combo(6).SelectedIndex = -1
    End If


  End Function

  Public Sub R050Ini(ByRef frm As R050F)

    ' Items are added in the order of their values 0, 1, 2. That order matters because R050Put
    ' stores SelectedIndex, not the item value.
    frm.Combo(0).Items.Add(New ComboItem("階層形式（全部）", 0))
    frm.Combo(0).Items.Add(New ComboItem("階層形式（範囲）", 1))
    frm.Combo(0).Items.Add(New ComboItem("表形式", 2))

    frm.Combo(6).Items.Add(New ComboItem("標準", 0))
    frm.Combo(6).Items.Add(New ComboItem("前データと同じ値、空白、または０の場合出力しない。", 1))
    frm.Combo(6).Items.Add(New ComboItem("前データと同じ値、または空白の場合、グループ化する。", 2))

  End Sub

  Public Function R050Put(ByRef frm As R050F) As Boolean

    ' With no selection (-1) or an unchecked box, the previously stored value stays as it was and
    ' is not cleared.
    If frm.Combo(0).SelectedIndex <> -1 Then
      frm.frm.PropertyArray(20).lngDat = frm.Combo(0).SelectedIndex
    End If

    If frm.Combo(1).SelectedIndex <> -1 Then
      frm.frm.PropertyArray(21).lngDat = frm.Combo(1).SelectedIndex
    End If

    If frm.CheckBox2.Checked = True Then
      frm.frm.PropertyArray(22).lngDat = CInt(frm._ImNumber_2.Value)
    End If

    If frm.CheckBox3.Checked = True Then
      frm.frm.PropertyArray(23).lngDat = CInt(frm._ImNumber_3.Value)
    End If

    If frm.CheckBox4.Checked = True Then
      frm.frm.PropertyArray(24).lngDat = CInt(frm._ImNumber_4.Value)
    End If

    If frm.CheckBox5.Checked = True Then
      frm.frm.PropertyArray(25).lngDat = CInt(frm._ImNumber_5.Value)
    End If

    If frm.Combo(6).SelectedIndex <> -1 Then
      frm.frm.PropertyArray(26).lngDat = frm.Combo(6).SelectedIndex
    End If

  End Function


End Module
