' Builds an Excel workbook through late-bound COM automation and saves it under the temp folder as
' Manufacturer\ProductName\strFile. When K000_FJ returns True, the semicolon-separated career
' string is split into picture files, and each picture is placed one row lower in column A of the
' first sheet. When it returns False, an empty workbook is saved at the same path instead. Both
' branches turn off gridlines and headings. They release the workbook, the Workbooks collection
' and the application in that order inside Finally blocks. Every failure is logged with a distinct
' numeric code and makes the function return False.
Partial Module ModuB
    ''' <summary>
    ''' Returns True only when the chosen branch finished without an exception. intVis = -1 creates
    ''' a new workbook, and any other value opens the existing file at the target path.
    ''' </summary>
    Public Function OLE_File_FJ(ByRef frm As Object, ByRef blnMode As Boolean, ByRef strFile As String, ByRef intVis As Short) As Boolean
        Dim career As String
        Dim arr_career() As String
        Dim sCareer As String
        Dim intRow As Short
        Dim xls_app As Object = Nothing
        Dim xls_book As Object = Nothing
        Dim xls_workbook As Object = Nothing
        Dim xls_sheet As Object = Nothing
        Dim intMode As Short
        ' career starts empty so K000_FJ receives a defined string. Only what K000_FJ leaves in it
        ' is split below.
        career = ""
        Try
            If K000_FJ(frm, False, blnMode, career) = True Then
                ' An empty career still splits into one element, so Insert is then called once
                ' with an empty string.
                arr_career = career.Split(";"c)
                Try
                    xls_app = CreateObject("Excel.Application")
                    xls_book = xls_app.Workbooks
                    ' Only this branch uses SaveAs. The other branch requires strFile to already
                    ' exist in the temp subfolder.
                    If intVis = -1 Then
                        xls_workbook = xls_book.Add
                        intMode = xls_workbook.Application.DisplayAlerts
                        ' The previous DisplayAlerts value is kept in intMode so it can be
                        ' restored after the save. Alerts stay off meanwhile so Excel does not
                        ' stop to ask questions.
                        xls_workbook.Application.DisplayAlerts = False
                        'Активируем первый лист
                        xls_sheet = xls_workbook.Worksheets(1)
                        For Each sCareer In arr_career
                            'Добавляем рисунки
                            intRow += 1
                            ' Each picture's Top and Left are copied from the cell's position,
                            ' which pins its upper-left corner to that cell.
                            With xls_sheet.Pictures.Insert(sCareer)
                                .Top = xls_sheet.Range("A" & intRow.ToString).Top
                                .Left = xls_sheet.Range("A" & intRow.ToString).Left
                            End With
                        Next
                        xls_sheet = Nothing
                        ' The window settings are changed before saving so the file is stored with
                        ' them.
                        xls_workbook.Windows(1).DisplayGridlines = False
                        xls_workbook.Windows(1).DisplayHeadings = False
                        ' The FileFormat argument passed to SaveAs depends on the detected
                        ' Excel_Version. The folder under the temp path must already exist,
                        ' because nothing here creates it.
                        If Excel_Version >= 12 Then
                            xls_workbook.SaveAs(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, 56)
                        Else
                            xls_workbook.SaveAs(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, -4143)
                        End If
                        xls_workbook.Application.DisplayAlerts = intMode
                    Else
                        ' The path is built exactly as in SaveAs, so a file written by the intVis
                        ' = -1 call can be reopened here.
                        xls_workbook = xls_book.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                        intMode = xls_workbook.Application.DisplayAlerts
                        xls_workbook.Application.DisplayAlerts = False
                        xls_sheet = xls_workbook.Worksheets(1)
                        For Each sCareer In arr_career
                            'Добавляем рисунки
                            intRow += 1
                            With xls_sheet.Pictures.Insert(sCareer)
                                .Top = xls_sheet.Range("A" & intRow.ToString).Top
                                .Left = xls_sheet.Range("A" & intRow.ToString).Left
                            End With
                        Next
                        xls_sheet = Nothing
                        xls_workbook.Windows(1).DisplayGridlines = False
                        xls_workbook.Windows(1).DisplayHeadings = False
                        ' Save writes back to the opened file in its current format.
                        xls_workbook.Save()
                        xls_workbook.Application.DisplayAlerts = intMode
                    End If
                Catch ex As Exception
                    ' The Return in this Catch still runs the Finally cleanup, so Excel is quit
                    ' even after a failure.
                    Log(8, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Each release step has its own Try, so a failing Close or Quit is logged and
                    ' the next step still runs.
                    If xls_workbook IsNot Nothing Then
                        Try
                            xls_workbook.Close(False)
                        Catch ex As Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(xls_workbook)
                        End Try
                    End If
                    If xls_book IsNot Nothing Then
                        Try
                            xls_book.Close()
                        Catch ex As Exception
                            Log(2, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(xls_book)
                        End Try
                    End If
                    If xls_app IsNot Nothing Then
                        Try
                            xls_app.Quit()
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(xls_app)
                        End Try
                    End If
                End Try
                ' This point is reached only when the inner Try neither threw nor returned early.
                Return True
            End If
            ' This fallback runs only when K000_FJ returned False. It produces a blank workbook at
            ' the same path.
            Try
                xls_app = CreateObject("Excel.Application")
                xls_book = xls_app.Workbooks
                xls_workbook = xls_book.Add
                intMode = xls_workbook.Application.DisplayAlerts
                xls_workbook.Application.DisplayAlerts = False
                xls_workbook.Windows(1).DisplayGridlines = False
                xls_workbook.Windows(1).DisplayHeadings = False
                ' The same version check as above picks the FileFormat, so both branches save in a
                ' matching format.
                If Excel_Version >= 12 Then
                    xls_workbook.SaveAs(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, 56)
                Else
                    xls_workbook.SaveAs(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, -4143)
                End If
                xls_workbook.Application.DisplayAlerts = intMode
            Catch ex As Exception
                ' Codes 4 to 6 and 9 mark failures in this fallback, while codes 1 to 3 and 8 mark
                ' failures in the picture branch.
                Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                If xls_workbook IsNot Nothing Then
                    Try
                        xls_workbook.Close(False)
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                    Finally
                        MRComObject(xls_workbook)
                    End Try
                End If
                If xls_book IsNot Nothing Then
                    Try
                        xls_book.Close()
                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                    Finally
                        MRComObject(xls_book)
                    End Try
                End If
                If xls_app IsNot Nothing Then
                    Try
                        xls_app.Quit()
                    Catch ex As Exception
                        Log(6, ex.Message, EventLogEntryType.Error)
                    Finally
                        MRComObject(xls_app)
                    End Try
                End If
            End Try
            Return True
        Catch ex As Exception
            ' Code 7 catches whatever escapes the inner blocks, including an exception thrown by
            ' K000_FJ itself.
            Log(7, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
        End Try
    End Function
End Module
