''' <summary>
''' Base of the database access classes: the three logs each method writes a failure to (event log,
''' log file and message box).
''' </summary>
Public MustInherit Class AccessManager
    Protected _myEventlog As New FenleTra.Common.SkLog.SKEventLog
    Protected _myFilelog As New FenleTra.Common.SkLog.SKFileLog
    Protected _myMessagelog As New FenleTra.Common.SkLog.SKMessageLog
End Class
