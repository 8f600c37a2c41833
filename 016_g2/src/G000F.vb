' Runs a search-condition dialog in which each input control (combo, date, number or text box) is
' paired by index with a checkbox in Check. Editing a control ticks its checkbox, and the checkbox
' state decides whether that condition is used. The search button requires at least one relevant
' box to be ticked, chosen by tab and intData. It then calls G000LstSQL and G000Lst to refill the
' list on frm. intCancel and intChange tell the caller how the dialog ended. Window placement is
' restored from My.Settings on load and saved on close.
Imports g2.ModuB

Partial Friend Class G000F
#Region " 変数 "
    ''' <summary>
    ''' Set to -1 on load and by the end button, and to 0 once the search button is pressed, so
    ''' closing the window any other way still reads as cancelled.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Set to CInt(True), which is -1, by the search button, and to 0 on load and by the end
    ''' button.
    ''' </summary>
    Public intChange As Short
    Public intMode As Short
    Public intTool As Short
    ''' <summary>
    ''' Decides which checkbox group counts as search criteria on the first tab: -1 uses 620, 11 and
    ''' 12; 0 uses 600, 200-201 and 300-301; 1 uses 610, 210-211 and 10. Any other value finds no
    ''' criteria.
    ''' </summary>
    Public intData As Short
    'データ設定フォーム
    Public frm As Object

    Dim NumUD As NumericUpDown 'NumericUpDownの参照コントロール
    ''' <summary>
    ''' Set by a number-box value change and cleared by key-up or mouse-up there; while it is set, a
    ''' double-click does not open the calculator.
    ''' </summary>
    Dim blnNumUD As Boolean    'NumUD コントロールの使用中
#End Region

