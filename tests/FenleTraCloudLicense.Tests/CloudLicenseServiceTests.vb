Imports FenleTra.CloudLicense

Public Class CloudLicenseServiceTests
    <Fact>
    Public Sub RegisteringThisPcIsRefusedAndNothingIsFoundOrReleased()
        ' A random port makes a clash with another listener less likely, and the service is hosted
        ' in-process only for the Using block.
        Dim address = "http://127.0.0.1:" & New Random().Next(20000, 40000) & "/Service1.svc"
        Using host = H2MasterDataService.Service1.Open(address)
            Dim client = CreaterCloudLicenseWCFService.CreateCloudLicenseService1Client(address)

            ' Registration is refused: ProtectID stays 0, the message names the user, and
            ' afterwards neither lookup nor release finds the key.
            Dim info = client.TourokuKoyukey("PC0001" & Now.ToString("yyyyMMddHHmmss"), "user", "password")

            Assert.Equal(0, info.ProtectID)
            Assert.Contains("user", info.ErrorMessage)
            Assert.Null(client.GetProtectInfoByKoyukey("PC0001"))
            Assert.Null(client.ReleaseProtectByKoyukey("PC0001"))
            client.Close()
        End Using
    End Sub
End Class
