' Settings dialog where a combo box picks one of three modes, indexed buttons run maintenance
' actions, and a typed server name becomes a connection string. Load restores saved placement and
' resets the two public flags. The combo and server-text handlers set intChange to -1, and OK sets
' intCancel to 0, so a caller can read both after closing. S000Fun can veto the close, and the
' placement is saved afterwards.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class S000F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to -1 on load and to 0 only by OK, so any other way of closing leaves -1.
    ''' </summary>
    Public intCancel As Short
    Public intChange As Short

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        ' These checks skip index changes made while the form is inactive or focus is not on a
        ' combo box, so such changes neither toggle controls nor set intChange.
        If Me Is System.Windows.Forms.Form.ActiveForm Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
                ' Mode 0 shows button 5 and label 5, mode 2 shows label 7 and server box 7, and
                ' mode 1 hides all four. Any other index leaves visibility unchanged but still
                ' sets intChange.
                Select Case Combo.SelectedIndex
                    Case 0
                        Command_Renamed(5).Visible = True
                        Label(5).Visible = True
                        Label(7).Visible = False
                        TextBox(7).Visible = False
                    Case 1
                        Command_Renamed(5).Visible = False
                        Label(5).Visible = False
                        Label(7).Visible = False
                        TextBox(7).Visible = False
                    Case 2
                        Command_Renamed(5).Visible = False
                        Label(5).Visible = False
                        Label(7).Visible = True
                        TextBox(7).Visible = True
                End Select

                intChange = -1
            End If
        End If

    End Sub


    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' The control-array index selects the action.
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        Select Case Index
            Case 0 'OK
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
            Case 5 'ﾃﾞｰﾀﾍﾞｰｽの選択
                S000Dat(Me)
            Case 10 'ﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟ
                S000Bak(Me)
            Case 11 'ﾃﾞｰﾀのﾘｽﾄｱ
                S000Res(Me)
            Case 20 '作業領域のｸﾘｱ
                S000Clr()
            Case 30
                S000CompactDatabase(Me)
            Case 40
                If S000MasOut(Me) Then

                End If
            Case 41
                If S000MasIns(Me) Then

                End If
        End Select

    End Sub

    Private Sub S000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' A saved location of 0,0 equals Nothing for a Point, so it is treated as unset.
        If My.Settings.S000F_WindowState = FormWindowState.Normal Then
            '前回起動箇所へ移動

            If My.Settings.S000F_Location <> Nothing Then
                If Screen_Check(My.Settings.S000F_Location.X, My.Settings.S000F_Location.Y) Then
                    Me.Location = My.Settings.S000F_Location
                    Me.Size = My.Settings.S000F_Size
                End If
            End If
        End If

        ' Applied whether or not the bounds were restored.
        Me.WindowState = My.Settings.S000F_WindowState

        intCancel = -1
        intChange = 0
    End Sub

    Private Sub S000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' S000Fun's result alone decides whether the close proceeds.
        Cancel = S000Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub S000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only normal-state bounds are kept, so a maximized or minimized size never replaces them.
        If Me.WindowState = FormWindowState.Normal Then
            '位置の保存
            My.Settings.S000F_Location = Me.Location
            My.Settings.S000F_Size = Me.Size
        End If
        '状態の保存
        My.Settings.S000F_WindowState = Me.WindowState

        My.Settings.Save()
    End Sub

    Private Sub TextBox_TextChanged(ByVal eventsender As System.Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        Dim Index As Short = TextBox.GetIndex(eventsender)
        Dim svr_name As String

        Select Case Index
            Case 7
                ' Text set while the form is hidden is ignored. For server srvA, box 2 gets Data
                ' Source=srvA, and its catalog is project_id followed by "database".
                If Me.Visible Then
                    svr_name = Me.TextBox.Item(Index).Text
                    Me.TextBox.Item(2).Text = "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=" & My.Settings.project_id _
                                                & "database;Data Source=" & svr_name & ";User ID=" & My.Settings.project_id & ";Password=" & My.Settings.database_password
                    intChange = -1
                End If
        End Select

    End Sub
End Class
