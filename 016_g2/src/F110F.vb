''' <summary>
''' Dialog form whose check boxes, combo boxes and two command buttons are control arrays. It
''' records whether the user edited anything (intChange) and whether it was closed with OK
''' (intCancel 0) or any other way (-1), for the caller to read. Load restores the window's state,
''' position and size from My.Settings, and FormClosed saves them back. Every close request first
''' goes through F110Fun, whose result can keep the form open.
''' </summary>
Friend Class F110F
	Inherits System.Windows.Forms.Form
    '---【終了処理】------------------------------------------------------------------------------------------
    Public intCancel As Short   '終了区分（0:キャンセル -1：それ以外）

    '---【状態処理】------------------------------------------------------------------------------------------
    Public intChange As Short   'データ変更状態（0:未変更 -1:変更）

    Public intTool As Short     'ツール区分  （0:画面データによる編集   -1：条件検索データによる編集）

    Public intMode As Short     '初期表示モード（0:画面データによる編集   -1：条件検索データによる編集）

    Public lngUID As Integer    '端末ＵＩＤ

    '--------------------------------------------------------------------------------
    '   名称：変更通知処理
    '--------------------------------------------------------------------------------
    Private Sub Check_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check.CheckedChanged
        Dim Index As Short = Check.GetIndex(eventSender)
        ' Any toggle marks the data as changed; Load clears the flag to 0 at its end, so only
        ' changes made after loading stay recorded.
        intChange = -1
    End Sub


    '--------------------------------------------------------------------------------
    '   名称：変更通知処理
    '--------------------------------------------------------------------------------
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        Dim Index As Short = Combo.GetIndex(eventSender)
        intChange = -1
    End Sub

    '--------------------------------------------------------------------------------
    '   名称：クリック
    '--------------------------------------------------------------------------------
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0 'OKボタン
                ' Only OK sets 0; Cancel and the title-bar close keep the -1 set in Load.
                intCancel = 0
                Me.Close()
            Case 1  'キャンセル
                Me.Close()
        End Select
    End Sub

    '--------------------------------------------------------------------------------
    '   名称：フォームロード処理
    '--------------------------------------------------------------------------------
    Private Sub F110F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'フォーム位置、大きさ設定
        If My.Settings.F110F_WindowState = FormWindowState.Normal Then
            ' For a Point, "= Nothing" compares with (0,0), so a saved location of (0,0) counts as
            ' unset and the designer position is kept.
            If My.Settings.F110F_Location = Nothing Then

            ElseIf ModuB.Screen_Check(My.Settings.F110F_Location.X, My.Settings.F110F_Location.Y) Then
                ' Size is restored only together with a location that passed Screen_Check.
                Me.Location = My.Settings.F110F_Location
                Me.Size = My.Settings.F110F_Size
            End If
        End If
        ' Applied even when bounds were skipped, so a saved Maximized state still opens maximized.
        Me.WindowState = My.Settings.F110F_WindowState

        intCancel = -1
        intChange = 0

    End Sub

    '-------------------------------------------------------------------------------
    ' フォームのいずれのタイミングのクローズでこの関数を通ります。
    '-------------------------------------------------------------------------------
    Private Sub F110F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Returning True cancels the close and leaves the form open, so FormClosed and the
        ' settings save do not run.
        eventArgs.Cancel = F110Fun(Me)
    End Sub


    '-------------------------------------------------------------------------------
    ' 機能      : フォーム状態を保存します。
    '            
    ' 返り値    : なし
    ' 機能説明  : なし
    ' 備考      : なし
    '--------------------------------------------------------------------------------
    Private Sub F110F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in the Normal state; a maximized or minimized close keeps the
        ' previously stored normal bounds.
        If Me.WindowState = FormWindowState.Normal Then
            '通常の状態ならフォーム位置、大きさ設定  
            My.Settings.F110F_Location = Me.Location
            My.Settings.F110F_Size = Me.Size
        End If
        My.Settings.F110F_WindowState = Me.WindowState
        My.Settings.Save()

    End Sub
End Class
