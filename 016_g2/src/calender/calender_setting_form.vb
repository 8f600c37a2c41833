''' <summary>
''' 休日・天候設定: one month of the shared calendar s_date (UserID ''), a row per day with the
''' holiday flag (Data1, read by the process chart F100) and the weather flags (Data2 曇, Data3 雨,
''' Data4 雪, read by F100's weather output; none set prints 晴). A month
''' without rows gets one row per day. The month shown last is kept in the lock row (Nen, Tuki,
''' Niti 0, claimed by this machine while the screen is open) as "nen=...;tuki=...".
''' </summary>
Public Class calender_setting_form
    Private intNen As Integer
    Private intTuki As Integer

    Private Sub calender_setting_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strPrm As String = ""

        Me.Icon = My.Resources.ico1001
        Font_Size(Me)
        Dim cmd As New ADODB_Processing.Command
        Dim rs(0) As ADODB.Recordset

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = "SELECT Koumoku1 FROM s_date WHERE UserID = ? AND Nen = 0 AND Tuki = 0 AND Niti = 0"
        If cmd.Execute(My.Settings.ADODB_ConnectionClass, rs(0), 0, New Object() {Environment.MachineName}) Then
            If Not rs(0).EOF AndAlso Not IsDBNull(rs(0).Fields("Koumoku1").Value) Then strPrm = rs(0).Fields("Koumoku1").Value
            rs(0).Close()
        Else
            Log(1, cmd.Exception, EventLogEntryType.Warning)
        End If
        intNen = If(Val(calender.setting.PrmGet(strPrm, "nen")) > 0, CInt(Val(calender.setting.PrmGet(strPrm, "nen"))), Today.Year)
        intTuki = If(Val(calender.setting.PrmGet(strPrm, "tuki")) > 0, CInt(Val(calender.setting.PrmGet(strPrm, "tuki"))), Today.Month)
        nudNen.Value = intNen
        nudTuki.Value = intTuki
        Call Calender_Fill()
    End Sub

    ''' <summary>
    ''' Loads intNen / intTuki; a month not yet in s_date is added day by day (not a holiday, no
    ''' weather flag) and saved with the next 保存.
    ''' </summary>
    Private Sub Calender_Fill()
        S_dateTableAdapter.FillBy(S_date_DataSet.s_date, intNen, intTuki)
        If S_date_DataSet.s_date.Rows.Count = 0 Then
            For d As Integer = 1 To Date.DaysInMonth(intNen, intTuki)
                S_date_DataSet.s_date.Adds_dateRow("", intNen, intTuki, d, New Date(intNen, intTuki, d), "", "", "", 0, 0, False, False, False, False)
            Next
        End If
        For Each row As DataGridViewRow In dgvDate.Rows
            row.Cells(colYoubi.Index).Value = Choose(Weekday(New Date(intNen, intTuki, CInt(row.Cells(colNiti.Index).Value))), "日", "月", "火", "水", "木", "金", "土")
        Next
    End Sub

    Private Function Calender_Save() As Boolean
        Dim dicPrm As New Dictionary(Of String, String)

        Try
            Me.Validate()
            S_dateBindingSource.EndEdit()
            TableAdapterManager.UpdateAll(S_date_DataSet)
            ' The month shown last goes into the lock row of this machine.
            dicPrm("nen") = intNen.ToString
            dicPrm("tuki") = intTuki.ToString
            Dim cmd As New ADODB_Processing.Command
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "UPDATE s_date SET Koumoku1 = ? WHERE UserID = ? AND Nen = 0 AND Tuki = 0 AND Niti = 0"
            If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, New Object() {calender.setting.PrmSet("", dicPrm), Environment.MachineName}) Then Log(1, cmd.Exception, EventLogEntryType.Warning)
            Return True
        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            MessageBox.Show(ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the user may leave the month: nothing changed, saved, or changes dropped.
    ''' </summary>
    Private Function Calender_Leave() As Boolean
        S_dateBindingSource.EndEdit()
        If S_date_DataSet.s_date.GetChanges() Is Nothing Then Return True
        Select Case MessageBox.Show("変更を保存しますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes : Return Calender_Save()
            Case DialogResult.No : Return True
            Case Else : Return False
        End Select
    End Function

    Private Sub nudMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNen.ValueChanged, nudTuki.ValueChanged
        If Not Me.Visible OrElse (nudNen.Value = intNen And nudTuki.Value = intTuki) Then Exit Sub
        If Calender_Leave() Then
            intNen = CInt(nudNen.Value)
            intTuki = CInt(nudTuki.Value)
            Call Calender_Fill()
        Else
            nudNen.Value = intNen
            nudTuki.Value = intTuki
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Calender_Save() Then Call Calender_Fill()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub calender_setting_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Not Calender_Leave()
    End Sub
End Class
