' Rebuilds the draggable item labels on the form's tab pages from database rows. It first removes
' every label listed in the form's temporary item array and resets that array. It then picks a
' query by form name and reads the rows forward-only. For each row it creates a Label placed
' relative to the tab page's scroll offset, wires the form's mouse handlers to it and stores the
' row's parameters back into the item array. It also widens the tab page's recorded extent to fit
' the item, and failures are logged with code 1 or 2.
Imports Microsoft.VisualBasic.Compatibility

Partial Module O000B

   Public Sub O000Itm(ByRef frm As Object, ByRef bytToID As Byte)

      Dim shoArrInd As Short
      Dim shoTmpInd As System.Int16
      Dim rst As New ADODB_Processing.Recordset
      Dim fntStyl As FontStyle
      Dim lngIndTmp As Short
      Dim shoTab As System.Int16
      Dim lngLefTmp As Integer
      Dim lngTopTmp As Integer
      Dim typTmpItmPar_New As TmpItem_Parameter = Nothing
      Dim varDat(0) As ADODB.Recordset
      Dim sngFntSiz As Single
      Dim strFnt As String = ""
      Dim strSQL As String = ""
      Dim typTabPagPar_Tmp As TabPage_Parameter = Nothing

      Dim lngErrNum As Integer
      Dim strErrDsc As String
      Dim enuErrTyp As EventLogEntryType

      Dim lbl As Label 'lokale Variable lbl.

      ' Handlers are bound through frm0, which refers to the same object as frm.
      Dim frm0 As Object = frm

      'löschen der Controls newLabel
      For objCnt As Object = 0 To frm.TmpItemArray_Count - 1
         frm.TmpItemArray_Get(objCnt, typTmpItmPar_New)
         ' Only entries with a positive index are looked up; indexes come from lngIndTmp, which is
         ' always the stored value plus one.
         If typTmpItmPar_New.intInd > 0 Then
            shoTab = typTmpItmPar_New.intTab
            ' The label is found by the name built from intInd; if it is missing, lbl is Nothing,
            ' so only the Dispose call is guarded.
            lbl = frm.TabControl2.TabPages(shoTab).Controls("newLabel" & typTmpItmPar_New.intInd.ToString())
            frm.TabControl2.TabPages(shoTab).Controls.Remove(lbl)
            If lbl IsNot Nothing Then lbl.Dispose()
         End If
      Next

      ' Filling restarts with shoArrInd at 0, overwriting the array from its first slot.
      frm.TmpItemArray_ReDim(0)

      With rst

         ' Only J000F and O000F set a query; any other form name leaves strSQL empty and shoTmpInd
         ' at 0.
         Select Case frm.Name

            Case "J000F"
               ' The addition runs before the string concatenation, so intTool 3 with bytToID 1
               ' filters on tin000 = 4.
               strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID & " ORDER BY int002"
               ' shoTmpInd selects the index column: 1 reads int002 and 0 reads int001, the same
               ' columns used for ordering.
               shoTmpInd = 1
            Case "O000F"
               strSQL = SQL_SELECT_FROM("t_1012") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " ORDER BY int001"
               shoTmpInd = 0
         End Select

         If .Open(My.Settings.ADODB_ConnectionClass, varDat(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            Try

               If .MoveFirst(varDat(0)) Then
                  Do While Not varDat(0).EOF

                     ' sin010 is one-based, so a value of 1 addresses TabPages(0).
                     shoTab = varDat(0).Fields("sin010").Value - 1                                                      'aktuelle Index
                     ' For example, int002 = 4 with shoTmpInd 1 gives Format "002", so lngIndTmp
                     ' is 5 and the label is named newLabel5.
                     lngIndTmp = varDat(0).Fields("int" & VB6.Format(shoTmpInd + 1, "000")).Value + 1                 'eindeutiger oberster Index

                     'Hier wird einfach ein control erzeugt bevor es mit dem nächsten verschoben wird
                     'Array-> Listenplatz = reihenfolge in der schleife

                     Dim lbl_new As New Label

                     ' The label is first added to the form and is moved onto its tab page when
                     ' Parent is set below.
                     frm.Controls.Add(lbl_new)
                     lbl = lbl_new

                     'Ereignisroutinen wie die aufgerufen werden, wenn das control bewegt wird
                     With lbl
                        AddHandler .MouseDown, AddressOf frm0.O000F_MouseDown
                        AddHandler .MouseMove, AddressOf frm0.O000F_MouseMove
                        AddHandler .MouseUp, AddressOf frm0.O000F_MouseUp
                     End With

                     'lbl erhält TabPage
                     lbl.Parent = frm.TabControl2.TabPages(shoTab)

                     'X-SCroll-Position abfragen
                     lngLefTmp = frm.TabControl2.TabPages(shoTab).AutoScrollPosition.X

                     'Y-SCroll-Position abfragen
                     lngTopTmp = frm.TabControl2.TabPages(shoTab).AutoScrollPosition.Y

                     lbl.Name = "newLabel" & lngIndTmp.ToString()
                     lbl.AutoSize = False

                     ' AutoScrollPosition is zero or negative when the page is scrolled, so a
                     ' stored left of 120 with X at -50 places the label at 70.
                     lbl.Left = varDat(0).Fields("int020").Value + lngLefTmp
                     lbl.Top = varDat(0).Fields("int021").Value + lngTopTmp
                     lbl.Width = varDat(0).Fields("int022").Value
                     lbl.Height = varDat(0).Fields("int023").Value

                     'FontStyle bestimmen

                     Dim typFntStyl As FontStyle = Nothing
                     ' Style starts with no bits set, so a row with neither flag gives a regular
                     ' font.
                     fntStyl = typFntStyl

                     If varDat(0).Fields("sin020").Value = True Then
                        fntStyl = fntStyl Or FontStyle.Bold
                     End If
                     If varDat(0).Fields("sin021").Value = True Then
                        fntStyl = fntStyl Or FontStyle.Italic
                     End If

                     strFnt = varDat(0).Fields("vch022").Value
                     sngFntSiz = varDat(0).Fields("sin023").Value
                     lbl.Font = New Font(strFnt, sngFntSiz, fntStyl)

                     lbl.Text = varDat(0).Fields("vch010").Value                     'Text des labels
                     ' Tag repeats the index that is encoded in the label's name.
                     lbl.Tag = lngIndTmp

                     ' sin011 = 1 shows the label dark gray; every other value shows it pale
                     ' green.
                     If varDat(0).Fields("sin011").Value = 1 Then
                        lbl.BackColor = Color.DarkGray
                     Else
                        lbl.BackColor = Color.PaleGreen
                     End If

                     lbl.ContextMenuStrip = N100F.P08
                     lbl.Visible = True

                     lbl.BringToFront()
                     ' Only the local reference is cleared; the tab page still holds the label.
                     lbl = Nothing

                     'Parameter nach global Labelarray übertragen

                     typTmpItmPar_New.intInd = lngIndTmp
                     typTmpItmPar_New.intTab = shoTab
                     typTmpItmPar_New.strTxt = varDat(0).Fields("vch010").Value              'Text des Artikels
                     typTmpItmPar_New.sinDsp = varDat(0).Fields("sin011").Value              'Anzeigestatus
                     ' The stored values are the unscrolled database coordinates, not the label's
                     ' on-screen position.
                     typTmpItmPar_New.lngLeft = varDat(0).Fields("int020").Value             'linker Zustand in mm
                     typTmpItmPar_New.lngTop = varDat(0).Fields("int021").Value              'Oberer Zustand in mm
                     typTmpItmPar_New.lngWidth = varDat(0).Fields("int022").Value            'Breite  in mm
                     typTmpItmPar_New.lngHeight = varDat(0).Fields("int023").Value           'Höhe  in mm

                     frm.TabPageArray_Get(shoTab, typTabPagPar_Tmp)
                     ' The tab page's extents only grow, for example left 120 plus width 80 raises
                     ' lngHor to at least 200.
                     If typTabPagPar_Tmp.lngHor < typTmpItmPar_New.lngLeft + typTmpItmPar_New.lngWidth Then
                        typTabPagPar_Tmp.lngHor = typTmpItmPar_New.lngLeft + typTmpItmPar_New.lngWidth
                     End If
                     If typTabPagPar_Tmp.lngVer < typTmpItmPar_New.lngTop + typTmpItmPar_New.lngHeight Then
                        typTabPagPar_Tmp.lngVer = typTmpItmPar_New.lngTop + typTmpItmPar_New.lngHeight
                     End If
                     frm.TabPageArray_Set(shoTab, typTabPagPar_Tmp)


                     typTmpItmPar_New.X = 0
                     typTmpItmPar_New.Y = 0

                     ' Each row fills slot shoArrInd, and the array is then resized to the new
                     ' count.
                     frm.TmpItemArray_Set(shoArrInd, typTmpItmPar_New)
                     shoArrInd += 1
                     frm.TmpItemArray_ReDim(shoArrInd)

                     varDat(0).MoveNext()
                  Loop
               End If

            Catch ex As Exception

               ' Any exception ends the loop, and labels and entries created up to that point
               ' remain.
               lngErrNum = 1
               strErrDsc = ex.Message
               enuErrTyp = EventLogEntryType.Error
               Log(lngErrNum, strErrDsc, enuErrTyp)
            Finally

               ' The recordset is closed whether reading succeeded or not.
               .Close(varDat(0))

            End Try

         Else
            ' A failed Open is logged as a warning with the connection class's exception text.
            lngErrNum = 2
            strErrDsc = .Exception
            enuErrTyp = EventLogEntryType.Warning
            Log(lngErrNum, strErrDsc, enuErrTyp)
         End If
      End With

   End Sub

End Module
