Imports ObretroLib.PopUpMessage
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class frmUpdate
    Inherits System.Windows.Forms.Form

    Dim IsPaused As Boolean
    ''' <summary>
    ''' This is declared WithEvents so the Progress_Bar event reaches Update_Progress_Bar during
    ''' DownLoadFile.
    ''' </summary>
    Private WithEvents Download_Update As New DownLoadUpdate
    ' Flag to see if Paused
    '-------------------------------------------------------------------------------------------
    'Name:	    WinForm - frmUpdate
    'Purpose:   Primary form and functions for proccessing the Primary form screen.
    'Date:      08/09/2004
    'Change Log:   <no changes>   
    '-------------------------------------------------------------------------------------------

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Initialize the ProgressBar Control
        ProgressBar1.Visible = True
        ' Sets the minimum value of the ProgressBar.
        ProgressBar1.Minimum = 1
        ' Sets the maximum value of the ProgressBar.
        ProgressBar1.Maximum = 100
        ' Sets the value of the ProgressBar.
        ProgressBar1.Value = 1
        ' Sets how much the ProgressBar caption will increment.
        ProgressBar1.Step = 1

        ' ensure first page loaded in 
        Button_Next.Select()

        TAB1_Load()

    End Sub

#Region "TAB 1 - Welcome"

    Private Sub TAB1_Load()

        ' clear any previous screen settings
        TAB_Clear()

        ' get installed version information ; if not installed print error message
        Try
            ' Show Install version as per App.config
            Label_InstalledVer.Text = Download_Update.GetInstalledVersion().ToString()
        Catch FnF As IO.FileNotFoundException
            Label_InstalledVer.Text = "Alralor Update Not Installed"
        Catch ex As Exception
            Label_InstalledVer.Text = "Error retrieving version information !"
            Label_InstalledVer.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
        End Try

        ' get install date; if not present print error message
        Try
            ' Show Install Date
            Label_DateNum.Text = Download_Update.GetInstallDate()
        Catch fnf As System.IO.FileNotFoundException
            Label_DateNum.Text = " N/A"
            Label_DateNum.ForeColor = System.Drawing.Color.Red
        Catch ex As Exception
            Label_DateNum.Text = "Error retrieving install date !"
            Label_DateNum.ForeColor = System.Drawing.Color.Red
        End Try

        ' get install path
        ' Show Install Directory Location
        Try
            Label_InstalledDir.Text = Application.StartupPath
        Catch ex As Exception
            Label_InstalledDir.Text = "Error retrieving installation directory !"
            Label_FreeSpaceMB.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
        End Try

        ' get free disk space 
        'Show Free Disk Space
        If Download_Update.GetFreeDiskSpaceMB() < 10 Then
            Label_FreeSpaceMB.Text = Download_Update.GetFreeDiskSpaceMB.ToString & " MB"
            Label_FreeSpaceMB.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
        Else : Label_FreeSpaceMB.Text = Download_Update.GetFreeDiskSpaceMB.ToString & " MB"
        End If

        Text = "Obretro Update Program" & " (" & AppDescription & ")"

        lblWelcomeTxt1.Text = "Welcome to Obretro Software Update"

        lblWelcomeTxt2.Text = "The Obretro Update Utility is designed to quickly and easily keep your version of " & AppDescription & " up to date with the latest changes."

    End Sub

#End Region

