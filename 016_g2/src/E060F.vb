''' <summary>
''' A dialog that has the user pick a name, either typed into TextBox1 or taken from one of three
''' fixed radio-button captions. It looks that name up in table t_0010 to fill ComboBox1 with
''' related entries, and proposes today's long date plus the name as the text. The caller sets the
''' public fields, such as intTool and lngUID, before showing the form and reads intCancel and
''' intChange afterwards. OK and Cancel both just close the form, and every close passes through
''' E060B.E060Fun, which can veto it. The window's position, size and state are kept in My.Settings
''' between sessions.
''' </summary>
Public Class E060F
#Region "変数宣言"
    Public intTool As Short     '0:航路,1:鉄道,2:道路事業,3:道路BOX
    ''' <summary>
    ''' Used as the int000 filter in both lookups against t_0010.
    ''' </summary>
    Public lngUID As Integer
    Public intKub As Short
    Public strTab As String
    Public strGroup As String
    Public str011 As String
    Public str012 As String
    Public str021 As String
    Public int021 As Short
    Public dat010 As Date
    ''' <summary>
    ''' Load sets it to -1, only the OK button sets 0, and FormClosing puts -1 back on a vetoed
    ''' close, so a caller sees 0 only after an accepted OK.
    ''' </summary>
    Public intCancel As Short   '提出準備Flag,OK:0,Cancel:-1
    Public intChange As Short   'ファイル変更Flag，変更:-1,変更なし:0
#End Region
#Region "ボタン処理"
    '------------------------------------------------------------------------------------------
    '   OKボタンクリック処理()
    '------------------------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Set before Close so that E060B.E060Fun and the caller both see OK. If E060Fun cancels
        ' the close, FormClosing sets it back to -1.
        intCancel = 0
        Close()
    End Sub
    '------------------------------------------------------------------------------------------
    '   キャンセル処理()
    '------------------------------------------------------------------------------------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Leaves intCancel at the -1 set in Load, but the close still goes through FormClosing and
        ' E060B.E060Fun like the OK path.
        Me.Close()
    End Sub
#End Region
#Region "常用処理"
    '------------------------------------------------------------------------------------------
    '   フォームクローズ処理()
    '------------------------------------------------------------------------------------------
    Private Sub E060F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only from the Normal state, so the last normal size and position
        ' survive a close while maximized or minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.E060F_Location = Me.Location
            My.Settings.E060F_Size = Me.Size
        End If
        My.Settings.E060F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
#End Region
#Region "Form1作成"
    Private Sub E060F_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = E060B.E060Fun(Me)
        If e.Cancel Then intCancel = -1
    End Sub
    Private Sub E060F_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If My.Settings.E060F_WindowState = FormWindowState.Normal Then
            ' Comparing a Point with Nothing compares it with (0,0), so a location saved exactly
            ' at the screen origin is treated as never saved and the designer placement stays.
            If My.Settings.E060F_Location = Nothing Then
            Else
                ' Location and size are restored together, and only when ModuB.Screen_Check
                ' returns True for the saved top-left corner.
                If ModuB.Screen_Check(My.Settings.E060F_Location.X, My.Settings.E060F_Location.Y) Then
                    Me.Location = My.Settings.E060F_Location
                    Me.Size = My.Settings.E060F_Size
                End If
            End If
        End If
        ' Applied even when the bounds were skipped, so a saved Maximized or Minimized state still
        ' takes effect.
        Me.WindowState = My.Settings.E060F_WindowState

        ' Assigning True to a Short stores -1 in Visual Basic, so both flags start at -1, meaning
        ' cancel and changed.
        intCancel = True                                                                '提出準備Flag,OK:False,Cancel:True
        intChange = True                                                                'ファイル変更Flag，変更:True,変更なし:False
    End Sub
