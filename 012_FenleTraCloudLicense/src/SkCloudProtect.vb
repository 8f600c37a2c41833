Namespace FenleTra.CloudLicense
''' <summary>
''' Registers this PC with the cloud licence service through the LogIn window and keeps what the
''' service granted.
''' </summary>
Public Class SkCloudProtect
    ''' <summary>Service base address; blank keeps the LogIn window's own address.</summary>
    Public Property EndPointAddressBase As String = ""
    Public Property ProtectInfo As ServiceReference_Cloud.ProtectInfo
    Public Property UserKoyukey As String

    Public ReadOnly Property Protect_Code As Integer
        Get
            Return ProtectInfo.ProtectID
        End Get
    End Property

    Public ReadOnly Property Encryption_key As String
        Get
            Return ProtectInfo.EncryptionKey
        End Get
    End Property

    Public ReadOnly Property Protect_Version As Integer
        Get
            Return ProtectInfo.ProtectVersion
        End Get
    End Property

    ''' <summary>Shows LogIn; True when the service registered the key with the account given.</summary>
    Public Function NewUserToroku() As Boolean
        Dim frm As New LogIn
        If Not String.IsNullOrWhiteSpace(EndPointAddressBase) Then frm.EndPointBaseAddress = EndPointAddressBase & "Service1.svc"
        If frm.ShowDialog() <> True Then Return False
        ProtectInfo = frm.CloudProtect
        UserKoyukey = frm.UserKoyukey
        Return True
    End Function

    ''' <summary>Keeps the registered key in CloudLicense.txt beside the program.</summary>
    Public Sub SaveKoyukeyForCloudLicense()
        Call New FenleTra.Common.SkFile.SkFile().Textfile_Output(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CloudLicense.txt"), UserKoyukey)
    End Sub
End Class
End Namespace
