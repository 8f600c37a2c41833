' Holds the database source, document folder, lock ID and selected ID for one session, and runs
' its startup, shutdown and selection steps. Initialize saves Excel's window and formula-bar state
' into variables kept outside this class. It also creates a temp folder, opens the database and
' stores the working connection string in settings. EndProcess later writes that Excel state back
' from the same variables, so it relies on Initialize having run first. DataSelect locks a t_0020
' row, fills and shows a T500F dialog, and copies back the chosen path and ID unless the dialog is
' cancelled, releasing the lock in a Finally block whichever way it ends.
Option Strict Off
Option Explicit On
Imports g2.Common
Imports g2.ADODB_Processing
Public Class Operation
#Region "変数"
    Private m_DataSouce As String = Nothing
    Private m_DataPath As String = Nothing
    ''' <summary>
    ''' -1 means no lock ID has been assigned; DataSelect keeps the stored value when it is called
    ''' with its default of -1.
    ''' </summary>
    Private m_lngUID As Integer = -1
    Private m_SelectedID As String = Nothing
#End Region
#Region "プロパティ"
    ''' <summary>データベースソース</summary>
    Property DataSouce() As String
        Get
            Return m_DataSouce
        End Get
        Set(ByVal value As String)
            m_DataSouce = value
        End Set
    End Property
    ''' <summary>データ格納場所（書類）</summary>
    Property DataPath() As String
        Get
            Return m_DataPath
        End Get
        Set(ByVal value As String)
            m_DataPath = value
        End Set
    End Property
    ''' <summary>ロックする時の一意な情報</summary>
    Property lngUID() As Integer
        Get
            Return m_lngUID
        End Get
        Set(ByVal value As Integer)
            m_lngUID = value
        End Set
    End Property
    ''' <summary>選択されたID</summary>
    Property SelectedID() As String
        Get
            Return m_SelectedID
        End Get
        Set(ByVal value As String)
            m_SelectedID = value
        End Set
    End Property
