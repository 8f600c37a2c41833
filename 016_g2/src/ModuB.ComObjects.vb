' These routines drive Excel through late-bound COM and keep a per-machine work number. Window
' placement of the preview, template and master Excel instances is written to My.Settings when
' they close and reapplied on create. Geometry is stored divided by 0.75 and restored multiplied
' by 0.75. ExcelToShape renders worksheet shapes to a JPEG through the clipboard and passes every
' COM object it obtained to MRComObject. WorkNo finds or inserts a row for this machine in table
' s_0000 and stores its number in My.Settings.Work_ID.
#Region "Imports"

Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports FenleTra
Imports g2.DLL.Win
Imports g2.DLL.Common
Imports g2.ADODB_Processing


#End Region ' Imports

Partial Module ModuB

#Region "Excel"

    ''' <summary>
    ''' Applies the saved WindowState first, and sets position and size only when that state is
    ''' normal. A saved Left and Top of both 0 count as no saved placement, so the window goes to
    ''' the top left corner at three quarters of the working area. For example, a 1920x1040 working
    ''' area gives a 1440x780 window.
    ''' </summary>
    Public Function Preview_Create_Object(ByVal appObject As Object) As Boolean

        appObject.WindowState = My.Settings.Excel_Preview_WindowState
        If appObject.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal Then
            If My.Settings.Excel_Preview_Left = 0 And My.Settings.Excel_Preview_Top = 0 Then
                appObject.Left = 0
                appObject.Top = 0
                appObject.Width = SystemInformation.WorkingArea.Width * 0.75
                appObject.Height = SystemInformation.WorkingArea.Height * 0.75
            Else
                ' When Screen_Check rejects the saved left and top, the same default placement
                ' used for the 0/0 case is applied.
                If Screen_Check(My.Settings.Excel_Preview_Left, My.Settings.Excel_Preview_Top) Then
                    ' Preview_Close_Object stores each value divided by 0.75, so multiplying by
                    ' 0.75 here gives back the value read at close. For example, a Left of 300 is
                    ' saved as 400 and restored as 300.
                    appObject.Left = My.Settings.Excel_Preview_Left * 0.75
                    appObject.Top = My.Settings.Excel_Preview_Top * 0.75
                    appObject.Width = My.Settings.Excel_Preview_Width * 0.75
                    appObject.Height = My.Settings.Excel_Preview_Height * 0.75
                Else
                    'std values
                    appObject.Left = 0
                    appObject.Top = 0
                    appObject.Width = SystemInformation.WorkingArea.Width * 0.75
                    appObject.Height = SystemInformation.WorkingArea.Height * 0.75
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' A minimized state is never saved, so the template is not restored minimized. Left, Top,
    ''' Width and Height are saved only in the normal state and are divided by 0.75, like the
    ''' preview values.
    ''' </summary>
    Public Function Template_Close_Object(ByVal appObject As Object) As Boolean

        If appObject.WindowState <> Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized Then
            My.Settings.Excel_Template_WindowState = appObject.WindowState
        End If
        If appObject.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal Then
            My.Settings.Excel_Template_Left = appObject.Left / 0.75
            My.Settings.Excel_Template_Height = appObject.Height / 0.75
            My.Settings.Excel_Template_Top = appObject.Top / 0.75
            My.Settings.Excel_Template_Width = appObject.Width / 0.75
        End If

    End Function


    ''' <summary>
    ''' Records only the master window's width, scaled by 1/0.75, and only when the window is in the
    ''' normal state.
    ''' </summary>
    Public Function Master_Close_Object(ByVal appObject As Object) As Boolean
        If appObject.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal Then
            My.Settings.Excel_Master_Width = appObject.Width / 0.75
        End If

    End Function


    ''' <summary>
    ''' This is the closing counterpart of Preview_Create_Object: the values saved here are the ones
    ''' it reads back on the next create.
    ''' </summary>
    Public Function Preview_Close_Object(ByVal appObject As Object) As Boolean
        If appObject.WindowState <> Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized Then
            My.Settings.Excel_Preview_WindowState = appObject.WindowState
        End If
        If appObject.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal Then
            My.Settings.Excel_Preview_Left = appObject.Left / 0.75
            My.Settings.Excel_Preview_Height = appObject.Height / 0.75
            My.Settings.Excel_Preview_Top = appObject.Top / 0.75
            My.Settings.Excel_Preview_Width = appObject.Width / 0.75
        End If

    End Function


    ''' <summary>
    ''' Marshal.ReleaseComObject returns the reference count still held by the wrapper. The loop
    ''' repeats the release, with a 100 ms pause after the first pass, until that count reaches 0. A
    ''' non-COM object ends the loop at once, and Nothing is skipped. Because the argument is ByRef,
    ''' the caller's variable is set to Nothing in Finally even when an exception is logged.
    ''' </summary>
    Public Sub MRComObject(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing Then
                Dim intCounter As Int32 = 0
                Do
                    If intCounter > 0 Then Threading.Thread.Sleep(100)
                    If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                        intCounter = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    Else
                        Exit Do
                    End If
                Loop While intCounter > 0
            End If
        Catch exc As Exception
            GlobB.Log(1, exc.Message, System.Diagnostics.EventLogEntryType.Error)
        Finally
            objCom = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Kills the Excel process whose Id matches and then blocks in WaitForExit until it has ended.
    ''' If no process matches, nothing happens. Exceptions are logged, not raised.
    ''' </summary>
    Public Sub MRComID(ByRef intID As Int32)
        Try
            Dim arrProcess() As Diagnostics.Process = Diagnostics.Process.GetProcessesByName("Excel")
            Dim xl As Diagnostics.Process
            For Each xl In arrProcess
                If xl.Id = intID Then
                    xl.Kill()
                    'if the process is wating it will never Kill and hang
                    xl.WaitForExit()
                End If
            Next

        Catch exc As Exception
            GlobB.Log(1, exc.Message, System.Diagnostics.EventLogEntryType.Error)
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Matches Excel processes by main window title against the object's Caption and returns the
    ''' first match's Id. If none matches, it returns 0, the default of the uninitialized Int32.
    ''' </summary>
    Public Function Process_ID(ByRef objCom As Object) As Int32
        Dim arrProcess() As Diagnostics.Process = Diagnostics.Process.GetProcessesByName("Excel")
        Dim xl As Diagnostics.Process
        Dim iD As Int32
        For Each xl In arrProcess
            If xl.MainWindowTitle = objCom.Caption Then
                iD = xl.Id
                Exit For
            End If
        Next
        Return iD
    End Function


    ''' <summary>
    ''' Opens &lt;temp&gt;\&lt;Manufacturer&gt;\&lt;ProductName&gt;\&lt;strFile&gt;.xls and writes
    ''' &lt;strFile&gt;.jpg to the same folder. Any old JPEG is deleted first, so the final
    ''' existence check reflects only this run. The result is False when an exception occurs, True
    ''' when the JPEG exists afterwards, and otherwise the Boolean default of False.
    ''' </summary>
    Public Function ExcelToShape(ByRef strFile As String) As Boolean
        Dim objApplication As Object = Nothing
        Dim objWorkbooks As Object = Nothing
        Dim objWorkBook As Object = Nothing
        Dim objWorksheets As Object = Nothing
        Dim objWorksheet As Object = Nothing
        Dim objShapes As Object = Nothing
        Dim objSelection As Object = Nothing
        Dim objStream As Object = Nothing
        Dim objData As System.Windows.Forms.IDataObject
        Dim objImage As System.Drawing.Image = Nothing
        Try
            If FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile & ".jpg") Then
                System.IO.File.Delete(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile & ".jpg")
            End If
            objApplication = CreateObject("Excel.Application")
            objWorkbooks = objApplication.Workbooks
            objWorkBook = objWorkbooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile & ".xls")
            objWorksheets = objWorkBook.Worksheets
            ' Only the first worksheet that has shapes is rendered. Sheets without shapes are
            ' released inside the loop before moving on, while the sheet left by Exit For is
            ' released in Finally.
            For Each objWorksheet In objWorksheets
                objShapes = objWorksheet.Shapes
                If objShapes.Count > 0 Then
                    objShapes.SelectAll()
                    objSelection = objApplication.Selection
                    ' CopyPicture puts a bitmap of the selected shapes on the Windows clipboard,
                    ' replacing what it held. It is then read back as an Image and saved in JPEG
                    ' format.
                    objSelection.CopyPicture(Appearance:=Microsoft.Office.Interop.Excel.XlPictureAppearance.xlScreen, Format:=Microsoft.Office.Interop.Excel.XlCopyPictureFormat.xlBitmap)
                    objData = System.Windows.Forms.Clipboard.GetDataObject()
                    objStream = objData.GetData(System.Windows.Forms.DataFormats.Bitmap)
                    objImage = CType(objStream, System.Drawing.Image)
                    objImage.Save(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                    Exit For
                End If
                MRComObject(objShapes)
                MRComObject(objWorksheet)
            Next
        Catch exc As Exception
            GlobB.Log(1, exc.Message, System.Diagnostics.EventLogEntryType.Error)
            Return False
        Finally
            ' Release runs from the innermost object outward: image, selection, shapes, sheets,
            ' workbook, workbooks, application. The workbook is closed without saving before the
            ' application quits. Each Close or Quit sits in its own Try, so a failure there still
            ' lets the remaining objects be released, and log codes 2 to 4 show which step failed.
            If objImage IsNot Nothing Then objImage.Dispose()
            MRComObject(objSelection)
            MRComObject(objShapes)
            MRComObject(objWorksheet)
            MRComObject(objWorksheets)
            If objWorkBook IsNot Nothing Then
                Try
                    objWorkBook.Close(False)
                Catch exc As Exception
                    GlobB.Log(2, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                Finally
                    MRComObject(objWorkBook)
                End Try
            End If
            If objWorkbooks IsNot Nothing Then
                Try
                    objWorkbooks.Close()
                Catch exc As Exception
                    GlobB.Log(3, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                Finally
                    MRComObject(objWorkbooks)
                End Try
            End If
            If objApplication IsNot Nothing Then
                Try
                    objApplication.Quit()
                Catch exc As Exception
                    GlobB.Log(4, exc.Message, System.Diagnostics.EventLogEntryType.Error)
                Finally
                    MRComObject(objApplication)
                End Try
            End If
        End Try
        If FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile & ".jpg") Then
            Return True
        End If
    End Function


    ''' <summary>
    ''' Returns the MdiClient control that hosts a form's MDI children, or Nothing when the form has
    ''' none among its controls.
    ''' </summary>
    Public Function GetMdiClient(ByVal f As Windows.Forms.Form) As Windows.Forms.MdiClient
        Dim ctl As Windows.Forms.Control
        For Each ctl In f.Controls
            If TypeOf ctl Is Windows.Forms.MdiClient Then
                Return ctl
            End If
        Next
        Return Nothing
    End Function


#End Region 'Excel


#Region "Workspace"


    ''' <summary>
    ''' The work number reserved for this machine must be above 50. Step 1 reuses a row whose
    ''' vchlock equals the machine name. Otherwise the row on which MoveLast lands supplies tin000,
    ''' and 2 is added: 60 gives 62, and an empty result gives 52. intUpper is a Byte, so a last
    ''' value of 254 or 255 overflows on the addition. That exception is caught, logged with code 4,
    ''' and the function returns False.
    ''' </summary>
    Public Function WorkNo() As Boolean
        Dim Data As New Common.Data
        Dim rs As New Recordset
        Dim rst() As ADODB.Recordset
        ReDim rst(1)
        Dim strSQL As String
        Dim intUpper As Byte = 50

        '1. Step - Existing entry of this machine
        strSQL = SQL_SELECT_FROM("s_0000") & " WHERE vchlock = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 > " & intUpper.ToString
        If rs.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL) Then
            Try
                If Not rst(0).BOF And Not rst(0).EOF Then
                    My.Settings.Work_ID = rst(0).Fields("tin000").Value
                Else

                    '2. Step - Get the highest no.
                    strSQL = SQL_SELECT_FROM("s_0000") & " WHERE tin000 > " & intUpper.ToString
                    ' This second recordset is opened dynamic and optimistic so that AddNew and
                    ' Update can write the new row through it.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rst(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                        Try
                            If rs.MoveLast(rst(1)) Then
                                intUpper = rst(1).Fields("tin000").Value
                            End If
                            intUpper = intUpper + 2

                            '3. Step - create higher no.
                            If rs.AddNew(rst(1)) Then
                                rst(1).Fields("vchlock").Value = System.Environment.MachineName
                                rst(1).Fields("tin000").Value = intUpper
                                rst(1).Fields("int000").Value = 0
                                rst(1).Fields("int001").Value = 0
                                rst(1).Fields("int002").Value = 0
                                rst(1).Fields("vch010").Value = System.Environment.MachineName
                                If rs.Update(rst(1)) Then
                                    'continue
                                Else
                                    Log(1, rs.Exception, EventLogEntryType.Warning)
                                    ' CancelUpdate discards the pending row so the recordset is
                                    ' not left in edit mode before it is closed.
                                    rs.CancelUpdate(rst(1))
                                    Return False
                                End If
                            Else
                                Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            '4. Step - Lock the new file
                            If Data.Lock(My.Settings.ADODB_ConnectionClass, "s_0000", intUpper, 0) Then
                                My.Settings.Work_ID = intUpper
                            Else
                                Log(3, Data.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch exc As Exception
                            Log(4, exc.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' The inner recordset is closed here, before the outer Finally closes
                            ' rst(0).
                            rs.Close(rst(1))
                        End Try
                    Else
                        Log(5, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                End If
            Catch exc As Exception
                Log(6, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rst(0))
            End Try
        Else
            Log(7, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' Reached only after Work_ID was set, either in step 1 or in step 4. Every failure path
        ' returns False earlier.
        Return True

    End Function


#End Region


End Module
