' Japanese-era date display, Excel sheet extent measurement, a query string, license XML parsing,
' file name cleanup, Spread setup for up-down and date pickers, and a monitor bounds check,
' sharing no state among them except module globals. Wareki reads the picker's control record
' through frm.ControlArray_Get and rewrites its CustomFormat. XML_Tree drives the XML helpers: for
' each t000 element, XML_Format_Check decides whether XML_Format_Get loads it into globals such as
' User_Code, pro_temp and pro_option. Load_Calc and Load_Calender each replace a hidden, zero-size
' FpSpread child of the control before showing it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread.CellType
Partial Module ModuB

    Public Function Wareki(ByRef frm As Object, ByRef DateTimePicker As System.Windows.Forms.DateTimePicker) As Boolean

        'DateTimePickerの元号表示
        Dim Control_No As Integer = DateTimePicker.Tag
        Dim jpCal As New System.Globalization.JapaneseCalendar()
        Dim ci As New System.Globalization.CultureInfo("ja-JP")
        Dim Control_Parameter As New Control_Parameter
        '
        Dim displayformat As String
        Try
            frm.ControlArray_Get(Control_No, Control_Parameter)
            Select Case Control_Parameter.strCon
                Case "imdate", "imdate_imtime"
                    ' A picker name shorter than six characters makes Substring throw, which the
                    ' Catch logs before returning False.
                    Select Case DateTimePicker.Name.Substring(0, 6)
                        Case "imdate"
                            displayformat = PropertyGet(Control_Parameter.strPro, "displayformat")
                            If Len(displayformat) = 0 Then
                                displayformat = My.Settings.S100F_date_format
                            Else
                                ' Only the first "?" is replaced, with era-year, four-digit or
                                ' two-digit year tokens chosen by the global S100F_date_format;
                                ' for example "?/MM/dd" becomes "gg yy/MM/dd" when that setting
                                ' contains "gg".
                                If InStr(displayformat, "?") > 0 Then
                                    If InStr(My.Settings.S100F_date_format, "gg") > 0 Then
                                        displayformat = Left(displayformat, InStr(displayformat, "?") - 1) & "gg yy" & Mid(displayformat, InStr(displayformat, "?") + 1)
                                    Else
                                        If InStr(My.Settings.S100F_date_format, "yyyy") > 0 Then
                                            displayformat = Left(displayformat, InStr(displayformat, "?") - 1) & "yyyy" & Mid(displayformat, InStr(displayformat, "?") + 1)
                                        Else
                                            displayformat = Left(displayformat, InStr(displayformat, "?") - 1) & "yy" & Mid(displayformat, InStr(displayformat, "?") + 1)
                                        End If
                                    End If
                                End If
                            End If
                            ' The era and year are formatted here with the Japanese calendar and
                            ' placed in CustomFormat as fixed text, then the first five characters
                            ' ("gg yy" when the format starts with them) are dropped, so "gg
                            ' yy/MM/dd" becomes the picker's current era and year followed by
                            ' "/MM/dd".
                            If displayformat.IndexOf("gg") > -1 Then 'CustomFormatに日本暦必要な場合
                                ci.DateTimeFormat.Calendar = jpCal
                                ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                DateTimePicker.CustomFormat = DateTimePicker.Value.ToString("gg yy", ci) & displayformat.Substring(5)
                            End If
                        Case Else
                    End Select
                Case "imtime"
                Case Else
            End Select
        Catch ex As Exception
            Call GlobB.Log(1, ex.Message, System.Diagnostics.EventLogEntryType.Error)
            Return False
        End Try
        Return True
    End Function
    'シートの印刷範囲
    Public Sub Get_VisibleArea(ByRef wBookExcel As Object, ByRef intSheet As Short, ByRef lngVer As Integer, ByRef lngHor As Integer)
        '
        Dim lngLEFT As Integer
        Dim lngTOP As Integer
        '
        Dim I As Integer
        Dim J As Integer
        '
        Dim RANGE_ITEM As Object
        Dim wSheet As Object
        '
        wSheet = wBookExcel.Worksheets(intSheet)
        '
        For Each RANGE_ITEM In wSheet.Range("A1").SpecialCells(11)
            If RANGE_ITEM.MergeCells = True Then
                ' A merged cell counts when its address is the start of its merge area, which
                ' is the top-left cell of the merge, or when no cell has been counted yet.
                If Left(RANGE_ITEM.MergeArea.Address, Len(RANGE_ITEM.Address)) = RANGE_ITEM.Address Or lngTOP = 0 Then
                    If lngTOP < RANGE_ITEM.Row Then
                        lngTOP = RANGE_ITEM.Row
                    End If
                    If lngLEFT < RANGE_ITEM.Column Then
                        lngLEFT = RANGE_ITEM.Column
                    End If
                End If
            Else
                If lngTOP < RANGE_ITEM.Row Then
                    lngTOP = RANGE_ITEM.Row
                End If
                If lngLEFT < RANGE_ITEM.Column Then
                    lngLEFT = RANGE_ITEM.Column
                End If
            End If
        Next
        ' Position plus size of the last row and column, times 4/3; a row with Top 150 and height
        ' 15 gives 200 + 20 = 220.
        I = wSheet.Rows(lngTOP).Top * (4 / 3)
        I = I + wSheet.Rows(lngTOP).height * (4 / 3)
        J = wSheet.Columns(lngLEFT).Left * (4 / 3)
        J = J + wSheet.Columns(lngLEFT).width * (4 / 3)
        ' lngVer and lngHor only grow, so calling this once per sheet with the same variables
        ' leaves the largest extent.
        If lngVer < I Then
            lngVer = I
        End If
        If lngHor < J Then
            lngHor = J
        End If
    End Sub
    ''' <summary>
    ''' Returns a query string beginning "?a=", carrying the mode, project id, three version numbers
    ''' and a protection code.
    ''' </summary>
    Public Function MyPage(ByVal intMode As Integer) As String
        Dim strMode As String
        Dim strProject As String
        Dim strLicense As String
        Dim strVer1, strVer2, strVer3 As String
        Dim strUsr As String
        Dim A, B, C As Integer
        Dim strWork As String
        '
        MyPage = ""
        strMode = CStr(intMode)
        strProject = My.Settings.project_id
        ' A Protect_Type outside 1 to 4 leaves strLicense as Nothing, so "c=" is sent empty.
        Select Case g2.Protect.Protect_Type
            Case 1
                strLicense = "1"
            Case 2
                Select Case g2.Protect.sksuperpro.SP_ServerName
                    Case 3
                        strLicense = "3"
                    Case Else
                        strLicense = "2"
                End Select
            Case 3
                strLicense = "3"
            Case 4
                strLicense = "4"
        End Select
        strVer1 = My.Application.Info.Version.Major.ToString
        strVer2 = My.Application.Info.Version.Minor.ToString
        strVer3 = My.Application.Info.Version.Revision.ToString
        ' Appends two check digits to Pro_Code: the last digit of its digit sum and the last digit
        ' of its count of odd digits; 1234 gives sum 10 and two odd digits, so "123402".
        strWork = CStr(Pro_Code)
        For A = 1 To Len(strWork)
            B = B + CInt(Mid(strWork, A, 1))
            If CInt(Mid(strWork, A, 1)) Mod 2 = 1 Then
                C = C + 1
            End If
        Next
        strWork = strWork & Right(CStr(B), 1) & Right(CStr(C), 1)

        strUsr = "?a=" & strMode & "&b=" & strProject & "&b1=" & strVer1 & "&b2=" & strVer2 & "&b3=" & strVer3 & "&c=" & strLicense & "&d=" & strWork

        MyPage = strUsr

    End Function
    ''' <summary>
    ''' Looks at the first int000 child only and returns True when its text equals Pro_Code; with no
    ''' int000 child the function ends and returns False.
    ''' </summary>
    Private Function XML_Format_Check(ByVal node As System.Xml.XmlNode, ByVal rootnode As System.Xml.XmlNode, ByRef blnNode As Boolean) As Boolean

        If node.HasChildNodes Then
            For Each nd As System.Xml.XmlNode In node.ChildNodes
                Select Case nd.Name
                    Case "int000"
                        If nd.InnerText = Pro_Code.ToString Then
                            Return True
                        End If
                        Return False
                    Case Else
                End Select
            Next
        End If
    End Function
    ''' <summary>
    ''' Copies each known child element of a t000 node into module globals, overwriting values from
    ''' any earlier matching t000.
    ''' </summary>
    Private Function XML_Format_Get(ByVal node As System.Xml.XmlNode, ByVal rootnode As System.Xml.XmlNode, ByRef blnNode As Boolean) As Boolean
        Dim colmnode As System.Xml.XmlNode
        Dim Rowmnode As System.Xml.XmlNode
        If node.HasChildNodes Then
            For Each nd As System.Xml.XmlNode In node.ChildNodes
                Dim lngW As Integer
                Select Case nd.Name
                    Case "bit010"
                        Pro_Use_Rights = CBool(nd.InnerText)
                    Case "int000" 'コード
                    Case "int010"
                        User_Code = CLng(nd.InnerText)
                    Case "sin010"
                        Pro_Version = CInt(nd.InnerText)
                    Case "sin011"
                        Pro_Mode = CInt(nd.InnerText)
                    Case "sin012"
                        Pro_Kubu = CInt(nd.InnerText)
                    Case "vch010"
                        User_Name = nd.InnerText
                    Case "vch020"
                        User_Classification = nd.InnerText
                    ' Each t010 or t020 element adds one slot to pro_temp or pro_option, starting
                    ' at index 0 when the array is Nothing, and only its int001 value is kept.
                    Case "t010"
                        If IsNothing(pro_temp) Then
                            lngW = 0
                        Else
                            lngW = UBound(pro_temp) + 1
                        End If
                        ReDim Preserve pro_temp(lngW)
                        For Each colmnode In nd.ChildNodes
                            Select Case colmnode.Name
                                Case "int000"
                                Case "int001"
                                    pro_temp(lngW).lngDat = CLng(colmnode.InnerText)
                            End Select
                        Next
                    Case "t020"
                        If IsNothing(pro_option) Then
                            lngW = 0
                        Else
                            lngW = UBound(pro_option) + 1
                        End If
                        ReDim Preserve pro_option(lngW)
                        For Each Rowmnode In nd.ChildNodes
                            Select Case Rowmnode.Name
                                Case "int000"
                                Case "int001"
                                    pro_option(lngW).lngDat = CLng(Rowmnode.InnerText)
                            End Select
                        Next
                End Select
            Next
        End If
        Return True

    End Function


    '不明!!
    Public Function XML_Tree(ByVal node As Xml.XmlNode, ByVal rootnode As Xml.XmlNode, ByRef blnNode As Boolean) As Boolean
        For Each ND As Xml.XmlNode In node.ChildNodes
            Select Case ND.NodeType
                Case Xml.XmlNodeType.Element
                    Select Case ND.Name
                        Case "dataroot"
                            ' rootnode is ByVal, so this only affects the t000 siblings that
                            ' follow within this call.
                            rootnode = ND
                        Case "t000"
                            If XML_Format_Check(ND, rootnode, blnNode) Then
                                If XML_Format_Get(ND, rootnode, blnNode) Then
                                    blnNode = True
                                End If

                            Else
                                ' A t000 whose code does not match Pro_Code is emptied of its
                                ' children and attributes in the loaded document.
                                ND.RemoveAll()
                            End If
                    End Select
            End Select
        Next
    End Function
    ''' <summary>
    ''' Every character invalid in file names on this platform becomes "_", so "a:b?.txt" turns into
    ''' "a_b_.txt" under Windows.
    ''' </summary>
    Public Function ValidFileName(ByVal s As String) As String
        Dim inv As Char() = System.IO.Path.GetInvalidFileNameChars()
        Dim ret As String = s
        For Each c As Char In inv
            ret = ret.Replace(CStr(c), "_")
        Next c
        Return ret
    End Function
    ''' <summary>
    ''' Only the first sheet's columns are changed.
    ''' </summary>
    Public Function Spread_AutoSort(ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef blnSort As Boolean) As Boolean
        Dim objColumn As FarPoint.Win.Spread.Column
        For Each objColumn In Spread.Sheets(0).Columns
            objColumn.AllowAutoSort = blnSort
        Next
        Return True
    End Function
    '**********************************************************
    '*  ＵＰＤＯＷＮ＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿※SHEETでの計算
    '**********************************************************
    Public Function Load_Calc(ByRef frm As Object, ByRef NumUD As System.Windows.Forms.NumericUpDown) As Boolean
        Dim objSpread As New FarPoint.Win.Spread.FpSpread
        Dim objCell As FarPoint.Win.Spread.CellType.NumberCellType

        ' Removing the earlier "ssNum" sheet and its handler keeps repeated calls from piling up
        ' children and Change subscriptions.
        If NumUD.Controls.ContainsKey("ssNum") Then
            Dim objOld As FarPoint.Win.Spread.FpSpread = NumUD.Controls("ssNum")
            RemoveHandler objOld.Change, AddressOf objSpread_Change
            NumUD.Controls.Remove(objOld)
            objOld.Dispose()
        End If
        objSpread.Name = "ssNum"
        objSpread.Location = New System.Drawing.Point(0, 0)
        objSpread.Size = New System.Drawing.Size(0, 0)
        objSpread.Sheets.Add(New FarPoint.Win.Spread.SheetView("sheet"))
        ' The sheet has zero size and becomes a child of the up-down control, replacing the one
        ' added by an earlier call.
        NumUD.Controls.Add(objSpread)

        AddHandler objSpread.Change, AddressOf objSpread_Change

        objCell = New FarPoint.Win.Spread.CellType.NumberCellType
        objCell.MaximumValue = NumUD.Maximum
        objCell.MinimumValue = NumUD.Minimum
        objCell.DecimalPlaces = NumUD.DecimalPlaces
        objSpread.Sheets(0).Cells(0, 0).CellType = objCell
        objSpread.Sheets(0).SetValue(0, 0, NumUD.Value)
        ' F4 is sent through SendKeys to whatever holds focus once the key is processed, which is
        ' meant to be the new sheet.
        objSpread.Focus()
        System.Windows.Forms.SendKeys.Send("{F4}")

    End Function


    Private Sub objSpread_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)

    End Sub
    '**********************************************************
    '*  ＵＰＤＯＷＮ＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿＿※SHEETでの計算
    '**********************************************************
    Public Function Load_Calender(ByRef frm As Object, ByRef DatTP As System.Windows.Forms.DateTimePicker) As Boolean
        Dim objSpread As New FarPoint.Win.Spread.FpSpread
        Dim objCell As FarPoint.Win.Spread.CellType.DateTimeCellType

        If DatTP.Controls.ContainsKey("ssDat") Then
            Dim objOld As FarPoint.Win.Spread.FpSpread = DatTP.Controls("ssDat")
            RemoveHandler objOld.Change, AddressOf objSpread_Change
            DatTP.Controls.Remove(objOld)
            objOld.Dispose()
        End If
        objSpread.Name = "ssDat"
        objSpread.Location = New System.Drawing.Point(0, 0)
        objSpread.Size = New System.Drawing.Size(0, 0)
        objSpread.Sheets.Add(New FarPoint.Win.Spread.SheetView("sheet"))
        DatTP.Controls.Add(objSpread)

        AddHandler objSpread.Change, AddressOf objSpread_Change
        objCell = New FarPoint.Win.Spread.CellType.DateTimeCellType
        objCell.MaximumDate = DatTP.MaxDate
        objCell.MinimumDate = DatTP.MinDate
        objSpread.Sheets(0).Cells(0, 0).CellType = objCell
        objSpread.Sheets(0).SetValue(0, 0, DatTP.Value)
        objSpread.Focus()
        System.Windows.Forms.SendKeys.Send("{F4}")

    End Function
    ''' <summary>
    ''' A point counts as on-screen when it lies inside any monitor's working area, with right and
    ''' bottom edges excluded: for a working area with Left 0 and Width 1920, X = 1919 passes and X
    ''' = 1920 does not. No match returns False.
    ''' </summary>
    Public Function Screen_Check(ByRef Point_X As Integer, ByRef Point_Y As Integer) As Boolean
        'フォームの位置（X、Y)がモニターのX,Yの範囲内に収まっている判別
        Dim scrn() As System.Windows.Forms.Screen = System.Windows.Forms.Screen.AllScreens
        For J As Integer = 0 To scrn.GetUpperBound(0)
            If Point_X >= scrn(J).WorkingArea.Left And Point_X < scrn(J).WorkingArea.Left + scrn(J).WorkingArea.Width Then
                If Point_Y >= scrn(J).WorkingArea.Top And Point_Y < scrn(J).WorkingArea.Top + scrn(J).WorkingArea.Height Then
                    Return True
                End If
            End If
        Next
    End Function


End Module