#End Region
#Region "関数"
    ''' <summary>
    ''' 初期設定
    ''' </summary>
    Function Initialize() As Boolean
        ' Excel is late-bound under Option Strict Off, so every property access is resolved at run
        ' time and a missing or failing Excel shows up as an exception that is caught and logged
        ' below.
        Dim Excel As Object = Nothing
        Try
            Excel = CreateObject("Excel.Application")
            Excel_WindowState = Excel.WindowState
            ' Position and size are saved only when the window state is -4143; EndProcess writes
            ' them back under the same test.
            If Excel.WindowState = -4143 Then
                Excel_Left = Excel.Left
                Excel_Height = Excel.Height
                Excel_Top = Excel.Top
                Excel_Width = Excel.Width
            End If
            ' The current formula-bar setting is saved before it is turned off, so that EndProcess
            ' can put it back.
            Excel_DisplayFormulaBar = Excel.DisplayFormulaBar
            Excel.DisplayFormulaBar = False
            Excel_Version = Excel.Version
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
        Finally
            ' The started instance is quit and its COM reference released even if reading its
            ' settings failed; a failing Quit is logged and the release still runs.
            If Excel IsNot Nothing Then
                Try
                    Excel.Quit()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Excel)
                End Try
            End If
        End Try

        ' The folder is TEMP plus Manufacturer plus ProductName, and it is created only when it
        ' does not exist yet.
        If Not IO.Directory.Exists(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName) Then
            My.Computer.FileSystem.CreateDirectory(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName)
        End If

        ' Each array is reset to exactly one element with a preset lngDat value.
        ReDim pro_temp(0) : pro_temp(0).lngDat = 9999
        ReDim pro_option(0) : pro_option(0).lngDat = 999

        T000LstNo()

        Dim connect = New Connection
        ' DataSouce must be set before Initialize runs, because it becomes the Data Source of the
        ' ACE OLEDB connection string together with the saved database password.
        connect.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & m_DataSouce & ";Jet OLEDB:Database Password=" & My.Settings.database_password
        ' On success the string is saved to settings for later use; on failure a warning is logged
        ' and Initialize returns False before SQL_SET runs.
        If connect.Open(My.Settings.ADODB_ConnectionClass, "", "", -1) Then
            My.Settings.databaseConnectionString = connect.ConnectionString
            My.Settings.Save()
        Else
            Log(1, connect.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' SQL_SET must succeed before WorkNo runs, and the first of the two to fail makes
        ' Initialize return False.
        If SQL_SET() Then
            If WorkNo() Then

            Else
                Return False
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Function EndProcess() As Boolean
        ' N100End runs before Excel's state is restored.
        Call N100B.N100End()
        Dim Excel As Object = Nothing
        Try
            Excel = CreateObject("Excel.Application")
            Excel.WindowState = Excel_WindowState
            If Excel.WindowState = -4143 Then
                Excel.Left = Excel_Left
                Excel.Top = Excel_Top
                Excel.Width = Excel_Width
                Excel.Height = Excel_Height
            End If
            Excel.DisplayFormulaBar = Excel_DisplayFormulaBar
            ' The ribbon is shown again only when the version recorded by Initialize is 12.0 or
            ' higher.
            If Excel_Version >= 12.0# Then Excel.ExecuteExcel4Macro("SHOW.TOOLBAR(""Ribbon"",True)")
        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
        Finally
            If Excel IsNot Nothing Then
                Try
                    Excel.Quit()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Excel)
                End Try
            End If
        End Try
        ' EndProcess always returns True; Excel errors are only logged.
        Return True
    End Function
    ''' <summary>
    ''' データ選択
    ''' </summary>
    ''' <param name="lngUID">ロック用ID</param>
    Public Function DataSelect(Optional ByVal lngUID As Integer = -1) As Boolean
        Dim Data As Common.Data = New Common.Data
        ' Any value other than -1 replaces the stored ID, and that ID is then used for both the
        ' lock and the unlock.
        If lngUID <> -1 Then
            m_lngUID = lngUID
        End If
        Dim blnFlg As Boolean = False
        Dim intMode As Short = 1
        Dim intTool As Short = 1
        ' The lock on t_0020 is keyed by tool 1 and m_lngUID; if it fails, the code skips this
        ' block and shows the "opened elsewhere" message.
        If Data.Lock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, m_lngUID) Then
            Dim frm As T500F = Nothing
            Try
                frm = New T500F
                frm.Icon = My.Resources.ico1001
                Call Font_Size(frm)
                frm.intMode = intMode
                frm.intTool = intTool
                frm.lngUID = m_lngUID
                ' An empty or missing path leaves the form's own strPath unchanged.
                If Not String.IsNullOrEmpty(m_DataPath) Then
                    frm.strPath = m_DataPath
                End If

                ' The four steps run in order, each only if the previous one succeeded; only the
                ' first two show a message on failure, while failures of E000Del or E000Get just
                ' leave blnFlg False.
                If E000DelKey(frm, 10, 0, -1) Then
                    If E000GetKey(frm, 0, 10) Then
                        If E000Del(frm, 0, 10) Then
                            If E000Get(frm, 0, 10) Then
                                Call E000Tab(frm, 10)

                                If E000LVC(frm) Then
                                    With frm
                                        ' Tab N must contain SplitContainerN, with GistViewN in
                                        ' Panel1 and ListViewN in Panel2. A missing SplitContainer
                                        ' raises an exception that is logged and rethrown below.
                                        For intCnt As Integer = 0 To .TabControl1.TabPages.Count - 1
                                            Dim objContent1 As SplitContainer
                                            Dim objContent2 As ListView
                                            'タブページ上の各コントロールをデザインビューで作成した場合はこれを使う
                                            '（タブページのName.Controls(コントロールName or コントロールText)）
                                            objContent1 = CType(.TabControl1.TabPages(intCnt).Controls("SplitContainer" & intCnt.ToString), SplitContainer)
                                            objContent2 = CType(objContent1.Panel1.Controls("GistView" & intCnt.ToString), ListView)
                                            Call ListView_Column_Click(objContent2, 1)
                                            objContent2 = CType(objContent1.Panel2.Controls("ListView" & intCnt.ToString), ListView)
                                            Call ListView_Column_Click(objContent2, 1)
                                        Next intCnt
                                        ' blnListView is set only after every tab's lists have
                                        ' been processed.
                                        .blnListView = True
                                    End With
                                End If

                                Call E000Dsp(frm, 10)

                                Call E000Set(frm, 10, 0, Nothing)

                                blnFlg = True
                            End If
                        End If
                    Else
                        Beep()
                        MessageBox.Show("書類　作業用データを作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    Beep()
                    MessageBox.Show("書類　作業用データを削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                If blnFlg Then
                    frm.ShowDialog()
                    ' intCancel 0 means the dialog was accepted, and only then are the path and
                    ' the selected ID copied back.
                    If frm.intCancel = 0 Then
                        m_DataPath = frm.strPath
                        m_SelectedID = frm.SelectedID
                        frm.Dispose()
                        frm = Nothing
                        Return True
                    End If
                    frm.Dispose()
                    frm = Nothing
                    Return False
                End If
                ' This is reached only when setup failed, so the form was never shown.
                frm.Close()
                frm.Dispose()
                frm = Nothing
                Return False
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                ' The exception is rethrown after logging, and the Finally block still disposes
                ' the form and releases the lock.
                Throw
            Finally
                If frm IsNot Nothing Then
                    frm.Dispose()
                End If
                ' The unlock uses the same table, tool and ID as the lock; if it fails, the
                ' failure is only logged.
                If Not Data.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, m_lngUID) Then
                    Log(2, Data.Exception, EventLogEntryType.Warning)
                End If
            End Try
        End If
        ' This is reached only when Lock fails, because every path inside the locked branch
        ' returns or throws.
        Log(3, Data.Exception, EventLogEntryType.Warning)
        Beep()
        MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False
    End Function
#End Region
End Class
