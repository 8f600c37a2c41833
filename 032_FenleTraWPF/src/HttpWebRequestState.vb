' Supports an asynchronous file download by carrying its state between steps. HttpWebRequestState
' bundles the local file path, the web request, a resume flag and a caller token. The two
' EventArgs classes deliver progress and completion snapshots to listeners. All three are
' read-only once constructed, and each passes the caller's token through unchanged so a handler
' can tell which download a notification belongs to. Percentage and remaining time are computed on
' each read from the stored counters.
Imports System.Net

Public Class HttpWebRequestState
    Private _LocalFilePath As String
    Private _Request As HttpWebRequest
    Private _ResumeDownload As Boolean
    Private _userToken As Object

    Public Sub New(ByVal LocalFilePath As String, ByVal Request As HttpWebRequest, ByVal ResumeDownload As Boolean, ByVal userToken As Object)
        _LocalFilePath = LocalFilePath
        _Request = Request
        _ResumeDownload = ResumeDownload
        _userToken = userToken

    End Sub

    Public ReadOnly Property LocalFilePath() As String
        Get
            LocalFilePath = _LocalFilePath
        End Get
    End Property

    Public ReadOnly Property Request() As HttpWebRequest
        Get
            Request = _Request
        End Get
    End Property

    Public ReadOnly Property ResumeDownload() As Boolean
        Get
            ResumeDownload = _ResumeDownload
        End Get
    End Property

    Public ReadOnly Property userToken() As Object
        Get
            userToken = _userToken
        End Get
    End Property
End Class

''' <summary>
''' Snapshot of one progress report; byte counts are Int32, so sizes above Int32.MaxValue cannot be
''' held, while speed is kept as Int64.
''' </summary>
Public Class FileDownloadProgressChangedEventArgs
    Inherits EventArgs

    Private _BytesReceived As Int32
    Private _TotalBytesToReceive As Int32
    Private _DownloadTime As Int32
    Private _DownloadSpeed As Int64
    Private _userToken As Object

    Public Sub New(ByVal BytesReceived As Int32, ByVal TotalBytesToReceive As Int32, ByVal DownloadTime As Int32, ByVal DownloadSpeed As Int64, ByVal userToken As Object)
        _BytesReceived = BytesReceived
        _TotalBytesToReceive = TotalBytesToReceive
        _DownloadTime = DownloadTime
        _DownloadSpeed = DownloadSpeed
        _userToken = userToken

    End Sub

    Public ReadOnly Property BytesReceived() As Int32
        Get
            BytesReceived = _BytesReceived
        End Get
    End Property

    Public ReadOnly Property TotalBytesToReceive() As Int32
        Get
            TotalBytesToReceive = _TotalBytesToReceive
        End Get
    End Property

    Public ReadOnly Property ProgressPercentage() As Int32
        Get
            If _TotalBytesToReceive > 0 Then
                ' VB's / divides as Double, so 1 of 3 bytes gives 33.33, which Math.Ceiling rounds
                ' up to 34 before narrowing to Int32; a zero or negative total returns -1 instead.
                ProgressPercentage = Math.Ceiling((_BytesReceived / _TotalBytesToReceive) * 100)
            Else
                ProgressPercentage = -1
            End If
        End Get
    End Property

    Public ReadOnly Property DownloadTimeSeconds() As Int32
        Get
            DownloadTimeSeconds = _DownloadTime
        End Get
    End Property

    Public ReadOnly Property RemainingTimeSeconds() As Int32
        Get
            If DownloadSpeedBytesPerSec > 0 Then
                ' Remaining bytes divided by current speed, rounded up: total 1000, received 250
                ' and speed 100 B/s give 750/100 = 7.5, reported as 8. A zero or negative speed
                ' returns 0 rather than dividing by zero.
                RemainingTimeSeconds = Math.Ceiling((_TotalBytesToReceive - _BytesReceived) / DownloadSpeedBytesPerSec)
            Else
                RemainingTimeSeconds = 0
            End If
        End Get
    End Property

    Public ReadOnly Property DownloadSpeedBytesPerSec() As Int64
        Get
            DownloadSpeedBytesPerSec = _DownloadSpeed
        End Get
    End Property

    ''' <summary>
    ''' Returns the token the constructor received, under the name userState rather than userToken.
    ''' </summary>
    Public ReadOnly Property userState() As Object
        Get
            userState = _userToken
        End Get
    End Property

End Class

Public Class FileDownloadCompletedEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Holds the exception itself despite the field name; Nothing means no error was recorded.
    ''' </summary>
    Private _ErrorMessage As Exception
    Private _Cancelled As Boolean
    Private _userToken As Object

    Public Sub New(ByVal ErrorMessage As Exception, ByVal Cancelled As Boolean, ByVal userToken As Object)
        _ErrorMessage = ErrorMessage
        _Cancelled = Cancelled
        _userToken = userToken

    End Sub

    Public ReadOnly Property ErrorMessage() As Exception
        Get
            ErrorMessage = _ErrorMessage
        End Get
    End Property

    Public ReadOnly Property Cancelled() As Boolean
        Get
            Cancelled = _Cancelled
        End Get
    End Property

    Public ReadOnly Property userToken() As Object
        Get
            userToken = _userToken
        End Get
    End Property

End Class
