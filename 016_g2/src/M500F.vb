' Defines a master selection form whose position, size and window state are restored on load and
' saved on close, under one of two groups of saved settings chosen by intSet. While it is open, it
' reaches into other open forms by name through late binding. It checks a radio button on E900F or
' M900F when activated. It refreshes a matching M020F, M040F or M050F when its tab changes. It
' keeps an M060F Excel window placed beside it and shuts that Excel instance down when closing.
Option Strict Off
Option Explicit On
Friend Class M500F
	Inherits System.Windows.Forms.Form
	'======================================================================
	'   機能：  マスター選択
	'   返り値：
	'   機能説明：
	'   備考：
	'======================================================================
	'----------------------------------------------------------------------
	'   変数定義
	'----------------------------------------------------------------------
    Public intCancel As Short             'キャンセル(O:° -1:×)
    ''' <summary>
    ''' Reset to 0 in Load, together with intCancel.
    ''' </summary>
    Public intChange As Short             '選択の変更
    Public intData As Short              'データ
    Public intTool As Short              'ツールバー
    Public intMode As Short              'モード
    Public lngUID As Integer            'ユーザーID
    Public lngMID As Integer            'メニューID
    Public intOut As Short               '出力先(0:ユーザー選択 1:ファイル 2:プリンタ)
    Public intChk As Short               'チェック(0:ユーザー選択 1:する 2:しない)
    Public strNam As String              'シール名
    Public strFile As String             'ファイル名
    Public intDsp As Short
    Public intInd As Short
    ''' <summary>
    ''' Chooses the settings group: 3 uses the M503F_* settings and any other value uses the M500F_*
    ''' settings. It must be set before Load, and Load and FormClosed must see the same value so a
    ''' layout is restored from the group it was saved to.
    ''' </summary>
    Public intSet As Short

    ''' <summary>
    ''' One-shot flag: when True, the next Activated event skips the radio button update, and that
    ''' handler then clears it.
    ''' </summary>
    Public blnFromActivated As Boolean

    ''' <summary>
    ''' Checks the second radio button on the first open E900F or M900F form found. The forms are
    ''' typed Object, so the property access is late bound.
    ''' </summary>
    Private Sub M500F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim x As Object
        If Me.blnFromActivated = False Then
            For Each x In My.Application.OpenForms
                If x.Name = "E900F" Then
                    x.RadioButtonArray(1).Checked = True
                    Exit For
                ElseIf x.Name = "M900F" Then
                    x.RadioButtonArray(1).Checked = True
                    Exit For
                End If
            Next
        End If
        ' Cleared on every activation, so setting the flag suppresses the radio update only once.
        Me.blnFromActivated = False
    End Sub

    ''' <summary>
    ''' Location and size are stored only in the Normal state, so closing while maximized or
    ''' minimized keeps the last normal bounds; the window state itself is always stored.
    ''' </summary>
    Private Sub M500F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'フォームの状態・位置・サイズを記憶する
        Select Case intSet
            Case 3
                If Me.WindowState = FormWindowState.Normal Then
                    My.Settings.M503F_Location = Me.Location
                    My.Settings.M503F_Size = Me.Size
                End If
                My.Settings.M503F_WindowState = Me.WindowState
            Case Else
                If Me.WindowState = FormWindowState.Normal Then
                    My.Settings.M500F_Location = Me.Location
                    My.Settings.M500F_Size = Me.Size
                End If
                My.Settings.M500F_WindowState = Me.WindowState
        End Select
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Tears down the Excel objects held by each M060F form found on this thread. Each step has its
    ''' own Try, so one failing step is logged and the later steps still run.
    ''' </summary>
    Private Sub M500F_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles MyBase.FormClosing
        Dim i As Integer        '汎用カウンタ
        Dim j As Integer        '汎用カウンタ
        Dim Fm As Object
        'エクセル
        Master_Vis(Me)

        'I/J 2016.02.08
        For Each Fm In My.Application.OpenForms
            ' Forms created on another thread are skipped rather than touched across threads.
            If Not (Fm.InvokeRequired) Then
                Select Case Fm.Name
                    ' blnClose is True while the Excel objects are being released and is set back
                    ' to False at the end.
                    Case "M060F"
                        Fm.blnClose = True
                        If Not (Fm.mBooksExcel Is Nothing) Then
                            'エラートラップ
                            Try
                                ' Alerts are turned off first so the later Close calls do not
                                ' raise Excel prompts.
                                Fm.mBooksExcel.Application.DisplayAlerts = False
                            Catch ex As Exception
                                '2015.07.02
                                Log(1, ex.Message, EventLogEntryType.Error)
                            Finally

                            End Try
                        End If

                        If Not (Fm.mAppExcel Is Nothing) Then
                            Try
                                Fm.mAppExcel.ActiveWorkbook.Saved = False
                            Catch ex As Exception
                                '2015.07.02
                                Log(2, ex.Message, EventLogEntryType.Error)
                            Finally

                            End Try
                        End If

                        If Not (Fm.mBookExcel Is Nothing) Then
                            Try
                                ' Closes the workbook with False, so its changes are not saved.
                                Fm.mBookExcel.Close(False)
                            Catch ex As Exception
                                '2015.07.02
                                Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' Placed in Finally so the COM reference is released even when
                                ' Close throws.
                                MRComObject(Fm.mBookExcel)
                            End Try
                        End If

                        If Not (Fm.mBooksExcel Is Nothing) Then
                            Try
                                Fm.mBooksExcel.Close()
                            Catch ex As Exception
                                '2015.07.02
                                Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(Fm.mBooksExcel)
                            End Try
                        End If

                        If Not (Fm.mAppExcel Is Nothing) Then
                            Try
                                ' Master_Close_Object runs before Quit; the reference is then set
                                ' to Nothing so later handlers see no Excel application.
                                Master_Close_Object(Fm.mAppExcel)
                                Fm.mAppExcel.Quit()
                                Fm.mAppExcel = Nothing

                            Catch ex As Exception
                                '2015.07.02
                                Log(5, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' MRComID runs with the form's intID whether or not Quit
                                ' succeeded.
                                MRComID(Fm.intID)
                            End Try
                        End If
                        Fm.blnClose = False
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores the layout from the group selected by intSet, using fixed defaults when none is
    ''' stored or Screen_Check rejects the stored point.
    ''' </summary>
    Private Sub M500F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case intSet
            Case 3
                If My.Settings.M503F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
                    ' Comparing a Point with Nothing tests for (0,0), so a form saved at the
                    ' top-left corner is also given the defaults.
                    If My.Settings.M503F_Location = Nothing Then
                        Me.Location = _
                            New System.Drawing.Point(0, _
                            System.Windows.Forms.SystemInformation.WorkingArea.Height / 3)
                        ' Example with a 1920x1040 working area: location (0, 347) and size (593,
                        ' 693), because 1780/3 and 1040/3*2 are rounded to whole pixels.
                        Me.Size = New System.Drawing.Size(( _
                            System.Windows.Forms.SystemInformation.WorkingArea.Width - 140) / _
                            3, System.Windows.Forms.SystemInformation.WorkingArea.Height / 3 * 2)
                    Else
                        If Screen_Check(My.Settings.M503F_Location.X, _
                        My.Settings.M503F_Location.Y) = True Then
                            Me.Location = My.Settings.M503F_Location
                            Me.Size = My.Settings.M503F_Size
                        Else
                            Me.Location = _
                                New System.Drawing.Point(0, _
                                System.Windows.Forms.SystemInformation.WorkingArea.Height / 3)
                            Me.Size = New System.Drawing.Size(( _
                                System.Windows.Forms.SystemInformation.WorkingArea.Width - 140) / _
                                3, System.Windows.Forms.SystemInformation.WorkingArea.Height / 3 * 2)
                        End If
                    End If
                End If
                ' The stored window state is applied after the bounds, so a maximized form keeps
                ' the stored bounds for its next restore.
                Me.WindowState = My.Settings.M503F_WindowState
            Case Else
                If My.Settings.M500F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
                    If My.Settings.M500F_Location = Nothing Then
                        Me.Location = _
                            New System.Drawing.Point(0, _
                            System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 3)
                        ' The same 1920x1040 area gives location (0, 624) and size (1780, 416), a
                        ' full-width strip over the lower two fifths.
                        Me.Size = New System.Drawing.Size( _
                            System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, _
                            System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 2)
                    Else
                        If Screen_Check(My.Settings.M500F_Location.X, _
                        My.Settings.M500F_Location.Y) = True Then
                            Me.Location = My.Settings.M500F_Location
                            Me.Size = My.Settings.M500F_Size
                        Else
                            Me.Location = _
                                New System.Drawing.Point(0, _
                                System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 3)
                            Me.Size = New System.Drawing.Size( _
                                System.Windows.Forms.SystemInformation.WorkingArea.Width - 140, _
                                System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 2)
                        End If
                    End If
                End If
                Me.WindowState = My.Settings.M500F_WindowState
        End Select
        ' Starts in the cancelled state (-1) and with no change recorded.
        intCancel = -1
        intChange = 0
    End Sub

	''' <summary>
	''' Calls mode_switch with the newly selected tab. It then refreshes the first M020F, M040F or
	''' M050F form whose key matches the selected page's Tag.
	''' </summary>
	Private Sub VSIF_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VSIF.SelectedIndexChanged
		Dim intIndex As Short
		Dim intLoc As Byte
		Dim intTmp As Short
		Dim lngTmp1 As Integer
		Dim lngTmp2 As Integer
		Dim Fm As Object
		
		If eventSender.TabCount > 0 Then
			' intIndex is never assigned here, so mode_switch receives 0 for it.
			Call mode_switch(Me, intIndex, eventSender.SelectedIndex)
			
			For Each Fm In My.Application.OpenForms
				'２回目以降
				Select Case Fm.Name
					Case "M020F"
						' The Tag is read from VSIF(0) at the sender's selected index and must
						' equal bytKub, lngTbl and lngRec joined by carriage returns. For example,
						' "1", CR, "5", CR, "12" matches a form with bytKub 1, lngTbl 5 and lngRec
						' 12. Forms that do not match let the loop continue.
						If VSIF(0).TabPages.Item(eventSender.SelectedIndex).Tag = Fm.bytKub & Chr(13) & Fm.lngTbl & Chr(13) & Fm.lngRec Then
							If Fm.intLoc = True Then
								intLoc = CShort(20)
							Else
								intLoc = CShort(0)
							End If
							' intLoc is 20 or 0 depending on the form's intLoc flag. M020F
							' refreshes grids 0 and 1, each at its active row.
							Call M020Ole(Fm, 0, intLoc, Fm.bytKub, Fm.lngTbl, Fm.lngRec, Fm._TDBGrid_0.Sheets(0).ActiveRowIndex)
							Call M020Ole(Fm, 1, intLoc, Fm.bytKub, Fm.lngTbl, Fm.lngRec, Fm._TDBGrid_1.Sheets(0).ActiveRowIndex)
							Exit For
						End If
					Case "M040F"
						If VSIF(0).TabPages.Item(eventSender.SelectedIndex).Tag = Fm.bytKub & Chr(13) & Fm.lngTbl & Chr(13) & Fm.lngRec Then
							If Fm.intLoc = True Then
								intLoc = CShort(20)
							Else
								intLoc = CShort(0)
							End If
							' M040F refreshes grids 1 and 2 instead.
							Call M040Ole(Fm, 1, intLoc, Fm.bytKub, Fm.lngTbl, Fm.lngRec, Fm._TDBGrid_1.Sheets(0).ActiveRowIndex)
							Call M040Ole(Fm, 2, intLoc, Fm.bytKub, Fm.lngTbl, Fm.lngRec, Fm._TDBGrid_2.Sheets(0).ActiveRowIndex)
							Exit For
						End If
					Case "M050F"
						If VSIF(0).TabPages.Item(eventSender.SelectedIndex).Tag = Fm.bytKub & Chr(13) & Fm.lngTbl & Chr(13) & Fm.lngRec Then
							If Fm.intLoc = True Then
								intLoc = CShort(20)
							Else
								intLoc = CShort(0)
							End If
							' M050F has only grid 0 refreshed.
							Call M050Ole(Fm, 0, intLoc, Fm.bytKub, Fm.lngTbl, Fm.lngRec, Fm._TDBGrid_0.Sheets(0).ActiveRowIndex)
							Exit For
						End If
				End Select
			Next 
		End If
	End Sub

    ''' <summary>
    ''' Keeps the first M060F Excel window docked to the right of this form, but only while that
    ''' window is in the state -4143.
    ''' </summary>
    Private Sub M500F_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Dim Fm As Object
        For Each Fm In My.Application.OpenForms
            Select Case Fm.Name
                Case "M060F"
                    If Not (Fm.mAppExcel Is Nothing) Then
                        If Fm.mAppExcel.WindowState = -4143 Then
                            ' The form's coordinates are scaled by 0.75. For example, Left 100 and
                            ' Width 400 put Excel at 375; Top 200 gives 150, and Height 600 gives
                            ' 450.
                            Fm.mAppExcel.Left = (Me.Left + Me.Width) * 0.75
                            Fm.mAppExcel.Top = Me.Top * 0.75
                            Fm.mAppExcel.Height = Me.Height * 0.75
                        End If
                        Exit For
                    End If
            End Select
        Next
    End Sub

    Private Sub M500F_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

    Private Sub M500F_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
    End Sub

    ''' <summary>
    ''' Repeats the LocationChanged placement so Excel follows this form after a resize as well.
    ''' </summary>
    Private Sub M500F_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Dim Fm As Object
        For Each Fm In My.Application.OpenForms
            Select Case Fm.Name
                Case "M060F"
                    If Not (Fm.mAppExcel Is Nothing) Then
                        If Fm.mAppExcel.WindowState = -4143 Then
                            Fm.mAppExcel.Left = (Me.Left + Me.Width) * 0.75
                            Fm.mAppExcel.Top = Me.Top * 0.75
                            Fm.mAppExcel.Height = Me.Height * 0.75
                        End If
                        Exit For
                    End If
            End Select
        Next
    End Sub

End Class
