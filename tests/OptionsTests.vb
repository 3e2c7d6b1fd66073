''' <summary>
''' Drives frmOptions as a user would: it shows the loaded config, and Save, Defaults and Cancel
''' decide what reaches OTIISUpdate.xml and the globals.
''' </summary>
Public Class OptionsTests

  <Fact>
  Public Sub SaveWritesWhatWasTypedAndKeepsThePasswordWorking()
    WriteConfig()
    Dim Options As New frmOptions
    Options.Show()
    ' The password box shows User_Auth decrypted, while the file holds it encrypted.
    Assert.Equal({"http://localhost:8377/otiis/", "setup.exe", "<update-password>"}, {Options.txtBase_Url.Text, Options.txtUpdate_FileName.Text, Options.txtUser_Auth.Text})
    Assert.True(Options.Radio_Net.Checked)

    Options.txtTest_Site.Text = "http://localhost:8377/"
    Options.txtUser_Name.Text = "someone"
    Options.Button_Save.PerformClick()

    Assert.Equal({"http://localhost:8377/", "someone"}, {ConfigValue("Test_Site"), ConfigValue("User_Name")})
    ' Save also updates the globals, and the password read back is still the plain one.
    Assert.Equal({"http://localhost:8377/", "someone", "<update-password>"}, {Test_Site, User_Name, User_Auth})
  End Sub

  <Fact>
  Public Sub SaveRefusesALocalSourceThatIsNoExeWhileDefaultsAndCancelWork()
    WriteConfig("Test_Site", "http://localhost:8377/")
    Dim Options As New frmOptions
    Options.Show()

    Options.Radio_Local.PerformClick()
    Options.txtLocal_File.Text = "update.txt"
    ' A local file without .exe is refused with an error pop-up (icon 3), and the file keeps
    ' Source_Net 1.
    Assert.Equal({"3 Local update selected but an invalid executable was supplied!"}, PopUpsDuring(Sub() Options.Button_Save.PerformClick()))
    Assert.Equal("1", ConfigValue("Source_Net"))

    Assert.Equal({"1 Your configuration file has been" & vbCrLf & "re-created from defaults."}, PopUpsDuring(Sub() Options.Button_Defaults.PerformClick()))
    Assert.Equal({"http://www.google.com", "http://www.google.com"}, {Options.txtTest_Site.Text, ConfigValue("Test_Site")})
    Assert.True(Options.Radio_Net.Checked)

    Options.txtUser_Name.Text = "someone"
    ' Cancel discards the typed user name, so the file keeps the default.
    Options.Button_Cancel.PerformClick()
    Assert.Equal("otiis_update", ConfigValue("User_Name"))
  End Sub

End Class
