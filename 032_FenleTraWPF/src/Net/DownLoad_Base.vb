Option Strict On
Option Explicit On
Namespace Net
''' <summary>
''' Downloads the items of _DownLoadList that are DownloadTaisyo over _connectionCont clients at
''' once; each client takes the next waiting item when its file is done.
''' </summary>
Public MustInherit Class DownLoad_Base
	Protected _connectionCont As Integer
	Protected _DownLoadList As New List(Of DownLoadData)
	Protected _wcList As New List(Of DownloadFileAsyncExtended)
	Public StartTime As Date
	Public StopTime As Date

	Protected MustOverride Sub DownloadFile(ByRef wc As DownloadFileAsyncExtended, ByVal uri As Uri, ByVal sDownLoadData As DownLoadData)

	Public MustOverride Function checkTotalBytesToReceive(ByVal DownLoadList As List(Of DownLoadData), ByVal productName As String, ByVal optionName As String) As Integer

	''' <summary>Starts one client per connection on the waiting items.</summary>
	Public Sub DownloadAsync()
		StartTime = Now
		_wcList.Clear()
		For i As Integer = 1 To _connectionCont
			Dim wc As New DownloadFileAsyncExtended
			AddHandler wc.DownloadProgressChanged, AddressOf wc_DownloadProgressChanged
			_wcList.Add(wc)
			If Not StartNext(wc) Then Exit For
		Next
	End Sub

	''' <summary>Pauses every client; ResumeAsync goes on from the bytes already written.</summary>
	Public Sub CancelAsync()
		StopTime = Now
		For Each wc In _wcList
			Dim data As DownLoadData = TryCast(wc._userToken, DownLoadData)
			If data IsNot Nothing Then data.StopTime = StopTime
			wc.CancelAsync()
		Next
	End Sub

	''' <summary>Gives the client that finished sDownLoadData the next waiting item.</summary>
	Protected Sub downloadNext(ByVal sDownLoadData As DownLoadData)
		Dim wc = _wcList.FirstOrDefault(Function(c) c._userToken Is sDownLoadData)
		If wc IsNot Nothing Then StartNext(wc)
	End Sub

	Private Function StartNext(ByVal wc As DownloadFileAsyncExtended) As Boolean
		Dim nextData As DownLoadData
		SyncLock _DownLoadList
			nextData = _DownLoadList.FirstOrDefault(Function(c) c.DownloadTaisyo AndAlso Not c.flgStart AndAlso Not c.flgComplate)
			If nextData Is Nothing Then Return False
			nextData.flgStart = True
		End SyncLock
		nextData.StartTime = Now
		DownloadFile(wc, New Uri(nextData.uri), nextData)
		Return True
	End Function

	Protected Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As FileDownloadProgressChangedEventArgs)
		Dim data As DownLoadData = TryCast(e.userState, DownLoadData)
		If data Is Nothing Then Return
		data.BytesReceived_ResumeInclude = data.BytesReceivedResumeOnly + e.BytesReceived
		If data.TotalBytesToReceive > 0 Then
			data.ProgressPercentage_ResumeInclude = CInt(Math.Min(100, data.BytesReceived_ResumeInclude * 100 \ data.TotalBytesToReceive))
		End If
	End Sub
End Class
End Namespace
