''' <summary>
''' Checks that a freshly created OTIISUpdate.xml loads into the globals with the internet source
''' and default values, and that CheckVersion_Config accepts only a config of the current version.
''' </summary>
Public Class ConfigTests

  <Fact>
  Public Sub NewConfigLoadsWithInternetSourceAndItsPasswordEncrypted()
    Delete_Config()
    Assert.True(Create_Config())

    Load_Config()

    Assert.Equal("1", Source_Net)
    Assert.Equal("<update-password>", User_Auth)
    Assert.DoesNotContain("update-password", File.ReadAllText(ConfigFile))
    Dim Latin1 = Text.Encoding.GetEncoding(28591)
    ' Latin1 maps each byte to one character, so this searches the assembly's raw bytes for the
    ' password as UTF-16 text.
    Assert.DoesNotContain(Latin1.GetString(Text.Encoding.Unicode.GetBytes(User_Auth)), Latin1.GetString(File.ReadAllBytes(GetType(DownLoadUpdate).Assembly.Location)))
    Assert.Equal("otiis_update", User_Name)
    Assert.Equal("http://localhost:8377/otiis/", Base_Url)
    Assert.Equal("OTIIS.exe", OTIISExeName)
  End Sub

  <Fact>
  Public Sub ConfigOfAnotherVersionOrNoConfigFailsTheVersionCheck()
    WriteConfig()
    Assert.True(CheckVersion_Config())

    WriteConfig("Config_Version", "0.9.0")
    Assert.False(CheckVersion_Config())

    Delete_Config()
    Assert.False(CheckVersion_Config())
  End Sub

End Class
