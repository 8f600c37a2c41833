' Runs the application's startup work and several shared helpers. These cover an optional
' system-password prompt, finding the data folder and building the connection string, opening the
' database with size and free-space checks, and a license check against an encrypted protect file.
' Application_Startup runs S000Opn, SQL_SET and WorkNo in that order, and each step runs only
' after the previous one succeeds. Its Boolean result and My.Settings.S000F_Next report whether to
' go on and whether the system settings screen was chosen. mainNext, given a continue flag, either
' opens menu 6 through menu_Events or shows the B000F start menu and acts on the choice. Option
' Strict Off allows the late-bound access to open forms held as Object in mainNext.
Option Strict Off
Option Explicit On
Partial Module ModuB

    'ＴＥＭＰテーブル項目

    'オプションテーブル項目

#Region "S000 開始処理"
    '=========================================================
    '   開始処理
    '=========================================================
    Public Function Application_Startup() As Boolean
        ' Defaults to True; only the No answers on the open-failure and free-space prompts return
        ' False, while cancelling the password prompt and Application_Msg can end the process
        ' outright with End.
        Application_Startup = True
        Dim strT100F_P0 As String

        ' The wait cursor stays on for the whole startup and is switched to the default only while
        ' the password dialog is open.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The password prompt appears only when a system password is stored in settings; an empty
        ' setting skips it.
        If Len(My.Settings.S100F_system_password) <> 0 Then
            'パスタイプのテキストボックスにパスワード文字を表示中に、６４ビットPCでフリーズしてしまう不具合の対策 2016.6.17
            Dim s_pa As New FenleTra.Common.SkSecurity.SkSimple3Des(Encryption_key0 & Encryption_key1 & Encryption_key2)
            Dim X_PW As New X000F
            X_PW.Icon = My.Resources.ico1001
            'フォントサイズの設定
            Font_Size(X_PW)
            X_PW.Text = "ｼｽﾃﾑﾊﾟｽﾜｰﾄﾞの入力"
            X_PW.Lab0 = -1
            X_PW.TextBox(0).Text = System.Environment.MachineName
            ' Tx0 receives the plaintext of the stored password, decrypted with the Triple-DES
            ' helper keyed by the three concatenated key parts; the first text box was prefilled
            ' with the machine name.
            X_PW.Tx0 = s_pa.DecryptData(My.Settings.S100F_system_password)
            X_PW.TopMost = True
            System.Windows.Forms.Cursor.Current = Cursors.Default
            X_PW.ShowDialog()
            ' Cancel = 0 continues startup; any other value runs End, which terminates the whole
            ' process at once without returning from this function.
            If X_PW.Cancel = 0 Then

            Else
                'キャンセル時は抜ける
                End
            End If
            X_PW = Nothing
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        End If

        'テーブル呼出し後に編集するテンポラリファイルの読込用変数値を設定する
        Call T000LstNo()

        'NO.2596 データパス区分、共通：COM32 、　 プロ：プロジェクトID ,　2019/08/01
        Dim data_path As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataPath", Nothing)
        '' レジストリにデータパスが設定されていない場合
        If data_path = Nothing Then
            ' Without a DataPath registry value the data folder defaults to the common application
            ' data folder plus manufacturer and product name, ending in a backslash.
            strT100F_P0 = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\"
        Else
            ' A trailing backslash is stripped from the registry value because the connection
            ' string appends one before the file name; for example D:\Data\ becomes D:\Data.
            If data_path.Substring(data_path.Length - 1) = "\" Then
                strT100F_P0 = data_path.Substring(0, data_path.Length - 1)
            Else
                strT100F_P0 = data_path
            End If
        End If

        '' Ver1.9.3 2013/11/22 基本接続文字列の変更(ｼｽﾃﾑﾊﾟｽﾜｰﾄﾞ対応)
        My.Settings.ADODB_ConnectionString_0 = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + strT100F_P0 + "\" + My.Settings.database_filename + ";Jet OLEDB:Database Password=" +
                                                My.Settings.database_password

        'NO.2596 共通フォルダのクリップボード使用 ,2019/10/03
        My.Computer.Clipboard.Clear()

        ' 起動メッセージ
        Dim strStartMsg As String = ""
        'データベースオープン
        My.Settings.S000F_Next = False
        ' S000Opn fills strStartMsg with details when the open fails, and that text is appended to
        ' the failure prompt. S000F_Next was cleared just before, so afterwards it is True only
        ' when the user chose system settings.
        If S000Opn(strStartMsg) Then
            'データレジストリの設定
            Dim strMs As String
            ' SQL_SET runs only after a successful open, and WorkNo only after SQL_SET; a failure
            ' in either goes to Application_Msg, and startup still returns True if the user
            ' answers No there.
            If SQL_SET() Then
                'ワーク領域取得
                If WorkNo() Then
                    '' Ver1.7.7 2012/07/02 起動時にデータベースのサイズチェックを追加
                    Dim Con_Str = New System.Data.Common.DbConnectionStringBuilder()
                    ' The size check takes the path from databaseConnectionString, not from the
                    ' ADODB string built above; backslashes are mapped to the platform separator
                    ' before DbConnectionStringBuilder parses it, and its Data Source key gives
                    ' the file path.
                    Con_Str.ConnectionString = My.Settings.databaseConnectionString.Replace("\", IO.Path.DirectorySeparatorChar)
                    Dim fi As New System.IO.FileInfo(Con_Str("Data Source"))
                    ' The limit is 1024^3 × 1.5 = 1,610,612,736 bytes; the Integer product
                    ' 1,073,741,824 fits before the multiplication by 1.5 makes it a Double.
                    If fi.Length > 1024 * 1024 * 1024 * 1.5 Then ' ﾊﾞｲﾄ
                        Beep()
                        ' Default button is No. On Yes the database is closed with S000Cls and
                        ' S000F_Next is set to True, and startup still continues to the free-space
                        ' check.
                        If MessageBox.Show("注意　データベースのサイズが、１．５ＧＢを超えています、システム設定画面を開いて最適化を実行しますか。", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            'データベースのサイズが、１．５ＧＢを超えている場合はシステム設定画面を開く(最適化ができる)
                            Call S000Cls()
                            My.Settings.S000F_Next = True
                        End If
                    End If

                    ''空き容量チェック( System.IO.DriveInfo(ドライブ名) )
                    Dim di As System.IO.DriveInfo = New System.IO.DriveInfo(System.IO.Path.GetDirectoryName(Con_Str("Data Source")))
                    ' 512 × 1024 × 1024 = 536,870,912 bytes, checked on the drive holding the
                    ' database file; AvailableFreeSpace counts only what the current user may use.
                    If di.AvailableFreeSpace < (1024 * 1024 * 512) Then '' 512MB未満 ?
                        Beep()
                        ' Answering No aborts startup with False; Yes carries on despite the low
                        ' space.
                        If MessageBox.Show("注意　ドライブの空き容量が、５００ＭＢ以下になっています、空き容量を増やしてから実行してください。継続しますか。", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    End If
                Else
                    'ワーク領域を取得できません
                    ' NO.034 2017/11/08 ﾜｰｸ領域を取得できません。「T000WorkN」のフィールドを追加してください。があります エラー出現回数
                    strMs = "ワーク領域を取得できません。"
                    ' Application_Msg may end the process here; if it returns, startup finishes
                    ' with True.
                    Call Application_Msg(strMs)
                End If
            Else
                'データレジストリの異常です。(SQL)
                strMs = "データレジストリの異常です。(SQL)"
                Call Application_Msg(strMs)
            End If
        Else
            Beep()
            ' The answer is kept in Q000F_Action; DialogResult.Yes and No have the values 6 and 7,
            ' the same as vbYes and vbNo, which the Select compares against. DefaultDesktopOnly
            ' shows the box on the active desktop without an owner window.
            My.Settings.Q000F_Action = MessageBox.Show("データをオープンできません。システム設定してください。" & vbCrLf & vbCrLf & strStartMsg, "確認",
                                                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Select Case My.Settings.Q000F_Action
                Case vbYes
                    ' Yes keeps the True result and sets S000F_Next so startup continues toward
                    ' system settings.
                    My.Settings.S000F_Next = True '選択 はい
                Case vbNo
                    Application_Startup = False
                    Exit Function
                Case Else
                    ' Any other result is reported through ErM, and the function still returns
                    ' True.
                    Call ErM("予期しないセレクト条件　act=のため Case Else が実行されました。  挿入番号[ 9][modub][main]", 0)
            End Select
        End If
    End Function
#End Region

#Region "メッセージ"
    '=========================================================
    '   メッセージ
    '       Application_Startup
    '=========================================================
    Sub Application_Msg(ByVal strMsg As String)
        ' Shows the message with a request to contact support; Yes ends the process with End, and
        ' No returns so the caller carries on.
        Beep()
        '-----2014/03/03 ----------------------------------------------- START
        My.Settings.Q000F_Action = MessageBox.Show(strMsg & " サポートに連絡してください。", "確認",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        Select Case My.Settings.Q000F_Action
            Case vbYes
                End
            Case vbNo
        End Select
        '-----2014/03/03 ----------------------------------------------- END
    End Sub
#End Region

#Region "PBar 機能 0:開始 1:終了 2:ﾌｨｰﾙﾄﾞ   MDIFORM1で使用すること"
    '================================================================================
    '       機能　PBar 機能 0:開始 1:終了 2:? 
    '       引数  intM      Short   IN      機能
    '             lngM      Long    IN      MAXへ
    '             strC      String  IN      コメント
    '       備考　MDIFORM1で使用すること
    '================================================================================
    Public Sub PBar(Optional ByRef intM As Short = -1, _
                    Optional ByRef lngM As Integer = 0, _
                    Optional ByRef strC As String = "")
        Const cModuleName As String = "PBar"

        ' Every operation works on N100F's ToolStripProgressBar1; intM selects the operation, and
        ' values outside -1 to 6 do nothing.
        With N100F.ToolStripProgressBar1 'MDIの変更 2016.1.8
            Select Case intM
                ' -1, the default, starts a run: it hides the status label, shows the bar, sets
                ' the wait cursor only if the default one is showing, resets to 0 and shows strC.
                ' The maximum changes only when lngM is strictly above Minimum, so the default
                ' lngM = 0 keeps the previous maximum when Minimum is 0.
                Case -1
                    N100F.ToolStripStatusLabel1.Visible = False
                    .Visible = True
                    If Cursor.Current = Cursors.Default Then '起動時に確認が出てしまい、パーセントが見えない件 2016.8.8
                        Cursor.Current = Cursors.WaitCursor
                    End If
                    .Value = 0
                    N100F._StatusBar_Panel1.Text = strC
                    If lngM > .Minimum Then
                        .Maximum = lngM
                    End If
                ' 0 restarts the bar at 0 without touching the panel text or the maximum.
                Case 0 'LABELの設定
                    N100F.ToolStripStatusLabel1.Visible = False
                    .Visible = True
                    If Cursor.Current = Cursors.Default Then '起動時に確認が出てしまい、パーセントが見えない件 2016.8.8
                        Cursor.Current = Cursors.WaitCursor
                    End If
                    .Value = 0
                ' 1 ends a run by reversing -1: it clears the text, restores the default cursor,
                ' hides the bar and shows the status label again.
                Case 1 '終了
                    N100F._StatusBar_Panel1.Text = ""
                    Cursor.Current = Cursors.Default
                    .Visible = False
                    N100F.ToolStripStatusLabel1.Visible = True
                    .Value = 0
                ' 2 only updates the panel text, for example to label the current step.
                Case 2
                    N100F._StatusBar_Panel1.Text = strC
                ' 3 also accepts lngM equal to Minimum, unlike -1.
                Case 3 'MAXｾｯﾄ
                    If lngM >= .Minimum Then
                        .Maximum = lngM
                    End If
                ' 4 stops at Maximum: with Maximum 3, repeated calls give 1, 2, 3, 3.
                Case 4 '+1
                    If .Value < .Maximum Then
                        .Value = .Value + 1
                    End If
                ' 5 wraps instead: with Maximum 3, repeated calls give 1, 2, 3, 0, 1.
                Case 5 '+1(MAXになったら 0 にする)
                    If .Value < .Maximum Then
                        .Value = .Value + 1
                    Else
                        .Value = 0
                    End If
                ' 6 resets the value only, leaving visibility, text and cursor unchanged.
                Case 6
                    .Value = 0
            End Select
        End With
    End Sub
#End Region

#Region "プロテクトファイルの処理"
    '============================================================================
    '       機能　プロテクトファイルの処理
    '       引数  Return    True:成功 False:失敗
    '             ↑0:失敗 -1:成功
    '       備考
    '       履歴　2012.09.24 ALDETIX-DBに移行
    '             2013.03.06 プロテクトファイルの複合化
    '             2013.10.29 フォルダ変更対応(ProgramData)
    '             2014.03.13 クィックスタートセットアップ対応
    '
    '============================================================================
    Public Function Protect_File() As Short
        ' Returns -1 for success and 0 for failure. Each failure path shows a message and returns
        ' 0, and the outer Catch turns any other exception into 0, so nothing is raised to the
        ' caller.
        Protect_File = -1
        ' Appended to each failure message as the support contact line.
        Dim strGet_A_Message As String = "当社サポート担当までご連絡ください。"

        Try
            ' Pro_Code -999999 skips all file work and fills the license globals with fixed
            ' values: version 3, mode and kind 0, and one-element pro_temp and pro_option arrays
            ' holding 9999 and 999.
            If Pro_Code = -999999 Then   '-999999
                ' クラウド版
                User_Name = "sample cloud user"
                User_Code = "0"
                Pro_Version = 3
                Pro_Mode = 0
                Pro_Kubu = 0
                User_Classification = ""

                ReDim pro_temp(0)
                pro_temp(0).lngDat = 9999

                ReDim pro_option(0)
                pro_option(0).lngDat = 999

            Else
                Dim b_YES_protect As Boolean
                Dim protectTime As DateTime

                ' The source file is project_id followed by protect.dat in the program folder;
                ' without it the check fails. Its last write time decides whether the cached copy
                ' is current.
                b_YES_protect = System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & My.Settings.project_id & "protect.dat")
                If b_YES_protect Then
                    protectTime = System.IO.File.GetLastWriteTime(My.Application.Info.DirectoryPath & "\" & My.Settings.project_id & "protect.dat")
                Else
                    Beep()
                    MessageBox.Show("プロテクトファイル [ " & My.Settings.project_id & "protect.dat ]がありません。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If

                ' The cached copy is kept in the common application data folder under manufacturer
                ' and product, named project_id plus Pro_Code padded to six digits; for example
                ' Pro_Code 1234 gives project_id followed by 001234.dat.
                Dim ff As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\"
                b_YES_protect = System.IO.File.Exists(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")
                '既にプロテクトファイルがある場合は、日付を確認して同じであったら処理しない
                If b_YES_protect Then
                    Dim protectTime2 As DateTime = System.IO.File.GetLastWriteTime(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")
                    ' A cache older than the source is deleted and rebuilt below; one of the same
                    ' age or newer is read directly.
                    If Date.Compare(protectTime2, protectTime) < 0 Then
                        System.IO.File.Delete(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")
                        b_YES_protect = False
                    Else
                        ' ファイルの存在チェック
                        Try
                            ' The cache is decrypted in place using element name
                            ' sk-<project_id>protectfile and a key of project_id plus the three
                            ' key parts. XML_Tree then walks the root, and ret_YES, Pro_Use_Rights
                            ' and Pro_Version are read after it returns.
                            Dim sk_dq As New FenleTra.Common.SkSecurity.SkSecurityXML()
                            Dim xmlDoc As New System.Xml.XmlDocument
                            xmlDoc.PreserveWhitespace = True
                            xmlDoc.Load(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")

                            sk_dq.Decrypt(xmlDoc, "sk-" & My.Settings.project_id & "protectfile", My.Settings.project_id & Encryption_key0 & Encryption_key1 & Encryption_key2)

                            Dim elements As System.Xml.XmlNode = xmlDoc.DocumentElement
                            Dim ret_YES As Boolean = False
                            ' タグセット、データ取得
                            Call XML_Tree(elements, elements, ret_YES)

                            ' A readable cache must grant use rights and report version 3 or
                            ' higher; otherwise the function fails without consulting the source
                            ' file.
                            If ret_YES Then
                                If Not Pro_Use_Rights Then
                                    Beep()
                                    MessageBox.Show("[ " & Pro_Code & " ]は使用権限がありません。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return 0
                                End If
                                If Pro_Version < 3 Then
                                    Beep()
                                    MessageBox.Show("[ " & Pro_Code & " ]はプログラムのバージョンが不正です。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return 0
                                End If
                            Else '削除する
                                ' When ret_YES stays False the cache is deleted and rebuilt from
                                ' the source below.
                                System.IO.File.Delete(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")
                                b_YES_protect = False
                            End If
                            ' Exit Try leaves with b_YES_protect still True, so the rebuild step
                            ' is skipped.
                            Exit Try
                        Catch ex As Exception
                            ' Log code 1 marks a failure reading the cache, 2 a failure building
                            ' it and 3 any other error.
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                            Beep()
                            MessageBox.Show("プロテクトファイルを取得できません。" & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return 0
                        Finally
                        End Try
                    End If
                End If

                ' Rebuild path, reached when no cache existed, it was older than the source, or it
                ' lacked this code's data: the source is decrypted with the same element name and
                ' key and passed through the same checks.
                If b_YES_protect = False Then

                    Try
                        Dim sk_d As New FenleTra.Common.SkSecurity.SkSecurityXML()
                        Dim xmlDoc As New System.Xml.XmlDocument
                        xmlDoc.PreserveWhitespace = True
                        xmlDoc.Load(My.Application.Info.DirectoryPath & "\" & My.Settings.project_id & "protect.dat")

                        sk_d.Decrypt(xmlDoc, "sk-" & My.Settings.project_id & "protectfile", My.Settings.project_id & Encryption_key0 & Encryption_key1 & Encryption_key2)

                        Dim elements As System.Xml.XmlNode = xmlDoc.DocumentElement
                        Dim ret_YES As Boolean = False
                        ' タグセット、データ取得
                        Call XML_Tree(elements, elements, ret_YES)

                        If ret_YES Then
                            If Not Pro_Use_Rights Then
                                Beep()
                                MessageBox.Show("[ " & Pro_Code & " ]は使用権限がありません。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return 0
                            End If
                            If Pro_Version < 3 Then
                                Beep()
                                MessageBox.Show("[ " & Pro_Code & " ]はプログラムのバージョンが不正です。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return 0
                            End If

                            ' The document is re-encrypted under the root element dataroot and
                            ' saved as the cache only after both checks pass, so a failing check
                            ' writes no cache.
                            sk_d.Encrypt(xmlDoc, "dataroot", "sk-" & My.Settings.project_id & "protectfile", My.Settings.project_id & Encryption_key0 & Encryption_key1 & Encryption_key2)
                            xmlDoc.Save(ff & My.Settings.project_id & Pro_Code.ToString("000000") & ".dat")

                        Else
                            Beep()
                            ' A source without an entry for this Pro_Code fails outright, and no
                            ' cache is written.
                            MessageBox.Show("プロテクトファイルに　[ " & Pro_Code & " ]の情報がありません。" & strGet_A_Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return 0
                        End If
                        Exit Try
                    Catch ex As Exception
                        Call Log(2, ex.Message, EventLogEntryType.Error)
                        Beep()
                        MessageBox.Show("プロテクトファイルを作成できません。" & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return 0
                    Finally
                    End Try
                End If
            End If

        Catch ex As Exception
            ' Exceptions outside the inner blocks, such as from reading file times or deleting an
            ' outdated cache, are logged with code 3 and return 0.
            Call Log(3, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show("プロテクトファイル [ " & My.Settings.project_id & "が異常です。" & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
#End Region

#Region "メイン処理"
    '============================================================================
    '       機能　メイン処理
    '       引数  blnNex = 継続 True:切替時間へ移動する False:処理中断
    '       備考
    '       履歴　2012.09.24 ALDETIX-DBに移行
    '============================================================================
    Public Sub mainNext(ByRef blnNex As Boolean)
        ' True skips the start menu and opens menu group 6 with submenus 0, 0, -1, -1, first
        ' stored in the N100F_Menu settings and then passed to menu_Events.
        If blnNex Then
            My.Settings.N100F_Menu0 = 6 ' 2012/02/06
            My.Settings.N100F_Menu1 = 0
            My.Settings.N100F_Menu2 = 0
            My.Settings.N100F_Menu3 = -1
            My.Settings.N100F_Menu4 = -1
            Call menu_Events(My.Settings.N100F_Menu0, _
                             My.Settings.N100F_Menu1, _
                             My.Settings.N100F_Menu2, _
                             My.Settings.N100F_Menu3, _
                             My.Settings.N100F_Menu4)
        Else
            ' When B000F_ShowForm is set nothing happens here.
            If My.Settings.B000F_ShowForm Then
            Else
                Dim F_menu01 As New B000F
                Font_Size(F_menu01)

                ' Without a saved location the start menu is centred; otherwise StartPosition is
                ' not changed here.
                If My.Settings.B000F_Location = Nothing Then
                    F_menu01.StartPosition = FormStartPosition.CenterScreen '中央表示
                End If
                F_menu01.CheckBox1.Checked = My.Settings.B000F_ShowMyPage
                ' With MyPage shown, the dialog is 960 wide and its browser opens S100F_MyPage_URL
                ' followed by MyPage(2); otherwise it is 560 wide and the browser is hidden.
                ' Height is 400 either way.
                If My.Settings.B000F_ShowMyPage Then
                    F_menu01.Width = 960
                    F_menu01.Height = 400
                    F_menu01.WebBrowser1.Navigate(My.Settings.S100F_MyPage_URL & MyPage(2))
                Else
                    F_menu01.Width = 560
                    F_menu01.Height = 400
                    F_menu01.WebBrowser1.Visible = False
                End If
                F_menu01.N100_Mode() '' Ver12.2.20 マイページの表示状態を表示してアイコンを設定 2021.03.04
                '                                   Ver1.6.1 2011/11/24 マイページの表示を非表示の場合もフォントサイズを変更
                N100F.Visible = False
                ' N100F has just been hidden while this modal, topmost start menu is shown.
                F_menu01.TopMost = True
                F_menu01.ShowDialog()
                ' intCancel 0 means a choice was made; any other value closes N100F.
                If F_menu01.intCancel = 0 Then
                    Select Case F_menu01.intNext
                        ' Choice 1 marks N100F for new data with tool 1 and then scans the open
                        ' forms; an E000F form already on tool 1 turns the choice into -1, so no
                        ' further menu is opened. The forms are typed Object, so Name and intTool
                        ' are late-bound.
                        Case 1
                            N100F.intData = 0 'NEW
                            N100F.intTool = 1
                            For Each F_E000F As Object In My.Application.OpenForms
                                If F_E000F.Name = "E000F" Then
                                    If F_E000F.intTool = 1 Then
                                        F_menu01.intNext = -1
                                        Exit For
                                    End If
                                End If
                            Next
                        Case 2
                        Case 3
                    End Select

                    ' -1 and 2 do nothing here; 1 opens menu 0 with submenus 1, 0, 0, 0; 3 closes
                    ' N100F.
                    Select Case F_menu01.intNext
                        Case -1 'もう一度ここに来た場合
                        Case 1
                            My.Settings.N100F_Menu0 = 0
                            My.Settings.N100F_Menu1 = 1
                            My.Settings.N100F_Menu2 = 0
                            My.Settings.N100F_Menu3 = 0
                            My.Settings.N100F_Menu4 = 0
                            Call menu_Events(My.Settings.N100F_Menu0, _
                                             My.Settings.N100F_Menu1, _
                                             My.Settings.N100F_Menu2, _
                                             My.Settings.N100F_Menu3, _
                                             My.Settings.N100F_Menu4)
                        Case 3
                            N100F.Close()
                    End Select
                Else
                    N100F.Close()
                End If
                F_menu01 = Nothing

            End If
        End If

    End Sub
#End Region

#Region "メニュー処理"
    ''' <summary>
    ''' Dispatches on mn0 alone to menu00 through menu07; the callers in this module first store all
    ''' five values in the N100F_Menu settings. An mn0 outside 0 to 7 is reported through ErM with
    ''' its value in the message.
    ''' </summary>
    Public Sub menu_Events(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, _
                           ByRef mn3 As Short, ByRef mn4 As Short)
        '             2012.10.25 NEXT

        Select Case mn0
            Case 0
                Call menu00()      '0:表示
            Case 1
                Call menu01()      '1:
            Case 2
                Call menu02()      '2:
            Case 3
                Call menu03()      '3:
            Case 4
                Call menu04()      '4:
            Case 5
                Call menu05()      '5:
            Case 6
                Call menu06()      '6:表示
            Case 7
                Call menu07()      '7:
            Case Else
                Call ErM("予期しないセレクト条件　mn0=" & mn0 & "のため Case Else が実行されました。  挿入番号[ 16][modub][menu]", 0)
        End Select

    End Sub

#End Region

End Module