#Region "TAB2 - Download Update"

    Private Sub TAB2_Load()

        ' Options and Next stay disabled while the checks run, so the source cannot change
        ' mid-download.
        Button_Options.Enabled = False
        Button_Next.Enabled = False
        Button_Retry.Enabled = False

        lblDownloadPage.Text = "Obretro Update will now run a series of tests, then (if required) download the latest version of " & AppDescription

        ' All checks run on the UI thread, so the page is refreshed after each step. This
        ' paints each result icon before the next blocking call starts.
        TabPage2.Refresh()

        ' Checks your internet connection
        If Download_Update.CheckNetConnection() = True Then
            Icon_NetTrue.Visible = True
        Else
            Icon_NetFalse.Visible = True
        End If

        TabPage2.Refresh()

        ' Checks Version 
        Dim VersionStatus As String = Download_Update.CheckNewVersion
        ' Only these two exact strings are recognised. Any other result shows the warning
        ' icon, and the update carries on.
        If VersionStatus = "UpdateAvailable" Then
            Icon_VerTrue.Visible = True
        ElseIf VersionStatus = "NoUpdateAvailable" Then
            Icon_VerInfo.Visible = True
            PopUpMessage.DisplayPopUp(1, ("Your version of " & AppDescription & " is up to date. " & AppDescription & " update will now close."))
            ' When no update is available the form closes and the sub exits. No old version is
            ' removed and nothing is downloaded.
            Me.Close()
            Me.Dispose()
            Exit Sub
        Else
            Icon_VerWarn.Visible = True
            PopUpMessage.DisplayPopUp(2, "Unable to determine version!. If the update fails contact IT Service.")
        End If

        TabPage2.Refresh()

        ' Removes Old Version
        If Download_Update.RemoveOldVersion() = True Then
            Icon_OldTrue.Visible = True
        Else
            Icon_OldFalse.Visible = True
        End If

        TabPage2.Refresh()

        ' Get Size of Download
        If Download_Update.GetFileSize() = True Then
            Icon_SizeTrue.Visible = True
        Else
            Icon_SizeFalse.Visible = True
        End If

        TabPage2.Refresh()

        ' Perform download
        Download_Update.DownLoadFile()

        TabPage2.Refresh()

        ' DownloadVerified stays False unless VerifyUpdate returns True, so any failed verification
        ' leads to the Retry branch.
        Dim DownloadVerified As Boolean

        ' verifies that filesize is correct
        If Download_Update.VerifyUpdate() = True Then
            Icon_DownloadTrue.Visible = True
            DownloadVerified = True
        Else
            Icon_DownloadFalse.Visible = True
        End If

        ' Check Download Completed
        If DownloadVerified = True Then
            Label_DownloadText.ForeColor = Color.Black
            Label_DownloadText.Text = "Download completed successfully, press 'Next' to continue."
            Label_DownloadText.Visible = True
            Button_Retry.Enabled = False
            Button_Retry.Visible = False
            ' Next is enabled only after a verified download. Until then the wizard can go
            ' only to Retry or Exit.
            Button_Next.Enabled = True
            TabPage2.Refresh()
        ElseIf DownloadVerified = False Then
            Label_DownloadText.Text = "Download failed !! Press 'Retry' to try again or 'Exit' to quit."
            Label_DownloadText.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
            Label_DownloadText.Visible = True
            Button_Retry.Enabled = True
            Button_Retry.Visible = True
            TabPage2.Refresh()
        End If

    End Sub

#End Region

#Region "TAB3 - Install"

    Private Sub TAB3_Load()

        ' Options is disabled here, so the source chosen earlier stays fixed on the Install
        ' page.
        Button_Options.Enabled = False
        Button_Next.Visible = False
        Button_Launch.Visible = True

        TabPage3.Refresh()

        '***************************
        'verify local update
        'get total size of availiable update
        '***************************
        If Source_Net = "0" Then
            ' For a local source, the files are checked and sized here before the details are
            ' shown.
            If Download_Update.VerifyLocal() = True Then
                ' checks all files present and gets total file size
                Download_Update.GetLocalSize()
            Else
                PopUpMessage.DisplayPopUp(3, "Local Update cannot be Found!   Please check your 'Options'.")
                ' A missing local update ends the application after the popup is shown.
                Application.Exit()
            End If
        End If

        '***********************
        'update install detail display
        '***********************
        If Source_Net = "1" Then
            ' source is net
            Label_InstallNET.Visible = True
            Label_InstallFrom.Text = Base_Url
            Label_VerifiedStatus.Text = "Yes"
        ElseIf Source_Net = "0" Then
            'source is local
            Label_InstallLocal.Visible = True
            ' A local source is always reported as unverified, since only internet downloads
            ' go through VerifyUpdate.
            Label_InstallFrom.Text = "Local/Lan"
            Label_VerifiedStatus.Text = "No"
        End If

        'get local or net update files size
        Label_UpdateSize.Text = Download_Update.CalcUpdateSizeKB()

    End Sub

#End Region

