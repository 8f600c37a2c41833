' Builds a report screen's layout from stored item definitions. E300Set reads the t_0012 rows for
' the form's tool, user and module ids in int013 order, turns each row into a Control_Setting, and
' stores it through Pro_Put. Rows with intKub 0 are then laid out and given grids. With intLoad -1
' this means tab-page sizing, controls, spreadsheet table forms and document viewers; with intLoad
' 0 it only reserves grid-array entries. Table 40 items pick a record number, sometimes by probing
' t_0040 sub-records in steps of 1000, and get a grid only if the form's grid array lacks one.
' intGrid is passed by reference and shared with the caller, and any failed query or helper logs
' and returns False.
Imports Microsoft.VisualBasic.Compatibility

Partial Module E300B
    '--詳細
    Public Function E300Set(ByRef frm As Object, _
        ByRef intLoad As Short, _
        ByRef intTab As Short, _
        ByRef intInd As Short, _
        ByRef intGrid As Short) As Boolean

        ' ado_Recordset is the helper that opens, positions and closes cursors. Slot 0 of
        ' ado_Recordsets walks the item definitions for the whole function. Slot 1 is reopened for
        ' each t_0040 probe, so the inner queries never move the outer cursor.
        Dim ado_Recordset As New ADODB_Processing.Recordset
        Dim ado_Recordsets(1) As ADODB.Recordset
        ' strErr goes to Load_Spread, and whatever text it holds afterwards becomes the caption of
        ' the new tab page.
        Dim strErr As String = "", strSQL As String

        Dim Ctl As ModuB.Control_Setting
        Dim obj_TabPage As New ModuB.TabPage_Parameter
        Dim objGrid As ModuB.GridColumn_Parameter
        Dim intLop As Integer
        Dim intIdx As Short
        Dim i As Integer
        ' lngRecMax keeps a cabinet item's base record number while Ctl.lngRec steps through its
        ' sub-records.
        Dim lngRecMax As Integer
        Dim intTool As Short
        Dim lngUID As Integer
        Dim lngMID As Integer

        Dim spr As FarPoint.Win.Spread.FpSpread

        ' objGrid is one scratch instance reused for every grid-array lookup and insert.
        ' GridArray_Get fills it during searches, and it is overwritten before each GridArray_Set,
        ' so its fields mean something only right after they are assigned.
        objGrid = New ModuB.GridColumn_Parameter

        ' The tool, user and module ids come from the calling form and key every query here. The
        ' tool id is stored offset by 20, e.g. tool 3 is matched as tin000 = 23.
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        '------------------------------------------------------------
        '項目定義取得
        '------------------------------------------------------------
        strSQL = SQL_SELECT_FROM("t_0012")
        strSQL &= " WHERE tin000 = " & CStr(intTool + 20)
        strSQL &= " AND int000 = " & CStr(lngUID)
        strSQL &= " AND int001 = " & CStr(lngMID)
        ' Definitions are handled, and new grids numbered, in int013 order.
        strSQL &= " ORDER BY int013"

        ' If the definition query cannot be opened, the helper's exception text is logged as a
        ' warning with code 6 and nothing is built.
        If ado_Recordset.Open(My.Settings.ADODB_ConnectionClass, _
                            ado_Recordsets(0), strSQL) = True _
            Then

            Try
                ' When MoveFirst finds no definition rows the loop is skipped and the function
                ' still returns True.
                If ado_Recordset.MoveFirst(ado_Recordsets(0)) = True _
                    Then

                    Do While ado_Recordsets(0).EOF = False

                        ' int002 is the index handed to Pro_Put along with this row's settings.
                        i = ado_Recordsets(0).Fields("int002").Value
                        ' A fresh Control_Setting is made per row, so values from one definition
                        ' never carry into the next.
                        Ctl = New ModuB.Control_Setting
                        Ctl.strTxt = ado_Recordsets(0).Fields("vch010").Value
                        Ctl.bytKub = ado_Recordsets(0).Fields("tin010").Value
                        Ctl.lngTbl = ado_Recordsets(0).Fields("int010").Value
                        Ctl.lngRec = ado_Recordsets(0).Fields("int011").Value
                        Ctl.lngFie = ado_Recordsets(0).Fields("int012").Value
                        Ctl.intPag = ado_Recordsets(0).Fields("sin010").Value
                        Ctl.intKub = ado_Recordsets(0).Fields("sin011").Value
                        ' Bold and italic are kept as two separate FontStyle values, each either
                        ' its style or Regular, so they have to be combined wherever the font is
                        ' built.
                        If ado_Recordsets(0).Fields("sin020").Value = True Then
                            Ctl.intBol = FontStyle.Bold
                        Else
                            Ctl.intBol = FontStyle.Regular
                        End If
                        If ado_Recordsets(0).Fields("sin021").Value = True Then
                            Ctl.intIta = FontStyle.Italic
                        Else
                            Ctl.intIta = FontStyle.Regular
                        End If
                        Ctl.strNam = ado_Recordsets(0).Fields("vch022").Value
                        Ctl.intSiz = ado_Recordsets(0).Fields("sin023").Value
                        Ctl.lngLef = ado_Recordsets(0).Fields("int020").Value
                        Ctl.lngTop = ado_Recordsets(0).Fields("int021").Value
                        Ctl.lngWid = ado_Recordsets(0).Fields("int022").Value
                        Ctl.lngHei = ado_Recordsets(0).Fields("int023").Value

                        ' Every row is passed to Pro_Put regardless of intKub. This happens before
                        ' the branches below may change Ctl.lngRec and Ctl.lngTbl.
                        Pro_Put(intTool, 20, lngUID, lngMID, i, Ctl)

                        ' Only rows with intKub 0 go on to page sizing and grid handling; other
                        ' rows end with Pro_Put.
                        If Ctl.intKub = 0 Then
                            ' intLoad selects the pass. -1 builds pages, controls, grids and
                            ' viewers; 0 only reserves grid-array entries; any other value does
                            ' nothing beyond Pro_Put.
                            Select Case intLoad
                                Case -1
                                    ' 管理帳票の場合

                                    '--追加フォームのテレメータ数取得
                                    frm.TabPageArray_Get(intTab + (Ctl.intPag - 1), obj_TabPage)
                                    ' The page's extent grows to cover this control's right and
                                    ' bottom edges. For example, a control at left 100 with width
                                    ' 50 reaches 150, so a page with lngHor 120 is raised to 150,
                                    ' while one at 200 is left as is.
                                    If obj_TabPage.lngHor < Ctl.lngLef + Ctl.lngWid Then
                                        obj_TabPage.lngHor = Ctl.lngLef + Ctl.lngWid
                                    End If
                                    If obj_TabPage.lngVer < Ctl.lngTop + Ctl.lngHei Then
                                        obj_TabPage.lngVer = Ctl.lngTop + Ctl.lngHei
                                    End If
                                    ' The size is written back to the index it was read from.
                                    ' intPag counts from 1 relative to intTab, so intTab 3 and
                                    ' intPag 2 address tab index 4.
                                    frm.TabPageArray_Set(intTab + (Ctl.intPag - 1), obj_TabPage)

                                    ' Load_Control places the control on that page. A False result
                                    ' aborts the function, and the Finally still closes the
                                    ' definition cursor.
                                    If Load_Control(frm, _
                                                    intTab + (Ctl.intPag - 1), _
                                                    intInd, _
                                                    intTool, _
                                                    lngUID, _
                                                    lngMID, _
                                                    Ctl) = True Then

                                    Else
                                        Return False
                                    End If

                                    ' Only table codes 10 and 40 get further work. Code 10 needs
                                    ' nothing more, and any other code gets no grid.
                                    Select Case Ctl.lngTbl
                                            ' 10:Single
                                            ' 40:キャビネット

                                        Case 10

                                        Case 40
                                            ' The record number picks the branch. A number with a
                                            ' nonzero remainder by 1000 (e.g. 301500) counts as
                                            ' already split and gets nothing here. A multiple of
                                            ' 100000 (e.g. 300000) is probed for sub-records. Any
                                            ' other multiple of 1000 (e.g. 305000) gets a grid for
                                            ' itself.
                                            If Ctl.lngRec Mod 1000 > 0 Then
                                                ' 分割を既に行っている

                                            ElseIf Ctl.lngRec Mod 100000 = 0 Then
                                                ' 機番の場合 分割
                                                lngRecMax = Ctl.lngRec
                                                ' Up to nine sub-records, base+1000 through
                                                ' base+9000, are tried in turn. The first one
                                                ' without rows ends the search, so sub-records are
                                                ' taken to be contiguous from +1000.
                                                For intLop = 1 To 9

                                                    ' For example, base 300000 gives 301000 on the first
                                                    ' step and 309000 on the last.
                                                    Ctl.lngRec = lngRecMax + intLop * 1000

                                                    ' VB6.Format pads the table code to four digits, so
                                                    ' code 40 reads from t_0040.
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Ctl.lngTbl, "0000"))
                                                    strSQL &= " WHERE tin000 = " & CStr(intTool + 20)
                                                    strSQL &= " AND int000 = " & CStr(lngUID)
                                                    strSQL &= " AND tin001 = " & CStr(Ctl.bytKub)
                                                    strSQL &= " AND int001 = " & CStr(Ctl.lngRec)
                                                    ' Only rows with int002 above zero count as data for
                                                    ' the sub-record.
                                                    strSQL &= " AND int002 > 0 ORDER BY int002"

                                                    If ado_Recordset.Open(My.Settings.ADODB_ConnectionClass, _
                                                                          ado_Recordsets(1), strSQL) = True _
                                                        Then

                                                        Try
                                                            ' When the sub-record has rows nothing is done here,
                                                            ' and the loop moves to the next step.
                                                            If ado_Recordset.MoveFirst(ado_Recordsets(1)) = True _
                                                                Then
                                                                ' データがあれば

                                                            Else
                                                                ' Worked example: with base 300000, if 301000 and
                                                                ' 302000 have rows and 303000 has none, the third
                                                                ' step sets the number back to 302000 and the grid
                                                                ' is made for it. If 301000 is already empty, the
                                                                ' number stays 301000, not the base. If all nine
                                                                ' steps find rows, no grid is made and Ctl.lngRec is
                                                                ' left at 309000.
                                                                If intLop > 1 Then
                                                                    ' 分割した場合

                                                                    Ctl.lngRec = lngRecMax + (intLop - 1) * 1000
                                                                End If

                                                                '--発報件数　個数分繰り返し
                                                                For intIdx = 0 To frm.GridArray_Count - 1
                                                                    ' The form's grid array is searched for the same
                                                                    ' kind, table code (still 40 here) and record
                                                                    ' number. On a match intIdx stops below the count;
                                                                    ' otherwise it ends at GridArray_Count, which is
                                                                    ' also its value when the array is empty.
                                                                    frm.GridArray_Get(intIdx, 0, objGrid)

                                                                    If objGrid.bytKub = Ctl.bytKub And _
                                                                       objGrid.lngTbl = Ctl.lngTbl And _
                                                                       objGrid.lngRec = Ctl.lngRec Then
                                                                        '--存在するとき
                                                                        Exit For
                                                                    End If
                                                                Next intIdx

                                                                ' An index past the last entry means no grid exists
                                                                ' yet for this record, so a tab and table form are
                                                                ' created. An existing match skips all of this.
                                                                If intIdx > frm.GridArray_Count - 1 Then
                                                                    'TabPageの追加
                                                                    Dim Tabs As System.Windows.Forms.TabPage = New TabPage
                                                                    ' The tab name uses the grid counter before it
                                                                    ' advances, e.g. intGrid 4 gives "TabPage6".
                                                                    Tabs.Name = "TabPage" & CStr(intGrid + 2)
                                                                    frm.TabControl1.TabPages.Add(Tabs)

                                                                    'DataGridView1の追加
                                                                    Dim Form_table As New E310F
                                                                    Form_table.frm = frm
                                                                    ' The table form records the index of the tab just
                                                                    ' added, which is the last page in the control.
                                                                    Form_table.intTab = frm.TabControl1.TabPages.Count - 1

                                                                    Form_table.intTool = intTool
                                                                    Form_table.lngUID = lngUID
                                                                    Form_table.bytKub = Ctl.bytKub
                                                                    Form_table.lngTbl = Ctl.lngTbl
                                                                    ' Ctl.lngTbl is still 40 here, so the form is keyed
                                                                    ' to the data table, not the 41 entry registered
                                                                    ' later.
                                                                    Form_table.lngRec = Ctl.lngRec

                                                                    'DataGridView1データのセット
                                                                    ' 2014/07/31
                                                                    With Form_table
                                                                        ' The form's dataset is filled from t_0040 with the
                                                                        ' same offset tool id, user, kind and record number
                                                                        ' that the probe used. CByte throws if intTool + 20
                                                                        ' falls outside 0 to 255, and that exception would
                                                                        ' end up in the probe's Catch.
                                                                        .T_0040_TableAdapter.FillBy( _
                                                                            .T_0040_DataSet.t_0040, _
                                                                            CByte(intTool + 20), _
                                                                            lngUID, _
                                                                            Ctl.bytKub, _
                                                                            CInt(Ctl.lngRec))
                                                                    End With

                                                                    spr = Form_table.FpSpread1
                                                                    ' The spreadsheet and panel are tagged with the grid
                                                                    ' number this table takes. The same number reaches
                                                                    ' OLE_Set and E300Ole later as intGrid - 2.
                                                                    spr.Tag = intGrid

                                                                    Form_table.Panel1.Tag = intGrid

                                                                    ' Load_Spread fills the spreadsheet. On success, the
                                                                    ' text it left in strErr becomes the tab caption and
                                                                    ' the counter advances once. On failure the function
                                                                    ' returns False, with the tab page already added.
                                                                    If Load_Spread(frm, _
                                                                                   Form_table, _
                                                                                   spr, _
                                                                                   intGrid, _
                                                                                   intTool, _
                                                                                   lngUID, _
                                                                                   strErr, _
                                                                                   Ctl) = True Then

                                                                        Tabs.Text = strErr
                                                                        intGrid += 1
                                                                    Else
                                                                        Return False
                                                                    End If

                                                                    ' 2011/09/14 追加(S)  ------------>
                                                                    If Form_table.T_0040_DataSet.t_0040.Rows.Count > 0 Then
                                                                        ' The last row's int002 is stored on the table form.
                                                                        ' When the fill returned no rows this assignment is
                                                                        ' skipped.
                                                                        Form_table.t_0040_int002_Count = _
                                                                            Form_table.T_0040_DataSet.t_0040.Item(Form_table.T_0040_DataSet.t_0040.Rows.Count - 1).int002
                                                                    End If
                                                                    ' 2011/09/14 追加(E)  ------------<

                                                                    'Gridデータ設定
                                                                    Ctl.lngTbl = 41
                                                                    ' A second grid-array entry with table code 41 is
                                                                    ' registered for the same kind and record number at
                                                                    ' the already advanced counter. ReDim makes room
                                                                    ' before Set writes it, and the counter advances
                                                                    ' again, so each new table uses two grid numbers.
                                                                    objGrid.bytKub = Ctl.bytKub
                                                                    objGrid.lngTbl = Ctl.lngTbl
                                                                    objGrid.lngRec = Ctl.lngRec

                                                                    frm.GridArray_ReDim(intGrid, 0)
                                                                    frm.GridArray_Set(intGrid, 0, objGrid)

                                                                    intGrid += 1

                                                                    ' After the two increments, intGrid - 2 is again the
                                                                    ' number the table was tagged with. If OLE_Set
                                                                    ' succeeds the embedded document viewer is prepared;
                                                                    ' otherwise the lower pane is collapsed, leaving
                                                                    ' only the spreadsheet.
                                                                    If OLE_Set(frm, intGrid - 2, Form_table) _
                                                                            = True Then

                                                                        '--------------------
                                                                        'OLEコントロール初期設定
                                                                        '--------------------
                                                                        Form_table._OLE_5.Titlebar = False
                                                                        ' The viewer loses its toolbars and border and is
                                                                        ' hosted in the view port at its top-left corner.
                                                                        Form_table._OLE_5.Toolbars = False
                                                                        Form_table._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                                                                        Form_table._OLE_5.Parent = Form_table._VSViewPort_5
                                                                        Form_table._OLE_5.Top = 0
                                                                        Form_table._OLE_5.Left = 0

                                                                        ' The label is docked to fill its container and
                                                                        ' brought to the front, so it covers whatever shares
                                                                        ' that space.
                                                                        Form_table._Label_5.Dock = Windows.Forms.DockStyle.Fill
                                                                        Form_table._Label_5.BringToFront()

                                                                        ' The view port is disabled, so neither it nor the
                                                                        ' viewer inside it takes user input.
                                                                        Form_table._VSViewPort_5.Enabled = False
                                                                        Form_table._VSViewPort_5.Top = 0
                                                                        Form_table._VSViewPort_5.Left = 0

                                                                        ' E300Ole gets the grid number, the constant 20,
                                                                        ' code 40, this table's kind and record number, and
                                                                        ' sheet 0's current active row.
                                                                        E300Ole(Form_table, _
                                                                            intGrid - 2, _
                                                                            20, _
                                                                            objGrid.bytKub, _
                                                                            40, _
                                                                            objGrid.lngRec, _
                                                                            Form_table.FpSpread1.Sheets(0).ActiveRowIndex)

                                                                        ' The label text is read from OLE_Msg only after
                                                                        ' E300Ole has run.
                                                                        Form_table._Label_5.Text = OLE_Msg()
                                                                    Else
                                                                        Form_table.SplitContainer1.Panel2Collapsed = True
                                                                    End If
                                                                    ' Only the form's Panel1 is moved onto the new tab
                                                                    ' page. The E310F form itself stays a separate
                                                                    ' window holding the dataset and adapter the panel
                                                                    ' shows.
                                                                    Form_table.Panel1.Parent = Tabs


                                                                    '-----------------------------------------
                                                                    '画面のシワを伸ばす為に一番前に表示してみました
                                                                    Form_table.WindowState = FormWindowState.Minimized
                                                                    ' The form is shown once while minimized and then
                                                                    ' hidden right away, so it goes through its first
                                                                    ' display without staying visible.
                                                                    Form_table.Show()
                                                                    Form_table.Hide()
                                                                    '-----------------------------------------

                                                                End If
                                                                ' Exit For ends probing at the first empty
                                                                ' sub-record, whether or not a grid was created, and
                                                                ' the Finally still closes the probe cursor.
                                                                Exit For
                                                            End If

                                                        Catch ex As Exception
                                                            ' An exception during a probe is logged with code 1
                                                            ' and aborts the function. The inner Finally closes
                                                            ' the probe cursor, and the outer one closes the
                                                            ' definition cursor.
                                                            Log(1, ex.Message, EventLogEntryType.Error)
                                                            Return False

                                                        Finally
                                                            ' Closing on every path is what lets the next step
                                                            ' reopen slot 1.
                                                            ado_Recordset.Close(ado_Recordsets(1))
                                                        End Try
                                                    Else
                                                        ' A probe query that cannot be opened fails the
                                                        ' whole function, not just this item.
                                                        Log(2, ado_Recordset.Exception, EventLogEntryType.Warning)

                                                        Return False
                                                    End If

                                                Next intLop

                                            Else
                                                'テーブル列分割

                                                '--発報件数　個数分繰り返し
                                                For intIdx = 0 To frm.GridArray_Count - 1
                                                    ' This is the same lookup as in the probe branch,
                                                    ' but for the item's own record number, e.g. 305000.
                                                    frm.GridArray_Get(intIdx, 0, objGrid)

                                                    If objGrid.bytKub = Ctl.bytKub And _
                                                       objGrid.lngTbl = Ctl.lngTbl And _
                                                       objGrid.lngRec = Ctl.lngRec Then
                                                        '--存在するとき
                                                        Exit For
                                                    End If
                                                Next intIdx

                                                ' From here the new-table sequence is the same as in
                                                ' the probe branch: tab, table form, fill,
                                                ' spreadsheet, the 41 entry and the viewer.
                                                If intIdx > frm.GridArray_Count - 1 Then
                                                    'TabPageの追加
                                                    Dim Tabs As System.Windows.Forms.TabPage = New TabPage
                                                    Tabs.Name = "TabPage" & CStr(intGrid + 2)
                                                    frm.TabControl1.TabPages.Add(Tabs)

                                                    'DataGridView1の追加
                                                    Dim Form_table As New E310F
                                                    Form_table.frm = frm
                                                    Form_table.intTab = frm.TabControl1.TabPages.Count - 1

                                                    Form_table.intTool = intTool
                                                    Form_table.lngUID = lngUID
                                                    Form_table.bytKub = Ctl.bytKub
                                                    Form_table.lngTbl = Ctl.lngTbl
                                                    Form_table.lngRec = Ctl.lngRec


                                                    '2014/06/30
                                                    With Form_table
                                                        ' This fill runs outside the probe Try, so a failure
                                                        ' here is logged by the outer Catch with code 5.
                                                        .T_0040_TableAdapter.FillBy( _
                                                            .T_0040_DataSet.t_0040, _
                                                            CByte(intTool + 20), _
                                                            lngUID, _
                                                            Ctl.bytKub, _
                                                            CInt(Ctl.lngRec))
                                                    End With

                                                    spr = Form_table.FpSpread1
                                                    spr.Tag = intGrid

                                                    Form_table.Panel1.Tag = intGrid


                                                    If Load_Spread(frm, _
                                                                   Form_table, _
                                                                   spr, _
                                                                   intGrid, _
                                                                   intTool, _
                                                                   lngUID, _
                                                                   strErr, _
                                                                   Ctl) = True Then

                                                        ' As above, the caption comes from Load_Spread and
                                                        ' the counter advances once for the table.
                                                        Tabs.Text = strErr
                                                        intGrid += 1
                                                    Else
                                                        Return False
                                                    End If

                                                    ' 2011/09/14 追加(S)  ------------>
                                                    If Form_table.T_0040_DataSet.t_0040.Rows.Count > 0 Then
                                                        Form_table.t_0040_int002_Count = _
                                                            Form_table.T_0040_DataSet.t_0040.Item(Form_table.T_0040_DataSet.t_0040.Rows.Count - 1).int002
                                                    End If
                                                    ' 2011/09/14 追加(E)  ------------<

                                                    'Gridデータ設定
                                                    Ctl.lngTbl = 41
                                                    objGrid.bytKub = Ctl.bytKub
                                                    objGrid.lngTbl = Ctl.lngTbl
                                                    objGrid.lngRec = Ctl.lngRec

                                                    ' The 41 entry goes to the slot after the table's
                                                    ' own grid number.
                                                    frm.GridArray_ReDim(intGrid, 0)
                                                    frm.GridArray_Set(intGrid, 0, objGrid)

                                                    intGrid += 1


                                                    ' intGrid - 2 is the grid number this table was
                                                    ' tagged with before both increments.
                                                    If OLE_Set(frm, intGrid - 2, Form_table) _
                                                            = True Then
                                                        '--------------------
                                                        'OLEコントロール初期設定
                                                        '--------------------
                                                        Form_table._OLE_5.Titlebar = False
                                                        Form_table._OLE_5.Toolbars = False
                                                        Form_table._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                                                        Form_table._OLE_5.Parent = Form_table._VSViewPort_5
                                                        Form_table._OLE_5.Top = 0
                                                        Form_table._OLE_5.Left = 0

                                                        Form_table._Label_5.Dock = Windows.Forms.DockStyle.Fill
                                                        Form_table._Label_5.BringToFront()

                                                        Form_table._VSViewPort_5.Enabled = False
                                                        Form_table._VSViewPort_5.Top = 0
                                                        Form_table._VSViewPort_5.Left = 0

                                                        E300Ole(Form_table, _
                                                            intGrid - 2, _
                                                            20, _
                                                            objGrid.bytKub, _
                                                            40, _
                                                            objGrid.lngRec, _
                                                            Form_table.FpSpread1.Sheets(0).ActiveRowIndex)

                                                        Form_table._Label_5.Text = OLE_Msg()
                                                    Else
                                                        Form_table.SplitContainer1.Panel2Collapsed = True
                                                    End If

                                                    ' The panel is rehosted on the new tab; the E310F
                                                    ' form keeps the data behind it.
                                                    Form_table.Panel1.Parent = Tabs
                                                    '-----------------------------------------
                                                    '画面のシワを伸ばす為に一番前に表示してみました
                                                    Form_table.WindowState = FormWindowState.Minimized
                                                    ' As above, a single minimized show followed by
                                                    ' hide, so the form never stays on screen.
                                                    Form_table.Show()
                                                    Form_table.Hide()
                                                    '-----------------------------------------

                                                End If

                                            End If

                                    End Select

                                ' The 0 pass makes the same branch choice and runs the same
                                ' probes, but builds no tabs, forms or viewers. It only appends
                                ' grid-array entries, advancing intGrid by two for each record
                                ' that lacks one.
                                Case 0
                                    Select Case Ctl.lngTbl
                                        Case 10

                                        Case 40

                                            ' The split rules match the -1 pass: a remainder by
                                            ' 1000 skips, multiples of 100000 are probed, and
                                            ' other multiples of 1000 are used as they are.
                                            If Ctl.lngRec Mod 1000 > 0 Then
                                                ' 既に分割している

                                            ElseIf Ctl.lngRec Mod 100000 = 0 Then
                                                ' キャビ分割

                                                lngRecMax = Ctl.lngRec
                                                ' This probe loop works like the one above,
                                                ' including the fallback to the previous sub-record
                                                ' and the no-entry result when all nine steps have
                                                ' rows.
                                                For intLop = 1 To 9

                                                    Ctl.lngRec = lngRecMax + intLop * 1000

                                                    ' The table code is still 40 here, so the probe
                                                    ' reads t_0040.
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(Ctl.lngTbl, "0000"))
                                                    strSQL &= " WHERE tin000 = " & CStr(intTool + 20)
                                                    strSQL &= " AND int000 = " & CStr(lngUID)
                                                    strSQL &= " AND tin001 = " & CStr(Ctl.bytKub)
                                                    strSQL &= " AND int001 = " & CStr(Ctl.lngRec)
                                                    strSQL &= " AND int002 > 0 ORDER BY int002"

                                                    If ado_Recordset.Open(My.Settings.ADODB_ConnectionClass, _
                                                                          ado_Recordsets(1), strSQL) = True _
                                                        Then

                                                        Try
                                                            If ado_Recordset.MoveFirst(ado_Recordsets(1)) = True _
                                                                Then
                                                                ' データがあれば

                                                            Else
                                                                ' For example, with base 500000 and only 501000
                                                                ' holding rows, the second step falls back to
                                                                ' 501000.
                                                                If intLop > 1 Then
                                                                    ' 分割した場合

                                                                    Ctl.lngRec = lngRecMax + (intLop - 1) * 1000
                                                                End If

                                                                '--発報件数　個数分繰り返し
                                                                For intIdx = 0 To frm.GridArray_Count - 1
                                                                    ' This is a duplicate check against the existing
                                                                    ' grid array, using table code 40.
                                                                    frm.GridArray_Get(intIdx, 0, objGrid)

                                                                    If objGrid.bytKub = Ctl.bytKub And _
                                                                       objGrid.lngTbl = Ctl.lngTbl And _
                                                                       objGrid.lngRec = Ctl.lngRec Then
                                                                        '--存在するとき
                                                                        Exit For
                                                                    End If
                                                                Next intIdx

                                                                If intIdx > frm.GridArray_Count - 1 Then


                                                                    ' In this pass the table 40 entry is registered
                                                                    ' explicitly before the 41 entry. For example,
                                                                    ' starting at intGrid 4, entries go to 4 and 5 and
                                                                    ' the counter ends at 6.
                                                                    objGrid.bytKub = Ctl.bytKub
                                                                    objGrid.lngTbl = Ctl.lngTbl
                                                                    objGrid.lngRec = Ctl.lngRec

                                                                    frm.GridArray_ReDim(intGrid, 0)
                                                                    frm.GridArray_Set(intGrid, 0, objGrid)

                                                                    intGrid += 1

                                                                    ' The table code on Ctl is switched to 41 only after
                                                                    ' the 40 entry is stored.
                                                                    Ctl.lngTbl = 41
                                                                    objGrid.bytKub = Ctl.bytKub
                                                                    objGrid.lngTbl = Ctl.lngTbl
                                                                    objGrid.lngRec = Ctl.lngRec

                                                                    frm.GridArray_ReDim(intGrid, 0)
                                                                    frm.GridArray_Set(intGrid, 0, objGrid)

                                                                    intGrid += 1
                                                                End If
                                                                ' As in the -1 pass, the first empty sub-record ends
                                                                ' the probing.
                                                                Exit For
                                                            End If

                                                        Catch ex As Exception
                                                            ' Log codes 3 and 4 mark probe failures in this
                                                            ' pass, just as 1 and 2 do in the -1 pass.
                                                            Log(3, ex.Message, EventLogEntryType.Error)
                                                            Return False

                                                        Finally
                                                            ' The probe cursor is released before the next step
                                                            ' reopens slot 1.
                                                            ado_Recordset.Close(ado_Recordsets(1))
                                                        End Try
                                                    Else
                                                        Log(4, ado_Recordset.Exception, EventLogEntryType.Warning)

                                                        Return False
                                                    End If

                                                Next intLop


                                            Else
                                                'テーブル列分割

                                                '--発報件数　個数分繰り返し
                                                For intIdx = 0 To frm.GridArray_Count - 1
                                                    ' This is the duplicate check for the item's own
                                                    ' record number.
                                                    frm.GridArray_Get(intIdx, 0, objGrid)

                                                    If objGrid.bytKub = Ctl.bytKub And _
                                                       objGrid.lngTbl = Ctl.lngTbl And _
                                                       objGrid.lngRec = Ctl.lngRec Then
                                                        '--存在するとき
                                                        Exit For
                                                    End If
                                                Next intIdx

                                                If intIdx > frm.GridArray_Count - 1 Then

                                                    ' As in the probe branch, a 40 entry and then a 41
                                                    ' entry take two consecutive grid numbers.
                                                    objGrid.bytKub = Ctl.bytKub
                                                    objGrid.lngTbl = Ctl.lngTbl
                                                    objGrid.lngRec = Ctl.lngRec

                                                    frm.GridArray_ReDim(intGrid, 0)
                                                    frm.GridArray_Set(intGrid, 0, objGrid)
                                                    intGrid += 1

                                                    Ctl.lngTbl = 41
                                                    objGrid.bytKub = Ctl.bytKub
                                                    objGrid.lngTbl = Ctl.lngTbl
                                                    objGrid.lngRec = Ctl.lngRec

                                                    frm.GridArray_ReDim(intGrid, 0)
                                                    frm.GridArray_Set(intGrid, 0, objGrid)

                                                    intGrid += 1
                                                End If


                                            End If


                                    End Select

                            End Select

                        End If

                        ' Each definition row is visited once. Apart from the early returns,
                        ' advancing past the last row is the only way out of the loop.
                        ado_Recordsets(0).MoveNext()
                    Loop
                End If

            Catch ex As Exception

                ' Exceptions outside the probe blocks, such as from Load_Control or from building
                ' a table for an unsplit record, are logged with code 5 and fail the function.
                Log(5, ex.Message, EventLogEntryType.Error)

                Return False

            Finally
                ' Cursor 0 is closed on every exit from the Try, including the early Return False
                ' paths.
                ado_Recordset.Close(ado_Recordsets(0))
            End Try

        Else
            Log(6, ado_Recordset.Exception, EventLogEntryType.Warning)

            Return False
        End If

        ' True means every definition row was processed. The tab pages, the grid array and intGrid
        ' keep everything added along the way.
        Return True


    End Function


End Module
