Namespace Net
''' <summary>
''' One file of a download list: where it comes from and goes to, its version and size, and how far
''' its download has come. The list is saved as XML (DownLoadData&lt;option&gt;.xml).
''' </summary>
Public Class DownLoadData
	Public Property uri As String
	Public Property destPath As String
	Public Property version As String
	Public Property TotalBytesToReceive As Long
	''' <summary>Bytes already on disk when this download (re)started.</summary>
	Public Property BytesReceivedResumeOnly As Long
	Public Property BytesReceived_ResumeInclude As Long
	Public Property ProgressPercentage_ResumeInclude As Integer
	Public Property flgStart As Boolean
	Public Property flgComplate As Boolean
	Public Property flgError As Boolean
	Public Property DownloadTaisyo As Boolean
	Public Property StartTime As Date
	Public Property StopTime As Date
End Class
End Namespace