#Region " Sub's "

    Private Sub TAB_Clear()

        ' Turn Off Icons
        Icon_NetTrue.Visible = False
        Icon_NetFalse.Visible = False
        Icon_VerTrue.Visible = False
        Icon_VerFalse.Visible = False
        Icon_OldTrue.Visible = False
        Icon_OldFalse.Visible = False
        Icon_SizeTrue.Visible = False
        Icon_SizeFalse.Visible = False
        Icon_VerInfo.Visible = False
        Icon_VerWarn.Visible = False
        Icon_DownloadFalse.Visible = False
        Icon_DownloadTrue.Visible = False

        ' resets progress bar to 1
        ProgressBar1.Value = 1

        ' Hide DownloadText label
        Label_DownloadText.Visible = False

    End Sub

    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Application.Exit()
    End Sub

    Private Sub Button_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_About.Click
        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog()
    End Sub

    Private Sub Button_Options_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Options.Click
        Dim frmOptions As New frmOptions()
        frmOptions.ShowDialog()
    End Sub

    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        TabMove(1)
    End Sub

    ''' <summary>
    ''' Page position comes from the TabIndex of the selected page. This only works while
    ''' TabPage1..3 keep TabIndex 0, 1 and 2 in the same order as the TabPages collection. The
    ''' load routine for the resulting page runs even when no move happened, for example on Next
    ''' from the last page.
    ''' </summary>
    Private Sub TabMove(ByVal Direction As Integer)

        ' move forward
        If Direction > 0 And TabControl.SelectedTab.TabIndex < TabControl.TabCount - 1 And Source_Net = "0" Then
            ' A local source ("0") skips the Download page and jumps two pages, from Welcome
            ' (0) straight to Install (2). Nothing is downloaded or verified on that path.
            TabControl.SelectedTab = TabControl.TabPages(TabControl.SelectedTab.TabIndex + 2)
        ElseIf Direction > 0 And TabControl.SelectedTab.TabIndex < TabControl.TabCount - 1 Then
            TabControl.SelectedTab = TabControl.TabPages(TabControl.SelectedTab.TabIndex + 1)
            ' move backwards 
        ElseIf Direction < 0 And TabControl.SelectedTab.TabIndex > 0 Then
            TabControl.SelectedTab = TabControl.TabPages(TabControl.SelectedTab.TabIndex - 1)
        End If

        If TabControl.SelectedTab.TabIndex = 0 Then
            TAB1_Load()
        ElseIf TabControl.SelectedTab.TabIndex = 1 Then
            TAB2_Load()
        ElseIf TabControl.SelectedTab.TabIndex = 2 Then
            TAB3_Load()
        End If
    End Sub

    ' Event Handler - Update Progress Bar
    Private Sub Update_Progress_Bar(ByVal Download_Progress As Integer) Handles Download_Update.Progress_Bar

        ' The download progress is turned into a percentage of UpdateSize. For example, with
        ' UpdateSize 2000, progress 500 gives 500 / 20 = 25, and PerformStep then adds 1.
        ' Results that round to 0 are skipped because the bar's Minimum is 1.
        If CInt(Download_Progress / (UpdateSize / 100)) > 0 Then
            ProgressBar1.Value = CInt(Download_Progress / (UpdateSize / 100))
            ProgressBar1.PerformStep()
        End If

    End Sub

    Public Sub Pause(ByVal milsecs As Integer)
        ' Pending messages are pumped first, so the form repaints before the UI thread sleeps
        ' for milsecs.
        Application.DoEvents()
        Threading.Thread.Sleep(milsecs)
    End Sub

    Private Sub Button_Retry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Retry.Click
        TAB_Clear()
        ' Retry clears every icon and then reruns the whole sequence: connection test, version
        ' check, old-version removal, size and download.
        TAB2_Load()
    End Sub

#End Region

#Region "Tab3 - Install"

    Private Sub Button_Launch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Launch.Click
        'steps to show installer then close current window
        If Download_Update.LaunchUpdate() = True Then
        Else
            PopUpMessage.DisplayPopUp(3, "Update could not be Launched! Please restart " & AppDescription & "  Update.")
        End If
        ' The form closes whether or not LaunchUpdate succeeded. On failure the user only gets
        ' the popup.
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "TAB Controls"

    Private Sub TabControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl.MouseDown

        ' Clicking a tab header shows a reminder to use the buttons, because the page routines
        ' run only through TabMove and Retry.
        PopUpMessage.DisplayPopUp(2, "Please use the navigational buttons provided by " & AppDescription & " Update.")

    End Sub

#End Region

End Class
