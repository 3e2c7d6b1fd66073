' Start-up entry point and shared settings store for the update program. Main first makes sure a
' config file exists and matches the app version, then acts on the first command-line switch, then
' loads the config and runs the update form. The module's properties carry values that other code
' reads and writes. One example is PopUpMSG and IconType, which DisplayPopUp fills in just before
' it shows frmPopUp.
Option Explicit On
Option Strict On

Imports System.Configuration

Module Globals

  Private _Base_Url As String
  Private _Update_FileName As String
  Private _User_Name As String
  Private _User_Auth As String
  Private _Test_Site As String
  Private _Source_Net As String
  Private _Local_File As String

  Private _PopUpMSG As String
  Private _IconType As Integer
  Private _UpdateSize As Integer
  Private _OTIISExeName As String

  Private _AppDescription As String
  Friend ReadOnly Property AppDescription() As String
    Get
      ' Read lazily on first access. If the appSettings key is absent the field stays Nothing, so
      ' every later call reads the config again.
      If (_AppDescription Is Nothing) Then
        _AppDescription = ConfigurationManager.AppSettings("AppDescription")
      End If
      Return _AppDescription
    End Get
  End Property

  ''' <summary>
  ''' Created when the module is first used; Main only calls it for the /auto switch.
  ''' </summary>
  Private WithEvents Download_Update As New DownLoadUpdate

  Friend Property Base_Url() As String
    Get
      Return _Base_Url
    End Get
    Set(ByVal Value As String)
      _Base_Url = Value
    End Set
  End Property

  Friend Property Update_FileName() As String
    Get
      Return _Update_FileName
    End Get
    Set(ByVal Value As String)
      _Update_FileName = Value
    End Set
  End Property
  Friend Property User_Name() As String
    Get
      Return _User_Name
    End Get
    Set(ByVal Value As String)
      _User_Name = Value
    End Set
  End Property
  Friend Property User_Auth() As String
    Get
      Return _User_Auth
    End Get
    Set(ByVal Value As String)
      _User_Auth = Value
    End Set
  End Property
  Friend Property Test_Site() As String
    Get
      Return _Test_Site
    End Get
    Set(ByVal Value As String)
      _Test_Site = Value
    End Set
  End Property
  Friend Property Source_Net() As String
    Get
      Return _Source_Net
    End Get
    Set(ByVal Value As String)
      _Source_Net = Value
    End Set
  End Property
  Friend Property Local_File() As String
    Get
      Return _Local_File
    End Get
    Set(ByVal Value As String)
      _Local_File = Value
    End Set
  End Property

  ''' <summary>
  ''' Set by DisplayPopUp together with IconType immediately before the popup form opens, so the
  ''' form can read the text from here.
  ''' </summary>
  Friend Property PopUpMSG() As String
    Get
      Return _PopUpMSG
    End Get
    Set(ByVal Value As String)
      _PopUpMSG = Value
    End Set
  End Property
  Friend Property IconType() As Integer
    Get
      Return _IconType
    End Get
    Set(ByVal Value As Integer)
      _IconType = Value
    End Set
  End Property

  Friend Property UpdateSize() As Integer
    Get
      Return _UpdateSize
    End Get
    Set(ByVal Value As Integer)
      _UpdateSize = Value
    End Set
  End Property

  Friend Property OTIISExeName() As String
    Get
      Return _OTIISExeName
    End Get
    Set(ByVal Value As String)
      _OTIISExeName = Value
    End Set
  End Property

  Public Sub Main()

    ' Config creation and the version check run before any switch is looked at, so even /help
    ' creates or rebuilds a missing or outdated config first.
    If Not (Check_Config()) Then
      'Create Config file if not exists
      If Not (Create_Config()) Then
        PopUpMessage.DisplayPopUp(3, "Security Permissions error!" + vbCrLf + "You do not have write permisions to the OTIIS directory, Please contact your local Helpdesk.")
        Exit Sub
      End If
    End If

    'Test config version against app version
    If Not CheckVersion_Config() Then
      'If not matching then recreate
      Recreate_Config()
    End If

    ' Only the first argument counts. /genconfig rebuilds the config and then falls through to the
    ' normal load and form run, while /auto and /help exit early.
    If GetCommandLine() = "/auto" Then
      'Perform an auto update
      Download_Update.LaunchAutoUpdate()
      Exit Sub
    ElseIf GetCommandLine() = "/genconfig" Then
      'Regenerate config file
      Recreate_Config()
    ElseIf GetCommandLine() = "/?" Or GetCommandLine() = "/help" Then
      DisplayCommandLineHelp()
      Exit Sub
    End If

    Try
      'Load config file
      Load_Config()
    Catch ex As Exception
      PopUpMessage.DisplayPopUp(3, "Error loading config file! Please contact your local Helpdesk.")
      Exit Sub
    End Try

    ' The Finally block calls Application.Exit whether the form closes normally or Application.Run
    ' throws.
    Try
      Dim Update_Form As New frmUpdate
      Application.Run(Update_Form)
    Catch ex As Exception
      PopUpMessage.DisplayPopUp(3, "Error staring O.T.I.I.S Update! Please contact your local Helpdesk.")
    Finally
      Application.Exit()
    End Try

  End Sub

#Region "Command Line Interrogation Functions"

  Public Function GetCommandLine() As String

    ' Index 0 of GetCommandLineArgs is the program path, so index 1 is the first user option. It
    ' is lower-cased so that "/AUTO" matches "/auto", and with no options the result is empty and
    ' no switch matches.
    If Environment.GetCommandLineArgs.Length > 1 Then
      Return LCase(Environment.GetCommandLineArgs(1))
    Else
      Return String.Empty
    End If

  End Function

  Public Sub DisplayCommandLineHelp()

    MsgBox("Command Line Options:" & vbCrLf & vbCrLf _
    & " /auto  -  Fully automatic update" & vbCrLf _
    & " /genconfig  -  Regenerate config file" & vbCrLf _
    & " /? or /help  -  Display this dialogue" & vbCrLf & vbCrLf _
    & "Command line options are mutually exclusive,            " & vbCrLf _
    & "only the first option passed will be processed.          ", _
    MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "O.T.I.I.S Update Program - Command Options")

  End Sub

#End Region

End Module
