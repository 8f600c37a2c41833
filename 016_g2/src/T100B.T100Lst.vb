' Keeps per-machine state in table s_0009 and fills a form's list view from tables s_0000 and
' s_0001. Both are keyed by strKey: its second character is read as a tin000 number, and the text
' from the third character on is read as an int000 (or int003) number. T100TreGak writes the state
' while holding a lock taken on s_0000 for the key's second character, and releases that lock
' after its Select Case. T100Lst reads the header row in s_0000, adds one list item for each
' s_0001 row that passes the combo-box filter, then selects the item recorded in the machine's
' s_0009 row, using T100LstSub to skip duplicate names and T100Like as the filter. Failures are
' logged through GlobB.Log with a numeric code that differs at each site within a method, and each
' opened recordset is closed in a Finally block.
Partial Module T100B
    ''' <summary>
    ''' Records a state value in the calling machine's s_0009 rows. With strKey "A312", the lock and
    ''' tin000 use "3" and int000 uses 12. A sin010 of 0 only updates sin010 on an existing row, and
    ''' 1 updates the row or inserts it. A value of 2 ignores the per-key row and upserts the row
    ''' with tin000 0 and int000 -1, storing the key itself as sin010 = 3 and int010 = 12. Any other
    ''' value touches no row but still locks and unlocks.
    ''' </summary>
    Public Sub T100TreGak( _
  ByRef frm As T100F, _
  ByRef strKey As String, _
  ByRef sin010 As Short _
  )
        Dim clsTool As New Common.Tool
        Dim clsADORc As New ADODB_Processing.Recordset
        Dim adoRss(1) As ADODB.Recordset
        Dim strSQL As String
        ' R, RR and TC carry the log code, message and severity passed to GlobB.Log at each
        ' failure site.
        Dim R As Integer
        Dim RR As String
        Dim TC As System.Diagnostics.EventLogEntryType

        ' Nothing is read or written unless the lock succeeds; a refused lock is logged as code 15
        ' and the whole Select is skipped.
        If clsTool.Lock( _
          My.Settings.ADODB_ConnectionClass, _
          "s_0000", _
          Mid(strKey, 2, 1)) = True Then
            Select Case sin010
                Case 0
                    ' Val yields 0 for a non-numeric part, so a malformed key queries tin000 0 or
                    ' int000 0 instead of raising.
                    strSQL = _
                      ModuB.SQL_SELECT_FROM("s_0009") & _
                      " WHERE vch000 = '" & System.Environment.MachineName & "'" & _
                      " AND tin000 = " & Val(Mid(strKey, 2, 1)) & _
                      " AND int000 = " & Val(Mid(strKey, 3))
                    ' A dynamic cursor with optimistic locking lets the found row be edited in
                    ' place and saved through clsADORc.Update.
                    If clsADORc.Open( _
                      My.Settings.ADODB_ConnectionClass, _
                      adoRss(1), _
                      strSQL, _
                      ADODB.CursorTypeEnum.adOpenDynamic, _
                      ADODB.LockTypeEnum.adLockOptimistic _
                      ) = True Then
                        Try
                            ' An empty result means this machine has no row for the key, and case
                            ' 0 then leaves the table unchanged.
                            If (Not adoRss(1).BOF And Not adoRss(1).EOF) Then
                                adoRss(1).Fields("sin010").Value = sin010
                                If clsADORc.Update(adoRss(1)) = False Then
                                    R = 1
                                    RR = clsADORc.Exception
                                    TC = EventLogEntryType.Warning
                                    GlobB.Log(R, RR, TC)
                                    ' CancelUpdate discards the pending edit before the Finally
                                    ' block closes the recordset.
                                    clsADORc.CancelUpdate(adoRss(1))
                                End If
                            End If
                        Catch ex As Exception
                            ' Exceptions are logged as Error, while failed helper calls are logged
                            ' as Warning with the helper's own message.
                            R = 2
                            RR = ex.Message
                            TC = EventLogEntryType.Error
                            GlobB.Log(R, RR, TC)
                        Finally
                            ' Runs on both paths, so the recordset is released before the lock is.
                            clsADORc.Close(adoRss(1))
                        End Try
                    Else
                        ' Open failed, so there is nothing to close; control still reaches the
                        ' unlock below.
                        R = 3
                        RR = clsADORc.Exception
                        TC = EventLogEntryType.Warning
                        GlobB.Log(R, RR, TC)
                    End If
                Case 1
                    strSQL = _
                      ModuB.SQL_SELECT_FROM("s_0009") & _
                      " WHERE vch000 = '" & System.Environment.MachineName & "'" & _
                      " AND tin000 = " & Val(Mid(strKey, 2, 1)) & _
                      " AND int000 = " & Val(Mid(strKey, 3))
                    If clsADORc.Open( _
                      My.Settings.ADODB_ConnectionClass, _
                      adoRss(1), _
                      strSQL, _
                      ADODB.CursorTypeEnum.adOpenDynamic, _
                      ADODB.LockTypeEnum.adLockOptimistic _
                      ) = True Then
                        Try
                            If (Not adoRss(1).BOF And Not adoRss(1).EOF) Then
                                adoRss(1).Fields("sin010").Value = sin010
                                If clsADORc.Update(adoRss(1)) = False Then
                                    R = 4
                                    RR = clsADORc.Exception
                                    TC = EventLogEntryType.Warning
                                    GlobB.Log(R, RR, TC)
                                    clsADORc.CancelUpdate(adoRss(1))
                                End If
                            Else
                                ' When no row exists yet, one is inserted carrying the full key,
                                ' so later calls with 0 or 1 find it.
                                If clsADORc.AddNew(adoRss(1)) = True Then
                                    adoRss(1).Fields("vch000").Value = System.Environment.MachineName
                                    ' Unlike the Val used in the query, CShort and CInt throw on a
                                    ' non-numeric key part; that exception is caught below and
                                    ' logged as code 7.
                                    adoRss(1).Fields("tin000").Value = CShort(Mid(strKey, 2, 1))
                                    adoRss(1).Fields("int000").Value = CInt(Mid(strKey, 3))
                                    adoRss(1).Fields("sin010").Value = sin010
                                    If clsADORc.Update(adoRss(1)) = False Then
                                        R = 5
                                        RR = clsADORc.Exception
                                        TC = EventLogEntryType.Warning
                                        GlobB.Log(R, RR, TC)
                                        clsADORc.CancelUpdate(adoRss(1))
                                    End If
                                Else
                                    R = 6
                                    RR = clsADORc.Exception
                                    TC = EventLogEntryType.Warning
                                    GlobB.Log(R, RR, TC)
                                End If
                            End If
                        Catch ex As Exception
                            R = 7
                            RR = ex.Message
                            TC = EventLogEntryType.Error
                            GlobB.Log(R, RR, TC)
                        Finally
                            clsADORc.Close(adoRss(1))
                        End Try
                    Else
                        R = 8
                        RR = clsADORc.Exception
                        TC = EventLogEntryType.Warning
                        GlobB.Log(R, RR, TC)
                    End If
                Case 2
                    ' Case 2 targets the machine's row with tin000 0 and int000 -1, whatever the
                    ' key.
                    strSQL = _
                      ModuB.SQL_SELECT_FROM("s_0009") & _
                      " WHERE vch000 = '" & System.Environment.MachineName & "'" & _
                      " AND tin000 = 0" & _
                      " AND int000 = -1"
                    If clsADORc.Open( _
                      My.Settings.ADODB_ConnectionClass, _
                      adoRss(1), _
                      strSQL, _
                      ADODB.CursorTypeEnum.adOpenDynamic, _
                      ADODB.LockTypeEnum.adLockOptimistic _
                      ) = True Then
                        Try
                            If (Not adoRss(1).BOF And Not adoRss(1).EOF) Then
                                ' Here the key goes into the row's values rather than its lookup
                                ' columns: the second character becomes sin010 and the remainder
                                ' becomes int010.
                                adoRss(1).Fields("sin010").Value = CShort(Mid(strKey, 2, 1))
                                adoRss(1).Fields("int010").Value = CInt(Mid(strKey, 3))
                                If clsADORc.Update(adoRss(1)) = False Then
                                    R = 9
                                    RR = clsADORc.Exception
                                    TC = EventLogEntryType.Warning
                                    GlobB.Log(R, RR, TC)
                                    clsADORc.CancelUpdate(adoRss(1))
                                End If
                            Else
                                If clsADORc.AddNew(adoRss(1)) = True Then
                                    adoRss(1).Fields("vch000").Value = System.Environment.MachineName
                                    ' The fixed lookup values match the WHERE clause above, so the
                                    ' inserted row is the one found on the next call.
                                    adoRss(1).Fields("tin000").Value = 0
                                    adoRss(1).Fields("int000").Value = -1
                                    adoRss(1).Fields("sin010").Value = CShort(Mid(strKey, 2, 1))
                                    adoRss(1).Fields("int010").Value = CInt(Mid(strKey, 3))
                                    If clsADORc.Update(adoRss(1)) = False Then
                                        R = 10
                                        RR = clsADORc.Exception
                                        TC = EventLogEntryType.Warning
                                        GlobB.Log(R, RR, TC)
                                        clsADORc.CancelUpdate(adoRss(1))
                                    End If
                                Else
                                    R = 11
                                    RR = clsADORc.Exception
                                    TC = EventLogEntryType.Warning
                                    GlobB.Log(R, RR, TC)
                                End If
                            End If
                        Catch ex As Exception
                            R = 12
                            RR = ex.Message
                            TC = EventLogEntryType.Error
                            GlobB.Log(R, RR, TC)
                        Finally
                            clsADORc.Close(adoRss(1))
                        End Try
                    Else
                        R = 13
                        RR = clsADORc.Exception
                        TC = EventLogEntryType.Warning
                        GlobB.Log(R, RR, TC)
                    End If
            End Select
            ' The lock is released after whichever case ran; a failed unlock is only logged, as
            ' code 14.
            If clsTool.UnLock( _
              My.Settings.ADODB_ConnectionClass, _
              "s_0000", _
              Mid(strKey, 2, 1)) = True Then
            Else
                R = 14
                RR = clsTool.Exception
                TC = EventLogEntryType.Warning
                GlobB.Log(R, RR, TC)
            End If
        Else
            R = 15
            RR = clsTool.Exception
            TC = EventLogEntryType.Warning
            GlobB.Log(R, RR, TC)
        End If
    End Sub
    ''' <summary>
    ''' Fills frm.ListView(0) with the s_0001 rows that belong to the s_0000 header row for strKey,
    ''' optionally filtered by the text in Combo(0) over the field chosen in Combo(1). The list is
    ''' not cleared here: items are appended, and an item is skipped when one with the same Name is
    ''' already present. If the header row is missing, nothing is added. When intMode is 0, the item
    ''' recorded in the machine's s_0009 row is then selected.
    ''' </summary>
    Public Sub T100Lst( _
      ByRef frm As T100F, _
      ByRef intMode As Short, _
      ByRef strKey As String _
      )
        Dim clsADORc As New ADODB_Processing.Recordset
        Dim adoRss(2) As ADODB.Recordset
        Dim strSQL As String
        Dim R As Integer
        Dim RR As String
        Dim TC As System.Diagnostics.EventLogEntryType
        Dim bytType As Byte
        Dim intKindI As Integer
        Dim intText As Integer
        Dim intNo As Short
        Dim strText As String
        ' Initialised because the Select below assigns it only for field numbers 0, 2 and 3.
        Dim strFind As String = ""
        Dim strText010 As String
        Dim strKey010 As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim strName As String
        Dim intField As Integer
        Dim clsCI As ModuB.ComboItem
        Dim strKeyC As String
        Dim intFieldC As Short

        ' The filter text and field number are read once, before any query, and apply to every
        ' row.
        strKeyC = Trim(frm.Combo(0).Text)
        ' With nothing selected the field stays -1, which turns the filter off; otherwise the
        ' field is the selected ComboItem's Number, not its index.
        If frm.Combo(1).SelectedIndex = -1 Then
            intFieldC = frm.Combo(1).SelectedIndex
        Else
            Dim objTemp As Object = frm.Combo(1).SelectedItem
            clsCI = If(objTemp Is Nothing, Nothing, CType(objTemp, ModuB.ComboItem))
            intFieldC = clsCI.Number
        End If

        With frm.ListView(0)
            strSQL = _
              ModuB.SQL_SELECT_FROM("s_0000") & _
              " WHERE tin000 = " & Val(Mid(strKey, 2, 1)) & _
              " AND int000 = " & Val(Mid(strKey, 3))
            ' A forward-only, read-only cursor is enough because each recordset is read once, in
            ' order.
            If clsADORc.Open( _
              My.Settings.ADODB_ConnectionClass, _
              adoRss(0), _
              strSQL, _
              ADODB.CursorTypeEnum.adOpenForwardOnly, _
              ADODB.LockTypeEnum.adLockReadOnly _
              ) = True Then
                Try
                    If (Not adoRss(0).BOF And Not adoRss(0).EOF) Then
                        ' The header row's vch010 is repeated in subitem 4 of every item.
                        strText010 = adoRss(0).Fields("vch010").Value
                        ' Child rows link to the header through int003, which holds the key's
                        ' numeric part, and are ordered so items appear by int000, int001, int002.
                        strSQL = _
                          ModuB.SQL_SELECT_FROM("s_0001") & _
                          " WHERE tin000 = " & Val(Mid(strKey, 2, 1)) & _
                          " AND int003 = " & Val(Mid(strKey, 3)) & _
                          " ORDER BY int000, int001, int002"
                        If clsADORc.Open( _
                          My.Settings.ADODB_ConnectionClass, _
                          adoRss(1), _
                          strSQL, _
                          ADODB.CursorTypeEnum.adOpenForwardOnly, _
                          ADODB.LockTypeEnum.adLockReadOnly _
                          ) = True Then
                            Try
                                ' When MoveFirst returns False the loop is skipped, so an empty
                                ' result adds nothing.
                                If clsADORc.MoveFirst(adoRss(1)) = True Then
                                    While adoRss(1).EOF = False
                                        bytType = adoRss(1).Fields("tin000").Value
                                        intKindI = adoRss(1).Fields("int000").Value
                                        intText = adoRss(1).Fields("int001").Value
                                        intField = adoRss(1).Fields("int002").Value
                                        strText = adoRss(1).Fields("vch010").Value
                                        ' The name is built before intNo is incremented. With
                                        ' strKey "A312" the first item is "A0" and the next "A1";
                                        ' rows that fail the filter do not advance the counter.
                                        strName = Left(strKey, 1) & intNo
                                        ' No filtering takes place when the text is empty or no
                                        ' field is chosen.
                                        If Len(strKeyC) = 0 Or intFieldC = -1 Then
                                            intNo += 1
                                            Item = New System.Windows.Forms.ListViewItem
                                            Item.Name = strName
                                            Item.Text = strText
                                            ' By SubItems index: 1 is blank, 2 kind text, 3
                                            ' control text, 4 header vch010, 5 to 10 blank, and 11
                                            ' to 14 hold the row's tin000, int000, int001 and
                                            ' int002 as strings.
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add( _
                                              ModuB.Kind_Get(adoRss(1).Fields("sin000").Value) _
                                              )
                                            Item.SubItems.Add( _
                                              ModuB.Control_Get(adoRss(1).Fields("vch020").Value) _
                                              )
                                            Item.SubItems.Add(strText010)
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add("")
                                            Item.SubItems.Add(CStr(bytType))
                                            Item.SubItems.Add(CStr(intKindI))
                                            Item.SubItems.Add(CStr(intText))
                                            Item.SubItems.Add(CStr(intField))
                                            ' Image keys count tin000 from 1: a tin000 of 0 uses
                                            ' "r1".
                                            Item.ImageKey = "r" & CStr(bytType + 1)
                                            ' The item is added only when no item already has this
                                            ' Name, so a repeat call over a filled list adds
                                            ' nothing for names already present.
                                            If T100LstSub(strName, .Items) = True Then
                                            Else
                                                .Items.Add(Item)
                                            End If
                                        Else
                                            ' Field numbers 0, 2 and 3 search the values shown at
                                            ' those column positions (item text, kind, control);
                                            ' number 1, the blank column, has no case.
                                            Select Case intFieldC
                                                Case 0
                                                    strFind = strText
                                                Case 2
                                                    strFind = ModuB.Kind_Get(adoRss(1).Fields("sin000").Value)
                                                Case 3
                                                    strFind = ModuB.Control_Get(adoRss(1).Fields("vch020").Value)
                                            End Select
                                            ' The key is wrapped in "*", so with a key of "ab" the
                                            ' pattern is "*ab*" and any field containing "ab"
                                            ' matches; wildcard characters typed into Combo(0)
                                            ' keep their Like meaning.
                                            If T100Like(strFind, "*" & strKeyC & "*") Then
                                                intNo += 1
                                                Item = New System.Windows.Forms.ListViewItem
                                                Item.Name = strName
                                                Item.Text = strText
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add( _
                                                  ModuB.Kind_Get(adoRss(1).Fields("sin000").Value) _
                                                  )
                                                Item.SubItems.Add( _
                                                  ModuB.Control_Get(adoRss(1).Fields("vch020").Value) _
                                                  )
                                                Item.SubItems.Add(strText010)
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add("")
                                                Item.SubItems.Add(CStr(bytType))
                                                Item.SubItems.Add(CStr(intKindI))
                                                Item.SubItems.Add(CStr(intText))
                                                Item.SubItems.Add(CStr(intField))
                                                Item.ImageKey = "r" & CStr(bytType + 1)
                                                If T100LstSub(strName, .Items) = True Then
                                                Else
                                                    .Items.Add(Item)
                                                End If
                                            End If
                                        End If
                                        ' MoveNext sits outside both filter branches, so every row
                                        ' advances the cursor.
                                        adoRss(1).MoveNext()
                                    End While
                                End If
                            Catch ex As Exception
                                R = 1
                                RR = ex.Message
                                TC = EventLogEntryType.Error
                                GlobB.Log(R, RR, TC)
                            Finally
                                clsADORc.Close(adoRss(1))
                            End Try
                        Else
                            R = 2
                            RR = clsADORc.Exception
                            TC = EventLogEntryType.Warning
                            GlobB.Log(R, RR, TC)
                        End If

                        ' This is read while adoRss(0) is still open, because its Finally runs
                        ' only after this block; the header's int000 selects the machine's s_0009
                        ' row.
                        intKindI = adoRss(0).Fields("int000").Value
                        strSQL = _
                          ModuB.SQL_SELECT_FROM("s_0009") & _
                          " WHERE vch000 = '" & System.Environment.MachineName & "'" & _
                          " AND tin000 = " & Val(Mid(strKey, 2, 1)) & _
                          " AND int000 = " & CStr(intKindI)
                        If clsADORc.Open( _
                          My.Settings.ADODB_ConnectionClass, _
                          adoRss(2), _
                          strSQL, _
                          ADODB.CursorTypeEnum.adOpenForwardOnly, _
                          ADODB.LockTypeEnum.adLockReadOnly _
                          ) = True Then
                            Try
                                If (Not adoRss(2).BOF And Not adoRss(2).EOF) Then
                                    ' The previous selection is restored only in mode 0, and only
                                    ' when int010 holds a value.
                                    If intMode = 0 Then
                                        If IsDBNull(adoRss(2).Fields("int010").Value) = False Then
                                            ' Rebuilds the item-name form, first character plus
                                            ' number: int010 5 with strKey "A312" gives "A5", the
                                            ' name of the sixth row that passed the filter.
                                            strKey010 = Left(strKey, 1) & adoRss(2).Fields("int010").Value
                                            ' Other selected items are cleared, so at most the
                                            ' matching item ends up selected; if no item matches,
                                            ' the list is left with no selection.
                                            For Each Item In .Items
                                                If Item.Name = strKey010 Then
                                                    Item.Selected = True
                                                Else
                                                    If Item.Selected = True Then
                                                        Item.Selected = False
                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                R = 3
                                RR = ex.Message
                                TC = EventLogEntryType.Error
                                GlobB.Log(R, RR, TC)
                            Finally
                                clsADORc.Close(adoRss(2))
                            End Try
                        Else
                            R = 4
                            RR = clsADORc.Exception
                            TC = EventLogEntryType.Warning
                            GlobB.Log(R, RR, TC)
                        End If
                    End If
                Catch ex As Exception
                    R = 5
                    RR = ex.Message
                    TC = EventLogEntryType.Error
                    GlobB.Log(R, RR, TC)
                Finally
                    ' The header recordset is closed last, after both inner queries have used its
                    ' values.
                    clsADORc.Close(adoRss(0))
                End Try
            Else
                R = 6
                RR = clsADORc.Exception
                TC = EventLogEntryType.Warning
                GlobB.Log(R, RR, TC)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Searches items linearly by Name and returns True at the first match. It returns False, the
    ''' Boolean default, when the loop ends without a match, including for an empty collection.
    ''' </summary>
    Public Function T100LstSub( _
      ByVal strName As String, _
      ByVal items As System.Windows.Forms.ListView.ListViewItemCollection _
      ) As Boolean
        For Each Item As System.Windows.Forms.ListViewItem In items
            If Item.Name = strName Then
                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' Applies Visual Basic's Like operator and turns the ArgumentException raised by a malformed
    ''' pattern, such as an unclosed "[" in the filter text, into no match.
    ''' </summary>
    Friend Function T100Like(ByVal strText As String, ByVal strPattern As String) As Boolean
        Try
            Return strText Like strPattern
        Catch ex As ArgumentException
            Return False
        End Try
    End Function
End Module
