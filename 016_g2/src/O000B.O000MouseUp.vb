' Saves label layout edits to the database and creates a blank Excel workbook file for the form's
' user. O000MouseUp works on a late-bound form that holds a selection of item numbers, a
' TmpItemArray mapping items to tab pages, and labels named newLabel plus the item number. For
' each selected item it reads one matching row through the g2 ADODB wrapper and writes back the
' label's scroll-adjusted position and size when any of the four differs, then sets frm.intChange.
' O000New drives Excel through late-bound COM to build a single-sheet workbook and save it under
' the temp folder. It then closes and releases the workbook, the Workbooks collection and the
' application before returning.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports FarPoint.Win.Spread

Partial Module O000B

    ''' <summary>
    ''' frm must expose Name, intTool, lngUID, selectItem, TmpItemArray, TabControl2 and intChange,
    ''' and also lngMID when it is J000F; sngx and sngy are not read.
    ''' </summary>
    Public Sub O000MouseUp(ByRef frm As Object, ByVal sngx As Single, ByVal sngy As Single)

        Dim tRs As New g2.ADODB_Processing.Recordset
        Dim tTmp_Item_Parameter As TmpItem_Parameter
        Dim intFCN, tTabIndex As Short
        Dim tLeft, tTop As Integer
        ' One-element array passed to the wrapper's Open, whose slot 0 is then handed to Update,
        ' CancelUpdate and Close.
        Dim tRsX(0) As ADODB.Recordset
        Dim tSQL, tWh As String
        Dim tObj As Object

        '-------------------------------------------------------------------------------

        tSQL = ""

        ' The SELECT prefix differs per form: J000F's table is also keyed by lngMID, O000F's is
        ' not. Both end with an open comparison whose value is appended for each item.
        Select Case frm.Name
            Case "J000F"
                ' tin000 holds the tool number offset by 30, e.g. intTool 2 selects rows with
                ' tin000 = 32.
                tSQL = ModuB.SQL_SELECT_FROM("t_0012") & _
                    " WHERE tin000 = " & frm.intTool + 30 & _
                    " AND int000 = " & frm.lngUID & _
                    " AND int001 = " & frm.lngMID & _
                    " AND int002 = "
            Case "O000F"
                tSQL = ModuB.SQL_SELECT_FROM("t_1012") & _
                    " WHERE tin000 = " & frm.intTool + 30 & _
                    " AND int000 = " & frm.lngUID & _
                    " AND int001 = "
        End Select

        '-------------------------------------------------------------------------------

        For Each tObj In frm.selectItem

            ' Each selected entry is converted through its text to a Short; non-numeric text or a
            ' value beyond Short's range throws here, outside the Try, and ends the whole method.
            intFCN = CShort(tObj.ToString)

            ' The last key column holds the item number minus one: item 5 queries for 4.
            tWh = tSQL & intFCN - 1

            '-------------------------------------------------------------------------------

            If tRs.Open(My.Settings.ADODB_ConnectionClass, tRsX(0), tWh, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

                Try

                    ' An empty result leaves nothing to update; the recordset is still closed in
                    ' Finally.
                    If Not tRsX(0).BOF And Not tRsX(0).EOF Then

                        ' Only the first entry whose intInd equals the item is used (Exit For
                        ' below); its intTab picks the tab page holding the label.
                        For Each tTmp_Item_Parameter In frm.TmpItemArray
                            With tTmp_Item_Parameter
                                If .intInd = intFCN Then

                                    tTabIndex = .intTab

                                    ' AutoScrollPosition is zero or negative once the page
                                    ' scrolls, so subtracting it stores positions relative to the
                                    ' unscrolled content: Left 40 with X = -120 stores 160,
                                    ' whatever the current scroll.
                                    tLeft = frm.TabControl2.TabPages(tTabIndex).AutoScrollPosition.X
                                    tTop = frm.TabControl2.TabPages(tTabIndex).AutoScrollPosition.Y

                                    ' The label is looked up by name on that tab page; if none
                                    ' exists the cast yields Nothing, the member access throws,
                                    ' and the Catch logs code 5.
                                    With CType(frm.TabControl2.TabPages(tTabIndex).Controls("newLabel" & intFCN.ToString), Label)

                                        ' The four branches differ only in their log code.
                                        ' Whichever value differs first, all four values and
                                        ' tin020 = 1 are written together, so a row is updated at
                                        ' most once per call and left alone when nothing moved.
                                        If tRsX(0).Fields("int020").Value <> .Left - tLeft Then
                                            tRsX(0).Fields("tin020").Value = 1
                                            tRsX(0).Fields("int020").Value = .Left - tLeft
                                            tRsX(0).Fields("int021").Value = .Top - tTop
                                            tRsX(0).Fields("int022").Value = .Width
                                            tRsX(0).Fields("int023").Value = .Height
                                            ' On failure the wrapper's Exception text is logged
                                            ' and the pending edits are cancelled, so the
                                            ' recordset is not closed in the middle of an edit.
                                            If tRs.Update(tRsX(0)) Then
                                                frm.intChange = True
                                            Else
                                                '-------------------------------------------------------------------------------
                                                GlobB.Log(1, tRs.Exception, EventLogEntryType.Warning)
                                                tRs.CancelUpdate(tRsX(0))
                                            End If
                                        ElseIf tRsX(0).Fields("int021").Value <> .Top - tTop Then
                                            tRsX(0).Fields("tin020").Value = 1
                                            tRsX(0).Fields("int020").Value = .Left - tLeft
                                            tRsX(0).Fields("int021").Value = .Top - tTop
                                            tRsX(0).Fields("int022").Value = .Width
                                            tRsX(0).Fields("int023").Value = .Height
                                            If tRs.Update(tRsX(0)) Then
                                                frm.intChange = True
                                            Else
                                                '-------------------------------------------------------------------------------
                                                GlobB.Log(2, tRs.Exception, EventLogEntryType.Warning)
                                                tRs.CancelUpdate(tRsX(0))
                                            End If
                                        ElseIf tRsX(0).Fields("int022").Value <> .Width Then
                                            tRsX(0).Fields("tin020").Value = 1
                                            tRsX(0).Fields("int020").Value = .Left - tLeft
                                            tRsX(0).Fields("int021").Value = .Top - tTop
                                            tRsX(0).Fields("int022").Value = .Width
                                            tRsX(0).Fields("int023").Value = .Height
                                            If tRs.Update(tRsX(0)) Then
                                                frm.intChange = True
                                            Else
                                                '-------------------------------------------------------------------------------
                                                GlobB.Log(3, tRs.Exception, EventLogEntryType.Warning)
                                                tRs.CancelUpdate(tRsX(0))
                                            End If
                                        ElseIf tRsX(0).Fields("int023").Value <> .Height Then
                                            tRsX(0).Fields("tin020").Value = 1
                                            tRsX(0).Fields("int020").Value = .Left - tLeft
                                            tRsX(0).Fields("int021").Value = .Top - tTop
                                            tRsX(0).Fields("int022").Value = .Width
                                            tRsX(0).Fields("int023").Value = .Height
                                            If tRs.Update(tRsX(0)) Then
                                                frm.intChange = True
                                            Else
                                                '-------------------------------------------------------------------------------
                                                GlobB.Log(4, tRs.Exception, EventLogEntryType.Warning)
                                                tRs.CancelUpdate(tRsX(0))
                                            End If
                                        End If
                                    End With

                                    Exit For
                                End If
                            End With
                        Next tTmp_Item_Parameter

                    End If

                Catch ex As Exception
                    '-------------------------------------------------------------------------------
                    GlobB.Log(5, ex.Message, EventLogEntryType.Error)

                Finally
                    ' Runs whether a row was found or an error occurred, so each item's recordset
                    ' is closed before the next item reopens through the same tRs and tRsX.
                    tRs.Close(tRsX(0))
                End Try

            Else
                '-------------------------------------------------------------------------------
                GlobB.Log(6, tRs.Exception, EventLogEntryType.Warning)
            End If

        Next tObj

    End Sub

    ''' <summary>
    ''' Returns True once the workbook is saved and Excel is shut down, and False when a step up to
    ''' the DisplayAlerts restore throws; in both cases only the saved file remains.
    ''' </summary>
    Public Function O000New(ByRef frm As g2.O000F) As Boolean

        Dim tObj, tExcelSheets As Object
        Dim strUid As String
        Dim CurrentUser As Short

        Try

            ' The file name is the user id plus a fixed -0.xls suffix, e.g. lngUID 17 gives
            ' 17-0.xls, so every call for the same user targets the same file.
            strUid = frm.lngUID.ToString & "-0.xls"

            '-------------------------------------------------------------------------------
            ' 創建EXCEL以及WORKBOOK
            '-------------------------------------------------------------------------------
            frm.tAppExcel = CreateObject("Excel.Application")
            frm.tBooksExcel = frm.tAppExcel.Workbooks
            frm.tBookExcel = frm.tBooksExcel.Add()

            ' 關閉EXCEL的訊息視窗，執行期間不需要使用者確認：
            CurrentUser = frm.tBookExcel.Application.DisplayAlerts
            frm.tBookExcel.Application.DisplayAlerts = False

            frm.tBookExcel.Windows(1).Visible = True

            '刪除多於的表單
            For Each tExcelSheets In frm.tBookExcel.Worksheets
                If tExcelSheets.Index > 1 Then
                    tExcelSheets.Delete()
                End If
            Next

            '設定表單名稱
            tObj = frm.tBookExcel.Worksheets(1)
            ' The sheet is renamed only when the form has a caption; otherwise Excel's default
            ' name stays.
            If Len(frm.Text) > 0 Then tObj.Name = frm.Text


            If frm.tBookExcel.Worksheets.Count Then
                frm.tBookExcel.Sheets(1).Select(True)
                frm.tBookExcel.Sheets(1).Range("A1").Activate()

                'Save book
                If ModuB.Excel_Version >= 12 Then
                    ' The folder named by Manufacturer and ProductName under the temp path is not
                    ' created here, and SaveAs fails if it does not exist.
                    frm.tBookExcel.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strUid, 56)
                Else
                    frm.tBookExcel.SaveAs(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strUid, -4143)
                End If

            End If

            frm.tBookExcel.Application.DisplayAlerts = CurrentUser

        Catch ex As Exception

            '-------------------------------------------------------------------------------
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            Beep()
            ' The error is shown to the user before False is returned, and the Finally block still
            ' runs afterwards.
            MessageBox.Show(ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            '-------------------------------------------------------------------------------
            Return False

        Finally

            ' Cleanup runs from workbook to Workbooks to application. Each step has its own Try so
            ' one failure does not stop the later steps, and each object goes to MRComObject
            ' whether or not its Close or Quit succeeded.
            If Not frm.tBookExcel Is Nothing Then
                Try
                    ' Closing with False discards any changes made after SaveAs instead of
                    ' prompting.
                    frm.tBookExcel.Close(False)
                Catch ex As Exception
                    '-------------------------------------------------------------------------------
                    GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(frm.tBookExcel)
                End Try
            End If

            If Not frm.tBooksExcel Is Nothing Then
                Try
                    frm.tBooksExcel.Close()
                Catch ex As Exception
                    '-------------------------------------------------------------------------------
                    GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(frm.tBooksExcel)
                End Try
            End If

            If Not frm.tAppExcel Is Nothing Then
                Try
                    frm.tAppExcel.Quit()
                Catch ex As Exception
                    '-------------------------------------------------------------------------------
                    GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(frm.tAppExcel)
                End Try
            End If

        End Try
        '-------------------------------------------------------------------------------

        Return True

    End Function

End Module
