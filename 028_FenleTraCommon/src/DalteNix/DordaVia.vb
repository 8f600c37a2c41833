Imports System.IO
Imports System.Text

Namespace DalteNix
''' <summary>
''' The file log. SkLog.SKFileLog is this class under the name most callers use, so a shared
''' SKFileLog is also a DordaVia. Appends one line a call: time, entry type, event id and message,
''' tab separated. Without strLogFile the log is CT(weekday).log beside the program.
''' </summary>
Public Class DordaVia
    Public strLogFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log")
    Public textEncoding As Encoding = Encoding.Default

    Public Sub Append(ByVal strMessage As String, Optional ByVal entryType As EventLogEntryType = EventLogEntryType.Information, Optional ByVal eventID As Integer = 0)
        SyncLock Me
            File.AppendAllText(strLogFile, Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & entryType.ToString & vbTab & eventID.ToString & vbTab & strMessage & vbCrLf, textEncoding)
        End SyncLock
    End Sub

    ''' <summary>
    ''' メッセージにプロセスの使用メモリ（WorkingSet64）を付けて書く
    ''' </summary>
    Public Sub AppendWithMemoryWorkingSet64(ByVal strMessage As String, Optional ByVal entryType As EventLogEntryType = EventLogEntryType.Information, Optional ByVal eventID As Integer = 0)
        Append(strMessage & vbTab & "WorkingSet64=" & Process.GetCurrentProcess().WorkingSet64.ToString("#,0"), entryType, eventID)
    End Sub
End Class
End Namespace
