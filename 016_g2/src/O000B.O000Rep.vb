' Repairs the Excel template file of the given form, creating it first through O000New when it is
' absent. Excel is driven through late-bound COM: every worksheet that has comments is scanned,
' and each commented cell goes to O000RepSub, which may add text to strAlter. The workbook is
' saved, and Excel objects are released through MRComObject on every path. When T100Upd succeeds,
' the form's item labels, tab arrays and selection are cleared and rebuilt by O000Tab, O000Set and
' O000Itm, and the result is reported unless Data_Update_100 is set.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports ADODB
Imports System.Drawing.Printing
Imports System.IO
Imports System.Security.Cryptography
Imports System.Collections.Generic

Partial Module O000B
	Public Sub O000Rep(ByRef frm As Object) 'ﾃﾝﾌﾟﾚｰﾄの書式を修復する
        Dim xlsApp As Object
        Dim xlsBook As Object
        Dim xlsSheets As Object
        Dim xlsWork As Object
        Dim xlsRange As Object
        Dim xlsColumn As Object
        Dim intI As Short
        Dim s1 As Integer
        Dim strMsg As String

        Dim DISPLAY_ALERTS As Short
        Dim TmpItemArray_Cnt As Short
        Dim objLabel As Windows.Forms.Label
        Dim i, x, intFrm, intTmpInd, js, je As Short
        Dim CtlName As String
        Dim buf As String = ""
        Dim strAlter As String = ""
        Dim T As TmpItem_Parameter = Nothing
        Dim CouM As String = ""

        ' The tag of ImText(11) gives the form number that is passed to every O000RepSub call.
        intFrm = CShort(frm.ImText(11).tag)
        PBar(-1, 2, "テンプレートの修復 実行中")
        PBar(4, 0) '最初のｶｳﾝﾄ表示
        ' This path is built the same way as the one opened below, so the existence check and the
        ' open refer to the same file.
        CouM = System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile
        ' A missing template is recreated rather than repaired, and strAlter is seeded so the
        ' closing message reports that creation.
        If FileExist(CouM) = False Then
            O000New(frm)
            strAlter = "修復するテンプレートがありません、新しく作成しました。"
        End If

        ' Each object taken from this instance is freed with MRComObject, whether the open
        ' succeeds or not.
        xlsApp = CreateObject("Excel.Application")
        Try
            xlsWork = xlsApp.Workbooks
            xlsBook = xlsWork.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
        Catch Exp As Exception
            ' If Open throws, the Workbooks collection and Excel are released and the exception is
            ' rethrown, so the caller still receives the original error.
            If xlsWork IsNot Nothing Then MRComObject(xlsWork)
            Try
                xlsApp.Quit()
            Catch Exp2 As Exception
                Log(3, Exp2.Message, EventLogEntryType.Error)
            Finally
                MRComObject(xlsApp)
            End Try
            Throw
        End Try
        ' When Open returns Nothing, Excel is closed and the user is told. The form is then marked
        ' changed, and its own tBookExcel, tBooksExcel and tAppExcel are closed and released.
        If xlsBook Is Nothing Then
            Try
                xlsApp.Quit()
            Catch Exp As Exception
                Log(3, Exp.Message, EventLogEntryType.Error)
            Finally
                MRComObject(xlsWork)
                MRComObject(xlsApp)
            End Try
            Beep()
            MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄがありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            frm.intChange = True
            If frm.tBookExcel Is Nothing Then
            Else
                Try
                    frm.tBookExcel.Close(False)
                Catch Exp As Exception
                    Log(4, Exp.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tBookExcel)
                End Try
            End If
            If frm.tBooksExcel Is Nothing Then
            Else
                Try
                    frm.tBooksExcel.Close()
                Catch Exp As Exception
                    Log(5, Exp.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tBooksExcel)
                End Try
            End If
            If frm.tAppExcel Is Nothing Then
            Else
                Try
                    frm.tAppExcel.Quit()
                Catch Exp As Exception
                    Log(6, Exp.Message, EventLogEntryType.Error)
                Finally
                    Call MRComObject(frm.tAppExcel)
                End Try
            End If
        Else
            Try
            xlsBook.Windows(1).Visible = True
            ' The current alert setting is saved so the Finally block can restore it; alerts stay
            ' off so Save runs without prompts.
            DISPLAY_ALERTS = xlsBook.Application.DisplayAlerts
            xlsBook.Application.DisplayAlerts = False

            '-- Excelのシートをループ
            For Each xlsSheets In xlsBook.Worksheets
                ' Sheets without comments are skipped, because SpecialCells raises an error when
                ' it finds no matching cells.
                If xlsSheets.Comments.Count Then
                    '-- 二つ連続してセルが結合されている場合、列の取得ループができない為、回避
                    For Each xlsRange In xlsSheets.Range("A1").SpecialCells(-4144)
                        If xlsRange.MergeCells = True Then
                            ' A merged cell is handled only at its top-left cell. For MergeArea
                            ' "$B$2:$C$3", only "$B$2" matches the start of that address, so the
                            ' merged block is sent once.
                            If Left(xlsRange.MergeArea.Address, Len(xlsRange.Address)) = xlsRange.Address Then
                                ' The Boolean result is not used; O000RepSub reports its changes
                                ' through strAlter.
                                If O000RepSub(frm, intFrm, xlsSheets, xlsRange, strAlter) Then
                                End If
                            End If
                        Else
                            If O000RepSub(frm, intFrm, xlsSheets, xlsRange, strAlter) Then
                            End If
                        End If
                    Next xlsRange
                End If
            Next xlsSheets

            PBar(4, 0) 'カウントアップ表示
            PBar(1) '次のシート進行状況表示

            ' Sheets are walked from last to first, so the first sheet ends up selected with A1
            ' active when the workbook is saved.
            For s1 = xlsBook.WorkSheets.Count - 1 To 0 Step -1
                xlsBook.Sheets(s1 + 1).Visible = True
                xlsBook.Sheets(s1 + 1).Select(True)
                xlsBook.Sheets(s1 + 1).Range("A1").Select()
            Next
            xlsBook.Save()
            Finally
            ' Restoring the saved alert setting runs even when the scan throws, before the
            ' workbook, collection and application are closed and released in that order.
            xlsBook.Application.DisplayAlerts = DISPLAY_ALERTS
            If xlsBook Is Nothing Then
            Else
                Try
                    xlsBook.Close(False)
                Catch Exp As Exception
                    Log(1, Exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlsBook)
                End Try
            End If
            If xlsWork Is Nothing Then
            Else
                Try
                    xlsWork.Close()
                Catch Exp As Exception
                    Log(2, Exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlsWork)
                End Try
            End If
            If xlsApp Is Nothing Then
            Else
                Try
                    xlsApp.Quit()
                Catch Exp As Exception
                    Log(3, Exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlsApp)
                End Try
            End If
            End Try
            ' The rebuild runs only when T100Upd accepts the repaired template; otherwise a
            ' failure message is shown.
            If T100Upd(frm, strAlter) = True Then
                ' Each item with a positive intInd has its "newLabel" control removed and disposed
                ' from its tab page before the item array is emptied.
                For i = 0 To frm.TmpItemArray_Count - 1
                    Call frm.TmpItemArray_Get(i, T)
                    If T.intInd > 0 Then
                        intTmpInd = T.intTab
                        objLabel = frm.TabControl2.TabPages(intTmpInd).Controls("newLabel" & T.intInd.ToString)
                        Call frm.TabControl2.TabPages(intTmpInd).Controls.Remove(objLabel)
                        If objLabel IsNot Nothing Then objLabel.Dispose()
                    End If
                Next i
                Call frm.TmpItemArray_ReDim(0)
                ' The selected tab is remembered and tab 0 is shown during the rebuild. It is
                ' reselected only if that index still exists afterwards.
                intTmpInd = frm.TabControl2.SelectedIndex
                ' blnShown stays False while the tabs and items are rebuilt.
                frm.blnShown = False
                If intTmpInd > 0 Then Call frm.TabControl2.SelectTab(0)
                Call UnLoad_Tab(frm)
                Call frm.TabPageArray_ReDim(0)
                Call frm.SheetColumnArray_ReDim(0, 0)
                Call frm.SheetRowArray_ReDim(0, 0)
                frm.selectItem.Clear()
                Call O000Tab(frm)
                Call O000Set(frm, CByte(30))
                Call O000Itm(frm, CByte(30))
                If intTmpInd > 0 And intTmpInd < frm.TabControl2.TabPages.Count Then Call frm.TabControl2.SelectTab(intTmpInd)
                frm.blnShown = True
                '更新
                Select Case frm.Name
                    Case "O000F"
                        If O000Tmp(frm) Then
                            frm.intChange = True
                        End If
                    Case "J000F"
                        If J000Tmp(frm) Then
                            frm.intChange = True
                        End If
                End Select
                ' When Data_Update_100 is set, no result message is shown.
                If Data_Update_100 Then
                Else
                    If strAlter.Length > 0 Then
                        Beep()
                        MessageBox.Show(strAlter & "このﾃﾝﾌﾟﾚｰﾄを修復しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Beep()
                        MessageBox.Show("このﾃﾝﾌﾟﾚｰﾄは修復の必要はありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                Beep()
                ' buf is never assigned in this method, so the message holds only the fixed text.
                MessageBox.Show(buf & "このﾃﾝﾌﾟﾚｰﾄを修復できませんでた。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
End Module
