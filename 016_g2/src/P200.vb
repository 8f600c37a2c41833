''' <summary>
''' Shows a modal dialog for choosing an export folder, and stores that folder in column tex011 of
''' table t_0020. The row is the one with tin000 = intTool + 10 and int000 = lngUID. P200Sho copies
''' intTool and lngUID from the calling form, loads the stored folder through P200Get, then opens
''' P200F with ShowDialog. Every close request runs P200Fun from FormClosing, which validates the
''' folder on OK, writes it back only after Button3 changed it, and asks for confirmation on a
''' cancel after a change. A True result from P200Fun keeps the dialog open.
''' </summary>
Module P200B
    Public Sub P200Sho(ByRef P200F As P200F, ByRef frm As Object, ByRef strMode As String)
        Try
            ' Progress calls are skipped when the caller is the form named T500F.
            If frm.Name <> "T500F" Then
                Call ModuB.PBar(-1, 3, strMode & " 起動中")
                Call ModuB.PBar(4, 0, "")
            End If

            ' With no saved location the dialog is centred; otherwise P200F_Load restores the
            ' saved position.
            If My.Settings.P200F_Location = Nothing Then
                P200F.StartPosition = FormStartPosition.CenterScreen
            End If

            P200F.Icon = My.Resources.ico1001

            Call ModuB.Font_Size(P200F)

            P200F.Text = P200F.Text & strMode
            If frm.Name <> "T500F" Then
                Call ModuB.PBar(4, 0, "")
            End If

            ' These must be set before P200Get, whose query key is built from them.
            P200F.intTool = frm.intTool
            P200F.lngUID = frm.lngUID

            Call P200Get(P200F)

            ' For T500F, a non-empty strPath on the caller replaces the folder just loaded from
            ' the table.
            If frm.Name = "T500F" Then
                If frm.strPath.Length > 0 Then
                    P200F.Label3.Text = frm.strPath
                End If
            End If

            If frm.Name <> "T500F" Then
                Call ModuB.PBar(4, 0, "")
                Call ModuB.PBar(1, 0, "")
            End If

            P200F.ShowDialog()

        Catch ex As Exception
            ' On any failure the error is logged and the dialog is closed, even if it was never
            ' shown.
            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)

            P200F.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True to cancel the close and keep the dialog open, and False to let it close.
    ''' </summary>
    Public Function P200Fun(ByRef frm As P200F) As Boolean
        Dim Ado As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim RS(0) As ADODB.Recordset

        ' intCancel is 0 only when Button1 started the close; any other close takes the cancel
        ' path.
        If frm.intCancel = 0 Then
            If frm.Label3.Text.Length > 0 Then
                If IO.Directory.Exists(frm.Label3.Text) = True Then
                    ' strPath is set before any database write, so it holds the folder even if the
                    ' write then fails.
                    frm.strPath = frm.Label3.Text
                    ' An unchanged valid folder closes the dialog without touching the table.
                    If frm.intChange = -1 Then
                        ' The key matches P200Get; for intTool 2 and lngUID 57 the row is tin000 =
                        ' 12 AND int000 = 57.
                        strSQL = "SELECT tex011 FROM t_0020 WHERE tin000 = " & (frm.intTool + 10).ToString() & " AND int000 = " & frm.lngUID.ToString()

                        If Ado.Open(My.Settings.ADODB_ConnectionClass, RS(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If RS(0).BOF = False And RS(0).EOF = False Then
                                    RS(0).Fields("tex011").Value = frm.Label3.Text

                                    ' A failed update is cancelled and the dialog stays open, so
                                    ' the user can retry or cancel.
                                    If Ado.Update(RS(0)) = False Then
                                        Call GlobB.Log(1, Ado.Exception, EventLogEntryType.Warning)
                                        Ado.CancelUpdate(RS(0))
                                        Return True
                                    End If
                                Else
                                    ' With no matching row nothing is inserted and the dialog
                                    ' stays open.
                                    Return True
                                End If

                            Catch ex As Exception
                                Call GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                                Return True

                            Finally
                                ' This also runs on every Return inside the Try, so the recordset
                                ' is closed on all paths.
                                Ado.Close(RS(0))

                            End Try
                        Else
                            Call GlobB.Log(3, Ado.Exception, EventLogEntryType.Warning)
                            Return True
                        End If
                    End If
                Else
                    MessageBox.Show("書出先のフォルダがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
            Else
                MessageBox.Show("書出先の指定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If
        Else
            ' A cancel without a change closes at once; after a change the user must confirm, with
            ' No as the default button.
            If frm.intChange = -1 Then
                My.Settings.Q000F_Action = MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                Select Case My.Settings.Q000F_Action
                    Case System.Windows.Forms.DialogResult.Yes
                        '何もしない

                    Case System.Windows.Forms.DialogResult.No
                        ' No keeps the dialog open with the edited folder.
                        Return True
                End Select
            End If
        End If


        Return False
    End Function

    ''' <summary>
    ''' Returns False when the open fails, no row matches or reading throws, and Label3 then keeps
    ''' its prior text.
    ''' </summary>
    Public Function P200Get(ByRef frm As P200F) As Boolean
        Dim Ado As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim RS(0) As ADODB.Recordset

        strSQL = "SELECT tex011 FROM t_0020 WHERE tin000 = " & (frm.intTool + 10).ToString() & " AND int000 = " & frm.lngUID.ToString()

        If Ado.Open(My.Settings.ADODB_ConnectionClass, RS(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If RS(0).BOF = False And RS(0).EOF = False Then

                    ' A NULL column leaves Label3 unchanged but still counts as success.
                    If IsDBNull(RS(0).Fields("tex011").Value) = False Then
                        frm.Label3.Text = RS(0).Fields("tex011").Value
                    End If

                Else
                    Return False
                End If

            Catch ex As Exception
                Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                Return False

            Finally
                Ado.Close(RS(0))

            End Try
        Else
            Call GlobB.Log(2, Ado.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True
    End Function
End Module

''' <summary>
''' intCancel and intChange use -1 for set and 0 for clear; strPath carries the accepted folder back
''' to the caller.
''' </summary>
Public Class P200F
    Public intTool As Short
    Public lngUID As Integer
    Public strPath As String = ""

    Public intCancel As Short
    Public intChange As Short

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This marks the close as OK, so P200Fun validates and saves instead of treating it as
        ' cancel.
        intCancel = 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        intCancel = -1
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        '出力先
        Dim FBD As New FolderBrowserDialog

        With FBD
            .Description = "提出用に作成するファイルの場所を指定してください。"
            .RootFolder = Environment.SpecialFolder.MyComputer
            .SelectedPath = Me.Label3.Text

            If .ShowDialog() = DialogResult.OK Then
                Me.Label3.Text = .SelectedPath
                ' The change flag makes P200Fun write the folder on OK and ask before discarding
                ' it on cancel.
                Me.intChange = -1
            End If

            .Dispose()
        End With
    End Sub

    Private Sub P200F_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved only in the normal state, so a minimized or maximized size never
        ' replaces the stored one.
        If WindowState = FormWindowState.Normal Then
            '正常なら保存

            My.Settings.P200F_Location = Location
            My.Settings.P200F_Size = Size
        End If

        My.Settings.P200F_WindowState = WindowState
        My.Settings.Save()
    End Sub

    Private Sub P200F_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        e.Cancel = P200Fun(Me)
        ' After a refused close this resets to cancel, so a later close not made through Button1
        ' takes the cancel path.
        If e.Cancel = True Then intCancel = -1

    End Sub

    Private Sub P200F_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '最後に終了したときのウィンドウの状態
        If My.Settings.P200F_WindowState = FormWindowState.Normal Then
            '通常なら移動、サイズ復元

            If My.Settings.P200F_Location <> Nothing Then
                ' Position and size are restored only when Screen_Check accepts the saved corner.
                If Screen_Check(My.Settings.P200F_Location.X, My.Settings.P200F_Location.Y) = True Then

                    Me.Location = My.Settings.P200F_Location
                    Me.Size = My.Settings.P200F_Size
                End If
            End If
        End If
        ' The saved window state is applied even when position and size were not restored.
        Me.WindowState = My.Settings.P200F_WindowState

        ' Cancel is the default, so a close from anything but Button1 counts as cancel.
        intCancel = -1
        intChange = 0
    End Sub
End Class
