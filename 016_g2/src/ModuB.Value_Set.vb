' Turns a raw field value into its display text and sets which command buttons a form shows.
' Value_Set picks a conversion from the thousands group of the field number. For groups 2, 6 and 7
' it reads one s_0001 row keyed by all four arguments. That row's vch020 selects a long date or
' time string, or a mask taken from tex010, and other groups pass the value through. Lookup and
' conversion errors are logged, and the code then falls back to the value itself. mode_button
' reads two option groups on a late-bound form and toggles Command_Renamed visibility.
Partial Module ModuB

    ''' <summary>
    ''' Returns the formatted text, or the value itself when no rule matches or something fails.
    ''' Groups 6 and 7 still adjust that fallback. The ByRef arguments are only read, never
    ''' assigned.
    ''' </summary>
    Public Function Value_Set(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByVal vntVal As Object) As Object

        Dim ado_Rs As New ADODB_Processing.Recordset
        Dim ado_Rss(0) As ADODB.Recordset
        Dim varTyp As Object
        Dim strFormat As String
        Dim strMask As String
        Dim strSQL As String

        ' Integer division gives the group: field 2003 gives 2, 6015 gives 6, and 999 gives 0,
        ' which falls to Case Else.
        Select Case lngFie \ 1000

            Case 2 'date & time conversions
                strSQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & bytKub & " AND int000 = " & lngTbl & " AND int001 = " & lngRec & " AND int002 = " & lngFie
                ' Open reports failure by returning False and leaves the reason in
                ' ado_Rs.Exception, which the Else branch logs as a warning.
                If ado_Rs.Open(My.Settings.ADODB_ConnectionClass, ado_Rss(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If Not ado_Rss(0).BOF And Not ado_Rss(0).EOF Then
                            If Not IsDBNull(ado_Rss(0).Fields("vch020").Value) Then
                                Select Case Trim(ado_Rss(0).Fields("vch020").Value)
                                    Case "imdate"
                                        ' CDate throws when vntVal is not a date. The Catch logs
                                        ' it and execution reaches the pass-through below. A
                                        ' Return inside Try still runs Finally, so the recordset
                                        ' is closed on every path.
                                        Return CDate(vntVal).ToLongDateString
                                    Case "imtime"
                                        Return CDate(vntVal).ToLongTimeString
                                End Select
                            End If
                        End If
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                    Finally
                        ado_Rs.Close(ado_Rss(0))
                    End Try
                Else
                    Log(2, ado_Rs.Exception, EventLogEntryType.Warning)
                End If
                ' Reached when there is no row, vch020 is null or unrecognised, the open fails, or
                ' conversion throws. The value is kept unchanged.
                varTyp = vntVal

            Case 6, 7 '"85.52" =====> "8,552,00" ----- "nn,nnn.nn" <=====> "nn­,nnn.nn"

                strSQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & bytKub & " AND int000 = " & lngTbl & " AND int001 = " & lngRec & " AND int002 = " & lngFie
                If ado_Rs.Open(My.Settings.ADODB_ConnectionClass, ado_Rss(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If Not ado_Rss(0).BOF And Not ado_Rss(0).EOF Then
                            If Not IsDBNull(ado_Rss(0).Fields("vch020").Value) Then
                                If Trim(ado_Rss(0).Fields("vch020").Value) = "immask" Then
                                    If Not IsDBNull(ado_Rss(0).Fields("tex010").Value) Then
                                        strMask = Trim(ado_Rss(0).Fields("tex010").Value)
                                        ' The text PropertyGet returns from the stored mask
                                        ' becomes the mask pattern applied below.
                                        strFormat = PropertyGet(strMask, "format")
                                        Select Case lngTbl
                                            Case 40, 50, 51
                                                ' For tables 40, 50 and 51, a record number that is
                                                ' a whole thousand, such as 3000, goes through the
                                                ' Spread mask cell. Any other, such as 3005, uses a
                                                ' MaskedTextBox like every other table.
                                                If lngRec Mod 1000 > 0 Then
                                                    Dim MaskedText As New System.Windows.Forms.MaskedTextBox
                                                    MaskedText.Mask = strFormat
                                                    MaskedText.Text = vntVal
                                                    varTyp = MaskedText.Text
                                                    ' Spaces left in the masked text are stripped from
                                                    ' the returned string.
                                                    Return varTyp.Replace(" ", "")
                                                Else
                                                    Dim CellType As New FarPoint.Win.Spread.CellType.MaskCellType
                                                    CellType.Mask = strFormat
                                                    varTyp = CellType.Format(vntVal)
                                                    ' Unfilled positions show as the cell's mask
                                                    ' character, so every occurrence of it is removed.
                                                    Return varTyp.Replace(CellType.MaskChar, "")
                                                End If
                                            Case Else
                                                Dim MaskedText As New System.Windows.Forms.MaskedTextBox
                                                MaskedText.Mask = strFormat
                                                MaskedText.Text = vntVal
                                                varTyp = MaskedText.Text
                                                Return varTyp.Replace(" ", "")
                                        End Select
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                    Finally
                        ado_Rs.Close(ado_Rss(0))
                    End Try
                Else
                    Log(4, ado_Rs.Exception, EventLogEntryType.Warning)
                End If
                ' Reached only when no mask was applied. An empty value (Len 0) is returned as is.
                If Len(vntVal) Then
                    ' A value starting with ' or = gets one more apostrophe in front, so "=A1"
                    ' becomes "'=A1".
                    Select Case Left(vntVal, 1)
                        Case "'", "="
                            varTyp = "'" & vntVal
                        Case Else
                            varTyp = vntVal
                    End Select

                    ' Each CR+LF pair collapses to a single LF, so "a" CR LF "b" becomes "a" LF
                    ' "b".
                    While InStr(varTyp, vbCrLf)
                        varTyp = Left(varTyp, InStr(varTyp, vbCrLf) - 1) & vbLf & Mid(varTyp, InStr(varTyp, vbCrLf) + 2)
                    End While

                    ' Any lone CR left over is overwritten in place with LF. After both loops, LF
                    ' is the only line break in the value.
                    While InStr(varTyp, vbCr)
                        Mid(varTyp, InStr(varTyp, vbCr), 1) = vbLf
                    End While
                Else
                    varTyp = vntVal
                End If

            Case Else
                varTyp = vntVal

        End Select
        Return varTyp
    End Function


    ''' <summary>
    ''' frm is late-bound and must expose RadioButtonArray, Option_Renamed and Command_Renamed with
    ''' indexes 10 and 20 to 25. Only state 1 of the first group changes anything. States 0 and 2
    ''' leave the buttons as they are.
    ''' </summary>
    Public Sub mode_button(ByRef frm)

        Select Case Option_Value_Get(frm.RadioButtonArray)

            Case 0

            Case 1
                ' Option 0 shows only button 10 of this set. Option 1 hides 10, 23 and 24 and
                ' shows 20, 21, 22 and 25.
                Select Case Option_Value_Get(frm.Option_Renamed)

                    Case 0
                        'Μόνο περιοχή εργασίας
                        '
                        'Εμφάνιση εντολών - εμφάνιση οθόνης
                        frm.Command_Renamed(10).Visible = True
                        frm.Command_Renamed(20).Visible = False
                        frm.Command_Renamed(21).Visible = False
                        frm.Command_Renamed(22).Visible = False
                        frm.Command_Renamed(23).Visible = False
                        frm.Command_Renamed(24).Visible = False
                        frm.Command_Renamed(25).Visible = False

                    Case 1
                        'Αν έχει επιλεγεί οθόνη με Μενού Εργαλειολοίπα
                        '
                        'Εμφάνιση εντολών - εξαφάνιση οθόνης
                        frm.Command_Renamed(10).Visible = False
                        frm.Command_Renamed(20).Visible = True
                        frm.Command_Renamed(21).Visible = True
                        frm.Command_Renamed(22).Visible = True
                        frm.Command_Renamed(23).Visible = False
                        frm.Command_Renamed(24).Visible = False
                        frm.Command_Renamed(25).Visible = True

                End Select

            Case 2

        End Select

    End Sub

End Module
