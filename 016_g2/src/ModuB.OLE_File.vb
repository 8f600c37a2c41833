' Lets the user pick a picture file and stores it in an Excel workbook saved in a per-product temp
' folder, driving Excel through late-bound COM calls on Object variables, which Option Strict Off
' permits. A chosen .bmp, .jpg or .gif is placed at cell A1 of the first worksheet, either in a
' new workbook or in the one already saved at that path. Any other chosen file only yields a blank
' workbook. Each branch hides gridlines and headings and saves, then closes the workbook, closes
' the Workbooks collection and quits Excel, in that order. Errors are logged with a distinct
' number per location and make the function return False.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports Microsoft.Office.Interop
Partial Module ModuB

    ''' <summary>
    ''' strFile is a bare file name joined onto the temp folder path. intVis = -1 creates a new
    ''' workbook; any other value opens the existing one, so that file must already exist. True is
    ''' returned only after a save; a cancelled dialog falls through to End Function and yields
    ''' False.
    ''' </summary>
    Function OLE_File(ByRef frm As Object, ByRef strFile As String, ByRef intVis As Short) As Boolean
        ' ExcelSeet holds the Excel application, OutPutFName_RE its Workbooks collection, Sheet
        ' the workbook being edited and OutPutFName that workbook's first worksheet.
        Dim ExcelSeet As Object = Nothing
        Dim OutPutFName As Object = Nothing
        Dim OutPutFName_RE As Object = Nothing
        Dim Sheet As Object = Nothing

        Dim strPath As String
        ' Keeps the DisplayAlerts value as a Short (True becomes -1) so it can be put back after
        ' saving.
        Dim blnAlert As Short
        Dim fil As IO.FileInfo

        With g2.N100F.OpenFileDialog1
            .Title = "写真、図のファイル選択"
            .FileName = ""
            .Filter = "写真、図 (*.bmp;*.jpg;*.gif)|*.bmp;*.jpg;*.gif|すべて (*.*)|*.*"
            ' When no folder has been remembered, or the remembered one no longer exists, the
            ' dialog opens in the same per-product temp folder the workbook is saved to.
            If My.MySettings.Default.OpenFileDialog_Directory = vbNullString Then
                .InitialDirectory = System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\"
            ElseIf System.IO.Directory.Exists(My.MySettings.Default.OpenFileDialog_Directory) Then
                .InitialDirectory = My.MySettings.Default.OpenFileDialog_Directory
            Else
                .InitialDirectory = System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\"
            End If

            Try


                If .ShowDialog() = DialogResult.OK Then
                    fil = New IO.FileInfo(.FileName)
                    ' The chosen file's folder is remembered before the extension check, so any
                    ' picked file updates it.
                    My.MySettings.Default.OpenFileDialog_Directory = fil.DirectoryName
                    ' Lowercasing makes the extension test case-insensitive: C:\A\PHOTO.JPG ends
                    ' in ".jpg" and matches, while photo.jpeg ends in "jpeg" and goes to Case
                    ' Else.
                    strPath = LCase(.FileName)
                    Select Case VB.Right(strPath, 4)
                        Case ".bmp", ".jpg", ".gif"
                            Try

                                ExcelSeet = CreateObject("Excel.Application")
                                OutPutFName_RE = ExcelSeet.Workbooks

                                ' -1 is the value VB gives True, so a caller passing True gets a
                                ' new workbook.
                                If intVis = -1 Then
                                    Sheet = OutPutFName_RE.Add
                                    ' Alerts are switched off so SaveAs can replace an existing
                                    ' file of the same name without a confirmation prompt.
                                    blnAlert = CShort(Sheet.Application.DisplayAlerts)
                                    With Sheet.Application
                                        .DisplayAlerts = False
                                    End With
                                    OutPutFName = Sheet.Worksheets(1)
                                    ' The picture's top-left corner is aligned with cell A1 by
                                    ' copying that cell's Top and Left.
                                    With OutPutFName.Pictures.Insert(strPath)
                                        .Top = OutPutFName.Range("A1").Top
                                        .Left = OutPutFName.Range("A1").Left
                                    End With
                                    OutPutFName = Nothing

                                    With Sheet.Windows(1)
                                        .DisplayGridlines = False
                                        .DisplayHeadings = False
                                    End With
                                    ' The file-format code passed to SaveAs is chosen by
                                    ' Excel_Version, with 12 and above taking the first code. The
                                    ' extension of strFile is used unchanged.
                                    If Excel_Version >= 12 Then
                                        Sheet.SaveAs(System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\" + strFile, 56)
                                    Else
                                        Sheet.SaveAs(System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\" + strFile, -4143)
                                    End If
                                    Sheet.Application.DisplayAlerts = blnAlert
                                Else
                                    ' If no workbook exists at this path, Open throws, which is
                                    ' logged with code 8 and returns False.
                                    Sheet = OutPutFName_RE.Open(System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\" + strFile)
                                    blnAlert = CShort(Sheet.Application.DisplayAlerts)
                                    With Sheet.Application
                                        .DisplayAlerts = False
                                    End With
                                    OutPutFName = Sheet.Worksheets(1)
                                    With OutPutFName.Pictures.Insert(strPath)
                                        .Top = OutPutFName.Range("A1").Top
                                        .Left = OutPutFName.Range("A1").Left
                                    End With
                                    OutPutFName = Nothing

                                    With Sheet.Windows(1)
                                        .DisplayGridlines = False
                                        .DisplayHeadings = False
                                    End With

                                    ' Save writes back in place, keeping the format the workbook
                                    ' was first saved in.
                                    Sheet.Save()
                                    Sheet.Application.DisplayAlerts = blnAlert
                                End If
                                ' The Finally block below still runs after Return, so Excel is
                                ' shut down on success too.
                                Return True
                            Catch ex As Exception
                                Call GlobB.Log(8, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' Cleanup goes from the inside out: workbook, then Workbooks
                                ' collection, then the application, so that Quit runs after the
                                ' workbook has been closed.
                                If Sheet IsNot Nothing Then
                                    Try
                                        ' False closes without saving. After a successful save
                                        ' nothing is lost, and after a failure the partial edits
                                        ' are discarded without a prompt.
                                        Sheet.Close(False)
                                    Catch ex As Exception
                                        Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        ' Placed in the inner Finally so the reference is handed
                                        ' to MRComObject even when Close throws.
                                        MRComObject(Sheet)
                                    End Try
                                End If

                                If OutPutFName_RE IsNot Nothing Then
                                    Try
                                        OutPutFName_RE.Close()
                                    Catch ex As Exception
                                        Call GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(OutPutFName_RE)
                                    End Try
                                End If

                                If ExcelSeet IsNot Nothing Then
                                    Try
                                        ' Quit ends the Excel instance started by CreateObject
                                        ' above. Its errors are logged with code 3 and do not
                                        ' change the return value.
                                        ExcelSeet.Quit()
                                    Catch ex As Exception
                                        Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(ExcelSeet)
                                    End Try
                                End If

                            End Try

                        ' Any extension not listed above reaches this branch, which saves an empty
                        ' workbook under strFile. The intVis value is ignored here.
                        Case Else
                            Try

                                ExcelSeet = CreateObject("Excel.Application")
                                OutPutFName_RE = ExcelSeet.Workbooks
                                Sheet = OutPutFName_RE.Add
                                blnAlert = CShort(Sheet.Application.DisplayAlerts)
                                With Sheet.Application
                                    .DisplayAlerts = False
                                End With


                                With Sheet.Windows(1)
                                    .DisplayGridlines = False
                                    .DisplayHeadings = False
                                End With

                                If Excel_Version >= 12 Then
                                    Sheet.SaveAs(System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\" + strFile, 56)
                                Else
                                    Sheet.SaveAs(System.IO.Path.GetTempPath + GlobB.Manufacturer + "\" + My.Application.Info.ProductName + "\" + strFile, -4143)
                                End If
                                Sheet.Application.DisplayAlerts = blnAlert

                                Return True
                            Catch ex As Exception
                                ' Code 9 marks failures in the non-picture branch, separate from
                                ' code 8 in the picture branch.
                                Call GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' Same inside-out cleanup as the picture branch, logging codes 4
                                ' to 6 instead of 1 to 3.
                                If Sheet IsNot Nothing Then
                                    Try
                                        Sheet.Close(False)
                                    Catch ex As Exception
                                        Call GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(Sheet)
                                    End Try
                                End If

                                If OutPutFName_RE IsNot Nothing Then
                                    Try
                                        OutPutFName_RE.Close()
                                    Catch ex As Exception
                                        Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(OutPutFName_RE)
                                    End Try
                                End If

                                If ExcelSeet IsNot Nothing Then
                                    Try
                                        ExcelSeet.Quit()
                                    Catch ex As Exception
                                        Call GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(ExcelSeet)
                                    End Try
                                End If

                            End Try
                    End Select
                End If

            Catch ex As Exception
                ' Catches errors outside the two inner Try blocks, such as from ShowDialog or
                ' FileInfo, which are logged with code 7.
                Call GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
            End Try


        End With

    End Function


End Module
