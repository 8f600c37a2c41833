' Writes one edited form value back to its database row, then copies that value into every other
' control on the form that is bound to the same field. Change reads the edited control's binding
' record from the late-bound form. It turns the table, record and field numbers into a SQL key and
' a column name, then opens the row through the ADODB_Processing wrapper. It applies the value
' according to the control kind and saves it, and only when the value really changed does it flag
' the form and call Change_End. The form's blnShown flag is held False while the sibling controls
' are rewritten.
Imports Microsoft.VisualBasic.Compatibility

Partial Module ModuB
    ''' <summary>
    ''' intInd indexes the form's control array, and vntTxt carries the new value, which is a
    ''' CheckItem for checkbox controls. The result is False when the control has no UID, the row
    ''' cannot be opened or saved, or an exception is raised, and True otherwise.
    ''' </summary>
    Function Change(ByRef frm As Object, ByRef intInd As Short, Optional ByRef vntTxt As Object = Nothing) As Boolean

        ' Used only as a Case label below, where it matches a Checked value of True.
        Dim blnChecked As Boolean = True
        Dim objRecordset As New ADODB_Processing.Recordset
        Dim ctlRecord As Control_Parameter
        Dim intTab As Short
        Dim i As Short
        ' Stays -1 when the stored value is altered and becomes 0 when the incoming value equals
        ' what is stored; only -1 leads to intChange and Change_End.
        Dim intCommand As Short = -1
        Dim objStream As ADODB.Stream
        Dim intTool As Short
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim strFromKey As String
        Dim strSelectKey As String
        Dim lngTbl As Integer
        Dim lngRec, lngFie As Integer
        Dim bytKub As Byte
        ' A one-element array whose slot is filled by objRecordset.Open and then used for every
        ' field access and for Update, CancelUpdate and Close.
        Dim rstTemp(0) As ADODB.Recordset
        Dim strField As String
        Dim chkItem As CheckItem

        ctlRecord = New Control_Parameter

        Change = False

        ' Fills ctlRecord with the binding of control intInd: tool, UID, MID, tab, bytKub, table,
        ' record and field numbers.
        frm.ControlArray_Get(intInd, ctlRecord)

        ' A zero UID skips all work, so the function ends with the False assigned above and no
        ' sibling control is touched.
        If Not ctlRecord.lngUID = 0 Then

            intTool = ctlRecord.intTool
            lngUID = ctlRecord.lngUID
            lngMID = ctlRecord.lngMID
            intTab = ctlRecord.intTab
            bytKub = ctlRecord.bytKub
            lngTbl = ctlRecord.lngTbl
            lngRec = ctlRecord.lngRec
            lngFie = ctlRecord.lngFie

            Select Case lngTbl
                Case 10
                    ' Table 10 rows are keyed by tool, UID and MID only; for example, lngTbl 10
                    ' and intTool 3 give table t_0010 and tin000 = 23.
                    strFromKey = "t_" & VB6.Format(lngTbl, "0000")
                    strSelectKey = SQL_SELECT_FROM(strFromKey) _
                                        & " WHERE tin000 = " & CStr(intTool + 20) _
                                        & " AND int000 = " & CStr(lngUID) _
                                        & " AND int001 = " & CStr(lngMID)
                Case 40, 50
                    ' For tables 40 and 50, fields in the 5000 range (the image kind in the prefix
                    ' list below) live in a companion table: 40 maps to t_0045 and 50 to t_0055.
                    Select Case lngFie \ 1000
                        Case 5
                            strFromKey = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                            strSelectKey = SQL_SELECT_FROM(strFromKey)
                        Case Else
                            strFromKey = "t_" & VB6.Format(lngTbl, "0000")
                            strSelectKey = SQL_SELECT_FROM(strFromKey)
                    End Select
                    ' The record number is split into a thousands part and a remainder; for
                    ' example, lngRec 12345 gives int001 = 12000 and int002 = 345.
                    strSelectKey = strSelectKey _
                                        & " WHERE tin000 = " & CStr(intTool + 20) _
                                        & " AND int000 = " & CStr(lngUID) _
                                        & " AND tin001 = " & CStr(bytKub) _
                                        & " AND int001 = " & CStr((lngRec \ 1000) * 1000) _
                                        & " AND int002 = " & CStr(lngRec Mod 1000)
                Case Else
                    strFromKey = "t_" & VB6.Format(lngTbl, "0000")
                    ' All other tables key on tool, UID, bytKub and the whole record number in
                    ' int001.
                    strSelectKey = SQL_SELECT_FROM(strFromKey) _
                                        & " WHERE tin000 = " & CStr(intTool + 20) _
                                        & " AND int000 = " & CStr(lngUID) _
                                        & " AND tin001 = " & CStr(bytKub) _
                                        & " AND int001 = " & CStr(lngRec)
            End Select

            ' A dynamic cursor with optimistic locking lets the row be edited in place and written
            ' back by Update below.
            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rstTemp(0), strSelectKey, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' If no row matches, nothing is written, but the sibling controls are still
                    ' refreshed and True is returned.
                    If Not rstTemp(0).BOF And Not rstTemp(0).EOF Then
                        ' The thousands digit picks the column prefix and the rest gives a
                        ' three-digit suffix; for example, lngFie 2015 gives Choose index 3, so
                        ' the column is dat015.
                        strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")

                        ' The branch follows the kind of the edited control, while the sibling
                        ' loop below branches on each matching control's own kind.
                        Select Case frm.ControlArray(intInd).strCon
                            Case "checkbox"
                                ' A checkbox stores its state as one bit of an integer column; for
                                ' example, item Number 3 has mask 8, so a stored 5 becomes 13 when
                                ' checked and returns to 5 when unchecked. This branch never sets
                                ' intCommand to 0.
                                chkItem = vntTxt
                                Select Case chkItem.Checked
                                    Case False
                                        ' And Not clears the item's bit, while Or below sets it.
                                        rstTemp(0).Fields(strField).Value = rstTemp(0).Fields(strField).Value And Not 2 ^ chkItem.Number
                                    Case blnChecked
                                        rstTemp(0).Fields(strField).Value = rstTemp(0).Fields(strField).Value Or 2 ^ chkItem.Number
                                End Select
                            Case "combo"
                                ' The IsDBNull test keeps a null column out of the comparison; an
                                ' equal value leaves the field untouched and marks it unchanged.
                                If Not IsDBNull(rstTemp(0).Fields(strField).Value) AndAlso rstTemp(0).Fields(strField).Value = vntTxt Then
                                    intCommand = 0
                                Else
                                    rstTemp(0).Fields(strField).Value = vntTxt
                                End If
                            Case Else
                                Select Case lngFie \ 1000
                                    Case 2 'dat
                                        ' Four cases follow. A null column with an empty input is
                                        ' unchanged. A null column takes the new value. An empty
                                        ' input overwrites a stored value. Two non-empty values
                                        ' are compared, and only a difference is written.
                                        If IsDBNull(rstTemp(0).Fields(strField).Value) And vntTxt = Nothing Then
                                            intCommand = 0
                                        Else
                                            If IsDBNull(rstTemp(0).Fields(strField).Value) Then
                                                rstTemp(0).Fields(strField).Value = vntTxt
                                            Else
                                                If vntTxt = Nothing Then
                                                    rstTemp(0).Fields(strField).Value = vntTxt
                                                Else
                                                    If rstTemp(0).Fields(strField).Value = vntTxt Then
                                                        intCommand = 0
                                                    Else
                                                        rstTemp(0).Fields(strField).Value = vntTxt
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Case 5 'ima
                                        ' An image column is replaced by the bytes of the temp
                                        ' file for control intInd under the temp folder,
                                        ' Manufacturer and ProductName; this path always counts as
                                        ' a change.
                                        objStream = New ADODB.Stream
                                        objStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                        objStream.Open()
                                        objStream.LoadFromFile(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls")
                                        rstTemp(0).Fields(strField).Value = objStream.Read
                                        objStream.Close()
                                        objStream = Nothing
                                    Case Else
                                        ' Other field kinds follow the same four cases as the date
                                        ' branch above.
                                        If IsDBNull(rstTemp(0).Fields(strField).Value) And vntTxt = Nothing Then
                                            intCommand = 0
                                        Else
                                            If IsDBNull(rstTemp(0).Fields(strField).Value) Then
                                                rstTemp(0).Fields(strField).Value = vntTxt
                                            Else
                                                If vntTxt = Nothing Then
                                                    rstTemp(0).Fields(strField).Value = vntTxt
                                                Else
                                                    If rstTemp(0).Fields(strField).Value = vntTxt Then
                                                        intCommand = 0
                                                    Else
                                                        rstTemp(0).Fields(strField).Value = vntTxt
                                                    End If
                                                End If
                                            End If
                                        End If
                                End Select
                        End Select

                        ' Update runs even when nothing differed, but only a real change sets
                        ' intChange and calls Change_End; the result of Change_End is not used.
                        If objRecordset.Update(rstTemp(0)) Then
                            If intCommand = -1 Then
                                frm.intChange = True
                                If Change_End(frm, intTool, lngUID, lngMID) Then
                                End If
                            End If
                        Else
                            ' A failed save is logged, its pending edits are cancelled and False
                            ' is returned, so no sibling control is refreshed.
                            Log(1, objRecordset.Exception, EventLogEntryType.Warning)
                            objRecordset.CancelUpdate(rstTemp(0))
                            Return False
                        End If
                    End If
                Catch exErr As Exception
                    ' Any exception from the field work is logged and ends the call with False
                    ' before the sibling loop.
                    Log(2, exErr.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Runs on every path after a successful Open, including the early Return False
                    ' ones, so the stream left open by a failed image load is closed and the
                    ' recordset is always released.
                    If objStream IsNot Nothing AndAlso objStream.State = ADODB.ObjectStateEnum.adStateOpen Then objStream.Close()
                    objRecordset.Close(rstTemp(0))
                End Try
            Else
                ' If the row cannot be opened, the wrapper's exception text is logged and no
                ' control is changed.
                Log(3, objRecordset.Exception, EventLogEntryType.Warning)
                Return False
            End If

            ' Held False for the whole loop, because each assignment below can raise the target
            ' control's own change events.
            frm.blnShown = False

            ' A control counts as a copy when it matches on bytKub, table, record and field; UID
            ' and MID are not compared. ctlRecord is reused and overwritten on each pass, and
            ' intTab is taken from the matching control because it may sit on another tab page.
            For i = 0 To frm.ControlArray_Count - 1
                If Not intInd = i Then
                    frm.ControlArray_Get(i, ctlRecord)
                    If bytKub = ctlRecord.bytKub And lngTbl = ctlRecord.lngTbl And lngRec = ctlRecord.lngRec And lngFie = ctlRecord.lngFie Then
                        intTab = ctlRecord.intTab
                        Select Case ctlRecord.strCon
                            ' Checkbox copies are left as they are, since vntTxt holds a CheckItem
                            ' rather than a displayable value.
                            Case "checkbox"
                            Case "combo_edit"
                                ' Controls are looked up on their tab page by name, formed from
                                ' their kind followed by their array index.
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), ComboBox)
                                    .Text = vntTxt
                                End With
                            Case "datacombo"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), ComboBox)
                                    .Text = vntTxt
                                End With
                            Case "imdate"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), DateTimePicker)
                                    ' An empty value unchecks the picker and leaves its date as it
                                    ' was; otherwise the picker is checked and set.
                                    If vntTxt = Nothing Then
                                        .Checked = False
                                    Else
                                        .Checked = True
                                        .Value = vntTxt
                                    End If
                                End With
                            Case "imdate_imtime"
                                ' The composite kind is two pickers, named imdate and imtime with
                                ' the same index, and both receive the same value.
                                With CType(frm.TabControl2.TabPages(intTab).Controls("imdate" & i), DateTimePicker)
                                    If vntTxt = Nothing Then
                                        .Checked = False
                                    Else
                                        .Checked = True
                                        .Value = vntTxt
                                    End If
                                End With
                                With CType(frm.TabControl2.TabPages(intTab).Controls("imtime" & i), DateTimePicker)
                                    If vntTxt = Nothing Then
                                        .Checked = False
                                    Else
                                        .Checked = True
                                        .Value = vntTxt
                                    End If
                                End With
                            Case "immask"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), MaskedTextBox)
                                    .Text = vntTxt
                                End With
                            Case "imnumber"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), NumericUpDown)
                                    ' The number box also has a companion checkbox with the same
                                    ' index, which is checked whenever the value is not empty.
                                    .Value = vntTxt
                                End With
                                With CType(frm.TabControl2.TabPages(intTab).Controls("checkbox" & i), CheckBox)
                                    If vntTxt = Nothing Then
                                        .Checked = False
                                    Else
                                        .Checked = True
                                    End If
                                End With
                            Case "imtext"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), TextBox)
                                    .Text = vntTxt
                                End With
                            Case "imtext_command"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), TextBox)
                                    .Text = vntTxt
                                End With
                            Case "imtext_multi"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), TextBox)
                                    .Text = vntTxt
                                End With
                            Case "imtext_multi_command"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), TextBox)
                                    .Text = vntTxt
                                End With
                            Case "imtime"
                                With CType(frm.TabControl2.TabPages(intTab).Controls(ctlRecord.strCon & i), DateTimePicker)
                                    If vntTxt = Nothing Then
                                        .Checked = False
                                    Else
                                        .Checked = True
                                        .Value = vntTxt
                                    End If
                                End With
                            Case "ole_command"
                                ' The image file just stored for intInd is copied over the temp
                                ' file of control i, so each copy converts its own file.
                                System.IO.File.Copy(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls", System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & i & ".xls", True)
                                ' On success, the JPEG produced for temp i is loaded into the
                                ' picture box inside the panel for that index.
                                If ExcelToShape("temp" & i) Then
                                    With CType(frm.TabControl2.TabPages(intTab).Controls("ole_panel" & i), Panel)
                                        With CType(.Controls(ctlRecord.strCon & i), PictureBox)
                                            .Load(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & i & ".jpg")
                                        End With
                                    End With
                                    With CType(frm.TabControl2.TabPages(intTab).Controls("ole_label" & i), Label)
                                        If .Visible = True Then
                                            .Visible = False
                                        End If
                                    End With
                                Else
                                    ' On failure, any existing picture is disposed and cleared
                                    ' rather than left stale; the placeholder label is hidden in
                                    ' both cases.
                                    With CType(frm.TabControl2.TabPages(intTab).Controls("ole_panel" & i), Panel)
                                        With CType(.Controls(ctlRecord.strCon & i), PictureBox)
                                            If .Image IsNot Nothing Then
                                                .Image.Dispose()
                                                .Image = Nothing
                                            End If
                                        End With
                                    End With
                                    With CType(frm.TabControl2.TabPages(intTab).Controls("ole_label" & i), Label)
                                        If .Visible = True Then
                                            .Visible = False
                                        End If
                                    End With
                                End If
                        End Select
                    End If
                End If
            Next

            frm.blnShown = True

            ' True is also returned when no row matched, since only the failure paths above return
            ' False.
            Return True

        End If

    End Function

End Module
