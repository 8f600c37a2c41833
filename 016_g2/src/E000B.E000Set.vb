' Rebuilds two list views on every tab page of the given form from rows of table t_0010 for the
' current tool and user, and keeps the user's selections across the rebuild. E000Set first walks
' the tabs, remembers the selected item in each upper GistView and lower ListView, and clears the
' lists. It then reads the rows in int001 order and routes each one to the tab whose Tag equals
' its sin002. Rows with sin003 = -1 go to the GistView, and other rows go to the lower ListView,
' filtered by the remembered GistView text when the upper panel is shown. A last pass reselects
' items by their "T"&int001 name, so tab i must hold "SplitContainer"&i with "GistView"&i in
' Panel1 and "ListView"&i in Panel2.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.ColumnHeader

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B
    ''' <summary>
    ''' intMode 0 clears and refills the GistViews, and any other value leaves them and their items
    ''' as they are and only rebuilds the lower lists. A negative intMode names one tab as
    ''' Abs(intMode + 1), so -1 means tab 0 and -3 means tab 2, and strNew replaces that tab's
    ''' filter text. frm is late bound and must expose TabControl1, intTool, lngUID and Font.
    ''' </summary>
    Public Sub E000Set(ByRef frm As Object, ByRef bytToID As Byte, Optional ByRef intMode As Short = 0, Optional ByRef strNew As String = Nothing)

        'ListViewの項目をセットする。
        'intMode 0:清新再表示/-1:行新設/n 行sin002の時vchを更新する。

        Dim rs As New ADODB_Processing.Recordset
        Dim strSQL As String

        '選択時の色
        Dim tmpColor As Color, blnMihensaiAri As Boolean
        Dim itm As System.Windows.Forms.ListViewItem
        Dim lst As ListView
        ' rs is a wrapper that opens, moves and closes the ADODB recordset held in rsD(0); its
        ' Open and MoveFirst report success as a Boolean.
        Dim rsD(0) As ADODB.Recordset
        ' The Japanese culture and calendar are used only when the date format setting contains
        ' the era specifier "gg".
        Dim culture As New System.Globalization.CultureInfo("ja-JP")
        Dim ostICal As New System.Globalization.JapaneseCalendar
        Dim datTmp As Date
        Dim shtI01 As Short
        Dim shtI02 As Short
        Dim shtTmp As Short
        Dim strTmp, strCI As String
        Dim objTmp As Object
        Dim fntView As Font
        Dim sc As System.Windows.Forms.SplitContainer
        ' These arrays hold per-tab memory indexed like TabPages: aryICur holds the Name and
        ' aryVCur the Text of the selected GistView item, and aryVNew holds the Name of the
        ' selected lower ListView item. An entry stays Nothing when that list had no selection.
        Dim aryICur(frm.TabControl1.TabPages.Count - 1), _
            aryVCur(frm.TabControl1.TabPages.Count - 1), _
            aryVNew(frm.TabControl1.TabPages.Count - 1) _
            As String
        fntView = frm.Font


        For shtI02 = 0 To frm.TabControl1.TabPages.Count - 1

            sc = frm.TabControl1.TabPages(shtI02).Controls("SplitContainer" & shtI02.ToString)
            ' Panel1Collapsed is compared with 0, so this branch runs only while the upper panel
            ' is visible. A collapsed panel's GistView is neither read nor cleared, and its
            ' aryVCur stays Nothing.
            If sc.Panel1Collapsed = 0 Then
                lst = sc.Panel1.Controls.Item("GistView" & shtI02.ToString)

                ' Only the first selected item is kept, because of Exit For.
                For Each itm In lst.Items
                    If itm.Selected Then
                        aryICur(shtI02) = itm.Name
                        aryVCur(shtI02) = itm.Text : Exit For
                    End If
                Next

                ' Here strNew overrides the remembered text, so that tab's lower list is filtered
                ' by the new value; for example, intMode -2 with strNew "A" filters tab 1 by
                ' vch012 = "A".
                If intMode < 0 AndAlso shtI02 = System.Math.Abs(intMode + 1) Then
                    aryVCur(shtI02) = strNew
                End If
                '行新設の画面内の行については清新再表示として扱う。
                If intMode = 0 Then lst.Items.Clear()

            End If
            ' The lower list is always cleared, whatever intMode is, so it is fully rebuilt on
            ' each call.
            lst = sc.Panel2.Controls.Item("ListView" & shtI02.ToString)

            For Each itm In lst.Items
                If itm.Selected Then
                    aryVNew(shtI02) = itm.Name : Exit For
                End If
            Next

            lst.Items.Clear()
        Next

        ' The + on intTool and bytToID is evaluated before the & concatenation, so the tool number
        ' is their sum. Rows with sin002 of -1 or less are never read.
        strSQL = ModuB.SQL_SELECT_FROM("t_0010") & _
            " WHERE tin000 = " & frm.intTool + bytToID & _
            " AND int000 = " & frm.lngUID & _
            " AND sin002 > -1 ORDER BY int001"

        ' A forward-only, read-only cursor is used because the rows are read once in order and
        ' never changed here.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsD(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            Try
                If rs.MoveFirst(rsD(0)) Then

                    Do Until rsD(0).EOF

                        ' shtI02 is reused here to hold the row's sin002, which is matched against
                        ' each tab's Tag rather than used as an index.
                        shtI02 = rsD(0).Fields("sin002").Value

                        ' The first tab whose Tag equals sin002 wins. If none matches, the loop
                        ' ends with shtI01 equal to the tab count, and the row is skipped below.
                        For shtI01 = 0 To frm.TabControl1.TabPages.Count - 1
                            If frm.TabControl1.TabPages(shtI01).Tag = shtI02 Then
                                Exit For
                            End If
                        Next shtI01

                        If shtI01 < frm.TabControl1.TabPages.Count Then
                            sc = frm.TabControl1.TabPages(shtI01).Controls("SplitContainer" & shtI01.ToString)
                            ' With the upper panel visible, sin003 = -1 marks a GistView row, and
                            ' any other row reaches the lower list only when its vch012 equals the
                            ' remembered GistView text for that tab. With the panel hidden, every
                            ' row not marked -1 goes to the lower list unfiltered.
                            If sc.Panel1Collapsed = 0 Then
                                '判定

                                If rsD(0).Fields("sin003").Value = -1 Then '(未反映)

                                    ' Outside intMode 0 the GistView was not cleared, so adding
                                    ' items here would duplicate them.
                                    If intMode = 0 Then

                                        lst = sc.Panel1.Controls.Item("GistView" & shtI01.ToString)
                                        strCI = "T" & CStr(rsD(0).Fields("int001").Value)
                                        strTmp = rsD(0).Fields("vch010").Value

                                        itm = New ListViewItem()
                                        itm.Name = strCI : itm.Text = strTmp '変更後
                                        If Not IsDBNull(rsD(0).Fields("sin020").Value) Then
                                            strTmp = rsD(0).Fields("sin020").Value
                                        Else
                                            strTmp = vbNullString
                                        End If '答
                                        ' Prefixing four spaces and taking the rightmost four
                                        ' characters pads the value to a width of four; for
                                        ' example, "7" becomes "   7", while a longer value keeps
                                        ' only its last four characters, so "12345" gives "2345".
                                        itm.SubItems.Add(Microsoft.VisualBasic.Right("    " & strTmp, 4), System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)
                                        If Not IsDBNull(rsD(0).Fields("vch011").Value) Then
                                            strTmp = rsD(0).Fields("vch011").Value
                                        Else
                                            strTmp = vbNullString
                                        End If '訴訟頁数
                                        itm.SubItems.Add(strTmp, System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)
                                        If Not IsDBNull(rsD(0).Fields("vch012").Value) Then
                                            strTmp = rsD(0).Fields("vch012").Value

                                        Else
                                            strTmp = vbNullString
                                        End If '提出
                                        itm.SubItems.Add(strTmp, System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)
                                        If Not IsDBNull(rsD(0).Fields("vch021").Value) Then
                                            strTmp = rsD(0).Fields("vch021").Value

                                        Else
                                            strTmp = vbNullString
                                        End If
                                        itm.SubItems.Add(strTmp, System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)
                                        objTmp = rsD(0).Fields("sin021").Value

                                        ' objTmp holds the raw sin021 value, so a DBNull or any
                                        ' value other than 0 or 1 gives an empty cell.
                                        If objTmp = 0 Then
                                            strTmp = "発注者"
                                        ElseIf objTmp = 1 Then
                                            strTmp = "受注者"
                                        Else
                                            strTmp = vbNullString
                                        End If
                                        itm.SubItems.Add(strTmp, System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)
                                        '日付
                                        datTmp = rsD(0).Fields("dat010").Value.ToString
                                        ' With "gg" in the format, the Japanese calendar supplies
                                        ' the era name and the year within the era; otherwise the
                                        ' current culture formats the date.
                                        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                            culture.DateTimeFormat.Calendar = ostICal
                                            culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                            strTmp = datTmp.ToString(My.Settings.S100F_date_format, culture)
                                        Else
                                            strTmp = datTmp.ToString(My.Settings.S100F_date_format)
                                        End If
                                        itm.SubItems.Add(strTmp, System.Drawing.Color.Black, System.Drawing.Color.Transparent, fntView)

                                        ' The image key is "e" followed by sin010 + 1, so sin010 0
                                        ' gives "e1".
                                        itm.ImageKey = "e" & VB6.Format(rsD(0).Fields("sin010").Value + 1, "")

                                        lst.Items.Add(itm)
                                    End If
                                    blnMihensaiAri = False
                                ElseIf IsNothing(aryVCur(shtI01)) Then
                                    blnMihensaiAri = False

                                ElseIf Not IsDBNull(rsD(0).Fields("vch012").Value) Then

                                    ' The match is an exact string comparison with the selected
                                    ' GistView item's text, or with strNew.
                                    If aryVCur(shtI01) = rsD(0).Fields("vch012").Value Then
                                        blnMihensaiAri = True
                                    Else
                                        blnMihensaiAri = False
                                    End If

                                Else
                                    blnMihensaiAri = False
                                End If
                            Else
                                If rsD(0).Fields("sin003").Value = -1 Then
                                    blnMihensaiAri = False
                                Else
                                    blnMihensaiAri = True
                                End If
                            End If
                            ' Rows built below are named "T"&int001 as in the GistView, so the
                            ' final pass can find the same row again after the rebuild.
                            If blnMihensaiAri Then

                                lst = sc.Panel2.Controls.Item("ListView" & shtI01.ToString)
                                strCI = "T" & CStr(rsD(0).Fields("int001").Value)
                                strTmp = rsD(0).Fields("vch010").Value

                                itm = New ListViewItem()
                                itm.Name = strCI : itm.Text = strTmp '変更後

                                shtTmp = 0
                                With frm.TabControl1.TabPages(shtI01)

                                    strCI = .Text
                                    ' The number after "(変更" in the tab caption is the change
                                    ' number. For a caption "契約(変更3)", the text after the three
                                    ' characters "(変更" is "3)", which is cut at ")" to "3", so
                                    ' shtTmp is 3. A caption without this marker, or with a
                                    ' non-numeric value, leaves shtTmp at 0.
                                    If strCI.IndexOf("(変更") > -1 Then
                                        strCI = strCI.Substring(strCI.IndexOf("(変更") + 3)
                                        If strCI.IndexOf(")") > -1 Then
                                            strCI = strCI.Substring(0, strCI.IndexOf(")"))
                                            If IsNumeric(strCI) Then shtTmp = CInt(strCI)
                                        End If
                                    End If
                                End With
                                ' When a change number exists, rows whose sin011 is null or
                                ' differs from it get a silver background. UseItemStyleForSubItems
                                ' is turned off so the sub-items keep the colors passed to them
                                ' below.
                                If shtTmp > 0 AndAlso _
                                    (IsDBNull(rsD(0).Fields("sin011").Value) OrElse rsD(0).Fields("sin011").Value <> shtTmp) Then
                                    tmpColor = Color.Silver
                                    itm.UseItemStyleForSubItems = False
                                    itm.BackColor = tmpColor
                                Else
                                    tmpColor = Color.Transparent
                                End If
                                If Not IsDBNull(rsD(0).Fields("sin020").Value) Then
                                    strTmp = rsD(0).Fields("sin020").Value
                                Else
                                    strTmp = vbNullString
                                End If '答
                                itm.SubItems.Add(Microsoft.VisualBasic.Right("    " & strTmp, 4), System.Drawing.Color.Black, tmpColor, fntView)
                                If Not IsDBNull(rsD(0).Fields("vch012").Value) Then
                                    strTmp = rsD(0).Fields("vch012").Value
                                Else
                                    strTmp = vbNullString
                                End If '提出
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                ' A sin011 of zero or less shows as blanks, since only positive
                                ' values are written into the padded cell.
                                If Not IsDBNull(rsD(0).Fields("sin011").Value) Then
                                    If rsD(0).Fields("sin011").Value > 0 Then
                                        strTmp = rsD(0).Fields("sin011").Value
                                    Else
                                        strTmp = vbNullString
                                    End If
                                Else
                                    strTmp = vbNullString
                                End If '訴訟頁数
                                itm.SubItems.Add(Microsoft.VisualBasic.Right("    " & strTmp, 4), System.Drawing.Color.Black, tmpColor, fntView)
                                strTmp = If(IsDBNull(rsD(0).Fields("vch011").Value), vbNullString, rsD(0).Fields("vch011").Value)
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                If Not IsDBNull(rsD(0).Fields("tex010").Value) Then
                                    strTmp = rsD(0).Fields("tex010").Value
                                Else
                                    strTmp = vbNullString
                                End If '備考
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                datTmp = rsD(0).Fields("dat010").Value.ToString
                                If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                    culture.DateTimeFormat.Calendar = ostICal
                                    culture.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                    strTmp = datTmp.ToString(My.Settings.S100F_date_format, culture)
                                Else
                                    strTmp = datTmp.ToString(My.Settings.S100F_date_format)
                                End If
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                strTmp = rsD(0).Fields("vch000").Value
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                strTmp = ModuB.Kind_Get(rsD(0).Fields("sin001").Value)
                                itm.SubItems.Add(strTmp, System.Drawing.Color.Black, tmpColor, fntView)
                                ' Rows with sin001 = -2 use an image three places further along
                                ' than other rows with the same sin010; for example, sin010 0
                                ' gives "e4" instead of "e1".
                                If rsD(0).Fields("sin001").Value = -2 Then '-2:条件行
                                    itm.ImageKey = "e" & VB6.Format(rsD(0).Fields("sin010").Value + 4, "")
                                Else
                                    itm.ImageKey = "e" & VB6.Format(rsD(0).Fields("sin010").Value + 1, "")
                                End If

                                lst.Items.Add(itm)

                            End If
                        End If
                        ' The move sits outside the tab check, so rows with no matching tab are
                        ' still passed over.
                        rsD(0).MoveNext()
                    Loop

                End If
            Catch ex As Exception
                ' An error in any row stops the loop and leaves the lists holding only the rows
                ' added before it. The error is logged, not rethrown.
                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                ' The recordset is closed whether the loop finished or failed.
                rs.Close(rsD(0))
            End Try
        Else
            ' When the open fails, the cleared lists stay empty and the wrapper's error is logged
            ' as a warning.
            GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
        End If

        ' Selections are restored by item Name, so an item is reselected only if a row with the
        ' same int001 was added again; otherwise no item in that list ends up selected.
        For shtI02 = 0 To frm.TabControl1.TabPages.Count - 1

            sc = frm.TabControl1.TabPages(shtI02).Controls("SplitContainer" & shtI02.ToString)

            If sc.Panel1Collapsed = 0 Then
                ' Outside intMode 0 the GistView kept its items and selection, so it is left
                ' untouched.
                If intMode = 0 Then
                    lst = sc.Panel1.Controls.Item("GistView" & shtI02.ToString)
                    For Each itm In lst.Items

                        If aryICur(shtI02) = itm.Name Then
                            itm.Selected = True
                        ElseIf itm.Selected Then
                            itm.Selected = False
                        End If
                    Next
                End If
            End If
            lst = sc.Panel2.Controls.Item("ListView" & shtI02.ToString)

            ' An empty remembered Name skips the loop, which leaves the rebuilt list with no
            ' selection.
            If Len(aryVNew(shtI02)) > 0 Then

                For Each itm In lst.Items
                    If aryVNew(shtI02) = itm.Name Then
                        itm.Selected = True
                    ElseIf itm.Selected Then
                        itm.Selected = False
                    End If
                Next
            End If
        Next

    End Sub

End Module