#End Region
#Region "文字処理"
    '-------------------------------------------------------------------------------
    '   ラジオボタンのクリック処理()
    '-------------------------------------------------------------------------------
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged
        Dim Db As New ADODB_Processing.Recordset
        Dim Rs(1) As ADODB.Recordset
        Dim Ssql As String
        Dim StrD As String = ""

        ComboBox1.Items.Clear()
        ' RadioButton1 takes its name from the free-text box; the other three use their own
        ' caption as the name.
        If RadioButton1.Checked = True Then
            StrD = TextBox1.Text
        ElseIf RadioButton2.Checked = True Then
            StrD = RadioButton2.Text
        ElseIf RadioButton3.Checked = True Then
            StrD = RadioButton3.Text
        ElseIf RadioButton4.Checked = True Then
            StrD = RadioButton4.Text
        End If

        ' First step of a two-step lookup. With intTool = 1 the filter is tin000 = 11, and a
        ' single quote in the name is doubled, so O'Hara is sent as 'O''Hara'.
        Ssql = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND sin000 = 1 " & _
                " AND sin002 = -1 AND vch021 = '" & StrD.Replace("'", "''") & "'"
        '-- レコードセット作成 --
        If Db.Open(My.Settings.ADODB_ConnectionClass, Rs(0), Ssql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' Only the first row of the first result is read; its sin020 value becomes the
                ' sin002 filter of the second query.
                If Not Rs(0).BOF And Not Rs(0).EOF Then
                    Ssql = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND sin002 = " & _
                            Rs(0).Fields("sin020").Value.ToString & " AND sin003 = -1 ORDER BY sin020"
                    '-- レコードセット作成 --
                    If Db.Open(My.Settings.ADODB_ConnectionClass, Rs(1), Ssql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Db.MoveFirst(Rs(1)) Then
                                ' Each vch010 value of the second result is added in sin020 order;
                                ' nothing is added unless Db.MoveFirst succeeds.
                                Do Until Rs(1).EOF
                                    ComboBox1.Items.Add(Rs(1).Fields("vch010").Value)

                                    Rs(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                        Finally
                            Db.Close(Rs(1))
                        End Try
                    Else
                        Call GlobB.Log(2, Db.Exception, EventLogEntryType.Warning)
                    End If
                End If
            Catch ex As Exception
                Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                ' The outer recordset is closed in Finally after the inner one, even when the
                ' inner open or read failed.
                Db.Close(Rs(0))
            End Try
        Else
            ' Open failures are logged as warnings with Db.Exception (codes 4 and 2), and
            ' exceptions thrown while reading are logged as errors (codes 3 and 1).
            Call GlobB.Log(4, Db.Exception, EventLogEntryType.Warning)
        End If

        ' Set even when the lookup failed, e.g. today's long date in the current culture followed
        ' by 施工中.
        ComboBox1.Text = Today.ToLongDateString() & StrD
        ' The form type, kind, author, recipient and issue date fields apply only to 施工中.
        Label4.Visible = RadioButton2.Checked
        Label5.Visible = RadioButton2.Checked
        Label6.Visible = RadioButton2.Checked
        Label7.Visible = RadioButton2.Checked
        Label8.Visible = RadioButton2.Checked
        ComboBox2.Visible = RadioButton2.Checked
        ComboBox3.Visible = RadioButton2.Checked
        ComboBox4.Visible = RadioButton2.Checked
        Panel3.Visible = RadioButton2.Checked
        DateTimePicker1.Visible = RadioButton2.Checked
    End Sub
    '-------------------------------------------------------------------------------
    '   テキストボックスの読込処理()
    '-------------------------------------------------------------------------------
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.GotFocus
        Got_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   テキストボックスの消込処理()
    '-------------------------------------------------------------------------------
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.LostFocus
        Lost_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   TextBox1のテキスト変更時の処理()
    '-------------------------------------------------------------------------------
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim Db As New ADODB_Processing.Recordset
        Dim Rs(1) As ADODB.Recordset
        Dim Ssql As String
        Dim StrT As String = ""

        ' Repeats the radio-button lookup only while the free-text option is selected, so the list
        ' follows each keystroke; label and control visibility are left untouched here.
        If RadioButton1.Checked = True Then
            ComboBox1.Items.Clear()
            StrT = TextBox1.Text

            Ssql = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND sin000 = 1 " & _
                    " AND sin002 = -1 AND vch021 = '" & StrT.Replace("'", "''") & "'"
            '-- レコードセット作成 --
            If Db.Open(My.Settings.ADODB_ConnectionClass, Rs(0), Ssql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If Not Rs(0).BOF And Not Rs(0).EOF Then
                        Ssql = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND sin002 = " & _
                                Rs(0).Fields("sin020").Value.ToString & " AND sin003 = -1 ORDER BY sin020"
                        '-- レコードセット作成 --
                        If Db.Open(My.Settings.ADODB_ConnectionClass, Rs(1), Ssql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If Db.MoveFirst(Rs(1)) Then
                                    Do Until Rs(1).EOF
                                        ComboBox1.Items.Add(Rs(1).Fields("vch010").Value)

                                        Rs(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                                Db.Close(Rs(1))
                            End Try
                        Else
                            Call GlobB.Log(2, Db.Exception, EventLogEntryType.Warning)
                        End If
                    End If
                Catch ex As Exception
                    Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    Db.Close(Rs(0))
                End Try
            Else
                Call GlobB.Log(4, Db.Exception, EventLogEntryType.Warning)
            End If

            ' Each keystroke overwrites ComboBox1's text with today's long date followed by the
            ' typed text, replacing anything the user entered there.
            ComboBox1.Text = Today.ToLongDateString() & StrT
        End If
    End Sub
    '-------------------------------------------------------------------------------
    '   コンボボックスの読込処理()
    '-------------------------------------------------------------------------------
    Private Sub ComboBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ComboBox1.GotFocus, ComboBox2.GotFocus, ComboBox3.GotFocus, ComboBox4.GotFocus
        Got_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   コンボボックスの消込処理()
    '-------------------------------------------------------------------------------
    Private Sub ComboBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ComboBox1.LostFocus, ComboBox2.LostFocus, ComboBox3.LostFocus, ComboBox4.LostFocus
        Lost_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   DateTimePicker1の読込処理()
    '-------------------------------------------------------------------------------
    Private Sub DateTimePicker1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePicker1.GotFocus
        Got_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   DateTimePicker1の消込処理()
    '-------------------------------------------------------------------------------
    Private Sub DateTimePicker1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePicker1.LostFocus
        Lost_Focus(sender)
    End Sub
    '-------------------------------------------------------------------------------
    '   DateTimePickerのvalue変更時の処理()
    '-------------------------------------------------------------------------------
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePicker1.ValueChanged
        Dim cal As New System.Globalization.JapaneseCalendar()
        Dim ci As New System.Globalization.CultureInfo("ja-JP")
        Dim dat As Date

        ' Only acts when the shared date format setting contains the era specifier gg.
        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
            ci.DateTimeFormat.Calendar = cal
            ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
            ' sender is late-bound, so Value and CustomFormat are resolved at run time and the
            ' handler assumes it is attached only to a DateTimePicker.
            dat = sender.Value
            ' The era and two-digit year of the picked date are computed with the Japanese
            ' calendar and put in front of the setting from its sixth character on. For a setting
            ' beginning "gg yy", those five characters are replaced by the computed text. Because
            ' the year is fixed text in the format, it is rewritten on every value change.
            sender.CustomFormat = dat.ToString("gg yy", ci) & My.Settings.S100F_date_format.Substring(5)
        End If
    End Sub
#End Region
End Class
