''' <summary>
''' Drives frmUpdate page by page against the shared update server: OpenWizard writes a config with
''' the given changes, loads it into the globals and shows the wizard. The first Next runs the
''' connection, version, size and download checks, shown as icons, and a second Next reaches the
''' launch page; a local source skips the download page. Launch starts the chosen file, which
''' records its arguments in a .runs file beside itself for RunsOf to read.
''' </summary>
<Collection("Server")>
Public Class WizardTests

  Private ReadOnly Setup As String = Path.Combine(ServerFixture.Downloads, "setup.exe")
  Private ReadOnly Installed As String = Path.Combine(Application.StartupPath, "OTIIS.exe")

  Private Function OpenWizard(ByVal ParamArray Changes() As String) As frmUpdate
    WriteConfig(Changes)
    Load_Config()
    Dim Wizard As New frmUpdate
    Wizard.Show()
    Return Wizard
  End Function

  <Fact>
  Public Sub NextDownloadsAndVerifiesTheUpdateAndLaunchStartsIt()
    ServerFixture.ServeVersion("1.0.1.0")
    ' An old 100000-byte file sits where the download lands; if it were not replaced, it would
    ' show as 98 KB.
    File.WriteAllBytes(Setup, New Byte(99999) {})
    File.Delete(Setup & ".runs")
    Dim Wizard = OpenWizard("Test_Site", ServerFixture.TEST_SITE)

    Wizard.Button_Next.PerformClick()
    Assert.Same(Wizard.TabPage2, Wizard.TabControl.SelectedTab)
    Assert.True(Wizard.Icon_NetTrue.Visible And Wizard.Icon_VerTrue.Visible And Wizard.Icon_OldTrue.Visible And Wizard.Icon_SizeTrue.Visible And Wizard.Icon_DownloadTrue.Visible)
    Assert.Equal(100, Wizard.ProgressBar1.Value)
    Assert.True(Wizard.Button_Next.Enabled)

    Wizard.Button_Next.PerformClick()
    Assert.Same(Wizard.TabPage3, Wizard.TabControl.SelectedTab)
    Assert.Equal("http://localhost:8377/otiis/", Wizard.Label_InstallFrom.Text)
    ' The served setup.exe is a copy of OTIIS.exe, so the label shows that size rounded up to
    ' whole KB: a 4097-byte file would show as 5 KB.
    Assert.Equal(Math.Ceiling(New FileInfo(Installed).Length / 1024) & " KB", Wizard.Label_UpdateSize.Text)

    Wizard.Button_Launch.PerformClick()
    ' No arguments were recorded, so Launch starts the setup without /silent.
    Assert.Equal("started", RunsOf(Setup).Trim())
    Assert.True(Wizard.IsDisposed)
  End Sub

  <Fact>
  Public Sub AFailedDownloadOffersRetry()
    ServerFixture.ServeVersion("1.0.1.0")
    Dim Wizard = OpenWizard("Test_Site", ServerFixture.TEST_SITE, "User_Auth", EncryptionString.EncryptStringMultiPass("wrong", 3))

    Dim Seen = PopUpsDuring(Sub() Wizard.Button_Next.PerformClick())
    ' A refused password gives a warning pop-up (icon 2), leaves Next disabled and offers Retry.
    Assert.Equal({"2 Unable to determine version!. If the update fails contact IT Service."}, Seen)
    Assert.True(Wizard.Icon_VerWarn.Visible And Wizard.Icon_SizeFalse.Visible And Wizard.Icon_DownloadFalse.Visible And Wizard.Button_Retry.Visible)
    Assert.False(Wizard.Button_Next.Enabled)

    ' The global holds the password unencrypted, so setting it directly lets Retry succeed.
    User_Auth = ServerFixture.PASSWORD
    Wizard.Button_Retry.PerformClick()
    Assert.True(Wizard.Icon_DownloadTrue.Visible And Wizard.Button_Next.Enabled)
    Assert.False(Wizard.Icon_DownloadFalse.Visible)
    Wizard.Close()
  End Sub

  <Fact>
  Public Sub DownloadPageClosesTheWizardWhenUpToDate()
    ServerFixture.ServeVersion("1.0.0.0")
    Dim Wizard = OpenWizard("Test_Site", ServerFixture.TEST_SITE)

    Dim Seen = PopUpsDuring(Sub() Wizard.Button_Next.PerformClick())

    Assert.Equal({"1 Your version of O.T.I.I.S is up to date. O.T.I.I.S update will now close."}, Seen)
    Assert.True(Wizard.IsDisposed)
  End Sub

  <Fact>
  Public Sub LocalSourceSkipsTheDownloadAndLaunchesTheLocalFile()
    Dim Local As String = Path.Combine(ServerFixture.Downloads, "local.exe")
    File.Copy(Installed, Local, True)
    File.Delete(Local & ".runs")
    ' Source_Net 0 picks the local file, so Next goes straight to the launch page, which marks the
    ' file as unverified.
    Dim Wizard = OpenWizard("Source_Net", "0", "Local_File", Local)

    Wizard.Button_Next.PerformClick()
    Assert.Same(Wizard.TabPage3, Wizard.TabControl.SelectedTab)
    Assert.Equal({"Local/Lan", "No", Math.Ceiling(New FileInfo(Local).Length / 1024) & " KB"}, {Wizard.Label_InstallFrom.Text, Wizard.Label_VerifiedStatus.Text, Wizard.Label_UpdateSize.Text})

    Wizard.Button_Launch.PerformClick()
    Assert.Equal("started", RunsOf(Local).Trim())
  End Sub

  <Fact>
  Public Sub AMissingLocalFileIsReported()
    Dim Wizard = OpenWizard("Source_Net", "0", "Local_File", Path.Combine(ServerFixture.Downloads, "missing.exe"))

    Dim Seen = PopUpsDuring(Sub() Wizard.Button_Next.PerformClick())

    Assert.Equal({"3 Local Update cannot be Found!   Please check your 'Options'."}, Seen)
  End Sub

End Class
