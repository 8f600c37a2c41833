' Opens, fills, closes and edits a settings form (E100F) backed by ADODB tables, and copies
' setting rows from one key to another. E100Sho copies state from its caller onto the form,
' prepares a work area through E000B, builds controls and grid tabs through E100Set, sizes the
' first page through E100Tmp, and on success hands off to E900.E900Sho; any failure closes the
' form. E100Set places single controls on pages of TabControl2, and for each grid it creates a
' hidden E310F whose panel is moved into a new page of TabControl1. E100Mnu and E100Fun later find
' those E310F forms again in My.Application.OpenForms by form name, and E100Mnu also matches on
' intTab. E100Fun saves or discards the work area on closing, and E100AddKey, E100Add and
' E100AddSub insert a new t_0020 key and copy its dependent rows from a source key.
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

Module E100B
    ''' <summary>
    ''' Returns True only when every stage succeeded and E900.E900Sho was called. blnRtn starts
    ''' False and is set only on that path, so every failure closes E100F and returns False. Each
    ''' stage runs only if blnDat is still True from the one before it.
    ''' </summary>
    Public Function E100Sho(ByRef E100F As E100F, ByRef frm As E000F, ByRef intMode As Short) As Boolean

        Const C_MES_PROC_NAME = "基本設定"

        Dim blnDat As Boolean
        Dim blnRtn As Boolean

        Dim I_E900F As E900F

        Dim intMax As Short

        Dim I_String As String
        Dim I_Char As Short

        ' The first PBar call passes -1, a count of 5 and the caption. Each of the two exit paths
        ' below then makes exactly five PBar(4, 0, "") calls, matching that 5.
        I_Char = -1
        I_String = C_MES_PROC_NAME & " 起動中"
        PBar(I_Char, 5, I_String)

        PBar(4, 0, "")

        ' The form is shown with My.Forms.N100F as owner before any of its data fields are set, so
        ' it is already visible while the later stages run.
        E100F.Show(My.Forms.N100F)
        E100F.Icon = My.Resources.ico1001 'アイコン設定

        Font_Size(E100F) '文字サイズを標準に設定

        PBar(4, 0, "")

        ' Keeps a reference to the calling E000F. E100Fun later writes that form's Text and
        ' intChange through E100F.frm, and E100Set reads intTool, lngUID and lngMID back from
        ' E100F.
        E100F.frm = frm
        E100F.intTool = frm.intTool
        E100F.intMode = intMode
        E100F.lngUID = frm.lngUID

        ' その他機能

        E100F.intTyp = -1

        PBar(4, 0, "")

        ' 配列定義
        E100F.TabPageArray_ReDim(0) 'TabPage
        ' Each array is redimensioned with 0 before E100Set fills it. E100Set later grows the grid
        ' array itself with GridArray_ReDim(intMax, 0).
        E100F.ControlArray_ReDim(0) 'Control
        E100F.GridArray_ReDim(0, 0) 'Grid

        ' LoadArray is shared module-level state. A ReDim without Preserve discards its contents,
        ' and it is reset this way before each E000B call here and in E100Fun, so one call's data
        ' is not carried into the next.
        ReDim LoadArray(0)

        blnDat = False

        ' The work area is deleted with arguments 10 and 20 before it is loaded with the same
        ' pair. If the delete fails, the user sees a message and every later stage is skipped.
        If E000B.E000DelDat(E100F, 10, 20) Then

            blnDat = True

        Else

            MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

        If blnDat Then

            ReDim LoadArray(0)

            blnDat = False

            ' A failed E000GetDat shows no message of its own. It still leaves blnDat False, so
            ' E100Set and E100Tmp are skipped and the form is closed below.
            If E000B.E000GetDat(E100F, 10, 20) Then

                blnDat = True

            End If

        End If

        If blnDat Then

            blnDat = False

            ' intMax is never assigned in this function, so it is 0 here and this line clears the
            ' text of TabControl2's first page.
            E100F.TabControl2.TabPages(intMax).Text = ""

            ' E100Set gets tab offset 0 and index 0, so a layout row with intPag 1 lands on page
            ' 0.
            If E100Set(E100F, 0, 0) Then

                blnDat = True

            Else

                MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        End If

        If blnDat Then

            blnDat = False

            ' E100Tmp must run after E100Set, because it reads the page extents that E100Set
            ' accumulated in the tab-page array.
            If E100Tmp(E100F) Then

                blnDat = True

            Else

                MessageBox.Show("テンプレート画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        End If

        PBar(4, 0, "")

        If blnDat Then

            PBar(4, 0, "")

            PBar(1, 0, "")

            ' On success a new E900F is created and passed, together with the caller and E100F, to
            ' E900.E900Sho. E100F stays open.
            I_E900F = New E900F

            E900.E900Sho(I_E900F, frm, E100F)

            blnRtn = True

        Else

            PBar(4, 0, "")

            PBar(1, 0, "")

            ' On any failure the partly built form is closed, and the function returns the default
            ' False.
            E100F.Close()

        End If

        E100Sho = blnRtn

    End Function

    ''' <summary>
    ''' Handles ending the settings form. intCancel 0 takes the save path and any other value the
    ''' cancel path; intChange -1 (VB's True) marks unsaved changes. The result is True when a step
    ''' failed or the user answered No to the discard question, and False when the work area was
    ''' handled.
    ''' </summary>
    Public Function E100Fun(ByRef frm As E100F) As Boolean

        Dim blnDat As Boolean
        Dim blnRtn As Boolean

        ' Clears the shared LoadArray before any E000B call in this function.
        ReDim LoadArray(0)

        ' No_String starts empty and is passed to E000PutDat. The caller's caption is replaced
        ' only if No_String is non-empty after that call, because comparing a String with Nothing
        ' treats Nothing as "".
        Dim No_String As String = ""

        Dim I_String As String
        Dim I_Char As Short

        If frm.intCancel = 0 Then

            ' Save path with changes. Every E310F grid is committed first, then the S000B
            ' connection is closed and reopened. The work area is then moved in the order
            ' DelDat(20, 10), PutDat(20, 10), DelDat(20, 20), and each step runs only if all
            ' earlier steps succeeded.
            If frm.intChange = -1 Then

                ' The count of 2 passed here matches the two PBar(4, 0, "") calls made on this
                ' branch and on each of the other branches below.
                I_Char = -1
                I_String = " 終了中"
                PBar(I_Char, 2, I_String)

                PBar(4, 0, "")

                blnDat = True

                ' Every open form named E310F must report True from TableAdapter_Update. The first
                ' False stops the loop and skips all later steps. The call is late bound, so a
                ' form by that name without the member throws at run time.
                For Each I_Form In My.Application.OpenForms

                    If I_Form.Name = "E310F" Then

                        If I_Form.TableAdapter_Update = True Then
                        Else
                            blnDat = False
                            Exit For
                        End If

                    End If

                Next

                ' S000Cls must succeed before S000Opn(Nothing) is tried, and the work-area steps
                ' run only if both succeed.
                If blnDat = True Then
                    blnDat = False
                    If S000B.S000Cls() Then
                        If S000B.S000Opn(Nothing) Then
                            blnDat = True
                        End If
                    End If
                End If

                If blnDat Then

                    blnDat = False

                    If E000B.E000DelDat(frm, 20, 10) Then

                        blnDat = True

                    Else

                        MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                End If

                If blnDat Then

                    ReDim LoadArray(0)

                    blnDat = False

                    ' LoadArray is cleared again right before the put, so PutDat sees none of what
                    ' DelDat left in it.
                    If E000B.E000PutDat(frm, 20, 10, No_String) Then

                        blnDat = True

                    Else

                        MessageBox.Show("項目データを保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                End If

                If blnDat Then

                    ReDim LoadArray(0)

                    blnDat = False

                    If E000B.E000DelDat(frm, 20, 20) Then

                        blnDat = True

                    Else

                        MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                End If

                PBar(4, 0, "")

                PBar(1, 0, "")

                ' On success the caller's caption may change and its intChange is set to -1, while
                ' blnRtn stays False. intCancel is not touched on this branch. Any failed step
                ' leaves blnRtn True.
                If blnDat Then

                    If No_String <> Nothing Then
                        frm.frm.Text = No_String
                    End If

                    frm.frm.intChange = -1

                Else

                    blnRtn = True

                End If

            Else

                ' Save path without changes. Only the work area is deleted, with DelDat(20, 20),
                ' and on success intCancel is set to -1.
                I_Char = -1
                I_String = " 終了中"
                PBar(I_Char, 2, I_String)

                PBar(4, 0, "")

                If E000B.E000DelDat(frm, 20, 20) Then

                    blnDat = True

                Else

                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

                PBar(4, 0, "")

                PBar(1, 0, "")

                If blnDat Then

                    frm.intCancel = -1

                Else

                    blnRtn = True

                End If

            End If

        Else

            ' Cancel path with changes. The user's answer is stored in My.Settings.Q000F_Action,
            ' with the second button (No) as the default. YesNo buttons can only return Yes or No,
            ' so exactly one of the two cases runs.
            If frm.intChange = -1 Then

                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)

                Select Case My.Settings.Q000F_Action

                    ' Yes discards the changes by deleting the work area. Only a failed delete
                    ' sets the True result.
                    Case DialogResult.Yes

                        I_Char = -1
                        I_String = " 終了中"
                        PBar(I_Char, 2, I_String)

                        PBar(4, 0, "")

                        If E000B.E000DelDat(frm, 20, 20) Then

                            blnDat = True

                        Else

                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        End If

                        PBar(4, 0, "")

                        PBar(1, 0, "")

                        If blnDat Then
                        Else

                            blnRtn = True

                        End If

                    ' No returns True without touching the work area.
                    Case DialogResult.No

                        blnRtn = True

                End Select

            Else

                ' Cancel path without changes. The work area is deleted; on success Exit Function
                ' leaves the Boolean result unassigned, which is False, and on failure the result
                ' is True.
                I_Char = -1
                I_String = " 終了中"
                PBar(I_Char, 2, I_String)

                PBar(4, 0, "")

                If E000B.E000DelDat(frm, 20, 20) Then

                    blnDat = True

                Else

                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

                PBar(4, 0, "")

                PBar(1, 0, "")

                If blnDat Then
                    Exit Function
                End If

                blnRtn = True

            End If

        End If

        E100Fun = blnRtn

    End Function


    ''' <summary>
    ''' Builds the form's pages from the layout rows of t_0012 for the form's tool, read in int013
    ''' order. It returns False on the first failed control or grid load, on an exception (logged as
    ''' typI 1), or when the query cannot be opened (logged as typI 2). Once the recordset is open,
    ''' Finally closes it on every path.
    ''' </summary>
    Public Function E100Set(ByRef frm As E100F, ByRef intTab As Short, ByRef intInd As Short) As Boolean

        ' intMax counts the indices used by grid tabs. It starts at 0, and each new grid consumes
        ' two values: one for the spread and one for the grid-array entry.
        Dim intMax As Short

        Dim typI As Short

        Dim recA As New ADODB_Processing.Recordset
        Dim rsdA(0) As ADODB.Recordset

        Dim strSQL As String
        Dim strFile As String = ""

        Dim tpsT As TabPage_Parameter
        Dim GridH As GridColumn_Parameter

        tpsT = New TabPage_Parameter
        GridH = New GridColumn_Parameter

        Dim bytTln As Short
        Dim lngUID As Integer
        Dim lngMID As Integer

        bytTln = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        Dim ScesT As Control_Setting

        strSQL = SQL_SELECT_FROM("t_0012")
        ' Reads only rows with int000 = 0 and int001 = 1 for the current tool, through a
        ' forward-only, read-only cursor.
        strSQL = strSQL & " WHERE tin000 = " & bytTln & " AND int000 = 0 AND int001 = 1 ORDER BY int013"

        ' The -1 argument and the connection setting are passed through unchanged. A failed open
        ' skips the Try entirely, so there is nothing to close.
        If recA.Open(My.Settings.ADODB_ConnectionClass, rsdA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            Try

                If recA.MoveFirst(rsdA(0)) Then

                    Do Until rsdA(0).EOF

                        ' Assigning Nothing resets ScesT to default values before each row is
                        ' copied in. Because its fields are then set without New, Control_Setting
                        ' has to be a value type; on a class reference these assignments would
                        ' throw.
                        ScesT = Nothing
                        ScesT.strTxt = rsdA(0).Fields("vch010").Value
                        ScesT.bytKub = rsdA(0).Fields("tin010").Value
                        ScesT.lngTbl = rsdA(0).Fields("int010").Value
                        ScesT.lngRec = rsdA(0).Fields("int011").Value
                        ScesT.lngFie = rsdA(0).Fields("int012").Value
                        ScesT.intPag = rsdA(0).Fields("sin010").Value
                        ScesT.intKub = rsdA(0).Fields("sin011").Value

                        ' sin020 and sin021 map to FontStyle.Bold and FontStyle.Italic in separate
                        ' fields, or to FontStyle.Regular when the column is not True.
                        If rsdA(0).Fields("sin020").Value = True Then
                            ScesT.intBol = FontStyle.Bold
                        Else
                            ScesT.intBol = FontStyle.Regular
                        End If

                        If rsdA(0).Fields("sin021").Value = True Then
                            ScesT.intIta = FontStyle.Italic
                        Else
                            ScesT.intIta = FontStyle.Regular
                        End If

                        ScesT.strNam = rsdA(0).Fields("vch022").Value
                        ScesT.intSiz = rsdA(0).Fields("sin023").Value
                        ScesT.lngLef = rsdA(0).Fields("int020").Value
                        ScesT.lngTop = rsdA(0).Fields("int021").Value
                        ScesT.lngWid = rsdA(0).Fields("int022").Value
                        ScesT.lngHei = rsdA(0).Fields("int023").Value

                        ' Rows whose intKub is not 0 are skipped entirely, apart from the MoveNext
                        ' below.
                        If ScesT.intKub = 0 Then

                            Select Case ScesT.lngTbl

                                ' For table 40 the record number decides the kind of row. When
                                ' lngRec Mod 1000 is above 0 (1005 gives 5), the row is an
                                ' ordinary control. When it is 0 (2000 gives 0), or negative
                                ' because VB's Mod keeps the sign of the dividend, the row
                                ' describes a grid.
                                Case 40

                                    If ScesT.lngRec Mod 1000 > 0 Then

                                        ' The page index is intTab + intPag - 1, so intPag is
                                        ' one-based: intTab 0 and intPag 1 give page 0. The stored
                                        ' extent grows to cover the control's right and bottom
                                        ' edges; for Left 100 and Width 250, lngHor becomes at
                                        ' least 350.
                                        frm.TabPageArray_Get(intTab + ScesT.intPag - 1, tpsT)

                                        If tpsT.lngHor < ScesT.lngLef + ScesT.lngWid Then
                                            tpsT.lngHor = ScesT.lngLef + ScesT.lngWid
                                        End If
                                        If tpsT.lngVer < ScesT.lngTop + ScesT.lngHei Then
                                            tpsT.lngVer = ScesT.lngTop + ScesT.lngHei
                                        End If
                                        frm.TabPageArray_Set(intTab + ScesT.intPag - 1, tpsT)

                                        ' A failed Load_Control ends E100Set with False, and
                                        ' Finally still closes the recordset.
                                        If Load_Control(frm, intTab + ScesT.intPag - 1, intInd, bytTln, lngUID, lngMID, ScesT) Then
                                        Else
                                            Return False
                                        End If

                                        ' Exit Select skips the grid code below for this row.
                                        Exit Select

                                    End If

                                    Dim intP As Short

                                    ' Searches the grid array for an entry with the same bytKub,
                                    ' lngTbl and lngRec. When nothing matches, the loop ends with
                                    ' intP equal to GridArray_Count, which triggers the creation
                                    ' below.
                                    For intP = 0 To frm.GridArray_Count - 1
                                        frm.GridArray_Get(intP, 0, GridH)
                                        If GridH.bytKub = ScesT.bytKub And GridH.lngTbl = ScesT.lngTbl And GridH.lngRec = ScesT.lngRec Then
                                            Exit For
                                        End If
                                    Next intP

                                    If intP > frm.GridArray_Count - 1 Then

                                        '無ければ表作成

                                        Dim pt As TabPage
                                        pt = New TabPage
                                        ' & binds more loosely than +, so the name is "TabPage" &
                                        ' (intMax + 2). The first grid gets "TabPage2" and the
                                        ' second "TabPage4".
                                        pt.Name = "TabPage" & intMax + 2
                                        frm.TabControl1.TabPages.Add(pt)

                                        Dim E310F As E310F
                                        E310F = New E310F
                                        E310F.frm = frm
                                        ' intTab holds the index of the new TabControl1 page.
                                        ' E100Mnu compares it with TabControl1.SelectedIndex to
                                        ' find this form again.
                                        E310F.intTab = frm.TabControl1.TabPages.Count - 1
                                        E310F.intTool = bytTln
                                        E310F.lngUID = lngUID
                                        E310F.bytKub = ScesT.bytKub
                                        E310F.lngTbl = ScesT.lngTbl
                                        E310F.lngRec = ScesT.lngRec

                                        ' The adapter is filled using tool bytTln + 20, the user
                                        ' id, and the row's bytKub and lngRec.
                                        E310F.T_0040_TableAdapter.FillBy(E310F.T_0040_DataSet.t_0040, bytTln + 20, lngUID, ScesT.bytKub, ScesT.lngRec)

                                        Dim FpSpread As FarPoint.Win.Spread.FpSpread

                                        FpSpread = E310F.FpSpread1
                                        ' The spread's Tag holds its intMax index, and E100Mnu
                                        ' reads it back with CInt before redrawing the grid.
                                        FpSpread.Tag = intMax

                                        ' On success the new page takes strFile as its text. A
                                        ' failed Load_Spread returns False, and the page already
                                        ' added to TabControl1 stays there.
                                        If Load_Spread(frm, E310F, FpSpread, intMax, bytTln, lngUID, strFile, ScesT) Then
                                            pt.Text = strFile
                                            intMax = intMax + 1
                                        Else
                                            Return False
                                        End If

                                        ' t_0040_int002_Count receives int002 from the last filled
                                        ' row. It is left unchanged when no rows came back.
                                        If E310F.T_0040_DataSet.t_0040.Rows.Count > 0 Then
                                            E310F.t_0040_int002_Count = E310F.T_0040_DataSet.t_0040(E310F.T_0040_DataSet.t_0040.Rows.Count - 1).int002
                                        End If

                                        ' The grid-array entry is recorded with lngTbl 41 instead
                                        ' of the row's 40.
                                        ScesT.lngTbl = 41

                                        GridH.bytKub = ScesT.bytKub
                                        GridH.lngTbl = ScesT.lngTbl
                                        GridH.lngRec = ScesT.lngRec

                                        ' Trace for the first grid: intMax is 0 at Load_Spread and
                                        ' becomes 1; the array is grown to index 1 and the entry
                                        ' is stored there; intMax then becomes 2. OLE_Set and
                                        ' E300Ole therefore get intMax - 2 = 0, the spread's
                                        ' index. For the second grid the indices are 2 and 3.
                                        frm.GridArray_ReDim(intMax, 0)
                                        frm.GridArray_Set(intMax, 0, GridH)
                                        intMax = intMax + 1

                                        ' When OLE_Set succeeds, the DSOFramer control loses its
                                        ' title bar, toolbars and border and is placed at 0,0
                                        ' inside _VSViewPort_5. _Label_5 fills the area and sits
                                        ' in front, and the viewport is disabled.
                                        If OLE_Set(frm, intMax - 2, E310F) Then

                                            E310F._OLE_5.Titlebar = False
                                            E310F._OLE_5.Toolbars = False 'ツールバーなし
                                            E310F._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone '枠線なし

                                            CType(E310F._OLE_5, Control).Parent = E310F._VSViewPort_5
                                            CType(E310F._OLE_5, Control).Top = 0
                                            CType(E310F._OLE_5, Control).Left = 0

                                            E310F._Label_5.Dock = DockStyle.Fill

                                            E310F._Label_5.BringToFront()

                                            E310F._VSViewPort_5.Enabled = False

                                            E310F._VSViewPort_5.Top = 0
                                            E310F._VSViewPort_5.Left = 0

                                            ' E300Ole gets 40 as its table rather than
                                            ' GridH.lngTbl, and the spread's active row.
                                            E300B.E300Ole(E310F, intMax - 2, 20, GridH.bytKub, 40, GridH.lngRec, E310F.FpSpread1.Sheets(0).ActiveRowIndex)

                                            E310F._Label_5.Text = OLE_Msg()

                                        Else

                                            ' Without an OLE control, the second panel of the
                                            ' split container is collapsed.
                                            E310F.SplitContainer1.Panel2Collapsed = True

                                        End If

                                        ' Moving Panel1 into the new page puts the grid onto
                                        ' E100F. The E310F itself is shown minimized and hidden at
                                        ' once, so its Load runs but the form does not stay on
                                        ' screen.
                                        E310F.Panel1.Parent = pt

                                        E310F.WindowState = FormWindowState.Minimized

                                        E310F.Show()

                                        E310F.Hide()

                                    End If

                                ' Every table other than 40 is an ordinary control: extend the
                                ' page extent and load it the same way as above.
                                Case Else

                                    frm.TabPageArray_Get(intTab + ScesT.intPag - 1, tpsT)

                                    If tpsT.lngHor < ScesT.lngLef + ScesT.lngWid Then
                                        tpsT.lngHor = ScesT.lngLef + ScesT.lngWid
                                    End If
                                    If tpsT.lngVer < ScesT.lngTop + ScesT.lngHei Then
                                        tpsT.lngVer = ScesT.lngTop + ScesT.lngHei
                                    End If
                                    frm.TabPageArray_Set(intTab + ScesT.intPag - 1, tpsT)

                                    If Load_Control(frm, intTab + ScesT.intPag - 1, intInd, bytTln, lngUID, lngMID, ScesT) Then
                                    Else
                                        Return False
                                    End If

                            End Select

                        End If

                        rsdA(0).MoveNext()

                    Loop

                End If

            Catch exp As Exception

                ' typI numbers each log entry by where it was raised. Every function in this
                ' module uses its own set of numbers.
                typI = 1

                strFile = exp.Message
                GlobB.Log(typI, strFile, EventLogEntryType.Error)

                Return False

            Finally

                ' Finally closes the recordset after every return inside the Try, including an
                ' early Return False from a failed load.
                recA.Close(rsdA(0))

            End Try

        Else

            typI = 2

            strFile = recA.Exception
            GlobB.Log(typI, strFile, EventLogEntryType.Warning)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Inserts a new t_0020 row for the form's tool, seeded from the row with key lngKID, while
    ''' holding a lock on t_0000 for that tool. It returns True only when the new row is saved;
    ''' lngUID is ByRef and comes back holding the new key. Once taken, the lock is released in
    ''' Finally on every path.
    ''' </summary>
    Public Function E100AddKey(ByRef frm As E000F, ByRef lngUID As Integer, ByRef lngKID As Integer) As Boolean

        Dim tol As New Common.Tool
        ' A single recordset helper drives both Rsa slots: Rsa(0) is the insert target and Rsa(1)
        ' the source row.
        Dim rec As New ADODB_Processing.Recordset
        Dim Rsa(1) As ADODB.Recordset

        Dim typI As Short
        Dim SQL_STR As String = ""

        ' If the lock cannot be taken, the user sees a message and the function falls through to
        ' the final Return False.
        If tol.Lock(My.Settings.ADODB_ConnectionClass, "t_0000", frm.intTool) Then

            Try

                Dim bytTol As Short

                ' A non-zero lngKID is looked up under tool 0. lngKID 0 is looked up under the
                ' form's own tool.
                If lngKID <> 0 Then
                    bytTol = 0
                Else
                    bytTol = frm.intTool
                End If

                SQL_STR = SQL_SELECT_FROM("t_0020")
                ' Ordering by int000 makes MoveLast land on the largest key of the tool.
                SQL_STR = SQL_STR & " WHERE tin000 = " & CStr(frm.intTool) & " ORDER BY int000"

                If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(0), SQL_STR, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                    '最後の行を読込、主キー、ロックセット
                    Try
                        ' lngUID takes the last key. If the table has no rows for the tool,
                        ' MoveLast fails and lngUID keeps the value the caller passed in.
                        If rec.MoveLast(Rsa(0)) Then
                            lngUID = Rsa(0).Fields("int000").Value
                        End If
                        'レコード追加＆初期値セット
                        If rec.AddNew(Rsa(0)) Then
                            ' Defaults are written first, and any column that also exists in the
                            ' source row is overwritten by the copy below.
                            Rsa(0).Fields("tin010").Value = 0
                            Rsa(0).Fields("int010").Value = 0
                            Rsa(0).Fields("int011").Value = 0
                            Rsa(0).Fields("tex010").Value = ""

                            Dim pmk As ADODB.Field

                            '追加元データ読込
                            SQL_STR = SQL_SELECT_FROM("t_0020") & " WHERE tin000 = " & CStr(bytTol) & " AND int000 = " & CStr(lngKID)

                            ' The source row is read through a second dynamic cursor while the new
                            ' row is still pending in Rsa(0).
                            If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(1), SQL_STR, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                                '項目名をキーに項目値コピー
                                Try
                                    ' Only a non-empty result is copied. Every field is copied by
                                    ' name, including the key and lock columns, which are set
                                    ' again after the copy.
                                    If (Rsa(1).BOF = False) And (Rsa(1).EOF = False) Then
                                        For Each pmk In Rsa(1).Fields
                                            Rsa(0).Fields(pmk.Name).Value = Rsa(1).Fields(pmk.Name).Value
                                        Next pmk
                                        ' With a source key, both the new row and the source row
                                        ' get tin010 = 1. A failed source update is logged and
                                        ' cancelled but does not stop the insert.
                                        If lngKID <> 0 Then
                                            Rsa(0).Fields("tin010").Value = 1
                                            Rsa(1).Fields("tin010").Value = 1
                                            If rec.Update(Rsa(1)) Then
                                            Else
                                                typI = 1
                                                SQL_STR = rec.Exception
                                                Log(typI, SQL_STR, EventLogEntryType.Warning)
                                                rec.CancelUpdate(Rsa(1))
                                            End If
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception while copying returns False, and both Finally
                                    ' blocks still close Rsa(1) and Rsa(0) and release the lock.
                                    typI = 2
                                    SQL_STR = ex.Message
                                    Log(typI, SQL_STR, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rec.Close(Rsa(1))
                                End Try

                            Else

                                typI = 3
                                SQL_STR = rec.Exception
                                Log(typI, SQL_STR, EventLogEntryType.Warning)
                                Return False

                            End If

                            ' The new row is stamped with the machine name in vchlock and with the
                            ' next key. A last key of 57 gives 58, which also reaches the caller
                            ' through the ByRef lngUID.
                            Rsa(0).Fields("vchlock").Value = Environment.MachineName
                            Rsa(0).Fields("tin000").Value = frm.intTool
                            lngUID = lngUID + 1
                            Rsa(0).Fields("int000").Value = lngUID
                            Rsa(0).Fields("int001").Value = 0
                            Rsa(0).Fields("sin000").Value = 0
                            Rsa(0).Fields("sin001").Value = 2
                            Rsa(0).Fields("tin011").Value = 0
                            Rsa(0).Fields("tin012").Value = 0
                            Rsa(0).Fields("tin013").Value = 0

                            ' A failed update is logged as typI 4, the user is told to retry
                            ' because another creation is in progress, and the pending row is
                            ' cancelled.
                            If rec.Update(Rsa(0)) Then
                                Return True
                            Else
                                typI = 4
                                SQL_STR = rec.Exception
                                Log(typI, SQL_STR, EventLogEntryType.Warning)
                                Beep()
                                MessageBox.Show("他で新規作成中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                rec.CancelUpdate(Rsa(0))
                                Return False
                            End If

                        Else

                            typI = 5
                            SQL_STR = rec.Exception
                            Log(typI, SQL_STR, EventLogEntryType.Warning)
                            Return False

                        End If
                    Catch ex As Exception
                        typI = 6
                        SQL_STR = ex.Message
                        Log(typI, SQL_STR, EventLogEntryType.Error)
                        Return False
                    Finally
                        rec.Close(Rsa(0))
                    End Try

                Else

                    typI = 7
                    SQL_STR = rec.Exception
                    Log(typI, SQL_STR, EventLogEntryType.Warning)
                    Return False

                End If

            Catch ex As Exception

                typI = 8
                SQL_STR = ex.Message
                Log(typI, SQL_STR, EventLogEntryType.Error)
                Return False

            Finally

                ' A failed unlock is only logged as typI 9; it does not change the result already
                ' chosen inside the Try.
                If tol.UnLock(My.Settings.ADODB_ConnectionClass, "t_0000", frm.intTool) Then
                Else
                    typI = 9
                    SQL_STR = tol.Exception
                    Log(typI, SQL_STR, EventLogEntryType.Warning)
                End If

            End Try

        Else

            typI = 10
            SQL_STR = tol.Exception
            Log(typI, SQL_STR, EventLogEntryType.Warning)

            Beep()
            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

        Return False

    End Function

    ''' <summary>
    ''' Copies the dependent rows of key lngKID to the form's key through E100AddSub. intXX 0 is
    ''' passed as its intTool, so the source tool is bytFromID alone while the target is frm.intTool
    ''' + bytToID. With bytFromID 10 a second pass also copies from tool 0: tool 3 with bytToID 20
    ''' copies from 10, then from 0, both into 23.
    ''' </summary>
    Public Function E100Add(ByRef frm As E000F, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef lngKID As Integer) As Boolean

        Dim intXX As Short = 0

        If bytFromID = 10 Then

            '画面から追加する場合は共通設定も追加

            If E100AddSub(frm, intXX, bytFromID, bytToID, lngKID) Then
            Else
                ' The first failure returns False, and rows copied by an earlier pass stay in
                ' place.
                Return False
            End If

            If E100AddSub(frm, intXX, 0, bytToID, lngKID) Then
            Else
                Return False
            End If

        Else

            If E100AddSub(frm, intXX, bytFromID, bytToID, lngKID) Then
            Else
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies rows in three phases. Each phase opens the whole target table dynamically for AddNew
    ''' and reads source rows by tin000 = intTool + bytFromID and int000 = lngKID. Copied rows get
    ''' tin000 = frm.intTool + bytToID and int000 = frm.lngUID, with every other column copied by
    ''' name. Any failure is logged with its own typI and returns False at once, leaving earlier
    ''' inserts in place.
    ''' </summary>
    Public Function E100AddSub(ByVal frm As E000F, ByVal intTool As Short, ByVal bytFromID As Byte, ByVal bytToID As Byte, ByVal lngKID As Integer) As Boolean

        Dim rec As New ADODB_Processing.Recordset
        Dim Rsa(3) As ADODB.Recordset

        Dim typI As Short
        Dim intI As Short
        Dim lngJ As Integer

        Dim strSQL As String

        '任意設定画面

        For intI = 30 To 38

            ' Phase one covers tables t_0030 to t_0038; VB6.Format(31, "0000") gives "0031".
            ' Opening without a WHERE clause makes the whole table the insert target.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))

            If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                Try

                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                    ' The source tool and key here come from the parameters, while the target tool
                    ' and key below come from frm.
                    strSQL = strSQL & " WHERE tin000 = " & CStr(intTool + bytFromID)
                    strSQL = strSQL & " AND int000 = " & CStr(lngKID)

                    If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                        Try

                            If rec.MoveFirst(Rsa(1)) Then

                                Do Until Rsa(1).EOF

                                    lngJ = Rsa(1).Fields("int001").Value

                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                    ' Checks whether the target already has a row with the same
                                    ' int001. A missing row is copied and an existing one is left
                                    ' unchanged, so repeating the copy adds no duplicate per
                                    ' int001.
                                    strSQL = strSQL & " WHERE tin000 = " & CStr(frm.intTool + bytToID)
                                    strSQL = strSQL & " AND int000 = " & CStr(frm.lngUID)
                                    strSQL = strSQL & " AND int001 = " & CStr(lngJ)

                                    If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                        Try

                                            If (Rsa(2).BOF = False) And (Rsa(2).EOF = False) Then

                                            Else

                                                ' The new row is added to the whole-table recordset
                                                ' Rsa(0) and filled field by field from the current
                                                ' source row.
                                                If rec.AddNew(Rsa(0)) Then

                                                    Dim pmk As ADODB.Field
                                                    For Each pmk In Rsa(1).Fields
                                                        Rsa(0).Fields(pmk.Name).Value = Rsa(1).Fields(pmk.Name).Value
                                                    Next pmk

                                                    ' The target tool and key are written after the
                                                    ' copy, so they override the source's values.
                                                    Rsa(0).Fields("tin000").Value = frm.intTool + bytToID
                                                    Rsa(0).Fields("int000").Value = frm.lngUID

                                                    If rec.Update(Rsa(0)) Then
                                                    Else
                                                        typI = 1
                                                        strSQL = rec.Exception
                                                        Log(typI, strSQL, EventLogEntryType.Warning)
                                                        rec.CancelUpdate(Rsa(0))
                                                        Return False
                                                    End If

                                                Else

                                                    typI = 2
                                                    strSQL = rec.Exception
                                                    Log(typI, strSQL, EventLogEntryType.Warning)
                                                    Return False

                                                End If

                                            End If

                                        Catch ex As Exception

                                            typI = 3
                                            strSQL = ex.Message
                                            Log(typI, strSQL, EventLogEntryType.Error)
                                            Return False

                                        Finally

                                            rec.Close(Rsa(2))

                                        End Try

                                    Else

                                        typI = 4
                                        strSQL = rec.Exception
                                        Log(typI, strSQL, EventLogEntryType.Warning)
                                        Return False

                                    End If

                                    Rsa(1).MoveNext()

                                Loop

                            End If

                        Catch ex As Exception

                            typI = 5
                            strSQL = ex.Message
                            Log(typI, strSQL, EventLogEntryType.Error)
                            Return False

                        Finally

                            rec.Close(Rsa(1))

                        End Try

                    Else

                        typI = 6
                        strSQL = rec.Exception
                        Log(typI, strSQL, EventLogEntryType.Warning)
                        Return False

                    End If

                Catch ex As Exception

                    typI = 7
                    strSQL = ex.Message
                    Log(typI, strSQL, EventLogEntryType.Error)
                    Return False

                Finally

                    rec.Close(Rsa(0))

                End Try

            Else

                typI = 8
                strSQL = rec.Exception
                Log(typI, strSQL, EventLogEntryType.Warning)
                Return False

            End If

        Next

        '帳票

        For intI = 1 To 6

            ' Phase two covers the report tables 40, 45, 50, 51, 55 and 60, chosen by intI from 1
            ' to 6.
            Dim bytB As Short

            Select Case intI

                Case 1
                    bytB = 40

                Case 2
                    bytB = 45

                Case 3
                    bytB = 50

                Case 4
                    bytB = 51

                Case 5
                    bytB = 55

                Case 6
                    bytB = 60

            End Select


            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(bytB, "0000"))

            If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

                Try

                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(bytB, "0000"))
                    strSQL = strSQL & " WHERE tin000 = " & CStr(intTool + bytFromID)
                    strSQL = strSQL & " AND int000 = " & CStr(lngKID)
                    ' Only header rows, those with int002 = -1, drive this phase.
                    strSQL = strSQL & " AND int002 = -1"

                    If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                        Try

                            If rec.MoveFirst(Rsa(1)) Then

                                Do Until Rsa(1).EOF

                                    lngJ = Rsa(1).Fields("int001").Value

                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(bytB, "0000"))
                                    strSQL = strSQL & " WHERE tin000 = " & CStr(frm.intTool + bytToID)
                                    strSQL = strSQL & " AND int000 = " & CStr(frm.lngUID)
                                    strSQL = strSQL & " AND int001 = " & CStr(lngJ)
                                    strSQL = strSQL & " AND int002 = -1"

                                    If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                        Try

                                            ' When the target lacks the header for this int001,
                                            ' every source row with that int001 is copied, the
                                            ' header and all its other int002 rows alike. When the
                                            ' header exists, the whole group is skipped.
                                            If (Rsa(2).BOF = False) And (Rsa(2).EOF = False) Then
                                            Else
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(bytB, "0000"))
                                                strSQL = strSQL & " WHERE tin000 = " & CStr(intTool + bytFromID)
                                                strSQL = strSQL & " AND int000 = " & CStr(lngKID)
                                                strSQL = strSQL & " AND int001 = " & CStr(lngJ)

                                                ' This query has no int002 filter, so it returns the
                                                ' complete group for the int001 being copied.
                                                If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

                                                    Try

                                                        If rec.MoveFirst(Rsa(3)) Then

                                                            Do Until Rsa(3).EOF

                                                                If rec.AddNew(Rsa(0)) Then

                                                                    Dim pmk As ADODB.Field
                                                                    For Each pmk In Rsa(3).Fields
                                                                        Rsa(0).Fields(pmk.Name).Value = Rsa(3).Fields(pmk.Name).Value
                                                                    Next pmk

                                                                    Rsa(0).Fields("tin000").Value = frm.intTool + bytToID
                                                                    Rsa(0).Fields("int000").Value = frm.lngUID

                                                                    If rec.Update(Rsa(0)) Then
                                                                    Else
                                                                        typI = 9
                                                                        strSQL = rec.Exception
                                                                        Log(typI, strSQL, EventLogEntryType.Warning)
                                                                        rec.CancelUpdate(Rsa(0))
                                                                        Return False
                                                                    End If

                                                                Else
                                                                    typI = 10
                                                                    strSQL = rec.Exception
                                                                    Log(typI, strSQL, EventLogEntryType.Warning)
                                                                    Return False

                                                                End If

                                                                Rsa(3).MoveNext()

                                                            Loop

                                                        End If

                                                    Catch ex As Exception
                                                        typI = 11
                                                        strSQL = ex.Message
                                                        Log(typI, strSQL, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        rec.Close(Rsa(3))
                                                    End Try

                                                Else
                                                    typI = 12
                                                    strSQL = rec.Exception
                                                    Log(typI, strSQL, EventLogEntryType.Warning)
                                                    Return False
                                                End If

                                            End If
                                        Catch ex As Exception
                                            typI = 13
                                            strSQL = ex.Message
                                            Log(typI, strSQL, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rec.Close(Rsa(2))
                                        End Try
                                    Else
                                        typI = 14
                                        strSQL = rec.Exception
                                        Log(typI, strSQL, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    Rsa(1).MoveNext()
                                Loop

                            End If

                        Catch ex As Exception
                            typI = 15
                            strSQL = ex.Message
                            Log(typI, strSQL, EventLogEntryType.Error)
                            Return False
                        Finally
                            rec.Close(Rsa(1))
                        End Try

                    Else
                        typI = 16
                        strSQL = rec.Exception
                        Log(typI, strSQL, EventLogEntryType.Warning)
                        Return False
                    End If

                Catch ex As Exception
                    typI = 17
                    strSQL = ex.Message
                    Log(typI, strSQL, EventLogEntryType.Error)
                    Return False
                Finally
                    rec.Close(Rsa(0))
                End Try

            Else
                typI = 18
                strSQL = rec.Exception
                Log(typI, strSQL, EventLogEntryType.Warning)
                Return False
            End If
        Next

        ' Phase three checks the target's t_0100 for the row with int001 = -1 and int002 = -1.
        ' Only when that row is missing are all source rows of t_0100 to t_0105 copied, with no
        ' per-row existence check.
        strSQL = SQL_SELECT_FROM("t_0100")
        strSQL = strSQL & " WHERE tin000 = " & CStr(frm.intTool + bytToID)
        strSQL = strSQL & " AND int000 = " & CStr(frm.lngUID)
        strSQL = strSQL & " AND int001 = -1 AND int002 = -1"

        If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            Try

                ' An existing marker row skips phase three entirely, and the function still
                ' returns True.
                If (Rsa(2).BOF = False) And (Rsa(2).EOF = False) Then

                Else
                    For intI = 100 To 105
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                        If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                strSQL = strSQL & " WHERE tin000 = " & CStr(intTool + bytFromID)
                                strSQL = strSQL & " AND int000 = " & CStr(lngKID)
                                If rec.Open(My.Settings.ADODB_ConnectionClass, Rsa(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If rec.MoveFirst(Rsa(1)) Then
                                            Do Until Rsa(1).EOF = True
                                                If rec.AddNew(Rsa(0)) Then
                                                    Dim P As ADODB.Field
                                                    For Each P In Rsa(1).Fields
                                                        Rsa(0).Fields(P.Name).Value = Rsa(1).Fields(P.Name).Value
                                                    Next
                                                    Rsa(0).Fields("tin000").Value = frm.intTool + bytToID
                                                    Rsa(0).Fields("int000").Value = frm.lngUID
                                                    If rec.Update(Rsa(0)) Then
                                                    Else
                                                        typI = 19
                                                        strSQL = rec.Exception
                                                        Log(typI, strSQL, EventLogEntryType.Warning)
                                                        rec.CancelUpdate(Rsa(0))
                                                        Return False
                                                    End If
                                                Else
                                                    typI = 20
                                                    strSQL = rec.Exception
                                                    Log(typI, strSQL, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                                Rsa(1).MoveNext()
                                            Loop
                                        End If
                                    Catch ex As Exception
                                        typI = 21
                                        strSQL = ex.Message
                                        Log(typI, strSQL, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        rec.Close(Rsa(1))
                                    End Try
                                Else
                                    typI = 22
                                    strSQL = rec.Exception
                                    Log(typI, strSQL, EventLogEntryType.Warning)
                                    Return False
                                End If

                            Catch ex As Exception
                                typI = 23
                                strSQL = ex.Message
                                Log(typI, strSQL, EventLogEntryType.Error)
                                Return False
                            Finally
                                rec.Close(Rsa(0))
                            End Try
                        Else
                            typI = 24
                            strSQL = rec.Exception
                            Log(typI, strSQL, EventLogEntryType.Warning)
                            Return False
                        End If
                    Next intI
                End If

            Catch ex As Exception
                typI = 25
                strSQL = ex.Message
                Log(typI, strSQL, EventLogEntryType.Error)
                Return False
            Finally
                rec.Close(Rsa(2))
            End Try
        Else

            typI = 26
            strSQL = rec.Exception
            Log(typI, strSQL, EventLogEntryType.Warning)

            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Dispatches a menu command. mn0 1 is the file menu, handled here against the selected page of
    ''' TabControl1; mn0 3 passes all five indices to menu_Events; any other mn0 does nothing. Open
    ''' forms are walked as late-bound Object, so E310F members are resolved at run time.
    ''' </summary>
    Public Sub E100Mnu(ByRef frm As E100F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        Dim intNo As Integer
        Dim GridH As GridColumn_Parameter
        Dim intP As Short
        Dim FpSpread As FarPoint.Win.Spread.FpSpread = Nothing
        Dim strFile As String = ""
        Dim I_Form As Object

        GridH = New GridColumn_Parameter

        Select Case mn0

            Case 1

                '「ファイル」メニュー

                intP = frm.TabControl1.SelectedIndex

                Select Case mn1

                    ' Commands 1, 2, 3, 8 and 9 act on the E310F whose intTab equals the selected
                    ' tab. intP is then replaced by CInt of its Panel1.Tag to read the grid-array
                    ' entry, and replaced again by the spread's Tag before the E300Mei and E300Ole
                    ' redraw.
                    Case 1, 2, 3, 8, 9

                        For Each I_Form In My.Application.OpenForms

                            If I_Form.Name = "E310F" AndAlso I_Form.intTab = intP Then

                                intP = CInt(I_Form.Panel1.Tag)
                                I_Form.Frm.GridArray_Get(intP, 0, GridH)

                                Select Case mn1

                                    Case 1

                                        ' Command 1 runs E300DelDat, M000Upd and E300Cop in order,
                                        ' and AndAlso stops at the first failure; E300Del follows.
                                        ' Only after a successful delete are both forms marked
                                        ' changed, the grid saved again and redrawn at the active
                                        ' row.
                                        If E300B.E300DelDat(I_Form, My.Settings.Work_ID, GridH.bytKub, GridH.lngTbl, GridH.lngRec) AndAlso M000B.M000Upd(I_Form) AndAlso E300B.E300Cop(I_Form, intP) Then
                                            If E300B.E300Del(I_Form, intP) Then
                                                I_Form.intChange = True
                                                frm.intChange = -1
                                                If M000B.M000Upd(I_Form) Then
                                                    intP = CInt(I_Form.FpSpread1.Tag)
                                                    E300B.E300Mei(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, 0)
                                                    E300B.E300Ole(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, I_Form.FpSpread1.Sheets(0).ActiveRowIndex)
                                                End If
                                            End If
                                        End If

                                    Case 2

                                        ' Command 2 ignores E300Cop's result, and it redraws
                                        ' without marking either form changed.
                                        If E300B.E300DelDat(I_Form, My.Settings.Work_ID, GridH.bytKub, GridH.lngTbl, GridH.lngRec) AndAlso M000B.M000Upd(I_Form) Then
                                            If E300B.E300Cop(I_Form, intP) Then
                                            End If
                                            intP = CInt(I_Form.FpSpread1.Tag)
                                            E300B.E300Mei(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, 0)
                                            E300B.E300Ole(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, I_Form.FpSpread1.Sheets(0).ActiveRowIndex)
                                        End If

                                    ' Command 3 does nothing except end the loop.
                                    Case 3

                                    Case 8

                                        ' Commands 8 and 9 save first, then insert or delete
                                        ' through E300Ins or E300Del. On success they mark both
                                        ' forms changed, save again and redraw.
                                        If M000B.M000Upd(I_Form) Then
                                            If E300B.E300Ins(I_Form, intP) Then
                                                I_Form.intChange = True
                                                frm.intChange = -1
                                                If M000B.M000Upd(I_Form) Then
                                                    intP = CInt(I_Form.FpSpread1.Tag)
                                                    E300B.E300Mei(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, 0)
                                                    E300B.E300Ole(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, I_Form.FpSpread1.Sheets(0).ActiveRowIndex)
                                                End If
                                            End If
                                        End If

                                    Case 9

                                        If M000B.M000Upd(I_Form) Then
                                            If E300B.E300Del(I_Form, intP) Then
                                                I_Form.intChange = True
                                                frm.intChange = -1
                                                If M000B.M000Upd(I_Form) Then
                                                    intP = CInt(I_Form.FpSpread1.Tag)
                                                    E300B.E300Mei(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, 0)
                                                    E300B.E300Ole(I_Form, intP, 20, GridH.bytKub, GridH.lngTbl, GridH.lngRec, I_Form.FpSpread1.Sheets(0).ActiveRowIndex)
                                                End If
                                            End If
                                        End If

                                End Select

                                ' Only the first matching E310F is handled.
                                Exit For

                            End If

                        Next

                    ' Command 70 on tab 0 loads the temporary workbook named after intInd (intInd
                    ' 2 gives temp2.xls) and hides the label once loading succeeds. The selected
                    ' TabControl2 page must hold a Label named "ole_label" followed by that index,
                    ' because CType and .Visible throw on a missing control or one of another
                    ' type.
                    Case 70

                        Select Case intP

                            Case 0

                                strFile = "temp" & frm.intInd & ".xls"

                                With CType(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & frm.intInd), Label)
                                    If OLE_File(frm, strFile, .Visible) Then
                                        .Visible = False
                                        If OLE_Edit(frm, frm.intInd) Then
                                        End If
                                    End If
                                End With

                            Case Else

                                ' On other tabs, an entry that OLE_Ind reports is loaded and
                                ' edited. Otherwise a new entry is made only when the active row
                                ' is the spread's last row, row 4 of 5 for example. Either
                                ' successful edit marks both forms changed.
                                For Each I_Form In My.Application.OpenForms

                                    If I_Form.Name = "E310F" AndAlso I_Form.intTab = intP Then

                                        If I_Form.OLE_Ind(intP, strFile, intNo) = True Then
                                            If OLE_File(I_Form, strFile, I_Form._Label_5.Visible) Then
                                                I_Form._Label_5.Visible = False
                                                If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                    I_Form.intChange = True
                                                    frm.intChange = -1
                                                End If
                                            End If
                                        Else
                                            FpSpread = I_Form.FpSpread1
                                            ' ActiveRowIndex is zero-based, so RowCount - 1 is the
                                            ' last row; on any other row nothing happens.
                                            If FpSpread.Sheets(0).ActiveRowIndex = FpSpread.Sheets(0).RowCount - 1 Then
                                                If I_Form.OLE_New(intP, strFile, intNo) = True Then
                                                    If OLE_File(I_Form, strFile, I_Form._Label_5.Visible) Then
                                                        I_Form._Label_5.Visible = False
                                                        If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                            I_Form.intChange = True
                                                            frm.intChange = -1
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If

                                        Exit For

                                    End If

                                Next

                        End Select

                    ' Command 71 opens the editor without loading a file first. For a new entry it
                    ' still hides _Label_5 before editing.
                    Case 71

                        Select Case intP

                            Case 0

                                If OLE_Edit(frm, frm.intInd) Then
                                End If

                            Case Else

                                For Each I_Form In My.Application.OpenForms

                                    If I_Form.Name = "E310F" AndAlso I_Form.intTab = intP Then

                                        If I_Form.OLE_Ind(intP, strFile, intNo) = True Then
                                            If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                I_Form.intChange = True
                                                frm.intChange = -1
                                            End If
                                        Else
                                            FpSpread = I_Form.FpSpread1
                                            If FpSpread.Sheets(0).ActiveRowIndex = FpSpread.Sheets(0).RowCount - 1 Then
                                                If I_Form.OLE_New(intP, strFile, intNo) = True Then
                                                    I_Form._Label_5.Visible = False
                                                    If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                        I_Form.intChange = True
                                                        frm.intChange = -1
                                                    End If
                                                End If
                                            End If
                                        End If

                                        Exit For

                                    End If

                                Next

                        End Select

                    ' Commands 72 and 73 use OLE_File_FJ instead of OLE_File, passing True for 73
                    ' and False for 72; otherwise they follow command 70.
                    Case 72, 73

                        Select Case intP

                            Case 0

                                strFile = "temp" & frm.intInd & ".xls"

                                With CType(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & frm.intInd), Label)
                                    If OLE_File_FJ(frm, mn1 = 73, strFile, .Visible) Then
                                        .Visible = False
                                        If OLE_Edit(frm, frm.intInd) Then
                                        End If
                                    End If
                                End With

                            Case Else

                                For Each I_Form In My.Application.OpenForms

                                    If I_Form.Name = "E310F" AndAlso I_Form.intTab = intP Then

                                        If I_Form.OLE_Ind(intP, strFile, intNo) = True Then
                                            If OLE_File_FJ(I_Form, mn1 = 73, strFile, I_Form._Label_5.Visible) Then
                                                I_Form._Label_5.Visible = False
                                                If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                    I_Form.intChange = True
                                                    frm.intChange = -1
                                                End If
                                            End If
                                        Else
                                            FpSpread = I_Form.FpSpread1
                                            If FpSpread.Sheets(0).ActiveRowIndex = FpSpread.Sheets(0).RowCount - 1 Then
                                                If I_Form.OLE_New(intP, strFile, intNo) = True Then
                                                    If OLE_File_FJ(I_Form, mn1 = 73, strFile, I_Form._Label_5.Visible) Then
                                                        I_Form._Label_5.Visible = False
                                                        If OLE_Edit_Hyo(I_Form, intP, strFile, intNo) Then
                                                            I_Form.intChange = True
                                                            frm.intChange = -1
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If

                                        Exit For

                                    End If

                                Next

                        End Select

                End Select

            Case 3

                '「編集」メニュー

                menu_Events(mn0, mn1, mn2, mn3, mn4)

        End Select

    End Sub

    ''' <summary>
    ''' Applies the extent stored for tab-array entry 0 as the scroll area of TabControl2's first
    ''' page. intT, intHor and intVer are never assigned before use, so all three start at 0: the
    ''' entry read is index 0, and a negative extent leaves the size at 0. For lngHor 820 and lngVer
    ''' 600, the page gets AutoScrollMinSize 820 x 600 and scrolls when it is smaller than that.
    ''' </summary>
    Public Function E100Tmp(ByRef frm As E100F) As Boolean

        Dim intT As Short
        Dim intHor As Integer
        Dim intVer As Integer

        Dim tps As TabPage_Parameter

        tps = New TabPage_Parameter

        frm.TabPageArray_Get(intT, tps)

        If intHor < tps.lngHor Then intHor = tps.lngHor
        If intVer < tps.lngVer Then intVer = tps.lngVer

        With frm.TabControl2.TabPages(intT)

            .AutoScroll = True
            ' The scroll position is reset to the top-left before the minimum size is applied.
            .AutoScrollPosition = New Point(0, 0)
            .AutoScrollMinSize = New Size(intHor, intVer)

        End With

        ' The function returns True whenever it completes; an exception from the array or page
        ' access propagates to the caller.
        E100Tmp = True

    End Function

End Module
