' Prepares the selected workbook tab for display. It opens that tab's temporary workbook through
' late-bound Excel automation, then shows and selects the tab's sheet and measures the area to
' display. It records cumulative column and row offsets for the tab, saves, and releases Excel. It
' then loads the same file into the tab's embedded framer control and sizes the panel and scroll
' area to match. Per-tab settings come from frm.TabPageArray_Get, and the offsets are written to
' frm.SheetColumnArray and frm.SheetRowArray under the same tab index. The function returns True
' on success; after any exception it logs, closes and releases whichever Excel objects exist, and
' returns False.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports g2.Support.Commun
Imports g2.DAL
Imports g2.BUS
Imports System.Linq
Partial Module O000B

    Public Function O000Tmp(ByRef frm As O000F) As Boolean
        '*-----------------------------------------------------------------------------------------------
        '* DESCRIPTION   : Set properties tabpage
        '*-----------------------------------------------------------------------------------------------
        Dim intTabPg As Short
        Dim intLastCol As Integer
        Dim intLastRow As Integer
        Dim xlApp As Object = Nothing
        Dim xlBook As Object = Nothing
        Dim xlSheet As Object
        Dim intSheet As Short
        Dim dblWidth As Integer
        Dim dblHeight As Integer
        Dim TabPage_Parameters As ModuB.TabPage_Parameter
        Dim boolDisplayAlerts As Short

        xlSheet = Nothing
        ' Starting extents passed to the area helpers. dblHeight holds the horizontal extent and
        ' dblWidth the vertical one throughout.
        dblWidth = 600
        dblHeight = 400
        TabPage_Parameters = Nothing

        Try
            'variables are bound because if change reference Microsoft.Excel OUI 7.0
            'the application UNBINDS all ???????

            'get tabpage index
            intTabPg = CShort(frm.TabControl2.SelectedIndex)

            'get sheet name from TabPage_Parameters for this index
            frm.TabPageArray_Get(intTabPg, TabPage_Parameters)
            ' intSheet is zero-based while Excel's Sheets collection is one-based, hence the +1 on
            ' every sheet access below.
            intSheet = TabPage_Parameters.intSheet
            'get filename
            frm.strFile = TabPage_Parameters.strFile

            'The following code may be used to programmatically control the workbook 
            'from Visual Basic

            'initialize variables
            If xlApp Is Nothing Then xlApp = CreateObject("Excel.Application")
            xlApp.DisplayFormulaBar = False
            xlBook = xlApp.Workbooks
            ' xlBook holds the Workbooks collection and xlSheet the opened workbook; the framer
            ' opens this same path later, so the file must exist there.
            xlSheet = xlBook.Open(System.IO.Path.GetTempPath() + GlobB.Manufacturer + "\" & My.Application.Info.ProductName + "\" & frm.strFile)
            ' Alerts are suppressed so Save and Close do not prompt; the previous setting is
            ' restored after the measuring block.
            boolDisplayAlerts = xlSheet.Application.DisplayAlerts
            xlSheet.Application.DisplayAlerts = False
            If Not xlSheet Is Nothing Then
                'APP MENU _ WINDOWS SHOW 
                xlSheet.Windows(1).Visible = True

                'display tabsheet
                xlSheet.Sheets(intSheet + 1).Visible = True
                xlSheet.Sheets(intSheet + 1).Select(True)

                xlSheet.Sheets(intSheet + 1).Range("A1").Select()
                xlSheet.Windows(1).DisplayGridlines = True
                xlSheet.Windows(1).DisplayHeadings = False

                ' When no print area is found, the visible area is used instead, raised to the
                ' tab's minimums: lngHor for the horizontal extent, lngVer for the vertical.
                If Get_PrintArea(xlSheet, dblWidth, dblHeight) = False Then
                    Get_VisibleArea(xlSheet, CShort(intSheet + 1), dblWidth, dblHeight)
                    If dblHeight < TabPage_Parameters.lngHor Then dblHeight = TabPage_Parameters.lngHor
                    If dblWidth < TabPage_Parameters.lngVer Then dblWidth = TabPage_Parameters.lngVer
                End If

                ' Entry 0 is 0 and each next entry adds one column width in points times 4/3, the
                ' points-to-pixels ratio at 96 DPI. With two 48-point columns and an extent of
                ' 100, entry 1 is 64 and entry 2 is 128. The loop stops at 2, the first offset at
                ' or past the extent.
                intLastCol = 0
                frm.SheetColumnArray_ReDim(intTabPg, intLastCol)
                frm.SheetColumnArray(intTabPg).Column(intLastCol).lngDat = 0
                While frm.SheetColumnArray(intTabPg).Column(intLastCol).lngDat < dblHeight
                    intLastCol = intLastCol + 1
                    frm.SheetColumnArray_ReDim(intTabPg, intLastCol)
                    frm.SheetColumnArray(intTabPg).Column(intLastCol).lngDat = frm.SheetColumnArray(intTabPg).Column(intLastCol - 1).lngDat + xlSheet.Sheets(intSheet + 1).Columns(intLastCol).width * 4 / 3
                End While

                ' Same accumulation for row heights, bounded by the vertical extent.
                intLastRow = 0
                frm.SheetRowArray_ReDim(intTabPg, intLastRow)
                frm.SheetRowArray(intTabPg).Row(intLastRow).lngDat = 0
                While frm.SheetRowArray(intTabPg).Row(intLastRow).lngDat < dblWidth
                    intLastRow = intLastRow + 1
                    frm.SheetRowArray_ReDim(intTabPg, intLastRow)
                    frm.SheetRowArray(intTabPg).Row(intLastRow).lngDat = frm.SheetRowArray(intTabPg).Row(intLastRow - 1).lngDat + xlSheet.Sheets(intSheet + 1).Rows(intLastRow).height * 4 / 3
                End While
                ' Saved so the framer, which reads the file from disk, shows the sheet made
                ' visible and selected here.
                xlSheet.Save()
            End If

            xlSheet.Application.DisplayAlerts = boolDisplayAlerts
            ' Released in order: workbook, collection, application. Each close failure is logged
            ' with its own code, and the COM reference is released in Finally either way.
            If Not xlSheet Is Nothing Then
                Try
                    xlSheet.Close(False)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlSheet)
                End Try
            End If

            If Not xlBook Is Nothing Then
                Try
                    xlBook.Close()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlBook)
                End Try
            End If

            If Not xlApp Is Nothing Then
                Try
                    xlApp.Quit()
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(xlApp)
                End Try
            End If

            ' Controls are found by the names "Panel" and "AxFramer" plus the tab index. If a name
            ' is missing, the lookup yields Nothing, the next member access throws, and the
            ' function returns False through the catch.
            Dim panel As Panel = CType(frm.TabControl2.TabPages(intTabPg).Controls("Panel" & CStr(intTabPg)), System.Windows.Forms.Panel)

            panel.Enabled = False
            Dim frame As AxDSOFramer.AxFramerControl = CType(panel.Controls("AxFramer" & CStr(intTabPg)), AxDSOFramer.AxFramerControl)
            frame.Open(System.IO.Path.GetTempPath() + GlobB.Manufacturer + "\" & My.Application.Info.ProductName + "\" & frm.strFile, True, "Excel.Sheet", "", "")
            frame.Titlebar = False
            frame.Toolbars = False
            frame.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
            ' The framer is 20 pixels larger than the measured extent in each direction, while the
            ' panel gets the exact extent.
            frame.Width = CInt(dblHeight + 20)
            frame.Height = CInt(dblWidth + 20)
            frame = Nothing

            panel.Width = dblHeight
            panel.Height = dblWidth
            panel.SendToBack()
            panel = Nothing

            ' Scrolling is reset to the origin, and the minimum size makes the tab page scroll
            ' across the whole measured area.
            With frm.TabControl2.TabPages(intTabPg)
                .AutoScroll = True
                .AutoScrollPosition = New System.Drawing.Point(0, 0)
                .AutoScrollMinSize = New System.Drawing.Size(dblHeight, dblWidth)
            End With
            O000Tmp = True

        Catch ex As Exception
            ' In the error path, close failures are ignored, but each existing COM object is still
            ' released.
            Log(4, ex.Message, EventLogEntryType.Error)
            If Not xlSheet Is Nothing Then
                Try
                    xlSheet.Close(False)
                Catch
                End Try
                MRComObject(xlSheet)
            End If
            If Not xlBook Is Nothing Then
                Try
                    xlBook.Close()
                Catch
                End Try
                MRComObject(xlBook)
            End If
            If Not xlApp Is Nothing Then
                Try
                    xlApp.Quit()
                Catch
                End Try
                MRComObject(xlApp)
            End If
            O000Tmp = False
        End Try

    End Function
End Module
