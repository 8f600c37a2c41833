' Tears down the controls and tab pages that a form builds at run time, with the form passed
' late-bound as Object. UnLoad_Control walks the form's list of control parameters. For each entry
' it removes, from that entry's tab page, the controls whose names join a kind string and the
' entry's index. UnLoad_Tab closes and removes the framer control and panel on each sheet tab,
' then removes the sheet tabs themselves. Both depend on those name patterns matching the controls
' actually present.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Partial Module ModuB

	''' <summary>
	''' frm must expose ControlArray_Count, ControlArray_Get and TabControl2, and every name built
	''' here is looked up on the tab page given by p.intTab.
	''' </summary>
	Public Sub UnLoad_Control(ByRef frm As Object)
		Dim p As Control_Parameter
		Dim intC, intT, intK As Short
		Dim strPro As String

		For intC = 0 To frm.ControlArray_Count - 1

            ' ControlArray_Get fills p by reference with entry intC. Its intTab selects the page,
            ' and strCon selects both the case and the name prefix.
            frm.ControlArray_Get(intC, p)

            intT = p.intTab
            With frm.TabControl2.TabPages(intT)
                Select Case p.strCon
                    Case "command"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.Button))
                    Case "label"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.Label))
                    Case "checkbox"
                        ' A checkbox entry owns one checkbox per ';' in its value property, named
                        ' consecutively from intC. For example, value "a;b;" removes
                        ' checkbox{intC} and checkbox{intC+1}.
                        intK = intC
                        strPro = PropertyGet(p.strPro, "value")
                        Do While InStr(strPro, ";") > 0
                            .Controls.Remove(CType(.Controls(p.strCon & intK), System.Windows.Forms.CheckBox))
                            intK = intK + 1
                            strPro = Mid(strPro, InStr(strPro, ";") + 1)
                        Loop
                    Case "combo"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.ComboBox))
                    Case "combo_edit"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.ComboBox))
                    Case "datacombo"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.ComboBox))
                    Case "imdate"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.DateTimePicker))
                    ' Compound kinds remove each piece under its own prefix, and all pieces share
                    ' the entry's index.
                    Case "imdate_imtime"
                        .Controls.Remove(CType(.Controls("imdate" & intC), System.Windows.Forms.DateTimePicker))
                        .Controls.Remove(CType(.Controls("imtime" & intC), System.Windows.Forms.DateTimePicker))
                    Case "immask"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.MaskedTextBox))
                    Case "imnumber"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.NumericUpDown))
                    Case "imtext"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.TextBox))
                    Case "imtext_command"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.TextBox))
                        .Controls.Remove(CType(.Controls("command" & intC), System.Windows.Forms.Button))
                    Case "imtext_multi"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.TextBox))
                    Case "imtext_multi_command"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.TextBox))
                        .Controls.Remove(CType(.Controls("command" & intC), System.Windows.Forms.Button))
                    Case "imtime"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.DateTimePicker))
                    ' An ole_command entry is made of four controls: picture box, panel, label and
                    ' button.
                    Case "ole_command"
                        .Controls.Remove(CType(.Controls(p.strCon & intC), System.Windows.Forms.PictureBox))
                        .Controls.Remove(CType(.Controls("ole_panel" & intC), System.Windows.Forms.Panel))
                        .Controls.Remove(CType(.Controls("ole_label" & intC), System.Windows.Forms.Label))
                        .Controls.Remove(CType(.Controls("command" & intC), System.Windows.Forms.Button))
                End Select
            End With

		Next

	End Sub
	''' <summary>
	''' Sheet tabs run from index 1 to TabPageArray_Count - 2, so the first and last tabs are kept.
	''' For example, a count of 5 handles tabs 1 to 3.
	''' </summary>
	Public Sub UnLoad_Tab(ByRef frm As Object)
		Dim intC As Short
		Dim 分頁 As Object
		Dim 面板 As Panel
		Dim 外掛程式 As AxDSOFramer.AxFramerControl

		For intC = 1 To frm.TabPageArray_Count - 2

            分頁 = frm.TabControl2.TabPages(intC)
            面板 = CType(分頁.Controls("Panel" & intC), System.Windows.Forms.Panel)
            外掛程式 = CType(面板.Controls("AxFramer" & intC), AxDSOFramer.AxFramerControl)

            外掛程式.Close()
            外掛程式 = Nothing
            面板 = Nothing

			分頁.Controls.Remove(CType(分頁.Controls("AxFramer" & intC), AxDSOFramer.AxFramerControl))
			分頁.Controls.Remove(CType(分頁.Controls("Panel" & intC), System.Windows.Forms.Panel))

			分頁 = Nothing
		Next

		' Tabs are removed in a second pass, by name. Removing them inside the first loop would
		' shift the positions that TabPages(intC) relies on.
		For intC = 1 To frm.TabPageArray_Count - 2
			frm.TabControl2.TabPages.Remove(CType(frm.TabControl2.TabPages("Sheet" & intC), System.Windows.Forms.TabPage))
		Next
	End Sub

End Module
