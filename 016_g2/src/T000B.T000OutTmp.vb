Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module T000B
    ''' <summary>
    ''' Fills the ﾃﾝﾌﾟﾚｰﾄ menu (m00m0011) with the stored templates of kind 書類一覧 that can print
    ''' the list; the one in use (T000OutUpd's row, int000 = int001 = 0) is checked. Each item's Tag
    ''' is its tin000 followed by its int000, as m00m0011_Click reads it.
    ''' </summary>
    Public Sub T000OutTmp(ByRef frm As T000F)
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim strUse As String = ""

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT tin010, int010 FROM t_0010 WHERE tin000 = ? AND int000 = 0 AND int001 = 0"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {frm.intTool}) Then
            If Not rs.EOF Then strUse = rs.Fields("tin010").Value.ToString & rs.Fields("int010").Value.ToString
            rs.Close()
        End If
        cmd.CommandText = "SELECT tin000, int000, vch010 FROM t_1010 WHERE sin001 = ? ORDER BY tin000, int000"
        If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {Kind_Put("書類一覧")}) Then
            Log(1, cmd.Exception, EventLogEntryType.Warning)
            Exit Sub
        End If
        frm.m00m0011.DropDownItems.Clear()
        Try
            Do Until rs.EOF
                Dim itm As New ToolStripMenuItem(rs.Fields("vch010").Value.ToString) With {.Name = "m00m0011", .Tag = rs.Fields("tin000").Value.ToString & rs.Fields("int000").Value.ToString}
                itm.Checked = (itm.Tag = strUse)
                AddHandler itm.Click, AddressOf frm.m00m0011_Click
                frm.m00m0011.DropDownItems.Add(itm)
                rs.MoveNext()
            Loop
        Finally
            rs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Table code of the list output: field Fie of table t_(Tbl) (keys tin001 = Kub, int001 = Rec)
    ''' for each selected document of the list, in list order, from (Row, Col) on, one after another
    ''' Y cells apart (down, or across when PropertyArray(1) is 1) and only for the documents from
    ''' PropertyArray(2) to PropertyArray(3) (0 = all). NewSize returns the cells used.
    ''' </summary>
    Public Function T000OutHyo(ByRef Q000F As Q000F, ByRef frm As T000F, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                               ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
                               ByRef Kub As Byte, ByRef Tbl As Integer, ByRef Rec As Integer, ByRef Fie As Integer,
                               ByRef Col As Integer, ByRef Row As Integer, ByRef intPch As Short, ByRef intOutMode As Short,
                               ByRef NewSize As Integer, ByRef Y As Integer, ByRef strException As String) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim strField As String = Choose((Fie \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(Fie Mod 1000, "000")
        Dim intCou As Integer = 0
        Dim lngCol As Integer = Col
        Dim lngRow As Integer = Row
        Dim intStep As Integer = Math.Max(Y, 1)

        NewSize = 0
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT " & strField & " FROM t_" & VB6.Format(Tbl, "0000") & " WHERE tin000 = ? AND int000 = ? AND tin001 = ? AND int001 = ?"
        Try
            For Each itm As ListViewItem In frm.ListView(0).Items
                If My.Settings.Q000F_CyuShi Then Exit For
                If Not itm.Selected Then Continue For
                intCou += 1
                If intCou < PropertyArray(2).lngDat.GetValueOrDefault() Then Continue For
                If PropertyArray(3).lngDat.GetValueOrDefault() > 0 And intCou > PropertyArray(3).lngDat.GetValueOrDefault() Then Exit For
                If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {frm.intTool, CInt(Mid(itm.Name, 3)), Kub, Rec}) Then
                    Log(1, cmd.Exception, EventLogEntryType.Warning)
                    strException = cmd.Exception
                    Return False
                End If
                wSheetExcel.Cells(lngRow, lngCol).Value = If(rs.EOF OrElse IsDBNull(rs.Fields(strField).Value), "", rs.Fields(strField).Value)
                rs.Close()
                If PropertyArray(1).lngDat.GetValueOrDefault() = 1 Then lngCol += intStep Else lngRow += intStep
                NewSize += intStep
            Next
            Return True
        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
    End Function
End Module
