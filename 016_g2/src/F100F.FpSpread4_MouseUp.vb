' Handles mouse and click events on the form's spread grids, where columns are days counted from
' datSta and shapes drawn on FpSpread4 act as schedule bars. On left mouse-up, the first
' LightYellow shape is taken as the one being handled. An "A" shape's pixel bounds are turned back
' into start and end dates, checked and applied through the F100Bar helpers, snapped to the grid,
' and then Change_End and F100SyuFlg are called. A "W" shape, when addMode is 2, is turned into a
' new bar and then removed. A checkbox column click, or column 0 in the selection logic, changes
' edit state or selection mode.
Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

    '非表示による変更点の接続用変数
    '工程形態選択フォーム
    '実行工程
    '図面番号

    Private Sub FpSpread4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FpSpread4.MouseUp
        Dim Bar_P As ModuB.Bar_Parameter
        Dim objList As Object
        Dim GantArray As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim bytSyu As Byte
        Dim StartDate As Date
        Dim EndDate As Date
        Dim intLeft As Integer
        Dim intTop As Integer
        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim intHScroll As Integer
        Dim intRowHeight As Integer
        Dim rect As FarPoint.Win.Spread.DrawingSpace.RectangleShape
        Dim intCounter As Short
        Dim intWork0 As Integer
        Dim intWork1 As Integer

        Dim ps As FarPoint.Win.Spread.DrawingSpace.PSShape
        Dim RS_List(0) As ADODB.Recordset
        Dim strSQL As String

        Select Case e.Button
            Case MouseButtons.Left

                bytSyu = frmE900.ComboBox1.SelectedIndex
                '容器のデータ
                intWidth = sender.Sheets(0).GetColumnWidth(1)
                intRowHeight = sender.Sheets(0).GetRowHeight(1)
                ' Bars fill three fifths of a row and later start one fifth down, e.g. row height
                ' 25 gives height 15 and top offset 5.
                intHeight = CInt(intRowHeight - intRowHeight / 5 * 2)

                'カーソルより順番に指定位置に確認
                For Each objList In sender.Sheets(0).DrawingContainer.ContainedObjects
                    ' The shape is looked up again by name on the active sheet so that its current
                    ' position and colour are read.
                    ps = sender.ActiveSheet.GetShape(CType(objList, FarPoint.Win.Spread.DrawingSpace.PSShape).Name)

                    ' Only LightYellow shapes are handled, and the loop exits after the first one,
                    ' so at most one shape is handled per mouse-up.
                    If ps.BackColor = System.Drawing.Color.LightYellow Then
                        Select Case ps.Name.Substring(0, 1)
                            Case "A"

                                ' The same shape is fetched as a RectangleShape so that SetBounds
                                ' can reposition it; its Tag holds the bar counter passed to the
                                ' F100Bar helpers.
                                rect = sender.ActiveSheet.GetShape(CType(objList, FarPoint.Win.Spread.DrawingSpace.RectangleShape).Name)

                                'Bar情報を取得する。
                                intCounter = CShort(rect.Tag)
                                BarArray_Get(intCounter, Bar_P)
                                PBar(-1, 5, "工程表 変更中")

                                PBar(4, 0, "")


                                ' Pixels map to days by integer division by the column width, e.g.
                                ' width 20 and Left 45 give day 2, so StartDate is datSta plus 2.
                                intWork0 = ps.Left \ intWidth
                                StartDate = datSta.AddDays(intWork0)
                                intWork0 = (ps.Left + ps.Width) \ intWidth
                                EndDate = datSta.AddDays(intWork0)

                                ' When the start is unchanged and the right edge lands exactly on
                                ' a column boundary, the end would count the next day. Stepping
                                ' back one pixel avoids that, e.g. Left 40 and Width 60 give
                                ' 100\20 = 5, but 99\20 = 4.
                                If (Bar_P.dat010 = StartDate) Then
                                    If ((ps.Left + ps.Width) Mod intWidth = 0) Then
                                        intWork0 = (ps.Left + ps.Width - 1) \ intWidth
                                        EndDate = datSta.AddDays(intWork0)
                                    End If
                                End If

                                'もし、移動後の開始日、終了日が移動前の値と一致しなければ・・・
                                If (Bar_P.dat010 <> StartDate) Or (Bar_P.dat011 <> EndDate) Then

                                    '過去になることを防止
                                    'もし、サイズが変わらなければ・・・・
                                    If (ps.Width = (DateDiff(DateInterval.Day, Bar_P.dat010, Bar_P.dat011, , ) + 1) * intWidth) Then
                                        If (DateDiff(DateInterval.Day, Bar_P.dat010, Bar_P.dat011, , ) < DateDiff(DateInterval.Day, StartDate, EndDate, , )) Then
                                            If (Bar_P.dat010 < StartDate) Then
                                                StartDate = StartDate.AddDays(1)
                                            Else
                                                EndDate = EndDate.AddDays(-1)
                                            End If
                                        End If
                                    End If

                                    '指定セルにフレックス出現中（前に有りの場合、範囲を変更後に有れば手直しとする）
                                    If F100BarChk(Me, intCounter, StartDate, EndDate) = True Then

                                        '挿入する行の設定を行う
                                        intLeft = (ps.Top + ps.Height) \ intRowHeight
                                        '行コードの取得（左）
                                        intHScroll = FpSpread1.Sheets(0).GetValue(intLeft, 3)
                                        '挿入する行を求める。
                                        If F100BarEdi(Me, intCounter, intHScroll, StartDate, EndDate, intLeft) Then

                                            'Top,Widthの設定
                                            intTop = intLeft
                                            ' The bounds are rebuilt from the accepted dates, so
                                            ' the shape snaps to whole day columns and to the
                                            ' row's one-fifth offset. intWidth is overwritten,
                                            ' which is harmless only because the loop exits after
                                            ' this shape.
                                            intWork1 = DateDiff(DateInterval.Day, datSta, StartDate, , )
                                            intLeft = intWork1 * intWidth
                                            intWork1 = DateDiff(DateInterval.Day, StartDate, EndDate, , ) + 1
                                            intWidth = intWork1 * intWidth
                                            intTop = CInt(intTop * intRowHeight + intRowHeight / 5)

                                            rect.SetBounds(intLeft, intTop, intWidth, intHeight)


                                            PBar(4, 0, "")
                                            'リンクの表示変更
                                            F100BarLin(Me, intCounter)

                                            PBar(4, 0, "")

                                            '新 BarIDの合計項目を取得（インフレ区分を取得）
                                            If intHScroll <> 10 And intHScroll <> 20 And intHScroll <> 30 Then

                                                ' The filter uses intTool plus 20 for tin000,
                                                ' together with lngUID and the row code.
                                                strSQL = ModuB.SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & intHScroll
                                                If GantArray.Open(My.Settings.ADODB_ConnectionClass, RS_List(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        ' The lookup only proceeds when the recordset has a
                                                        ' current row; with an empty result nothing further
                                                        ' happens.
                                                        If RS_List(0).BOF = False And RS_List(0).EOF = False Then
                                                            '工程区分
                                                            intHScroll = RS_List(0).Fields.Item("int002").Value
                                                            '基本区分の設定
                                                            If F100SumEdi(Me, intHScroll) = True Then
                                                            End If
                                                        End If
                                                    Catch ex As Exception
                                                        Log(1, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        ' The Finally block closes the recordset even when
                                                        ' reading the field throws.
                                                        GantArray.Close(RS_List(0))
                                                    End Try
                                                Else
                                                    ' When Open fails, the GantArray.Exception text is
                                                    ' logged as a warning and the summary step is
                                                    ' skipped.
                                                    Log(2, GantArray.Exception, EventLogEntryType.Warning)
                                                End If

                                            End If


                                        End If
                                    Else
                                        'Bar情報を設定する。
                                        intWork0 = Bar_P.lngRow
                                        ' The stored dates and row are restored, so a rejected
                                        ' move puts the shape back where it was.
                                        StartDate = Bar_P.dat010
                                        EndDate = Bar_P.dat011

                                        intHScroll = DateDiff(DateInterval.Day, datSta, StartDate, , )
                                        intLeft = intHScroll * intWidth
                                        intHScroll = DateDiff(DateInterval.Day, StartDate, EndDate, , ) + 1
                                        intWidth = intHScroll * intWidth
                                        intTop = CInt(intWork0 * intRowHeight + intRowHeight / 5)

                                        rect.SetBounds(intLeft, intTop, intWidth, intHeight)
                                    End If

                                    '移動終了イベント呼び出し
                                    PBar(4, 0, "")
                                    ' Setting intChange to -1 before Change_End is done on both
                                    ' the accepted and the rejected paths.
                                    intChange = -1
                                    Change_End(Me, intTool, lngUID, 0)
                                    F100SyuFlg(Me, 1, 0)

                                Else
                                    'Bar情報を設定する。
                                    intWork0 = Bar_P.lngRow
                                    StartDate = Bar_P.dat010
                                    EndDate = Bar_P.dat011

                                    intHScroll = DateDiff(DateInterval.Day, datSta, StartDate, , )
                                    intLeft = intHScroll * intWidth
                                    intHScroll = DateDiff(DateInterval.Day, StartDate, EndDate, , ) + 1
                                    intWidth = intHScroll * intWidth
                                    intTop = CInt(intWork0 * intRowHeight + intRowHeight / 5)

                                    rect.SetBounds(intLeft, intTop, intWidth, intHeight)

                                End If

                                PBar(4, 0, "")

                                PBar(1, 0, "")

                            Case "W"

                                ' A "W" shape is only turned into a bar when addMode is 2;
                                ' otherwise it is simply removed at the end.
                                If addMode = 2 Then
                                    '開始位置セル、位置算出
                                    intWork0 = ps.Left \ intWidth
                                    StartDate = datSta.AddDays(intWork0)
                                    intWork0 = (ps.Left + ps.Width) \ intWidth
                                    EndDate = datSta.AddDays(intWork0)

                                    '指定セルにフレックス出現中（前に有りの場合、範囲を変更後に有れば手直しとする）
                                    If F100BarChk(Me, -1, StartDate, EndDate) = True Then

                                        '挿入する行の設定を行う
                                        intLeft = CInt(ps.Tag)
                                        '行コードの取得（左）
                                        intHScroll = FpSpread1.Sheets(0).GetValue(intLeft, 3)
                                        '挿入する行を求める。
                                        If F100BarAdd(Me, bytSyu, intHScroll, StartDate, EndDate, intLeft) = True Then

                                            '新 BarIDの合計項目を取得（インフレ区分を取得）
                                            If intHScroll <> 10 And intHScroll <> 20 And intHScroll <> 30 Then

                                                strSQL = ModuB.SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & intHScroll
                                                If GantArray.Open(My.Settings.ADODB_ConnectionClass, RS_List(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        If RS_List(0).BOF = False And RS_List(0).EOF = False Then
                                                            '工程区分
                                                            intHScroll = RS_List(0).Fields.Item("int002").Value
                                                            '基本区分の設定
                                                            If F100SumEdi(Me, intHScroll) = True Then
                                                            End If
                                                        End If
                                                    Catch ex As Exception
                                                        Log(3, ex.Message, EventLogEntryType.Error)
                                                    Finally
                                                        GantArray.Close(RS_List(0))
                                                    End Try
                                                Else
                                                    Log(4, GantArray.Exception, EventLogEntryType.Warning)
                                                End If

                                            End If

                                            '終了イベントの設定
                                            intChange = -1
                                            Change_End(Me, intTool, lngUID, 0)

                                            F100SyuFlg(Me, 1, 0)
                                        End If
                                    End If
                                End If

                                ' The "Work" shape is removed whether or not the add succeeded, so
                                ' the temporary shape never stays on the sheet.
                                sender.ActiveSheet.RemoveShape("Work")

                        End Select
                        Exit For
                    End If
                Next objList

                '最後にクリア
                addMode = 0
            ' A right button release does nothing.
            Case MouseButtons.Right

        End Select
    End Sub


    ''' <summary>
    ''' This one handler serves four grids, and each grid's Tag selects which column settings
    ''' GridArray_Get reads.
    ''' </summary>
    Private Sub FpSpread_ButtonClicked(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.ButtonClicked, FpSpread2.ButtonClicked, _
        FpSpread3.ButtonClicked, FpSpread5.ButtonClicked
        Dim intSelect As Integer
        Dim EXC_Parameter As ModuB.GridColumn_Parameter

        Dim strCon As String

        intSelect = sender.Tag
        '項目毎の設定を取得
        GridArray_Get(intSelect, sender.ActiveSheet.ActiveColumnIndex, EXC_Parameter)

        strCon = EXC_Parameter.strCon
        Select Case strCon

            ' Only columns whose strCon is "checkbox" mark the data as changed; any other kind of
            ' button is ignored here.
            Case "checkbox"
                intChange = -1
                Change_End(Me, intTool, lngUID, 0)

        End Select

    End Sub

    Private Sub FpSpread_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpSpread1.CellClick, FpSpread2.CellClick

        ' A click in column 0 switches the sheet to ExtendedSelect so several rows can be chosen,
        ' and a click in any other column switches back to Normal editing.
        If e.Column = 0 Then
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Else
            sender.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        End If

    End Sub

End Class
