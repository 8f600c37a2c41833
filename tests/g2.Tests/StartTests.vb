''' <summary>The start: the licence check refuses here; behind it the database opens.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_NoDongle_RefusesWithItsOwnMessage()
        Dim box = G2Fixture.Answer("確認")
        Assert.False(ModuB.Application_Initialize())
        Assert.Equal("確認", box.Result)
        Assert.Equal(0, g2.Protect.Protect_Type)
    End Sub

    <Fact>
    Public Sub Start_BehindCheck_OpensDatabaseAndTakesWorkArea()
        G2Fixture.Open()
        Try
            Dim work = G2Fixture.Rows("SELECT tin000 FROM s_0000 WHERE vchlock = '" & Environment.MachineName & "'")
            Assert.Equal(1, work.Rows.Count)
            Assert.Equal(52, CInt(work.Rows(0)(0)))
            Assert.Equal(52, CInt(Global.g2.My.Settings.Work_ID))
            Assert.StartsWith("tin000,", CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaNor\g2\sql", "s_0000", Nothing)))
        Finally
            G2Fixture.Close()
        End Try
    End Sub

End Class