#Region " GridArray "
    Public GridArray() As Grid_Parameter
    ''' <summary>
    ''' Discards any existing contents and makes elements 0 to intInd; only the element at intInd
    ''' gets its Column array sized, to intColumn + 1 entries.
    ''' </summary>
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        '再定義
        ReDim GridArray(intInd)                 'データ配列設定
        ReDim GridArray(intInd).Column(intColumn) '列情報
    End Sub
    ''' <summary>
    ''' Grows or shrinks the array to intInd while keeping earlier elements, then resizes the Column
    ''' array of the element at intInd only, keeping its entries; calling it with intInd one higher
    ''' each time appends a row.
    ''' </summary>
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        '再定義
        ReDim Preserve GridArray(intInd)                 'データ
        ReDim Preserve GridArray(intInd).Column(intColumn) '列
    End Sub
    'パラメター セット
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GridArray(intInd).Column(intColumn) = GCP
    End Sub
    'パラメター 読込
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GCP = GridArray(intInd).Column(intColumn)
    End Sub
    'パラメターデータの数
    Public Function GridArray_Count() As Integer
        GridArray_Count = GridArray.Count()
    End Function
    'パラメターカラムデータの数
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        GridArray_Column_Count = GridArray(intInd).Column.Count()
    End Function
#End Region

    '入力項目を使用
    Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        ' The checkbox index matches the index or Tag of its paired input control, so one handler
        ' passes the right control to Lost_Focus or Got_Focus.
        Dim Index As Short = Check.GetIndex(sender)
        Select Case Check(Index).Checked
            Case False
                Select Case Index
                    Case 10, 11, 12
                        Lost_Focus(Combo(Index))

                    Case 200
                        Lost_Focus(_ImDate_200)

                    Case 201
                        Lost_Focus(_ImDate_201)

                    Case 210
                        Lost_Focus(_ImDate_210)

                    Case 211
                        Lost_Focus(_ImDate_211)

                    Case 300
                        Lost_Focus(_ImNumber_300)

                    Case 301
                        Lost_Focus(_ImNumber_301)

                    Case 600, 610, 620
                        Lost_Focus(imText(Index))

                End Select

            Case True
                Select Case Index
                    Case 10, 11, 12
                        Got_Focus(Combo(Index))

                    Case 200
                        Got_Focus(_ImDate_200)

                    Case 201
                        Got_Focus(_ImDate_201)

                    Case 210
                        Got_Focus(_ImDate_210)

                    Case 211
                        Got_Focus(_ImDate_211)

                    Case 300
                        Got_Focus(_ImNumber_300)

                    Case 301
                        Got_Focus(_ImNumber_301)

                    Case 600, 610, 620
                        Got_Focus(imText(Index))

                End Select
        End Select
    End Sub

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        ' For indices 10 to 12, Index \ 100 is 0, so Case Else applies: choosing item 0 unticks
        ' the box and any other item ticks it. Results 2 and 3 change nothing; 6 ticks only when
        ' the paired text box is non-empty.
        Dim Index As Short = Combo.GetIndex(eventSender)
        If Combo(Index).SelectedIndex = 0 Then
            Select Case Index \ 100
                Case 2
                Case 3
                Case 6
                Case Else
                    Check(Index).Checked = 0
            End Select
        Else
            Select Case Index \ 100
                Case 2
                Case 3
                Case 6
                    If Len(imText(Index).Text) > 0 Then
                        Check(Index).Checked = 1
                    End If
                Case Else
                    Check(Index).Checked = 1
            End Select
        End If
    End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Dim intInd As Short
        Dim strMsg As String = ""
        Dim intFlag As Short = 0

        Select Case Index
            Case 0  '検索実行
                ' Opens the progress bar, which is closed again after both the search and the
                ' no-criteria branch.
                PBar(0, 0, "")

                '抽出条件の確認
                Select Case Me.TabControl1.SelectedIndex
                    Case 0
                        Select Case intData
                            Case -1    '作業指示内容
                                If Check(620).Checked = True Then intFlag = -1
                                For intInd = 11 To 12
                                    If Check(intInd).Checked = True Then intFlag = -1
                                Next intInd

                            Case 0 '入金伝票
                                If Check(600).Checked = True Then intFlag = -1
                                For intInd = 200 To 201
                                    If Check(intInd).Checked = True Then intFlag = -1
                                Next intInd
                                For intInd = 300 To 301
                                    If Check(intInd).Checked = True Then intFlag = -1
                                Next intInd

                            Case 1 '仕入伝票
                                If Check(610).Checked = True Then intFlag = -1
                                For intInd = 210 To 211
                                    If Check(intInd).Checked = True Then intFlag = -1
                                Next intInd

                                If Check(10).Checked = True Then intFlag = -1
                        End Select

                    ' The second tab always counts as having criteria.
                    Case 1
                        intFlag = -1
                End Select

                ' These are set even when no criteria are found, so pressing search at least once
                ' marks the dialog as not cancelled.
                intCancel = 0
                intChange = CInt(True)

                If intFlag = -1 Then
                    ' strMsg starts empty and is handed to G000LstSQL before being passed to
                    ' G000Lst.
                    G000LstSQL(Me, intMode, intData, strMsg)
                    '一覧に追加する
                    frm.ListView(0).Items.Clear()
                    G000Lst(Me, intTool, intMode, strMsg, Nothing)
                Else
                    Call Beep()
                    MessageBox.Show("検索項目がありません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                PBar(1, 0, "") 'プログレスバー Close

            Case 1  '検索終了
                intCancel = -1
                intChange = 0
                Close()


        End Select

    End Sub

    Private Sub G000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '******************************
        '位置とサイズを復元します
        '******************************
        If My.Settings.G000F_WindowState = FormWindowState.Normal Then '最大化されていない場合
            ' Nothing here is the unsaved default; Screen_Check keeps a stored position from being
            ' applied when it is off screen.
            If My.Settings.G000F_Location <> Nothing Then '初期値ではない場合
                '画面内にいるか調べてから
                If Screen_Check(My.Settings.G000F_Location.X, _
                                My.Settings.G000F_Location.Y) Then
                    Me.Location = My.Settings.G000F_Location
                    Me.Size = My.Settings.G000F_Size
                End If
            End If
        End If

        ' Applied after the bounds so a maximized form still has its normal-state bounds behind
        ' it.
        Me.WindowState = My.Settings.G000F_WindowState

        intCancel = -1
        intChange = CInt(False)

    End Sub
    Private Sub G000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A nonzero result from G000Fun cancels the close and keeps the form open.
        eventArgs.Cancel = G000Fun(Me) <> 0

    End Sub

    Private Sub G000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '*****************************
        '位置とサイズを記憶します
        '*****************************
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.G000F_Location = Me.Location
            My.Settings.G000F_Size = Me.Size
        End If
        My.Settings.G000F_WindowState = Me.WindowState

        My.Settings.Save()

    End Sub
    Private Sub ImDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImDate_200.ValueChanged, _ImDate_201.ValueChanged, _ImDate_210.ValueChanged, _ImDate_211.ValueChanged
        ' The Tag holds the index of the paired checkbox; the late-bound Checked value of the
        ' sender is copied onto it.
        Dim Index As Short = sender.tag
        If sender.Checked = False Then
            Check(Index).Checked = False
        Else
            Check(Index).Checked = True
        End If
    End Sub

    Private Sub ImDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImDate_200.GotFocus, _ImDate_201.GotFocus, _ImDate_210.GotFocus, _ImDate_211.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImDate_200.LostFocus, _ImDate_201.LostFocus, _ImDate_210.LostFocus, _ImDate_211.LostFocus
        ' Lost_Focus is skipped while the paired checkbox is ticked.
        If Check(sender.tag).Checked = False Then Lost_Focus(sender)
    End Sub


    Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImNumber_300.DoubleClick, _ImNumber_301.DoubleClick
        If blnNumUD = False Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
     Handles _ImNumber_300.KeyUp, _ImNumber_301.KeyUp
        ' Any key release clears the value-change flag; F4 opens the calculator on this box even
        ' if a double-click would be blocked.
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub


    Private Sub ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
     Handles _ImNumber_300.MouseUp, _ImNumber_301.MouseUp
        blnNumUD = False
    End Sub
    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImNumber_300.ValueChanged, _ImNumber_301.ValueChanged
        Dim Index As Short = sender.tag
        ' Any change of value ticks the paired checkbox and sets blnNumUD until the next key-up or
        ' mouse-up.
        Check(Index).Checked = True
        blnNumUD = True
    End Sub

    Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImNumber_300.GotFocus, _ImNumber_301.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImNumber_300.LostFocus, _ImNumber_301.LostFocus
        If Check(sender.tag).Checked = False Then Lost_Focus(sender)
    End Sub
    Private Sub imText_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imText.TextChanged
        Dim Index As Short = imText.GetIndex(eventSender)
        ' Empty text unticks the paired box and any text ticks it; the 0 and 1 are converted to
        ' False and True.
        If Len(eventSender.Text) = 0 Then
            Check(Index).Checked = 0
        Else
            Check(Index).Checked = 1
        End If
    End Sub

    Private Sub ImText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _ImText_600.LostFocus, _ImText_610.LostFocus, _ImText_620.LostFocus
        Dim Index As Short = imText.GetIndex(sender)
        If Check(Index).Checked = False Then Lost_Focus(sender)
    End Sub

    Private Sub ImText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles _ImText_600.GotFocus, _ImText_610.GotFocus, _ImText_620.GotFocus
        Got_Focus(sender)
    End Sub
    Private Sub TDBGrid_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles _TDBGrid_0.Change
        ' The last row is labelled "*" as the entry row. Editing it clears the label, appends one
        ' unbound row and labels the new last row. With RowCount 5, an edit in row 4 gives
        ' RowCount 6 and "*" on row 5.
        If e.Row = sender.ActiveSheet.RowCount - 1 Then
            If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                sender.ActiveSheet.SetRowLabel(e.Row, 0, Nothing)
                sender.ActiveSheet.AddUnboundRows(sender.ActiveSheet.RowCount, 1)
                '行見出し
                sender.ActiveSheet.SetRowLabel(sender.ActiveSheet.RowCount - 1, 0, "*")
            End If
        End If
    End Sub
    Private Sub TDBGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub TDBGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TDBGrid_0.LostFocus
        ' Unlike the other inputs, the grid calls Lost_Focus without checking any checkbox.
        Lost_Focus(sender)
    End Sub

    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        ' NumUD must already have been set by ImNumber_DoubleClick or the F4 key-up. Cell (0,0) of
        ' the first sheet holds the calculated value, and the sender is then removed from NumUD's
        ' Controls.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0) 'データ
        NumUD.Controls.Remove(sender)  'コントロール消去
    End Sub
End Class
