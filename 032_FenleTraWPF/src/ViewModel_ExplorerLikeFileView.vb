' A view model for a file browser pane that holds the current folder path and turns it into the
' list of entries the view shows. The path can be a local or mapped folder, a bare network host
' ("\\host"), or Nothing. Nothing lists the ready drives plus Documents and Desktop, and a host
' path lists its reachable shares. The path, the hidden-file switch and the extension filter each
' raise PropertyChanged for CurrentDirectoryFileInfos, so a bound view re-reads the list through
' GetFileInfos or GetNetworkShareDirectoryInfos. A BackgroundWorker collects domain and workgroup
' machines and copies them into a network info object when it completes.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows
Imports System.Windows.Media
Imports FenleTra.Common.Runtime
Imports FenleTra.WPF.NetworkConnect
Public Class ViewModel_ExplorerLikeFileView
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Nothing here means the pane shows the root list of drives and special folders instead of a
    ''' folder's contents.
    ''' </summary>
    Protected _CurrentDirectoryPath As String
    Protected _CurrentFileInfo As FileSystemInfo
    Private _CurrentDirectoryInfo As System.IO.DirectoryInfo
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Protected _隠しファイル表示 As Boolean
    ''' <summary>
    ''' A ";"-separated list of extensions with dots, compared against lowercased file extensions;
    ''' blank means no filter.
    ''' </summary>
    Protected _Filter拡張子 As String
    ''' <summary>
    ''' When False, shortcuts that point to files are hidden; shortcuts that point to existing
    ''' folders are shown either way.
    ''' </summary>
    Protected _blnLinkFileVisible As Boolean = False

    Public Property CurrentDirectoryPath As String
        Get
            Return _CurrentDirectoryPath
        End Get
        Set(value As String)
            If IO.Directory.Exists(value) Then
                ' A trailing backslash is removed, so "D:\work\" is stored as "D:\work". A drive root keeps it.
                _CurrentDirectoryPath = value.TrimEnd("\"c)
                If _CurrentDirectoryPath.EndsWith(":") Then _CurrentDirectoryPath &= "\"
                OnPropertyCahnged("CurrentDirectoryPath")
                OnPropertyCahnged("CurrentDirectoryFileInfos")
            Else
                ' A bare host path such as "\\srv\" trims to "\\srv", which has no "\" after index
                ' 2, so it is rejected without raising any event.
                If value IsNot Nothing AndAlso value.StartsWith("\\") Then
                    If value.TrimEnd("\"c).IndexOf("\", 2) < 0 Then
                        MessageBox.Show("ネットワークドライブのルートを指定する事はできません。", "ネットワーク エラー")
                        Exit Property
                    End If
                End If
                ' Raising the change without storing the value makes a bound control read back the
                ' previous, still valid path.
                OnPropertyCahnged("CurrentDirectoryPath")
                MessageBox.Show("指定のフォルダ" & vbCrLf & value & vbCrLf & "は存在しません。", "確認")
            End If
        End Set
    End Property
    Public ReadOnly Property CurrentDirectoryFileInfos As FileSystemInfo()
        Get
            Try
                ' A bare host path lists its shares; any other path, including Nothing, goes to
                ' GetFileInfos.
                If CheckDomainPCPath(_CurrentDirectoryPath) Then
                    Return GetNetworkShareDirectoryInfos(_CurrentDirectoryPath)
                Else
                    Return GetFileInfos(_CurrentDirectoryPath, _隠しファイル表示)
                End If
            Catch ex As Exception
                Throw
            End Try
        End Get
    End Property
    Private Sub OnPropertyCahnged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
    End Sub
    Public Sub New()
        _CurrentDirectoryPath = Nothing
    End Sub
    Public Sub New(strInitialDirectoryPath As String)
        Me.New()
        _CurrentDirectoryPath = strInitialDirectoryPath
    End Sub
    Public Property CurrentFileInfo As System.IO.FileSystemInfo
        Get
            Return _CurrentFileInfo
        End Get
        Set(value As FileSystemInfo)
            _CurrentFileInfo = value
        End Set
    End Property

    Public Property 隠しファイル表示 As Boolean
        Get
            Return _隠しファイル表示
        End Get
        Set(value As Boolean)
            _隠しファイル表示 = value
            OnPropertyCahnged("CurrentDirectoryFileInfos")
            OnPropertyCahnged("隠しファイル表示")
        End Set
    End Property

    Public Property Filter拡張子 As String
        Get
            Return _Filter拡張子
        End Get
        Set(value As String)
            _Filter拡張子 = value
            OnPropertyCahnged("CurrentDirectoryFileInfos")
            OnPropertyCahnged("Filter拡張子")
        End Set
    End Property

    Private Function GetRootDirectoryInfos() As DirectoryInfo()
        Dim drives As DriveInfo() = System.IO.DriveInfo.GetDrives
        ' Drives that are not ready, and volumes labelled "RECOVERY", are left out; Documents and
        ' Desktop are then added after the drives.
        Dim list As List(Of DirectoryInfo) = (From a As DriveInfo In drives Where a.IsReady AndAlso (a.VolumeLabel Is Nothing OrElse a.VolumeLabel IsNot Nothing AndAlso a.VolumeLabel <> "RECOVERY")
                                              Select a.RootDirectory).ToList
        Dim mydoc As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Dim Desktop As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.Desktop)
        list.Add(mydoc)
        list.Add(Desktop)
        Return list.ToArray
    End Function
    ''' <summary>
    ''' True only for a path of the form "\\host". "\\srv" has its last "\" at index 1 and gives
    ''' True, while "\\srv\share" has it at index 5 and gives False.
    ''' </summary>
    Protected Function CheckDomainPCPath(DirectoryPath As String) As Boolean
        Return If(String.IsNullOrWhiteSpace(DirectoryPath), False,
                  If(DirectoryPath.StartsWith("\\"),
                       If(DirectoryPath.LastIndexOf("\") > 1, False, True),
                    False)
                )
    End Function
    ''' <summary>
    ''' Directories are listed before files, because the directory attribute bit is nonzero for
    ''' folders and the sort is descending. A blank path gives the root list, a missing folder gives
    ''' an empty array, and an enumeration error shows a message box and returns Nothing.
    ''' </summary>
    Private Function GetFileInfos(DirectoryPath As String, 隠し属性ファイル表示 As Boolean) As FileSystemInfo()
        If String.IsNullOrWhiteSpace(DirectoryPath) Then
            Return GetRootDirectoryInfos()
        End If
        Dim dirInfo As New DirectoryInfo(DirectoryPath)
        If dirInfo.Exists Then
            Try
                Dim FileInfos As FileSystemInfo() = dirInfo.GetFileSystemInfos
                ' With hidden entries shown, the list is neither filtered for hidden entries nor
                ' for extensions, so every entry is returned.
                If 隠し属性ファイル表示 Then
                    Return (From a As FileSystemInfo In FileInfos Order By a.Attributes And FileAttributes.Directory Descending).ToArray
                Else
                    If Not String.IsNullOrWhiteSpace(_Filter拡張子) Then
                        Return (From a In FileInfos Where Not (a.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden AndAlso Check拡張子Filter(a, _Filter拡張子) Order By a.Attributes And FileAttributes.Directory Descending).ToArray
                    End If
                    ' Even with no filter, "*" still drops files with no extension and sends
                    ' shortcuts through the link check.
                    Return (From a In FileInfos Where Not (a.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden AndAlso Check拡張子Filter(a, "*") Order By a.Attributes And FileAttributes.Directory Descending).ToArray
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                Return Nothing
            End Try
        Else
            Return New FileSystemInfo() {}
        End If
    End Function
    ''' <summary>
    ''' Folders always pass. Files with no extension never pass, and ".lnk" files are judged by what
    ''' they point to.
    ''' </summary>
    Private Function Check拡張子Filter(fileinfo As FileSystemInfo, strFilter As String) As Boolean
        If TypeOf fileinfo Is DirectoryInfo Then
            Return True
        ElseIf TypeOf fileinfo Is FileInfo Then
            Dim strExtension = fileinfo.Extension.ToLower
            Select Case strExtension
                Case ""
                    Return False
                Case ".lnk"
                    Return CheckLinkFilter(fileinfo.FullName, strFilter)
                Case Else
                    '指定なし=*の場合にはすべてOK
                    If String.IsNullOrWhiteSpace(strFilter) OrElse strFilter = "*" Then
                        Return True
                    End If
                    '拡張子=拡張子 の場合
                    If (strFilter & ";").Contains(strExtension & ";") Then Return True
                    Return False
            End Select
        End If
        Return True
    End Function

    Public Property LinkFileVisible As Boolean
        Get
            Return _blnLinkFileVisible
        End Get
        Set(value As Boolean)
            _blnLinkFileVisible = value
        End Set
    End Property


    ''' <summary>
    ''' Reads the shortcut's target through the WScript.Shell COM object. A target with no extension
    ''' passes only if it is an existing folder, and a file target must exist and LinkFileVisible
    ''' must be True. Any exception counts as no match.
    ''' </summary>
    Private Function CheckLinkFilter(strPath As String, strFilter As String) As Boolean
        Dim MSHAL As New Mershal
        Dim s As Object = Nothing
        Dim lnk As Object = Nothing
        Try
            s = CreateObject("WScript.Shell")
            lnk = s.CreateShortcut(strPath)
            Dim strTargetPath As String = lnk.TargetPath
            If String.IsNullOrWhiteSpace(strTargetPath) Then Return False
            Dim strExt = IO.Path.GetExtension(strTargetPath)
            If String.IsNullOrWhiteSpace(strExt) Then
                If Directory.Exists(strTargetPath) Then
                    Return True
                End If
                Return False
            End If
            If Not File.Exists(strTargetPath) Then Return False
            If _blnLinkFileVisible Then
                If String.IsNullOrWhiteSpace(strFilter) OrElse strFilter = "*" Then Return True
                ' The filter is a list of extensions separated by ";". For example, a target
                ' "a.pdf" matches ".pdf;.txt". The target extension is lowercased before it is
                ' compared.
                If (strFilter & ";").Contains(strExt.ToLower & ";") Then Return True
                Return False
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            If lnk IsNot Nothing Then MSHAL.ReleaseComObject(lnk)
            If s IsNot Nothing Then MSHAL.ReleaseComObject(s)
        End Try

    End Function


    ''' <summary>
    ''' Moves to the parent folder, for example "C:\work" to "C:\". At a host path it does nothing,
    ''' and at a drive root the path becomes Nothing, so the root list is shown.
    ''' </summary>
    Public Sub UpMoveDirectoryPath()
        If _CurrentDirectoryPath IsNot Nothing Then
            If CheckDomainPCPath(_CurrentDirectoryPath) Then
                Exit Sub
            Else
                Dim ParentDirectory As System.IO.DirectoryInfo = IO.Directory.GetParent(_CurrentDirectoryPath)
                If ParentDirectory Is Nothing Then
                    ' A share root such as "\\srv\share" has no parent, so the path is kept and
                    ' only a message is shown; the change events below are still raised.
                    If _CurrentDirectoryPath.StartsWith("\\") Then
                        Dim str = _CurrentDirectoryPath.Substring(0, _CurrentDirectoryPath.LastIndexOf("\"))
                        MessageBox.Show("ネットワークドライブのルートを指定する事はできません。", "ネットワーク エラー")
                    Else
                        _CurrentDirectoryPath = Nothing
                    End If

                Else
                    _CurrentDirectoryPath = ParentDirectory.FullName
                End If
                OnPropertyCahnged("CurrentDirectoryPath")
                OnPropertyCahnged("CurrentDirectoryFileInfos")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Built fresh on every read, so drives that appear or go away show up in the next read.
    ''' </summary>
    Public ReadOnly Property RootDirectory As System.IO.DirectoryInfo()
        Get
            Return GetRootDirectoryInfos()
        End Get
    End Property
    Private _RootDirectoryInfos As Object()
    ''' <summary>
    ''' Built once on first read and cached, so later drive changes are not reflected here.
    ''' </summary>
    Public ReadOnly Property RootDirectoryInfos As Object()
        Get
            If _RootDirectoryInfos Is Nothing Then
                _RootDirectoryInfos = GetRootDirectoryInfosObject()

            End If
            Return _RootDirectoryInfos
        End Get
    End Property
    ''' <summary>
    ''' Gives the same entries as GetRootDirectoryInfos, but a drive whose label cannot be read is
    ''' skipped rather than failing the whole list. Any other failure returns an empty array.
    ''' </summary>
    Private Function GetRootDirectoryInfosObject() As Object()
        Dim list As New List(Of Object)
        Dim mydomainpclist As New List(Of skNetworkPC.DomainPCInfo)
        Try
            Dim drives As DriveInfo() = System.IO.DriveInfo.GetDrives
            Dim volume As New List(Of DirectoryInfo)
            volume.Clear()

            For Each Drive As DriveInfo In drives
                If Drive.IsReady Then
                    If Drive.VolumeLabel IsNot Nothing Then
                        Try
                            If Drive.VolumeLabel = "RECOVERY" Then
                                Continue For
                            End If
                        Catch ex As Exception
                            Continue For
                        End Try
                    End If
                    volume.Add(Drive.RootDirectory)
                End If
            Next
            Dim mydoc As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            Dim Desktop As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.Desktop)
            volume.Add(mydoc)
            volume.Add(Desktop)

            list.AddRange(volume)

        Catch ex As Exception

        End Try

        Return list.ToArray
    End Function
    Private WithEvents _bgw As System.ComponentModel.BackgroundWorker
    Private _mylog As Common.SkLog.SKFileLog

    Private _rootnetworkpcinfo As skNetworkPC.NetworkInfo


    ''' <summary>
    ''' Queries both "WORKGROUP" and the user's domain, each failure is swallowed, and any domain
    ''' machines come first in the result. Nothing is returned when the network is down or neither
    ''' query gave a result.
    ''' </summary>
    Private Function getNetworkpc() As List(Of skNetworkPC.DomainPCInfo)
        Try
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
                Dim getServerShares1 As skNetworkPC.DomainPCInfo()
                Try
                    getServerShares1 = skNetworkPC.NetServer.GetServerDomainInfo("WORKGROUP")
                Catch ex As Exception

                End Try

                Dim getDomainServerShares2 As skNetworkPC.DomainPCInfo()
                Try
                    getDomainServerShares2 = skNetworkPC.NetServer.GetServerDomainInfo(Environment.UserDomainName)
                Catch ex As Exception

                End Try

                If getDomainServerShares2 IsNot Nothing Then
                    Dim list = getDomainServerShares2.ToList
                    If getServerShares1 IsNot Nothing Then

                        Try
                            list.AddRange(getServerShares1)
                        Catch ex As Exception

                        End Try
                    End If

                    Return list

                ElseIf getServerShares1 IsNot Nothing Then
                    Return getServerShares1.ToList
                End If

            End If
        Catch ex As Exception

        End Try
        Return Nothing
    End Function


    Public Property CurrentDirectoryInfo As DirectoryInfo
        Get
            If String.IsNullOrWhiteSpace(_CurrentDirectoryPath) Then
                Return Nothing
            End If
            Return New DirectoryInfo(_CurrentDirectoryPath)
        End Get
        Set(value As DirectoryInfo)
            _CurrentDirectoryInfo = value
            CurrentDirectoryPath = value.FullName
        End Set
    End Property
    ''' <summary>
    ''' Appends each name from the share list to the host path, for example "\\srv" and "docs" give
    ''' "\\srv\docs". It keeps only those that exist, and on an error it shows a message and returns
    ''' what was gathered so far.
    ''' </summary>
    Private Function GetNetworkShareDirectoryInfos(Path As String) As DirectoryInfo()
        Dim nwdirectoryinfos As New System.Collections.Generic.List(Of System.IO.DirectoryInfo)
        Try
            Dim getnetworkpcshares = skNetworkPC.NetShare.GetSharesFromHost(Path)
            For Each s In getnetworkpcshares
                Dim directoryinfo = New IO.DirectoryInfo(Path & "\" & s)
                If directoryinfo.Exists Then nwdirectoryinfos.Add(directoryinfo)
            Next
        Catch ex As NetWorkPathErrorException
            MessageBox.Show(ex.Message)
        Catch ex As Exception

            MessageBox.Show(ex.ToString)
        End Try

        Return nwdirectoryinfos.ToArray
    End Function
    Protected _dicFileIconImageList As Dictionary(Of String, ImageSource)
    Public ReadOnly Property FileIconImageList As Dictionary(Of String, ImageSource)
        Get
            Return _dicFileIconImageList
        End Get
    End Property
    ''' <summary>
    ''' Stores the caller's dictionary itself, so later changes made through either reference are
    ''' seen by both.
    ''' </summary>
    Public Sub SetFileIconImageList(newFileIconImageList As Dictionary(Of String, ImageSource))
        _dicFileIconImageList = newFileIconImageList
    End Sub
    ''' <summary>
    ''' Creates the dictionary on first use and empties it on every call.
    ''' </summary>
    Public Sub CreatFileIconImageList()
        If _dicFileIconImageList Is Nothing Then _dicFileIconImageList = New Dictionary(Of String, ImageSource)
        _dicFileIconImageList.Clear()
    End Sub


    ''' <summary>
    ''' Sets the path directly, without the existence check of the CurrentDirectoryPath setter, so a
    ''' host path like "\\srv" is accepted. Both events are raised even when the argument is Nothing
    ''' and the path is unchanged.
    ''' </summary>
    Public Sub ChangeShareDirectory(domainpc As skNetworkPC.DomainPCInfo)

        If domainpc IsNot Nothing Then

            _CurrentDirectoryPath = domainpc.Path
        End If
        OnPropertyCahnged("CurrentDirectoryPath")
        OnPropertyCahnged("CurrentDirectoryFileInfos")
    End Sub
    Public Sub CancelGetNetworkpc()
        ' Only requests cancellation; DoWork checks for it only after getNetworkpc has returned,
        ' so a running query is not interrupted.
        If _bgw IsNot Nothing AndAlso _bgw.IsBusy AndAlso _bgw.WorkerSupportsCancellation Then
            _bgw.CancelAsync()
            _bgw.Dispose()
        End If
    End Sub



    Private Sub _bgw_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles _bgw.DoWork
        Try
            Dim DomainPcInfolist As List(Of skNetworkPC.DomainPCInfo) = getNetworkpc()
            If DomainPcInfolist IsNot Nothing Then e.Result = DomainPcInfolist

            ' A cancelled run still carries its result, but RunWorkerCompleted ignores it when
            ' Cancelled is set.
            If _bgw.WorkerSupportsCancellation AndAlso _bgw.CancellationPending Then
                e.Cancel = True
            End If
        Catch ex As Exception
            e.Result = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only a non-cancelled List of DomainPCInfo is copied into _rootnetworkpcinfo, followed by the
    ''' call to DomainPCInfosRefresh; errors here are swallowed.
    ''' </summary>
    Private Sub _bgw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _bgw.RunWorkerCompleted
        Try
            If Not e.Cancelled AndAlso e.Result IsNot Nothing AndAlso TypeOf e.Result Is List(Of skNetworkPC.DomainPCInfo) Then
                _rootnetworkpcinfo.DomainPCInfos = CType(e.Result, List(Of skNetworkPC.DomainPCInfo)).ToArray
                _rootnetworkpcinfo.DomainPCInfosRefresh()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
