' Turns a stored bit-mask or single-bit value into worksheet output, using a field description
' looked up by kind, table, record and field numbers. Out_tin reads the description row and splits
' its semicolon-separated option labels. It then either writes the labels selected by the value
' into one cell, or walks the options across cells and passes each mark to Out_tinOut. Form-wide
' settings in PropertyArray choose the layout, the marking rule and the step between cells.
Imports ADODB

Partial Module ModuB

    ''' <summary>
    ''' Returns True after writing, and also when there is nothing to write (no row, a failed sin000
    ''' test, or no labels). Returns False only after a recordset, Out_tinOut or runtime failure.
    ''' </summary>
    Function Out_tin(ByRef frm As Object, ByVal DataValue As Object, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef strException As String) As Boolean

        Dim objRecordset As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim Rs(0) As Recordset
        Dim strType As String
        Dim strText As String
        Dim strMode As String
        Dim shtRaz As Short
        Dim strOut As String = ""
        Dim strValue As String
        Dim shtCh As Short
        Dim lngColTmp As Integer
        Dim lngRowTmp As Integer
        Dim ex As Exception
        Dim strCom As String

        strCom = "s_0001"
        ' The four numeric keys are concatenated straight into the WHERE clause, and only the
        ' first returned row is used.
        strCom = SQL_SELECT_FROM(strCom) &
             " WHERE tin000 = " & bytKub &
             " AND int000 = " & lngTbl &
             " AND int001 = " & lngRec &
             " AND int002 = " & lngFie

        Dim blnRes As Boolean

        ' If the open fails, the Else branch logs the wrapper's Exception text and returns False
        ' without entering the Try block.
        blnRes = objRecordset.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strCom, 0, LockTypeEnum.adLockReadOnly, -1)
        If blnRes = True Then
            Try
                If Not Rs(0).BOF And Not Rs(0).EOF Then
                    ' Visual Basic treats True numerically as -1, so the row is processed when
                    ' sin000 is greater than -1.
                    If Rs(0).Fields("sin000").Value > True Then
                        strType = Trim(CStr(Rs(0).Fields("vch020").Value))
                        strText = Trim(CStr(Rs(0).Fields("tex010").Value))

                        With frm
                            Select Case strType
                                Case "checkbox"
                                    ' Each label ending in ';' is bit shtRaz, counted from 0, and
                                    ' text after the last ';' is ignored. For "A;B;C;" and
                                    ' DataValue 5 (bits 0 and 2), strOut becomes "AC" and shtRaz
                                    ' ends at 3.
                                    strValue = PropertyGet(strText, "value")
                                    Do While InStr(strValue, ";") > 0
                                        strMode = Left(strValue, InStr(strValue, ";") - 1)
                                        If DataValue And (2 ^ shtRaz) Then
                                            strOut = strOut & strMode
                                        End If
                                        shtRaz = shtRaz + 1
                                        strValue = Mid(strValue, InStr(strValue, ";") + 1)
                                    Loop
                                Case "combo"
                                    ' A combo keeps the label whose bit value equals DataValue
                                    ' exactly, so DataValue 2 selects the second label. Zero or
                                    ' several bits match none, though shtRaz still counts every
                                    ' label.
                                    strValue = PropertyGet(strText, "value")
                                    Do While InStr(strValue, ";") > 0
                                        strMode = Left(strValue, InStr(strValue, ";") - 1)
                                        If DataValue = (2 ^ shtRaz) Then
                                            strOut = strMode
                                        End If
                                        shtRaz = shtRaz + 1
                                        strValue = Mid(strValue, InStr(strValue, ";") + 1)
                                    Loop
                            End Select
                        End With

                        ' shtRaz now holds the label count, so with no complete label nothing is
                        ' written.
                        If shtRaz > 0 Then
                            Select Case PropertyArray(Property_Class.P_Form_TableRotation).lngDat
                                Case RotationType.ROW
                                    ' The working copies move with each option while lngRow and
                                    ' lngCol keep the starting cell.
                                    lngRowTmp = lngRow
                                    lngColTmp = lngCol
                                    Do While shtCh < shtRaz
                                        Select Case PropertyArray(Property_Class.P_Form_CompositFieldMemberRotation).lngDat
                                            ' In this mode the rule is inverted: an option is
                                            ' marked when its bit is clear, and for a combo only
                                            ' when DataValue is nonzero.
                                            Case Property_ComboboxMemberRotationType.DOWN_ROW
                                                Select Case strType
                                                    Case "checkbox"
                                                        If (DataValue And (2 ^ shtCh)) = 0 Then
                                                            If Not Out_tinOut(wSheetExcel, wRangeExcel, lngColTmp, lngRowTmp, strException) Then
                                                                ' A False from Out_tinOut skips the remaining
                                                                ' options, and the Finally block still closes the
                                                                ' recordset.
                                                                Out_tin = False
                                                                Exit Function
                                                            End If
                                                        End If
                                                    Case "combo"
                                                        If CBool(DataValue) Then
                                                            If (DataValue And (2 ^ shtCh)) = 0 Then
                                                                If Not Out_tinOut(wSheetExcel, wRangeExcel, lngColTmp, lngRowTmp, strException) Then
                                                                    Out_tin = False
                                                                    Exit Function
                                                                End If
                                                            End If
                                                        End If
                                                End Select
                                            Case Else
                                                If DataValue And (2 ^ shtCh) Then
                                                    If Not Out_tinOut(wSheetExcel, wRangeExcel, lngColTmp, lngRowTmp, strException) Then
                                                        Out_tin = False
                                                        Exit Function
                                                    End If
                                                End If
                                        End Select

                                        ' TO_RIGHT adds the offset to the row copy and TO_LEFT
                                        ' adds it to the column copy. Any other direction leaves
                                        ' every mark on the same cell.
                                        Select Case PropertyArray(Property_Class.P_Form_HorizontalDirection).lngDat
                                            Case HorizontalDirectionType.TO_RIGHT
                                                lngRowTmp = lngRowTmp + PropertyArray(Property_Class.P_Form_HorizontalOffset).lngDat
                                            Case HorizontalDirectionType.TO_LEFT
                                                lngColTmp = lngColTmp + PropertyArray(Property_Class.P_Form_HorizontalOffset).lngDat
                                        End Select

                                        shtCh = shtCh + 1
                                    Loop

                                Case RotationType.COLUMN
                                    ' Column layout puts the joined or selected label text into
                                    ' the single starting cell.
                                    wSheetExcel.Cells(lngRow, lngCol).Value = strOut

                            End Select
                        End If
                    End If
                End If
            Catch ex
                ' Runtime errors from field reads or cell writes are logged, returned through
                ' strException and make the result False.
                Call Log(ProjectEnum.ExceptionID, ex.Message, EventLogEntryType.Error)
                strException = ex.Message

                Out_tin = False
                Exit Function
            Finally
                ' Finally runs on every exit from the Try block, including the early Exit Function
                ' paths.
                objRecordset.Close(Rs(0))
            End Try
        Else
            Call Log(ProjectEnum.AdoRecordsetError, objRecordset.Exception, EventLogEntryType.Warning)
            strException = objRecordset.Exception
            Out_tin = False
            Exit Function
        End If

        Out_tin = True
        Exit Function
    End Function

End Module
