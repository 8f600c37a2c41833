Option Strict On
Option Explicit On
Imports System.IO
Imports System.Net
Namespace Net
''' <summary>
''' Downloads one file over HTTP on a worker thread. With resume, the bytes already in the local
''' file are asked for no more (Range) and the rest is appended; a server that sends the whole file
''' makes it start over.
''' </summary>
Public Class DownloadFileAsyncExtended
	Public Enum UpdateFrequency
		MilliSecond
		Second
	End Enum

	Public Event DownloadCompleted(ByVal sender As Object, ByVal e As FileDownloadCompletedEventArgs)
	Public Event DownloadProgressChanged(ByVal sender As Object, ByVal e As FileDownloadProgressChangedEventArgs)

	Public Property ProgressUpdateFrequency As UpdateFrequency = UpdateFrequency.MilliSecond
	Public _userToken As Object
	Private _url As String
	Private _localFilePath As String
	Private _cancel As Boolean
	Private _isBusy As Boolean

	Public ReadOnly Property IsBusy As Boolean
		Get
			Return _isBusy
		End Get
	End Property

	Public Sub DowloadFileAsync(ByVal url As String, ByVal localFilePath As String, ByVal userToken As Object, ByVal resumeDownload As Boolean)
		_url = url
		_localFilePath = localFilePath
		_userToken = userToken
		Start(resumeDownload)
	End Sub

	''' <summary>Goes on with the last file from the bytes already written.</summary>
	Public Sub ResumeAsync()
		Start(True)
	End Sub

	Public Sub CancelAsync()
		_cancel = True
	End Sub

	Private Sub Start(ByVal resumeDownload As Boolean)
		_isBusy = True
		_cancel = False
		Dim request As HttpWebRequest = CType(WebRequest.Create(_url), HttpWebRequest)
		' A list item with no resume offset (a changed version, or a larger file) downloads anew.
		Dim data As DownLoadData = TryCast(_userToken, DownLoadData)
		Dim offset As Long = If(resumeDownload AndAlso File.Exists(_localFilePath) AndAlso (data Is Nothing OrElse data.BytesReceivedResumeOnly > 0), New FileInfo(_localFilePath).Length, 0L)
		If offset > 0 Then request.AddRange(offset)
		Dim state As New HttpWebRequestState(_localFilePath, request, offset > 0, _userToken)
		Threading.ThreadPool.QueueUserWorkItem(AddressOf Download, state)
	End Sub

	Private Sub Download(ByVal stateObject As Object)
		Dim state As HttpWebRequestState = CType(stateObject, HttpWebRequestState)
		Dim err As Exception = Nothing
		Try
			Using response As HttpWebResponse = CType(state.Request.GetResponse(), HttpWebResponse)
				Dim append As Boolean = state.ResumeDownload AndAlso response.StatusCode = HttpStatusCode.PartialContent
				Dim watch As Stopwatch = Stopwatch.StartNew
				Dim lastReport As Long = 0
				Dim received As Integer = 0
				Dim total As Integer = CInt(response.ContentLength)
				Using input As Stream = response.GetResponseStream(),
					output As New FileStream(state.LocalFilePath, If(append, FileMode.Append, FileMode.Create))
					Dim buffer(8191) As Byte
					Do
						If _cancel Then Exit Do
						Dim n As Integer = input.Read(buffer, 0, buffer.Length)
						If n <= 0 Then Exit Do
						output.Write(buffer, 0, n)
						received += n
						Dim interval As Long = If(ProgressUpdateFrequency = UpdateFrequency.Second, 1000L, 0L)
						If watch.ElapsedMilliseconds - lastReport >= interval OrElse received = total Then
							lastReport = watch.ElapsedMilliseconds
							Dim seconds As Integer = CInt(watch.ElapsedMilliseconds \ 1000)
							Dim speed As Long = If(watch.ElapsedMilliseconds > 0, received * 1000L \ watch.ElapsedMilliseconds, 0L)
							RaiseEvent DownloadProgressChanged(Me, New FileDownloadProgressChangedEventArgs(received, total, seconds, speed, state.userToken))
						End If
					Loop
				End Using
			End Using
		Catch ex As Exception
			err = ex
		End Try
		_isBusy = False
		RaiseEvent DownloadCompleted(Me, New FileDownloadCompletedEventArgs(err, _cancel, state.userToken))
	End Sub
End Class
End Namespace
