' Stores the data set design document number passed at construction in the inherited field, and
' reports any exception as a warning to the event log, the file log and the message display.
Imports H2.Innsatu
Imports DalvoNor.Model
Imports DalvoNor.Model.View
Imports DalvoNor.ViewModel
Imports FenleTra.Model.Collections
Public Class Cyokkou_ViewModel_KikaiUnten

    Inherits ViewModel_KikaiUnten

    Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try

    End Sub

End Class
