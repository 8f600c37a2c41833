Namespace FenleTra.CloudLicense
''' <summary>Clients of the cloud licence service built in code, for an address chosen at run time.</summary>
Public Class CreaterCloudLicenseWCFService
    ''' <summary>A basic HTTP client of IService1 at the address, with room for large replies and a 5-minute timeout.</summary>
    Public Shared Function CreateCloudLicenseService1Client(ByVal strEndPointAddress As String) As ServiceReference_Cloud.Service1Client
        Dim binding As New System.ServiceModel.BasicHttpBinding With {
            .Name = "BasicHttpBinding_IService1",
            .MaxReceivedMessageSize = Integer.MaxValue,
            .SendTimeout = New TimeSpan(0, 5, 0),
            .ReceiveTimeout = New TimeSpan(0, 5, 0)}
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        Return New ServiceReference_Cloud.Service1Client(binding, New System.ServiceModel.EndpointAddress(strEndPointAddress))
    End Function
End Class
End Namespace
