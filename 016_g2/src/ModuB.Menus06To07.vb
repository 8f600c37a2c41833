' Runs two main-menu commands of the N100F main form, plus the helpers they share. menu06 acts on
' My.Settings.N100F_Menu1. System selection (0) and data selection (1) close every other form
' through Form_UnLoad, show a modal selection form, then reopen and reload the data through
' S000B.S000Opn. User-rights change (4) claims a row in s_date before showing the calendar
' settings dialog. menu07 switches the main form between tool and data modes by changing intTool
' and intData, then rebuilds it with N100B.N100Aba. Both commands hand later work to the main form
' by putting a value in Timer_Renamed(1).Tag and enabling that timer.
Imports System.Xml.Serialization
Imports System
Imports System.IO
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar

Partial Module ModuB

    ''' <summary>
    ''' Each branch depends on N100F_Menu1 having been set by the menu before this runs; values
    ''' other than 0, 1 and 4 do nothing.
    ''' </summary>
    Sub menu06()
        Dim strErr1 As String = ""
        Dim intSettings As Short = -1
        ' Late-bound, so the loop over OpenForms below can read Name and pass each form to
        ' Font_Size without a cast.
        Dim X As Object
        '
        Select Case My.Settings.N100F_Menu1
            ' System selection only runs once Form_UnLoad has closed every form except N100F; if a
            ' form refuses to close, nothing here happens.
            Case Is = 0
                'システム選択
                If Form_UnLoad() Then
                    ' When S000F_Next is False, S000B.S000Cls runs before the system form is shown
                    ' again.
                    If My.Settings.S000F_Next = False Then
                        S000B.S000Cls()
                    Else
                    End If
                    ' システムフォームを開いた
                    Dim frmS000 As New S000F
                    S000B.S000Sho(frmS000)

                    ' An intCancel of 0 is treated as the system form closing normally; any other
                    ' value takes the cancel path further down.
                    If frmS000.intCancel = 0 Then
                        ' システムフォーム正常終了
                        If S000B.S000Opn(strErr1) = False Then
                            '読込中断
                            frmS000 = Nothing

                            ' データオープンしてない
                            Beep()
                            ' MessageBox.Show returns a DialogResult, so Yes arrives as 6 and No
                            ' as 7. The result is kept in Q000F_Action before it is tested.
                            My.Settings.Q000F_Action = MessageBox.Show("データをオープンできません。システム設定してください。" & vbNewLine & vbNewLine & strErr1, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            Select Case My.Settings.Q000F_Action
                                ' Yes rebuilds the menu from the five current N100F_Menu settings;
                                ' No ends the whole application at once with End.
                                Case Is = 6
                                    'メニューの項目と処理を初期に戻す
                                    With My.Settings
                                        Call ModuB.menu_Events(.N100F_Menu0, .N100F_Menu1, .N100F_Menu2, .N100F_Menu3, .N100F_Menu4)
                                    End With
                                Case Is = 7
                                    End
                                Case Else
                                    Call GlobB.ErM("予期しないセレクト条件　act=のため Case Else が実行されました。  挿入番号[ 9][modub][main]", 0)
                            End Select
                        Else
                            ' With N100F_Menu3 at -1, the opened data is loaded in full: progress
                            ' bar, SQL_SET, WorkNo, then the main form's masters and toolbar are
                            ' rebuilt.
                            If My.Settings.N100F_Menu3 = -1 Then   '+++++ ユーザー権限 +++++++++++++++
                                '-----------------------------
                                Call ModuB.PBar(-1, 3, "データ設定更新中")
                                Call ModuB.PBar(4, 0, "")
                                '　データの読込
                                Call SQL_SET()
                                Call ModuB.PBar(4, 0, "")
                                Call ModuB.WorkNo()
                                If S000SetDataPathName() Then
                                End If

                                ' The main form's Tag is cleared after its masters are reloaded
                                ' and before N100Tool redraws the toolbar from its current intTool
                                ' and intData.
                                Call N100B.N100AbaMas(My.Forms.N100F)
                                My.Forms.N100F.Tag = ""
                                Call N100B.N100Tool(My.Forms.N100F, My.Forms.N100F.intTool, My.Forms.N100F.intData)

                                ' Timer work and temp cleanup only happen when the main form has
                                ' no MDI children open.
                                If My.Forms.N100F.MdiChildren.Count = 0 Then
                                    ' The main form's timer is given the system form's window
                                    ' handle as an Int32 in its Tag, then enabled so its handler
                                    ' can pick it up.
                                    My.Forms.N100F.Timer_Renamed(1).Tag = frmS000.Handle.ToInt32
                                    My.Forms.N100F.Timer_Renamed(1).Enabled = True
                                    '全てのファイルを削除する
                                    Dim file As String
                                    ' Deletes every file directly under
                                    ' %TEMP%\Manufacturer\ProductName, leaving subfolders alone.
                                    ' Files are removed permanently rather than sent to the
                                    ' Recycle Bin. GetFiles throws if the folder does not exist.
                                    ' FileIO.FileSystem itself: Mono's My.Computer.FileSystem.DeleteFile with a UIOption deletes a folder of that name.
                                    For Each file In My.Computer.FileSystem.GetFiles(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                                        FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                    Next
                                End If

                                Call ModuB.PBar(4, 0, "")
                                Call ModuB.PBar(1, 0, "")
                            Else
                                ' オープン 
                                '-----------------------------
                                If S000SetDataPathName() Then
                                End If
                                If My.Forms.N100F.MdiChildren.Count = 0 Then
                                    My.Forms.N100F.Timer_Renamed(1).Tag = frmS000.Handle.ToInt32
                                    My.Forms.N100F.Timer_Renamed(1).Enabled = True

                                    '全てのファイルを削除する
                                    Dim file As String
                                    ' Same top-level cleanup of the application's temp folder as
                                    ' in the user-rights branch above.
                                    For Each file In My.Computer.FileSystem.GetFiles(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                                        FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                    Next

                                End If
                            End If
                        End If
                    Else
                        ' After a cancel, an N100F_Menu4 of -1 ends the application; otherwise the
                        ' existing data is reopened and kept on screen.
                        If My.Settings.N100F_Menu4 = -1 Then
                            End
                        Else
                            '読込中断　２回目以降の起動
                            'データの読み込み
                            If S000B.S000Opn(strErr1) = False Then
                                '読込中断
                                frmS000 = Nothing
                                '　ここは通らない  この時点でシステムオプションを通ってるため
                                ' データオープンしてない
                                Beep()
                                My.Settings.Q000F_Action = MessageBox.Show("データをオープンできません。システム設定してください。" & vbNewLine & vbNewLine & strErr1, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                Select Case My.Settings.Q000F_Action
                                    Case Is = 6
                                        'メニューの項目と処理を初期に戻す
                                        With My.Settings
                                            Call ModuB.menu_Events(.N100F_Menu0, .N100F_Menu1, .N100F_Menu2, .N100F_Menu3, .N100F_Menu4)
                                        End With
                                    Case Is = 7
                                        End
                                    Case Else
                                        Call GlobB.ErM("予期しないセレクト条件　act=のため Case Else が実行されました。  挿入番号[ 9][modub][main]", 0)
                                End Select
                            Else
                                'データをオープンしている　　前のデータも表示されてる
                                If My.Forms.N100F.MdiChildren.Count = 0 Then
                                    ' Here the handle comes from My.Forms.S100F, the default
                                    ' instance of the data form, not from the system form that was
                                    ' cancelled.
                                    My.Forms.N100F.Timer_Renamed(1).Tag = My.Forms.S100F.Handle.ToInt32
                                    My.Forms.N100F.Timer_Renamed(1).Enabled = True

                                    '全てのファイルを削除する
                                    Dim file As String
                                    For Each file In My.Computer.FileSystem.GetFiles(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                                        FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                    Next
                                Else
                                End If
                            End If
                        End If
                    End If
                    ' Only the local reference is dropped here; the form was already shown and
                    ' closed by S000Sho.
                    frmS000 = Nothing
                End If

            ' Data selection follows the same close, show and reload pattern, but uses the S100F
            ' data form and N100Ini and N100Mode.
            Case Is = 1
                'データ選択
                If Form_UnLoad() Then
                    Dim frmS100 As New S100F
                    ' データフォームを開いた
                    S100B.S100Sho(frmS100)

                    ' On a normal close, the main form is reinitialised and its mode reapplied,
                    ' and Font_Size is applied to every other open form.
                    If frmS100.intCancel = 0 Then
                        ' データフォーム正常終了
                        N100B.N100Ini(My.Forms.N100F)
                        N100B.N100Mode(My.Forms.N100F, My.Forms.N100F.intMode)
                        For Each X In My.Application.OpenForms
                            If X.Name <> "N100F" Then
                                ModuB.Font_Size(X)
                            End If
                        Next
                    End If
                    ' データフォームを閉じた
                    If frmS100.intCls = -1 Then   '+++++ ユーザー権限 +++++++++++++++
                        '// データを開いていない状態

                        My.Forms.N100F.blnStart = False
                        ' Passing Nothing discards any error text. If the data cannot be opened,
                        ' the menu is reduced so only system selection stays usable.
                        If S000B.S000Opn(Nothing) = False Then
                            ' データがない ---メニュー----　ｼｽﾃﾑ選択のみ有効
                            '/----- メニューの色を灰色に -------
                            My.Settings.N100F_Menu0 = 6
                            ' The menu is reset to 6, 0, 0, -1, -1, and menu_Events applies those
                            ' five values at once.
                            My.Settings.N100F_Menu1 = 0
                            My.Settings.N100F_Menu2 = 0
                            My.Settings.N100F_Menu3 = -1
                            My.Settings.N100F_Menu4 = -1

                            With My.Settings
                                Call ModuB.menu_Events(.N100F_Menu0, .N100F_Menu1, .N100F_Menu2, .N100F_Menu3, .N100F_Menu4)
                            End With
                        Else
                            ' Data-select reloading uses a progress count of 2 rather than the 3
                            ' used for system selection, with the same SQL_SET and WorkNo steps.
                            Call ModuB.PBar(-1, 2, "データ設定更新中")
                            Call ModuB.PBar(4, 0, "")

                            Call ModuB.SQL_SET() '　データの読込
                            Call ModuB.WorkNo()
                            If My.Forms.N100F.MdiChildren.Count = 0 Then
                                My.Forms.N100F.Timer_Renamed(1).Tag = frmS100.Handle.ToInt32
                                My.Forms.N100F.Timer_Renamed(1).Enabled = True
                            End If
                            Call ModuB.PBar(4, 0, "")
                            Call ModuB.PBar(1, 0, "")
                        End If
                    Else
                        ' Even when intCls is not -1, the timer is armed with the data form's
                        ' handle if no MDI child is open.
                        If My.Forms.N100F.MdiChildren.Count = 0 Then
                            My.Forms.N100F.Timer_Renamed(1).Tag = frmS100.Handle.ToInt32
                            My.Forms.N100F.Timer_Renamed(1).Enabled = True

                        End If

                    End If
                    frmS100 = Nothing
                End If
            Case Is = 4
                '------------------------------------------------------
                '　　ユーザー権限を変更する
                '------------------------------------------------------

                Dim objCom As New ADODB_Processing.Command

                ' User rights use a row in s_date with Nen, Tuki and Niti all 0 as a lock. Its
                ' UserID is empty while free and holds a machine name while held.
                Try

                    objCom.CommandType = ADODB.CommandTypeEnum.adCmdText ''''', テキストコマンドであることを指定
                    ' Single quotes in the machine name are doubled so the name stays inside the
                    ' SQL string literal. The WHERE clause only matches the row while its UserID
                    ' is still empty.
                    objCom.CommandText = "UPDATE s_date SET UserID = '" & Replace(Environment.MachineName, "'", "''") & "' WHERE UserID = '' AND Nen = 0 AND Tuki = 0 AND Niti = 0"

                    ' A True result lets the calendar settings dialog run. False is treated as the
                    ' lock being held by another machine, as the message below says.
                    If objCom.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then

                        ' ShowDialog blocks until the dialog closes, so the lock row stays claimed
                        ' for the whole edit. Dispose then releases the dialog.
                        Dim dlg2 As New calender_setting_form
                        dlg2.ShowDialog()
                        dlg2.Dispose()

                        If My.Forms.N100F.MdiChildren.Count = 0 Then
                            ' Unlike the selection branches, the timer Tag here is 0 rather than a
                            ' form handle.
                            My.Forms.N100F.Timer_Renamed(1).Tag = 0
                            My.Forms.N100F.Timer_Renamed(1).Enabled = True
                        End If

                        Try

                            objCom.CommandType = ADODB.CommandTypeEnum.adCmdText ''''', テキストコマンドであることを指定
                            ' Releases the lock by emptying UserID only where it still holds this
                            ' machine's name, so a row held by another machine is not cleared.
                            objCom.CommandText = "UPDATE s_date SET UserID = '' WHERE UserID = '" & Replace(Environment.MachineName, "'", "''") & "' AND Nen = 0 AND Tuki = 0 AND Niti = 0"

                            If objCom.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                            Else
                                ' The Log numbers 1 to 4 in this branch tell apart the release
                                ' failure, release exception, claim failure and outer exception.
                                Call Log(1, objCom.Exception, EventLogEntryType.Warning)
                            End If

                        Catch ex As Exception
                            '◆エラー処理コード
                            Call Log(2, ex.Message, EventLogEntryType.Error)
                        End Try

                    Else

                        ' On a failed claim, the command's Exception text is logged as a warning
                        ' before the user sees the in-use message.
                        Call Log(3, objCom.Exception, EventLogEntryType.Warning)

                        ' データオープンしてない
                        Beep()
                        MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    End If

                Catch ex As Exception
                    '◆エラー処理コード
                    Call Log(4, ex.Message, EventLogEntryType.Error)
                End Try

        End Select
    End Sub
    ''' <summary>
    ''' For N100F_Menu1 values 0, 1, 5 and 10, intTool and intData are adjusted; for any value,
    ''' N100Aba then redraws the main form.
    ''' </summary>
    Sub menu07()
        '//************************************************************************************************
        '// アプリケーションを初期表示にする
        '//************************************************************************************************
        Select Case My.Settings.N100F_Menu1
            ' In data mode 0 the tool is switched without closing anything. Leaving data mode 1
            ' first requires Form_UnLoad to close the other forms.
            Case Is = 0, 1
                Select Case My.Forms.N100F.intData
                    Case Is = 0
                        My.Forms.N100F.intTool = My.Settings.N100F_Menu1
                        ' The timer is only armed with -1 when its Tag is empty, so a value
                        ' already placed there by another path is not overwritten.
                        If Len(My.Forms.N100F.Timer_Renamed(1).Tag) = 0 Then
                            My.Forms.N100F.Timer_Renamed(1).Tag = -1
                            My.Forms.N100F.Timer_Renamed(1).Enabled = True
                        End If
                    Case Is = 1
                        If Form_UnLoad() Then
                            My.Forms.N100F.intTool = My.Settings.N100F_Menu1
                            My.Forms.N100F.intData = 0
                            If Len(My.Forms.N100F.Timer_Renamed(1).Tag) = 0 Then
                                My.Forms.N100F.Timer_Renamed(1).Tag = -1
                                My.Forms.N100F.Timer_Renamed(1).Enabled = True
                            End If
                        End If
                End Select
            ' Value 5 enters data mode 1 with tool 0; coming from mode 0, this needs every other
            ' form closed first.
            Case Is = 5
                ' 新パレット単価登録
                Select Case My.Forms.N100F.intData
                    Case Is = 0
                        If Form_UnLoad() Then
                            My.Forms.N100F.intTool = 0
                            My.Forms.N100F.intData = 1
                            If Len(My.Forms.N100F.Timer_Renamed(1).Tag) = 0 Then
                                My.Forms.N100F.Timer_Renamed(1).Tag = -1
                                My.Forms.N100F.Timer_Renamed(1).Enabled = True
                            End If
                        End If

                    Case Is = 1
                        My.Forms.N100F.intTool = 0
                        If Len(My.Forms.N100F.Timer_Renamed(1).Tag) = 0 Then
                            My.Forms.N100F.Timer_Renamed(1).Tag = -1
                            My.Forms.N100F.Timer_Renamed(1).Enabled = True
                        End If
                End Select
            ' Value 10 toggles intTool between 0 and 1 in data mode 0. In data mode 1 it returns
            ' to mode 0 with tool 0, and the timer is not touched.
            Case Is = 10
                Select Case My.Forms.N100F.intData
                    Case Is = 0
                        Select Case My.Forms.N100F.intTool
                            Case Is = 0
                                My.Forms.N100F.intTool = 1
                            Case Is = 1
                                My.Forms.N100F.intTool = 0
                        End Select
                    Case Is = 1
                        If Form_UnLoad() Then
                            My.Forms.N100F.intTool = 0
                            My.Forms.N100F.intData = 0
                        End If
                End Select
        End Select

        ' Runs even when Form_UnLoad refused, so the main form is redrawn from whatever intTool
        ' and intData now hold.
        Call N100B.N100Aba(My.Forms.N100F)
    End Sub
    ''' <summary>
    ''' Returns True once N100F is the only open form. Returns False if a form stays open after
    ''' Close, or if an exception is raised (it is logged).
    ''' </summary>
    Function Form_UnLoad() As Boolean
        Dim hHnd As IntPtr
        Dim blnN100F As Boolean

        Try
            ' While this Tag is True, other code can tell that forms are being closed here; the
            ' Finally block always resets it.
            My.Forms.N100F.Timer_Renamed(0).Tag = True
            Do Until blnN100F
                blnN100F = True

                ' Only one form is closed per pass. Exit For then leaves the loop, because closing
                ' changes OpenForms while it is being enumerated.
                For Each X In My.Application.OpenForms

                    If X.Name <> "N100F" Then
                        hHnd = X.Handle
                        X.Close()
                        blnN100F = False
                        Exit For
                    End If
                Next
                ' 全てのフォームを閉じたかを確認
                If blnN100F = False Then
                    ' If the handle just closed is still among the open forms, its close was
                    ' refused, so the routine stops rather than loop forever.
                    For Each X In My.Application.OpenForms
                        If hHnd = X.Handle Then
                            '  閉じれないフォームがある
                            Return False
                        End If
                    Next
                End If
            Loop
            ' Reached when a full pass finds no form other than N100F, leaving blnN100F True.
            Return True
        Catch ex As Exception
            '◆エラー処理コード
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            My.Forms.N100F.Timer_Renamed(0).Tag = ""
        End Try

    End Function
    ''' <summary>
    ''' Checks the button whose index equals intOption. A value of -1 unchecks every button; any
    ''' other value outside LBound..UBound changes nothing.
    ''' </summary>
    Sub Option_Value_Set(ByRef Options As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray, ByRef intOption As Short)
        Try

            Dim Indx As Short
            ' On a match the loop exits at once, so buttons after the matching index are not
            ' visited.
            For Indx = Options.LBound To Options.UBound
                If intOption = Indx Then
                    Options.Item(Indx).Checked = True
                    Exit For
                Else
                    If intOption = -1 Then Options.Item(Indx).Checked = False
                End If
            Next Indx
        Catch ex As Exception
            '◆エラー処理コード
            Call Log(1, ex.Message, EventLogEntryType.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the index of the first checked button, scanning from LBound, or -1 when none is
    ''' checked.
    ''' </summary>
    Function Option_Value_Get(ByRef Options As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray) As Short
        Dim Indx As Short
        Dim intOption As Short = -1

        For Indx = Options.LBound To Options.UBound
            If Options.Item(Indx).Checked Then
                intOption = Indx
                Exit For
            End If
        Next Indx
        Option_Value_Get = intOption
    End Function
    ''' <summary>
    ''' intCheck is a bit mask: bit n drives the box at index n, with every box set either checked
    ''' or unchecked. For example, 5 (binary 101) checks indexes 0 and 2 and clears index 1.
    ''' </summary>
    Sub Check_Value_Set(ByRef Checks As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray, ByRef intCheck As Short)

        Dim Indx As Short
        For Indx = Checks.LBound To Checks.UBound
            ' 2 ^ Indx is a Double, and the And relies on implicit conversion back to an integer.
            ' Any non-zero result counts as True.
            If (intCheck And (2 ^ Indx)) Then
                Checks.Item(Indx).Checked = True
            Else
                Checks.Item(Indx).Checked = False
            End If
        Next Indx
    End Sub
    ''' <summary>
    ''' Inverse of Check_Value_Set: each checked box at index n adds bit 2^n, so boxes 0 and 2
    ''' checked give 1 Or 4 = 5, and none checked gives 0.
    ''' </summary>
    Function Check_Value_Get(ByRef Checks As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray) As Short
        Dim Indx As Short
        Dim intCheck As Short

        For Indx = Checks.LBound To Checks.UBound
            If Checks.Item(Indx).Checked Then
                intCheck = intCheck Or ((2 ^ Indx))
            End If
        Next Indx
        Check_Value_Get = intCheck
    End Function
    ''' <summary>
    ''' Buttons and DateTimePickers keep their colours. A Spread grid gets the active colour on its
    ''' first header row and first row-header column; any other control gets it as BackColor.
    ''' </summary>
    Sub Got_Focus(ByRef Con As Object)
        If TypeOf Con Is System.Windows.Forms.Button Then
        Else
            If TypeOf Con Is System.Windows.Forms.DateTimePicker Then
            Else
                If TypeOf Con Is FpSpread Then
                    ' Con is an Object, so ActiveSheet and the headers are resolved by late
                    ' binding at run time.
                    Con.ActiveSheet.ColumnHeader.Rows(0).BackColor = My.Settings.S100F_Color_Active
                    Con.ActiveSheet.RowHeader.Columns(0).BackColor = My.Settings.S100F_Color_Active
                Else
                    Con.BackColor = My.Settings.S100F_Color_Active
                End If
            End If
        End If
    End Sub

End Module
