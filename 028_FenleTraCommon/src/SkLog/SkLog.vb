Namespace SkLog
''' <summary>
''' Writes to the system event log under the program's name as source. Where the system has no
''' event log, EventLog's own exception reaches the caller.
''' </summary>
Public Class SKEventLog
    Public Sub WriteEntry(ByVal strMessage As String, ByVal entryType As EventLogEntryType, Optional ByVal eventID As Integer = 0, Optional ByVal category As Short = 0, Optional ByVal rawData As Byte() = Nothing, Optional ByVal strSource As String = Nothing)
        If String.IsNullOrEmpty(strSource) Then strSource = AppDomain.CurrentDomain.FriendlyName
        EventLog.WriteEntry(strSource, strMessage, entryType, eventID, category, rawData)
    End Sub
End Class

''' <summary>
''' Shows the message in a box whose icon follows the entry type.
''' </summary>
Public Class SKMessageLog
    Public Sub Show(ByVal strMessage As String, ByVal entryType As EventLogEntryType, Optional ByVal eventID As Integer = 0)
        Dim icon As MessageBoxIcon = MessageBoxIcon.Information
        If entryType = EventLogEntryType.Error Then icon = MessageBoxIcon.Error
        If entryType = EventLogEntryType.Warning Then icon = MessageBoxIcon.Warning
        MessageBox.Show(strMessage, entryType.ToString, MessageBoxButtons.OK, icon)
    End Sub
End Class

Public Enum SkEventId
    一般例外 = 1
    Link_Insatu_Layout_Insert
    Link_Insatu_Layout_Load
    Link_Insatu_Layout_Goto
End Enum
End Namespace
