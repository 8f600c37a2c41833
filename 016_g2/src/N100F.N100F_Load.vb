' Acts as an MDI main form that routes toolbar clicks to menu handlers and keeps mode, data and
' tool choices in properties whose setters refresh the screen. Load sets the title, icon, images
' and INI data, then picks an initial mode from a bit of Pro_Mode. Shown restores the saved tool
' and data choices, enables a timer by Protect_Type, and then either clears a temp folder or
' passes control to mainNext. A toolbar click turns the button name into five menu numbers in
' settings and picks the form that receives them by scanning the open forms. Closing first closes
' a fixed set of M-series forms.
Partial Friend Class N100F
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------
    '   モデルレス
    '---------------------------------------------------------------------------------
    Private Sub ToolStrip_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t02m0210.ButtonClick, t07m0710.ButtonClick
        'メニュー番号をたとえる
        My.Settings.N100F_Menu0 = Val(Mid(sender.Name, 5, 2))
        ' The name is read as two-digit fields from character 5. For t02m0210, Menu0 is 2 and
        ' Menu1 is 10, and the later fields lie past the eight-character name.
        My.Settings.N100F_Menu1 = Val(Mid(sender.Name, 7, 2))
        My.Settings.N100F_Menu2 = Val(Mid(sender.Name, 9, 2))
        My.Settings.N100F_Menu3 = Val(Mid(sender.Name, 11, 2))
        My.Settings.N100F_Menu4 = Val(Mid(sender.Name, 13, 2))
        '最右のMDI型式の親子フォームを確定
        Dim actForm As Object = Nothing
        ' Starting with this form's own name means that, if no other form changes it, the click
        ' goes to N100Mnu on this form.
        Dim strMena As String = "N100F"
        ' Each other open form may override the target. H, J and T forms, and visible M forms
        ' other than M500F and M900F, clear it and stop the scan. E900F is skipped, and any other
        ' name replaces it, so the last such form in OpenForms order wins.
        For Each actForm In My.Application.OpenForms
            If actForm.Name <> strMena Then
                Select Case Microsoft.VisualBasic.Left(actForm.Name, 1)
                    ' An empty target falls to Case Else below, where the first letter of the form
                    ' that stopped the scan decides the route.
                    Case "H", "J", "T" : strMena = "" : Exit For
                    Case "M"
                        If actForm.Name = "M500F" Then
                        ElseIf actForm.Name = "M900F" Then
                        ElseIf actForm.Visible = True Then
                            strMena = "" : Exit For
                        End If
                    Case "E"
                        If actForm.Name = "E900F" Then
                        Else
                            strMena = actForm.Name
                        End If
                    Case Else : strMena = actForm.Name
                End Select
            End If
        Next
        Select Case strMena
            Case "N100F" : N100Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                            'コマンドボタン
            Case "E000F", "O000F"
                ' The active MDI child takes priority; with none, actForm keeps the form left from
                ' the scan.
                If Not IsNothing(ActiveMdiChild) Then
                    actForm = ActiveMdiChild
                End If
                actForm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, _
                            My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                            '仕入
            Case "E100F", "E200F", "E300F", "E310F", "E400F", "E410F", "E500F" _
                , "F100F", "F102F", "F200F" : actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, _
                                My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                            '入力系(仮)
            Case Else
                ' After Exit For, actForm is the form that stopped the scan, so H, J, M or T here
                ' means such a form was found.
                Dim sttInpTyp As String = Microsoft.VisualBasic.Left(actForm.Name, 1)
                If sttInpTyp = "H" OrElse sttInpTyp = "J" OrElse sttInpTyp = "M" OrElse sttInpTyp = "T" Then
                    actFrm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                Else
                    If Not IsNothing(ActiveMdiChild) Then
                        actForm = ActiveMdiChild
                    End If
                    actForm.Fmnu(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                End If
        End Select
    End Sub
    '---------------------------------------------------------------------------------
    '   処理モード
    '---------------------------------------------------------------------------------
    Public Property intMode() As Object
        Get
            ' The getter only returns the stored value, while the setter also calls N100Mode, so
            ' every assignment redraws the mode, even a repeated one.
            intMode = vintMode
        End Get
        Set(ByVal _Val As Object)
            vintMode = _Val
            N100Mode(Me, vintMode)
        End Set
    End Property
    '---------------------------------------------------------------------------------
    '   データメンテナンス選択ボタン
    '---------------------------------------------------------------------------------
    Public Property intData() As Object
        Get
            intData = vintData
        End Get
        Set(ByVal _Val As Object)
            vintData = _Val
            ' Both the intData and intTool setters call N100Tool with both stored values, so a
            ' change to either refreshes using the other's current value.
            N100Tool(Me, vintTool, vintData)
        End Set
    End Property
    '---------------------------------------------------------------------------------
    '   ツールキット選択ボタン
    '---------------------------------------------------------------------------------
    Public Property intTool() As Object
        Get
            intTool = vintTool
        End Get
        Set(ByVal _Val As Object)
            vintTool = _Val
            N100Tool(Me, vintTool, vintData)
        End Set
    End Property
    '=================================================================================
    '   イベント処理
    '=================================================================================
    '-----------------------------------------------------------------------------
    'ロード処理
    '-----------------------------------------------------------------------------
    Private Sub N100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'タイトル表示
        Me.Text = My.Application.Info.ProductName & " 『 " & User_Name & " 』"
        Me.Icon = My.Resources.ico1001
        '初期イメージ取込処理
        N100Ima(Me)
        'ＩＮＩファイルデータ処理
        N100Ini(Me)
        '入力不可
        If (Pro_Mode And 8) Then
            ' The 8 bit of Pro_Mode selects the mode. For example, 9 And 8 is nonzero, which gives
            ' 1, and 7 And 8 is zero, which gives 2.
            intMode = 1
        Else
            intMode = 2
        End If
        'Aprリセット
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    '-----------------------------------------------------------------------------
    '   画面表示後イベント
    '-----------------------------------------------------------------------------
    Private Sub N100F_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Tag holds "Shown" only while the saved tool and data values are restored through their
        ' setters. After Tag is cleared, N100Tool is called once more.
        Me.Tag = "Shown"
        'Form構成アレイモード（前画面）取得
        intTool = My.Settings.N100F_Tool
        intData = My.Settings.N100F_Data
        N100AbaMas(Me)
        Me.Tag = ""
        N100Tool(Me, vintTool, vintData)
        'セレクト条件
        Select Case Protect_Type
            Case 1 '1:特権ユーザー
            Case 2 '2:社長及び経理者
            Case 3 '3:一般（ログオン可能者）'JOB番号分離
                ' Only type 3 enables timer 2. Values outside 1 to 4 are reported through ErM.
                Timer_Renamed(2).Enabled = True
            Case 4 '4:スーパーバイザー
            Case Else
                ErM("予期しないセレクト条件　act=のため Case Else が実行されました。  挿入番号[ 9][modub][main]", 0)
        End Select
        ' When no next step is saved and no MDI child is open, timer 0 starts with Tag 0 and the
        ' app's temp folder is emptied. Otherwise the saved value goes to mainNext.
        If My.Settings.S000F_Next = False Then
            If Me.MdiChildren.Count = 0 Then
                Timer_Renamed(0).Tag = 0
                Timer_Renamed(0).Enabled = True
                '一時登録ファイル削除
                Dim strFileName As String
                ' Only files at the top level are listed, so subfolders stay. Each file is deleted
                ' permanently rather than sent to the recycle bin.
                For Each strFileName In My.Computer.FileSystem.GetFiles( _
                    System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName, _
                    Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                    ' FileIO.FileSystem itself: Mono's My.Computer.FileSystem.DeleteFile with a UIOption deletes a folder of that name.
                    FileIO.FileSystem.DeleteFile(strFileName, FileIO.UIOption.OnlyErrorDialogs, _
                    FileIO.RecycleOption.DeletePermanently)
                Next
            End If
        Else
            'メイン起動
            Call mainNext(My.Settings.S000F_Next)
        End If
    End Sub
    Private Sub N100F_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '個別終了
        Dim act_Form As Object
        Dim tsn_rtn As Boolean
        ' Closing a form changes OpenForms, so each pass stops after one close and scans again.
        ' The loop ends only when a full pass finds none of the seven listed forms.
        Do While tsn_rtn = False
            tsn_rtn = True
            For Each act_Form In My.Application.OpenForms
                Select Case act_Form.Name
                    Case "M000F", "M010F", "M020F", "M030F", "M040F", "M050F", "M060F"
                        act_Form.Close()
                        tsn_rtn = False
                        Exit For
                End Select
            Next
        Loop

    End Sub

End Class
