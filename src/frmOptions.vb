''' <summary>
''' Edits the update configuration kept in OTIISUpdate.xml in the startup folder. Load_Config reads
''' the file into dsXML, decrypts User_Auth and binds the text boxes to the first row of the first
''' table. Edits then flow straight into that row. Select_Net and Select_Local store the chosen
''' source as "1" or "0" and enable only the matching group. Save checks the local file, re-encrypts
''' User_Auth, writes the XML and reloads it through InitialiseConfig.
''' </summary>
Public Class frmOptions

    Dim dsXML As New DataSet

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Load_Config()
    End Sub

    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        ' The check applies only to local mode ("0"); a path such as "C:\x\Update.EXE" passes
        ' because its last four characters are lower-cased to ".exe".
        If LCase(Microsoft.VisualBasic.Right(dsXML.Tables(0).Rows(0)("Local_File"), 4)) <> ".exe" And dsXML.Tables(0).Rows(0)("Source_Net") = "0" Then
            PopUpMessage.DisplayPopUp(3, "Local update selected but an invalid executable was supplied!")
            Exit Sub
        End If
        ' The row holds the decrypted text that Load_Config put there, so it is encrypted again
        ' with the same pass count of 3 before being written.
        dsXML.Tables(0).Rows(0)("User_Auth") = (EncryptionString.EncryptStringMultiPass(dsXML.Tables(0).Rows(0)("User_Auth"), 3))
        dsXML.Tables(0).Rows(0)("Config_Version") = Application.ProductVersion
        ' This is the same path that Load_Config reads, so the saved values are what the next load
        ' shows.
        dsXML.WriteXml(Application.StartupPath & "\OTIISUpdate.xml")
        Close()
        Dispose()
        Try
            ' The reload runs after the form is closed; if it fails, the user only sees a popup.
            Call InitialiseConfig.Load_Config()
        Catch ex As Exception
            Call PopUpMessage.DisplayPopUp(3, "Error loading config file! Please contact your local Helpdesk.")
        End Try
    End Sub

    ''' <summary>
    ''' Cancel writes nothing, since only Save writes dsXML to disk; edits in the bound row are
    ''' dropped.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Close()
        Dispose()
    End Sub

    Private Sub Radio_Net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Net.Click
        Call Select_Net()
    End Sub

    Private Sub Radio_Local_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Local.Click
        Call Select_Local()
    End Sub

    ''' <summary>
    ''' Select_Net and Select_Local keep the radio buttons and groups mutually exclusive; they run
    ''' both on a click and from Load_Config.
    ''' </summary>
    Private Sub Select_Net()
        dsXML.Tables(0).Rows(0)("Source_Net") = "1"
        Radio_Net.Checked = True
        Radio_Local.Checked = False
        Group_NetOptions.Enabled = True
        Group_LanOptions.Enabled = False
    End Sub

    Private Sub Select_Local()
        dsXML.Tables(0).Rows(0)("Source_Net") = "0"
        Radio_Local.Checked = True
        Radio_Net.Checked = False
        Group_LanOptions.Enabled = True
        Group_NetOptions.Enabled = False
    End Sub

    Private Sub Button_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse.Click
        OpenFileDialog.InitialDirectory = Application.StartupPath & "\Documents"
        OpenFileDialog.ShowDialog()
        ' Only a non-empty FileName is stored in the row and measured.
        If OpenFileDialog.FileName <> String.Empty Then
            dsXML.Tables(0).Rows(0)("Local_File") = OpenFileDialog.FileName
            ' UpdateSize holds the file length in bytes.
            UpdateSize = FileLen(OpenFileDialog.FileName)
        End If
    End Sub

    Private Sub Button_Defaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Defaults.Click
        Try
            ' Clear_Config must run before Load_Config here. Adding a second binding to the same
            ' Text property throws, and ReadXml into rows already filled would append, leaving
            ' Rows(0) on the old data.
            Call InitialiseConfig.Recreate_Config()
            Call InitialiseConfig.Load_Config()
            Call Clear_Config()
            Call Load_Config()
            Call PopUpMessage.DisplayPopUp(1, "Your configuration file has been" & ControlChars.CrLf & "re-created from defaults.")
        Catch ex As Exception
            Call PopUpMessage.DisplayPopUp(3, "Error loading config file! Please contact your local Helpdesk.")
        End Try
    End Sub

    Private Sub Load_Config()
        Try
            ' A missing or invalid file is regenerated first. Any error while reading shows a
            ' popup and exits the application.
            If InitialiseConfig.Check_Config() = False Then
                Call InitialiseConfig.Create_Config()
                Call PopUpMessage.DisplayPopUp(2, "Error loading config file!" & vbCrLf & "Config file will be re-generated.")
            End If
            dsXML.ReadXml(Application.StartupPath + "\OTIISUpdate.xml")
        Catch ex As Exception
            Call PopUpMessage.DisplayPopUp(3, "Error loading config file! Please contact your local Helpdesk.")
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End Try
        ' Base_URL comes from the application settings, not from the XML, so Save never stores it.
        txtBase_Url.Text = System.Configuration.ConfigurationManager.AppSettings("Base_URL")

        dsXML.Tables(0).Rows(0)("User_Auth") = (EncryptionString.DecryptStringMultiPass(dsXML.Tables(0).Rows(0)("User_Auth"), 3))
        ' OnPropertyChanged pushes each keystroke into the row, so Save reads the current text.
        txtUpdate_FileName.DataBindings.Add("Text", dsXML.Tables(0), "Update_FileName", False, DataSourceUpdateMode.OnPropertyChanged)
        txtUser_Name.DataBindings.Add("Text", dsXML.Tables(0), "User_Name", False, DataSourceUpdateMode.OnPropertyChanged)
        txtUser_Auth.DataBindings.Add("Text", dsXML.Tables(0), "User_Auth", False, DataSourceUpdateMode.OnPropertyChanged)
        txtTest_Site.DataBindings.Add("Text", dsXML.Tables(0), "Test_Site", False, DataSourceUpdateMode.OnPropertyChanged)
        txtLocal_File.DataBindings.Add("Text", dsXML.Tables(0), "Local_File", False, DataSourceUpdateMode.OnPropertyChanged)

        ' Any value other than "1" or "0" runs neither branch, and the radio buttons keep their
        ' designer state.
        If dsXML.Tables(0).Rows(0)("Source_Net") = "1" Then
            Call Select_Net()
        ElseIf dsXML.Tables(0).Rows(0)("Source_Net") = "0" Then
            Call Select_Local()
        End If
    End Sub

    Private Sub Clear_Config()
        Try
            txtBase_Url.Text = String.Empty
            txtUpdate_FileName.DataBindings.Clear()
            txtUser_Name.DataBindings.Clear()
            txtUser_Auth.DataBindings.Clear()
            txtTest_Site.DataBindings.Clear()
            txtLocal_File.DataBindings.Clear()
            dsXML.Clear()
        Catch ex As Exception
            Call PopUpMessage.DisplayPopUp(3, "Error loading config file! Please contact your local Helpdesk.")
            System.Windows.Forms.Application.Exit()
        End Try
    End Sub

End Class
