Public Class VersionTests
    <Fact>
    Public Sub TheVersionCheckFindsTheCurrentVersionOnTheUpdateServer()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "update-test")
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Dim info As New AssemblyInfo
        File.WriteAllText("manifest.xml", String.Format("<VersionManifest><{0}><AmbientSchedule>{1}</AmbientSchedule></{0}></VersionManifest>", info.ConfigType, info.Version))
        Using server As New StandIn("UpdateServer.exe", folder, "--port=0 --manifest=manifest.xml")
            Dim address As String = server.WaitFor("Update server on ").Split(" "c)(3)
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy(address)
            Dim result As Array = myAutoUpdate.CheckForUpdates("AmbientSchedule", "Default")
            Assert.Equal("2", result.GetValue(0))
            Assert.Equal(info.Version, result.GetValue(1))
        End Using
    End Sub
End Class
