Option Strict Off
Option Explicit On
Imports ADODB

''' <summary>
''' システム設定（S000F）とデータベースの開閉。My.Settings.ADODB_Type が接続先を選ぶ:
''' 0 Access（ADODB_ConnectionString_0）、1 SQL Server(local)、2 SQL Server。
''' </summary>
Module S000B

    ''' <summary>
    ''' Opens the database chosen by ADODB_Type into My.Settings.ADODB_ConnectionClass and keeps the
    ''' string in databaseConnectionString for the TableAdapters. On failure strMsg gets the reason.
    ''' </summary>
    Public Function S000Opn(Optional ByRef strMsg As String = Nothing) As Boolean
        ' Both the connection string and the connection object it opens into live in My.Settings,
        ' so later queries go through ADODB_ConnectionClass.
        Dim cnn As New ADODB_Processing.Connection

        With My.Settings
            ' Choose counts from 1: ADODB_Type 0 picks ADODB_ConnectionString_0 and 2 picks
            ' ADODB_ConnectionString_2; a value outside 0 to 3 yields Nothing as the string.
            cnn.ConnectionString = Choose(.ADODB_Type + 1, .ADODB_ConnectionString_0, .ADODB_ConnectionString_1, .ADODB_ConnectionString_2, .ADODB_ConnectionString_3)
            If cnn.Open(.ADODB_ConnectionClass) Then
                ' Stored only after a successful open, so S000Cnn returns the string last opened
                ' rather than one merely chosen.
                .databaseConnectionString = cnn.ConnectionString
                Return True
            End If
        End With
        ' The wrapper's Exception text goes back to the caller and is also logged as a warning.
        strMsg = cnn.Exception
        Log(1, cnn.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    Public Function S000Cls() As Boolean
        Dim cnn As New ADODB_Processing.Connection

        ' A connection that was never made counts as closed.
        If My.Settings.ADODB_ConnectionClass Is Nothing Then Return True
        If cnn.Close(My.Settings.ADODB_ConnectionClass) Then Return True
        Log(1, cnn.Exception, EventLogEntryType.Warning)
        Return False
    End Function

    ''' <summary>
    ''' OleDb の接続文字列
    ''' </summary>
    Public Function S000Cnn() As String
        Return My.Settings.databaseConnectionString
    End Function

    Public Sub S000Sho(ByRef S000F As S000F)
        Dim i As Short

        Call PBar(-1, 2, "システム設定 起動中")
        Call PBar(4, 0, "")
        S000F.Icon = My.Resources.ico1001
        Call Font_Size(S000F)
        With My.Settings
            S000F.TextBox(0).Text = .ADODB_ConnectionString_0
            S000F.TextBox(1).Text = .ADODB_ConnectionString_1
            S000F.TextBox(2).Text = .ADODB_ConnectionString_2
            S000F.TextBox(3).Text = .ADODB_ConnectionString_3
            ' The Access file and the SQL Server data source are shown as parsed from strings 0
            ' and 2; either is "" when its string has no Data Source.
            S000F.Label(5).Text = S000DatSou(.ADODB_ConnectionString_0)
            S000F.TextBox(7).Text = S000DatSou(.ADODB_ConnectionString_2)
            ' An ADODB_Type outside the combo's item range makes this assignment throw.
            S000F.Combo.SelectedIndex = .ADODB_Type
        End With
        ' The same controls as Combo_SelectedIndexChanged shows for the chosen kind.
        i = S000F.Combo.SelectedIndex
        S000F.Command_Renamed(5).Visible = (i = 0)
        S000F.Label(5).Visible = (i = 0)
        S000F.Label(7).Visible = (i = 2)
        S000F.TextBox(7).Visible = (i = 2)
        Call PBar(1, 0, "")
        ' Modal, so S000Fun has run from the form's FormClosing before this returns.
        S000F.ShowDialog()
    End Sub

    ''' <summary>
    ''' FormClosing of S000F: after OK with changes the choice is stored. True keeps the form open.
    ''' </summary>
    Public Function S000Fun(ByRef frm As S000F) As Boolean
        ' Settings change only when OK closed the form and an edit was made; the open connection
        ' keeps the old string until S000Opn runs again.
        If frm.intCancel = 0 And frm.intChange = -1 Then
            With My.Settings
                .ADODB_Type = frm.Combo.SelectedIndex
                .ADODB_ConnectionString_0 = frm.TextBox(0).Text
                .ADODB_ConnectionString_1 = frm.TextBox(1).Text
                .ADODB_ConnectionString_2 = frm.TextBox(2).Text
                .ADODB_ConnectionString_3 = frm.TextBox(3).Text
                .Save()
            End With
        End If
        ' Always False, so closing is never held back.
        Return False
    End Function

    ''' <summary>
    ''' ﾃﾞｰﾀﾍﾞｰｽの選択: an Access file becomes ADODB_ConnectionString_0.
    ''' </summary>
    Public Sub S000Dat(ByRef frm As S000F)
        With N100F.OpenFileDialog1
            .Title = "ﾃﾞｰﾀﾍﾞｰｽの選択"
            .Filter = "データ ファイル (*.accdb)|*.accdb"
            ' The dialog starts on the current Access file's name and folder; with no file, the
            ' folder is left as it was.
            .FileName = System.IO.Path.GetFileName(frm.Label(5).Text)
            If frm.Label(5).Text <> "" Then .InitialDirectory = System.IO.Path.GetDirectoryName(frm.Label(5).Text)
            If .ShowDialog() = DialogResult.OK Then
                ' TextBox 0 gets a full ACE string with the stored password, and intChange lets
                ' S000Fun save it on OK.
                frm.TextBox(0).Text = S000Acc(.FileName)
                frm.Label(5).Text = .FileName
                frm.intChange = -1
            End If
        End With
    End Sub

    ''' <summary>
    ''' ﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟ: copies the open Access file into the backup folder.
    ''' </summary>
    Public Function S000Bak(ByRef frm As S000F) As Boolean
        Dim strDat As String = S000DatSou(My.Settings.ADODB_ConnectionString_0)

        With N100F.SaveFileDialog1
            .Title = "ﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟ"
            .Filter = "データ ファイル (*.accdb)|*.accdb"
            .InitialDirectory = S000BakDir()
            ' Appends 14 digits, year down to second, to the base name, so "x.accdb" becomes "x"
            ' followed by the digits and ".accdb".
            .FileName = System.IO.Path.GetFileNameWithoutExtension(strDat) & Format(Now, "yyyyMMddHHmmss") & ".accdb"
            .OverwritePrompt = True
            ' Cancelling the dialog returns False without touching the database.
            If .ShowDialog() <> DialogResult.OK Then Return False
            Return S000Cop(strDat, .FileName, "ﾊﾞｯｸｱｯﾌﾟ")
        End With
    End Function

    ''' <summary>
    ''' ﾃﾞｰﾀのﾘｽﾄｱ: replaces the Access file with a backup.
    ''' </summary>
    Public Function S000Res(ByRef frm As S000F) As Boolean
        Dim strDat As String = S000DatSou(My.Settings.ADODB_ConnectionString_0)

        With N100F.OpenFileDialog1
            .Title = "ﾃﾞｰﾀのﾘｽﾄｱ"
            .Filter = "データ ファイル (*.accdb)|*.accdb"
            .InitialDirectory = S000BakDir()
            .FileName = ""
            If .ShowDialog() <> DialogResult.OK Then Return False
            ' No is the default button, so pressing Enter alone does not replace the data.
            If MessageBox.Show("現在のﾃﾞｰﾀを " & .FileName & " で置き換えます。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
            ' Source and target are the reverse of S000Bak: the chosen backup overwrites the live
            ' file.
            Return S000Cop(.FileName, strDat, "ﾘｽﾄｱ")
        End With
    End Function

    ''' <summary>
    ''' ﾃﾞｰﾀの最適化 through the Jet/ACE engine: the file is compacted into a temporary copy that
    ''' then replaces it.
    ''' </summary>
    Public Function S000CompactDatabase(ByRef frm As S000F) As Boolean
        Dim strDat As String = S000DatSou(My.Settings.ADODB_ConnectionString_0)
        ' The compacted copy goes to a fixed temp name, deleted first if an earlier run left it,
        ' because CompactDatabase will not write over an existing file.
        Dim strTmp As String = System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\compact.accdb"
        ' When S000F_Next is False the database is closed for the work and reopened in Finally on
        ' success or failure; when True no connection is touched.
        Dim blnOpn As Boolean = Not My.Settings.S000F_Next

        Call PBar(-1, 3, "ﾃﾞｰﾀの最適化中")
        If blnOpn Then S000Cls()
        Try
            Call PBar(4, 0, "")
            If System.IO.File.Exists(strTmp) Then System.IO.File.Delete(strTmp)
            ' Late-bound JRO call; the source and temporary target are both addressed through ACE
            ' strings carrying the stored password.
            CreateObject("JRO.JetEngine").CompactDatabase(S000Acc(strDat), S000Acc(strTmp) & ";Jet OLEDB:Engine Type=5")
            Call PBar(4, 0, "")
            ' The original is overwritten only after the compact succeeded; an exception before
            ' this point leaves it untouched.
            System.IO.File.Copy(strTmp, strDat, True)
            System.IO.File.Delete(strTmp)
            MessageBox.Show("ﾃﾞｰﾀの最適化が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show("ﾃﾞｰﾀの最適化ができませんでした。" & vbCrLf & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            If blnOpn Then S000Opn()
            Call PBar(1, 0, "")
        End Try
    End Function

    ''' <summary>
    ''' 作業領域のｸﾘｱ: deletes the work copies (tin000 above 50, the slots WorkNo hands out) from
    ''' every table, with the slots themselves, then takes a new slot.
    ''' </summary>
    Public Function S000Clr() As Boolean
        Dim cat As New ADOX.Catalog
        Dim tbl As ADOX.Table
        Dim cmd As New ADODB_Processing.Command

        If MessageBox.Show("作業領域をｸﾘｱします。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        Call PBar(-1, 2, "作業領域のｸﾘｱ中")
        Try
            cat.let_ActiveConnection(My.Settings.ADODB_ConnectionClass)
            cmd.CommandType = CommandTypeEnum.adCmdText
            ' Only plain tables named s_ or t_, except s_date, are cleared; views and system
            ' tables do not have Type "TABLE".
            For Each tbl In cat.Tables
                If tbl.Type = "TABLE" And (Left(tbl.Name, 2) = "s_" Or Left(tbl.Name, 2) = "t_") And tbl.Name <> "s_date" Then
                    cmd.CommandText = "DELETE FROM " & tbl.Name & " WHERE tin000 > 50"
                    ' A failed DELETE is logged and the loop goes on, while an exception ends the
                    ' whole clear with False.
                    If Not cmd.Execute(My.Settings.ADODB_ConnectionClass) Then Log(1, cmd.Exception, EventLogEntryType.Warning)
                End If
            Next
            Call PBar(4, 0, "")
            ' WorkNo's result becomes the return value once every delete has run.
            Return WorkNo()
        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            Call PBar(1, 0, "")
        End Try
    End Function

    ''' <summary>
    ''' 保守ﾃﾞｰﾀのｴｸｽﾎﾟｰﾄ / ｲﾝﾎﾟｰﾄ: the masters (data kind 2) ticked in S010F (LoadArray) through T200.
    ''' </summary>
    Public Function S000MasOut(ByRef frm As S000F) As Boolean
        ' AndAlso: T200Out runs only when S010F was closed with OK.
        Return S000MasSel() AndAlso T200B.T200Out(0, 0, 2)
    End Function

    Public Function S000MasIns(ByRef frm As S000F) As Boolean
        ' Same gate as the export: T200Ins is skipped unless S010F returned OK.
        Return S000MasSel() AndAlso T200B.T200Ins(10, 0, 2)
    End Function

    Private Function S000MasSel() As Boolean
        Dim frmSel As New S010F
        S010Sho(frmSel)
        ' True only when S010F's intCancel is 0 once S010Sho returns.
        Return frmSel.intCancel = 0
    End Function

    ''' <summary>
    ''' True when the open database holds every s_/t_ table of the database of strCnn (an export file
    ''' holds only the tables of its data kind), so data can pass between the two.
    ''' </summary>
    Public Function S000Ver(ByVal intKub As Short, ByVal intMode As Short, ByVal strCnn As String) As Boolean
        Dim cat(1) As ADOX.Catalog
        Dim tbl As ADOX.Table
        Dim cnn As New ADODB_Processing.Connection
        Dim strNam As New List(Of String)

        cnn.ConnectionString = strCnn
        ' The other database opens into ADODB_ConnectionClass_Sys, leaving the working connection
        ' as it is; a failed open returns before Try, so no close is attempted.
        If Not cnn.Open(My.Settings.ADODB_ConnectionClass_Sys) Then
            Log(1, cnn.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Try
            cat(0) = New ADOX.Catalog
            cat(0).let_ActiveConnection(My.Settings.ADODB_ConnectionClass)
            ' Every table name of the open database is collected, whatever its type or prefix.
            For Each tbl In cat(0).Tables
                strNam.Add(tbl.Name)
            Next
            cat(1) = New ADOX.Catalog
            cat(1).let_ActiveConnection(My.Settings.ADODB_ConnectionClass_Sys)
            For Each tbl In cat(1).Tables
                ' Extra tables in the open database are allowed, but the first s_ or t_ table of
                ' the other database that the open one lacks ends the check with a message naming
                ' it.
                If tbl.Type = "TABLE" And (Left(tbl.Name, 2) = "s_" Or Left(tbl.Name, 2) = "t_") And Not strNam.Contains(tbl.Name) Then
                    MessageBox.Show("ﾃﾞｰﾀのﾊﾞｰｼﾞｮﾝが違います。（" & tbl.Name & "）", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Log(2, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Runs on every exit from Try, including the early False, so the _Sys connection is
            ' closed each time it was opened.
            cnn.Close(My.Settings.ADODB_ConnectionClass_Sys)
        End Try
    End Function

    ''' <summary>
    ''' Stores the folder and name of the open Access file (registry DataPath, database_filename),
    ''' from which Application_Startup builds ADODB_ConnectionString_0 on the next start.
    ''' </summary>
    Public Function S000SetDataPathName() As Boolean
        Dim strDat As String

        ' Only the Access kind has a file to record; an empty Data Source also returns False.
        If My.Settings.ADODB_Type <> 0 Then Return False
        strDat = S000DatSou(My.Settings.ADODB_ConnectionString_0)
        If strDat = "" Then Return False
        Try
            ' The folder goes to HKLM under Manufacturer, product name and System_Id, and the file
            ' name to My.Settings; an exception from either step is logged and gives False.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" & My.Application.Info.ProductName & System_Id, "DataPath", System.IO.Path.GetDirectoryName(strDat))
            My.Settings.database_filename = System.IO.Path.GetFileName(strDat)
            My.Settings.Save()
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
    End Function

    Private Function S000Acc(ByVal strFile As String) As String
        ' The password comes from database_password in settings; S000Dat and the compact call
        ' build their strings here.
        Return "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strFile & ";Jet OLEDB:Database Password=" & My.Settings.database_password
    End Function

    ''' <summary>
    ''' The Data Source of a connection string ("" when it has none).
    ''' </summary>
    Private Function S000DatSou(ByVal strCnn As String) As String
        Dim b As New System.Data.Common.DbConnectionStringBuilder
        Try
            ' Malformed text throws ArgumentException, caught to give ""; keys match without
            ' regard to case, so "data source=a.accdb" gives "a.accdb".
            b.ConnectionString = strCnn
            If b.ContainsKey("Data Source") Then Return CStr(b("Data Source"))
        Catch ex As ArgumentException
        End Try
        Return ""
    End Function

    Private Function S000BakDir() As String
        Return System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & Manufacturer & "\" & My.Application.Info.ProductName & "\backup"
    End Function

    ''' <summary>
    ''' Copies a database file with the database closed, then opens it again.
    ''' </summary>
    Private Function S000Cop(ByVal strFrom As String, ByVal strTo As String, ByVal strTxt As String) As Boolean
        ' Same S000F_Next rule as in S000CompactDatabase: the connection is closed for the copy
        ' and reopened afterwards only when that setting is False.
        Dim blnOpn As Boolean = Not My.Settings.S000F_Next

        Call PBar(-1, 2, "ﾃﾞｰﾀの" & strTxt & "中")
        If blnOpn Then S000Cls()
        Try
            Call PBar(4, 0, "")
            ' The target is overwritten without asking again; the backup dialog's overwrite prompt
            ' or the restore confirmation has already been answered.
            System.IO.File.Copy(strFrom, strTo, True)
            MessageBox.Show("ﾃﾞｰﾀの" & strTxt & "が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            MessageBox.Show("ﾃﾞｰﾀの" & strTxt & "ができませんでした。" & vbCrLf & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            ' Reopens even after a failed copy, so the program goes on with a connection as far as
            ' S000Opn succeeds; its result is not checked here.
            If blnOpn Then S000Opn()
            Call PBar(1, 0, "")
        End Try
    End Function
End Module
