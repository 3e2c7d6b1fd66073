Imports System.Collections.Generic
Imports System.Diagnostics

Public Class WindowTests

  <Fact>
  Public Sub StartWritesOrRebuildsTheConfigAndOpensOnWelcome()
    Dim Welcome As New List(Of String)
    ' Records the wizard's tab, title and four Welcome labels, six values a run, then closes the
    ' wizard so Main can return.
    Dim ReadAndClose As Action(Of Form) = Sub(Open)
                                            Dim Wizard = TryCast(Open, frmUpdate)
                                            If Wizard Is Nothing Then Return
                                            Welcome.AddRange({Wizard.TabControl.SelectedTab.Text, Wizard.Text, Wizard.Label_InstalledVer.Text, Wizard.Label_DateNum.Text, Wizard.Label_InstalledDir.Text, Wizard.Label_FreeSpaceMB.Text})
                                            Wizard.Close()
                                          End Sub
    Delete_Config()
    ' With no config, Main writes a new one before the wizard opens.
    PopUpsDuring(AddressOf Globals.Main, ReadAndClose)
    Assert.True(File.Exists(ConfigFile))

    WriteConfig("Config_Version", "0.9.0", "Test_Site", "http://localhost:8377/")
    ' Config_Version 0.9.0 fails the version check, so Main rebuilds the file from defaults, which
    ' also resets Test_Site.
    PopUpsDuring(AddressOf Globals.Main, ReadAndClose)
    Assert.Equal("1.0.0", ConfigValue("Config_Version"))
    Assert.Equal("http://www.google.com", ConfigValue("Test_Site"))

    Dim Disk As New DownLoadUpdate
    ' Free space must be at least 1 MB and no more than the disk's total.
    Assert.InRange(Disk.GetFreeDiskSpaceMB(), 1, Disk.GetTotalDiskSpaceMB())
    Dim Installed As New FileInfo(Path.Combine(Application.StartupPath, "OTIIS.exe"))
    ' Skip(6) drops the first run's six values, so only the run with the rebuilt config is
    ' compared.
    Assert.Equal({"Welcome", "Obretro Update Program (O.T.I.I.S)", "1.0.0.0", Installed.CreationTime.ToString(), Application.StartupPath, Disk.GetFreeDiskSpaceMB() & " MB"}, Welcome.Skip(6))
  End Sub

  <Fact>
  Public Sub GenConfigOptionRebuildsTheConfigAndStaysOpen()
    WriteConfig("Test_Site", "http://localhost:8377/")

    ' /genconfig rebuilds the config and leaves the program running, so it must still be alive
    ' after five seconds and is killed afterward.
    Dim Program = Process.Start(New ProcessStartInfo(Path.Combine(Application.StartupPath, "OTIISUpdate.exe"), "/genconfig") With {.UseShellExecute = False})
    Try
      Assert.False(Program.WaitForExit(5000))
      Assert.Equal("http://www.google.com", ConfigValue("Test_Site"))
    Finally
      Program.Kill()
    End Try
  End Sub

  <Fact>
  Public Sub AboutButtonShowsTheAboutBox()
    WriteConfig()
    Load_Config()
    Dim Wizard As New frmUpdate
    Wizard.Show()
    Dim About As String = Nothing

    PopUpsDuring(Sub() Wizard.Button_About.PerformClick(), Sub(Open)
                                                             ' Reads the about text, then closes the box with its
                                                             ' own button so the click returns.
                                                             If TypeOf Open Is frmAbout Then About = DirectCast(Open, frmAbout).RichTextBox_About.Text : DirectCast(Open, frmAbout).Button_Close.PerformClick()
                                                           End Sub)
    Wizard.Close()

    Assert.StartsWith("-= O.T.I.I.S Update Version 1.0.0 =-", About)
  End Sub

  <Fact>
  Public Sub PopUpShowsTheIconOfItsType()
    Dim Seen = PopUpsDuring(Sub()
                              ' Each icon number from 1 to 3 must show its own picture, which
                              ' PopUpsDuring reports as the leading digit.
                              For Icon As Integer = 1 To 3
                                PopUpMessage.DisplayPopUp(Icon, "Message " & Icon)
                              Next
                            End Sub)

    Assert.Equal({"1 Message 1", "2 Message 2", "3 Message 3"}, Seen)
  End Sub

End Class
