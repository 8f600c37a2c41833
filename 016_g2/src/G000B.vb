Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Runs a modal search dialog (G000F) for a calling form. G000Sho borrows the caller's ListView and
''' takes the search kind from intData (-1 for s_0001 rows, 0 for t_0020 rows, 1 for t_1010 rows).
''' It builds the grid with G000Tdb and the filter combos with G000Cmb, then shows the dialog;
''' G000Fun later gives the ListView back to the caller. G000LstSQL turns the filter controls or the
''' grid rows into a WHERE fragment, and G000LstSQLSub tags matching t_0020 rows through
''' dot-delimited vchlock text. G000Lst runs the query and adds the results, skipping keys already
''' in the list.
''' </summary>
Module G000B

    ''' <summary>
    ''' Runs a PBar sequence with a closing caption and hands ListView(0) back to the caller form
    ''' (frm.frm), undoing the reparenting in G000Sho. It ends with PBar(1, 0, ""), the same closing
    ''' call G000Sho makes before ShowDialog. The Short result is never assigned, so the function
    ''' returns 0.
    ''' </summary>
    Public Function G000Fun(ByRef frm As G000F) As Short
        Dim sin As Short = -1
        Dim ind As Integer = 2
        Dim s As String = " 終了中"
        PBar(sin, ind, s)
        sin = 4 : ind = 0 : s = ""
        PBar(sin, ind, s)
        ' Needs to run after the dialog closes. G000Sho moved this control into
        ' SplitContainer1.Panel2, and a control has a single parent, so without this line the list
        ' would stay inside the dialog.
        frm.frm.ListView(0).Parent = frm.frm.TabPage2
        sin = 4 : ind = 0 : s = ""
        PBar(sin, ind, s)
        sin = 1 : ind = 0 : s = ""
        PBar(sin, ind, s)
    End Function

    ''' <summary>
    ''' Prepares and shows the search dialog for the calling form frm. The caller's name decides
    ''' intData, and intData then decides the caption, the visible panel, the grid columns (G000Tdb)
    ''' and the combo contents (G000Cmb). ShowDialog blocks, so all setup has to happen before it,
    ''' and the borrowed ListView stays in the dialog until G000Fun moves it back.
    ''' </summary>
    Public Sub G000Sho(ByRef G000F As G000F, ByRef frm As Object)
        Dim intInd As Short
        Dim sin, dat As Short
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim s As String = ""

        ' Resets the grid parameter array to a single slot. G000Tdb grows it column by column from
        ' index 1 upward, so slot 0 comes from this call.
        G000F.GridArray_ReDim(0, 0)

        'フォームの種類により設定を変える
        Select Case frm.Name
            ' T000F and T200F pass their own intData, and T100F forces -1. A caller with any other
            ' name leaves intData as it already was.
            Case "T000F", "T200F"
                G000F.intData = frm.intData
            Case "T100F"
                G000F.intData = -1
        End Select

        ' Moves the caller's ListView(0) into the dialog's lower split panel, so search results
        ' land directly in the caller's own list; G000Fun reverses this.
        frm.ListView(0).Parent = G000F.SplitContainer1.Panel2

        Select Case G000F.intData
            Case -1
                s = "項目選択"
            Case 0
                ' Choose is 1-based, so intTool 0 picks the first caption and 1 the second. Any
                ' other intTool makes Choose return Nothing, and the concatenation then yields
                ' only the suffix.
                s = Choose(frm.intTool + 1, "入札", "工事") _
                  & "書類"
            Case 1
                s = "ﾃﾝﾌﾟﾚｰﾄ"
        End Select
        ' s is built first because it is used twice: in this PBar caption and, with the search
        ' suffix, in the window title set further down.
        PBar(-1, 3, s & " 検索 起動中")

        ' Treats a saved location equal to the default Point (0,0) as no saved position and
        ' centres the dialog instead.
        If My.Settings.G000F_Location = New System.Drawing.Point Then
            G000F.StartPosition = FormStartPosition.CenterScreen
        End If

        G000F.Icon = My.Resources.ico1001
        Font_Size(G000F)

        PBar(4, 0, "")

        ' Stores the caller so that later routines can reach it through frm.frm: G000Fun for the
        ' ListView, G000LstSQLSub and G000Lst for the connection choice.
        G000F.frm = frm

        Select Case G000F.intData
            Case -1
                ' For kind -1, mode and tool are read one level further up, from the caller's own
                ' frm. The other kinds read them from the caller directly.
                G000F.intMode = frm.frm.intMode
                G000F.intTool = frm.frm.intTool
            Case Else
                G000F.intMode = frm.intMode
                G000F.intTool = frm.intTool
        End Select
        ' One of the three filter panels is shown and docked to fill for each kind. G000LstSQL
        ' reads different control numbers for each kind: 620/11/12 for -1, 600/200/300 for 0 and
        ' 610/210/10 for 1.
        Select Case G000F.intData
            Case -1
                G000F.Panel1.Visible = False
                G000F.Panel2.Visible = False
                G000F.Panel3.Visible = True
                G000F.Panel3.Dock = DockStyle.Fill
            Case 0
                G000F.Panel1.Visible = True
                G000F.Panel2.Visible = False
                G000F.Panel3.Visible = False
                G000F.Panel1.Dock = DockStyle.Fill
            Case 1
                G000F.Panel1.Visible = False
                G000F.Panel2.Visible = True
                G000F.Panel3.Visible = False
                G000F.Panel2.Dock = DockStyle.Fill
        End Select
        ' The window title is the caption chosen above followed by the search suffix.
        G000F.Text = s & "検索"

        PBar(4, 0, "")

        ' intInd is still 0 here, so the column parameters go into row 0 of the array, which is
        ' the row G000LstSQL reads with GridArray_Get(0, ...). G000Tdb reads none of the other
        ' arguments except frm; lngTbl is only written, in the kind 0 branch.
        G000Tdb(G000F, intInd, (G000F.intTool), 0, "", bytKub, lngTbl, lngRec, sin, dat)
        G000Cmb(G000F)

        PBar(4, 0, "")

        PBar(1, 0, "")

        ' Blocks until the dialog is closed.
        G000F.ShowDialog()

    End Sub

    ''' <summary>
    ''' Defines the columns of the dialog's Spread grid _TDBGrid_0 for the current intData. Each
    ''' column's settings are written into one GridColumn_Parameter, applied with Spread_Column_Type
    ''' and Spread_Column_Set, and stored with GridArray_Set so that G000LstSQL can read them back
    ''' per column. Kind -1 gets three columns (name, kind combo, type combo), kind 0 gets 25 text
    ''' columns captioned from s_0001, and kind 1 gets six columns ending in a kind combo.
    ''' </summary>
    Sub G000Tdb(ByRef frm As G000F, ByRef intInd As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef strCap As String, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef intindMax As Short, ByRef intColMax As Short)
        Dim R As New ADODB_Processing.Recordset
        Dim RD(0) As ADODB.Recordset
        Dim gcp As GridColumn_Parameter
        Dim col As Integer
        Dim col_max As Integer
        Dim sql, str As String
        Dim cmb, cmb0 As String
        Dim idx As String = "" ' indexとの競合を避けた
        Dim txt As String = ""
        Dim txt0 As String = ""
        Dim col_sub As Integer
        Dim lng As String = ""
        Dim i, i0 As Short
        Dim c As Integer
        Dim r0 As Integer

        ' One parameter object is reused for every column, so any field not reassigned in a later
        ' pass keeps the value from the previous column.
        gcp = New GridColumn_Parameter

        ' Clearing the existing columns first lets the routine run again without stacking columns.
        frm._TDBGrid_0.Sheets(0).Columns.Clear()

        With frm._TDBGrid_0.Sheets(0)
            ' Turns off automatic headings, cell types, sizing and column generation, so the
            ' columns built below are the only ones and keep the widths given in strPro.
            .DataAutoCellTypes = False
            .DataAutoHeadings = False
            .DataAutoSizeColumns = False
            .AutoGenerateColumns = False
        End With

        With frm._TDBGrid_0
            ' A click selects a whole row, and cell buttons such as combo arrows are drawn only in
            ' the current cell.
            .SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
            .ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        End With

        ' col_sub is the highest column index already added to the sheet. Starting at -1 means
        ' that column 0 has not been added yet.
        col_sub = -1

        Select Case frm.intData
            Case -1
                For col = 0 To 2
                    Select Case col
                        Case 0
                            gcp.strTxt = "項目名"
                            gcp.lngFie = 6010
                            gcp.strCon = "imtext"
                            ' strPro is a colon-delimited property string. For kind -1, G000LstSQL
                            ' picks the SQL field from lngRec (0 gives vch010, 1 gives sin000, 2
                            ' gives vch020), not from the caption.
                            gcp.strPro = ":col=" & col & ":width=260:maxlength=60:"
                        Case 1
                            gcp.strTxt = "区分"
                            gcp.lngFie = 10
                            gcp.strCon = "combo"
                            ' Builds the combo list from every non-empty Kind_Get result for 0 to
                            ' 105. Empty results are skipped, so an item's position is not its
                            ' kind number; G000LstSQL maps the chosen text back with Kind_Put.
                            For i = 0 To 105
                                cmb = Kind_Get(i)
                                If Len(cmb) > 0 Then
                                    cmb0 = cmb0 & cmb & ";"
                                End If
                            Next i
                            ' The value list ends with a trailing ';'. The parsing loop in
                            ' G000LstSQL (While InStr(txt0, ";") > 0) needs that trailing
                            ' separator to reach the last entry.
                            gcp.strPro = ":col=" & col & ":width=100:presentation=2:value=" & cmb0 & ":defaultItem=0:"
                        Case 2
                            gcp.strTxt = "タイプ"
                            gcp.lngFie = 11
                            gcp.strCon = "combo"
                            ' These ten labels are the display names that G000ConGet maps to
                            ' control type codes, so each label chosen in the grid becomes a
                            ' vch020 condition.
                            cmb0 = "チェック;コンボ;データコンボ;日付;日付時間;数値;マスク;" _
                                 & "文字;メモ;時間;"
                            gcp.strPro = ":col=" & col & ":width=100:presentation=2:value=" & cmb0 & ":defaultItem=0:"
                    End Select

                    ' lngRec records the column's role. G000LstSQL chooses the SQL field by this
                    ' value, not by the column's position in the sheet.
                    gcp.lngRec = col
                    gcp.strGet = ""
                    gcp.strPut = ""
                    gcp.strSet = ""
                    gcp.lngTbl = 0

                    If col >= 0 Then
                        If col > col_sub Then
                            ' Adds one sheet column for each index from col_sub + 1 to col. For
                            ' example, with col_sub -1 and col 0 it adds only column 0. For every
                            ' c above 0 it also grows the parameter array to hold index c.
                            For c = col_sub + 1 To col
                                frm._TDBGrid_0.Sheets(0).Columns.Add(c, 1)
                                If c > 0 Then
                                    ' Index 0 needs no ReDim because G000Sho already sized the
                                    ' array with GridArray_ReDim(0, 0).
                                    frm.GridArray_ReDim(intInd, c)
                                End If
                            Next
                            col_sub = col
                        End If

                        ' Both return values are ignored, so the column is stored with
                        ' GridArray_Set whether or not these calls succeed.
                        If Spread_Column_Type(frm._TDBGrid_0, col, gcp) Then
                        End If
                        If Spread_Column_Set(frm._TDBGrid_0, col, gcp) Then
                        End If
                        ' Stores this column's parameters under row intInd. G000LstSQL reads them
                        ' back with GridArray_Get(0, column, ...).
                        frm.GridArray_Set(intInd, col, gcp)
                    End If
                Next col
            Case 0
                gcp.strCon = "imtext"

                ' The 25 columns fall into four blocks, each tied to a table number and a registry
                ' value name. Columns 0-9 use table 36 with vch010-vch019, 10-14 use table 32 with
                ' dat010-dat014, 15-19 use table 31 with mon010-mon014, and 20-24 use table 37
                ' with tex010-tex014. For example, col 17 gives lngTbl 31 and idx "mon" &
                ' Format(12, "000") = "mon012".
                For col = 0 To 24
                    Select Case col
                        Case 0 To 9
                            lngTbl = 36
                            idx = "vch" & VB6.Format(col + 10, "000")
                        Case 10 To 14
                            lngTbl = 32
                            idx = "dat" & VB6.Format(col, "000")
                        Case 15 To 19
                            lngTbl = 31
                            idx = "mon" & VB6.Format(col - 5, "000")
                        Case 20 To 24
                            lngTbl = 37
                            idx = "tex" & VB6.Format(col - 10, "000")
                    End Select
                    ' Reads from the HKLM list key, built from GlobB.Manufacturer, the product
                    ' name and GlobB.System_Id. For each field name it holds the int001 value to
                    ' look up in s_0001; a missing value comes back as Nothing.
                    txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)

                    ' A value of "-" is treated like a missing entry, so the column gets no
                    ' caption and is hidden.
                    If txt = "-" Then
                        txt = ""
                    End If

                    ' Cleared on every pass so that a column without its own caption does not
                    ' inherit the previous one. The caption also decides the column width further
                    ' down.
                    gcp.strTxt = ""

                    If Len(txt) Then
                        ' int002 is derived from the table number as (lngTbl Mod 10) * 1000 + 10.
                        ' Table 36 gives 6010, 32 gives 2010, 31 gives 1010 and 37 gives 7010.
                        sql = SQL_SELECT_FROM("s_0001") _
                            & " WHERE tin000 = 0" _
                            & " AND int000 = " & lngTbl _
                            & " AND int001 = " & txt _
                            & " AND int002 = " & (lngTbl Mod 10) * 1000 + 10
                        ' Opens a read-only, forward-only cursor. The caption is the vch010 of the
                        ' first matching row.
                        If R.Open(My.Settings.ADODB_ConnectionClass, RD(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If Not RD(0).EOF And Not RD(0).BOF Then
                                    gcp.strTxt = CStr(RD(0).Fields("vch010").Value)
                                End If
                            Catch ex As Exception
                                ' An error while reading is logged, and the column keeps an empty
                                ' caption, which hides it.
                                Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' Closing in Finally releases the recordset on both success and
                                ' failure before the next column reuses RD(0).
                                R.Close(RD(0))
                            End Try
                        Else
                            ' When the open fails, R.Exception is logged as a warning and the
                            ' caption stays empty.
                            Log(2, R.Exception, EventLogEntryType.Warning)
                        End If
                    End If

                    gcp.lngTbl = 0
                    ' lngFie rises in step with the column index, from 6010 to 6034.
                    gcp.lngFie = 6010 + col

                    ' A column without a caption gets width 0. Unused fields therefore stay in the
                    ' grid, keeping column position equal to lngRec, but are not visible.
                    If Len(gcp.strTxt) Then
                        gcp.strPro = ":col=" & col & ":width=130:maxlength=60:"
                    Else
                        gcp.strPro = ":col=" & col & ":width=0:maxlength=60:"
                    End If
                    gcp.lngRec = col
                    gcp.strGet = ""
                    gcp.strPut = ""
                    gcp.strSet = ""

                    gcp.lngTbl = 0

                    If col >= 0 Then
                        If col > col_sub Then
                            For c = col_sub + 1 To col
                                frm._TDBGrid_0.Sheets(0).Columns.Add(c, 1)
                                If c > 0 Then
                                    frm.GridArray_ReDim(intInd, c)
                                End If
                            Next
                            col_sub = col
                        End If

                        If Spread_Column_Type(frm._TDBGrid_0, col, gcp) Then
                        End If
                        If Spread_Column_Set(frm._TDBGrid_0, col, gcp) Then
                        End If
                        frm.GridArray_Set(intInd, col, gcp)
                    End If
                Next col
            Case 1
                gcp.strCon = "imtext"
                gcp.strPro = ":col=" & col & ":width=130:maxlength=60:"

                ' There are six columns: 0-4 are text columns with fixed captions, and 5 becomes a
                ' kind combo. Because gcp is reused, any column added after 5 would inherit its
                ' combo settings.
                For col = 0 To 5
                    Select Case col
                        Case 0
                            gcp.strTxt = "名称"
                        Case 1
                            gcp.strTxt = "備考"
                        Case 2
                            gcp.strTxt = "メモ"
                        Case 3
                            gcp.strTxt = "更新日"
                        Case 4
                            gcp.strTxt = "テンプレート"
                        Case 5
                            ' The template kind list is Kind_Get of -1 to 3, 10 to 19 and 100,
                            ' skipping empty names. G000LstSQL maps a chosen entry back with
                            ' Kind_Put.
                            For i = -1 To 3
                                cmb = Kind_Get(i)
                                If Len(cmb) > 0 Then
                                    cmb0 = cmb0 & cmb & ";"
                                End If
                            Next i
                            For i = 10 To 19
                                cmb = Kind_Get(i)
                                If Len(cmb) > 0 Then
                                    cmb0 = cmb0 & cmb & ";"
                                End If
                            Next i
                            cmb = Kind_Get(100)
                            If Len(cmb) > 0 Then
                                cmb0 = cmb0 & cmb & ";"
                            End If
                            gcp.strTxt = "種類"
                            gcp.lngFie = 10
                            gcp.strCon = "combo"
                            gcp.strPro = ":col=" & col & ":width=100:presentation=2:value=" & cmb0 & ":defaultItem=0:"
                    End Select
                    ' Overrides the lngFie of 10 set for column 5 just above, so every column ends
                    ' up with 6010 + col (6010 to 6015).
                    gcp.lngFie = 6010 + col
                    gcp.lngRec = col
                    gcp.strGet = ""
                    gcp.strPut = ""
                    gcp.strSet = ""

                    gcp.lngTbl = 0

                    If col >= 0 Then
                        If col > col_sub Then
                            For c = col_sub + 1 To col
                                frm._TDBGrid_0.Sheets(0).Columns.Add(c, 1)
                                If c > 0 Then
                                    frm.GridArray_ReDim(intInd, c)
                                End If
                            Next
                            col_sub = col
                        End If
                        If Spread_Column_Type(frm._TDBGrid_0, col, gcp) Then
                        End If
                        If Spread_Column_Set(frm._TDBGrid_0, col, gcp) Then
                        End If
                        frm.GridArray_Set(intInd, col, gcp)
                    End If
                Next col
        End Select

        ' Gives the sheet five rows, adds one more at index 5 and labels that last row with an
        ' asterisk. G000LstSQL reads every row, and each filled row becomes one OR-ed condition
        ' group.
        frm._TDBGrid_0.Sheets(0).RowCount = 5
        frm._TDBGrid_0.Sheets(0).AddUnboundRows(frm._TDBGrid_0.Sheets(0).RowCount, 1)
        frm._TDBGrid_0.Sheets(0).SetRowLabel(frm._TDBGrid_0.Sheets(0).RowCount - 1, 0, "*")

    End Sub

    ''' <summary>
    ''' Builds the WHERE fragment strKey for G000Lst. On tab 0 it reads the check boxes, combos and
    ''' inputs for the current intData. On tab 1 it reads every grid row, ANDs the filled cells of a
    ''' row inside parentheses and ORs the rows together. For kind 0, conditions on list fields
    ''' never go into strKey directly: G000LstSQLSub tags matching t_0020 rows in vchlock, and
    ''' strKey then filters on that tag. Some branches overwrite strKey and others append to it, so
    ''' pass it in empty.
    ''' </summary>
    Sub G000LstSQL(ByRef frm As G000F, ByRef intMode As Short, ByRef intData As Short, ByRef strKey As String)
        Dim lngTbl As Integer
        Dim intInt, intCol, intCmb0, intTim As Short
        Dim str As String
        Dim intGet() As Short
        Dim CMB As ComboItem
        Dim lng As Integer
        Dim lng0 As Short
        Dim rec As Integer
        Dim col As Short
        Dim txt, txt0 As String
        Dim col_sub As Short
        Dim sub_str As String
        Dim idx As String = ""
        Dim lst_txt As String = ""
        Dim kind_txt As String = ""
        Dim gcp As GridColumn_Parameter

        gcp = New GridColumn_Parameter

        Select Case intData
            Case -1
            Case 0
                ' For kind 0, T000Del runs with the caller form and Work_ID before G000LstSQLSub
                ' appends any new tags. Its result is ignored.
                If T000Del(frm.frm, My.Settings.Work_ID) Then
                End If
            Case 1

        End Select

        ' SelectedIndex 0 builds the conditions from the filter controls; 1 builds them from the
        ' grid rows.
        Select Case frm.TabControl1.SelectedIndex
            Case 0
                Select Case intData
                    Case -1
                        'キーが入力されている場合
                        If frm.Check(620).Checked = True Then
                            If Len(frm.imText(620).Text) Then
                                ' Single quotes in the typed text are doubled so they stay inside
                                ' the SQL literal, and the text is wrapped in % for a contains
                                ' match. For example, a'b becomes vch010 like '%a''b%'.
                                strKey = "vch010 like" _
                                       & " '%" & Replace(frm.imText(620).Text, "'", "''") & "%'"
                            End If
                        End If
                        'その他のキーが入力されている場合
                        For col = 11 To 12
                            ' Column 11 filters sin000 by the kind number of the selected item,
                            ' and column 12 filters vch020 by control type. Item 0 of combo 11 is
                            ' the no-condition entry, hence the test for > 0.
                            If col = 11 Then
                                idx = "sin000"
                            Else
                                idx = "vch020"
                            End If
                            If frm.Check(col).Checked = True And _
                               frm.Combo(col).SelectedIndex > 0 Then
                                If Len(strKey) Then
                                    strKey = strKey & " AND "
                                End If

                                If col = 12 Then
                                    kind_txt = frm.Combo(col).Text
                                    ' G000ConGet turns the combo text into a control type code.
                                    ' For the text label, the code itself contains ' or vch020 =
                                    ' ', so one selection matches both codes: vch020 = 'imtext' or
                                    ' vch020 = 'imtext_command'.
                                    strKey = strKey & idx & " =" _
                                            & " '" & Trim(G000ConGet(kind_txt)) & "'"
                                Else
                                    CMB = frm.Combo(col).SelectedItem
                                    ' Number is the Kind_Get index that G000Cmb stored with the
                                    ' item.
                                    strKey = strKey & idx & " = " & CMB.Number
                                End If
                            End If
                        Next col
                    Case 0
                        ' str collects the vchlock conditions of one criterion block at a time and
                        ' is emptied once the block has been merged into strKey.
                        str = ""
                        If frm.Check(600).Checked = True Then
                            If frm.Combo(600).SelectedIndex >= 0 Then
                                ' Item 0 means all text-search columns: 0-9 and 20-24, fifteen
                                ' entries in total, hence ReDim intGet(14). Any other item
                                ' searches only the column stored in its Number.
                                If frm.Combo(600).SelectedIndex = 0 Then
                                    ReDim intGet(14)
                                    col = 0
                                    For intCol = 0 To 9
                                        intGet(col) = intCol
                                        col = col + 1
                                    Next intCol
                                    For intCol = 20 To 24
                                        intGet(col) = intCol
                                        col = col + 1
                                    Next intCol
                                Else
                                    CMB = frm.Combo(600).SelectedItem
                                    ReDim intGet(0)
                                    intGet(0) = CMB.Number
                                End If
                                ' The table number for each column follows the same blocks as in
                                ' G000Tdb.
                                For intCol = LBound(intGet) To UBound(intGet)
                                    col = intGet(intCol)
                                    Select Case col
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    ' The name from T000Fie is used as the registry value name.
                                    ' When the list has no entry for it (Nothing or "-"), the
                                    ' column is skipped and adds no tag.
                                    idx = T000Fie(intData, col)
                                    ' With no search text nothing is tagged, so str stays empty
                                    ' and strKey is left unchanged by this block.
                                    If Len(frm.imText(600).Text) = 0 Then
                                        'キー項目が入力されていない
                                    Else
                                        txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)
                                        If txt = "-" Then
                                            txt = ""
                                        End If
                                        If Len(txt) = 0 Then
                                            'リストにセットされていない場合
                                        Else
                                            '完全一致
                                            idx = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                          "sin010", "int010", "ima010", _
                                                                          "vch010", "tex010", "rea010")
                                            ' Choose is 1-based on the table number, so lngTbl 36
                                            ' gives index 7 (vch010) and 37 gives tex010. The
                                            ' contains condition goes to G000LstSQLSub, not into
                                            ' strKey.
                                            txt0 = idx & " like '%" & Replace(frm.imText(600).Text, "'", "''") & "%'"
                                            ' Appends the column number to vchlock of each t_0020
                                            ' row whose table-lngTbl record matches; for col 3
                                            ' that appends "3.". The result is ignored, so the
                                            ' vchlock condition below is added even if tagging
                                            ' failed.
                                            If G000LstSQLSub(frm, lngTbl, txt, txt0, col.ToString()) Then
                                            End If
                                            ' With item 0, the per-column conditions are OR-ed
                                            ' after an opening parenthesis that is closed after
                                            ' the loop. A single chosen column gives one pass, so
                                            ' no connector is added.
                                            If frm.Combo(600).SelectedIndex = 0 Then
                                                '全てを対象
                                                If Len(str) Then
                                                    str = str & " OR "
                                                Else
                                                    str = "("
                                                End If
                                            Else
                                                '何れかを対象
                                                If Len(str) Then
                                                    str = str & " AND "
                                                End If
                                            End If
                                            ' Matches rows whose vchlock contains .col. The dots
                                            ' on both sides keep column 1 from matching tags such
                                            ' as .11. or .21.
                                            str = str _
                                                & "vchlock like '%." _
                                                & col.ToString() _
                                                & ".%'"
                                        End If
                                    End If
                                Next intCol
                            End If
                        End If
                        If Len(str) Then
                            ' A leading "(" shows that an OR group was opened, so it is closed
                            ' here, giving for example (vchlock like '%.0.%' OR vchlock like
                            ' '%.3.%').
                            If str.Substring(0, 1) = "(" Then
                                str = str & ")"
                            End If
                            ' Text-search conditions are the first ones built for kind 0, so they
                            ' replace strKey instead of joining it.
                            strKey = str
                            str = ""
                        End If

                        Dim col_date As Short
                        Dim col_ima As Short
                        Dim col_mon As Short

                        ' The date filter uses the start date with an optional end date, or the
                        ' end date alone in the ElseIf branch. Item 0 of combo 200 covers columns
                        ' 10-14; any other item covers its own column.
                        If frm.Check(200).Checked = True And _
                           frm._ImDate_200.Checked = True Then
                            If frm.Combo(200).SelectedIndex >= 0 Then
                                If frm.Combo(200).SelectedIndex = 0 Then
                                    ReDim intGet(4)
                                    col = 0
                                    For intCol = 10 To 14
                                        intGet(col) = intCol
                                        col = col + 1
                                    Next intCol
                                Else
                                    CMB = frm.Combo(200).SelectedItem
                                    ReDim intGet(0)
                                    intGet(0) = CMB.Number
                                End If
                                For intCol = LBound(intGet) To UBound(intGet)
                                    col = intGet(intCol)
                                    Select Case col
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    idx = T000Fie(intData, col)
                                    txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)

                                    If txt = "-" Then
                                        txt = ""
                                    End If
                                    If Len(txt) = 0 Then
                                    Else
                                        idx = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                      "sin010", "int010", "ima010", _
                                                                      "vch010", "tex010", "rea010")
                                        ' Dates are formatted as yyyy/mm/dd and enclosed in #
                                        ' signs.
                                        txt0 = idx & " >= #" & VB6.Format(frm._ImDate_200.Value, "yyyy/mm/dd") & "#"
                                        ' The end bound is added only when both its check box and
                                        ' its date control are checked.
                                        If frm.Check(201).Checked = True And _
                                           frm._ImDate_201.Checked = True Then
                                            txt0 = txt0 & " AND " & _
                                                idx & " <= #" & VB6.Format(frm._ImDate_201.Value, "yyyy/mm/dd") & "#"
                                        End If

                                        If G000LstSQLSub(frm, lngTbl, txt, txt0, col.ToString()) Then
                                        End If

                                        If frm.Combo(200).SelectedIndex = 0 Then
                                            '全てを対象
                                            If Len(str) Then
                                                str = str & " OR "
                                            Else
                                                str = "("
                                            End If
                                        Else
                                            '何れかを対象
                                            If Len(str) Then
                                                str = str & " AND "
                                            End If
                                        End If
                                        str = str _
                                            & "vchlock like '%." _
                                            & col.ToString() _
                                            & ".%'"
                                    End If
                                Next intCol
                            End If
                        ElseIf frm.Check(201).Checked = True And _
                           frm._ImDate_201.Checked = True Then
                            ' End date alone: the same loop as above, but with only the <= bound.
                            If frm.Combo(200).SelectedIndex >= 0 Then
                                If frm.Combo(200).SelectedIndex = 0 Then
                                    ReDim intGet(4)
                                    col = 0
                                    For intCol = 10 To 14
                                        intGet(col) = intCol
                                        col = col + 1
                                    Next intCol
                                Else
                                    CMB = frm.Combo(200).SelectedItem
                                    ReDim intGet(0)
                                    intGet(0) = CMB.Number
                                End If
                                For intCol = LBound(intGet) To UBound(intGet)
                                    col = intGet(intCol)
                                    Select Case col
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    idx = T000Fie(intData, col)
                                    txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)
                                    If txt = "-" Then
                                        txt = ""
                                    End If
                                    If Len(txt) = 0 Then
                                    Else
                                        idx = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                      "sin010", "int010", "ima010", _
                                                                      "vch010", "tex010", "rea010")
                                        txt0 = idx & " <= #" & VB6.Format(frm._ImDate_201.Value, "yyyy/mm/dd") & "#"
                                        If G000LstSQLSub(frm, lngTbl, txt, txt0, col.ToString()) Then
                                        End If
                                        If frm.Combo(200).SelectedIndex = 0 Then
                                            '全てを対象
                                            If Len(str) Then
                                                str = str & " OR "
                                            Else
                                                str = "("
                                            End If
                                        Else
                                            '何れかを対象
                                            If Len(str) Then
                                                str = str & " AND "
                                            End If
                                        End If
                                        str = str _
                                            & "vchlock like '%." _
                                            & col.ToString() _
                                            & ".%'"
                                    End If
                                Next intCol
                            End If
                        End If
                        ' Date conditions are AND-ed after any text conditions already in strKey.
                        If Len(str) Then
                            If str.Substring(0, 1) = "(" Then
                                str = str & ")"
                            End If
                            If Len(strKey) Then
                                strKey = strKey & " AND " & str
                            Else
                                strKey = str
                            End If
                            str = ""
                        End If
                        ' The amount filter works over columns 15-19 for item 0 of combo 300. The
                        ' bounds come from the numeric inputs and are written unquoted.
                        If frm.Check(300).Checked = True Then
                            If frm.Combo(300).SelectedIndex >= 0 Then
                                If frm.Combo(300).SelectedIndex = 0 Then
                                    ReDim intGet(4)
                                    col = 0
                                    For intCol = 15 To 19
                                        intGet(col) = intCol
                                        col = col + 1
                                    Next intCol
                                Else
                                    CMB = frm.Combo(300).SelectedItem
                                    ReDim intGet(0)
                                    intGet(0) = CMB.Number
                                End If
                                For intCol = LBound(intGet) To UBound(intGet)
                                    col = intGet(intCol)
                                    Select Case col
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    idx = T000Fie(intData, col)
                                    txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)
                                    If txt = "-" Then
                                        txt = ""
                                    End If
                                    If Len(txt) = 0 Then
                                    Else
                                        idx = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                      "sin010", "int010", "ima010", _
                                                                      "vch010", "tex010", "rea010")
                                        ' The upper bound is added whenever check 301 is ticked;
                                        ' no second control is tested here.
                                        txt0 = idx & " >= " & frm._ImNumber_300.Value
                                        If frm.Check(301).Checked = True Then
                                            txt0 = txt0 & " AND " & _
                                                idx & " <= " & frm._ImNumber_301.Value
                                        End If
                                        If G000LstSQLSub(frm, lngTbl, txt, txt0, col.ToString()) Then
                                        End If
                                        If frm.Combo(300).SelectedIndex = 0 Then
                                            '全てを対象
                                            If Len(str) Then
                                                str = str & " OR "
                                            Else
                                                str = "("
                                            End If
                                        Else
                                            '何れかを対象
                                            If Len(str) Then
                                                str = str & " AND "
                                            End If
                                        End If
                                        str = str _
                                            & "vchlock like '%." _
                                            & col.ToString() _
                                            & ".%'"

                                    End If
                                Next intCol
                            End If
                        Else
                            ' Upper bound alone, used when check 300 is off but 301 is on.
                            If frm.Check(301).Checked = True Then
                                If frm.Combo(300).SelectedIndex >= 0 Then
                                    If frm.Combo(300).SelectedIndex = 0 Then
                                        ReDim intGet(4)
                                        col = 0
                                        For intCol = 15 To 19
                                            intGet(col) = intCol
                                            col = col + 1
                                        Next intCol
                                    Else
                                        CMB = frm.Combo(300).SelectedItem
                                        ReDim intGet(0)
                                        intGet(0) = CMB.Number
                                    End If
                                    For intCol = LBound(intGet) To UBound(intGet)
                                        col = intGet(intCol)
                                        Select Case col
                                            Case 0 To 9
                                                lngTbl = 36
                                            Case 10 To 14
                                                lngTbl = 32
                                            Case 15 To 19
                                                lngTbl = 31
                                            Case 20 To 24
                                                lngTbl = 37
                                        End Select
                                        idx = T000Fie(intData, col)
                                        txt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)
                                        If txt = "-" Then
                                            txt = ""
                                        End If
                                        If Len(txt) = 0 Then
                                        Else
                                            idx = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                          "sin010", "int010", "ima010", _
                                                                          "vch010", "tex010", "rea010")
                                            txt0 = idx & " <= " & frm._ImNumber_301.Value
                                            If G000LstSQLSub(frm, lngTbl, txt, txt0, col.ToString()) Then
                                            End If
                                            If frm.Combo(300).SelectedIndex = 0 Then
                                                '全てを対象
                                                If Len(str) Then
                                                    str = str & " OR "
                                                Else
                                                    str = "("
                                                End If
                                            Else
                                                '何れかを対象
                                                If Len(str) Then
                                                    str = str & " AND "
                                                End If
                                            End If
                                            str = str _
                                                & "vchlock like '%." _
                                                & col.ToString() _
                                                & ".%'"
                                        End If
                                    Next intCol
                                End If
                            End If
                        End If
                        ' Merges the amount group the same way as the date group, joined with AND.
                        If Len(str) Then
                            If str.Substring(0, 1) = "(" Then
                                str = str & ")"
                            End If
                            If Len(strKey) Then
                                strKey = strKey & " AND " & str
                            Else
                                strKey = str
                            End If
                        End If
                    Case 1
                        ' Template search writes conditions on t_1010 fields directly: the name
                        ' contains the typed text (610), dat010 lies between the dates (210/211),
                        ' and sin001 equals the chosen kind (combo 10).
                        If frm.Check(610).Checked = True Then
                            'キーが入力されている場合
                            If Len(frm.imText(610).Text) Then
                                strKey = "vch010 like" _
                                       & " '%" & Replace(frm.imText(610).Text, "'", "''") & "%'"
                            End If
                        End If

                        If frm.Check(210).Checked = True And _
                           frm._ImDate_210.Checked = True Then
                            ' " AND " is added only when strKey already holds something, so the
                            ' fragment never starts with a connector.
                            If Len(strKey) Then strKey = strKey & " AND "
                            strKey = strKey & "dat010 >= #" & VB6.Format(frm._ImDate_210.Value, "yyyy/mm/dd") & "#"
                            If frm.Check(211).Checked = True Then
                                strKey = strKey & " AND " & "dat010 <= #" & VB6.Format(frm._ImDate_211.Value, "yyyy/mm/dd") & "#"
                            End If
                        ElseIf frm.Check(211).Checked = True And _
                               frm._ImDate_211.Checked = True Then
                            If Len(strKey) Then strKey = strKey & " AND "
                            strKey = strKey & " dat010 <= #" & VB6.Format(frm._ImDate_211.Value, "yyyy/mm/dd") & "#"
                        End If

                        ' Item 0 of combo 10 is the no-condition entry, so only a later item adds
                        ' sin001 = Number.
                        If frm.Check(10).Checked = True And frm.Combo(10).SelectedIndex > 0 Then
                            If Len(strKey) Then strKey = strKey & " AND "
                            CMB = frm.Combo(10).SelectedItem
                            strKey = strKey & "sin001 = " & CMB.Number
                        End If
                End Select
            Case 1
                ' Grid search: each sheet row becomes one parenthesized AND group, and the groups
                ' are joined by OR. Here col_sub acts as a per-row flag: it is 0 until the row's
                ' first non-empty cell opens "(", then -1.
                For lng = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 1
                    col_sub = 0
                    For rec = 0 To frm._TDBGrid_0.Sheets(0).ColumnCount - 1
                        lng0 = 0
                        ' Cell values are read as text, and an empty cell adds no condition.
                        txt = frm._TDBGrid_0.Sheets(0).Cells(lng, rec).Value
                        ' Reads the stored parameters for this sheet column. lngRec, not the
                        ' position, decides which field the cell filters.
                        frm.GridArray_Get(0, rec, gcp)
                        If Len(txt) Then
                            Select Case intData
                                Case -1
                                    Select Case gcp.lngRec
                                        Case 0
                                            idx = "vch010"
                                        Case 1
                                            ' A combo value of 0 means no choice and is dropped.
                                            ' Otherwise the value is compared with 2 ^ position
                                            ' across the semicolon list after value=, so a value
                                            ' of 4 picks the third entry (position 2). Kind_Put
                                            ' turns that entry's text back into a kind number.
                                            If txt = "0" Then
                                                txt = ""
                                            Else
                                                txt0 = PropertyGet(gcp.strPro, "value")
                                                While InStr(txt0, ";") > 0
                                                    sub_str = Left(txt0, InStr(txt0, ";") - 1)
                                                    ' lng0 counts list positions and is reset to 0 for
                                                    ' each cell at the top of the column loop.
                                                    If CInt(txt) = 2 ^ lng0 Then
                                                        kind_txt = sub_str
                                                    End If
                                                    txt0 = Mid(txt0, InStr(txt0, ";") + 1)
                                                    lng0 = lng0 + 1
                                                End While
                                                idx = "sin000"
                                                txt = " = " & Kind_Put(kind_txt)
                                            End If
                                        Case 2
                                            If txt = "0" Then
                                                txt = ""
                                            Else
                                                txt0 = PropertyGet(gcp.strPro, "value")
                                                While InStr(txt0, ";") > 0
                                                    sub_str = Left(txt0, InStr(txt0, ";") - 1)
                                                    If CInt(txt) = 2 ^ lng0 Then
                                                        kind_txt = sub_str
                                                    End If
                                                    txt0 = Mid(txt0, InStr(txt0, ";") + 1)
                                                    lng0 = lng0 + 1
                                                End While
                                                ' The chosen type label goes through G000ConGet as
                                                ' in the tab 0 filter, producing vch020 = '...'.
                                                txt = " = '" & Trim(G000ConGet(kind_txt)) & "'"
                                                idx = "vch020"
                                            End If
                                    End Select
                                Case 0
                                    ' For kind 0, the cell text is an operator plus a value. For
                                    ' example, "> 100" in grid row 2 under column 15 becomes
                                    ' mon010 > 100 in the G000LstSQLSub query. Matching t_0020
                                    ' rows get the tag 2:15, and the condition becomes vchlock
                                    ' like '%.2:15.%'.
                                    Select Case gcp.lngRec
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    idx = T000Fie(intData, gcp.lngRec)
                                    txt0 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", idx, Nothing)
                                    If txt0 = "-" Then
                                        txt0 = ""
                                    End If
                                    If Len(txt0) Then
                                        idx = Choose(lngTbl - 30 + 1, _
                                                    "tin010", "mon010", "dat010", _
                                                    "sin010", "int010", "ima010", _
                                                    "vch010", "tex010", "rea010")
                                        ' If tagging fails, the cell adds no condition.
                                        If G000LstSQLSub(frm, lngTbl, txt0, idx & " " & txt, lng.ToString & ":" & gcp.lngRec.ToString) Then
                                            txt = "like '%." & lng.ToString & ":" & gcp.lngRec.ToString & ".%'"
                                        Else
                                            txt = ""
                                        End If
                                    End If
                                    idx = "vchlock"
                                Case 1
                                    ' Template cells: a field whose name starts with sin holds a
                                    ' kind combo and is translated like the kind -1 column. Other
                                    ' fields use the cell text as operator plus value, for example
                                    ' like '%a%'.
                                    idx = T000Fie(intData, gcp.lngRec)
                                    sub_str = Left(idx, 3)
                                    If sub_str = "sin" Then
                                        If txt = "0" Then
                                            txt = ""
                                        Else
                                            txt0 = PropertyGet(gcp.strPro, "value")
                                            While InStr(txt0, ";") > 0
                                                sub_str = Left(txt0, InStr(txt0, ";") - 1)
                                                If CInt(txt) = 2 ^ lng0 Then
                                                    kind_txt = sub_str
                                                End If
                                                txt0 = Mid(txt0, InStr(txt0, ";") + 1)
                                                lng0 = lng0 + 1
                                            End While
                                            txt = " = " & Kind_Put(kind_txt)
                                        End If
                                    End If
                            End Select
                            ' The row's first non-empty cell opens the group. Each condition ends
                            ' with " AND ", which is trimmed after the row.
                            If Len(txt) Then
                                If col_sub = 0 Then
                                    strKey = strKey & "("
                                End If
                                col_sub = -1
                                strKey = strKey _
                                       & idx _
                                       & " " _
                                       & txt _
                                       & " AND "
                            End If
                        End If
                    Next rec
                    If col_sub = -1 Then
                        ' Drops the last " AND " (5 characters) and closes the group with ") OR ".
                        ' For example, "(vch010 like '%a%' AND " becomes "(vch010 like '%a%') OR
                        ' ".
                        strKey = Left(strKey, Len(strKey) - 5) & ") OR "
                    End If
                Next lng
                If Len(strKey) Then
                    ' Drops the final " OR " (4 characters), leaving for example (A) OR (B). If no
                    ' cell was filled and strKey came in empty, it stays empty.
                    strKey = Left(strKey, Len(strKey) - 4)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Tags t_0020 work rows that match one condition. It selects the table t_&lt;lngTbl&gt;
    ''' records for the tool with tin001 = 0, int001 = strAvn and the extra condition strKey. For
    ''' each record, it appends strItm and a dot to vchlock of the t_0020 row with tin000 = intTool
    ''' + Work_ID and the same int000, or creates that row with "." &amp; strItm &amp; ".". Repeated
    ''' calls build a list such as ".3.15.". Returns False at the first failure, after logging it;
    ''' returns True otherwise, including when nothing matches.
    ''' </summary>
    Function G000LstSQLSub(ByRef frm As G000F, ByRef lngTbl As Integer, ByRef strAvn As String, ByRef strKey As String, ByRef strItm As String) As Boolean
        'UPGRADE_NOTE: acn は acn_Renamed にアップグレードされました。 詳細は 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
        Dim acn_Renamed As ADODB.Connection = Nothing
        Dim R As New ADODB_Processing.Recordset
        Dim RD(2) As ADODB.Recordset
        Dim add_Renamed As Object
        Dim sql As String = ""

        ' T000F and T200F use different connection settings; any other caller leaves the
        ' connection as Nothing.
        Select Case frm.frm.Name
            Case "T000F"
                acn_Renamed = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                acn_Renamed = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' The table name is t_ plus the table number padded to four digits, so 36 gives t_0036.
        ' strAvn is the list entry read from the registry and is inserted unquoted.
        sql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
            & " WHERE tin000 = " & frm.intTool _
            & " AND tin001 = 0" _
            & " AND int001 = " & strAvn _
            & " AND " & strKey
        If R.Open(acn_Renamed, RD(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' If MoveFirst reports no record, the loop is skipped and the function still
                ' returns True.
                If R.MoveFirst(RD(1)) Then
                    Do While Not RD(1).EOF
                        ' The work row's tin000 is intTool offset by Work_ID, the same value
                        ' G000Lst filters t_0020 by, so tags are kept per Work_ID.
                        sql = SQL_SELECT_FROM("t_0020") _
                            & " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID _
                            & " AND int000 = " & RD(1).Fields("int000").Value.ToString()
                        If R.Open(acn_Renamed, RD(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If Not RD(0).BOF And Not RD(0).EOF Then
                                    ' An existing row keeps its earlier tags, and the new tag is
                                    ' appended with a closing dot. Because new rows start with a
                                    ' leading dot, every tag ends up enclosed: ".3." becomes
                                    ' ".3.15.".
                                    RD(0).Fields("vchlock").Value = RD(0).Fields("vchlock").Value & strItm & "."
                                    If R.Update(RD(0)) Then
                                    Else
                                        Log(1, R.Exception, EventLogEntryType.Warning)
                                        ' A failed Update is logged and its pending change
                                        ' cancelled, and tagging stops with False.
                                        R.CancelUpdate(RD(0))
                                        Return False
                                    End If
                                Else

                                    ' When there is no work row for this int000 yet, one is added
                                    ' with the tag enclosed in dots and the same tin000/int000
                                    ' values the lookup used.
                                    If R.AddNew(RD(0)) Then
                                        RD(0).Fields("vchlock").Value = "." & strItm & "."
                                        RD(0).Fields("tin000").Value = (frm.intTool + My.Settings.Work_ID)
                                        RD(0).Fields("int000").Value = RD(1).Fields("int000").Value
                                        If R.Update(RD(0)) Then
                                        Else
                                            Log(2, R.Exception, EventLogEntryType.Warning)
                                            R.CancelUpdate(RD(0))
                                            Return False
                                        End If
                                    Else
                                        Log(3, R.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If
                            Catch ex As Exception
                                Log(4, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' RD(0) is closed for each outer record before the next lookup
                                ' reuses it. Early Returns still pass through this Finally.
                                R.Close(RD(0))
                            End Try
                        Else
                            Log(5, R.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                        RD(1).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closes the outer recordset on every path, including the early returns inside the
                ' loop.
                R.Close(RD(1))
            End Try
        Else
            Log(7, R.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the list query for the search kind and adds one item per record to the target ListView.
    ''' frm is either the dialog G000F, in which case the caller's ListView(0) is used, or
    ''' T000F/T200F in mode 101. Kind -1 builds items from s_0001 plus an s_0000 lookup, kind 0
    ''' looks up each of 25 list fields in its own t_ table, and kind 1 reads t_1010 fields
    ''' directly. T000F in mode 101 then adds t_0010 rows for frmWork.
    ''' </summary>
    Sub G000Lst(ByRef frm As Object, ByRef intTool As Short, ByRef intMode As Short, ByRef strKey As String, Optional ByRef frmWork As Object = Nothing)
        'UPGRADE_NOTE: acn は acn_Renamed にアップグレードされました。 詳細は 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
        Dim acn_Renamed As ADODB.Connection = Nothing
        Dim R As New ADODB_Processing.Recordset
        Dim RD(2) As ADODB.Recordset
        Dim lng As Short
        Dim i, sin, dat As Short
        Dim tbl As Byte
        Dim col As Short
        Dim str, txt0, add_Renamed As String
        Dim txt As String = ""
        Dim sql As String = ""
        Dim lngTbl As Integer
        Dim ej As Integer
        Dim lng001, lng002, lng003 As Integer
        Dim key As String = ""
        Dim add_str As String
        Dim lvw As System.Windows.Forms.ListView = Nothing
        Dim itm As System.Windows.Forms.ListViewItem
        Dim cal As New Globalization.JapaneseCalendar
        Dim ci As Globalization.CultureInfo
        Dim dteDat As Date

        ' For G000F the ListView belongs to the form that opened the dialog (frm.frm). A T000F or
        ' T200F caller gets a list only when its intMode is 101.
        Select Case frm.Name
            Case "G000F"
                With frm.frm
                    lvw = CType(.ListView(0), ListView)
                End With
            Case "T000F", "T200F"
                Select Case frm.intMode
                    Case 101
                        lvw = CType(frm.ListView(0), ListView)
                End Select
        End Select

        ' The ja-JP culture is used only for era-style date formatting below; its calendar is
        ' switched to the Japanese calendar when needed.
        ci = New Globalization.CultureInfo("ja-JP")

        ' The connection choice mirrors G000LstSQLSub: the T200F side uses
        ' ADODB_ConnectionClass_Other, and T000F and T100F use the main connection.
        Select Case frm.Name
            Case "G000F"
                With frm.frm
                    Select Case .Name
                        Case "T000F"
                            acn_Renamed = My.Settings.ADODB_ConnectionClass
                        Case "T100F"
                            acn_Renamed = My.Settings.ADODB_ConnectionClass
                        Case "T200F"
                            acn_Renamed = My.Settings.ADODB_ConnectionClass_Other
                    End Select
                End With
            Case "T000F"
                acn_Renamed = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                acn_Renamed = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' sin holds the search kind (intData) for the rest of the routine.
        sin = frm.intData

        ' strKey gets a trailing " AND " so the fixed condition of each query can follow it.
        ' strKey is ByRef, so the caller's variable changes too, and the mode-101 query below
        ' reuses it.
        If Len(strKey) Then
            strKey = strKey & " AND "
        End If

        Select Case sin
            Case -1
                ' Each kind ends its WHERE with a condition that stands on its own, so an empty
                ' strKey still gives a complete clause, for example WHERE sin000 >= 0.
                sql = SQL_SELECT_FROM("s_0001") _
                    & " WHERE " & strKey _
                    & "sin000 >= 0" _
                    & " ORDER BY tin000,int000,int001,int002"
            Case 0
                ' Work rows are filtered by intTool + Work_ID, the tin000 value that G000LstSQLSub
                ' writes, and by int000 > 0.
                sql = SQL_SELECT_FROM("t_0020") _
                    & " WHERE " & strKey _
                    & "tin000 = " & (intTool + My.Settings.Work_ID) _
                    & " AND int000 > 0" _
                    & " ORDER BY int000"
            Case 1
                sql = SQL_SELECT_FROM("t_1010") _
                    & " WHERE " & strKey _
                    & "int000 >= 0" _
                    & " ORDER BY tin000,int000"
        End Select

        ' If the open fails, the failure is logged and the user gets a beep and a message box; no
        ' items come from the main query.
        If R.Open(acn_Renamed, RD(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If R.MoveFirst(RD(1)) Then
                    Do While Not RD(1).EOF
                        If sin = -1 Then
                            ' Kind -1 keeps the record's key fields for the trailing sub-items.
                            ' The item key is a running number, "T" & lng, read before lng is
                            ' incremented, so the first key is T0.
                            tbl = CByte(RD(1).Fields("tin000").Value)
                            ej = CInt(RD(1).Fields("int000").Value)
                            lng001 = CInt(RD(1).Fields("int001").Value)
                            lng002 = CInt(RD(1).Fields("int002").Value)
                            lng003 = CInt(RD(1).Fields("int003").Value)
                            txt = CStr(RD(1).Fields("vch010").Value)
                            key = "T" & (lng)
                        Else
                            ' Left keeps "T" and the first character of tin000, so tin000 1 and
                            ' int000 25 give "T10" → "T1" → "T125". A two-digit tin000 keeps only
                            ' its first digit.
                            key = Left("T" & CStr(RD(1).Fields("tin000").Value) & 0, 2) & CStr(RD(1).Fields("int000").Value)
                        End If

                        ' lng counts records across both queries in this call.
                        lng = lng + 1
                        itm = New System.Windows.Forms.ListViewItem
                        itm.Name = key

                        Select Case sin
                            Case -1
                                'この部分は書き改める要有り
                                'とりあえず
                                itm.Text = txt
                                itm.SubItems.Add("")
                                ' Kind -1 sub-items, in order: an empty column, the kind name, the
                                ' control label, the s_0000 name for int003, six empty columns,
                                ' then tin000, int000, int001 and int002 as text. This order
                                ' decides which column each value lands in.
                                itm.SubItems.Add(Kind_Get(CShort(RD(1).Fields("sin000").Value)))
                                itm.SubItems.Add(Control_Get(CType(RD(1).Fields("vch020").Value, String)))
                                txt0 = ""

                                ' int003 links the item to an s_0000 row whose vch010 fills the
                                ' fifth column. On any failure that column stays empty.
                                sql = SQL_SELECT_FROM("s_0000") _
                                    & " WHERE int000 = " & lng003.ToString()

                                If R.Open(acn_Renamed, RD(2), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If Not RD(2).BOF And Not RD(2).EOF Then
                                            txt0 = CStr(RD(2).Fields("vch010").Value)
                                        End If
                                    Catch ex As Exception
                                        Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        R.Close(RD(2))
                                    End Try
                                Else
                                    Log(2, R.Exception, EventLogEntryType.Warning)
                                End If

                                itm.SubItems.Add(txt0)
                                itm.SubItems.Add("")
                                itm.SubItems.Add("")
                                itm.SubItems.Add("")
                                itm.SubItems.Add("")
                                itm.SubItems.Add("")
                                itm.SubItems.Add("")

                                itm.SubItems.Add(CStr(tbl))
                                itm.SubItems.Add(CStr(ej))
                                itm.SubItems.Add(CStr(lng001))
                                itm.SubItems.Add(CStr(lng002))
                                ' The image key is "r" followed by tin000 + 1, so tin000 0 gives
                                ' "r1".
                                itm.ImageKey = "r" & CStr(tbl + 1)
                            Case 0
                                ' Kind 0 takes the item text from list field 0. The registry gives
                                ' that field's int001 entry, and the value comes from the table 36
                                ' record with this row's int000.
                                lngTbl = 36
                                '空文字列を取得
                                add_Renamed = T000Fie(sin, 0)
                                add_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", add_Renamed, Nothing)
                                If add_str = "-" Then
                                    add_str = ""
                                End If
                                If Len(add_str) Then
                                    ' The t_ tables are read with the plain intTool, while t_0020
                                    ' rows carry the Work_ID offset.
                                    sql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                        & " WHERE tin000 = " & intTool _
                                        & " AND int000 = " & RD(1).Fields("int000").Value _
                                        & " AND tin001 = 0" _
                                        & " AND int001 = " & add_str

                                    If R.Open(acn_Renamed, RD(2), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                        Try
                                            If Not RD(2).EOF And Not RD(2).BOF Then
                                                txt0 = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                               "sin010", "int010", "ima010", _
                                                                               "vch010", "tex010", "rea010")
                                                add_Renamed = Left(txt0, 3)
                                                If add_Renamed = "dat" Then
                                                    dteDat = CDate(RD(2).Fields(txt0).Value)
                                                    ' A date format containing gg asks for a Japanese
                                                    ' era, so the ja-JP culture's calendar is switched
                                                    ' to JapaneseCalendar before formatting. Other
                                                    ' formats use the current culture.
                                                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                        ci.DateTimeFormat.Calendar = cal
                                                        ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                        txt0 = dteDat.ToString(My.Settings.S100F_date_format, ci)
                                                    Else
                                                        txt0 = dteDat.ToString(My.Settings.S100F_date_format)
                                                    End If
                                                ElseIf add_Renamed = "mon" Then
                                                    ' Money values get thousands separators, so 1234567
                                                    ' becomes 1,234,567.
                                                    txt0 = VB6.Format(RD(2).Fields(txt0).Value, "#,#0")
                                                Else
                                                    txt0 = CStr(RD(2).Fields(txt0).Value)
                                                End If
                                            Else
                                                txt0 = ""
                                            End If
                                        Catch ex As Exception
                                            Log(3, ex.Message, EventLogEntryType.Error)
                                            txt0 = ""
                                        Finally
                                            R.Close(RD(2))
                                        End Try
                                    Else
                                        Log(4, R.Exception, EventLogEntryType.Warning)
                                        txt0 = ""
                                    End If
                                Else
                                    txt0 = ""
                                End If
                                itm.Text = txt0

                                ' Columns 1 to 24 follow the same blocks as G000Tdb, so sub-item n
                                ' holds list field n and lines up with grid column n. Each field
                                ' is a separate query per record.
                                For col = 1 To 24
                                    Select Case col
                                        Case 0 To 9
                                            lngTbl = 36
                                        Case 10 To 14
                                            lngTbl = 32
                                        Case 15 To 19
                                            lngTbl = 31
                                        Case 20 To 24
                                            lngTbl = 37
                                    End Select
                                    '空文字列を取得
                                    add_Renamed = T000Fie(sin, col)
                                    add_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", add_Renamed, Nothing)
                                    If add_str = "-" Then
                                        add_str = ""
                                    End If
                                    If Len(add_str) Then
                                        sql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                            & " WHERE tin000 = " & intTool _
                                            & " AND int000 = " & RD(1).Fields("int000").Value _
                                            & " AND tin001 = 0" _
                                            & " AND int001 = " & add_str
                                        If R.Open(acn_Renamed, RD(2), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                            Try
                                                If Not RD(2).EOF And Not RD(2).BOF Then
                                                    txt0 = Choose(lngTbl - 30 + 1, "tin010", "mon010", "dat010", _
                                                                                   "sin010", "int010", "ima010", _
                                                                                   "vch010", "tex010", "rea010")
                                                    ' Null values show as empty text.
                                                    If IsDBNull(RD(2).Fields(txt0).Value) = False Then
                                                        add_Renamed = Left(txt0, 3)
                                                        If add_Renamed = "dat" Then
                                                            dteDat = CDate(RD(2).Fields(txt0).Value)
                                                            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                                ci.DateTimeFormat.Calendar = cal
                                                                ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                                txt0 = dteDat.ToString(My.Settings.S100F_date_format, ci)
                                                            Else
                                                                txt0 = dteDat.ToString(My.Settings.S100F_date_format)
                                                            End If
                                                        ElseIf add_Renamed = "mon" Then
                                                            txt0 = VB6.Format(RD(2).Fields(txt0).Value, "#,#0")
                                                        Else
                                                            txt0 = CStr(RD(2).Fields(txt0).Value)
                                                        End If
                                                    Else
                                                        txt0 = ""
                                                    End If
                                                Else
                                                    txt0 = ""
                                                End If
                                            Catch ex As Exception
                                                Log(5, ex.Message, EventLogEntryType.Error)
                                                txt0 = ""
                                            Finally
                                                R.Close(RD(2))
                                            End Try
                                        Else
                                            Log(6, R.Exception, EventLogEntryType.Warning)
                                            txt0 = ""
                                        End If
                                    Else
                                        txt0 = ""
                                    End If
                                    itm.SubItems.Add(txt0)
                                Next col
                                ' Kind 0 image: tool 0 shows t5 when the work row's tin010 is 1
                                ' and t1 otherwise; tool 1 shows t2.
                                Select Case intTool
                                    Case 0
                                        If RD(1).Fields("tin010").Value = 1 Then
                                            itm.ImageKey = "t5"
                                        Else
                                            itm.ImageKey = "t1"
                                        End If
                                    Case 1
                                        itm.ImageKey = "t2"
                                End Select
                            Case 1
                                '空文字列を取得
                                add_Renamed = T000Fie(sin, 0)
                                ' Kind 1 reads directly from the t_1010 record. Field names come
                                ' from T000Fie, and nulls become empty text.
                                If IsDBNull(RD(1).Fields(add_Renamed).Value) = False Then
                                    txt0 = CStr(RD(1).Fields(add_Renamed).Value)
                                Else
                                    txt0 = ""
                                End If
                                itm.Text = txt0

                                For col = 1 To 5
                                    add_Renamed = T000Fie(sin, col)
                                    If IsDBNull(RD(1).Fields(add_Renamed).Value) = False Then
                                        txt0 = Left(add_Renamed, 3)
                                        If txt0 = "dat" Then
                                            dteDat = CDate(RD(1).Fields(add_Renamed).Value)
                                            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                ci.DateTimeFormat.Calendar = cal
                                                ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                add_Renamed = dteDat.ToString(My.Settings.S100F_date_format, ci)
                                            Else
                                                add_Renamed = dteDat.ToString(My.Settings.S100F_date_format)
                                            End If
                                        ElseIf txt0 = "mon" Then
                                            add_Renamed = VB6.Format(RD(1).Fields(add_Renamed).Value, "#,#0")
                                        ElseIf txt0 = "sin" Then
                                            txt0 = add_Renamed
                                            ' sin001 is shown as its Kind_Get name.
                                            If txt0 = "sin001" Then
                                                add_Renamed = Kind_Get(CShort(RD(1).Fields(add_Renamed).Value))
                                            End If
                                        Else
                                            add_Renamed = CStr(RD(1).Fields(add_Renamed).Value)
                                        End If
                                    Else
                                        add_Renamed = ""
                                    End If
                                    itm.SubItems.Add(add_Renamed)
                                Next col
                                ' The image depends on the key's first letter and on tin000. Keys
                                ' built above start with T, which gives o1 for tin000 0 and o2 for
                                ' 1.
                                tbl = CByte(RD(1).Fields("tin000").Value)
                                add_Renamed = Left(key, 1)
                                If add_Renamed = "T" Then
                                    Select Case tbl
                                        Case 0
                                            itm.ImageKey = "o1"
                                        Case 1
                                            itm.ImageKey = "o2"
                                    End Select
                                ElseIf add_Renamed = "D" Then
                                    Select Case tbl
                                        Case 0
                                            itm.ImageKey = "t1"
                                        Case 1
                                            itm.ImageKey = "t2"
                                    End Select
                                End If
                        End Select

                        ' G000LstSub scans the existing items by Name, and this routine does not
                        ' clear the list. A key already present is therefore not added again, and
                        ' the new item is dropped.
                        If G000LstSub(key, lvw.Items) = False Then
                            lvw.Items.Add(itm)
                        End If

                        RD(1).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Log(7, ex.Message, EventLogEntryType.Error)
            Finally
                R.Close(RD(1))
            End Try
        Else
            Log(8, R.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("検索条件が正しくありません。", _
                            "確認", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Select Case frm.Name
            Case "G000F"
            Case "T000F"
                Select Case frm.intMode
                    Case 101
                        ' For T000F in mode 101 the same ListView also gets t_0010 rows for
                        ' frmWork's record: tin000 is frmWork.intTool + 10 and int000 is its
                        ' lngUID. strKey already ends in " AND " from above, so it prefixes this
                        ' query too.
                        sql = SQL_SELECT_FROM("t_0010") _
                            & " WHERE " & strKey _
                            & "tin000 = " & (frmWork.intTool + 10) _
                            & " AND int000 = " & (frmWork.lngUID) _
                            & " ORDER BY int001"

                        If R.Open(acn_Renamed, RD(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If R.MoveFirst(RD(1)) Then
                                    Do While Not RD(1).EOF
                                        ' Keys here start with D instead of T, so they cannot
                                        ' collide with the main query's items. For example, tin000
                                        ' 10 and int001 4 give "D100" → "D1" → "D14".
                                        key = Left("D" & CStr(RD(1).Fields("tin000").Value) & 0, 2) & CStr(RD(1).Fields("int001").Value)

                                        lng = lng + 1
                                        itm = New System.Windows.Forms.ListViewItem
                                        itm.Name = key

                                        '空文字列を取得
                                        add_Renamed = T000Fie(sin, 0)
                                        ' Field names come from T000Fie with the same kind sin as
                                        ' the main query, so the same field names are read from
                                        ' t_0010.
                                        If IsDBNull(RD(1).Fields(add_Renamed).Value) = False Then
                                            txt0 = CStr(RD(1).Fields(add_Renamed).Value)
                                        Else
                                            txt0 = ""
                                        End If
                                        itm.Text = txt0


                                        For col = 1 To 5
                                            add_Renamed = T000Fie(sin, col)
                                            If IsDBNull(RD(1).Fields(add_Renamed).Value) = False Then
                                                txt0 = Left(add_Renamed, 3)
                                                If txt0 = "dat" Then
                                                    dteDat = CDate(RD(1).Fields(add_Renamed).Value)
                                                    If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                                        ci.DateTimeFormat.Calendar = cal
                                                        ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                                        add_Renamed = dteDat.ToString(My.Settings.S100F_date_format, ci)
                                                    Else
                                                        add_Renamed = dteDat.ToString(My.Settings.S100F_date_format)
                                                    End If
                                                ElseIf txt0 = "mon" Then
                                                    add_Renamed = VB6.Format(RD(1).Fields(add_Renamed).Value, "#,#0")
                                                ElseIf txt0 = "sin" Then
                                                    txt0 = add_Renamed
                                                    If txt0 = "sin001" Then
                                                        add_Renamed = Kind_Get(CShort(RD(1).Fields(add_Renamed).Value))
                                                    End If
                                                Else
                                                    add_Renamed = CStr(RD(1).Fields(add_Renamed).Value)
                                                End If
                                            Else
                                                add_Renamed = ""
                                            End If
                                            itm.SubItems.Add(add_Renamed)
                                        Next col
                                        Select Case intTool
                                            Case 0
                                                itm.ImageKey = "t1"
                                            Case 1
                                                itm.ImageKey = "t2"
                                        End Select

                                        If G000LstSub(key, lvw.Items) = False Then
                                            lvw.Items.Add(itm)
                                        End If

                                        RD(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Log(9, ex.Message, EventLogEntryType.Error)
                            Finally
                                R.Close(RD(1))
                            End Try
                        Else
                            Log(10, R.Exception, EventLogEntryType.Warning)
                        End If
                End Select
        End Select

        ' With intMode 0, only the item whose Name equals key stays selected, and all other items
        ' are deselected. key is the key of the last record handled in either query.
        If intMode = 0 Then

            For Each itm In lvw.Items
                If itm.Name = key Then
                    itm.Selected = True
                Else
                    If itm.Selected Then
                        itm.Selected = False
                    End If
                End If
            Next itm

        End If
    End Sub

    ''' <summary>
    ''' Linear search for an item with the given Name. Returns True on the first match and the
    ''' default False when none is found, including for an empty collection.
    ''' </summary>
    Function G000LstSub(ByVal strName As String, ByVal items As System.Windows.Forms.ListView.ListViewItemCollection) As Boolean
        Dim itm As System.Windows.Forms.ListViewItem
        For Each itm In items
            If itm.Name = strName Then
                G000LstSub = True
                Exit Function
            End If
        Next itm
    End Function

    ''' <summary>
    ''' Maps type labels from the grid and from combo 12 to the control type codes stored in vch020.
    ''' Both callers place the result inside '...' after vch020 =. That is why the text code carries
    ''' ' or vch020 = ': the result forms two comparisons, vch020 = 'imtext' or vch020 =
    ''' 'imtext_command'. Unknown labels and the no-condition label give an empty code.
    ''' </summary>
    Function G000ConGet(ByRef strTxt As String) As String
        Select Case strTxt
            Case "チェック"
                G000ConGet = "checkbox"
            Case "コンボ"
                G000ConGet = "combo"
            Case "データコンボ"
                G000ConGet = "datacombo"
            Case "日付"
                G000ConGet = "imdate"
            Case "日付時間"
                G000ConGet = "imdate_imtime"
            Case "数値"
                G000ConGet = "imnumber"
            Case "マスク"
                G000ConGet = "immask"
            Case "文字"
                G000ConGet = "imtext' or vch020 = 'imtext_command"
            Case "メモ"
                G000ConGet = "imtext_multi 'or vch020 = 'imtext_multi_command"
            Case "時間"
                G000ConGet = "imtime"
            Case "選択"
                G000ConGet = "optionbox"
            Case "作成"
                G000ConGet = "ole_command"
            Case "特殊"
                G000ConGet = "special"
            Case "条件なし"
                G000ConGet = ""
            Case Else
                G000ConGet = ""
        End Select
    End Function

    ''' <summary>
    ''' Fills the filter combos. Combos 200, 300 and 600 list the fields that have a list entry,
    ''' after an "all" item with Number 0, and store the grid column number in Number for
    ''' G000LstSQL. Combos 10 and 11 list kind names with their Kind_Get numbers after a
    ''' no-condition item. Items are added, not replaced, so running this twice duplicates them.
    ''' </summary>
    Sub G000Cmb(ByRef frm As G000F)
        Dim R As New ADODB_Processing.Recordset
        Dim RD(0) As ADODB.Recordset
        Dim col As Short
        Dim lng As Short
        Dim int0 As Short
        Dim cmb As ComboItem
        Dim lng000 As Integer
        Dim rec As Integer
        Dim set_key As String
        Dim set_txt, kind_txt As String
        Dim roop As Boolean

        col = 200
        ' Combo 200 covers date columns 10-14 from table 32, with registry names dat010-dat014.
        lng000 = 32
        cmb = New ComboItem
        cmb.Text = "全てを対象"
        cmb.Number = 0
        frm.Combo(col).Items.Add(cmb)
        For lng = 10 To 14
            set_key = "dat" & VB6.Format(lng, "000")
            G000CmbSub(frm, col, lng000, lng, set_key)
        Next lng

        col = 300
        ' Combo 300 covers money columns 15-19 from table 31; lng - 5 gives the names
        ' mon010-mon014.
        lng000 = 31
        cmb = New ComboItem
        cmb.Text = "全てを対象"
        cmb.Number = 0
        frm.Combo(col).Items.Add(cmb)
        For lng = 15 To 19
            set_key = "mon" & VB6.Format(lng - 5, "000")
            G000CmbSub(frm, col, lng000, lng, set_key)
        Next lng

        col = 600
        ' Combo 600 gets two groups: columns 0-9 from table 36 (vch010-vch019) and, with no second
        ' "all" item, columns 20-24 from table 37 (tex010-tex014). Its item 0 therefore stands for
        ' the fifteen columns G000LstSQL searches.
        lng000 = 36
        cmb = New ComboItem
        cmb.Text = "全てを対象"
        cmb.Number = 0
        frm.Combo(col).Items.Add(cmb)
        For lng = 0 To 9
            set_key = "vch" & VB6.Format(lng + 10, "000")
            G000CmbSub(frm, col, lng000, lng, set_key)
        Next lng

        lng000 = 37
        For lng = 20 To 24
            set_key = "tex" & VB6.Format(lng - 10, "000")
            G000CmbSub(frm, col, lng000, lng, set_key)
        Next lng

        col = 10
        cmb = New ComboItem
        cmb.Text = "条件なし"
        cmb.Number = 0
        frm.Combo(col).Items.Add(cmb)

        ' For kind -1 the kind list starts at 0; for kinds 0 and 1 it starts at -1, so a name that
        ' Kind_Get returns for -1 becomes selectable.
        Select Case frm.intData
            Case -1
                For lng = 0 To 105
                    kind_txt = Kind_Get(lng)
                    If Len(kind_txt) > 0 Then
                        cmb = New ComboItem
                        cmb.Text = kind_txt
                        cmb.Number = lng
                        frm.Combo(col).Items.Add(cmb)
                    End If
                Next lng
            Case 0, 1
                For lng = -1 To 105
                    kind_txt = Kind_Get(lng)
                    If Len(kind_txt) > 0 Then
                        cmb = New ComboItem
                        cmb.Text = kind_txt
                        cmb.Number = lng
                        frm.Combo(col).Items.Add(cmb)
                    End If
                Next lng
        End Select
        ' Selects the no-condition item, so no kind filter applies until the user picks one.
        frm.Combo(col).SelectedIndex = 0

        col = 11
        cmb = New ComboItem
        cmb.Text = "条件なし"
        cmb.Number = 0
        frm.Combo(col).Items.Add(cmb)
        For lng = 0 To 105
            kind_txt = Kind_Get(lng)
            If Len(kind_txt) > 0 Then
                cmb = New ComboItem
                cmb.Text = kind_txt
                cmb.Number = lng
                frm.Combo(col).Items.Add(cmb)
            End If
        Next lng
        frm.Combo(col).SelectedIndex = 0

        col = 12
        ' Combo 12 only gets its first item selected here; no items are added to it in this
        ' routine.
        frm.Combo(col).SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds to combo intInd the names for one list field. It reads the field's int001 entry from
    ''' the registry (value name strKey) and adds each matching s_0001 vch010 for table lng000, with
    ''' the column number int0 as Number. G000Cmb adds the "all" item before calling this, so item 0
    ''' exists for the SelectedIndex reset below.
    ''' </summary>
    Sub G000CmbSub(ByRef frm As G000F, ByRef intInd As Short, ByVal lng000 As Integer, ByRef int0 As Short, ByRef strKey As String)
        Dim R As New ADODB_Processing.Recordset
        Dim RD(0) As ADODB.Recordset
        Dim cmb As ComboItem
        Dim txt, idx As String
        Dim sql As String

        idx = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", strKey, Nothing)
        If idx = "-" Then
            idx = ""
        End If
        ' A field without an entry ("-" or missing) adds nothing and only reselects item 0.
        If Len(idx) = 0 Then
            frm.Combo(intInd).SelectedIndex = 0  '最初の項目を選択する
        Else
            sql = SQL_SELECT_FROM("s_0001") _
                & " WHERE tin000 = 0" _
                & " AND int000 = " & lng000 _
                & " AND int001 = " & idx _
                & " ORDER BY int001"
            ' Errors are logged, and the combo keeps whatever items were added before the failure.
            If R.Open(My.Settings.ADODB_ConnectionClass, RD(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If R.MoveFirst(RD(0)) Then
                        Do While Not RD(0).EOF And Not RD(0).BOF
                            cmb = New ComboItem
                            cmb.Text = CType(RD(0).Fields("vch010").Value, String)
                            cmb.Number = int0
                            frm.Combo(intInd).Items.Add(cmb)
                            RD(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    R.Close(RD(0))
                End Try
            Else
                Log(2, R.Exception, EventLogEntryType.Warning)
            End If
        End If
    End Sub

End Module
