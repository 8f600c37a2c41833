' Builds and drives a file-list form: it fills the ListView columns and the search combos, then
' runs the action for the form's current mode. There are two data kinds, selected by frm.intData
' (0 and 1), and each maps to its own table. T000LVC must run before T000Cmb, because the combo
' copies the column headers that T000LVC creates. T000Fun sends modes 2 and 3 to T000Set and
' T000Sen, which lock the chosen rows and record them in frm.bytKub and frm.lngRec; T000Fun
' releases those locks again if T000Sen fails. T000Fie turns a column index back into the field
' name that T000LVC used for it.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module T000B

    ''' <summary>
    ''' Adds the ListView columns for frm.intData. For kind 0 there are 25 configurable columns,
    ''' whose captions come from the registry and the s_0001 table. Kind 1 gets six fixed headers
    ''' instead.
    ''' </summary>
    Public Sub T000LVC(ByRef frm As Object)

        Dim objRsA As New ADODB_Processing.Recordset
        Dim i As Short
        Dim LV As ListView
        Dim lngPrg As Integer
        ' Single-slot array that receives the recordset; after a successful Open the result is
        ' read from ars(0) and then passed back to Close.
        Dim ars(0) As ADODB.Recordset
        Dim strSQL As String
        Dim strKey As String = ""

        LV = frm.ListView(0)
        LV.AllowColumnReorder = True

        Select Case frm.intData
            Case 0
                ' Each index i maps to a registry value name and a program number lngPrg. For
                ' example, i=3 gives "vch013" with 36, i=12 gives "dat012" with 32, i=17 gives
                ' "mon012" with 31, and i=22 gives "tex012" with 37. T000Fie repeats the same name
                ' mapping, so the two must be changed together.
                For i = 0 To 24
                    Select Case i
                        Case 0 To 9
                            lngPrg = 36
                            strKey = "vch" & VB6.Format(i + 10, "000")
                        Case 10 To 14
                            lngPrg = 32
                            strKey = "dat" & VB6.Format(i, "000")
                        Case 15 To 19
                            lngPrg = 31
                            strKey = "mon" & VB6.Format(i - 5, "000")
                        Case 20 To 24
                            lngPrg = 37
                            strKey = "tex" & VB6.Format(i - 10, "000")
                    End Select

                    ' The value is read from HKLM under Manufacturer\ProductName+System_Id\list. A
                    ' missing value, "-" or anything non-numeric ends up as an empty string, and
                    ' the column then gets no caption.
                    Dim strIns As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", strKey, Nothing))
                    If strIns = "-" Then
                        strIns = ""
                    End If
                    If Not IsNumeric(strIns) Then
                        strIns = ""
                    End If

                    Dim strText As String = ""
                    If Len(strIns) Then
                        ' Because + binds tighter than &, the last term is computed before it is
                        ' joined. For lngPrg 36 it becomes "int002 = 6010", for 32 "2010", for 31
                        ' "1010" and for 37 "7010". strIns is inserted unquoted, which is why it
                        ' is first checked to be numeric.
                        strSQL = SQL_SELECT_FROM("s_0001") & "" & " " &
                                "WHERE " &
                                    "tin000 = 0 AND " &
                                    "int000 = " & lngPrg & " AND " &
                                    "int001 = " & strIns & " AND " &
                                    "int002 = " & (lngPrg Mod 10) * 1000 + 10 & ""
                        With objRsA
                            If .Open(My.Settings.ADODB_ConnectionClass, ars(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' A row exists only when neither EOF nor BOF is set. Only the
                                    ' first row's vch010 is used as the caption.
                                    If ars(0).EOF = False And ars(0).BOF = False Then
                                        strText = ars(0).Fields("vch010").Value
                                    End If
                                Catch ex As Exception
                                    ' Read errors are logged with event id 1 as Error. The finally
                                    ' block still closes the recordset, and the column is added
                                    ' with an empty caption.
                                    Dim iEvent_id As Integer = 1
                                    Dim sMsg As String = ex.Message
                                    Dim eEvent_type As EventLogEntryType = EventLogEntryType.Error
                                    GlobB.Log(iEvent_id, sMsg, eEvent_type)
                                Finally
                                    .Close(ars(0))
                                End Try
                            Else
                                ' If Open fails, the error text is taken from objRsA.Exception and
                                ' logged as a Warning with event id 2.
                                Dim iEvent_id As Integer = 2
                                Dim sMsg As String = objRsA.Exception
                                Dim eEvent_type As EventLogEntryType = EventLogEntryType.Warning
                                GlobB.Log(iEvent_id, sMsg, eEvent_type)
                            End If
                        End With
                    End If

                    ' A column with no caption is still added, but with zero width, so the column
                    ' indexes keep lining up with i. 2000 twips is about 133 pixels at 96 dpi.
                    If Len(strText) Then
                        LV.Columns.Add(strText, CInt(VB6.TwipsToPixelsX(2000)))
                    Else
                        LV.Columns.Add(strText, CInt(VB6.TwipsToPixelsX(0)))
                    End If

                    ' Date columns (10–14) are centred and mon columns (15–19) are right-aligned;
                    ' all the others keep the default alignment.
                    Select Case i
                        Case 0 To 9
                        Case 10 To 14
                            LV.Columns(i).TextAlign = HorizontalAlignment.Center
                        Case 15 To 19
                            LV.Columns(i).TextAlign = HorizontalAlignment.Right
                        Case 20
                        Case 21
                        Case 22
                        Case 23
                        Case 24
                    End Select
                Next
            Case 1
                LV.Columns.Add("名称", CInt(VB6.TwipsToPixelsX(2000)))
                LV.Columns.Add("備考", CInt(VB6.TwipsToPixelsX(2000)))
                LV.Columns.Add("メモ", CInt(VB6.TwipsToPixelsX(2000)))
                LV.Columns.Add("更新日", CInt(VB6.TwipsToPixelsX(2000)))
                ' The fourth column, index 3, is the one that is centred.
                LV.Columns(3).TextAlign = HorizontalAlignment.Center
                LV.Columns.Add("テンプレート", CInt(VB6.TwipsToPixelsX(2000)))
                LV.Columns.Add("種類", CInt(VB6.TwipsToPixelsX(2000)))
        End Select
    End Sub

    ''' <summary>
    ''' Combo(0) is given a "*" entry. Combo(1) gets one ComboItem for each column whose header is
    ''' not blank. Number keeps the real column index, so the zero-width columns of T000LVC are
    ''' skipped without shifting the indexes.
    ''' </summary>
    Public Sub T000Cmb(ByRef frm As T000F)
        Dim i As Short
        Dim typComboItemM As ModuB.ComboItem
        frm.Combo(0).Items.Add("*")
        With frm.ListView(0)
            For i = 0 To .Columns.Count - 1
                If Len(Trim(.Columns(i).Text)) Then
                    typComboItemM = New ModuB.ComboItem
                    typComboItemM.Text = .Columns(i).Text
                    typComboItemM.Number = i
                    frm.Combo(1).Items.Add(typComboItemM)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Runs the step for frm.intMode. It returns True only when the step it calls (open, register,
    ''' set, select or the 101 step) reports False; otherwise it ends with the default False.
    ''' Nothing runs unless intChange is -1 (VB True) or the mode is 10 or 11.
    ''' </summary>
    Public Function T000Fun(ByRef frm As T000F) As Boolean

        Dim ComL As New g2.Common.Data

        Dim i As Short
        Dim bytKub As Integer
        Dim lngOTr As Integer
        Dim strTbl As String = ""

        If frm.intCancel = 0 Then
            If frm.intChange = -1 Or frm.intMode = 10 Or frm.intMode = 11 Then    '条件通りならば
                Select Case frm.intMode
                    Case 0  '順送り
                        If T000Opn(frm) = False Then
                            Return True
                        End If
                    Case 1  '登録
                        If T000Put(frm) = False Then
                            Return True
                        End If
                    Case 2  '設定
                        If T000Set(frm) = False Then
                            Return True
                        End If
                    Case 3  '選択
                        ' When selection fails, every lock T000Sen recorded is released. The loop
                        ' stops one short of UBound, because T000Sen always leaves an unused slot
                        ' at the end. Both arrays are then reset to a single element.
                        If T000Sen(frm) = False Then
                            'ロックを解除し終了
                            Select Case frm.intData
                                Case 0
                                    strTbl = "t_0020"
                                Case 1
                                    strTbl = "t_1010"
                            End Select
                            ' If UnLock fails, it is logged as a Warning and the loop moves on, so
                            ' the remaining locks are still released.
                            For i = 0 To UBound(frm.lngRec) - 1
                                bytKub = frm.bytKub(i)
                                lngOTr = frm.lngRec(i)
                                If ComL.UnLock(My.Settings.ADODB_ConnectionClass, strTbl, bytKub, lngOTr) = False Then
                                    Dim iEvent_id As Integer = 1
                                    Dim sMsg As String = ComL.Exception
                                    Dim eEvent_type As EventLogEntryType = EventLogEntryType.Warning
                                    GlobB.Log(iEvent_id, sMsg, eEvent_type)
                                End If
                            Next
                            ReDim frm.bytKub(0)
                            ReDim frm.lngRec(0)
                            Return True
                        End If
                    Case 10, 11  '書込
                        ' The main connection is always committed. The second connection is
                        ' committed only when intChange is -1 and rolled back otherwise.
                        My.Settings.ADODB_ConnectionClass.CommitTrans()
                        If frm.intChange = -1 Then
                            My.Settings.ADODB_ConnectionClass_Other.CommitTrans()
                        Else
                            My.Settings.ADODB_ConnectionClass_Other.RollbackTrans()
                        End If
                    Case 101
                        If T000Tok(frm) = False Then
                            Return True
                        End If
                End Select
            End If
        Else
            ' On cancel, only the write modes touch the database, and they roll back both
            ' transactions.
            Select Case frm.intMode
                Case 0
                Case 1
                Case 2
                Case 3
                Case 10, 11
                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                    My.Settings.ADODB_ConnectionClass_Other.RollbackTrans()
                Case 101
            End Select
        End If
    End Function

    ''' <summary>
    ''' Opens exactly one selected row. It locks that row and stores its tool and UID in slot 0 of
    ''' frm.bytKub and frm.lngRec. It returns False when nothing is selected, when more than one row
    ''' is selected, when the row is already shown in an open form, or when the lock fails.
    ''' </summary>
    Public Function T000Set(ByRef frm As T000F) As Boolean
        Dim ComL As New g2.Common.Data
        Dim intData As Short
        Dim LVI As ListViewItem
        Dim intTool As Short
        Dim lngUID As Integer

        Dim intSel As Integer
        Dim bTool As Boolean
        Dim value As Object

        Dim strKey As String = ""
        Dim strTbl As String = ""

        intData = frm.intData
        With frm.ListView(0)
            Dim TV As TreeView = frm.TreeView(0)

            For Each LVI In .Items
                If LVI.Selected = True Then
                    ' On the second selected item, intSel becomes 2 and the loop ends before
                    ' intTool and lngUID are overwritten. The later UnLock therefore releases the
                    ' lock taken for the first item.
                    If intSel = 1 Then
                        intSel = intSel + 1
                        Exit For
                    End If
                    Select Case intData
                        Case 0
                            intTool = frm.intTool
                            strKey = "E000F"
                        Case 1
                            ' Item names carry the key. For kind 1, the second character is the
                            ' tool digit, and for both kinds everything from the third character
                            ' on is the UID. For example, a name whose second character is "2"
                            ' followed by "123" gives tool 2 and UID 123.
                            intTool = CShort(Mid(LVI.Name, 2, 1))
                            strKey = "O000F"
                    End Select
                    lngUID = CInt(Mid(LVI.Name, 3))
                    bTool = False
                    ' Open forms are late-bound; a form counts as already open when its name
                    ' matches strKey and its intTool and lngUID equal this item's.
                    For Each value In My.Application.OpenForms
                        If value.Name = strKey Then
                            If value.intTool = intTool And value.lngUID = CInt(Mid(.SelectedItems(0).Name, 3)) Then
                                bTool = True
                            End If
                        End If
                    Next
                    If bTool = False Then
                        Select Case intData
                            Case 0
                                strTbl = "t_0020"
                            Case 1
                                strTbl = "t_1010"
                        End Select

                        ' A row already shown in one of this application's forms is refused before
                        ' any database lock is attempted. A failed Lock is logged and reported,
                        ' and nothing is stored.
                        If ComL.Lock(My.Settings.ADODB_ConnectionClass, strTbl, intTool, lngUID) Then
                            frm.bytKub(0) = intTool
                            frm.lngRec(0) = lngUID
                        Else
                            Dim iEvent_id As Integer = 1
                            Dim sMsg As String = ComL.Exception
                            Dim eEvent_type As EventLogEntryType = EventLogEntryType.Warning
                            GlobB.Log(iEvent_id, sMsg, eEvent_type)
                            Beep()
                            MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    Else
                        Beep()
                        MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                    intSel = intSel + 1
                End If
            Next

            Select Case intSel
                Case 1  'True
                Case Is < 1
                    Beep()
                    MessageBox.Show("ファイルが選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Case Is > 1
                    If ComL.UnLock(My.Settings.ADODB_ConnectionClass, strTbl, CInt(intTool), lngUID) = False Then
                        Dim iEvent_id As Integer = 1
                        Dim sMsg As String = ComL.Exception
                        Dim eEvent_type As EventLogEntryType = EventLogEntryType.Warning
                        GlobB.Log(iEvent_id, sMsg, eEvent_type)
                    End If
                    Beep()
                    MessageBox.Show("１つずつ開いてください。" & vbCr & vbCr &
                                    "複数を開くには、１つを開いた後に、再度別のファイルを開いてください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
            End Select
            Return True
        End With
    End Function

    ''' <summary>
    ''' Opens every selected row. Each one is locked and appended to frm.bytKub and frm.lngRec. If
    ''' any row is already open or cannot be locked, it returns False at once, leaving the locks
    ''' already taken in the arrays for T000Fun to release.
    ''' </summary>
    Public Function T000Sen(ByRef frm As T000F) As Boolean
        Dim ComL As New g2.Common.Data
        Dim intData As Short
        Dim LVI As ListViewItem
        Dim intTool As Short
        Dim lngUID As Integer

        Dim intSel As Integer
        Dim bTool As Boolean
        Dim value As Object

        Dim strKey As String = ""
        Dim strTbl As String = ""
        intData = frm.intData
        With frm.ListView(0)
            Dim TV As TreeView = frm.TreeView(0)

            For Each LVI In .Items
                If LVI.Selected = True Then
                    intSel = intSel + 1
                    Select Case intData
                        Case 0
                            intTool = frm.intTool
                            strKey = "E000F"
                        Case 1
                            intTool = CShort(Mid(LVI.Name, 2, 1))
                            strKey = "O000F"
                    End Select
                    lngUID = CInt(Mid(LVI.Name, 3))
                    bTool = False
                    For Each value In My.Application.OpenForms
                        If value.Name = strKey Then
                            If value.intTool = intTool And value.lngUID = lngUID Then
                                bTool = True
                            End If
                        End If
                    Next
                    If bTool = False Then
                        Select Case intData
                            Case 0
                                strTbl = "t_0020"
                            Case 1
                                strTbl = "t_1010"
                        End Select

                        If ComL.Lock(My.Settings.ADODB_ConnectionClass, strTbl, intTool, lngUID) Then
                            ' The value is written into the last slot and then both arrays are
                            ' grown by one. This keeps a spare slot at the end, so n locks take
                            ' n+1 elements.
                            frm.bytKub(UBound(frm.bytKub)) = intTool
                            frm.lngRec(UBound(frm.lngRec)) = lngUID
                            ReDim Preserve frm.bytKub(UBound(frm.bytKub) + 1)
                            ReDim Preserve frm.lngRec(UBound(frm.lngRec) + 1)
                        Else
                            Dim iEvent_id As Integer = 1
                            Dim sMsg As String = ComL.Exception
                            Dim eEvent_type As EventLogEntryType = EventLogEntryType.Warning
                            GlobB.Log(iEvent_id, sMsg, eEvent_type)
                            Beep()
                            MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    Else
                        Beep()
                        MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            Next

            ' Any count of one or more succeeds; only an empty selection is refused.
            Select Case intSel
                Case Is < 1
                    Beep()
                    MessageBox.Show("ファイルが選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Case Else
                    Return True
            End Select
        End With
    End Function

    ''' <summary>
    ''' Returns the field name for column intInd of kind intData. Kind 0 uses the same index mapping
    ''' as T000LVC, and kind 1 follows the order of its six fixed headers. An index outside these
    ''' ranges returns an empty string.
    ''' </summary>
    Public Function T000Fie(ByRef intData As Short, ByRef intInd As Short) As String
        Dim strTbl As String = ""
        Select Case intData
            Case 0
                Select Case intInd
                    Case 0 To 9
                        strTbl = "vch" & VB6.Format(intInd + 10, "000")
                    Case 10 To 14
                        strTbl = "dat" & VB6.Format(intInd, "000")
                    Case 15 To 19
                        strTbl = "mon" & VB6.Format(intInd - 5, "000")
                    Case 20 To 24
                        strTbl = "tex" & VB6.Format(intInd - 10, "000")
                End Select
            Case 1
                Select Case intInd
                    Case 0
                        strTbl = "vch010"
                    Case 1
                        strTbl = "vch011"
                    Case 2
                        strTbl = "tex010"
                    Case 3
                        strTbl = "dat010"
                    Case 4
                        strTbl = "vch000"
                    Case 5
                        strTbl = "sin001"
                End Select
        End Select
        Return strTbl
    End Function
End Module
