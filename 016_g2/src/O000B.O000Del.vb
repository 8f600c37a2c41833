' Reads and deletes the stored rows that belong to the calling form's tool and user, and can also
' delete them for a given master. Each function checks the form's Name to choose the tables, and
' `O000Del` also uses it to choose the connection. Key values are read late-bound from the form
' and joined into SQL text, which runs through the `ADODB_Processing` wrappers. Failures are
' logged, and the function returns False.
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing

Imports System.Data.SqlClient

Imports System.Globalization
Imports System.Windows.Forms
Imports ADODB
Imports ADOX
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32


Partial Module O000B


#Region " Public Function "

  ''' <summary>
  ''' Clears the detail tables for one tool slot. The slot key is `frm.intTool + bytToID`. Because +
  ''' binds tighter than &amp;, intTool 2 and bytToID 1 put tin000 = 3 into the SQL, not "21".
  ''' </summary>
  Public Function O000Del(ByRef frm As Object, ByRef bytToID As Byte) As Boolean
    Dim cmd As New ADODB_Processing.Command
    Dim conClass As ADODB.Connection = Nothing

    ' T200F works against the second connection setting. The other three forms use the main class
    ' connection.
    Select Case frm.Name
      Case "J000F", "O000F", "T000F"
        conClass = My.Settings.ADODB_ConnectionClass
      Case "T200F"
        conClass = My.Settings.ADODB_ConnectionClass_Other
    End Select

    ' J000F clears t_0011 to t_0013 for the user and master, while O000F, T000F and T200F clear t_1011
    ' to t_1013 (11 + 1000 gives t_1011) for the user only. The loop stops at the first failed delete
    ' and returns False.
    For bytCnt As Short = 11 To 13
      cmd.CommandType = CommandTypeEnum.adCmdText
      Select Case frm.Name
        Case "J000F"
          ' Format pads the counter to four digits, so 11 becomes "0011" and the table name is
          ' t_0011.
          cmd.CommandText = _
              "DELETE FROM t_" & VB6.Format(bytCnt, "0000") & _
              " WHERE tin000 = " & frm.intTool + bytToID & _
              " AND int000 = " & frm.lngUID & _
              " AND int001 = " & frm.lngMID
        Case "O000F", "T000F", "T200F"
          cmd.CommandText = _
              "DELETE FROM t_" & VB6.Format(bytCnt + 1000, "0000") & _
              " WHERE tin000 = " & frm.intTool + bytToID & _
              " AND int000 = " & frm.lngUID
      End Select

      If Not cmd.Execute(conClass) Then
        Log(1, cmd.Exception, EventLogEntryType.Warning)
        Return False
      End If
    Next
    Return True
  End Function

  ''' <summary>
  ''' Deletes the key row in t_0010 or t_1010. For O000F, a caller-supplied int000 replaces the
  ''' form's user ID, and tin000 replaces intTool. With the default tin000 of 0, the key is just
  ''' bytToID.
  ''' </summary>
  Public Function O000DelKey(ByRef frm As Object, ByRef bytToID As Byte, Optional ByRef tin000 As Byte = 0, Optional ByRef int000 As Integer = -1) As Boolean
    Dim cmd As New ADODB_Processing.Command

    cmd.CommandType = CommandTypeEnum.adCmdText
    Select Case frm.Name
      Case "J000F"
        cmd.CommandText = _
            "DELETE FROM t_0010" & _
            " WHERE tin000 = " & frm.intTool + bytToID & _
            " AND int000 = " & frm.lngUID & _
            " AND int001 = " & frm.lngMID
      Case "O000F"
        If int000 <> -1 Then
          cmd.CommandText = _
              "DELETE FROM t_1010" & _
              " WHERE tin000 = " & tin000 + bytToID & _
              " AND int000 = " & int000
        Else
          cmd.CommandText = _
              "DELETE FROM t_1010" & _
              " WHERE tin000 = " & frm.intTool + bytToID & _
              " AND int000 = " & frm.lngUID
        End If
    End Select

    ' The function name is only set when the delete succeeds, so any failure returns the default
    ' False.
    If cmd.Execute(My.Settings.ADODB_ConnectionClass) Then
      O000DelKey = True
    Else
      Log(1, cmd.Exception, EventLogEntryType.Warning)
    End If
  End Function

  ''' <summary>
  ''' Loads the single key row for the form's tool and user into its text boxes, labels and date
  ''' picker. It returns False only when the open fails or an exception is thrown.
  ''' </summary>
  Public Function O000Dsp(ByRef frm As Object, ByRef bytToID As Byte) As Boolean
    Dim bln1 As Object = Nothing
    Dim int1 As Object = Nothing
    Dim rec As New ADODB_Processing.Recordset
    Dim rs(0) As ADODB.Recordset
    Dim j As System.Globalization.JapaneseCalendar
    Dim jpi As System.Globalization.CultureInfo
    Dim DT As DateTime

    Dim str000 As String = ""
    j = New System.Globalization.JapaneseCalendar
    jpi = New System.Globalization.CultureInfo("ja-JP")

    Select Case frm.Name
      Case "J000F"
        str000 = SQL_SELECT_FROM("t_0010") & _
            " WHERE tin000 = " & frm.intTool + bytToID & _
                              " AND int000 = " & frm.lngUID & _
                              " AND int001 = " & frm.lngMID
      Case "O000F"
        str000 = SQL_SELECT_FROM("t_1010") & _
            " WHERE tin000 = " & frm.intTool + bytToID & _
                              " AND int000 = " & frm.lngUID
    End Select

    If rec.Open(My.Settings.ADODB_ConnectionClass, rs(0), str000) Then
      Try
        ' An empty result leaves every control untouched and still returns True.
        If rs(0).BOF = False And rs(0).EOF = False Then
          frm.ImText(10).Text = rs(0).Fields("vch000").Value
          frm.ImText(10).Tag = 0
          ' The text box shows what `Kind_Get` returns for sin001, and the raw code is kept in
          ' Tag.
          frm.ImText(11).Text = Kind_Get(rs(0).Fields("sin001").Value)
          frm.ImText(11).Tag = rs(0).Fields("sin001").Value
          ' Nullable columns are only copied when they hold a value, so a null keeps whatever the
          ' control already shows.
          If IsDBNull(rs(0).Fields("vch010").Value) = False Then
            frm.ImText(0).Text = rs(0).Fields("vch010").Value
            frm.Text = rs(0).Fields("vch010").Value
          End If
          If IsDBNull(rs(0).Fields("vch011").Value) = False Then
            frm.ImText(1).Text = rs(0).Fields("vch011").Value
          End If
          If IsDBNull(rs(0).Fields("tex010").Value) = False Then
            frm.ImText(2).Text = rs(0).Fields("tex010").Value
          End If
          If IsDBNull(rs(0).Fields("tex011").Value) = False Then
            frm.Label9.Tag = rs(0).Fields("tex011").Value

            ' The full condition text stays in Label9's Tag. The label shows 有 for non-empty text,
            ' and 無 for empty text or null.
            If rs(0).Fields("tex011").Value.ToString.Length > 0 Then
              frm.Label9.Text = "条件：有"
            Else
              frm.Label9.Text = "条件：無"
            End If
          Else
            frm.Label9.Text = "条件：無"
          End If
          If IsDBNull(rs(0).Fields("vch012").Value) = False Then
            frm.ImText(3).Text = rs(0).Fields("vch012").Value
          End If
          If IsDBNull(rs(0).Fields("dat010").Value) = False Then
            frm._ImDate_0.Value = CDate(rs(0).Fields("dat010").Value)

            frm._ImDate_0.Format = DateTimePickerFormat.Custom
            ' An era format is built from the loaded date. It is rendered as era plus two-digit
            ' year with the Japanese calendar, and the setting's text from index 5 on is appended.
            ' For example, the setting "gg yy/MM/dd" keeps "/MM/dd" after the rendered era text.
            If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
              'DateTimeFormatInfoに和暦を設定
              jpi.DateTimeFormat.Calendar = j
              jpi.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
              DT = frm._ImDate_0.Value

              frm._ImDate_0.CustomFormat = DT.ToString("gg yy", jpi) & My.Settings.S100F_date_format.Substring(5)
            Else
              frm._ImDate_0.CustomFormat = My.Settings.S100F_date_format
            End If
          End If
        End If

      Catch exc As Exception
        Log(1, exc.Message, EventLogEntryType.Error)
        Return False
      Finally
        ' The recordset is closed on the success path and after a caught exception alike.
        rec.Close(rs(0))
      End Try
    Else
      ' A failed open is logged with level 2, while read errors above use level 1.
      Log(2, rec.Exception, EventLogEntryType.Warning)
      Return False
    End If
    Return True
  End Function

#End Region


End Module
