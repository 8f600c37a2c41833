' Shows a window that downloads one file from a URL into a destination folder, raises ダウンロード完了
' with the outcome and closes. On load it derives the local name and stops early if the final file
' already exists or a copy sits in the temp subfolder. Otherwise a WebClient downloads
' asynchronously into temp. Progress drives the bar, and completion either deletes the partial
' file or moves it into the destination folder, so a file in temp marks a download still running.
Imports FenleTra.WPF.CommonUI
Imports System.Net
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Threading

Namespace Net
Public Class DownLoad_SingleWindow
    Private _uri As String = ""
    Private _destDirectory As String = ""
    Private downloadClient As WebClient = Nothing

    ''' <summary>
    ''' Passed with every raised event; its destPath is the final path, then the temp path during
    ''' download, then the final path again after the move.
    ''' </summary>
    Private _DownLoadData As DownLoadData


    Public Event ダウンロード完了(sender As DownLoad_SingleWindow, ByVal blnResult As Boolean, ByVal DownLoadData As DownLoadData)

    Public Sub New(ByVal uri As String, ByVal destDirectory As String)
        InitializeComponent()
        _uri = uri
        _destDirectory = destDirectory

    End Sub


    Private Sub Download_Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Dim FileName As String = IO.Path.GetFileName(_uri)
        ' Names without either prefix get the URL's last folder segment appended, e.g.
        ' .../A12/plan.pdf becomes plan_A12.pdf, keeping same-named files from different folders
        ' apart.
        If Not (FileName.StartsWith("金入_") Or FileName.StartsWith("金抜_")) Then
            Dim c1 As String = IO.Path.GetFileNameWithoutExtension(FileName)
            Dim c2 As String = IO.Path.GetFileName(IO.Path.GetDirectoryName(_uri))
            Dim ext As String = IO.Path.GetExtension(FileName)
            FileName = c1 & "_" & c2 & ext
        End If

        Dim destFilePath As String = IO.Path.Combine(_destDirectory, FileName)

        _DownLoadData = New DownLoadData
        _DownLoadData.uri = _uri
        _DownLoadData.destPath = destFilePath
        _DownLoadData.DownloadTaisyo = True

        ' An existing final file counts as success, so True is raised without any network request.
        If IO.File.Exists(destFilePath) Then
            '戻り
            RaiseEvent ダウンロード完了(Me, True, _DownLoadData)
            Me.Close()
            Exit Sub
        Else
            If Not IO.Directory.Exists(IO.Path.Combine(_destDirectory, "temp")) Then
                My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(_destDirectory, "temp"))
            End If

            destFilePath = IO.Path.Combine(_destDirectory, "temp", FileName)

            _DownLoadData.destPath = destFilePath

            ' A leftover temp file is taken as another download of the same file in progress, so
            ' False is raised instead of overwriting it.
            If IO.File.Exists(destFilePath) Then
                MessageBox.Show("「" & FileName & "」は、現在ダウンロード中です。" & vbCrLf & vbCrLf & "ダウンロード完了をお待ちください。")
                'ガード節
                RaiseEvent ダウンロード完了(Me, False, _DownLoadData)
                Me.Close()
                Exit Sub
            End If

        End If

        If downloadClient Is Nothing Then
            downloadClient = New WebClient
            AddHandler downloadClient.DownloadProgressChanged, AddressOf downloadClient_DownloadProgressChanged
            AddHandler downloadClient.DownloadFileCompleted, AddressOf downloadClient_DownloadFileCompleted
        End If

        Dim downloadUri As Uri = New Uri(_DownLoadData.uri)

        ' Returns at once; the file is written to the temp path while the two handlers report
        ' progress and completion.
        downloadClient.DownloadFileAsync(downloadUri, _DownLoadData.destPath)

        Me.Label_ダウンロードファイル名.Content = Replace(FileName, "金入_", "")

    End Sub
    Private Sub downloadClient_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        Try
            ' Progress arrives off the UI thread, so the bar is set through the Dispatcher; an
            ' exception here is swallowed.
            Me.Dispatcher.Invoke(Function()
                                     Me.ProgressBar1.Value = e.ProgressPercentage
                                 End Function)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub downloadClient_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' Rebuilt with the same rule as the Loaded handler; the two must match or the temp file
        ' will not be found.
        Dim FileName As String = IO.Path.GetFileName(_uri)
        If Not (FileName.StartsWith("金入_") Or FileName.StartsWith("金抜_")) Then
            Dim c1 As String = IO.Path.GetFileNameWithoutExtension(FileName)
            Dim c2 As String = IO.Path.GetFileName(IO.Path.GetDirectoryName(_uri))
            Dim ext As String = IO.Path.GetExtension(FileName)
            FileName = c1 & "_" & c2 & ext
        End If

        Dim destFilePath As String = IO.Path.Combine(_destDirectory, "temp", FileName)


        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)

            ' Removes the partial file so a retry is not mistaken for a download in progress.
            IO.File.Delete(destFilePath)

            RaiseEvent ダウンロード完了(Me, False, _DownLoadData)
            Me.Close()
            Exit Sub
        Else
            ' A cancelled download raises no event and leaves the window and temp file as they
            ' are.
            If e.Cancelled = False Then
                IO.File.Move(destFilePath, IO.Path.Combine(_destDirectory, FileName))
                _DownLoadData.destPath = IO.Path.Combine(_destDirectory, FileName)
                Dispatcher.Invoke(Function()
                                      RaiseEvent ダウンロード完了(Me, True, _DownLoadData)
                                      Me.Close()
                                  End Function)   'Functionのタスクが返却されるまで待機
            End If
        End If


    End Sub

End Class
End Namespace
