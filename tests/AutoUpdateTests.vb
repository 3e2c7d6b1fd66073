Imports System.Diagnostics

''' <summary>
''' Runs with the "Server" fixture, which starts the update server and points the "temp" variable at
''' its download folder.
''' </summary>
<Collection("Server")>
Public Class AutoUpdateTests

  Private ReadOnly LogFile As String = Path.Combine(Application.StartupPath, "OTIISUpdate.log")
  Private ReadOnly Setup As String = Path.Combine(ServerFixture.Downloads, "setup.exe")

  ''' <summary>
  ''' Text of the log's last step line, the last one starting with "   - ", without those five
  ''' characters.
  ''' </summary>
  Private Function LastStep() As String
    Return File.ReadAllLines(LogFile).Last(Function(Line) Line.StartsWith("   - ")).Substring(5)
  End Function

  <Fact>
  Public Sub AutoOptionDownloadsVerifiesAndStartsTheSetupSilently()
    WriteConfig("Test_Site", ServerFixture.TEST_SITE)
    ServerFixture.ServeVersion("1.0.1.0")
    File.Delete(Setup & ".runs")

    Dim Program = Process.Start(New ProcessStartInfo(Path.Combine(Application.StartupPath, "OTIISUpdate.exe"), "/AUTO") With {.UseShellExecute = False})
    Assert.True(Program.WaitForExit(60000))

    Assert.Equal("Update launched successfully, process complete.", LastStep())
    Assert.Equal(New FileInfo(Path.Combine(ServerFixture.Folder, "setup.exe")).Length, New FileInfo(Setup).Length)
    ' The setup copy appends its arguments to setup.exe.runs, so this shows that /AUTO started it
    ' with /silent.
    Assert.Equal("started /silent", RunsOf(Setup).Trim())
  End Sub

  <Fact>
  Public Sub AutoUpdateStopsWhenTheInstalledVersionIsCurrent()
    WriteConfig("Test_Site", ServerFixture.TEST_SITE)
    ServerFixture.ServeVersion("1.0.0.0")

    Assert.False(New DownLoadUpdate().LaunchAutoUpdate())

    Assert.Equal("O.T.I.I.S version is up to date, no update required.", LastStep())
  End Sub

  <Fact>
  Public Sub AutoUpdateFailsOnAWrongPasswordOrNoConnection()
    ' The server refuses this password with 401, which the updater reports as an unknown version.
    WriteConfig("Test_Site", ServerFixture.TEST_SITE, "User_Auth", EncryptionString.EncryptStringMultiPass("wrong", 3))
    ServerFixture.ServeVersion("1.0.1.0")

    Assert.False(New DownLoadUpdate().LaunchAutoUpdate())
    Assert.Equal("Update failed! Unable to determine if new version is available!", LastStep())

    ' Paths outside "/" and "/otiis/" get 404, so the connection check fails.
    WriteConfig("Test_Site", "http://localhost:8377/none")
    Assert.False(New DownLoadUpdate().LaunchAutoUpdate())
    Assert.Equal("Update failed! Unable to connect via Internet!", LastStep())
  End Sub

  <Fact>
  Public Sub VerifyUpdateRejectsADownloadOfAnotherSize()
    Update_FileName = "verify.exe"
    File.WriteAllBytes(Path.Combine(ServerFixture.Downloads, Update_FileName), New Byte(99) {})

    ' The 100-byte file passes only against an UpdateSize of 100.
    UpdateSize = 100
    Assert.True(New DownLoadUpdate().VerifyUpdate())
    UpdateSize = 101
    Assert.False(New DownLoadUpdate().VerifyUpdate())
  End Sub

End Class
