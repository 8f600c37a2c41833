''' <summary>
''' Shows a modal property dialog and moves values between the caller form's PropertyArray and the
''' dialog's own TabArray. R105Sho links the dialog to the calling form, then fills it through
''' R105Get before showing it. R105Get copies three blocks of 14 entries (8–21, 27–40, 46–59) into
''' TabArray with R105Ini, and R105GetTab shows the tab selected in VSIT(0). R105Put writes the
''' visible tab back with R105PutTab, then copies every block, plus entries 68 and 104, back to
''' PropertyArray. R105Fun decides on close whether to save, discard or keep the dialog open.
''' </summary>
Module R105B
	Public Sub R105Sho(ByRef R105F As R105F, ByRef frm As R000F)
        Dim e As Short = -1
        Dim f As Integer = 5
        Dim o As String = "プロパティ 起動中"
		PBar(e, f, o)

        e = 4
        f = 0
        o = ""
        PBar(e, f, o)
        '------------------------------------------------------------
        '   Ｆｏｒｍを初期状態にする
        '------------------------------------------------------------
		If My.Settings.R105F_Location = Nothing Then
			R105F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		End If

        R105F.Icon = My.Resources.ico1001 '----- V3.4.0 -----

        Font_Size(R105F) '----- V1.20 -----

        e = 4
        f = 0
        o = ""
        PBar(e, f, o)

        ' This must run before R105Get, because R105Get and the methods it calls read
        ' PropertyArray through R105F.frm.
        R105F.frm = frm

        e = 4
        f = 0
        o = ""
        PBar(e, f, o)

        R105F.intKind = frm.intKind

        R105Get(R105F)

        e = 4
        f = 0
        o = ""
        PBar(e, f, o)

        e = 4
        f = 0
        o = ""
        PBar(e, f, o)

        e = 1
        f = 0
        o = ""
        PBar(e, f, o)

        R105F.ShowDialog()

    End Sub
    ''' <summary>
    ''' Returns True only when the dialog was cancelled with changes and the user then answered No.
    ''' Every other path returns False, including the save path.
    ''' </summary>
    Public Function R105Fun(ByRef frm As R105F) As Boolean
        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                R105Put(frm)
            End If
        Else
            If frm.intChange = -1 Then
                ' The dialog's default button is No (Button2). The answer is kept in My.Settings
                ' as a Short before it is tested.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    ' Yes falls through to the implicit False result, so the changes are
                    ' discarded.
                    Case DialogResult.Yes
                    Case DialogResult.No
                        Return True
                End Select
            End If
        End If
    End Function
    Public Function R105Get(ByRef frm As R105F) As Boolean
        R105Ini(frm)
        R105GetTab(frm, frm.VSIT(0).SelectedIndex)

        Dim i As Integer
        ' Entries 68 and 104 bypass TabArray. A Nothing entry only unchecks the matching checkbox
        ' and leaves the number control's value unchanged.
        If IsNothing(frm.frm.PropertyArray(68).lngDat) = False Then
            i = CType(frm.frm.PropertyArray(68).lngDat, Integer)
            frm._ImNumber_68.Value = i
        Else
            frm.CheckBox68.Checked = False
        End If

        If IsNothing(frm.frm.PropertyArray(104).lngDat) = False Then
            i = CType(frm.frm.PropertyArray(104).lngDat, Integer)
            frm._ImNumber_104.Value = i
        Else
            frm.CheckBox104.Checked = False
        End If

    End Function
    Public Sub R105Ini(ByRef frm As R105F)
        ' TabArray gets the same length as PropertyArray, so both arrays share one index scheme.
        frm.TabArray_ReDim(CShort(frm.frm.PropertyArray_Count()))
        Dim row As Short
        Dim col As Short
        Dim TabNo As Short
        For row = 0 To 2
            For col = 0 To 13
                ' row*19+col+8 gives 8–21 for row 0, 27–40 for row 1 and 46–59 for row 2, which is
                ' 42 copied entries.
                TabNo = CType(row * 19 + col + 8, Short)
                frm.TabArray(TabNo).lngDat = frm.frm.PropertyArray(TabNo).lngDat
            Next
        Next
    End Sub
    Public Function R105Put(ByRef frm As R105F) As Boolean
        ' The visible tab is saved into TabArray first. Without this step, edits on that tab would
        ' be lost, because TabArray only receives a tab's controls through R105PutTab.
        R105PutTab(frm, frm.VSIT(0).SelectedIndex)

        Dim row As Short
        Dim col As Short
        Dim TabNo As Short
        For row = 0 To 2
            For col = 0 To 13
                TabNo = CType(row * 19 + col + 8, Short)
                frm.frm.PropertyArray(TabNo).lngDat = frm.TabArray(TabNo).lngDat
            Next
        Next

        ' An unchecked box leaves PropertyArray(68) as it was rather than clearing it. Entry 104
        ' below works the same way.
        If frm.CheckBox68.Checked = True Then
            Dim i As Integer = Convert.ToInt32(frm._ImNumber_68.Value)
            frm.frm.PropertyArray(68).lngDat = i
        End If

        If frm.CheckBox104.Checked = True Then
            Dim i As Integer = Convert.ToInt32(frm._ImNumber_104.Value)
            frm.frm.PropertyArray(104).lngDat = i
        End If

    End Function
    Public Function R105GetTab(ByRef frm As R105F, ByRef intTab As Short) As Boolean
        ' Each tab owns a stride of 19 entries. For tab 2, intRow is 38, so Check(8) reads
        ' TabArray(46). Offsets 9–11 are copied by R105Ini but not shown here.
        Dim intRow As Short = CType(intTab * 19, Short)

        Dim i As Integer

        If IsNothing(frm.TabArray(intRow + 8).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 8).lngDat, Integer)
            ' Any non-zero value counts as checked. This matches R105PutTab, which stores
            ' CInt(True), that is -1.
            frm.Check(8).Checked = (i <> 0)
        Else
            ' A Nothing entry becomes a blank control state: Indeterminate for the check, -1 for
            ' combos, no border for the colour label, and unchecked for entry 17. R105PutTab reads
            ' these same states as "leave the entry alone".
            frm.Check(8).CheckState = CheckState.Indeterminate
        End If
        If IsNothing(frm.TabArray(intRow + 12).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 12).lngDat, Integer)
            frm.Combo(12).SelectedIndex = i
        Else
            frm.Combo(12).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 13).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 13).lngDat, Integer)
            frm.Combo(13).SelectedIndex = i
        Else
            frm.Combo(13).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 14).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 14).lngDat, Integer)
            ' The entry holds an OLE colour integer, which is decoded back to a Color here.
            frm.Label(14).BackColor = System.Drawing.ColorTranslator.FromOle(i)
        Else
            ' A missing border marks the label as having no colour value. The BackColor is left
            ' unchanged.
            frm.Label(14).BorderStyle = BorderStyle.None
        End If
        If IsNothing(frm.TabArray(intRow + 15).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 15).lngDat, Integer)
            frm.Combo(15).SelectedIndex = i
        Else
            frm.Combo(15).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 16).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 16).lngDat, Integer)
            frm.Combo(16).SelectedIndex = i
        Else
            frm.Combo(16).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 17).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 17).lngDat, Integer)
            frm._ImNumber_17.Value = i
        Else
            frm.CheckBox17.Checked = False
        End If
        If IsNothing(frm.TabArray(intRow + 18).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 18).lngDat, Integer)
            frm.Combo(18).SelectedIndex = i
        Else
            frm.Combo(18).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 19).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 19).lngDat, Integer)
            frm.Combo(19).SelectedIndex = i
        Else
            frm.Combo(19).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 20).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 20).lngDat, Integer)
            frm.Combo(20).SelectedIndex = i
        Else
            frm.Combo(20).SelectedIndex = -1
        End If
        If IsNothing(frm.TabArray(intRow + 21).lngDat) = False Then
            i = CType(frm.TabArray(intRow + 21).lngDat, Integer)
            frm.Combo(21).SelectedIndex = i
        Else
            frm.Combo(21).SelectedIndex = -1
        End If
    End Function
    Public Function R105PutTab(ByRef frm As R105F, ByRef intTab As Short) As Boolean
        Dim intRow As Short = CType(intTab * 19, Short)

        Dim i As Integer

        ' Each entry is written only when its control is out of the blank state. This means an
        ' entry that starts as Nothing stays Nothing unless the user sets it.
        If frm.Check(8).CheckState <> CheckState.Indeterminate Then
            i = CInt(frm.Check(8).Checked)
            frm.TabArray(intRow + 8).lngDat = i
        End If
        If frm.Combo(12).SelectedIndex <> -1 Then
            i = frm.Combo(12).SelectedIndex
            frm.TabArray(intRow + 12).lngDat = i
        End If
        If frm.Combo(13).SelectedIndex <> -1 Then
            i = frm.Combo(13).SelectedIndex
            frm.TabArray(intRow + 13).lngDat = i
        End If
        If frm.Label(14).BorderStyle <> BorderStyle.None Then
            ' Converts the label colour back to the OLE integer form that R105GetTab decodes.
            i = System.Drawing.ColorTranslator.ToOle(frm.Label(14).BackColor)
            frm.TabArray(intRow + 14).lngDat = i
        End If
        If frm.Combo(15).SelectedIndex <> -1 Then
            i = frm.Combo(15).SelectedIndex
            frm.TabArray(intRow + 15).lngDat = i
        End If
        If frm.Combo(16).SelectedIndex <> -1 Then
            i = frm.Combo(16).SelectedIndex
            frm.TabArray(intRow + 16).lngDat = i
        End If
        ' Entry 17 follows the checkbox rather than a blank-value test. Unchecking it keeps the
        ' previous value in TabArray.
        If frm.CheckBox17.Checked = True Then
            i = Convert.ToInt32(frm._ImNumber_17.Value)
            frm.TabArray(intRow + 17).lngDat = i
        End If
        If frm.Combo(18).SelectedIndex <> -1 Then
            i = frm.Combo(18).SelectedIndex
            frm.TabArray(intRow + 18).lngDat = i
        End If
        If frm.Combo(19).SelectedIndex <> -1 Then
            i = frm.Combo(19).SelectedIndex
            frm.TabArray(intRow + 19).lngDat = i
        End If
        If frm.Combo(20).SelectedIndex <> -1 Then
            i = frm.Combo(20).SelectedIndex
            frm.TabArray(intRow + 20).lngDat = i
        End If
        If frm.Combo(21).SelectedIndex <> -1 Then
            i = frm.Combo(21).SelectedIndex
            frm.TabArray(intRow + 21).lngDat = i
        End If
    End Function
End Module
