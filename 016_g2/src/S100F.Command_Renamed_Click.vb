' Runs the settings form. A button control array dispatches by index to cancel or close, a full
' reset of stored settings, entry of an encrypted system password, colour and font pickers for
' labels, and confirmed delete, update and check jobs. Every edit sets intChange to -1, and
' intCancel stays -1 from Load unless the cancel button sets it to 0. Load restores the saved
' window placement, closing lets S100B.S100Fun veto, and Closed saves placement and releases Excel
' COM objects. The NumericUpDown handlers share NumUD and blnNumUD so a double-click or F4 opens
' the calculator from ModuB.Load_Calc, and newSSNum_Change writes its result back.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class S100F
	Inherits System.Windows.Forms.Form

	Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
		' The position of the clicked button in the control array picks the branch below; numbers
		' with no Case, such as 30, do nothing.
		Dim Index As Short = Command_Renamed.GetIndex(eventSender)
		Dim Response As Short

        ' These hold the install values read from the registry so they can be written back after
        ' the key tree is wiped during a reset.
        Dim strPath As String = ""
        Dim strSys As String = ""
        Dim strData As String = ""
        Dim strExtra As String = ""

        Response = -1
		
		Select Case Index
			Case 0 'キャンセル
				' Marks the close as a cancel; Load starts intCancel at -1, so every other way of
				' closing leaves it at -1.
				intCancel = 0
				Me.Close()
			Case 1
				' Closes without touching intCancel, so it keeps the -1 set in Load.
				Me.Close()
			Case 2
                Beep()
                ' Button2 makes No the default. The DialogResult is kept as a Short and compared
                ' with MsgBoxResult, which works because both enums use 6 for Yes and 7 for No.
                My.Settings.Q000F_Action = CShort(System.Windows.Forms.MessageBox.Show("環境設定の内容や、ｳｨﾝﾄﾞｳの表示位置、ｳｨﾝﾄﾞｳの大きさなどの情報全てを、初期の状態に戻します。" & vbCr & vbCr & "よろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        ' The step count passed here matches the PBar(4, ...) calls that follow:
                        ' five in this branch, three in case 10 and two in cases 41 and 60, each
                        ' closed by PBar(1, ...).
                        Call ModuB.PBar(-1, 5, "初期の状態に戻し中")
                        Call ModuB.PBar(4, 0, "")
                        Call N100B.N100End()
                        ' DataPath, DataSystem and Path are read before DeleteSubKeyTree removes
                        ' the whole product key; without this, the reset would also lose where the
                        ' data and system live.
                        strData = My.Computer.Registry.GetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "DataPath", "")
                        strSys = My.Computer.Registry.GetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "DataSystem", "")
                        strPath = My.Computer.Registry.GetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "Path", "")
                        ' Removes the product key and everything under it in HKEY_LOCAL_MACHINE;
                        ' it throws if the key does not exist, and nothing here catches that.
                        My.Computer.Registry.LocalMachine.DeleteSubKeyTree( _
                                "Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id)
                        ' SetValue recreates the deleted key, and only these three values are
                        ' restored into it.
                        My.Computer.Registry.SetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "DataPath", strData)
                        My.Computer.Registry.SetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "DataSystem", strSys)
                        My.Computer.Registry.SetValue( _
                                "HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & _
                                My.Application.Info.ProductName & GlobB.System_Id, "Path", strPath)
                        Call ModuB.PBar(4, 0, "")

                        ' Reset puts every user setting back to its default, including the window
                        ' placement restored in Load and the UpdateRequired flag cleared on the
                        ' next line.
                        My.Settings.Reset()
                        My.Settings.UpdateRequired = False
                        Call ModuB.PBar(4, 0, "")
                        ' The >= 1 test only matches when the placeholder comes after position 0.
                        ' For example, "Provider=...;Data Source=|DataDirectory|\x.accdb" matches,
                        ' and the string is rebuilt to point at
                        ' CommonApplicationData\Manufacturer\ProductName\ with project_id +
                        ' "database.accdb" as the file name.
                        If My.Settings.ADODB_ConnectionString_0.IndexOf("|DataDirectory|") >= 1 Then
                            strData = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & _
                                                "\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName
                            My.Settings.ADODB_ConnectionString_0 = _
                                    "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strData & "\" & _
                                            My.Settings.project_id & _
                                            "database.accdb;" & "Jet OLEDB:Database Password=" & My.Settings.database_password
                        End If
                        Call ModuB.PBar(4, 0, "")

                        Call T000B.T000LstNo()
                        Call ModuB.PBar(4, 0, "")
                        Call ModuB.PBar(1, 0, "")
                        Beep()
                        MessageBox.Show("初期の状態に戻しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Set before closing so that code reading intCls can tell the form closed
                        ' after a reset.
                        intCls = -1
                        Me.Close()

                    Case MsgBoxResult.No
                    Case Else
                        ' With YesNo buttons, only Yes or No come back, so this branch only logs
                        ' an unexpected result.
                        Call GlobB.ErM("予期しないセレクト条件　index=" & Index & "のため Case Else が実行されました。  挿入番号[ 9][s100f][vsebtn_mouseup]", 0)
                End Select
            Case 10 'ｼｽﾃﾑﾊﾟｽﾜｰﾄﾞの入力
                Call ModuB.PBar(-1, 3, "ﾊﾟｽﾜｰﾄﾞ")
                Call ModuB.PBar(4, 0, "")
                ' X000F is the generic input dialog, reused here to enter the machine name and
                ' system password.
                Dim t000fDES3 As FenleTra.Common.SkSecurity.SkSimple3Des
                Dim t000f As X000F
                Dim wsk As Object
                ' The Triple DES helper is keyed with the three ModuB key parts concatenated, and
                ' the same instance both decrypts the stored text and encrypts the new entry.
                t000fDES3 = New FenleTra.Common.SkSecurity.SkSimple3Des(ModuB.Encryption_key0 & ModuB.Encryption_key1 & ModuB.Encryption_key2)
                t000f = New X000F
                t000f.Icon = My.Resources.ico1001
                ' The form goes through an Object variable into Font_Size and is assigned back
                ' afterwards, so any form type can be passed under Option Strict Off and a
                ' replacement returned through the variable is picked up.
                wsk = t000f
                Call ModuB.Font_Size(wsk)
                t000f = wsk
                Call ModuB.PBar(4, 0, "")
                With t000f
                    .Text = "ｼｽﾃﾑﾊﾟｽﾜｰﾄﾞの入力"
                    'ｼｽﾃﾑのパスワードは初期化しない
                    .Lab0 = 1 '該当なしの処理なし
                    ' The first input box always shows this computer's name.
                    .TextBox(0).Text = Environment.MachineName
                    ' TextBox(10) holds ciphertext, and it is decrypted only when non-empty, so an
                    ' empty field opens the dialog blank instead of decrypting an empty string.
                    If TextBox(Index).Text.Length > 0 Then
                        .Txt = t000fDES3.DecryptData(TextBox(Index).Text)
                        .TextBox(1).Text = t000fDES3.DecryptData(TextBox(Index).Text)
                    End If
                End With
                Call ModuB.PBar(4, 0, "")
                Call ModuB.PBar(1, 0, "")

                ' Shown modally (1) with N100F as owner, so the code below runs only after the
                ' dialog closes.
                VB6.ShowForm(t000f, 1, N100F)
                ' Cancel = 0 means the user accepted. An empty entry is stored as empty, and
                ' anything else is stored encrypted, which keeps the non-empty test above
                ' consistent.
                If t000f.Cancel = 0 Then
                    If t000f.Txt.Length = 0 Then
                        TextBox(Index).Text = t000f.Txt
                    Else
                        TextBox(Index).Text = t000fDES3.EncryptData(t000f.Txt)
                    End If
                    intChange = -1
                End If
                ' Drops the reference to the dialog once its result has been copied.
                t000f = Nothing
            Case 11 'クリア
                Call S000B.S000Clr()
            Case 12 'ロード
            Case 13 'セーブ
            Case 20, 21 ': アプリケーションボタン色変更, アプリケーションフォーカスボタン色変更
                ' Uses the shared ColorDialog on N100F, seeded with the label's current colour, so
                ' cancelling leaves the label unchanged.
                With N100F.ColorDialog1
                    .Color = Label(Index).BackColor
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Select Case Index
                            Case 20 ': アプリケーションボタン色変更
                                Label(Index).BackColor = .Color
                            Case 21 ': アプリケーションフォーカスボタン色変更
                                Label(Index).BackColor = .Color
                            Case Else
                                Call GlobB.ErM("予期しないセレクト条件　index=" & Index & "のため Case Else が実行されました。  挿入番号[ 4][s100f][vsebtn_mouseup]", 0)
                        End Select
                        ' Marks a change only when OK was pressed.
                        intChange = -1
                    End If
                End With
            Case 22, 23 ': アプリケーションフォントボタン（大、太字）, （小、細字）
                With N100F.FontDialog1
                    ' Font objects cannot be changed in place, so each VB6 FontChange call returns
                    ' a new Font. These four calls copy the label's bold, italic, name and size
                    ' into the shared dialog before it opens.
                    .Font = VB6.FontChangeBold(.Font, Label(Index).Font.Bold)
                    .Font = VB6.FontChangeItalic(.Font, Label(Index).Font.Italic)
                    .Font = VB6.FontChangeName(.Font, Label(Index).Font.Name)
                    .Font = VB6.FontChangeSize(.Font, Label(Index).Font.SizeInPoints)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' Copies the chosen properties onto the label one at a time; the label's
                        ' other font attributes stay as they were.
                        Label(Index).Font = VB6.FontChangeBold(Label(Index).Font, .Font.Bold)
                        Label(Index).Font = VB6.FontChangeItalic(Label(Index).Font, .Font.Italic)
                        Label(Index).Font = VB6.FontChangeName(Label(Index).Font, .Font.Name)
                        Label(Index).Font = VB6.FontChangeSize(Label(Index).Font, .Font.Size)
                        intChange = -1
                    End If
                End With
            Case 40
                Beep()
                ' The confirmation text comes from Label4(0), and only Yes runs S100B.S100Del
                ' against this form.
                My.Settings.Q000F_Action = CShort(System.Windows.Forms.MessageBox.Show(Label4(0).Text & vbCr & vbCr & "よろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        Call S100B.S100Del(Me)
                    Case MsgBoxResult.No
                End Select
            Case 41
                Beep()
                ' The confirmation text comes from Label4(1); on Yes the work runs inside a Q000F
                ' dialog.
                My.Settings.Q000F_Action = CShort(System.Windows.Forms.MessageBox.Show(Label4(1).Text & vbCr & vbCr & "よろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        Call ModuB.PBar(-1, 2, Me.Command_Renamed(Index).Text & "中")
                        Call ModuB.PBar(4, 0, "")
                        Dim f As New Q000F
                        f.Text = Me.Command_Renamed(Index).Text & "中"
                        ' Q000F is given a mode string and this form as frm, and the success
                        ' message appears only when it returns OK.
                        f.strMode = "S100Upd"
                        f.frm = Me
                        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Beep()
                            MessageBox.Show(Me.Command_Renamed(Index).Text & "しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                        Call ModuB.PBar(4, 0, "")
                        Call ModuB.PBar(1, 0, "")
                    Case MsgBoxResult.No
                End Select
            Case 42
                With N100F.FontDialog1
                    ' Same seeding as cases 22 and 23, but for Label(42).
                    .Font = VB6.FontChangeBold(.Font, Label(Index).Font.Bold)
                    .Font = VB6.FontChangeItalic(.Font, Label(Index).Font.Italic)
                    .Font = VB6.FontChangeName(.Font, Label(Index).Font.Name)
                    .Font = VB6.FontChangeSize(.Font, Label(Index).Font.SizeInPoints)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Label(Index).Font = VB6.FontChangeBold(Label(Index).Font, .Font.Bold)
                        Label(Index).Font = VB6.FontChangeItalic(Label(Index).Font, .Font.Italic)
                        Label(Index).Font = VB6.FontChangeName(Label(Index).Font, .Font.Name)
                        Label(Index).Font = VB6.FontChangeSize(Label(Index).Font, .Font.Size)
                        intChange = -1
                    End If
                End With
            Case 60 ': チェック
                Beep()
                ' The prompt is built from the button's own caption.
                My.Settings.Q000F_Action = CShort(System.Windows.Forms.MessageBox.Show(Me.Command_Renamed(Index).Text & "を実行します。" & vbCr & vbCr & "よろしいですか。", "確認", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        Call ModuB.PBar(-1, 2, Me.Command_Renamed(Index).Text & "中")
                        Call ModuB.PBar(4, 0, "")
                        Dim f As New Q000F
                        f.Text = Me.Command_Renamed(Index).Text & "中"
                        ' Same flow as case 41, but with the "S100Dat" mode and a completion
                        ' message.
                        f.strMode = "S100Dat"
                        f.frm = Me
                        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Beep()
                            MessageBox.Show(Me.Command_Renamed(Index).Text & "を完了しました。", "確認", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Asterisk)
                        End If
                        Call ModuB.PBar(4, 0, "")
                        Call ModuB.PBar(1, 0, "")
                    Case MsgBoxResult.No
                End Select

        End Select

	End Sub
	
	
	Private Sub S100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Left uninitialised, so it equals (0, 0) and serves as the "no saved location" marker for
		' the comparison below.
		Dim Point As System.Drawing.Point
		
		' A saved Minimized or Maximized state skips restoring the bounds; only the WindowState
		' line below applies.
		If My.Settings.S100F_WindowState = FormWindowState.Normal Then
			If My.Settings.S100F_Location = Point Then
				'位置が初期値({0, 0})と一致する場合、
				'何もしない（デフォルト値が使われ、フォームは中央に表示される）
			ElseIf ModuB.Screen_Check(My.Settings.S100F_Location.X, My.Settings.S100F_Location.Y) = True Then
				'保存されていた位置にフォームを表示する
				Me.Location = My.Settings.S100F_Location
				' Size is restored only together with a location that Screen_Check accepts, so an
				' off-screen saved position keeps the default size as well.
				Me.Size = My.Settings.S100F_Size
			Else
				'保存されていた値が既存のスクリーンの外側であればデフォルト値とする
			End If
		End If

		'全体を表示する位置とサイズに設定
		Me.WindowState = My.Settings.S100F_WindowState
		' intChange is cleared last, so change flags raised by controls before Load finishes are
		' not counted as user edits.
		intCancel = -1
		intChange = 0

	End Sub

    Private Sub S100F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The incoming Cancel value is replaced by S100B.S100Fun's result; True keeps the form
        ' open.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        Cancel = S100B.S100Fun(Me)

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub S100F_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'ウィンドウの位置とサイズを保存する
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.S100F_Location = Me.Location
            My.Settings.S100F_Size = Me.Size
        End If
        My.Settings.S100F_WindowState = Me.WindowState
        ' Save writes the placement to disk; without it the values would be lost when the
        ' application exits.
        My.Settings.Save()

        ' Releases the workbook first, then the Workbooks collection, then the Excel application.
        ' Each Finally releases the COM object even if Close or Quit throws, and the log codes 1
        ' to 3 show which step failed.
        If tBookExcel IsNot Nothing Then
            Try
                ' False closes the workbook without saving it.
                tBookExcel.Close(False)
            Catch ex As System.Exception
                Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                Call ModuB.MRComObject(tBookExcel)
            End Try
        End If
        If tBooksExcel IsNot Nothing Then
            Try
                tBooksExcel.Close()
            Catch ex As System.Exception
                Call GlobB.Log(2, ex.Message, EventLogEntryType.Error)
            Finally
                Call ModuB.MRComObject(tBooksExcel)
            End Try
        End If
        If tAppExcel IsNot Nothing Then
            Try
                tAppExcel.Quit()
            Catch ex As System.Exception
                Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                Call ModuB.MRComObject(tAppExcel)
            End Try
        End If

    End Sub

	Private Sub NumericUpDown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _NumericUpDown_41.DoubleClick, _NumericUpDown_45.DoubleClick, _NumericUpDown_49.DoubleClick, _NumericUpDown_46.DoubleClick, _NumericUpDown_100.DoubleClick, _NumericUpDown_55.DoubleClick
        ' ValueChanged sets blnNumUD, so a double-click that also changed the value through the
        ' spin arrows does not open the calculator; KeyUp and MouseUp clear the flag again.
        If blnNumUD = False Then
            ' Remembers which NumericUpDown to update when the calculator result arrives in
            ' newSSNum_Change.
            NumUD = sender
            Call ModuB.Load_Calc(Me, sender)
        End If
	End Sub

    Private Sub NumericUpDown_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _NumericUpDown_41.KeyUp, _NumericUpDown_45.KeyUp, _NumericUpDown_49.KeyUp, _NumericUpDown_46.KeyUp, _NumericUpDown_100.KeyUp, _NumericUpDown_55.KeyUp
        blnNumUD = False
        ' F4 opens the calculator whatever blnNumUD holds.
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Call ModuB.Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub NumericUpDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _NumericUpDown_41.MouseUp, _NumericUpDown_45.MouseUp, _NumericUpDown_49.MouseUp, _NumericUpDown_46.MouseUp, _NumericUpDown_100.MouseUp, _NumericUpDown_55.MouseUp
        blnNumUD = False
    End Sub

    Private Sub NumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _NumericUpDown_41.ValueChanged, _NumericUpDown_45.ValueChanged, _NumericUpDown_49.ValueChanged, _NumericUpDown_46.ValueChanged, _NumericUpDown_100.ValueChanged, _NumericUpDown_55.ValueChanged
        ' Sets the changed flag and blocks the next double-click from opening the calculator.
        intChange = -1
        blnNumUD = True
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        intChange = -1
    End Sub

    Private Sub Option15_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option15.CheckedChanged
        If eventSender.Checked Then
        End If
    End Sub

    Private Sub Option30_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option30.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option30.GetIndex(eventSender)
            ' Only the newly checked button reacts, so switching options marks the form changed
            ' once even though two buttons raise the event.
            intChange = -1
        End If
    End Sub

    Private Sub Option31_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option31.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option31.GetIndex(eventSender)
            intChange = -1
        End If
    End Sub

    Private Sub Option32_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option32.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option32.GetIndex(eventSender)
            intChange = -1
        End If
    End Sub

    Private Sub Option41_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option41.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = Option41.GetIndex(eventSender)
            ' The up-down control is enabled only while the first option in the Option41 group is
            ' checked.
            _NumericUpDown_41.Enabled = Option41(0).Checked
        End If
    End Sub

    Private Sub Option42_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option42.CheckedChanged
        If eventSender.Checked Then
        End If
    End Sub

    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) '入力変更ｄ時
        ' Copies cell (0, 0) of the spread's first sheet into the remembered control; that raises
        ' ValueChanged and sets intChange, and it throws if the value is outside the control's
        ' Minimum to Maximum range.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        ' Removes the spread from NumUD's own Controls collection, so the calculator must be
        ' hosted inside NumUD.
        NumUD.Controls.Remove(sender)
    End Sub
End Class
