' Loads, shows and saves the property settings of one or more items selected in the calling form's
' first ListView. R000Sho resets the R000F dialog and calls R000Get, which reads each selected
' item's header row and its rows keyed by slot from the database, folds them into single values or
' mixed markers, calls R000Ini to set control visibility and combo choices, and fills the dialog.
' When the dialog closes, R000Fun either saves through R000Put or confirms a cancel. R000Put turns
' the controls back into PropertyArray slots and writes them to every selected item's rows,
' optionally taking cell layout and font from an Excel workbook's comments.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The table pair used throughout depends on the caller's Name: "J000F" uses t_0012 and t_0013 with
''' the extra lngMID key, while "O000F" uses t_1012 and t_1013 without it.
''' </summary>
Module R000B

    ''' <summary>
    ''' プロパティ
    ''' </summary>
    ''' <param name="R000F">プロパティフォーム</param>
    ''' <param name="frm">呼び出し元フォーム</param>
    ''' <remarks></remarks>
    Public Sub R000Sho(ByRef R000F As R000F, ByRef frm As Object)

        ' Prepares the dialog and shows it modally only when R000Get succeeds; otherwise it beeps,
        ' shows the notice and closes the dialog unshown. The first PBar call passes -1 with a
        ' count of 4, and on both branches exactly four PBar(4, 0, "") calls follow before the
        ' closing PBar(1, 0, ""), so adding or removing a step means changing that count.
        PBar(-1, 4, "プロパティ 起動中")
        PBar(4, 0, "") '★プロパティ設定
        ' The dialog is centred only when no location has been saved in settings; otherwise its
        ' designed StartPosition is kept.
        If My.Settings.R000F_Location = Nothing Then R000F.StartPosition = FormStartPosition.CenterScreen
        R000F.Icon = My.Resources.ico1001 '---ｱｲｺﾝ 
        Font_Size(R000F) '---ﾌｫﾝﾄｻｲｽﾞ読込
        PBar(4, 0, "") '★日報クラス設定
        ' frm must be set before R000Get runs, because R000Get reads the caller's ListView(0),
        ' Name, intTool, lngUID and lngMID through it.
        R000F.frm = frm '---呼び出し元フォーム
        ' PropertyArray is shrunk here so slots from an earlier run do not carry over; R000Get
        ' grows it to the highest slot key it finds.
        R000F.PropertyArray_ReDim(0) '---配列初期化
        PBar(4, 0, "") '★プロパティ値設定
        ' R000Get returns False on any database error and also when the selected items do not
        ' share one item name, so this notice covers both cases.
        If R000Get(R000F) Then '---ﾃﾞｰﾀ読込
            PBar(4, 0, "") '★項目集計
            PBar(1, 0, "") '★フォーム表示
            R000F.ShowDialog()
        Else '---該当データなし
            Beep()
            MessageBox.Show("同じ区分の項目を選択してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            PBar(4, 0, "") '★項目集計
            PBar(1, 0, "") '★フォーム表示
            R000F.Close()
        End If
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="frm">R000Fフォーム</param>
    ''' <remarks></remarks>
    Public Function R000Fun(ByRef frm As R000F) As Boolean

        ' intCancel = 0 is the save path, where R000Put runs inside a two-step PBar sequence if
        ' the dialog reports changes. Any other intCancel value is the cancel path. The function
        ' returns True only when the user declines to discard changes; every other path leaves the
        ' default False.
        If frm.intCancel = 0 Then
            If frm.intChange = True Then '--変更有
                PBar(-1, 2, frm.Text & " 保存中")
                PBar(4, 0, "")
                R000Put(frm) '---保存
                PBar(4, 0, "")
                PBar(1, 0, "")
            End If
        Else
            If frm.intChange = True Then '--変更有
                ' The chosen button is stored in the Q000F_Action setting and then tested; Yes
                ' falls through and returns False, while No returns True.
                My.Settings.Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        R000Fun = True
                        Exit Function
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' ﾌｫｰﾑへのデータ設定
    ''' </summary>
    ''' <param name="frm">Ｒ－００００Ｆフォーム</param>
    ''' <returns>正常終了:true;異常終了:false</returns>
    ''' <remarks></remarks>
    Public Function R000Get(ByRef frm As R000F) As Boolean

        ' Builds the dialog's contents from every selected item of the caller's ListView(0). The
        ' first selected item sets each value, and each later item either matches it or turns it
        ' into a mixed marker: "" for the text columns, 9 for bytKub, -1 for lngTbl, lngRec,
        ' intType and intItem, 9999 for lngFie, and Nothing for a PropertyArray slot. Once a value
        ' is mixed it is never compared again. Any open or read failure logs a numbered entry and
        ' returns False at once.
        Dim Rs(1) As ADODB.Recordset
        Dim Rec As New ADODB_Processing.Recordset
        Dim strSQL As String = ""
        Dim strKmk_2 As String = ""  '大分類
        Dim strKmk_3 As String = ""  '中分類
        Dim strKmk_4 As String = ""  '項目名
        Dim strKmk_Sty As String = "" '種別
        Dim strKmk_Data_Kind As String = "" 'データ種別
        ' intItem_Sub counts the selected items handled so far; 0 marks the first one, whose
        ' values are taken as they are.
        Dim intItem As Short, intItem_Sub As Short, intIxJ As Short
        Dim intCnt As Integer, intRec As Integer
        Dim strFmt As System.Drawing.FontStyle
        Dim strFntNm As String = "", sngFntSz As Single
        Dim intType As Integer
        Dim ListView As System.Windows.Forms.ListView = frm.frm.ListView(0)
        Dim FontStyle As System.Drawing.FontStyle

        intItem = 0
        intItem_Sub = 0
        ' Only selected items are read. With nothing selected, strKmk_4 stays "" and the function
        ' returns False.
        For Each obj As ListViewItem In ListView.Items
            If obj.Selected = True Then
                If intItem_Sub = 0 Then
                    strKmk_2 = obj.Text
                Else
                    ' The Len check keeps a column at "" once it has been found to differ.
                    ' Example: texts "A", "B", "A" give "A", then "", then still "".
                    If Len(strKmk_2) <> 0 Then
                        If strKmk_2 <> obj.Text Then
                            strKmk_2 = ""
                        End If
                    End If
                End If

                If intItem_Sub = 0 Then
                    strKmk_Data_Kind = obj.SubItems(1).Text
                Else
                    If Len(strKmk_Data_Kind) <> 0 Then
                        If strKmk_Data_Kind <> obj.SubItems(1).Text Then
                            strKmk_Data_Kind = ""
                        End If
                    End If
                End If

                ' Only the part before the first underscore of the third subitem is compared, so
                ' "Price_2" and "Price" count as the same item name.
                If obj.SubItems(2).Text.IndexOf("_") > -1 Then '名称変更
                    strKmk_3 = obj.SubItems(2).Text.Substring(0, obj.SubItems(2).Text.IndexOf("_"))
                Else
                    strKmk_3 = obj.SubItems(2).Text
                End If
                If intItem_Sub = 0 Then
                    strKmk_4 = strKmk_3
                Else
                    If Len(strKmk_4) <> 0 Then
                        If strKmk_4 <> strKmk_3 Then
                            strKmk_4 = ""
                        End If
                    End If
                End If

                If intItem_Sub = 0 Then
                    strKmk_Sty = obj.SubItems(3).Text
                Else
                    If Len(strKmk_Sty) <> 0 Then
                        If strKmk_Sty <> obj.SubItems(3).Text Then
                            strKmk_Sty = ""
                        End If
                    End If
                End If

                ' strCon is overwritten for every selected item, so R000Ini later sees the control
                ' type of the last selected item only.
                frm.strCon = Control_Put(obj.SubItems(3).Text) '---コントロールタイプ取得
                Select Case frm.frm.Name
                    Case "J000F"
                        ' Val reads the leading number of the eleventh subitem as the item's row
                        ' key, giving 0 when there is none.
                        strSQL = SQL_SELECT_FROM("t_0012") & _
                                 " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                   " AND int000 = " & frm.frm.lngUID & _
                                   " AND int001 = " & frm.frm.lngMID & _
                                   " AND int002 = " & Val(obj.SubItems(10).Text)
                    Case "O000F"
                        strSQL = SQL_SELECT_FROM("t_1012") & _
                                 " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                   " AND int000 = " & frm.frm.lngUID & _
                                   " AND int001 = " & Val(obj.SubItems(10).Text)
                End Select
                ' The header row is opened forward-only and read-only and is read once. If no row
                ' matches, this item changes none of the folded values, but intItem_Sub is still
                ' advanced below.
                If Rec.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        If Rs(0).BOF = False And Rs(0).EOF = False Then
                            If intItem_Sub = 0 Then
                                frm.bytKub = Rs(0).Fields("tin010").Value '---分類区分
                            Else
                                ' A bytKub already at 9 is left alone; otherwise a differing
                                ' tin010 sets it to 9. The same pattern, with -1 or 9999 as the
                                ' marker, follows for the next five values.
                                If frm.bytKub <> 9 Then
                                    If frm.bytKub <> Rs(0).Fields("tin010").Value Then frm.bytKub = 9
                                End If
                            End If
                            If intItem_Sub = 0 Then
                                frm.lngTbl = Rs(0).Fields("int010").Value '---ﾏｽﾀｰ種別
                            Else
                                If frm.lngTbl <> -1 Then
                                    If frm.lngTbl <> Rs(0).Fields("int010").Value Then frm.lngTbl = -1
                                End If
                            End If
                            If intItem_Sub = 0 Then
                                frm.lngRec = Rs(0).Fields("int011").Value '---ﾚｺｰﾄﾞ
                            Else
                                If frm.lngRec <> -1 Then
                                    If frm.lngRec <> Rs(0).Fields("int011").Value Then frm.lngRec = -1
                                End If
                            End If
                            If intItem_Sub = 0 Then
                                frm.lngFie = Rs(0).Fields("int012").Value '---項目
                            Else
                                If frm.lngFie <> 9999 Then
                                    If frm.lngFie <> Rs(0).Fields("int012").Value Then frm.lngFie = 9999
                                End If
                            End If
                            If intItem_Sub = 0 Then
                                intType = Rs(0).Fields("int013").Value '---種別
                            Else
                                If intType <> -1 Then
                                    If intType <> Rs(0).Fields("int013").Value Then intType = -1
                                End If
                            End If
                            If intItem_Sub = 0 Then
                                intItem = Rs(0).Fields("sin011").Value
                            Else
                                If intItem <> -1 Then
                                    If intItem <> Rs(0).Fields("sin011").Value Then intItem = -1
                                End If
                            End If

                            ' The checkbox, position, size and font of Label(20) come from the
                            ' first selected item only. When more than one item is selected, a tab
                            ' page is removed further down, so later items' values here are never
                            ' shown.
                            If intItem_Sub = 0 Then '---項目属性
                                frm.Check(20).Checked = (Rs(0).Fields("tin020").Value = 1)
                                frm._ImNumber_20.Value = Rs(0).Fields("int020").Value
                                frm._ImNumber_21.Value = Rs(0).Fields("int021").Value
                                frm._ImNumber_22.Value = Rs(0).Fields("int022").Value
                                frm._ImNumber_23.Value = Rs(0).Fields("int023").Value
                                ' strFmt starts from FontStyle Nothing, which equals Regular, and
                                ' gains the Bold and Italic flags from sin020 and sin021. Example:
                                ' sin020 True with sin021 False gives Bold only.
                                FontStyle = Nothing
                                strFmt = FontStyle
                                If Rs(0).Fields("sin020").Value = True Then
                                    strFmt = strFmt Or System.Drawing.FontStyle.Bold
                                End If
                                If Rs(0).Fields("sin021").Value = True Then
                                    strFmt = strFmt Or System.Drawing.FontStyle.Italic
                                End If
                                strFntNm = Rs(0).Fields("vch022").Value
                                sngFntSz = Rs(0).Fields("sin023").Value
                                frm.Label(20).Font = New Font(strFntNm, sngFntSz, strFmt)
                            End If

                            Select Case frm.frm.Name
                                Case "J000F"
                                    strSQL = SQL_SELECT_FROM("t_0013") & _
                                             " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                               " AND int000 = " & frm.frm.lngUID & _
                                               " AND int001 = " & frm.frm.lngMID & _
                                               " AND int002 = " & Val(obj.SubItems(10).Text) & _
                                             " ORDER BY int003"
                                    ' intIxJ picks the slot key column: 1 gives "int" & Format(3,
                                    ' "000") = "int003" for t_0013, and 0 gives "int002" for
                                    ' t_1013, matching each query's ORDER BY.
                                    intIxJ = 1
                                Case "O000F"
                                    strSQL = SQL_SELECT_FROM("t_1013") & _
                                             " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                               " AND int000 = " & frm.frm.lngUID & _
                                               " AND int001 = " & Val(obj.SubItems(10).Text) & _
                                             " ORDER BY int002"
                                    intIxJ = 0
                            End Select
                            ' A dynamic cursor is used here rather than forward-only because the
                            ' code moves to the last row and then back to the first.
                            If Rec.Open(My.Settings.ADODB_ConnectionClass, Rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    ' Rows are sorted by the key column, so the last row holds the
                                    ' largest key, and PropertyArray is grown to that index before
                                    ' the loop writes into it. Example: a last key of 6 with
                                    ' PropertyArray_Count() of 4 triggers PropertyArray_ReDim(6),
                                    ' since 6 > 4 - 1.
                                    If Rec.MoveLast(Rs(1)) Then
                                        intRec = Rs(1).Fields("int" & VB6.Format(intIxJ + 2, "000")).Value
                                        If intRec > frm.PropertyArray_Count() - 1 Then frm.PropertyArray_ReDim(intRec)
                                        If Rec.MoveFirst(Rs(1)) Then
                                            Do Until Rs(1).EOF = True
                                                intRec = Rs(1).Fields("int" & VB6.Format(intIxJ + 2, "000")).Value
                                                intCnt = Rs(1).Fields("int010").Value
                                                If intItem_Sub = 0 Then
                                                    frm.PropertyArray(intRec).lngDat = intCnt '頁
                                                Else
                                                    ' A slot already set to Nothing stays Nothing;
                                                    ' otherwise a differing int010 from a later item
                                                    ' sets it to Nothing, which the display code below
                                                    ' tests with IsNothing.
                                                    If IsNothing(frm.PropertyArray(intRec).lngDat) = False Then
                                                        If frm.PropertyArray(intRec).lngDat <> intCnt Then
                                                            frm.PropertyArray(intRec).lngDat = Nothing
                                                        End If
                                                    End If
                                                End If
                                                Rs(1).MoveNext()
                                            Loop
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' The Finally blocks still run after Exit Function, so Rs(1)
                                    ' and then Rs(0) are closed on this path too.
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    R000Get = False
                                    Exit Function
                                Finally
                                    Rec.Close(Rs(1))
                                End Try
                            Else
                                Log(2, Rec.Exception, EventLogEntryType.Warning)
                                R000Get = False
                                Exit Function
                            End If
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                        R000Get = False
                        Exit Function
                    Finally
                        Rec.Close(Rs(0))
                    End Try
                Else
                    Log(4, Rec.Exception, EventLogEntryType.Warning)
                    R000Get = False
                    Exit Function
                End If
                ' Advanced for every selected item, whether or not its header row existed.
                intItem_Sub += 1
            End If
        Next
        ' The dialog is filled only when every selected item shares one item name; an empty
        ' strKmk_4 leaves the result at False.
        If Len(strKmk_4) Then
            ' intKind must be set before R000Ini, which chooses control visibility and the
            ' Combo(6) items from it. R000Ini must in turn run before the SelectedIndex
            ' assignments below, or Combo(6) would have no items to select.
            frm.intKind = Kind_Put(strKmk_4)
            R000Ini(frm)
            frm.ImText(0).Text = strKmk_2
            frm.ImText(7).Text = strKmk_Data_Kind
            frm.ImText(1).Text = Kind_Get(Kind_Put(strKmk_4))
            frm.ImText(2).Text = strKmk_Sty
            ' A mixed type unchecks CheckBox13 instead of showing a value. R000Put writes int013
            ' only while that box is checked, so mixed values survive a save untouched.
            If intType <> -1 Then frm._ImNumber_13.Value = intType Else frm.CheckBox13.Checked = False
            ' -1 leaves Combo(11) unselected, and R000Put then skips sin011.
            If intItem <> -1 Then frm.Combo(11).SelectedIndex = intItem Else frm.Combo(11).SelectedIndex = -1
            ' With intKind 0 none of the slot controls are filled.
            If frm.intKind = 0 Then
            Else
                ' Slots 1 to 5 follow one pattern: a common value is shown, and a mixed one clears
                ' the combo selection or unchecks the matching CheckBox. For slots 2 to 5, R000Put
                ' reads an unchecked box as leave as is.
                If IsNothing(frm.PropertyArray(1).lngDat) = False Then '---頁
                    intCnt = frm.PropertyArray(1).lngDat
                    frm.Combo(1).SelectedIndex = intCnt
                Else
                    frm.Combo(1).SelectedIndex = -1
                End If
                If IsNothing(frm.PropertyArray(2).lngDat) = False Then '---横
                    intCnt = frm.PropertyArray(2).lngDat
                    frm._ImNumber_2.Value = intCnt
                Else
                    frm.CheckBox2.Checked = False
                End If
                If IsNothing(frm.PropertyArray(3).lngDat) = False Then '---縦
                    intCnt = frm.PropertyArray(3).lngDat
                    frm._ImNumber_3.Value = intCnt
                Else
                    frm.CheckBox3.Checked = False
                End If
                If IsNothing(frm.PropertyArray(4).lngDat) = False Then '---ﾚﾝｼﾞ
                    intCnt = frm.PropertyArray(4).lngDat
                    frm._ImNumber_4.Value = intCnt
                Else
                    frm.CheckBox4.Checked = False
                End If
                If IsNothing(frm.PropertyArray(5).lngDat) = False Then
                    intCnt = frm.PropertyArray(5).lngDat
                    frm._ImNumber_5.Value = intCnt
                Else
                    frm.CheckBox5.Checked = False
                End If
                Select Case frm.intKind
                    Case FormKind_Data_Kind.Contracts_Approval,
                         FormKind_Data_Kind.Number_Integer,
                         FormKind_Data_Kind.Kind_Number_Text,
                         FormKind_Data_Kind.Removal_Accounting,
                         FormKind_Data_Kind.Number_Double To FormKind_Data_Kind.Number_Money_Double,
                         FormKind_Data_Kind.Formula
                        If IsNothing(frm.PropertyArray(6).lngDat) = False Then
                            intCnt = frm.PropertyArray(6).lngDat
                            ' Slot 6 packs two settings: the remainder after division by 1000 is
                            ' the Combo(6) index, and the thousands part is the Check(6) state.
                            ' Example: 1002 selects index 2 and checks the box, while 1 selects
                            ' index 1 and unchecks it. A thousands part other than 0 or 1 leaves
                            ' the box unchanged.
                            frm.Combo(6).SelectedIndex = intCnt Mod 1000
                            Select Case intCnt \ 1000
                                Case 0 : frm.Check(6).Checked = False
                                Case 1 : frm.Check(6).Checked = True
                            End Select
                        Else
                            frm.Combo(6).SelectedIndex = -1
                            ' Indeterminate marks a mixed slot 6. R000Put turns it back into a
                            ' Nothing slot, so no item's stored value is overwritten.
                            frm.Check(6).CheckState = CheckState.Indeterminate
                        End If
                    Case FormKind_Data_Kind.Date_Japanese,
                         FormKind_Data_Kind.Date_Japanese_MD,
                         FormKind_Data_Kind.Date_Japanese_YM,
                         FormKind_Data_Kind.Date_Japanese_Y
                        ' For the date kinds, slot 6 is a plain Combo(6) index with no thousands
                        ' part.
                        If IsNothing(frm.PropertyArray(6).lngDat) = False Then
                            intCnt = frm.PropertyArray(6).lngDat
                            frm.Combo(6).SelectedIndex = intCnt
                        Else
                            frm.Combo(6).SelectedIndex = -1
                        End If
                    Case FormKind_Data_Kind.Check_Box
                End Select
            End If
            ' With more than one item selected, the second tab page is removed. R000Put tests
            ' TabPages.Count = 1 to skip the layout and font fields in that case.
            If intItem_Sub > 1 Then
                frm.TabControl1.TabPages.RemoveAt(1)
            End If
            R000Get = True
        End If
    End Function

    ''' <summary>
    ''' レコード格納処理
    ''' </summary>
    ''' <param name="frm">Ｒ－００００Ｆ</param>
    ''' <returns>正常終了:true;異常終了:false</returns>
    ''' <remarks></remarks>
    Public Function R000Put(ByRef frm As R000F) As Boolean

        ' Writes the dialog back to every selected item. Slots 2 to 6 of PropertyArray are first
        ' rebuilt from the controls. Then, for each selected item, the header row is updated and
        ' each of its slot rows takes the slot with the same key. A Nothing slot, an unchecked
        ' CheckBox13 or an unselected Combo(11) leaves the stored value alone. The function
        ' returns False and stops at the first failure; items already processed keep their
        ' updates.
        Dim Rs(1) As ADODB.Recordset '格納用レコードセット
        Dim Rec As New ADODB_Processing.Recordset '---データアクセス
        Dim strSQL As String = "" '---SQL文
        Dim intIxI As Short, intIxJ As Short, intIxK As Short, intChk As Short
        Dim intFntBold As Short, intFntItalic As Short, intFntSize As Short
        Dim intCnt As Integer
        Dim obj As System.Windows.Forms.ListViewItem
        Dim Left As Integer, Top As Integer, Width As Integer, Height As Integer
        Dim For_Color As Object, For_Color_Text As String
        Dim Fm As Object
        Dim strFntNm As String
        Dim ListView As System.Windows.Forms.ListView = frm.frm.ListView(0)

        ' Starts as True; each failure path sets False and exits.
        R000Put = True

        'フォーマット
        If frm.CheckBox2.Checked Then frm.PropertyArray(2).lngDat = Convert.ToInt32(frm._ImNumber_2.Value) Else frm.PropertyArray(2).lngDat = Nothing
        ' Slots 2 to 5 take the number box value only while the matching CheckBox is checked. An
        ' unchecked box stores Nothing, so the row loop below does not touch that slot.
        If frm.CheckBox3.Checked Then frm.PropertyArray(3).lngDat = Convert.ToInt32(frm._ImNumber_3.Value) Else frm.PropertyArray(3).lngDat = Nothing
        If frm.CheckBox4.Checked Then frm.PropertyArray(4).lngDat = Convert.ToInt32(frm._ImNumber_4.Value) Else frm.PropertyArray(4).lngDat = Nothing
        If frm.CheckBox5.Checked Then frm.PropertyArray(5).lngDat = Convert.ToInt32(frm._ImNumber_5.Value) Else frm.PropertyArray(5).lngDat = Nothing
        ' Slot 6 is rebuilt only when Check(6) is visible; otherwise it keeps what R000Get loaded.
        If frm.Check(6).Visible = True Then
            If frm.Check(6).CheckState = CheckState.Indeterminate Then
                frm.PropertyArray(6).lngDat = Nothing
            Else
                ' An unselected Combo(6) is forced to index 0 before packing. Example: Check(6)
                ' checked with index 2 stores 1000 + 2 = 1002, the value R000Get unpacks with Mod
                ' and \ 1000.
                If frm.Combo(6).SelectedIndex = -1 Then frm.Combo(6).SelectedIndex = 0
                Select Case frm.Check(6).Checked
                    Case False : frm.PropertyArray(6).lngDat = frm.Combo(6).SelectedIndex
                    Case True : frm.PropertyArray(6).lngDat = 1000 + frm.Combo(6).SelectedIndex
                End Select
            End If
        End If

        For Each obj In ListView.Items
            If obj.Selected = True Then
                Select Case frm.frm.Name
                    Case "J000F"
                        strSQL = SQL_SELECT_FROM("t_0012") & _
                                 " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                   " AND int000 = " & frm.frm.lngUID & _
                                   " AND int001 = " & frm.frm.lngMID & _
                                   " AND int002 = " & Val(obj.SubItems(10).Text)
                    Case "O000F"
                        strSQL = SQL_SELECT_FROM("t_1012") & _
                                 " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                   " AND int000 = " & frm.frm.lngUID & _
                                   " AND int001 = " & Val(obj.SubItems(10).Text)
                End Select
                ' Unlike in R000Get, the header row is opened with a dynamic cursor and optimistic
                ' locking, so its fields can be assigned and saved with Rec.Update.
                If Rec.Open(My.Settings.ADODB_ConnectionClass, Rs(0), _
                            strSQL, _
                            ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        If Rs(0).BOF = False And Rs(0).EOF = False Then
                            If frm.CheckBox13.Checked Then
                                Rs(0).Fields("int013").Value = frm._ImNumber_13.Value '種別
                            End If
                            If frm.Combo(11).SelectedIndex <> -1 Then Rs(0).Fields("sin011").Value = frm.Combo(11).SelectedIndex '項目
                            ' R000Get removes a tab page when several items are selected. When one
                            ' page is left, only int013 and sin011 are written and the layout and
                            ' font fields are left alone.
                            If frm.TabControl1.TabPages.Count = 1 Then
                            Else
                                If frm.Check(20).Checked Then
                                    Rs(0).Fields("tin020").Value = 1
                                Else
                                    Rs(0).Fields("tin020").Value = 0
                                End If

                                intChk = 0
                                ' When Check(20) is unchecked, layout and font are taken from the
                                ' workbook strFile in a Manufacturer\ProductName folder under the
                                ' temp path, opened through COM automation of Excel.Application.
                                If frm.Check(20).Checked = False Then
                                    frm.frm.tAppExcel = CreateObject("Excel.Application")
                                    frm.frm.tBooksExcel = frm.frm.tAppExcel.Workbooks
                                    frm.frm.tBookExcel = frm.frm.tBooksExcel.Open(System.IO.Path.GetTempPath() & g2.GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.frm.strFile)
                                    ' The sheet index stored in sin010 must lie between 1 and the
                                    ' workbook's sheet count; otherwise no comment is searched and
                                    ' intChk stays 0.
                                    If frm.frm.tBookExcel Is Nothing = False AndAlso _
                                       ((1 <= Rs(0).Fields("sin010").Value) And _
                                        (Rs(0).Fields("sin010").Value <= frm.frm.tBookExcel.Worksheets.Count)) Then
                                        ' Each cell comment holds numbers separated by colons. The
                                        ' cell whose comment lists this row's int001 supplies the
                                        ' layout, and only the first matching comment is used.
                                        For Each For_Color In frm.frm.tBookExcel.Worksheets(Rs(0).Fields("sin010")).Comments
                                            For_Color_Text = For_Color.Text
                                            intChk = 0
                                            intIxI = 1
                                            ' intIxI marks the start of the current part and
                                            ' intIxK the next colon. Example: with text "3:7:12"
                                            ' and int001 7, the first pass reads Mid(text, 1, 1) =
                                            ' "3", and the second reads Mid(text, 3, 1) = "7" and
                                            ' matches.
                                            intIxK = InStr(For_Color_Text, ":")
                                            While intIxK
                                                If CShort(Mid(For_Color_Text, intIxI, intIxK - intIxI)) = Rs(0).Fields("int001").Value Then
                                                    intChk = 1
                                                    Exit While
                                                End If
                                                intIxI = intIxK + 1
                                                intIxK = InStr(intIxI, For_Color_Text, ":")
                                            End While
                                            ' The part after the last colon, or the whole text
                                            ' when there is no colon, is checked here. Example:
                                            ' "3:7:12" with int001 12 ends the loop with intIxI 6,
                                            ' and Mid(text, 6) = "12" matches. A non-numeric part
                                            ' makes CShort throw, which reaches the outer Catch.
                                            If intChk = 0 Then
                                                If CShort(Mid(For_Color_Text, intIxI)) = Rs(0).Fields("int001").Value Then
                                                    intChk = 1
                                                End If
                                            End If
                                            If intChk Then
                                                Fm = For_Color.Parent
                                                If Fm.MergeCells = True Then
                                                    ' For a merged cell, only the area's first cell is
                                                    ' accepted: its address must begin the merge area's
                                                    ' address, as $B$2 does for $B$2:$D$3. A matching
                                                    ' comment on another cell of the area leaves the
                                                    ' layout fields unchanged, and intChk stays 1, so
                                                    ' the dialog values below are not used either.
                                                    If Strings.Left(Fm.MergeArea.Address, Len(Fm.Address)) = Fm.Address Then
                                                        ' Where Excel returns DBNull for a font property,
                                                        ' the S100F_Font_Control setting supplies it.
                                                        If IsDBNull(Fm.MergeArea.Font.Bold) = False Then
                                                            intFntBold = Fm.MergeArea.Font.Bold
                                                        Else
                                                            intFntBold = My.Settings.S100F_Font_Control.Bold
                                                        End If
                                                        If IsDBNull(Fm.MergeArea.Font.Italic) = False Then
                                                            intFntItalic = Fm.MergeArea.Font.Italic
                                                        Else
                                                            intFntItalic = My.Settings.S100F_Font_Control.Italic
                                                        End If
                                                        If IsDBNull(Fm.MergeArea.Font.Name) = False Then
                                                            strFntNm = Fm.MergeArea.Font.Name
                                                        Else
                                                            strFntNm = My.Settings.S100F_Font_Control.Name
                                                        End If
                                                        If IsDBNull(Fm.MergeArea.Font.Size) = False Then
                                                            intFntSize = Fm.MergeArea.Font.Size
                                                        Else
                                                            intFntSize = My.Settings.S100F_Font_Control.Size
                                                        End If
                                                        Left = Fm.MergeArea.Left : Top = Fm.MergeArea.Top : Width = Fm.MergeArea.Width : Height = Fm.MergeArea.Height
                                                        Font_Set(frm.frm, intFntBold, intFntItalic, strFntNm, intFntSize)
                                                        Rs(0).Fields("sin020").Value = intFntBold
                                                        Rs(0).Fields("sin021").Value = intFntItalic
                                                        Rs(0).Fields("vch022").Value = strFntNm
                                                        Rs(0).Fields("sin023").Value = intFntSize
                                                        ' Positions are scaled by 4/3 and shifted by 2, and
                                                        ' sizes are scaled by 4/3 with a floor of 16.
                                                        ' Example: Left 48 gives 66, and a Width of 9 gives
                                                        ' 12, which is raised to 16.
                                                        Rs(0).Fields("int020").Value = Left * 1.3333333333333333 + 2
                                                        Rs(0).Fields("int021").Value = Top * 1.3333333333333333 + 2
                                                        If Width * 1.3333333333333333 < 16 Then
                                                            Rs(0).Fields("int022").Value = 16
                                                        Else
                                                            Rs(0).Fields("int022").Value = Width * 1.3333333333333333
                                                        End If
                                                        If Height * 1.3333333333333333 < 16 Then
                                                            Rs(0).Fields("int023").Value = 16
                                                        Else
                                                            Rs(0).Fields("int023").Value = Height * 1.3333333333333333
                                                        End If
                                                    End If
                                                Else
                                                    ' An unmerged cell is handled the same way, using
                                                    ' its own Font, position and size.
                                                    If IsDBNull(Fm.Font.Bold) = False Then
                                                        intFntBold = Fm.Font.Bold
                                                    Else
                                                        intFntBold = My.Settings.S100F_Font_Control.Bold
                                                    End If
                                                    If IsDBNull(Fm.Font.Italic) = False Then
                                                        intFntItalic = Fm.Font.Italic
                                                    Else
                                                        intFntItalic = My.Settings.S100F_Font_Control.Italic
                                                    End If
                                                    If IsDBNull(Fm.Font.Name) = False Then
                                                        strFntNm = Fm.Font.Name
                                                    Else
                                                        strFntNm = My.Settings.S100F_Font_Control.Name
                                                    End If
                                                    If IsDBNull(Fm.Font.Size) = False Then
                                                        intFntSize = Fm.Font.Size
                                                    Else
                                                        intFntSize = My.Settings.S100F_Font_Control.Size
                                                    End If
                                                    Left = Fm.Left : Top = Fm.Top : Width = Fm.Width : Height = Fm.Height
                                                    Font_Set(frm.frm, intFntBold, intFntItalic, strFntNm, intFntSize)
                                                    Rs(0).Fields("sin020").Value = intFntBold
                                                    Rs(0).Fields("sin021").Value = intFntItalic
                                                    Rs(0).Fields("vch022").Value = strFntNm
                                                    Rs(0).Fields("sin023").Value = intFntSize
                                                    Rs(0).Fields("int020").Value = Left * 1.3333333333333333 + 2
                                                    Rs(0).Fields("int021").Value = Top * 1.3333333333333333 + 2
                                                    If Width * 1.3333333333333333 < 16 Then
                                                        Rs(0).Fields("int022").Value = 16
                                                    Else
                                                        Rs(0).Fields("int022").Value = Width * 1.3333333333333333
                                                    End If
                                                    If Height * 1.3333333333333333 < 16 Then
                                                        Rs(0).Fields("int023").Value = 16
                                                    Else
                                                        Rs(0).Fields("int023").Value = Height * 1.3333333333333333
                                                    End If
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    ' The workbook is closed without saving, then the Workbooks
                                    ' collection, then the application. Each step is tried on its
                                    ' own and calls MRComObject in its Finally, so one failing
                                    ' step does not skip the rest.
                                    If frm.frm.tBookExcel Is Nothing = False Then
                                        Try
                                            frm.frm.tBookExcel.Close(False)
                                        Catch ex As Exception
                                            Log(1, ex.Message, EventLogEntryType.Error)
                                        Finally
                                            MRComObject(frm.frm.tBookExcel)
                                        End Try
                                    End If
                                    If frm.frm.tBooksExcel Is Nothing = False Then
                                        Try
                                            frm.frm.tBooksExcel.Close()
                                        Catch ex As Exception
                                            Log(2, ex.Message, EventLogEntryType.Error)
                                        Finally
                                            MRComObject(frm.frm.tBooksExcel)
                                        End Try
                                    End If
                                    If frm.frm.tAppExcel Is Nothing = False Then
                                        Try
                                            frm.frm.tAppExcel.Quit()
                                        Catch ex As Exception
                                            Log(3, ex.Message, EventLogEntryType.Error)
                                        Finally
                                            MRComObject(frm.frm.tAppExcel)
                                        End Try
                                    End If
                                End If
                                ' With no matching comment, or with Check(20) checked, the
                                ' dialog's number boxes and the Label(20) font are stored instead.
                                If intChk = 0 Then
                                    Rs(0).Fields("int020").Value = frm._ImNumber_20.Value
                                    Rs(0).Fields("int021").Value = frm._ImNumber_21.Value
                                    Rs(0).Fields("int022").Value = frm._ImNumber_22.Value
                                    Rs(0).Fields("int023").Value = frm._ImNumber_23.Value
                                    Rs(0).Fields("sin020").Value = CShort(frm.Label.Item(20).Font.Bold)
                                    Rs(0).Fields("sin021").Value = CShort(frm.Label.Item(20).Font.Italic)
                                    Rs(0).Fields("vch022").Value = frm.Label.Item(20).Font.Name
                                    Rs(0).Fields("sin023").Value = frm.Label.Item(20).Font.Size
                                End If
                                ' Width and height are never stored below 16, whichever source
                                ' supplied them.
                                If Rs(0).Fields("int022").Value < 16 Then Rs(0).Fields("int022").Value = 16
                                If Rs(0).Fields("int023").Value < 16 Then Rs(0).Fields("int023").Value = 16
                            End If
                            ' A failed update is cancelled and ends the save; rows of items
                            ' earlier in the loop stay updated.
                            If Rec.Update(Rs(0)) = False Then
                                Log(4, Rec.Exception, EventLogEntryType.Warning)
                                Rec.CancelUpdate(Rs(0))
                                R000Put = False
                                Exit Function
                            End If
                            Select Case frm.frm.Name
                                Case "J000F"
                                    strSQL = SQL_SELECT_FROM("t_0013") & _
                                             " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                               " AND int000 = " & frm.frm.lngUID & _
                                               " AND int001 = " & frm.frm.lngMID & _
                                               " AND int002 = " & Val(obj.SubItems(10).Text) & _
                                             " ORDER BY int003"
                                    intIxJ = 1
                                Case "O000F"
                                    strSQL = SQL_SELECT_FROM("t_1013") & _
                                             " WHERE tin000 = " & frm.frm.intTool + 30 & _
                                               " AND int000 = " & frm.frm.lngUID & _
                                               " AND int001 = " & Val(obj.SubItems(10).Text) & _
                                             " ORDER BY int002"
                                    intIxJ = 0
                            End Select
                            ' The slot rows are opened updatable. Each row's key column, chosen by
                            ' intIxJ as in R000Get, picks the PropertyArray slot.
                            If Rec.Open(My.Settings.ADODB_ConnectionClass, Rs(1), _
                                            strSQL, _
                                            ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    If Rec.MoveFirst(Rs(1)) Then
                                        Do Until Rs(1).EOF = True
                                            intCnt = Rs(1).Fields("int" & VB6.Format(intIxJ + 2, "000")).Value
                                            ' Keys above PropertyArray_Count are skipped, and a
                                            ' Nothing slot leaves int010 as stored; Rec.Update is
                                            ' still called for every row within range.
                                            If frm.PropertyArray_Count >= intCnt Then
                                                If IsNothing(frm.PropertyArray(intCnt).lngDat) = False Then Rs(1).Fields("int010").Value = frm.PropertyArray(intCnt).lngDat '---頁
                                                If Rec.Update(Rs(1)) = False Then
                                                    Log(5, Rec.Exception, EventLogEntryType.Warning)
                                                    Rec.CancelUpdate(Rs(1))
                                                    R000Put = False
                                                    Exit Function
                                                End If
                                            End If
                                            Rs(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    Log(6, ex.Message, EventLogEntryType.Error)
                                    R000Put = False
                                    Exit Function
                                Finally
                                    Rec.Close(Rs(1))
                                End Try
                            Else
                                Log(7, Rec.Exception, EventLogEntryType.Warning)
                                R000Put = False
                                Exit Function
                            End If
                        End If
                    Catch ex As Exception
                        Log(8, ex.Message, EventLogEntryType.Error)
                        R000Put = False
                        Exit Function
                    Finally
                        Rec.Close(Rs(0))
                    End Try
                Else
                    Log(9, Rec.Exception, EventLogEntryType.Warning)
                    R000Put = False
                    Exit Function
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Sets which of Command_Renamed(2) to (5) are visible and fills Combo(6), using intKind,
    ''' lngFie, lngTbl and strCon. R000Get calls it before setting Combo(6).SelectedIndex, and its
    ''' item order defines the index values stored in slot 6. Items are added without clearing, so
    ''' each call appends to Combo(6).
    ''' </summary>
    Public Sub R000Ini(ByRef frm As R000F)
        Select Case frm.intKind
            Case FormKind_Data_Kind.None, FormKind_Data_Kind.Contracts_Approval
                frm.Command_Renamed(2).Visible = False
            Case FormKind_Data_Kind.Number_Integer,
                 FormKind_Data_Kind.Removal_Accounting,
                 FormKind_Data_Kind.Number_Double To FormKind_Data_Kind.Number_Money_Double
                frm.Command_Renamed(2).Visible = False
            Case FormKind_Data_Kind.Kind_Number_Text
                frm.Command_Renamed(2).Visible = True
            Case FormKind_Data_Kind.Formula
                ' For Formula, Command_Renamed(2) is hidden only when lngTbl equals
                ' Rec_Kind.seizou.
                If frm.lngTbl = Rec_Kind.seizou Then
                    frm.Command_Renamed(2).Visible = False
                Else
                    frm.Command_Renamed(2).Visible = True
                End If
            Case FormKind_Data_Kind.Date_Japanese
                Select Case frm.lngFie
                    ' Only these three lngFie values show Command_Renamed(2) for plain dates; a
                    ' mixed lngFie of 9999 hides it.
                    Case -6, -4, -1
                        frm.Command_Renamed(2).Visible = True
                    Case Else
                        frm.Command_Renamed(2).Visible = False
                End Select
            Case FormKind_Data_Kind.Date_Japanese_MD
                frm.Command_Renamed(2).Visible = True
            Case FormKind_Data_Kind.Check_Box
                frm.Command_Renamed(2).Visible = True
            Case FormKind_Data_Kind.Date_Japanese_YM
                frm.Command_Renamed(2).Visible = True
            Case FormKind_Data_Kind.Date_Japanese_Y
                frm.Command_Renamed(2).Visible = True
        End Select

        Select Case frm.intKind
            Case FormKind_Data_Kind.Removal_Accounting
                frm.Command_Renamed(3).Visible = False
                frm.Command_Renamed(4).Visible = False
                frm.Command_Renamed(5).Visible = False
            Case FormKind_Data_Kind.Formula
                frm.Command_Renamed(3).Visible = False
                frm.Command_Renamed(4).Visible = True
                frm.Command_Renamed(5).Visible = False
            Case FormKind_Data_Kind.Date_Japanese,
                 FormKind_Data_Kind.Date_Japanese_MD,
                 FormKind_Data_Kind.Check_Box,
                 FormKind_Data_Kind.Date_Japanese_YM,
                 FormKind_Data_Kind.Date_Japanese_Y
                frm.Command_Renamed(3).Visible = False
                frm.Command_Renamed(4).Visible = False
                frm.Command_Renamed(5).Visible = False
            Case Else
                ' Kinds not listed above choose by the thousands part of lngFie. Example: 5003 \
                ' 1000 = 5 shows buttons 4 and 5, and 12 gives 0 and shows button 3. The mixed
                ' value 9999 gives 9 and falls to the strCon test.
                Select Case frm.lngFie \ 1000
                    Case 0
                        frm.Command_Renamed(3).Visible = True
                        frm.Command_Renamed(4).Visible = False
                        frm.Command_Renamed(5).Visible = False
                    Case 5
                        frm.Command_Renamed(3).Visible = False
                        frm.Command_Renamed(4).Visible = True
                        frm.Command_Renamed(5).Visible = True
                    Case Else
                        ' strCon holds the Control_Put result for the last selected item;
                        ' "checkbox" and "combo" show button 3, as the 0 case does.
                        Select Case frm.strCon
                            Case "checkbox", "combo"
                                frm.Command_Renamed(3).Visible = True
                                frm.Command_Renamed(4).Visible = False
                                frm.Command_Renamed(5).Visible = False
                            Case Else
                                frm.Command_Renamed(3).Visible = False
                                frm.Command_Renamed(4).Visible = True
                                frm.Command_Renamed(5).Visible = False
                        End Select

                End Select
        End Select

        Select Case frm.intKind
            Case FormKind_Data_Kind.None
                frm.Combo(1).Visible = False
                frm._Label_C1.Visible = False
                frm._ImNumber_2.Visible = False
                frm.CheckBox2.Visible = False
                frm._Label_N2.Visible = False
                frm._ImNumber_3.Visible = False
                frm.CheckBox3.Visible = False
                frm._Label_N3.Visible = False
                frm._ImNumber_4.Visible = False
                frm.CheckBox4.Visible = False
                frm._Label_N4.Visible = False
                frm._ImNumber_5.Visible = False
                frm.CheckBox5.Visible = False
                frm._Label_N5.Visible = False
                frm.Combo(6).Visible = False
                frm._Label_C6.Visible = False
                frm.Check(6).Visible = False
            Case FormKind_Data_Kind.Contracts_Approval,
                 FormKind_Data_Kind.Number_Integer,
                 FormKind_Data_Kind.Kind_Number_Text,
                 FormKind_Data_Kind.Number_Double To FormKind_Data_Kind.Number_Money_Double,
                 FormKind_Data_Kind.Formula
                ' The second argument of each ComboItem matches its position, so the index R000Get
                ' selects and R000Put stores equals that value.
                With frm.Combo(6)
                    .Items.Add(New ComboItem("標準", 0))
                    .Items.Add(New ComboItem("前データと同じ値の場合出力しない。", 1))
                    .Items.Add(New ComboItem("前データと同じ値の場合、グループ化する。", 2))
                End With
                ' Check(6) and its label stay visible for thousands part 0, and for other parts
                ' except with Formula; part 5 hides them.
                Select Case frm.lngFie \ 1000
                    Case 0
                    Case 5
                        frm.Check(6).Visible = False : frm._Label_C6.Visible = False
                    Case Else
                        If frm.intKind = FormKind_Data_Kind.Formula Then
                            frm.Check(6).Visible = False : frm._Label_C6.Visible = False
                        End If
                End Select
            Case FormKind_Data_Kind.Removal_Accounting
                ' The choices are still added although the controls are hidden, so the
                ' SelectedIndex R000Get sets for this kind has items to select. With Check(6)
                ' hidden, R000Put does not rebuild slot 6.
                With frm.Combo(6)
                    .Items.Add(New ComboItem("標準", 0))
                    .Items.Add(New ComboItem("前データと同じ値の場合出力しない。", 1))
                    .Items.Add(New ComboItem("前データと同じ値の場合、グループ化する。", 2))
                End With
                frm.Combo(6).Visible = False : frm._Label_C6.Visible = False : frm.Check(6).Visible = False
            Case FormKind_Data_Kind.Date_Japanese
                With frm.Combo(6)
                    .Items.Add(New ComboItem("１セルあたり１ヶ月", 0))
                    .Items.Add(New ComboItem("１セルあたり１日", 1))
                End With
                ' Only lngFie -4 and -1 get the third choice; any other field keeps the list at
                ' two choices.
                Select Case frm.lngFie
                    Case -4, -1 '---工期・年月日
                        With frm.Combo(6)
                            .Items.Add(New ComboItem("指定セルあたり工期", 2))
                        End With
                End Select
                frm.Check(6).Visible = False
            ' These two kinds always get all three choices and hide both Check(6) and its label,
            ' whereas Date_Japanese and Date_Japanese_Y hide only Check(6).
            Case FormKind_Data_Kind.Date_Japanese_MD,
                 FormKind_Data_Kind.Date_Japanese_YM
                With frm.Combo(6)
                    .Items.Add(New ComboItem("１セルあたり１ヶ月", 0))
                    .Items.Add(New ComboItem("１セルあたり１日", 1))
                    .Items.Add(New ComboItem("指定セルあたり工期", 2))
                End With
                frm.Check(6).Visible = False : frm._Label_C6.Visible = False
            Case FormKind_Data_Kind.Check_Box
                ' Check_Box hides all slot-6 controls and adds no choices, matching R000Get, which
                ' sets nothing for this kind.
                frm.Combo(6).Visible = False : frm._Label_C6.Visible = False : frm.Check(6).Visible = False
            Case FormKind_Data_Kind.Date_Japanese_Y
                With frm.Combo(6)
                    .Items.Add(New ComboItem("標準", 0))
                    .Items.Add(New ComboItem("指定セルあたり工期", 1))
                End With
                frm.Check(6).Visible = False
        End Select
    End Sub

End Module
