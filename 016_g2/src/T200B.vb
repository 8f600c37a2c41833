' Exports and imports document, template and master data through Access (.accdb) files. T200Out
' and T200Ins take the file path from the main form's save or open dialog, and T200InsSub does the
' import work once a path is known. Each path goes through T200Chk, which creates a missing target
' with T200Add and checks it with T200ChkSub. Documents (intData 0) and templates (1) go through a
' hidden T200F list form that is filled and then passed to T000Sho. Patterns (1000), master
' captions (2000–2060) and master maintenance (2) go through T200SetMas instead. The last-used
' export and import folders are kept in My.Settings.
Imports VB = Microsoft.VisualBasic

Imports ADODB
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Compression
Imports g2.GlobB
Imports excel = Microsoft.Office.Interop.Excel
Partial Module T200B
    ''' <summary>
    ''' Returns True only when a file was chosen and the export was confirmed and reported. A
    ''' dismissed dialog, a rejected file or a failed check returns False. An exception is logged
    ''' and shown, and the function then returns the current blnAble, which is still False.
    ''' </summary>
    Public Function T200Out(ByRef intMode As Short, ByRef intTool As Short, ByRef intData As Short) As Boolean
        Dim adoCls As New ADODB_Processing.Connection
        Dim strMsg As String = ""
        Dim fi As System.IO.FileInfo
        Dim frm As T200F
        Dim strTxt As String

        Dim shtBk2 As Short = 0
        Dim blnAble As Boolean
        Dim frmDialog As T000F

        ' T200Tmp is the gate for both export and import, so if it returns False nothing is shown.
        If T200Tmp(0) Then
            Select Case intData
                Case 0
                    ' Choose is 1-based, so intTool 0 picks the first prefix and 1 picks the
                    ' second. Any other intTool makes Choose return Nothing, leaving only the
                    ' suffix.
                    strMsg = Choose(intTool + 1, "入札", "工事") & "書類"
                Case 1
                    strMsg = "ﾃﾝﾌﾟﾚｰﾄ"
                Case 1000
                    strMsg = Choose(intTool + 1, "入札", "工事") & "ﾊﾟﾀｰﾝ"
                Case 2000 To 2060
                    strMsg = master_Caption(0, intData, intTool)
                Case 2
                    strMsg = "ﾏｽﾀｰ保守"
            End Select
            With N100F.SaveFileDialog1
                .Title = strMsg & " ｴｸｽﾎﾟｰﾄ"

                .DefaultExt = "accdb"
                .FileName = ""
                .Filter = "データ ファイル (*.accdb)|*.accdb"
                ' Overwriting is not prompted because choosing an existing database is allowed;
                ' its existence decides later whether it may be deleted on cancel.
                .OverwritePrompt = False
                ' The remembered folder is used only if it still exists; otherwise the dialog
                ' starts in a per-manufacturer folder under the user's temp path.
                If My.Settings.T200F_export_Directory = Nothing Then
                    .InitialDirectory = System.IO.Path.GetTempPath() & Manufacturer & "\"
                ElseIf System.IO.Directory.Exists(My.Settings.T200F_export_Directory) Then
                    .InitialDirectory = My.Settings.T200F_export_Directory
                Else
                    .InitialDirectory = System.IO.Path.GetTempPath() & Manufacturer & "\"
                End If
                Try
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        fi = New System.IO.FileInfo(.FileName)
                        ' The folder is saved before any validation, so even a rejected choice
                        ' becomes the next starting folder.
                        My.Settings.T200F_export_Directory = fi.DirectoryName
                        strTxt = .FileName
                        If .FileName.Contains(".accdb") Then
                            ' The match is case-insensitive and can hit anywhere in the path. For
                            ' example, with the application in C:\App, the path
                            ' "c:\app\sub\x.accdb" gives InStr 1, which is treated as True, and
                            ' the file is refused. Files inside the program folder can therefore
                            ' never be targets.
                            If VB.InStr(VB.LCase(strTxt), VB.LCase(My.Application.Info.DirectoryPath.ToString)) Then
                                strMsg = "このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｫﾙﾀﾞは " & My.Application.Info.DirectoryPath.ToString & "以外です。"
                                Beep()
                                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return False
                            End If

                            ' shtBk2 = -1 marks that the file did not exist before this export.
                            ' Only such files are deleted when the user cancels, so a database the
                            ' user already had is never removed.
                            If FileExist(strTxt) = False Then
                                shtBk2 = -1
                            End If

                            ' T200Chk creates the file when it is missing and checks that it can
                            ' be opened. After this point the file exists, which is why shtBk2 had
                            ' to be set first.
                            If T200Chk(intMode, intTool, intData, strTxt) = False Then Return False

                            Select Case intData
                                Case 0, 1
                                    '一覧
                                    frm = New T200F
                                    ' Showing a minimized form and then hiding it creates its
                                    ' window and controls without leaving it visible. The fields
                                    ' and lists can then be filled before the dialog uses it.
                                    frm.WindowState = FormWindowState.Minimized
                                    frm.Show()
                                    frm.Hide()
                                    Font_Size(frm)
                                    frm.intMode = intMode
                                    frm.intTool = intTool
                                    frm.intData = intData
                                    frm.strFileName = strTxt
                                    frm.SplitContainer2.Tag = 1
                                    frm.TreeView(0).ImageList = N100F.ImageList(0)
                                    frm.ListView(0).SmallImageList = N100F.ImageList(1)
                                    frm.ListView(0).LargeImageList = N100F.ImageList(2)
                                    frm.ListView(0).View = View.Details
                                    T000LVC(frm) 'T000B.bas
                                    ' The tree key is built from intTool, so tool 0 loads "T00"
                                    ' and tool 1 loads "T10". Templates load both keys regardless
                                    ' of intTool.
                                    Select Case intData
                                        Case 0
                                            '書類

                                            T000Tre(frm, 0, "T" & intTool & "0")

                                        Case 1
                                            'ﾃﾝﾌﾟﾚｰﾄ

                                            T000Tre(frm, 0, "T00")
                                            T000Tre(frm, 0, "T10")
                                    End Select

                                    frm.Left = 0
                                    frm.Top = 0
                                    frm.Height = N100F.Height
                                    frm.Width = N100F.Width

                                    frmDialog = New T000F

                                    ' The export path passes 10 to T000Sho, while the import path
                                    ' in T200InsSub passes 11. On return, frm.lngCou holds the
                                    ' count reported to the user.
                                    T000Sho(frmDialog, 10, intData, intTool, 0, frm)

                                    ' The shared "Other" connection is closed before any result is
                                    ' reported, whether the dialog was confirmed or cancelled. A
                                    ' failure to close is only logged as a warning.
                                    If adoCls.Close(My.Settings.ADODB_ConnectionClass_Other) = False Then
                                        Log(1, adoCls.Exception, EventLogEntryType.Warning)
                                    End If
                                    ' intCancel = 0 is taken as confirmation. Any other value
                                    ' counts as a cancel and triggers the cleanup of a newly
                                    ' created file.
                                    If frmDialog.intCancel = 0 Then
                                        If strTxt.Substring(strTxt.Length - 6) <> ".accdb" Then
                                            If strTxt.Substring(strTxt.Length - 4) <> ".zip" Then
                                                Beep()
                                                MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はAccess(accdb) 圧縮(zip) ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            End If
                                        End If
                                        Beep()
                                        MessageBox.Show(strMsg & "を " & frm.lngCou & " 件 ｴｸｽﾎﾟｰﾄしました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        blnAble = True
                                    Else
                                        If shtBk2 = -1 AndAlso FileExist(strTxt) Then
                                            System.IO.File.Delete(strTxt)
                                        End If
                                    End If

                                    frmDialog = Nothing
                                    frm.Close()
                                    frm = Nothing

                                Case 1000, 2000 To 2060, 2
                                    ' T200SetMas returns True when the master data was handled and
                                    ' False when the user stopped it. The connection is closed on
                                    ' both branches, with different log codes.
                                    If T200SetMas(intMode, intTool, intData, strMsg) = True Then
                                        If adoCls.Close(My.Settings.ADODB_ConnectionClass_Other) = False Then
                                            Log(1, adoCls.Exception, EventLogEntryType.Warning)
                                        End If

                                        If strTxt.Substring(strTxt.Length - 6) <> ".accdb" Then
                                            If strTxt.Substring(strTxt.Length - 4) <> ".zip" Then
                                                Beep()
                                                MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はAccess(accdb) 圧縮(zip) ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            End If
                                        End If
                                        Beep()
                                        MessageBox.Show(strMsg & "を ｴｸｽﾎﾟｰﾄしました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        blnAble = True
                                    Else
                                        If adoCls.Close(My.Settings.ADODB_ConnectionClass_Other) = False Then
                                            Log(2, adoCls.Exception, EventLogEntryType.Warning)
                                        End If
                                        'キャンセル押下でスルー
                                        Beep()
                                        MessageBox.Show(strMsg & "の ｴｸｽﾎﾟｰﾄを中止しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' Same cleanup rule as the list export: only a file this
                                        ' call created is deleted.
                                        If shtBk2 = -1 AndAlso FileExist(strTxt) Then
                                            System.IO.File.Delete(strTxt)
                                        End If
                                    End If

                            End Select
                        Else
                            ' This is reached when the chosen name does not contain ".accdb", for
                            ' example if the user typed a different extension.
                            Beep()
                            MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はAccess(accdb) 圧縮(zip) ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    Else
                        Return False
                    End If


                Catch ex As Exception
                    ' The exception is not rethrown. Control falls through to Return blnAble, so a
                    ' failure after the success message would still return True.
                    Log(3, ex.Message, EventLogEntryType.Error)
                    Beep()
                    MessageBox.Show(ex.Message & "　ｴｸｽﾎﾟｰﾄできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try
            End With
        Else
            Return False
        End If

        Return blnAble
    End Function

    ''' <summary>
    ''' Chooses or re-uses the import file and hands it to T200InsSub. intMode 10 asks for a file,
    ''' and 11 repeats the last import without a dialog.
    ''' </summary>
    Public Function T200Ins(ByRef intMode As Short, ByRef intTool As Short, ByRef intData As Short) As Boolean
        ' Static, so the last chosen path survives between calls and mode 11 can re-run the
        ' import. It is stored before T200InsSub runs, so a failed import is remembered too.
        Static strTxt As String = ""
        Dim strMsg As String = ""

        If T200Tmp(0) = False Then Return False

        Select Case intData
            Case 0
                strMsg = Choose(intTool + 1, "入札", "工事") & "書類"
            Case 1
                strMsg = "ﾃﾝﾌﾟﾚｰﾄ"
            Case 1000
                strMsg = Choose(intTool + 1, "入札", "工事") & "ﾊﾟﾀｰﾝ"
            Case 2000 To 2060
                strMsg = master_Caption(0, intData, intTool)
            Case 2
                strMsg = "ﾏｽﾀｰ保守"
        End Select

        ' Any intMode other than 10 or 11 does nothing and returns True.
        Select Case intMode
            Case 10
                With N100F.OpenFileDialog1
                    .Title = strMsg & " ｲﾝﾎﾟｰﾄ"

                    .DefaultExt = "accdb"
                    .FileName = ""
                    .Filter = "データ ファイル (*.accdb)|*.accdb"
                    If My.Settings.T200F_import_Directory = Nothing Then
                        .InitialDirectory = System.IO.Path.GetTempPath() & Manufacturer & "\"
                    ElseIf System.IO.Directory.Exists(My.Settings.T200F_import_Directory) Then
                        .InitialDirectory = My.Settings.T200F_import_Directory
                    Else
                        .InitialDirectory = System.IO.Path.GetTempPath() & Manufacturer & "\"
                    End If
                    Dim fi As System.IO.FileInfo
                    Try
                        ' If the dialog is dismissed, nothing is imported and the function still
                        ' reaches Return True.
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            fi = New System.IO.FileInfo(.FileName)
                            My.Settings.T200F_import_Directory = fi.DirectoryName
                            strTxt = .FileName
                            If T200InsSub(strTxt, intMode, intTool, intData, strMsg) = False Then Return False
                        End If

                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Beep()
                        MessageBox.Show(ex.Message & "　ｲﾝﾎﾟｰﾄできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    Finally
                    End Try
                End With
            ' Redisplay mode returns False until a file has been chosen at least once in this
            ' session.
            Case 11
                '再表示
                If VB.Len(strTxt) = 0 Then
                    Return False
                Else
                    If T200InsSub(strTxt, intMode, intTool, intData, strMsg) = False Then Return False
                End If

        End Select

        Return True
    End Function


    ''' <summary>
    ''' Returns True only when the import was confirmed or T200SetMas succeeded. strData is the
    ''' label built by T200Ins and is used only in the messages.
    ''' </summary>
    Public Function T200InsSub(ByRef strTxt As String, ByRef intMode As Short, ByRef intTool As Short, ByRef intData As Short, ByRef strData As String) As Boolean
        Dim adoCls As New ADODB_Processing.Connection
        Dim blnAble As Boolean
        ' Unlike export, the name must end in ".accdb". A path shorter than six characters makes
        ' Substring throw, which reaches the caller's Catch in mode 10.
        If strTxt.Substring(strTxt.Length - 6) = ".accdb" Then
            ' This is the same rule as export: files inside the program folder are refused.
            If VB.InStr(VB.LCase(strTxt), VB.LCase(My.Application.Info.DirectoryPath.ToString)) Then
                Dim strMsg As String = "このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｫﾙﾀﾞは " & My.Application.Info.DirectoryPath.ToString & "以外です。"
                Beep()
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If T200Chk(intMode, intTool, intData, strTxt) = False Then Return False

            Select Case intData
                Case 0, 1
                    '一覧

                    Dim frm As T200F
                    frm = New T200F
                    frm.WindowState = FormWindowState.Minimized
                    frm.Show()
                    frm.Hide()
                    Font_Size(frm)
                    frm.intMode = intMode
                    frm.intTool = intTool
                    frm.intData = intData
                    frm.strFileName = strTxt
                    frm.SplitContainer2.Tag = 1
                    frm.TreeView(0).ImageList = N100F.ImageList(0)
                    frm.ListView(0).SmallImageList = N100F.ImageList(1)
                    frm.ListView(0).LargeImageList = N100F.ImageList(2)
                    frm.ListView(0).View = View.Details
                    T000LVC(frm) 'T000B.bas
                    Select Case intData
                        Case 0
                            '書類

                            T000Tre(frm, 0, "T" & intTool & "0")

                        Case 1
                            'ﾃﾝﾌﾟﾚｰﾄ

                            T000Tre(frm, 0, "T00")
                            T000Tre(frm, 0, "T10")
                    End Select

                    frm.Left = 0
                    frm.Top = 0
                    frm.Height = N100F.Height
                    frm.Width = N100F.Width

                    Dim frmDialog As New T000F

                    T000Sho(frmDialog, 11, intData, intTool, 0, frm)

                    ' This uses the same confirmation rule as export, but the import never deletes
                    ' the source file, whatever the outcome.
                    If frmDialog.intCancel = 0 Then
                        'ｲﾝﾎﾟｰﾄ条件ではKﾏｽﾀよりKに対し上書き更新を行った件数とする
                        Beep()
                        MessageBox.Show(strData & "を " & frm.lngCou & " 件 ｲﾝﾎﾟｰﾄしました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        blnAble = True
                    End If

                    frmDialog = Nothing
                    frm.Close()
                    frm = Nothing

                Case 1000, 2000 To 2060, 2
                    If T200SetMas(intMode, intTool, intData, strData) = True Then
                        Beep()
                        MessageBox.Show(strData & "を ｲﾝﾎﾟｰﾄしました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        blnAble = True
                    Else
                        Beep()
                        MessageBox.Show(strData & "の ｲﾝﾎﾟｰﾄを中止しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If


            End Select

            ' The connection is closed once here, after either branch, rather than before each
            ' message as in export.
            If adoCls.Close(My.Settings.ADODB_ConnectionClass_Other) = False Then
                Log(1, adoCls.Exception, EventLogEntryType.Warning)
            End If

        Else
            Beep()
            MessageBox.Show("このﾌｧｲﾙは選択できません。" & vbCr & vbCr & "選択できるﾌｧｲﾙの種類はAccess(accdb) 圧縮(zip) ﾌｧｲﾙです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return blnAble
    End Function


    ''' <summary>
    ''' Pre-check used by T200Out and T200Ins; as written, the Try body only returns True.
    ''' </summary>
    Public Function T200Tmp(ByRef intMode As Short) As Boolean
        Try
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Beep()
            MessageBox.Show(ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes sure a usable Access file exists at or for strTxt, returning False on any failure.
    ''' Exceptions are logged with code 2 and not shown to the user.
    ''' </summary>
    Public Function T200Chk(ByRef intMode As Short, ByRef intTool As Short, ByRef intData As Short, ByRef strTxt As String) As Boolean

        Dim ads As New ADODB_Processing.Recordset
        Dim adoRs() As ADODB.Recordset
        Dim strID As String = ""

        ReDim adoRs(0)

        Try
            ' An existing .accdb is only opened and checked. An existing .zip passes through the
            ' empty Try and returns True.
            If FileExist(strTxt) Then
                If strTxt.Substring(strTxt.Length - 6) = ".accdb" Then
                    strID = strTxt
                    If T200ChkSub(intData, strID) = False Then
                        Beep()
                        MessageBox.Show("このﾌｧｲﾙは、開けません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                ElseIf strTxt.Substring(strTxt.Length - 4) = ".zip" Then
                    Try
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Beep()
                        MessageBox.Show(ex.Message & vbCr & vbCr & "このﾌｧｲﾙは、解凍できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    Finally
                    End Try
                Else
                    ' A name ending in neither extension is reported through ErM, but the function
                    ' still returns True.
                    ErM("予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 149][t200b][t200chk]", 0)
                End If
            Else
                ' For a new target, strID becomes the path that T200Add creates. For a new .accdb
                ' it is the chosen path itself.
                If strTxt.Substring(strTxt.Length - 6) = ".accdb" Then
                    strID = strTxt
                ElseIf strTxt.Substring(strTxt.Length - 4) = ".zip" Then
                    ' A new .zip target is built through a working database in the temp folder.
                    ' For example, "D:\out\a.zip" with project_id "P1" gives strID =
                    ' temp\<Manufacturer>\<ProductName>\zip\P1temp.accdb.
                    strID = System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\zip\" & My.Settings.project_id & "temp.accdb"
                Else
                    ErM("予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 149][t200b][t200chk]", 0)
                End If

                ' The new file is created first and then opened by T200ChkSub. A failure in either
                ' step returns False, and T200Add presumably reports its own errors since no
                ' message is shown here.
                If T200Add(intTool, intData, strID) = False Then
                    Return False
                Else
                    If T200ChkSub(intData, strID) = False Then
                        Beep()
                        MessageBox.Show("このﾌｧｲﾙは、開けません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            Return False
        Finally

        End Try
    End Function

End Module
