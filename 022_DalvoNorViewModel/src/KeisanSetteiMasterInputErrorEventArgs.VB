Public Class KeisanSetteiMasterInputErrorEventArgs
    Inherits EventArgs

    Protected _ErrorMessage As String
    Protected _ErrorType As String

    Public ReadOnly Property ErrorMessage As String
        Get
            Return _ErrorMessage
        End Get
    End Property

    Public ReadOnly Property ErrorType As String
        Get
            Return _ErrorType
        End Get
    End Property

    Public Sub New(Type As String, Message As String)
        _ErrorMessage = Message
        _ErrorType = Type
    End Sub
End Class
