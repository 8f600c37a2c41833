''' <summary>
''' Holds the tick-box dialog's state and buttons, and keeps its window bounds across runs in the
''' application settings. intCancel starts at -1 on load, and only the OK button sets it to 0 before
''' closing. The closing handler passes the form to S010B.S010Fun, whose result decides whether the
''' close is cancelled. Two other buttons tick or untick every box by its index name without
''' closing.
''' </summary>
Public Class S010F

    Public intCancel As Short
    Public intChange As Short

    Private Sub S010F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '/**********************************************************************************
        '*     備考：
        '*     日歴：2007/08/07  新規作成
        '*           2008/03/21  .NET化
        '***********************************************************************************/
        Const ROUTINE_NAME As String = "S010F_Closed"
        '
        'ウィンドウ位置の保存
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            '通常のいづれかの状態の場を記録
            My.Settings.S010F_Location = Me.Location
            My.Settings.S010F_Size = Me.Size
        End If
        My.Settings.S010F_WindowState = Me.WindowState
        'ウィンドウ位置の保存（セーブ）
        My.Settings.Save()
        '
    End Sub

    Private Sub S010F_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '
        '/**********************************************************************************
        '*     機能：フォーム終了（QueryUnload)
        '*     返送：
        '*     備考：
        '*     日歴：2007/6/6  新規作成
        '***********************************************************************************/
        '

        e.Cancel = S010B.S010Fun(Me)

    End Sub


    Private Sub S010F_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        '/**********************************************************************************
        '*     機能：フォーム・ロード（Form_Load）
        '*     日歴：2007/6/6  新規作成
        '***********************************************************************************/
        Const ROUTINE_NAME As String = "S010F_Load"
        '
        '前回サイズ・位置
        If My.Settings.S010F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
            If Not My.Settings.S010F_Location = Nothing Then
                'モニタ内にあるか 20100305
                If Screen_Check(My.Settings.S010F_Location.X, My.Settings.S010F_Location.Y) Then
                    Me.Location = My.Settings.S010F_Location
                    Me.Size = My.Settings.S010F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.S010F_WindowState
        '
        Me.intCancel = -1
        Me.intChange = 0
        '
    End Sub

    Private Sub Command_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Renamed.Click

        Dim ctlCheck As CheckBox

        ' The four buttons share this handler, and the index tells them apart.
        Dim intIndex As Short = Command_Renamed.GetIndex(CType(sender, System.Windows.Forms.Button))
        Select Case intIndex
            Case 0
                'OK
                intCancel = System.Convert.ToInt16(False)
                Me.Close()
            Case 1
                'ｷｬﾝｾﾙ
                Me.Close()
            Case 2
                '全設定
                Dim i As Integer
                For i = 0 To LoadArray.Count - 1
                    ctlCheck = CType(Me.Controls.Item(i.ToString), System.Windows.Forms.CheckBox)
                    If ctlCheck Is Nothing Then Continue For
                    ' The integer -1 converts to True here, and 0 below converts to False. Index
                    ' names with no box, such as the default entry of an empty load, are skipped.
                    ctlCheck.Checked = -1
                    ctlCheck = Nothing
                Next
            Case 3
                '全リセット
                Dim i As Integer
                For i = 0 To LoadArray.Count - 1
                    ctlCheck = CType(Me.Controls.Item(i.ToString), System.Windows.Forms.CheckBox)
                    If ctlCheck Is Nothing Then Continue For
                    ctlCheck.Checked = 0
                    ctlCheck = Nothing
                Next
        End Select

    End Sub

End Class
