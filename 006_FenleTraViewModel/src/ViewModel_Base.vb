' Base view model that picks up the application's shared event, file and message logs from the
' application property bag when constructed, for subclasses to use.
Imports System.Windows
Imports FenleTra.Common.SkLog


Public Class ViewModel_Base

    Protected _myEventlog As SKEventLog
    Protected _myFilelog As SKFileLog
    Protected _myMessagelog As SKMessageLog

#Region " c o n s t r u c t o r "

    Public Sub New()

        ' The logs must be stored under these keys before any view model is built; a missing or
        ' wrongly typed entry leaves the field Nothing.
        _myEventlog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
        _myFilelog = TryCast(Application.Current.Properties("filelog"), SKFileLog)
        _myMessagelog = TryCast(Application.Current.Properties("messagelog"), SKMessageLog)

    End Sub

#End Region

End Class
