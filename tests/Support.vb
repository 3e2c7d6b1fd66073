Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Linq
Imports System.Net

''' <summary>
''' Starts the update server stand-in once for the tests that need it, on Base_Url's port with the
''' default config's user and password, serving a folder with VersionInfo.xml and a setup.exe that is
''' a copy of the O.T.I.I.S stand-in. The download folder ("temp") is a folder of its own.
''' </summary>
Public Class ServerFixture
  Implements IDisposable

  Public Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "otiis-server-" & Guid.NewGuid().ToString("N"))
  Public Shared ReadOnly Downloads As String = Path.Combine(Path.GetTempPath(), "otiis-temp-" & Guid.NewGuid().ToString("N"))
  Public Const PASSWORD As String = "<update-password>"
  Public Const TEST_SITE As String = "http://localhost:8377/"
  Private ReadOnly Server As Process

  Public Sub New()
    Directory.CreateDirectory(Folder)
    Directory.CreateDirectory(Downloads)
    Environment.SetEnvironmentVariable("temp", Downloads)
    File.Copy(Path.Combine(Application.StartupPath, "OTIIS.exe"), Path.Combine(Folder, "setup.exe"))
    Server = Process.Start(New ProcessStartInfo(Path.Combine(Application.StartupPath, "UpdateServer.exe"), """" & Folder & """ 8377 otiis_update " & PASSWORD) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    For Try_ As Integer = 1 To 100
      Try
        WebRequest.Create(TEST_SITE).GetResponse().Close()
        Exit For
      Catch ex As WebException
        Threading.Thread.Sleep(100)
      End Try
    Next
  End Sub

  Public Shared Sub ServeVersion(ByVal Version As String)
    File.WriteAllText(Path.Combine(Folder, "VersionInfo.xml"), "<?xml version=""1.0""?><VersionInfo><Current_Version>" & Version & "</Current_Version></VersionInfo>")
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Server.Kill()
  End Sub

End Class

<CollectionDefinition("Server")>
Public Class ServerCollection
  Implements ICollectionFixture(Of ServerFixture)
End Class

Public Module Support

  ''' <summary>A new OTIISUpdate.xml from Create_Config, with the given columns changed.</summary>
  Public Sub WriteConfig(ByVal ParamArray Changes() As String)
    Delete_Config()
    Assert.True(Create_Config())
    Dim Config As New DataSet
    Config.ReadXml(ConfigFile)
    For Index As Integer = 0 To Changes.Length - 1 Step 2
      Config.Tables(0).Rows(0)(Changes(Index)) = Changes(Index + 1)
    Next
    Config.WriteXml(ConfigFile)
  End Sub

  Public Function ConfigValue(ByVal Column As String) As String
    Dim Config As New DataSet
    Config.ReadXml(ConfigFile)
    Return CStr(Config.Tables(0).Rows(0)(Column))
  End Function

  Public ReadOnly Property ConfigFile() As String
    Get
      Return Path.Combine(Application.StartupPath, "OTIISUpdate.xml")
    End Get
  End Property

  ''' <summary>
  ''' Runs Action while a timer answers every dialog that opens: each pop-up message is read (its
  ''' icon 1, 2 or 3, then its text) and closed; Handle, if given, gets each other form first.
  ''' </summary>
  Public Function PopUpsDuring(ByVal Action As Action, Optional ByVal Handle As Action(Of Form) = Nothing) As List(Of String)
    Dim Seen As New List(Of String)
    Dim Closer As New Timer With {.Interval = 100}
    AddHandler Closer.Tick, Sub()
                              For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                Dim PopUp = TryCast(Open, frmPopUp)
                                If PopUp Is Nothing Then
                                  If Handle IsNot Nothing AndAlso Open.Visible Then Handle(Open)
                                ElseIf PopUp.Visible Then
                                  Seen.Add(If(PopUp.Picture_Info.Visible, "1 ", If(PopUp.Picture_Warning.Visible, "2 ", If(PopUp.Picture_Error.Visible, "3 ", "0 "))) & PopUp.Label_PopUp.Text)
                                  PopUp.Ok.PerformClick()
                                End If
                              Next
                            End Sub
    Closer.Start()
    Try
      Action()
    Finally
      Closer.Dispose()
      ' Takes the quit message that Main's Application.Exit leaves behind once its window closed.
      Application.DoEvents()
    End Try
    Return Seen
  End Function

  ''' <summary>The lines that the O.T.I.I.S stand-in wrote when started from Program, waited for.</summary>
  Public Function RunsOf(ByVal Program As String) As String
    For Try_ As Integer = 1 To 100
      If File.Exists(Program & ".runs") Then Return File.ReadAllText(Program & ".runs")
      Threading.Thread.Sleep(100)
    Next
    Return String.Empty
  End Function

End Module
