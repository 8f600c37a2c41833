Option Strict Off
Option Explicit On

''' <summary>
''' E900F（編集メニュー）と入力画面 E100F～E500F・F100F（frmWork）の共通処理。
''' frmWork の TabControl2 は 1 ページ 1 シートで、ページ i は Panel(i) の中の AxFramer(i) に
''' テンプレートのイメージを表示する。TabPageArray(i) がそのページのファイル・シートを持ち、
''' 配列の最後は常に空き。テンプレートの作業領域は tin000 = intTool + 20。
''' </summary>
Module E900

    Private Function E900Pth(ByVal strFile As String) As String
        Return System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile
    End Function

    ''' <summary>
    ''' Shows the palette beside frmWork, owned by it, as M900Sho does for the masters.
    ''' </summary>
    Public Sub E900Sho(ByRef E900F As E900F, ByRef frm As Object, ByRef frmWork As Object)
        E900F.frm = frm
        E900F.frmWork = frmWork
        E900F.intTool = frmWork.intTool
        E900F.intMode = frmWork.intMode
        E900F.lngUID = frmWork.lngUID
        E900F.lngMID = frmWork.lngMID
        E900F.intTyp = frmWork.intTyp
        E900F.Icon = My.Resources.ico1001
        Font_Size(E900F)
        frmWork.frmE900 = E900F
        ' The process chart's 当初/変更/実施 choice: F100F reads it as the t_0101 group (tin001) it shows.
        If frmWork.Name = "F100F" Then E900F.ComboBox1.SelectedIndex = frmWork.intSta : E900F.ComboBox1.Visible = True
        E900F.ComboBox0.SelectedIndex = 0
        E900F.RadioButtonArray(0).Checked = True
        frmWork.AddOwnedForm(E900F)
        E900F.Show()
        E900Btn(E900F)
    End Sub

    ''' <summary>
    ''' FormClosing of E900F once frmWork has closed; nothing keeps it open.
    ''' </summary>
    Public Function E900Fun(ByRef frm As E900F) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Buttons for the palette's state: ﾏｽﾀｰ選択 (radio 1) works like M900F's selection mode, the
    ''' edit commands (radio 0) depend on whether the template is edited in Excel (ComboBox0 1).
    ''' </summary>
    Public Sub E900Btn(ByRef frm As Object)
        Dim blnXls As Boolean = (frm.ComboBox0.SelectedIndex = 1)

        If Option_Value_Get(frm.RadioButtonArray) = 1 Then
            For Each f As Object In My.Application.OpenForms
                If f.Name = "M500F" Then
                    f.AddOwnedForm(frm)
                    Exit For
                End If
            Next
            mode_button(frm)
        Else
            frm.Command_Renamed(10).Visible = False
            frm.Command_Renamed(20).Visible = True
            frm.Command_Renamed(21).Visible = True
            frm.Command_Renamed(22).Visible = True
            frm.Command_Renamed(23).Visible = blnXls
            frm.Command_Renamed(24).Visible = blnXls
            frm.Command_Renamed(25).Visible = blnXls
        End If
        frm.Command_Renamed(4).Visible = Not blnXls
    End Sub

    ''' <summary>
    ''' 10 確定: the record chosen in M500F goes into the item that asked for it (the editors keep
    ''' its index in TabControl2.Tag, the grids in their FpSpread Tag).
    ''' 22 貼り付け while the template is edited in Excel: cell data from the clipboard, or the
    ''' object range kept in copy.xls by 複写.
    ''' 40 特殊: the item's master data (strPut of the shown grid) through Master_Set_Dat.
    ''' </summary>
    Public Sub E900Cmd(ByRef frm As Object, ByVal Index As Short)
        Dim w As Object = frm.frmWork
        Dim m500 As Object = Nothing
        Dim g As Object

        Select Case Index
            Case 10
                For Each f As Object In My.Application.OpenForms
                    If f.Name = "M500F" Then m500 = f : Exit For
                Next
                If m500 Is Nothing Then Exit Sub
                g = E900Grd(w)
                Select Case m500.intSet
                    Case 1, 2
                        If g IsNot Nothing Then Master_Set(g, w, m500.intSet, CShort(g.FpSpread1.Tag), CShort(g.FpSpread1.ActiveSheet.ActiveColumnIndex))
                    Case 101
                        Master_Set(w, w, m500.intSet, CShort(w.SplitContainer1.Tag), -1)
                    Case Else
                        Master_Set(w, w, m500.intSet, CShort(Val(w.TabControl2.Tag)), -1)
                End Select
                frm.RadioButtonArray(0).Checked = True
            Case 22
                If w.tAppExcel Is Nothing Then Exit Sub
                If Option_Value_Get(frm.RadioButtonArray) = 1 AndAlso frm.intCopyIndex <> -1 Then
                    Dim cpy As Object = w.tAppExcel.Workbooks.Open(E900Pth("copy.xls"))
                    Try
                        cpy.Worksheets(frm.intCopyIndex).Range(frm.strCopyAddress).Copy(w.tAppExcel.ActiveCell)
                    Finally
                        cpy.Close(False)
                    End Try
                    frm.RadioButtonArray(0).Checked = True
                Else
                    w.tAppExcel.ActiveSheet.Paste()
                End If
                w.intChange = -1
            Case 40
                g = E900Grd(w)
                If g Is Nothing Then Exit Sub
                Dim t000 As New T000F
                Call T000Sho(t000, 3, 0, w.intTool, 0, Nothing)
                If t000.intCancel = 0 Then
                    Master_Set_Dat(w, g, t000, 1, CShort(g.FpSpread1.Tag), CShort(g.FpSpread1.ActiveSheet.ActiveColumnIndex))
                    w.intChange = -1
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The grid window (E310F / E410F) of frmWork's shown tab, or Nothing.
    ''' </summary>
    Private Function E900Grd(ByVal w As Object) As Object
        For Each g As Object In My.Application.OpenForms
            If (g.Name = "E310F" Or g.Name = "E410F") AndAlso g.intTab = w.TabControl1.SelectedIndex Then Return g
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Buttons 30 積算より and 40 特殊 of the palette for frmWork's shown tab, as the editors set
    ''' them when the tab changes: shown only where the items carry strGet / strPut.
    ''' </summary>
    Public Sub E900_GI(ByRef frm As E900F, ByRef frmWork As Object)
        Dim src As Object = If(frmWork.Name = "F100F", frmWork, E900Grd(frmWork))

        frm.Command_Renamed(30).Visible = False
        frm.Command_Renamed(40).Visible = False
        If src Is Nothing Then Exit Sub
        If Len(src.strGet) > 0 Then
            frm.Command_Renamed(30).Tag = src.strGet
            frm.Command_Renamed(30).Visible = True
        End If
        If Len(src.strPut) > 0 Then
            frm.Command_Renamed(40).Tag = src.strPut
            frm.Command_Renamed(40).Text = src.strSet
            frm.Command_Renamed(40).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the template workbook of frmWork.lngMID from the work area (t_0011 of intTool + 20)
    ''' to the temp folder under the name E200Get gives it, and keeps the name in strFile.
    ''' </summary>
    Public Function E900GetTmp(ByRef frm As Object) As Boolean
        Dim rs(1) As ADODB.Recordset

        Try
            If Not E900Sel(frm, "vch010 FROM t_0010", rs(0)) OrElse rs(0).EOF Then Return False
            If Not E900Sel(frm, "ima010 FROM t_0011", rs(1)) OrElse rs(1).EOF Then Return False
            frm.strFile = ValidFileName(rs(0).Fields("vch010").Value) & "-" & frm.lngUID & "-" & frm.lngMID & ".xls"
            System.IO.File.WriteAllBytes(E900Pth(frm.strFile), rs(1).Fields("ima010").Value)
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            For Each r As ADODB.Recordset In rs
                If r IsNot Nothing Then r.Close()
            Next
        End Try
    End Function

    ''' <summary>
    ''' SELECT strWhat of frmWork.lngMID in the work area (tin000 = intTool + 20).
    ''' </summary>
    Private Function E900Sel(ByVal frm As Object, ByVal strWhat As String, ByRef rs As ADODB.Recordset) As Boolean
        Dim cmd As New ADODB_Processing.Command

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT " & strWhat & " WHERE tin000 = ? AND int000 = ? AND int001 = ?"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {frm.intTool + 20, frm.lngUID, frm.lngMID}) Then Return True
        Log(1, cmd.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    ''' <summary>
    ''' Adds one TabControl2 page per worksheet of strFil from page shtTab on (each with Panel(i)
    ''' and AxFramer(i)); shtTab returns the next free page. Sheets after the first are saved on
    ''' their own as Sheet(i).xls for the framer. shtRow is kept as the page's row count.
    ''' </summary>
    Public Function E900Tab(ByRef frm As Object, ByVal strFil As String, ByRef shtTab As Short, ByRef shtRow As Short) As Boolean
        Dim app As Object = Nothing
        Dim book As Object = Nothing
        Dim tp As TabPage_Parameter

        Try
            app = CreateObject("Excel.Application")
            app.DisplayAlerts = False
            book = app.Workbooks.Open(E900Pth(strFil))
            For s As Integer = 1 To book.Worksheets.Count
                If s > 1 Then
                    book.Worksheets(s).Copy()
                    app.ActiveWorkbook.SaveAs(E900Pth("Sheet" & shtTab & ".xls"))
                    app.ActiveWorkbook.Close(False)
                End If
                E900Pag(frm, shtTab).Text = book.Worksheets(s).Name
                tp = New TabPage_Parameter
                tp.intTool = frm.intTool
                tp.lngUID = frm.lngUID
                tp.lngMID = frm.lngMID
                tp.intSheet = CShort(s - 1)
                tp.strFile = strFil
                tp.lngVer = shtRow
                frm.TabPageArray_Set(shtTab, tp)
                shtTab += 1
                frm.TabPageArray_ReDim(shtTab)
            Next
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            If book IsNot Nothing Then book.Close(False)
            If app IsNot Nothing Then app.Quit()
        End Try
    End Function

    ''' <summary>
    ''' Page i of TabControl2 with its Panel(i) and AxFramer(i), made when missing.
    ''' </summary>
    Private Function E900Pag(ByVal frm As Object, ByVal i As Short) As TabPage
        Dim tc As TabControl = frm.TabControl2
        Dim pg As TabPage
        Dim pn As Panel
        Dim fw As AxDSOFramer.AxFramerControl

        If i >= tc.TabPages.Count Then
            pg = New TabPage With {.Name = "Sheet" & i, .Padding = New Padding(3), .UseVisualStyleBackColor = True}
            tc.TabPages.Add(pg)
        End If
        pg = tc.TabPages(i)
        pn = pg.Controls("Panel" & i)
        If pn Is Nothing Then
            pn = New Panel With {.Name = "Panel" & i}
            pg.Controls.Add(pn)
        End If
        fw = pg.Controls("AxFramer" & i)
        If fw Is Nothing Then fw = pn.Controls("AxFramer" & i)
        If fw Is Nothing Then fw = New AxDSOFramer.AxFramerControl With {.Name = "AxFramer" & i}
        If fw.Parent IsNot pn Then pn.Controls.Add(fw)
        fw.Dock = DockStyle.Fill
        Return pg
    End Function

    ''' <summary>
    ''' イメージ参照: the shown page displays its sheet in the framer, read-only.
    ''' </summary>
    Public Function E900Tmp(ByRef frm As Object) As Boolean
        Dim i As Short = frm.TabControl2.SelectedIndex
        Dim tp As TabPage_Parameter

        If i < 0 Or i > frm.TabPageArray_Count() - 2 Then Return False
        Try
            frm.TabPageArray_Get(i, tp)
            Dim pg As TabPage = E900Pag(frm, i)
            Dim pn As Panel = pg.Controls("Panel" & i)
            Dim fw As AxDSOFramer.AxFramerControl = pn.Controls("AxFramer" & i)
            pg.AutoScroll = False
            pn.Dock = DockStyle.Fill
            pn.Visible = True
            pn.BringToFront()
            fw.Open(E900Pth(If(tp.intSheet = 0, tp.strFile, "Sheet" & i & ".xls")), True, "Excel.Sheet", "", "")
            frm.lngMID = tp.lngMID
            frm.strFile = tp.strFile
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 項目編集: the shown page shows its input items (placed by the editor) instead of the image.
    ''' </summary>
    Public Function E900TmpCha(ByRef frm As Object) As Boolean
        Dim i As Short = frm.TabControl2.SelectedIndex
        Dim tp As TabPage_Parameter

        If i < 0 Or i > frm.TabPageArray_Count() - 2 Then Return False
        frm.TabPageArray_Get(i, tp)
        Dim pg As TabPage = E900Pag(frm, i)
        pg.Controls("Panel" & i).Visible = False
        pg.AutoScroll = True
        frm.lngMID = tp.lngMID
        frm.strFile = tp.strFile
        Return True
    End Function

    ''' <summary>
    ''' Stores the workbook of frmWork.lngMID, edited in Excel, back into the work area (t_0011.ima010
    ''' of intTool + 20).
    ''' </summary>
    Public Function E900TmpUpd(ByRef frm As Object) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim tp As TabPage_Parameter
        Dim strFile As String = frm.strFile

        For i As Integer = 0 To frm.TabPageArray_Count() - 2
            frm.TabPageArray_Get(i, tp)
            If tp.lngMID = frm.lngMID And tp.intSheet = 0 Then strFile = tp.strFile : Exit For
        Next
        If Not System.IO.File.Exists(E900Pth(strFile)) Then Return False
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "UPDATE t_0011 SET ima010 = ? WHERE tin000 = ? AND int000 = ? AND int001 = ?"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, New Object() {System.IO.File.ReadAllBytes(E900Pth(strFile)), frm.intTool + 20, frm.lngUID, frm.lngMID}) Then Return True
        Log(1, cmd.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    ''' <summary>
    ''' Puts the 幅調整 command on Excel's cell menu while frmWork edits its template in Excel; the
    ''' editors handle tButton1 / tButton2.Click.
    ''' </summary>
    Public Sub E900AddBtn(ByRef frm As Object)
        frm.tButton1 = frm.tAppExcel.CommandBars("Cell").Controls.Add(Type:=1, Temporary:=True)
        frm.tButton1.Caption = "幅調整"
        frm.tButton1.BeginGroup = True
        frm.tButton2 = frm.tAppExcel.CommandBars("Standard").Controls.Add(Type:=1, Temporary:=True)
        frm.tButton2.Caption = "幅調整"
        frm.tButton2.Style = 2
    End Sub

    Public Sub E900DelBtn(ByRef frm As Object)
        Try
            If frm.tButton1 IsNot Nothing Then frm.tButton1.Delete()
            If frm.tButton2 IsNot Nothing Then frm.tButton2.Delete()
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
        End Try
        frm.tButton1 = Nothing
        frm.tButton2 = Nothing
    End Sub

    ''' <summary>
    ''' Comment on an output cell that names the print field it holds (3020 page, 3021 page with
    ''' offset, 6021 title) and the item; the callers replace its text by the running count.
    ''' </summary>
    Public Sub E900Com(ByRef frm As Object, ByVal lngFie As Integer, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByVal strFie As String)
        wRangeExcel.ClearComments()
        wRangeExcel.AddComment(lngFie & ":" & strFie)
    End Sub

    ''' <summary>
    ''' 幅調整 (Q000F "E900"): every used cell of the workbook frmWork edits in Excel shrinks its text
    ''' to the cell width. Q000F's stop flag ends it between sheets.
    ''' </summary>
    Public Function E900AutoCell(ByRef Q000F As Q000F, ByRef frm As Object) As Boolean
        Try
            For Each sh As Object In frm.tAppExcel.ActiveWorkbook.Worksheets
                If My.Settings.Q000F_CyuShi Then Return False
                Q000F.VSE(0).Text = sh.Name & " 幅調整中"
                sh.UsedRange.ShrinkToFit = True
            Next
            Q000F.DialogResult = DialogResult.OK
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Q000F.strException = ex.Message
            Return False
        End Try
    End Function
End Module
