' Opens a property dialog over a caller form, shows that form's PropertyArray values in the
' dialog's controls and, on confirmation, writes the edited values back. R102Sho links the dialog
' to the caller and shows it modally, and R102Get fills the controls before it opens. R102Get
' first uses R102Ini to copy the tab-specific slots into the dialog's own TabArray, then fills the
' shared controls and the selected tab. Three tabs share one set of controls, and R102GetTab and
' R102PutTab move one tab's slots between TabArray and those controls, using the tab index as an
' offset. R102Fun decides the outcome: it commits through R102Put or asks whether to discard
' changes. A Nothing value, a -1 combo index, an unchecked checkbox, an indeterminate check or a
' borderless color label each mean "no value", and such entries are not written back.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module R102B
    ''' <summary>
    ''' Prepares R102F for the caller form frm, loads its controls and shows it modally, so this
    ''' call returns only after the dialog closes.
    ''' </summary>
    Public Sub R102Sho(ByRef R102F As R102F, ByRef frm As R000F)
        Dim intRtn As Short
        Dim intMax As Integer
        Dim strMsg As String
        ' The first PBar call passes -1, a maximum of 5 and a message, the calls that follow pass
        ' 4 with no message, and the last passes 1 just before the dialog is shown.
        intRtn = -1
        intMax = 5
        strMsg = "プロパティ 起動中"
        PBar(intRtn, intMax, strMsg)
        intRtn = 4
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)
        '位置復元
        Dim p As Point
        ' A Point declared without a value is (0,0), so a location that was never saved matches it
        ' and the form is centered. Otherwise StartPosition is left as it is.
        If My.Settings.R102F_Location = p Then
            R102F.StartPosition = FormStartPosition.CenterScreen
        End If

        R102F.Icon = My.Resources.ico1001
        Font_Size(R102F)

        intRtn = 4
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)
        ' This must be assigned before R102Get, because R102Get and R102Ini read
        ' frm.frm.PropertyArray through it.
        R102F.frm = frm
        intRtn = 4
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)
        R102F.intKind = frm.intKind
        R102Get(R102F)
        intRtn = 4
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)
        intRtn = 4
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)
        intRtn = 1
        intMax = 0
        strMsg = ""
        PBar(intRtn, intMax, strMsg)

        R102F.ShowDialog()
    End Sub
    ''' <summary>
    ''' When intCancel is 0, changes are committed through R102Put and the result is False. On
    ''' cancel with changes, the result is True only if the user answers No, meaning keep editing.
    ''' Cancelling with no changes returns False.
    ''' </summary>
    Public Function R102Fun(ByRef frm As R102F) As Boolean
        If frm.intCancel = 0 Then
            If frm.intChange = True Then
                R102Put(frm)
            End If
        Else
            If frm.intChange = True Then
                ' The DialogResult is stored in My.Settings.Q000F_Action and compared with
                ' MsgBoxResult members, whose Yes and No share numeric values with DialogResult.
                My.Settings.Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    ' Yes discards the changes and leaves the result at its default, False.
                    Case MsgBoxResult.Yes
                    Case MsgBoxResult.No
                        R102Fun = True
                End Select
            End If
        End If
    End Function
    ''' <summary>
    ''' Stages the tab slots with R102Ini, fills the controls for slots 7, 101 and 105 that the tabs
    ''' share, then shows the tab currently selected in VSIT(0).
    ''' </summary>
    Public Function R102Get(ByRef frm As R102F) As Boolean
        R102Ini(frm)
        Dim i As Integer
        ' A stored value becomes the combo's SelectedIndex, and Nothing clears the selection,
        ' which R102Put then treats as "leave unchanged".
        If Not IsNothing(frm.frm.PropertyArray(7).lngDat) Then
            i = frm.frm.PropertyArray(7).lngDat
            frm.Combo(7).SelectedIndex = i
        Else
            frm.Combo(7).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(101).lngDat) Then
            i = frm.frm.PropertyArray(101).lngDat
            frm.Combo(101).SelectedIndex = i
        Else
            frm.Combo(101).SelectedIndex = -1
        End If
        If Not IsNothing(frm.frm.PropertyArray(105).lngDat) Then
            i = frm.frm.PropertyArray(105).lngDat
            frm._ImNumber_105.Value = i
        Else
            ' With no stored value, the number box is not changed, and its checkbox is unchecked
            ' so that R102Put will not write it back.
            frm.CheckBox105.Checked = False
        End If
        R102GetTab(frm, frm.VSIT(0).SelectedIndex)
    End Function
    ''' <summary>
    ''' frm.TabArray を初期化する
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub R102Ini(ByRef frm As R102F)
        ' TabArray is sized like PropertyArray so the same index addresses the same property in
        ' both arrays.
        frm.TabArray_ReDim(frm.frm.PropertyArray_Count)
        '基本 14*3 + 4*3
        For X As Short = 0 To 2
            For Y As Short = 0 To 13
                ' X is the tab and Y the field: tab 0 covers slots 8 to 21, tab 1 covers 27 to 40
                ' (1*19+8) and tab 2 covers 46 to 59.
                Dim No As Short = X * 19 + Y + 8
                frm.TabArray(No).lngDat = frm.frm.PropertyArray(No).lngDat
            Next
        Next
        For X As Short = 0 To 2
            For Y As Short = 0 To 3
                ' Second group per tab, with a stride of 10: tab 0 covers slots 110 to 113, tab 1
                ' covers 120 to 123 and tab 2 covers 130 to 133.
                Dim No As Short = X * 10 + Y + 110
                frm.TabArray(No).lngDat = frm.frm.PropertyArray(No).lngDat
            Next
        Next
        ' Values 0 and 1 select the "bar" captions and 2 selects the "cell" captions. Any other
        ' value leaves the captions unchanged.
        Select Case frm.frm.PropertyArray(6).lngDat
            '開始終了ラベル     6: ビジネス書類印刷クラス偶数項目色   (0: 色なし 1:ｾﾙ  2:ﾊﾞｰ)
            Case Is = 0, 1
                frm._Label_9.Text = "開始(ﾊﾞｰ)："
                frm._Label_10.Text = "終了(ﾊﾞｰ)："
            Case Is = 2
                frm._Label_9.Text = "開始(ｾﾙ)："
                frm._Label_10.Text = "終了(ｾﾙ)："
        End Select
    End Sub
    ''' <summary>
    ''' Commits the dialog: shared controls go straight to PropertyArray, and tab values are copied
    ''' from TabArray using the same index formulas as R102Ini.
    ''' </summary>
    Function R102Put(ByRef frm As R102F) As Boolean
        Dim i As Integer
        ' An empty control leaves the existing property value untouched rather than clearing it.
        If frm.Combo(7).SelectedIndex <> -1 Then
            i = frm.Combo(7).SelectedIndex
            frm.frm.PropertyArray(7).lngDat = i
        End If
        If frm.Combo(101).SelectedIndex <> -1 Then
            i = frm.Combo(101).SelectedIndex
            frm.frm.PropertyArray(101).lngDat = i
        End If
        If frm.CheckBox105.Checked = True Then
            i = frm._ImNumber_105.Value
            frm.frm.PropertyArray(105).lngDat = i
        End If
        ' This must run before the copy-back below, or edits on the visible tab, which exist only
        ' in the controls, would be lost.
        R102PutTab(frm, frm.VSIT(0).SelectedIndex)
        '戻す
        '基本 14*3 + 4*3
        For X As Short = 0 To 2
            For Y As Short = 0 To 13
                Dim No As Short = X * 19 + Y + 8
                frm.frm.PropertyArray(No).lngDat = frm.TabArray(No).lngDat
            Next
        Next
        For X As Short = 0 To 2
            For Y As Short = 0 To 3
                Dim No As Short = X * 10 + Y + 110
                frm.frm.PropertyArray(No).lngDat = frm.TabArray(No).lngDat
            Next
        Next
    End Function
    ''' <summary>
    ''' Loads one tab's slots from TabArray into the shared controls. Control numbers stay fixed (8
    ''' to 21, 110 to 113) and only the slot offset depends on intTab.
    ''' </summary>
    Function R102GetTab(ByRef frm As R102F, ByRef intTab As Short) As Boolean
        Dim t As Short
        Dim i As Integer
        ' For example, intTab = 2 gives t = 38, so Combo(8) reads slot 46 and Combo(21) reads slot
        ' 59.
        t = intTab * 19
        If Not IsNothing(frm.TabArray(t + 8).lngDat) Then
            i = frm.TabArray(t + 8).lngDat
            frm.Combo(8).SelectedIndex = i
        Else
            frm.Combo(8).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 9).lngDat) Then
            i = frm.TabArray(t + 9).lngDat
            frm._ImNumber_9.Value = i
        Else
            frm.CheckBox9.Checked = False
        End If
        If Not IsNothing(frm.TabArray(t + 10).lngDat) Then
            i = frm.TabArray(t + 10).lngDat
            frm._ImNumber_10.Value = i
        Else
            frm.CheckBox10.Checked = False
        End If
        If Not IsNothing(frm.TabArray(t + 11).lngDat) Then
            i = frm.TabArray(t + 11).lngDat
            frm._ImNumber_11.Value = i
        Else
            frm.CheckBox11.Checked = False
        End If
        If Not IsNothing(frm.TabArray(t + 12).lngDat) Then
            i = frm.TabArray(t + 12).lngDat
            frm.Combo(12).SelectedIndex = i
        Else
            frm.Combo(12).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 13).lngDat) Then
            i = frm.TabArray(t + 13).lngDat
            frm.Combo(13).SelectedIndex = i
        Else
            frm.Combo(13).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 14).lngDat) Then
            i = frm.TabArray(t + 14).lngDat
            ' The slot holds an OLE color value, which is converted to a .NET Color for the
            ' label's background.
            frm.Label(14).BackColor = System.Drawing.ColorTranslator.FromOle(i)
        Else
            ' A borderless label marks "no color", and R102PutTab reads that marker to skip the
            ' slot.
            frm.Label(14).BorderStyle = BorderStyle.None
        End If
        If Not IsNothing(frm.TabArray(t + 15).lngDat) Then
            i = frm.TabArray(t + 15).lngDat
            frm.Combo(15).SelectedIndex = i
        Else
            frm.Combo(15).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 16).lngDat) Then
            i = frm.TabArray(t + 16).lngDat
            frm.Combo(16).SelectedIndex = i
        Else
            frm.Combo(16).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 17).lngDat) Then
            i = frm.TabArray(t + 17).lngDat
            frm._ImNumber_17.Value = i
        Else
            frm.CheckBox17.Checked = False
        End If
        If Not IsNothing(frm.TabArray(t + 18).lngDat) Then
            i = frm.TabArray(t + 18).lngDat
            frm.Combo(18).SelectedIndex = i
        Else
            frm.Combo(18).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 19).lngDat) Then
            i = frm.TabArray(t + 19).lngDat
            frm.Combo(19).SelectedIndex = i
        Else
            frm.Combo(19).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 20).lngDat) Then
            i = frm.TabArray(t + 20).lngDat
            frm.Combo(20).SelectedIndex = i
        Else
            frm.Combo(20).SelectedIndex = -1
        End If
        If Not IsNothing(frm.TabArray(t + 21).lngDat) Then
            i = frm.TabArray(t + 21).lngDat
            frm.Combo(21).SelectedIndex = i
        Else
            frm.Combo(21).SelectedIndex = -1
        End If
        ' The second group uses a stride of 10 instead of 19. For intTab = 1, Check(110) reads
        ' slot 120.
        t = intTab * 10
        If Not IsNothing(frm.TabArray(t + 110).lngDat) Then
            i = frm.TabArray(t + 110).lngDat
            ' With Option Strict Off, the integer is converted implicitly: 0 gives unchecked and
            ' any nonzero value gives checked.
            frm.Check(110).Checked = i
        Else
            ' Indeterminate stands for "no value", so R102PutTab leaves this slot alone.
            frm.Check(110).CheckState = CheckState.Indeterminate
        End If
        If Not IsNothing(frm.TabArray(t + 111).lngDat) Then
            i = frm.TabArray(t + 111).lngDat
            frm.Label(111).BackColor = System.Drawing.ColorTranslator.FromOle(i)
        Else
            frm.Label(111).BorderStyle = BorderStyle.None
        End If
        If Not IsNothing(frm.TabArray(t + 112).lngDat) Then
            i = frm.TabArray(t + 112).lngDat
            frm._ImNumber_112.Value = i
        Else
            frm.CheckBox112.Checked = False
        End If
        If Not IsNothing(frm.TabArray(t + 113).lngDat) Then
            i = frm.TabArray(t + 113).lngDat
            frm.Combo(113).SelectedIndex = i
        Else
            frm.Combo(113).SelectedIndex = -1
        End If
    End Function
    ''' <summary>
    ''' Saves the shared controls into the slots of tab intTab, the reverse of R102GetTab. Empty
    ''' controls are skipped, so the slot keeps its earlier value.
    ''' </summary>
    Function R102PutTab(ByRef frm As R102F, ByRef intTab As Short) As Boolean
        Dim t As Short
        Dim i As Integer
        ' intTab must be the tab whose values the controls currently show, or the edits are
        ' written into another tab's slots.
        t = intTab * 19
        If frm.Combo(8).SelectedIndex <> -1 Then
            i = frm.Combo(8).SelectedIndex
            frm.TabArray(t + 8).lngDat = i
        End If
        If frm.CheckBox9.Checked = True Then
            i = frm._ImNumber_9.Value
            frm.TabArray(t + 9).lngDat = i
        End If
        If frm.CheckBox10.Checked = True Then
            i = frm._ImNumber_10.Value
            frm.TabArray(t + 10).lngDat = i
        End If
        If frm.CheckBox11.Checked = True Then
            i = frm._ImNumber_11.Value
            frm.TabArray(t + 11).lngDat = i
        End If
        If frm.Combo(12).SelectedIndex <> -1 Then
            i = frm.Combo(12).SelectedIndex
            frm.TabArray(t + 12).lngDat = i
        End If
        If frm.Combo(13).SelectedIndex <> -1 Then
            i = frm.Combo(13).SelectedIndex
            frm.TabArray(t + 13).lngDat = i
        End If
        ' Only a label with a border carries a color. Its Color is converted back to an OLE value
        ' for storage.
        If frm.Label(14).BorderStyle <> BorderStyle.None Then
            i = System.Drawing.ColorTranslator.ToOle(frm.Label(14).BackColor)
            frm.TabArray(t + 14).lngDat = i
        End If
        If frm.Combo(15).SelectedIndex <> -1 Then
            i = frm.Combo(15).SelectedIndex
            frm.TabArray(t + 15).lngDat = i
        End If
        If frm.Combo(16).SelectedIndex <> -1 Then
            i = frm.Combo(16).SelectedIndex
            frm.TabArray(t + 16).lngDat = i
        End If
        If frm.CheckBox17.Checked = True Then
            i = frm._ImNumber_17.Value
            frm.TabArray(t + 17).lngDat = i
        End If
        If frm.Combo(18).SelectedIndex <> -1 Then
            i = frm.Combo(18).SelectedIndex
            frm.TabArray(t + 18).lngDat = i
        End If
        If frm.Combo(19).SelectedIndex <> -1 Then
            i = frm.Combo(19).SelectedIndex
            frm.TabArray(t + 19).lngDat = i
        End If
        If frm.Combo(20).SelectedIndex <> -1 Then
            i = frm.Combo(20).SelectedIndex
            frm.TabArray(t + 20).lngDat = i
        End If
        If frm.Combo(21).SelectedIndex <> -1 Then
            i = frm.Combo(21).SelectedIndex
            frm.TabArray(t + 21).lngDat = i
        End If
        t = intTab * 10
        If frm.Check(110).CheckState <> CheckState.Indeterminate Then
            ' Converting Boolean to Integer gives -1 for True and 0 for False. R102GetTab turns -1
            ' back into checked because it is nonzero.
            i = frm.Check(110).Checked
            frm.TabArray(t + 110).lngDat = i
        End If
        If frm.Label(111).BorderStyle <> BorderStyle.None Then
            i = System.Drawing.ColorTranslator.ToOle(frm.Label(111).BackColor)
            frm.TabArray(t + 111).lngDat = i
        End If
        ' An unchecked box means no value was entered, so whatever number is in _ImNumber_112 is
        ' ignored.
        If frm.CheckBox112.Checked = True Then
            i = frm._ImNumber_112.Value
            frm.TabArray(t + 112).lngDat = i
        End If
        If frm.Combo(113).SelectedIndex <> -1 Then
            i = frm.Combo(113).SelectedIndex
            frm.TabArray(t + 113).lngDat = i
        End If
    End Function

End Module
