''' <summary>The splash form's jobs: local and online versions, the update download, the error path and the launch.</summary>
Public Class MainTests
    Inherits ProgramFolderTest

    Private Shared Sub WriteConfig()
        Using writer As New StreamWriter(Path.Combine(Here, "Config.xml"))
            Dim configs As New List(Of ClsConfigs) From {New ClsConfigs With {.ID_Config = 1, .Descricao = "LOJA", .ID = 7}}
            Call New Xml.Serialization.XmlSerializer(configs.GetType()).Serialize(writer, configs)
        End Using
    End Sub

    <Fact>
    Public Sub LocalVersionIsTheHighestInstallerInVersao()
        ' Sorted as text, 2.3.9 would beat 2.3.10 because '9' sorts after '1', and 1.12.40 has the
        ' largest middle part, so 20310 shows the versions are compared as numbers with the first
        ' part weighing most.
        PlaceApp(Path.Combine(Here, "Versao"), "GestPlus 2.3.9.exe", "GestPlus 2.3.10.exe", "GestPlus 1.12.40.exe")
        Using splash As New Main()
            Assert.True(CBool(Run(splash, "GetInfoUser")))
            Assert.Equal(20310, Field(splash, "UserVersion"))
        End Using
    End Sub

    <Fact>
    Public Sub OnlineVersionIsTheHighestTheServiceOffers()
        Using service As New StandIn("GestPlus 2.3.9.exe", "GestPlus 2.3.10.exe"), splash As New Main()
            ' No Config.xml: the demo config is sent, and the service answers only a call that sends one.
            Assert.True(CBool(Run(splash, "GetInfoOnline")))
            Assert.Equal(20310, Field(splash, "WebVersion"))

            WriteConfig()
            Assert.True(CBool(Run(splash, "GetInfoOnline")))
            Assert.Equal(20310, Field(splash, "WebVersion"))
            Assert.Equal("http://127.0.0.1/GestPlus 2.3.10.exe", Field(splash, "WebFile"))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateDownloadFillsTheProgressBar()
        Using service As New StandIn("GestPlus 2.3.5.exe"), splash As New Main()
            ' FileMode.Create makes the file but not its folder, and each test starts without
            ' Versao.
            Directory.CreateDirectory(Path.Combine(Here, "Versao"))
            Dim target As String = Path.Combine(Here, "Versao", "GestPlus 2.3.5.exe")

            CType(Field(splash, "_DWN"), WebFileDownloader).DownloadFileWithProgress("http://127.0.0.1/GestPlus 2.3.5.exe", target)

            Dim offered() As Byte = File.ReadAllBytes(Path.Combine(service.Folder, "GestPlus 2.3.5.exe"))
            Assert.Equal(offered, File.ReadAllBytes(target))
            Assert.Equal(offered.Length, splash.ProgressBar1.Maximum)
            Assert.Equal(offered.Length, splash.ProgressBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub FailedInstallLeavesNoLocalVersionBehind()
        Using service As New StandIn(), splash As New Main()
            ' An installer that fails: Mono's C# compiler exits 1 on the /verysilent it is run with.
            File.Copy(Path.Combine(Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory(), "mcs.exe"), Path.Combine(service.Folder, "GestPlus 2.3.6.exe"))
            ' Every 300 ms the timer closes any form but the splash, so a message box shown during
            ' StartAct cannot block the test.
            AnswerMessageBoxes(splash, Sub() Run(splash, "StartAct"))

            Assert.True(Directory.Exists(Path.Combine(Here, "Versao")))
            Assert.True(CBool(Run(splash, "GetInfoUser")))
            ' The folder stays, yet GetInfoUser still succeeds with UserVersion 0, which the test
            ' takes to mean the failed install left no version behind.
            Assert.Equal(0, Field(splash, "UserVersion"))
        End Using
    End Sub

    <Fact>
    Public Sub WithoutTheServiceStartActStopsAtTheConnectionStep()
        Using splash As New Main()
            Assert.False(CBool(Run(splash, "ConnectionExists")))
            Run(splash, "StartAct")
            ' With no StandIn, nothing listens on port 80, and this is where StartAct is expected
            ' to stop when the connection check fails.
            Assert.Equal(2, Field(splash, "Stepp"))
            Assert.False(CBool(Field(splash, "Result_Act")))
        End Using
    End Sub

    <Fact>
    Public Sub LaunchStartsTheAppNamedByTheArgument()
        PlaceApp(Here, "Gestplus.exe", "GestplusRest.exe")
        PlaceApp(Path.Combine(Here, "Versao"), "GestPlus 2.3.5.exe")
        WriteConfig()
        Using service As New StandIn("GestPlus 2.3.4.exe", "GestPlus 2.3.5.exe")
            ' The order matters because each run appends one line to App.log, so the rest app
            ' comes first, then the default one.
            For Each argument In {"rest", ""}
                Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Here, "LanroLio.exe") & """ " & argument) With {.UseShellExecute = False}
                start.EnvironmentVariables("MONO_IOMAP") = "all"
                Using launcher As Process = Process.Start(start)
                    ' The one-minute limit makes a launcher that hangs fail the test instead of
                    ' blocking the run.
                    Assert.True(launcher.WaitForExit(60000))
                End Using
            Next
        End Using
        Dim started() As String = File.ReadAllLines(Path.Combine(Here, "App.log"))
        Assert.Equal({"GestplusRest.exe", "Gestplus.exe"}, started)
    End Sub
End Class
