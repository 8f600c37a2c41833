' Copies the basic-information fields of an imported DataSet into the tool's numbered tables, and
' shows each stored value on the matching control of the open form. K200_GI reads the first row of
' every table named 基本情報. It checks each column for null, emptiness, a valid date or a valid
' number, as fits the item. It hands each accepted value to K200_GISub along with a table number,
' a record number and a field code. K200_GISub turns those numbers into a table and column name,
' updates or inserts one row keyed by the form's tool and UID, and then sets every form control
' registered under the same key. A failed write makes K200_GI stop at once with False, and values
' already written stay in place.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.IO

Module K200B
    '工事マスタへ取込
    Public Function K200_GI(ByRef frm As Object, ByRef ds As DataSet) As Boolean
        ' bytKub is never assigned here, so every value goes out with key part 0. It therefore
        ' matches only rows with tin001 = 0 and controls whose bytKub is 0.
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        ' vntDat is an Object so one variable can carry text, a date or a number to K200_GISub.
        Dim vntDat As Object
        Dim dt As DataTable

        ModuB.PBar(4, 0, "")

        ' Every table named 基本情報 that has rows is processed, and only its first row is read; other
        ' tables are ignored. Looking up a column by a name the table lacks throws, and nothing
        ' here catches that.
        For Each dt In ds.Tables
            '基本情報
            If dt.TableName = "基本情報" AndAlso dt.Rows.Count > 0 Then
                ' Table 36 with field code 6010 resolves in K200_GISub to table t_0036 and column
                ' vch010. 6010 \ 1000 = 6, plus 1 picks the seventh prefix vch, and 6010 Mod 1000
                ' = 10 gives 010. The record number then picks the row, so each text item has its
                ' own row in the same column.
                lngTbl = 36
                lngFie = 6010
                '工事名
                If Not IsDBNull(dt.Rows(0)("Name")) Then
                    ' Text is written only when it is non-empty, so an empty or null value leaves
                    ' any existing row unchanged.
                    If dt.Rows(0)("Name").ToString.Length > 0 Then
                        lngRec = 1
                        ' The text passes through ModuB.Lenstr with 100 and the other fixed
                        ' arguments before it is stored and shown.
                        vntDat = ModuB.Lenstr(dt.Rows(0)("Name"), 100, 0, 0, "")
                        ' All arguments are passed ByRef, but K200_GISub does not reassign any of
                        ' them, so lngTbl, lngFie and bytKub keep their values for the next item.
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '路線名
                If Not IsDBNull(dt.Rows(0)("路線名")) Then
                    If dt.Rows(0)("路線名").ToString.Length > 0 Then
                        lngRec = 2
                        vntDat = ModuB.Lenstr(dt.Rows(0)("路線名"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '工事場所
                If Not IsDBNull(dt.Rows(0)("工事場所")) Then
                    If dt.Rows(0)("工事場所").ToString.Length > 0 Then
                        lngRec = 3
                        vntDat = ModuB.Lenstr(dt.Rows(0)("工事場所"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '発注者
                If Not IsDBNull(dt.Rows(0)("発注者")) Then
                    If dt.Rows(0)("発注者").ToString.Length > 0 Then
                        lngRec = 10
                        vntDat = ModuB.Lenstr(dt.Rows(0)("発注者"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '設計者名
                If Not IsDBNull(dt.Rows(0)("設計者名")) Then
                    If dt.Rows(0)("設計者名").ToString.Length > 0 Then
                        lngRec = 18
                        vntDat = ModuB.Lenstr(dt.Rows(0)("設計者名"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If

                ' Table 32 with code 2010 maps to t_0032 and column dat010, since 2010 \ 1000 + 1
                ' = 3 selects the third prefix, dat. A date is stored only when IsDate accepts it,
                ' and the raw column value is passed on, not a converted Date.
                lngTbl = 32
                lngFie = 2010
                '工事開始年月日
                If Not IsDBNull(dt.Rows(0)("工事開始年月日")) Then
                    If IsDate(dt.Rows(0)("工事開始年月日")) Then
                        lngRec = 2
                        vntDat = dt.Rows(0)("工事開始年月日")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '工事終了年月日
                If Not IsDBNull(dt.Rows(0)("工事終了年月日")) Then
                    If IsDate(dt.Rows(0)("工事終了年月日")) Then
                        lngRec = 3
                        vntDat = dt.Rows(0)("工事終了年月日")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '設計年月日
                If Not IsDBNull(dt.Rows(0)("設計年月日")) Then
                    If IsDate(dt.Rows(0)("設計年月日")) Then
                        lngRec = 1
                        vntDat = dt.Rows(0)("設計年月日")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If

                ' Table 31 with code 1010 maps to t_0031 and column mon010, since 1010 \ 1000 + 1
                ' = 2 selects the prefix mon. An amount must pass IsNumeric; anything else is
                ' skipped without any message.
                lngTbl = 31
                lngFie = 1010
                '請負金額
                If Not IsDBNull(dt.Rows(0)("請負金額")) Then
                    If IsNumeric(dt.Rows(0)("請負金額")) Then
                        lngRec = 1
                        vntDat = dt.Rows(0)("請負金額")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '工事価格
                If Not IsDBNull(dt.Rows(0)("工事価格")) Then
                    If IsNumeric(dt.Rows(0)("工事価格")) Then
                        lngRec = 2
                        vntDat = dt.Rows(0)("工事価格")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '直接工事費
                If Not IsDBNull(dt.Rows(0)("工事価格")) Then
                    If IsNumeric(dt.Rows(0)("工事価格")) Then
                        lngRec = 5
                        vntDat = dt.Rows(0)("工事価格")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If

                ' lngTbl and lngFie must be set back to 36 and 6010 here, because the amount block
                ' left them at 31 and 1010. Without this reset, the contractor texts would be
                ' written to mon010 of t_0031.
                lngTbl = 36
                lngFie = 6010
                '請負者1-社名
                If Not IsDBNull(dt.Rows(0)("社名")) Then
                    If dt.Rows(0)("社名").ToString.Length > 0 Then
                        lngRec = 4
                        vntDat = ModuB.Lenstr(dt.Rows(0)("社名"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '請負者1-住所
                If Not IsDBNull(dt.Rows(0)("住所")) Then
                    If dt.Rows(0)("住所").ToString.Length > 0 Then
                        lngRec = 6
                        vntDat = ModuB.Lenstr(dt.Rows(0)("住所"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '請負者1-氏名
                If Not IsDBNull(dt.Rows(0)("氏名")) Then
                    If dt.Rows(0)("氏名").ToString.Length > 0 Then
                        lngRec = 18
                        vntDat = ModuB.Lenstr(dt.Rows(0)("氏名"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '請負者1-電話番号
                If Not IsDBNull(dt.Rows(0)("電話番号")) Then
                    If dt.Rows(0)("電話番号").ToString.Length > 0 Then
                        lngRec = 7
                        vntDat = ModuB.Lenstr(dt.Rows(0)("電話番号"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
                '請負者1-FAX
                If Not IsDBNull(dt.Rows(0)("FAX")) Then
                    If dt.Rows(0)("FAX").ToString.Length > 0 Then
                        lngRec = 9
                        vntDat = ModuB.Lenstr(dt.Rows(0)("FAX"), 100, 0, 0, "")
                        If Not K200_GISub(frm, bytKub, lngTbl, lngRec, lngFie, vntDat) Then
                            K200_GI = False
                            Exit Function
                        End If
                    End If
                End If
            End If
        Next

        ' True is also returned when no 基本情報 table exists or when that table has no rows.
        K200_GI = True
    End Function

    Public Function K200_GISub(ByRef frm As Object,
                        ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                        ByRef vntDat As Object) As Boolean
        ' Writes one value into one field of one row, then shows it on the form. The row key is
        ' tin000 = frm.intTool + 20, int000 = frm.lngUID, tin001 = bytKub and int001 = lngRec. If
        ' the row exists, the field is updated; otherwise a row is added with those four key
        ' columns and the field. The function logs and returns False if opening, adding, updating
        ' or any step inside the Try fails.
        Dim udtCP As New Control_Parameter
        Dim intTab As Short

        Dim strFie As String
        Dim strSQL As String
        Dim Ex As Exception
        Dim adoRS(1) As ADODB.Recordset
        Dim RcdObj As New ADODB_Processing.Recordset

        Dim logno As Integer
        Dim logtxt As String
        Dim logtype As EventLogEntryType

        ' Example: table 36, intTool 3, UID 7, bytKub 0 and lngRec 2 give ModuB.SQL_SELECT_FROM's
        ' text for t_0036 followed by WHERE tin000 = 23 AND int000 = 7 AND tin001 = 0 AND int001 =
        ' 2. + binds tighter than &, so the tool offset is added before the text is joined.
        strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) &
                    " WHERE tin000 = " & frm.intTool + 20 &
                    " AND int000 = " & frm.lngUID &
                    " AND tin001 = " & bytKub &
                    " AND int001 = " & lngRec
        ' A dynamic cursor with optimistic locking is opened so the row can be edited or added in
        ' place. If Open fails, neither the Try nor its Finally is entered, so no Close is
        ' attempted, and the failure is logged as 5.
        If RcdObj.Open(My.Settings.ADODB_ConnectionClass, adoRS(1), strSQL,
                                CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' The field code becomes a column name: the thousands digit plus one picks the
                ' prefix from the Choose list (0 gives tin, up to 8 giving rea), and the last
                ' three digits give the suffix. For example, 2010 gives dat010.
                strFie = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Format(lngFie Mod 1000, "000")
                ' A row exists when the recordset is at neither BOF nor EOF. Only the current row
                ' is changed, even if the key matched several rows.
                If Not adoRS(1).BOF And Not adoRS(1).EOF Then
                    adoRS(1).Fields(strFie).Value = vntDat
                    ' The Then branch is empty, so a successful update falls through to the form
                    ' update once Finally has closed the recordset.
                    If RcdObj.Update(adoRS(1)) Then
                    Else
                        logno = 1
                        logtxt = RcdObj.Exception
                        logtype = EventLogEntryType.Warning
                        GlobB.Log(logno, logtxt, logtype)
                        ' The pending edit is cancelled before returning, so the recordset is not
                        ' left in edit mode when Finally closes it.
                        RcdObj.CancelUpdate(adoRS(1))  '更新取消　20130711
                        K200_GISub = False
                        Exit Function                  '変更 20130711
                    End If
                Else
                    ' When no row matches, a new one is built with all four key columns set to the
                    ' values used in the WHERE clause. A later call with the same key then finds
                    ' and updates this row instead of adding another.
                    If RcdObj.AddNew(adoRS(1)) Then
                        adoRS(1).Fields("tin000").Value = frm.intTool + 20
                        adoRS(1).Fields("int000").Value = frm.lngUID
                        adoRS(1).Fields("tin001").Value = bytKub
                        adoRS(1).Fields("int001").Value = lngRec
                        adoRS(1).Fields(strFie).Value = vntDat
                        If RcdObj.Update(adoRS(1)) Then
                        Else
                            logno = 2
                            logtxt = RcdObj.Exception
                            logtype = EventLogEntryType.Warning
                            GlobB.Log(logno, logtxt, logtype)
                            RcdObj.CancelUpdate(adoRS(1))
                            K200_GISub = False
                            Exit Function                  '変更 20130711
                        End If
                    Else
                        ' Log 3 means AddNew itself failed, so there is no pending edit to cancel.
                        logno = 3
                        logtxt = RcdObj.Exception
                        logtype = EventLogEntryType.Warning
                        GlobB.Log(logno, logtxt, logtype)
                        K200_GISub = False
                        Exit Function                  '変更 20130711
                    End If
                End If
            Catch Ex
                ' Any exception from field access or from the recordset calls lands here and is
                ' logged as an error, not a warning. Exit Function still runs Finally first, so
                ' the recordset is closed.
                logno = 4
                logtxt = Ex.Message
                logtype = EventLogEntryType.Error
                GlobB.Log(logno, logtxt, logtype)
                K200_GISub = False
                Exit Function                  '変更 20130711
            Finally
                ' Runs on every path out of the Try, including each early Exit Function above it.
                RcdObj.Close(adoRS(1))    '20130705
            End Try
        Else
            logno = 5
            logtxt = RcdObj.Exception
            logtype = EventLogEntryType.Warning
            GlobB.Log(logno, logtxt, logtype)
            K200_GISub = False
            Exit Function                  '変更 20130711
        End If
        ' blnShown is cleared while the controls are set and restored afterwards. An exception in
        ' the loop below is not caught here: it reaches K200_GI's caller with blnShown still False
        ' and the database value already written.
        frm.blnShown = False
        ' Every entry of the control array is checked, so one key can set several controls. bytIdx
        ' is also the numeric suffix of the control names; for example, entry 5 of type imtext is
        ' the control imtext5 on tab page intTab of TabControl2.
        For bytIdx As Int16 = 0 To frm.ControlArray_Count - 1
            ' ControlArray_Get is called with udtCP, whose key fields, tab index and control type
            ' are then read for this entry.
            frm.ControlArray_Get(bytIdx, udtCP)
            With udtCP
                If bytKub = .bytKub And lngTbl = .lngTbl And lngRec = .lngRec And lngFie = .lngFie Then
                    intTab = .intTab
                    Select Case .strCon
                        ' A checkbox entry receives no value here.
                        Case "checkbox"
                        Case "combo_edit"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), ComboBox).Text = vntDat
                        Case "datacombo"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), ComboBox).Text = vntDat
                        Case "imdate"
                            ' The date picker is marked Checked before its Value is set, and
                            ' ModuB.Wareki is then called with the form and that picker.
                            With CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), DateTimePicker)
                                .Checked = True
                                .Value = vntDat
                            End With
                            ModuB.Wareki(frm, CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), DateTimePicker))
                        Case "imdate_imtime"
                            ' The combined type has no control of its own name. It drives the pair
                            ' imdateN and imtimeN, and both get the same value.
                            With CType(frm.TabControl2.TabPages(intTab).Controls("imdate" & bytIdx), DateTimePicker)
                                .Checked = True
                                .Value = vntDat
                            End With
                            ModuB.Wareki(frm, CType(frm.TabControl2.TabPages(intTab).Controls("imdate" & bytIdx), DateTimePicker))
                            With CType(frm.TabControl2.TabPages(intTab).Controls("imtime" & bytIdx), DateTimePicker)
                                .Checked = True   '20130823 Add
                                .Value = vntDat
                            End With
                        Case "immask"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), MaskedTextBox).Text = vntDat
                        Case "imnumber"
                            ' The number box and its companion checkboxN are set together, so this
                            ' entry also needs a checkbox control with the same index on the same
                            ' page.
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), NumericUpDown).Value = vntDat             '20100814 Add
                            CType(frm.TabControl2.TabPages(intTab).Controls("checkbox" & bytIdx), CheckBox).Checked = True              '20150421
                        Case "imtext"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), TextBox).Text = vntDat
                        Case "imtext_command"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), TextBox).Text = vntDat
                        Case "imtext_multi"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), TextBox).Text = vntDat
                        Case "imtext_multi_command"
                            CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), TextBox).Text = vntDat
                        Case "imtime"
                            With CType(frm.TabControl2.TabPages(intTab).Controls(.strCon & bytIdx), DateTimePicker)
                                .Checked = True   '20130823 Add
                                .Value = vntDat
                            End With
                        Case "ole_command"
                            ' This case does not use vntDat. It copies temp.xls from the
                            ' Manufacturer\ProductName folder under the temp path to tempN.xls,
                            ' overwriting any earlier copy, and opens that copy in the framer
                            ' control inside ole_panelN. It then hides ole_labelN. File.Copy
                            ' throws if temp.xls is absent.
                            File.Copy(System.IO.Path.GetTempPath & GlobB.Manufacturer &
                                        "\" & My.Application.Info.ProductName & "\temp.xls",
                                      System.IO.Path.GetTempPath & GlobB.Manufacturer &
                                        "\" & My.Application.Info.ProductName & "\temp" & bytIdx & ".xls", True)
                            CType(CType(frm.TabControl2.TabPages(intTab).Controls("ole_panel" & bytIdx), Panel).Controls(.strCon & bytIdx), AxDSOFramer.AxFramerControl).Open(System.IO.Path.GetTempPath & GlobB.Manufacturer &
                                "\" & My.Application.Info.ProductName & "\temp" & bytIdx & ".xls", True, "Excel.Sheet", "", "")
                            With CType(frm.TabControl2.TabPages(intTab).Controls("ole_label" & bytIdx), Label)
                                If .Visible = True Then
                                    .Visible = False
                                End If
                            End With
                    End Select
                End If
            End With
        Next
        frm.blnShown = True

        ' Reached only after the database write has succeeded and every matching control has been
        ' set.
        K200_GISub = True
    End Function
End Module
