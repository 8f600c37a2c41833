Imports VB = Microsoft.VisualBasic

Partial Module F100B
    ''' <summary>
    ''' Day(x) of Microsoft.VisualBasic. Under the project's System.Windows.Forms import the bare
    ''' name would bind to the Day enum, so the F100B pieces reach the function through this one.
    ''' </summary>
    Private Function Day(ByVal DateValue As Date) As Integer
        Return DateAndTime.Day(DateValue)
    End Function

    ''' <summary>
    ''' Working days from datSta to datEnd, both counted: the days of the span less those marked as
    ''' holidays (Data1) in the shared calendar s_date. An end before the start gives 0.
    ''' </summary>
    Public Function F100DayCou(ByRef frm As Object, ByVal datSta As Date, ByVal datEnd As Date) As Integer
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim intCou As Integer = CInt(DateDiff(DateInterval.Day, datSta.Date, datEnd.Date)) + 1

        If intCou <= 0 Then Return 0
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT Nen, Tuki, Niti FROM s_date WHERE UserID = '' AND Data1 = ? AND Nen >= ? AND Nen <= ?"
        If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {True, datSta.Year, datEnd.Year}) Then
            Log(1, cmd.Exception, EventLogEntryType.Warning)
            Return intCou
        End If
        Try
            Do Until rs.EOF
                If rs.Fields("Tuki").Value > 0 AndAlso rs.Fields("Niti").Value > 0 Then
                    Dim d As Date = DateSerial(rs.Fields("Nen").Value, rs.Fields("Tuki").Value, rs.Fields("Niti").Value)
                    If d >= datSta.Date And d <= datEnd.Date Then intCou -= 1
                End If
                rs.MoveNext()
            Loop
        Finally
            rs.Close()
        End Try
        Return intCou
    End Function

    ''' <summary>
    ''' 工順チェック: a step that has steps below it is a group, whose bars are the summary that
    ''' F100SumEdi draws, so its own bars (all three kinds) and links go.
    ''' </summary>
    Public Function F100KouChk(ByRef frm As F100F, ByVal lng001 As Integer) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim blnGroup As Boolean

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT int001 FROM t_0100 WHERE tin000 = ? AND int000 = ? AND int002 = ?"
        If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, New Object() {frm.intTool + 20, frm.lngUID, lng001}) Then
            Log(1, cmd.Exception, EventLogEntryType.Warning)
            Return False
        End If
        blnGroup = Not rs.EOF
        rs.Close()
        If Not blnGroup Then Return True
        For bytKub As Byte = 0 To 2
            If Not F100BarDel(frm, 0, bytKub, lng001) Then Return False
        Next
        cmd.CommandText = "DELETE FROM t_0104 WHERE tin000 = ? AND int000 = ? AND (int002 = ? OR int003 = ?)"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, New Object() {frm.intTool + 20, frm.lngUID, lng001, lng001}) Then Return True
        Log(2, cmd.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    ''' <summary>
    ''' Deletes the bars of kind bytKub of step lng002 (t_0102), the counterpart of F100BarAdd:
    ''' with lngRow above -1 their shapes ("Activity" and the bar id) leave the chart too.
    ''' </summary>
    Public Function F100BarDel(ByRef frm As F100F, ByVal lngRow As Integer, ByVal bytKub As Byte, ByVal lng002 As Integer) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As ADODB.Recordset = Nothing
        Dim prm() As Object = {frm.intTool + 20, frm.lngUID, bytKub, lng002}

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        If lngRow > -1 Then
            cmd.CommandText = "SELECT int001 FROM t_0102 WHERE tin000 = ? AND int000 = ? AND tin001 = ? AND int002 = ?"
            If cmd.Execute(My.Settings.ADODB_ConnectionClass, rs, 0, prm) Then
                Do Until rs.EOF
                    Try
                        frm.FpSpread4.ActiveSheet.RemoveShape("Activity" & rs.Fields("int001").Value.ToString)
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                    End Try
                    rs.MoveNext()
                Loop
                rs.Close()
            End If
        End If
        cmd.CommandText = "DELETE FROM t_0102 WHERE tin000 = ? AND int000 = ? AND tin001 = ? AND int002 = ?"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, prm) Then Return True
        Log(2, cmd.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    ''' <summary>
    ''' 年号 (item -4): like F100OutNen's month cells, but each cell gets the Japanese era and year
    ''' of its month (令和6年). PropertyArray(1) is the direction (0 down, 1 across), (2) and (3)
    ''' the first and last month written (0 = no limit) and (4) the step per month.
    ''' </summary>
    Public Function F100OutNenKou(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                              ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                              ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef strException As String) As Boolean
        Dim jpn As New System.Globalization.CultureInfo("ja-JP")
        Dim datDay1 As Date = DateSerial(VB.DateAndTime.Year(datSta), VB.DateAndTime.Month(datSta), 1)
        Dim intLin As Integer = 1

        jpn.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Try
            Do While datDay1 <= DateSerial(VB.DateAndTime.Year(datEnd), VB.DateAndTime.Month(datEnd) + 1, 0) And My.Settings.Q000F_CyuShi = False
                If intLin >= PropertyArray(2).lngDat Then
                    If PropertyArray(3).lngDat <> 0 And intLin > PropertyArray(3).lngDat Then Exit Do
                    wSheetExcel.Cells(lngRow, lngCol).Value = datDay1.ToString("ggy年", jpn)
                    If PropertyArray(1).lngDat = 0 Then
                        lngRow += PropertyArray(4).lngDat
                    Else
                        lngCol += PropertyArray(4).lngDat
                    End If
                End If
                intLin += 1
                datDay1 = datDay1.AddMonths(1)
            Loop
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function
End Module
