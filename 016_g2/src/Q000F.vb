' Runs one long operation, chosen by strMode, on this form's UI thread while a second thread shows
' the Q010F stop dialog. On the first activation the form starts that thread and calls the routine
' that matches strMode, passing Me and frm (or frm.frm). When the routine returns, the form aborts
' and joins the thread and then closes itself. My.Settings.Q000F_CyuShi is the only link between
' the two threads: Load clears it, Thread_Show sets it when the dialog ends without OK, and Q010F
' polls it to close.
Option Strict Off
Option Explicit On

Imports ADODB
Public Class Q000F
	Inherits System.Windows.Forms.Form
    Public strMode As String
    Public frm As Object
    Public strException As String
    Public strText As String
    Public ADODBF_ConnectionClass As ADODB.Connection
    Public ADODBT_ConnectionClass As ADODB.Connection
    Public LinkTable As System.Data.DataTable
    '**********************************************************************************
	'	処理名　：中止画面
	'
	'	機能　　：処理中の処理を中止します
    '         ：この画面を呼ぶ場合は、Timer処理の前に
    '         ：My.Settings.Q000F_CyuShi = Falseの処理が必要
	'
	'
	'	備考　　：
	'
	'　作成日　：2008/11/12
	'
	'**********************************************************************************

    Private blnActive As Boolean
    ''' <summary>
    ''' blnActive makes the work run only on the first Activated event, so the routine and the
    ''' dialog thread are never started twice.
    ''' </summary>
    Private Sub Q000F_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        'Threadから呼び出されるとエラーになるので必要？
        If blnActive = False Then
            blnActive = True
            ' Threadを宣言?
            Dim th As New System.Threading.Thread(AddressOf Thread_Show)
            ' 開始します?
            th.Start()

            ' Paint the form now, because this thread is blocked inside the chosen routine until
            ' it returns.
            Me.Refresh()

            ' frm is late-bound under Option Strict Off, so the frm.frm cases throw at run time
            ' unless frm has a frm member; the E000Out mode number differs per code (E000 0, E011
            ' 3, E050 2, E060 4, the rest 1).
            Select Case strMode
                Case "E000"
                    E000B.E000Out(Me, frm, 0, strException)

                Case "E011"
                    E000B.E000Out(Me, frm, 3, strException)

                Case "E050"
                    E000B.E000Out(Me, frm, 2, strException)

                Case "E060"
                    E000B.E000Out(Me, frm, 4, strException)

                Case "E200"
                    E000B.E000Out(Me, frm.frm, 1, strException)

                Case "E300"
                    E000B.E000Out(Me, frm.frm, 1, strException)

                Case "E400"
                    E000B.E000Out(Me, frm.frm, 1, strException)

                Case "E500"
                    E000B.E000Out(Me, frm.frm, 1, strException)

                Case "E900"
                    E900.E900AutoCell(Me, frm)

                Case "F100"
                    E000B.E000Out(Me, frm.frm, 1, strException)

                Case "F110"
                    F100B.F100Syu(Me, frm)

                Case "P100"
                    P100B.P100Cou(Me, frm, strException)

                Case "S100Upd"
                    S100B.S100Upd(Me, frm)

                Case "S100Dat"
                    S100B.S100Dat(Me, frm)

                Case "T000"
                    T000B.T000Out(Me, frm, strException)

                Case "T200Pat"
                    T200B.T200SetMasPatMes(Me)

                Case "T200Kai"
                    T200B.T200SetMasKaiMes(Me)

                Case "T200Mas"
                    T200B.T200SetMasSetMes(Me)

                Case "T200Sub"
                    T200B.T200SetMasSub(Me)

                ' An unknown or empty strMode runs nothing, but the dialog thread is still aborted
                ' and the form still closes.
                Case Else
                    '処理なし

            End Select

            ' Abort raises ThreadAbortException inside Thread_Show, whose catch closes the dialog;
            ' Join waits for that before this form closes.
            th.Abort()
            th.Join()

            Me.Close()
        End If
    End Sub

	''' <summary>
	''' Load runs before the first Activated, so the flag is False before the dialog thread can read
	''' it.
	''' </summary>
	Private Sub Q000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		

        '変数にFalseを設定
        My.Settings.Q000F_CyuShi = False

		' The form sits 150 pixels above the centre; for example, with a working height of 1000
		' and a form height of 200, Top is 500 - 100 - 150 = 250.
		Me.Top = (SystemInformation.WorkingArea.Height / 2) - (Me.Height / 2) - 150
		Me.Left = (SystemInformation.WorkingArea.Width / 2) - (Me.Width / 2)

		ModuB.Font_Size(Me)
	End Sub

    ''' <summary>
    ''' 別スレッド上でダイアログを表示します
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Thread_Show() As Boolean
        ' The dialog is created on the background thread, and ShowDialog runs its own message loop
        ' there.
        Dim showForm As New Q010F
        Try

            ' Closing a modal form through Close returns Cancel, so the button or the timer both
            ' end up setting the flag.
            If (showForm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Else
                '中止ボタン無効
                My.Settings.Q000F_CyuShi = True
            End If


        Catch ex As Threading.ThreadAbortException
            showForm.Close()

        End Try

    End Function
End Class
