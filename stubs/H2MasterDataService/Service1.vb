' Stand-in for the cloud licence service (H2MasterDataService, contract IService1), a server that
' can't be had here. It answers the licence operations of the client and always refuses: no key is
' registered, none is found, none is released. Other operations are not served.
Imports System.ServiceModel
Imports System.Runtime.Serialization

<DataContract(Name:="ProtectInfo", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
Public Class ProtectInfo
    <DataMember> Public Property ProtectID As Integer
    <DataMember> Public Property ErrorMessage As String
End Class

<ServiceContract(Name:="IService1", [Namespace]:="http://tempuri.org/")>
Public Interface IService1
    <OperationContract> Function TourokuKoyukey(UserKoyukey As String, Account As String, Password As String) As ProtectInfo
    <OperationContract> Function GetProtectInfoByKoyukey(UserKoyukey As String) As ProtectInfo
    <OperationContract> Function ReleaseProtectByKoyukey(UserKoyukey As String) As Boolean?
End Interface

Public Class Service1
    Implements IService1

    Public Function TourokuKoyukey(UserKoyukey As String, Account As String, Password As String) As ProtectInfo Implements IService1.TourokuKoyukey
        Return New ProtectInfo With {.ProtectID = 0, .ErrorMessage = "アカウント " & Account & " ではライセンスを登録できません。"}
    End Function

    Public Function GetProtectInfoByKoyukey(UserKoyukey As String) As ProtectInfo Implements IService1.GetProtectInfoByKoyukey
        Return Nothing
    End Function

    Public Function ReleaseProtectByKoyukey(UserKoyukey As String) As Boolean? Implements IService1.ReleaseProtectByKoyukey
        Return Nothing
    End Function

    ''' <summary>Serves the stand-in at the address over basic HTTP.</summary>
    Public Shared Function Open(address As String) As ServiceHost
        Dim host As New ServiceHost(GetType(Service1), New Uri(address))
        host.AddServiceEndpoint(GetType(IService1), New BasicHttpBinding, "")
        host.Open()
        Return host
    End Function
End Class

Public Module Program
    Public Sub Main()
        Dim address = System.Configuration.ConfigurationManager.AppSettings("ServiceAddress")
        Using host = Service1.Open(address)
            Console.WriteLine(address & " (Enter で終了)")
            Console.ReadLine()
        End Using
    End Sub
End Module
