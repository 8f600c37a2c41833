' Declares a delegate type, nested in DataManager_Sagyo, for handlers that receive an Integer
' progress value.
Option Explicit On
Option Strict Off

Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base
    Public Delegate Sub Update_ProgressChangedEventHandler(進捗 As Integer)

End Class
