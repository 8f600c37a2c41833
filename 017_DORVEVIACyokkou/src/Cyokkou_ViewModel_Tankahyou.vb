' View model for Tankahyou tied to one dataset number. The constructor only stores that number in
' the inherited field and logs any exception instead of rethrowing it.
Imports System.Windows
Public Class Cyokkou_ViewModel_Tankahyou
    Inherits DalvoNor.ViewModel.ViewModel_Tankahyou

    Sub New(intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub

End Class
