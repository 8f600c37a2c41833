Partial Module E400B

  ''' <summary>
  ''' Builds the controls and grid sheets listed in t_0012 for the tool, user and lngMID read from
  ''' frm. frm is late-bound and must expose intTool, lngUID, lngMID, TabPageArray_Get/Set,
  ''' GridArray_Count/Get/ReDim/Set and TabControl1. intLoad -1 builds the visible layout, 0 only
  ''' registers grid entries, and other values place nothing. intGrid is the next free grid slot and
  ''' is advanced for the caller. Returns False after logging the first failure.
  ''' </summary>
  Public Function E400Set(ByRef frm As Object, _
                ByRef intLoad As Short, _
                ByRef intTab As Short, _
                ByRef intInd As Short, _
                ByRef intGrid As Short _
                ) As Boolean

    ' Rec wraps the ADODB calls used here. Open reports success as a Boolean and leaves its error
    ' text in Rec.Exception, which each Warning log passes on. MoveFirst reports whether a first
    ' row exists, and Close releases the recordset given to it.
    Dim Rec As New ADODB_Processing.Recordset
    ' TabArr is loaded from the form by TabPageArray_Get and written back by TabPageArray_Set, so
    ' changes to its extents reach the form only through that Set call.
    Dim TabArr As TabPage_Parameter = Nothing
    ' Grid has two jobs. The duplicate searches read each stored entry into it, and new entries
    ' are written from it. Its three key fields are reassigned before every GridArray_Set, so
    ' values left by a search never become part of a key.
    Dim Grid As GridColumn_Parameter = Nothing
    ' After a duplicate search, a shtCnt below the grid count means a match was found at that
    ' index. A shtCnt equal to the count means there was no match.
    Dim shtCnt As Short
    ' Holds the tool number as read from frm. Every query and adapter fill adds 20 to it, while
    ' the sub-forms receive it unchanged.
    Dim bytTin000 As Short = Nothing
    ' Probe counter from 1 to 9, so a probed record number always lies between base+1000 and
    ' base+9000.
    Dim lngNum As Int32 = Nothing
    ' Column of the first spread whose active-row value keys the table-51 fill; it is set to 4
    ' just before use.
    Dim intDif As Integer
    ' Holds int002 of the current layout row, which is handed only to Pro_Put.
    Dim bytTin001 As Integer = Nothing
    ' Taken from frm.lngMID. It filters int001 of t_0012 only, because in the probe queries int001
    ' is compared with a record number instead.
    Dim intInt001 As Integer = Nothing
    ' Base record number, kept while each probe overwrites ctlNew.lngRec.
    Dim lngStt As Int32 = Nothing
    ' Active row of the first spread, or -1 when no row is active.
    Dim intRow As Integer
    Dim lngTblP As Integer
    Dim intInt000 As Integer = Nothing
    ' RS(1) declares two elements, indexes 0 and 1: one for the layout recordset and one for the
    ' probe recordset.
    Dim RS(1) As ADODB.Recordset
    ' Refers to whichever spread is being loaded. Its Tag carries that spread's grid slot.
    Dim sprNew As FarPoint.Win.Spread.FpSpread = Nothing
    ' Passed to Load_Spread and Load_Spread_Kai, and the new page's Text is then set from it. It
    ' is never reset in this function, so each call starts from the value the previous sheet left.
    Dim strTxt As String = ""
    ' Reused for the layout query and for every probe query.
    Dim strSQL As String
    Dim ctlNew As Control_Setting = Nothing

    ' frm is typed Object, so these member reads bind at run time. They sit before the Try, so an
    ' exception here reaches the caller directly instead of being logged and turned into False.
    bytTin000 = frm.intTool

    ' int000 is the user filter in the layout query, in every probe and in every adapter fill.
    intInt000 = frm.lngUID
    intInt001 = frm.lngMID

    ' Every query here filters tin000 on the tool number plus 20; tool 3 reads 23. Keep that
    ' offset the same in the probes and the adapter fills. Rows come in int013 order, which is the
    ' order controls are placed.
    strSQL = SQL_SELECT_FROM("t_0012") & _
             " WHERE tin000 = " & bytTin000 + 20 & _
             " AND int000 = " & intInt000 & _
             " AND int001 = " & intInt001 & _
             " ORDER BY int013"

    ' Forward-only, read-only cursor, so the loop only moves forward. Nested probes use RS(1),
    ' leaving RS(0) on the current layout row.
    If Rec.Open(My.Settings.ADODB_ConnectionClass, RS(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

      ' One Try covers reading every layout row and building every sheet. Its Finally is therefore
      ' the single place where RS(0) is closed.
      Try
        If Rec.MoveFirst(RS(0)) Then
          ' When MoveFirst returns False the loop is skipped and True is still returned with
          ' nothing built.
          Do Until RS(0).EOF
            bytTin001 = RS(0).Fields("int002").Value
            ' Each row gets a fresh setting, because probing rewrites its table and record fields
            ' and those changes must not carry over to the next row.
            ctlNew = New Control_Setting
            ctlNew.strTxt = RS(0).Fields("vch010").Value
            ' bytKub becomes tin001 in the probe queries. Together with lngTbl and lngRec it forms
            ' the grid key.
            ctlNew.bytKub = RS(0).Fields("tin010").Value
            ' lngTbl chooses the branch below: 10, 40, or 50 and 51. A row with any other value
            ' still gets its control from Load_Control but gets no sheet.
            ctlNew.lngTbl = RS(0).Fields("int010").Value
            ' lngRec is the record number or probe base that the Mod tests below classify.
            ctlNew.lngRec = RS(0).Fields("int011").Value
            ctlNew.lngFie = RS(0).Fields("int012").Value
            ' intPag counts pages from 1, relative to intTab.
            ctlNew.intPag = RS(0).Fields("sin010").Value
            ' Only rows with intKub 0 are placed or registered. Rows with any other value go to
            ' Pro_Put and nothing else.
            ctlNew.intKub = RS(0).Fields("sin011").Value
            ' sin020 and sin021 act as flags. Each maps to its own style value in a separate
            ' field: Bold or Regular, and Italic or Regular.
            If RS(0).Fields("sin020").Value = True Then
              ctlNew.intBol = FontStyle.Bold
            Else
              ctlNew.intBol = FontStyle.Regular
            End If
            If RS(0).Fields("sin021").Value = True Then
              ctlNew.intIta = FontStyle.Italic
            Else
              ctlNew.intIta = FontStyle.Regular
            End If
            ctlNew.strNam = RS(0).Fields("vch022").Value
            ctlNew.intSiz = RS(0).Fields("sin023").Value()
            ' Left, top, width and height are in the tab's coordinates. The right and bottom edges
            ' they give drive the extent updates below.
            ctlNew.lngLef = RS(0).Fields("int020").Value
            ctlNew.lngTop = RS(0).Fields("int021").Value
            ctlNew.lngWid = RS(0).Fields("int022").Value
            ctlNew.lngHei = RS(0).Fields("int023").Value
            '
            Pro_Put(bytTin000, 20, intInt000, intInt001, bytTin001, ctlNew)
            '
            If ctlNew.intKub = 0 Then
              ' Only -1 and 0 are handled. For any other intLoad a placed row falls through both
              ' cases, although Pro_Put above has already run for it.
              Select Case intLoad
                Case -1
                  ' intPag is 1-based relative to intTab, so page 1 is tab intTab.
                  frm.TabPageArray_Get(intTab + (ctlNew.intPag - 1), TabArr)
                  ' The tab's extents grow to the furthest right and bottom edge of its controls
                  ' and never shrink. For example, left 120 plus width 200 raises lngHor from 300
                  ' to 320 but leaves 400 unchanged.
                  If TabArr.lngHor < (ctlNew.lngLef + ctlNew.lngWid) Then
                    ' The two axes are tested separately, so one control can raise just one of
                    ' them. For example, top 500 with height 40 raises lngVer to 540 when it was
                    ' lower, whatever lngHor holds.
                    TabArr.lngHor = ctlNew.lngLef + ctlNew.lngWid
                  End If
                  If TabArr.lngVer < (ctlNew.lngTop + ctlNew.lngHei) Then
                    TabArr.lngVer = ctlNew.lngTop + ctlNew.lngHei
                  End If
                  ' The Set comes before Load_Control, so the page entry already holds the grown
                  ' extents when the control is loaded.
                  frm.TabPageArray_Set(intTab + (ctlNew.intPag - 1), TabArr)
                  '
                  If Load_Control(frm, intTab + (ctlNew.intPag - 1), intInd, bytTin000, intInt000, intInt001, ctlNew) Then
                  Else
                    ' No log entry is written for this failure. Controls placed by earlier rows
                    ' stay on the form, and the outer Finally still closes RS(0).
                    Return False
                  End If
                  '
                  Select Case ctlNew.lngTbl
                    ' Table 10 gets its control from Load_Control but no grid sheet.
                    Case 10
                    ' Table 40 gives one spread per sheet on an E310F sub-form, followed by a
                    ' table-41 grid entry for the same key.
                    Case 40
                      ' lngRec selects the sheet. A value that is not a multiple of 1000 is
                      ' ignored. A multiple of 100000 is a base to probe. Any other multiple of
                      ' 1000 names the sheet directly. For example, 301005 is skipped, 300000 is
                      ' probed and 301000 is used as is.
                      If ctlNew.lngRec Mod 1000 > 0 Then
                      ElseIf ctlNew.lngRec Mod 100000 = 0 Then
                        ' The base is saved because each probe overwrites ctlNew.lngRec. Every
                        ' forward probe and the step back are computed from it.
                        lngStt = ctlNew.lngRec
                        ' Probes base+1000 up to base+9000 in order and stops at the first number
                        ' with no rows where int002 > 0. The number before it is used, or
                        ' base+1000 when the first probe is already empty. For example, base
                        ' 300000 with rows only for 301000 and 302000 gives 302000.
                        For lngNum = 1 To 9
                          ' With base 300000, lngNum 3 gives 303000.
                          ctlNew.lngRec = lngStt + lngNum * 1000
                          ' The table name is "t_" plus the table number padded to four digits, so
                          ' 40 queries t_0040. Only rows with int002 above 0 count as present.
                          strSQL = SQL_SELECT_FROM("t_" + Format(ctlNew.lngTbl, "0000")) & _
                                   " WHERE tin000 = " & bytTin000 + 20 & _
                                   " AND int000 = " & intInt000 & _
                                   " AND tin001 = " & ctlNew.bytKub & _
                                   " AND int001 = " & ctlNew.lngRec & _
                                   " AND int002 > 0 ORDER BY int002"
                          ' Each probe opens RS(1), and its Finally closes it before the next
                          ' lngNum, so only one probe recordset is open at a time.
                          If Rec.Open(My.Settings.ADODB_ConnectionClass, RS(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                              ' A probe that finds rows does nothing, and the loop goes on. If all
                              ' nine numbers have rows, the loop runs out with lngRec at
                              ' base+9000, and no sheet is built or registered for this row.
                              If Rec.MoveFirst(RS(1)) Then
                              Else
                                ' Step back to the last number that still had rows. When lngNum is
                                ' 1 there is none, so base+1000 stays.
                                If lngNum > 1 Then ctlNew.lngRec = lngStt + (lngNum - 1) * 1000
                                ' Linear search for a grid already registered with the same
                                ' bytKub, lngTbl and lngRec. With no match the loop runs out and
                                ' leaves shtCnt equal to the count, which the next test detects.
                                ' With an empty array that is 0 > -1, so a new sheet is made.
                                For shtCnt = 0 To frm.GridArray_Count - 1
                                  ' Reads column 0 of slot shtCnt into Grid. Only that column
                                  ' takes part in the comparison.
                                  frm.GridArray_Get(shtCnt, 0, Grid)
                                  ' And, not AndAlso, so all three comparisons are evaluated. A
                                  ' match needs all three to be equal, so the same record under
                                  ' another bytKub gets its own sheet.
                                  If (Grid.bytKub = ctlNew.bytKub And
                                      Grid.lngTbl = ctlNew.lngTbl And
                                      Grid.lngRec = ctlNew.lngRec) Then
                                    Exit For
                                  End If
                                Next
                                If shtCnt > frm.GridArray_Count - 1 Then
                                  ' Reached only when no registered grid has this key, so one key
                                  ' yields one tab page however many layout rows name it.
                                  Dim frmT03 As New TabPage
                                  ' & binds looser than +, so the suffix is intGrid + 2; intGrid 3
                                  ' gives "TabPage5".
                                  frmT03.Name = "TabPage" & intGrid + 2
                                  ' The page is appended at the end of the form's TabControl1,
                                  ' after any pages already there.
                                  frm.TabControl1.TabPages.Add(frmT03)
                                  Dim frmT31 As E310F
                                  ' Each sheet gets its own E310F instance. It stays alive after
                                  ' Hide, and its Panel1 is shown inside the new page.
                                  frmT31 = New E310F
                                  With frmT31
                                    ' The sub-form receives a reference to the hosting form, its
                                    ' own page index and the key of its sheet.
                                    .frm = frm
                                    ' Add appends, so Count - 1 is the index of the page just
                                    ' added.
                                    .intTab = frm.TabControl1.TabPages.Count - 1
                                    ' The raw tool number is passed here; the 20 offset is added
                                    ' only in the fill arguments.
                                    .intTool = bytTin000
                                    .lngUID = intInt000
                                    .bytKub = ctlNew.bytKub
                                    .lngTbl = ctlNew.lngTbl
                                    .lngRec = ctlNew.lngRec

                                    ' The fill runs before Load_Spread, so the data set is already
                                    ' populated when the spread is loaded.
                                    .T_0040_TableAdapter.FillBy(.T_0040_DataSet.t_0040, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)

                                    ' FpSpread1 is the only spread that the table-40 sub-form
                                    ' loads here.
                                    sprNew = .FpSpread1
                                    ' The spread and its panel carry their grid slot in Tag. They
                                    ' are set before Load_Spread, which receives the same intGrid.
                                    sprNew.Tag = intGrid
                                    .Panel1.Tag = intGrid
                                    ' On failure the function returns at once. The page just added
                                    ' stays in TabControl1, and intGrid is not advanced.
                                    If Load_Spread(frm, frmT31, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                                      frmT03.Text = strTxt
                                      ' Each new sheet takes two grid slots. After the second
                                      ' increment below, intGrid - 2 is this spread's slot and
                                      ' intGrid - 1 the table-41 entry; the OLE calls rely on
                                      ' that.
                                      intGrid += 1
                                    Else
                                      Return False
                                    End If
                                    ' Guarded because an empty fill has no last row to read; the
                                    ' counter then keeps its prior value.
                                    If .T_0040_DataSet.t_0040.Rows.Count > 0 Then
                                      ' Stores int002 of the last row in fill order. For example,
                                      ' rows with int002 1, 2 and 7 in that order give 7.
                                      .t_0040_int002_Count = .T_0040_DataSet.t_0040(.T_0040_DataSet.t_0040.Rows.Count - 1).int002
                                    End If
                                    ' Switching to 41 makes the second entry differ from the
                                    ' spread's key only in lngTbl. ctlNew is not used for table 40
                                    ' again after this.
                                    ctlNew.lngTbl = 41
                                    ' Grid still holds the last entry read by the search. These
                                    ' three assignments overwrite its key with the resolved one.
                                    Grid.bytKub = ctlNew.bytKub
                                    Grid.lngTbl = ctlNew.lngTbl
                                    Grid.lngRec = ctlNew.lngRec
                                    ' GridArray_ReDim is called with the same index just before
                                    ' GridArray_Set writes it; keep that order.
                                    frm.GridArray_ReDim(intGrid, 0)
                                    ' Writes column 0 of slot intGrid, the slot just after the
                                    ' spread's own.
                                    frm.GridArray_Set(intGrid, 0, Grid)
                                    ' After this step intGrid is past the table-41 slot, so the
                                    ' next sheet starts two slots above where this one began. For
                                    ' example, 4 becomes 6.
                                    intGrid += 1
                                    ' On success the DSOFramer control is embedded borderless at
                                    ' the viewport's origin. A filling label is put in front for
                                    ' the OLE_Msg status and the viewport is disabled. On failure
                                    ' the viewer pane is collapsed instead.
                                    If OLE_Set(frm, intGrid - 2, frmT31) Then
                                      ' The title bar, toolbars and border are turned off on the
                                      ' embedded viewer.
                                      With frmT31._OLE_5
                                        .Titlebar = False
                                        .Toolbars = False
                                        .BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                                      End With
                                      ' The viewer is reparented into the viewport and placed at
                                      ' its origin.
                                      frmT31._OLE_5.Parent = frmT31._VSViewPort_5
                                      frmT31._OLE_5.Top = 0
                                      frmT31._OLE_5.Left = 0
                                      ' Docked to fill, the label covers its container.
                                      ' BringToFront puts it above the OLE control in z-order.
                                      frmT31._Label_5.Dock = DockStyle.Fill
                                      frmT31._Label_5.BringToFront()
                                      frmT31._VSViewPort_5.Enabled = False
                                      frmT31._VSViewPort_5.Top = 0
                                      frmT31._VSViewPort_5.Left = 0
                                      ' Called with the spread slot intGrid - 2, the literals 20
                                      ' and 40 (not bytTin000 + 20 or 41), the resolved record,
                                      ' and the first sheet's active row, which may be -1.
                                      E300Ole(frmT31,
                                              intGrid - 2,
                                              20,
                                              Grid.bytKub,
                                              40,
                                              Grid.lngRec,
                                              frmT31.FpSpread1.Sheets.Item(0).ActiveRowIndex)
                                      ' OLE_Msg is read after E300Ole has run, so the label shows
                                      ' what it returns at that point.
                                      frmT31._Label_5.Text = OLE_Msg()
                                    Else
                                      ' This form's viewer lives in Panel2 of SplitContainer1; the
                                      ' table-50 form uses SplitContainer2 instead.
                                      frmT31.SplitContainer1.Panel2Collapsed = True
                                    End If
                                    ' Only the sub-form's Panel1 moves into the new tab page. Show
                                    ' runs the form's Load and creates its handles. It is
                                    ' minimized first so it does not open at full size, and Hide
                                    ' puts it away while its panel stays in the tab.
                                    frmT31.Panel1.Parent = frmT03
                                    frmT31.WindowState = FormWindowState.Minimized
                                    frmT31.Show()
                                    frmT31.Hide()
                                  End With
                                End If
                                ' Leave the probe loop after the first empty probe, whether a
                                ' sheet was made or an existing one matched.
                                Exit For
                              End If
                            Catch exc As Exception
                              ' Return inside Try still runs Finally, so RS(1) is closed on every
                              ' exit path. Log codes 1 to 10 each mark one failure site; keep them
                              ' distinct.
                              Log(1, exc.Message, EventLogEntryType.Error)
                              ' Ends the whole build. The probe loop, the layout loop and any
                              ' later rows are all abandoned.
                              Return False
                            Finally
                              ' Runs whether the probe found rows, built a sheet or threw.
                              Rec.Close(RS(1))
                            End Try
                          Else
                            ' A failed probe query ends the whole build, not just this entry.
                            Log(2, Rec.Exception, EventLogEntryType.Warning)
                            ' This Return is inside the outer Try, so the outer Finally still
                            ' closes RS(0).
                            Return False
                          End If
                        Next
                      Else
                        ' Same duplicate check and sheet build as the probed branch, using lngRec
                        ' as stored.
                        For shtCnt = 0 To frm.GridArray_Count - 1
                          ' This branch runs no query, so an exception here reaches only the outer
                          ' catch and is logged with code 9.
                          frm.GridArray_Get(shtCnt, 0, Grid)
                          If (Grid.bytKub = ctlNew.bytKub And
                              Grid.lngTbl = ctlNew.lngTbl And
                              Grid.lngRec = ctlNew.lngRec) Then
                            Exit For
                          End If
                        Next
                        ' Same test as in the probed branch. With an empty grid array the right
                        ' side is -1, so any shtCnt passes.
                        If shtCnt > frm.GridArray_Count - 1 Then
                          Dim frmT03 As New TabPage
                          ' The name comes from intGrid, not from the page count; intGrid 0 gives
                          ' TabPage2.
                          frmT03.Name = "TabPage" & intGrid + 2
                          frm.TabControl1.TabPages.Add(frmT03)
                          Dim frmT31 As E310F
                          frmT31 = New E310F
                          With frmT31
                            .frm = frm
                            .intTab = frm.TabControl1.TabPages.Count - 1
                            .intTool = bytTin000
                            .lngUID = intInt000
                            .bytKub = ctlNew.bytKub
                            .lngTbl = ctlNew.lngTbl
                            .lngRec = ctlNew.lngRec

                            ' The stored lngRec, for example 301000, is passed to the fill
                            ' unchanged.
                            .T_0040_TableAdapter.FillBy(.T_0040_DataSet.t_0040, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)

                            sprNew = .FpSpread1
                            sprNew.Tag = intGrid
                            .Panel1.Tag = intGrid
                            ' On success the page text is set and intGrid moves to the table-41
                            ' slot, just as in the probed branch.
                            If Load_Spread(frm, frmT31, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                              frmT03.Text = strTxt
                              intGrid += 1
                            Else
                              Return False
                            End If
                            If .T_0040_DataSet.t_0040.Rows.Count > 0 Then
                              ' When the fill returned no rows, the counter keeps its earlier
                              ' value.
                              .t_0040_int002_Count = .T_0040_DataSet.t_0040(.T_0040_DataSet.t_0040.Rows.Count - 1).int002
                            End If
                            ' From here on, the entry is the table-41 registration for the same
                            ' bytKub and lngRec.
                            ctlNew.lngTbl = 41
                            Grid.bytKub = ctlNew.bytKub
                            Grid.lngTbl = ctlNew.lngTbl
                            Grid.lngRec = ctlNew.lngRec
                            frm.GridArray_ReDim(intGrid, 0)
                            frm.GridArray_Set(intGrid, 0, Grid)
                            intGrid += 1
                            ' OLE_Set receives the spread slot, intGrid - 2, as in the probed
                            ' branch.
                            If OLE_Set(frm, intGrid - 2, frmT31) Then
                              With frmT31._OLE_5
                                .Titlebar = False
                                .Toolbars = False
                                .BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                              End With
                              frmT31._OLE_5.Parent = frmT31._VSViewPort_5
                              frmT31._OLE_5.Top = 0
                              frmT31._OLE_5.Left = 0
                              frmT31._Label_5.Dock = DockStyle.Fill
                              frmT31._Label_5.BringToFront()
                              frmT31._VSViewPort_5.Enabled = False
                              frmT31._VSViewPort_5.Top = 0
                              frmT31._VSViewPort_5.Left = 0
                              ' Grid.lngRec equals ctlNew.lngRec here because it was just copied
                              ' from it.
                              E300Ole(frmT31,
                                      intGrid - 2,
                                      20,
                                      Grid.bytKub,
                                      40,
                                      Grid.lngRec,
                                      frmT31.FpSpread1.Sheets.Item(0).ActiveRowIndex)
                              frmT31._Label_5.Text = OLE_Msg()
                            Else
                              ' Collapsing Panel2 hides the viewer pane for this sheet.
                              frmT31.SplitContainer1.Panel2Collapsed = True
                            End If
                            ' The panel moves before Show, so it is already inside the tab page
                            ' when the form's Load runs.
                            frmT31.Panel1.Parent = frmT03
                            frmT31.WindowState = FormWindowState.Minimized
                            frmT31.Show()
                            frmT31.Hide()
                          End With
                        End If
                      End If
                    ' Tables 50 and 51 share one E410F sub-form with two spreads: FpSpread1 is
                    ' loaded for 50, and FpSpread2 for 51.
                    Case 50, 51
                      ' Same rule as for table 40. For example, 501010 is skipped, 500000 is
                      ' probed and 502000 is used as is.
                      If ctlNew.lngRec Mod 1000 > 0 Then
                      ElseIf ctlNew.lngRec Mod 100000 = 0 Then
                        lngStt = ctlNew.lngRec
                        ' lngTblP keeps the table from the layout record, 50 or 51, because
                        ' ctlNew.lngTbl is rewritten to 50 and then 51 inside the loop. Each probe
                        ' must still query the stored table.
                        lngTblP = ctlNew.lngTbl
                        For lngNum = 1 To 9
                          ' With base 500000, lngNum 2 probes 502000.
                          ctlNew.lngRec = lngStt + lngNum * 1000
                          ' A layout row of 51 probes t_0051 and a row of 50 probes t_0050, even
                          ' though the sheet is then keyed under 50.
                          strSQL = SQL_SELECT_FROM("t_" + Format(lngTblP, "0000")) & _
                                   " WHERE tin000 = " & bytTin000 + 20 & _
                                   " AND int000 = " & intInt000 & _
                                   " AND tin001 = " & ctlNew.bytKub & _
                                   " AND int001 = " & ctlNew.lngRec & _
                                   " AND int002 > 0 ORDER BY int002"
                          If Rec.Open(My.Settings.ADODB_ConnectionClass, RS(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                              ' As for table 40, a probe that finds rows moves on to the next
                              ' number, and nine non-empty probes leave no sheet.
                              If Rec.MoveFirst(RS(1)) Then
                              Else
                                ' Example: with base 500000, probes 501000 and 502000 have rows
                                ' and 503000 is empty, so lngRec steps back to 502000.
                                If lngNum > 1 Then ctlNew.lngRec = lngStt + (lngNum - 1) * 1000
                                ' Records for 51 are keyed under 50, so both tables share one
                                ' sheet and one duplicate check.
                                ctlNew.lngTbl = 50
                                ' Both 50 and 51 are searched as 50, so a layout row of 51 matches
                                ' a sheet registered for 50 with the same bytKub and record.
                                For shtCnt = 0 To frm.GridArray_Count - 1
                                  frm.GridArray_Get(shtCnt, 0, Grid)
                                  If (Grid.bytKub = ctlNew.bytKub And
                                      Grid.lngTbl = ctlNew.lngTbl And
                                      Grid.lngRec = ctlNew.lngRec) Then
                                    Exit For
                                  End If
                                Next
                                If shtCnt > frm.GridArray_Count - 1 Then
                                  Dim frmT03 As New TabPage
                                  frmT03.Name = "TabPage" & intGrid + 2
                                  frm.TabControl1.TabPages.Add(frmT03)
                                  Dim frmT41 As E410F
                                  ' Each table-50 sheet gets its own E410F instance.
                                  frmT41 = New E410F
                                  With frmT41
                                    .frm = frm
                                    ' Index of the page just appended.
                                    .intTab = frm.TabControl1.TabPages.Count - 1
                                    .intTool = bytTin000
                                    .lngUID = intInt000
                                    .bytKub = ctlNew.bytKub
                                    .lngTbl = ctlNew.lngTbl
                                    .lngRec = ctlNew.lngRec

                                    ' Loads the t_0050 rows before the first spread is loaded.
                                    .T_0050_TableAdapter.FillBy(.T_0050_DataSet.t_0050, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)

                                    sprNew = .FpSpread1
                                    sprNew.Tag = intGrid
                                    .Panel1.Tag = intGrid
                                    ' Load_Spread_Kai runs here while ctlNew.lngTbl is still 50,
                                    ' and again below after it becomes 51.
                                    If Load_Spread_Kai(frm, frmT41, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                                      ' Only the first spread's caption is applied; the strTxt
                                      ' from the second call is not used for the page.
                                      frmT03.Text = strTxt
                                      intGrid += 1
                                    Else
                                      Return False
                                    End If
                                    If .T_0050_DataSet.t_0050.Rows.Count > 0 Then
                                      ' Keeps int002 of the last t_0050 row, and is skipped when
                                      ' the fill is empty.
                                      .t_0050_int002_Count = .T_0050_DataSet.t_0050(.T_0050_DataSet.t_0050.Rows.Count - 1).int002
                                    End If
                                    ' Switched before the table-51 fills and the second
                                    ' Load_Spread_Kai, so both receive 51.
                                    ctlNew.lngTbl = 51
                                    '-------------------------------------------------------------------------------------------
                                    .T_0051_TableAdapter.FillBy_int002(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)
                                    ' The count comes from the FillBy_int002 rows. The FillBy
                                    ' calls below refill the same table afterwards, so this count
                                    ' is taken before that refill.
                                    If .T_0051_DataSet.t_0051.Rows.Count > 0 Then
                                      .t_0051_int002_Count = .T_0051_DataSet.t_0051(.T_0051_DataSet.t_0051.Rows.Count - 1).int002
                                    End If
                                    '-------------------------------------------------------------------------------------------
                                    intDif = 4
                                    ' Column 4 of the first sheet's active row filters the second
                                    ' sheet. With no active row (-1) or an empty cell, -1 is
                                    ' passed instead of a key.
                                    intRow = .FpSpread1.Sheets.Item(0).ActiveRowIndex
                                    If intRow = -1 Then
                                      .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, -1)
                                    Else
                                      If .FpSpread1.Sheets.Item(0).Cells(intRow, intDif).Value = Nothing Then
                                        .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, -1)
                                      Else
                                        ' A cell holding 12 makes the fill use 12 where the other
                                        ' two calls use -1.
                                        .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, .FpSpread1.Sheets.Item(0).Cells(intRow, intDif).Value)
                                      End If
                                    End If
                                    ' Panel1.Tag is not changed here. It keeps the first spread's
                                    ' slot, while FpSpread2.Tag gets the next slot.
                                    sprNew = .FpSpread2
                                    sprNew.Tag = intGrid
                                    ' The second spread takes the next slot, so afterwards intGrid
                                    ' - 2 is FpSpread1 (table 50) and intGrid - 1 is FpSpread2
                                    ' (table 51).
                                    If Load_Spread_Kai(frm, frmT41, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                                      intGrid += 1
                                    Else
                                      Return False
                                    End If
                                    ' Or, not OrElse, so both OLE_Set calls always run. The viewer
                                    ' is set up if either slot succeeds.
                                    If OLE_Set(frm, intGrid - 2, frmT41) Or OLE_Set(frm, intGrid - 1, frmT41) Then
                                      ' The same viewer settings as for the table-40 sheet.
                                      With frmT41._OLE_5
                                        .Titlebar = False
                                        .Toolbars = False
                                        .BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                                      End With
                                      frmT41._OLE_5.Parent = frmT41._VSViewPort_5
                                      frmT41._OLE_5.Top = 0
                                      frmT41._OLE_5.Left = 0
                                      frmT41._Label_5.Dock = DockStyle.Fill
                                      frmT41._Label_5.BringToFront()
                                      frmT41._VSViewPort_5.Enabled = False
                                      frmT41._VSViewPort_5.Top = 0
                                      frmT41._VSViewPort_5.Left = 0
                                      ' Each viewer is tied to its own slot and to the active row
                                      ' of its own spread.
                                      E400Ole(frmT41,
                                              intGrid - 2,
                                              20,
                                              ctlNew.bytKub,
                                              50,
                                              ctlNew.lngRec,
                                              frmT41.FpSpread1.Sheets.Item(0).ActiveRowIndex)
                                      ' Passes the table-51 slot, intGrid - 1, and FpSpread2's
                                      ' active row.
                                      E400Ole(frmT41,
                                              intGrid - 1,
                                              20,
                                              ctlNew.bytKub,
                                              51,
                                              ctlNew.lngRec,
                                              frmT41.FpSpread2.Sheets.Item(0).ActiveRowIndex)
                                      ' Read after both E400Ole calls, so the label shows what
                                      ' OLE_Msg returns once they have run.
                                      frmT41._Label_5.Text = OLE_Msg()
                                    Else
                                      ' In this form the viewer pane is Panel2 of SplitContainer2.
                                      frmT41.SplitContainer2.Panel2Collapsed = True
                                    End If
                                    frmT41.Panel1.Parent = frmT03
                                    frmT41.WindowState = FormWindowState.Minimized
                                    frmT41.Show()
                                    frmT41.Hide()
                                  End With
                                End If
                                ' Without this exit, the loop would go on probing higher numbers
                                ' after the sheet had been settled.
                                Exit For
                              End If
                            Catch exc As Exception
                              ' Code 3 marks an exception inside a 50/51 probe, as code 1 does for
                              ' table 40.
                              Log(3, exc.Message, EventLogEntryType.Error)
                              Return False
                            Finally
                              Rec.Close(RS(1))
                            End Try
                          Else
                            ' Code 4 marks a failed 50/51 probe query, as code 2 does for table
                            ' 40.
                            Log(4, Rec.Exception, EventLogEntryType.Warning)
                            Return False
                          End If
                        Next
                      Else
                        ' Keyed under 50 even when the record says 51, matching the probed branch.
                        ctlNew.lngTbl = 50
                        ' Direct branch: the stored record is searched under table 50 without any
                        ' query.
                        For shtCnt = 0 To frm.GridArray_Count - 1
                          frm.GridArray_Get(shtCnt, 0, Grid)
                          If (Grid.bytKub = ctlNew.bytKub And
                              Grid.lngTbl = ctlNew.lngTbl And
                              Grid.lngRec = ctlNew.lngRec) Then
                            Exit For
                          End If
                        Next
                        ' A match leaves everything unchanged: no page, no sub-form and no slot.
                        If shtCnt > frm.GridArray_Count - 1 Then
                          Dim frmT03 As New TabPage
                          frmT03.Name = "TabPage" & intGrid + 2
                          frm.TabControl1.TabPages.Add(frmT03)
                          Dim frmT41 As E410F
                          frmT41 = New E410F
                          With frmT41
                            .frm = frm
                            .intTab = frm.TabControl1.TabPages.Count - 1
                            .intTool = bytTin000
                            .lngUID = intInt000
                            .bytKub = ctlNew.bytKub
                            .lngTbl = ctlNew.lngTbl
                            .lngRec = ctlNew.lngRec

                            ' The stored record goes straight into the t_0050 fill.
                            .T_0050_TableAdapter.FillBy(.T_0050_DataSet.t_0050, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)

                            sprNew = .FpSpread1
                            sprNew.Tag = intGrid
                            .Panel1.Tag = intGrid
                            ' The first spread is loaded while ctlNew.lngTbl is 50.
                            If Load_Spread_Kai(frm, frmT41, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                              frmT03.Text = strTxt
                              intGrid += 1
                            Else
                              Return False
                            End If
                            If .T_0050_DataSet.t_0050.Rows.Count > 0 Then
                              .t_0050_int002_Count = .T_0050_DataSet.t_0050(.T_0050_DataSet.t_0050.Rows.Count - 1).int002
                            End If
                            ' From here the fills and the second load see table 51.
                            ctlNew.lngTbl = 51
                            '-------------------------------------------------------------------------------------------
                            .T_0051_TableAdapter.FillBy_int002(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec)
                            If .T_0051_DataSet.t_0051.Rows.Count > 0 Then
                              .t_0051_int002_Count = .T_0051_DataSet.t_0051(.T_0051_DataSet.t_0051.Rows.Count - 1).int002
                            End If
                            '-------------------------------------------------------------------------------------------
                            intDif = 4
                            intRow = .FpSpread1.Sheets.Item(0).ActiveRowIndex
                            If intRow = -1 Then
                              .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, -1)
                            Else
                              If .FpSpread1.Sheets.Item(0).Cells(intRow, intDif).Value = Nothing Then
                                .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, -1)
                              Else
                                .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, bytTin000 + 20, intInt000, ctlNew.bytKub, ctlNew.lngRec, .FpSpread1.Sheets.Item(0).Cells(intRow, intDif).Value)
                              End If
                            End If
                            ' FpSpread2 takes the slot after FpSpread1's; Panel1.Tag keeps
                            ' FpSpread1's slot.
                            sprNew = .FpSpread2
                            sprNew.Tag = intGrid
                            If Load_Spread_Kai(frm, frmT41, sprNew, intGrid, bytTin000, intInt000, strTxt, ctlNew) Then
                              intGrid += 1
                            Else
                              Return False
                            End If
                            ' Both OLE_Set calls run here too, one for each slot.
                            If OLE_Set(frm, intGrid - 2, frmT41) Or OLE_Set(frm, intGrid - 1, frmT41) Then
                              With frmT41._OLE_5
                                .Titlebar = False
                                .Toolbars = False
                                .BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                              End With
                              frmT41._OLE_5.Parent = frmT41._VSViewPort_5
                              frmT41._OLE_5.Top = 0
                              frmT41._OLE_5.Left = 0
                              frmT41._Label_5.Dock = DockStyle.Fill
                              frmT41._Label_5.BringToFront()
                              frmT41._VSViewPort_5.Enabled = False
                              frmT41._VSViewPort_5.Top = 0
                              frmT41._VSViewPort_5.Left = 0
                              E400Ole(frmT41,
                                      intGrid - 2,
                                      20,
                                      ctlNew.bytKub,
                                      50,
                                      ctlNew.lngRec,
                                      frmT41.FpSpread1.Sheets.Item(0).ActiveRowIndex)
                              E400Ole(frmT41,
                                      intGrid - 1,
                                      20,
                                      ctlNew.bytKub,
                                      51,
                                      ctlNew.lngRec,
                                      frmT41.FpSpread2.Sheets.Item(0).ActiveRowIndex)
                              frmT41._Label_5.Text = OLE_Msg()
                            Else
                              ' No viewer could be set for either slot, so its pane is collapsed.
                              frmT41.SplitContainer2.Panel2Collapsed = True
                            End If
                            frmT41.Panel1.Parent = frmT03
                            frmT41.WindowState = FormWindowState.Minimized
                            frmT41.Show()
                            frmT41.Hide()
                          End With
                        End If
                      End If
                  End Select
                ' Registration only, with no tab pages or forms. Each new sheet still records two
                ' entries, 40 then 41 or 50 then 51, so intGrid advances by two per sheet as in
                ' the -1 path.
                Case 0
                  ' In registration mode the same table and record rules pick the key; only what
                  ' follows the search differs.
                  Select Case ctlNew.lngTbl
                    ' Table 10 registers nothing in this mode.
                    Case 10
                    Case 40
                      If ctlNew.lngRec Mod 1000 > 0 Then
                      ElseIf ctlNew.lngRec Mod 100000 = 0 Then
                        lngStt = ctlNew.lngRec
                        ' Same probe sequence as with intLoad -1, using log codes 5 and 6.
                        For lngNum = 1 To 9
                          ctlNew.lngRec = lngStt + lngNum * 1000
                          strSQL = SQL_SELECT_FROM("t_" + Format(ctlNew.lngTbl, "0000")) & _
                                   " WHERE tin000 = " & bytTin000 + 20 & _
                                   " AND int000 = " & intInt000 & _
                                   " AND tin001 = " & ctlNew.bytKub & _
                                   " AND int001 = " & ctlNew.lngRec & _
                                   " AND int002 > 0 ORDER BY int002"
                          If Rec.Open(My.Settings.ADODB_ConnectionClass, RS(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                              If Rec.MoveFirst(RS(1)) Then
                              Else
                                ' Same step back as above: an empty first probe keeps base+1000.
                                If lngNum > 1 Then ctlNew.lngRec = lngStt + (lngNum - 1) * 1000
                                For shtCnt = 0 To frm.GridArray_Count - 1
                                  frm.GridArray_Get(shtCnt, 0, Grid)
                                  If (Grid.bytKub = ctlNew.bytKub And
                                      Grid.lngTbl = ctlNew.lngTbl And
                                      Grid.lngRec = ctlNew.lngRec) Then
                                    Exit For
                                  End If
                                Next
                                ' A new key writes two consecutive slots and nothing else: no
                                ' page, sub-form, fill or viewer.
                                If shtCnt > frm.GridArray_Count - 1 Then
                                  ' The first entry is keyed 40 with the resolved record, for
                                  ' example 302000.
                                  Grid.bytKub = ctlNew.bytKub
                                  Grid.lngTbl = ctlNew.lngTbl
                                  Grid.lngRec = ctlNew.lngRec
                                  frm.GridArray_ReDim(intGrid, 0)
                                  frm.GridArray_Set(intGrid, 0, Grid)
                                  intGrid += 1
                                  ' The second entry repeats bytKub and lngRec under 41.
                                  ctlNew.lngTbl = 41
                                  Grid.bytKub = ctlNew.bytKub
                                  Grid.lngTbl = ctlNew.lngTbl
                                  Grid.lngRec = ctlNew.lngRec
                                  frm.GridArray_ReDim(intGrid, 0)
                                  frm.GridArray_Set(intGrid, 0, Grid)
                                  intGrid += 1
                                End If
                                ' One settled number per layout row, whether or not it was newly
                                ' registered.
                                Exit For
                              End If
                            Catch exc As Exception
                              Log(5, exc.Message, EventLogEntryType.Error)
                              Return False
                            Finally
                              Rec.Close(RS(1))
                            End Try
                          Else
                            Log(6, Rec.Exception, EventLogEntryType.Warning)
                            Return False
                          End If
                        Next
                      Else
                        ' Direct branch: the stored record is searched and registered unchanged.
                        For shtCnt = 0 To frm.GridArray_Count - 1
                          frm.GridArray_Get(shtCnt, 0, Grid)
                          If (Grid.bytKub = ctlNew.bytKub And
                              Grid.lngTbl = ctlNew.lngTbl And
                              Grid.lngRec = ctlNew.lngRec) Then
                            Exit For
                          End If
                        Next
                        ' Two slots are written only for a new key; a duplicate writes none and
                        ' leaves intGrid unchanged.
                        If shtCnt > frm.GridArray_Count - 1 Then
                          Grid.bytKub = ctlNew.bytKub
                          Grid.lngTbl = ctlNew.lngTbl
                          Grid.lngRec = ctlNew.lngRec
                          frm.GridArray_ReDim(intGrid, 0)
                          frm.GridArray_Set(intGrid, 0, Grid)
                          intGrid += 1
                          ctlNew.lngTbl = 41
                          Grid.bytKub = ctlNew.bytKub
                          Grid.lngTbl = ctlNew.lngTbl
                          Grid.lngRec = ctlNew.lngRec
                          frm.GridArray_ReDim(intGrid, 0)
                          frm.GridArray_Set(intGrid, 0, Grid)
                          intGrid += 1
                        End If
                      End If
                    ' As with intLoad -1, the stored table is probed but the key is made under 50.
                    Case 50, 51
                      If ctlNew.lngRec Mod 1000 > 0 Then
                      ElseIf ctlNew.lngRec Mod 100000 = 0 Then
                        lngStt = ctlNew.lngRec
                        lngTblP = ctlNew.lngTbl
                        For lngNum = 1 To 9
                          ctlNew.lngRec = lngStt + lngNum * 1000
                          ' lngTblP keeps the query on the layout row's own table while
                          ' ctlNew.lngTbl changes below.
                          strSQL = SQL_SELECT_FROM("t_" + Format(lngTblP, "0000")) & _
                                   " WHERE tin000 = " & bytTin000 + 20 & _
                                   " AND int000 = " & intInt000 & _
                                   " AND tin001 = " & ctlNew.bytKub & _
                                   " AND int001 = " & ctlNew.lngRec & _
                                   " AND int002 > 0 ORDER BY int002"
                          If Rec.Open(My.Settings.ADODB_ConnectionClass, RS(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                              If Rec.MoveFirst(RS(1)) Then
                              Else
                                If lngNum > 1 Then ctlNew.lngRec = lngStt + (lngNum - 1) * 1000
                                ' Both tables register under 50 first, as in the visible path.
                                ctlNew.lngTbl = 50
                                For shtCnt = 0 To frm.GridArray_Count - 1
                                  frm.GridArray_Get(shtCnt, 0, Grid)
                                  If (Grid.bytKub = ctlNew.bytKub And
                                      Grid.lngTbl = ctlNew.lngTbl And
                                      Grid.lngRec = ctlNew.lngRec) Then
                                    Exit For
                                  End If
                                Next
                                ' On no match, slot intGrid gets the 50 key and the next slot gets
                                ' the 51 key.
                                If shtCnt > frm.GridArray_Count - 1 Then
                                  Grid.bytKub = ctlNew.bytKub
                                  Grid.lngTbl = ctlNew.lngTbl
                                  Grid.lngRec = ctlNew.lngRec
                                  frm.GridArray_ReDim(intGrid, 0)
                                  frm.GridArray_Set(intGrid, 0, Grid)
                                  intGrid += 1
                                  ' For example, bytKub 2 and record 502000 give a 50 entry and
                                  ' then a 51 entry with those same two values.
                                  ctlNew.lngTbl = 51
                                  Grid.bytKub = ctlNew.bytKub
                                  Grid.lngTbl = ctlNew.lngTbl
                                  Grid.lngRec = ctlNew.lngRec
                                  frm.GridArray_ReDim(intGrid, 0)
                                  frm.GridArray_Set(intGrid, 0, Grid)
                                  intGrid += 1
                                End If
                                Exit For
                              End If
                            Catch exc As Exception
                              ' Code 7 marks an exception inside a 50/51 probe in registration
                              ' mode.
                              Log(7, exc.Message, EventLogEntryType.Error)
                              Return False
                            Finally
                              Rec.Close(RS(1))
                            End Try
                          Else
                            ' Code 8 marks a failed 50/51 probe query in registration mode.
                            Log(8, Rec.Exception, EventLogEntryType.Warning)
                            Return False
                          End If
                        Next
                      Else
                        ' A stored 51 is also searched and registered under 50 first.
                        ctlNew.lngTbl = 50
                        For shtCnt = 0 To frm.GridArray_Count - 1
                          frm.GridArray_Get(shtCnt, 0, Grid)
                          If (Grid.bytKub = ctlNew.bytKub And
                              Grid.lngTbl = ctlNew.lngTbl And
                              Grid.lngRec = ctlNew.lngRec) Then
                            Exit For
                          End If
                        Next
                        If shtCnt > frm.GridArray_Count - 1 Then
                          Grid.bytKub = ctlNew.bytKub
                          Grid.lngTbl = ctlNew.lngTbl
                          Grid.lngRec = ctlNew.lngRec
                          frm.GridArray_ReDim(intGrid, 0)
                          frm.GridArray_Set(intGrid, 0, Grid)
                          intGrid += 1
                          ' The second entry of the pair, keyed 51, follows the 50 entry.
                          ctlNew.lngTbl = 51
                          Grid.bytKub = ctlNew.bytKub
                          Grid.lngTbl = ctlNew.lngTbl
                          Grid.lngRec = ctlNew.lngRec
                          frm.GridArray_ReDim(intGrid, 0)
                          frm.GridArray_Set(intGrid, 0, Grid)
                          intGrid += 1
                        End If
                      End If
                  End Select
              End Select
            End If
            '
            RS(0).MoveNext()
          Loop
        End If
      Catch exc As Exception
        ' Exceptions raised outside the probe Try blocks land here, for example in field reads,
        ' Load_Control or the direct-record branches. Those raised inside a probe are logged there
        ' with their own codes.
        Log(9, exc.Message, EventLogEntryType.Error)
        ' Any exception while reading the layout or building sheets aborts. Finally closes RS(0)
        ' on this and every early Return.
        Return False
      Finally
        ' Runs after a completed loop, after a caught exception and after every early Return
        ' inside the Try.
        Rec.Close(RS(0))
      End Try
      '
      Return True
    Else
      ' The layout query could not be opened, so nothing is built.
      Log(10, Rec.Exception, EventLogEntryType.Warning)
      Return False
    End If

  End Function

End Module
