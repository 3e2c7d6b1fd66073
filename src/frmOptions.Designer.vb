Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtBase_Url As System.Windows.Forms.TextBox
    Friend WithEvents txtUpdate_FileName As System.Windows.Forms.TextBox
    Friend WithEvents txtUser_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtUser_Auth As System.Windows.Forms.TextBox
    Friend WithEvents txtTest_Site As System.Windows.Forms.TextBox
    Friend WithEvents Radio_Net As System.Windows.Forms.RadioButton
    Friend WithEvents UpdateLocation As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Group_Controls As System.Windows.Forms.GroupBox
    Friend WithEvents Group_NetOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Group_LanOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Label_TestSite As System.Windows.Forms.Label
    Friend WithEvents Label_Auth As System.Windows.Forms.Label
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents Label_FileName As System.Windows.Forms.Label
    Friend WithEvents Label_BaseURL As System.Windows.Forms.Label
    Friend WithEvents Label_LocalPath As System.Windows.Forms.Label
    Friend WithEvents Radio_Local As System.Windows.Forms.RadioButton
    Friend WithEvents txtLocal_File As System.Windows.Forms.TextBox
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Defaults As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.Button_Save = New System.Windows.Forms.Button
        Me.txtBase_Url = New System.Windows.Forms.TextBox
        Me.txtUpdate_FileName = New System.Windows.Forms.TextBox
        Me.txtUser_Name = New System.Windows.Forms.TextBox
        Me.txtUser_Auth = New System.Windows.Forms.TextBox
        Me.txtTest_Site = New System.Windows.Forms.TextBox
        Me.Radio_Net = New System.Windows.Forms.RadioButton
        Me.Radio_Local = New System.Windows.Forms.RadioButton
        Me.Group_Controls = New System.Windows.Forms.GroupBox
        Me.Button_Defaults = New System.Windows.Forms.Button
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.Group_NetOptions = New System.Windows.Forms.GroupBox
        Me.Label_TestSite = New System.Windows.Forms.Label
        Me.Label_Auth = New System.Windows.Forms.Label
        Me.Label_Name = New System.Windows.Forms.Label
        Me.Label_FileName = New System.Windows.Forms.Label
        Me.Label_BaseURL = New System.Windows.Forms.Label
        Me.UpdateLocation = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Group_LanOptions = New System.Windows.Forms.GroupBox
        Me.txtLocal_File = New System.Windows.Forms.TextBox
        Me.Button_Browse = New System.Windows.Forms.Button
        Me.Label_LocalPath = New System.Windows.Forms.Label
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Group_Controls.SuspendLayout()
        Me.Group_NetOptions.SuspendLayout()
        Me.UpdateLocation.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_LanOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Save
        '
        Me.Button_Save.Image = CType(resources.GetObject("Button_Save.Image"), System.Drawing.Image)
        Me.Button_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save.Location = New System.Drawing.Point(352, 16)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(86, 26)
        Me.Button_Save.TabIndex = 1
        Me.Button_Save.Text = "&Save"
        '
        'txtBase_Url
        '
        Me.txtBase_Url.BackColor = System.Drawing.Color.White
        Me.txtBase_Url.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBase_Url.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBase_Url.Location = New System.Drawing.Point(112, 24)
        Me.txtBase_Url.Name = "txtBase_Url"
        Me.txtBase_Url.ReadOnly = True
        Me.txtBase_Url.Size = New System.Drawing.Size(224, 20)
        Me.txtBase_Url.TabIndex = 2
        '
        'txtUpdate_FileName
        '
        Me.txtUpdate_FileName.Location = New System.Drawing.Point(112, 56)
        Me.txtUpdate_FileName.Name = "txtUpdate_FileName"
        Me.txtUpdate_FileName.Size = New System.Drawing.Size(224, 20)
        Me.txtUpdate_FileName.TabIndex = 3
        '
        'txtUser_Name
        '
        Me.txtUser_Name.Location = New System.Drawing.Point(112, 88)
        Me.txtUser_Name.Name = "txtUser_Name"
        Me.txtUser_Name.Size = New System.Drawing.Size(224, 20)
        Me.txtUser_Name.TabIndex = 4
        '
        'txtUser_Auth
        '
        Me.txtUser_Auth.Location = New System.Drawing.Point(112, 120)
        Me.txtUser_Auth.Name = "txtUser_Auth"
        Me.txtUser_Auth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUser_Auth.Size = New System.Drawing.Size(224, 20)
        Me.txtUser_Auth.TabIndex = 5
        '
        'txtTest_Site
        '
        Me.txtTest_Site.Location = New System.Drawing.Point(112, 152)
        Me.txtTest_Site.Name = "txtTest_Site"
        Me.txtTest_Site.Size = New System.Drawing.Size(224, 20)
        Me.txtTest_Site.TabIndex = 6
        '
        'Radio_Net
        '
        Me.Radio_Net.Location = New System.Drawing.Point(16, 16)
        Me.Radio_Net.Name = "Radio_Net"
        Me.Radio_Net.Size = New System.Drawing.Size(72, 24)
        Me.Radio_Net.TabIndex = 7
        Me.Radio_Net.Text = "Internet"
        '
        'Radio_Local
        '
        Me.Radio_Local.Location = New System.Drawing.Point(16, 40)
        Me.Radio_Local.Name = "Radio_Local"
        Me.Radio_Local.Size = New System.Drawing.Size(88, 24)
        Me.Radio_Local.TabIndex = 8
        Me.Radio_Local.Text = "LAN / Local"
        '
        'Group_Controls
        '
        Me.Group_Controls.Controls.Add(Me.Button_Defaults)
        Me.Group_Controls.Controls.Add(Me.Button_Cancel)
        Me.Group_Controls.Controls.Add(Me.Button_Save)
        Me.Group_Controls.Location = New System.Drawing.Point(136, 264)
        Me.Group_Controls.Name = "Group_Controls"
        Me.Group_Controls.Size = New System.Drawing.Size(448, 50)
        Me.Group_Controls.TabIndex = 9
        Me.Group_Controls.TabStop = False
        '
        'Button_Defaults
        '
        Me.Button_Defaults.Image = CType(resources.GetObject("Button_Defaults.Image"), System.Drawing.Image)
        Me.Button_Defaults.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Defaults.Location = New System.Drawing.Point(256, 16)
        Me.Button_Defaults.Name = "Button_Defaults"
        Me.Button_Defaults.Size = New System.Drawing.Size(86, 26)
        Me.Button_Defaults.TabIndex = 5
        Me.Button_Defaults.Text = "&Defaults"
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Image = CType(resources.GetObject("Button_Cancel.Image"), System.Drawing.Image)
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(8, 16)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(86, 26)
        Me.Button_Cancel.TabIndex = 4
        Me.Button_Cancel.Text = "&Cancel"
        '
        'Group_NetOptions
        '
        Me.Group_NetOptions.Controls.Add(Me.txtTest_Site)
        Me.Group_NetOptions.Controls.Add(Me.txtUser_Auth)
        Me.Group_NetOptions.Controls.Add(Me.txtUser_Name)
        Me.Group_NetOptions.Controls.Add(Me.txtUpdate_FileName)
        Me.Group_NetOptions.Controls.Add(Me.txtBase_Url)
        Me.Group_NetOptions.Controls.Add(Me.Label_TestSite)
        Me.Group_NetOptions.Controls.Add(Me.Label_Auth)
        Me.Group_NetOptions.Controls.Add(Me.Label_Name)
        Me.Group_NetOptions.Controls.Add(Me.Label_FileName)
        Me.Group_NetOptions.Controls.Add(Me.Label_BaseURL)
        Me.Group_NetOptions.Location = New System.Drawing.Point(136, 8)
        Me.Group_NetOptions.Name = "Group_NetOptions"
        Me.Group_NetOptions.Size = New System.Drawing.Size(448, 184)
        Me.Group_NetOptions.TabIndex = 10
        Me.Group_NetOptions.TabStop = False
        Me.Group_NetOptions.Text = "Internet Options"
        '
        'Label_TestSite
        '
        Me.Label_TestSite.Location = New System.Drawing.Point(16, 152)
        Me.Label_TestSite.Name = "Label_TestSite"
        Me.Label_TestSite.Size = New System.Drawing.Size(100, 16)
        Me.Label_TestSite.TabIndex = 11
        Me.Label_TestSite.Text = "Test URL:"
        '
        'Label_Auth
        '
        Me.Label_Auth.Location = New System.Drawing.Point(16, 120)
        Me.Label_Auth.Name = "Label_Auth"
        Me.Label_Auth.Size = New System.Drawing.Size(100, 16)
        Me.Label_Auth.TabIndex = 10
        Me.Label_Auth.Text = "Password:"
        '
        'Label_Name
        '
        Me.Label_Name.Location = New System.Drawing.Point(16, 88)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(100, 16)
        Me.Label_Name.TabIndex = 9
        Me.Label_Name.Text = "User Name:"
        '
        'Label_FileName
        '
        Me.Label_FileName.Location = New System.Drawing.Point(16, 56)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.Size = New System.Drawing.Size(96, 16)
        Me.Label_FileName.TabIndex = 8
        Me.Label_FileName.Text = "Update Filename:"
        '
        'Label_BaseURL
        '
        Me.Label_BaseURL.Location = New System.Drawing.Point(16, 24)
        Me.Label_BaseURL.Name = "Label_BaseURL"
        Me.Label_BaseURL.Size = New System.Drawing.Size(100, 16)
        Me.Label_BaseURL.TabIndex = 7
        Me.Label_BaseURL.Text = "Update URL:"
        '
        'UpdateLocation
        '
        Me.UpdateLocation.Controls.Add(Me.Radio_Net)
        Me.UpdateLocation.Controls.Add(Me.Radio_Local)
        Me.UpdateLocation.Location = New System.Drawing.Point(8, 244)
        Me.UpdateLocation.Name = "UpdateLocation"
        Me.UpdateLocation.Size = New System.Drawing.Size(112, 72)
        Me.UpdateLocation.TabIndex = 11
        Me.UpdateLocation.TabStop = False
        Me.UpdateLocation.Text = "Update Location"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(112, 232)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Group_LanOptions
        '
        Me.Group_LanOptions.Controls.Add(Me.txtLocal_File)
        Me.Group_LanOptions.Controls.Add(Me.Button_Browse)
        Me.Group_LanOptions.Controls.Add(Me.Label_LocalPath)
        Me.Group_LanOptions.Location = New System.Drawing.Point(136, 200)
        Me.Group_LanOptions.Name = "Group_LanOptions"
        Me.Group_LanOptions.Size = New System.Drawing.Size(448, 56)
        Me.Group_LanOptions.TabIndex = 13
        Me.Group_LanOptions.TabStop = False
        Me.Group_LanOptions.Text = "LAN / Local Options"
        '
        'txtLocal_File
        '
        Me.txtLocal_File.Location = New System.Drawing.Point(112, 24)
        Me.txtLocal_File.Name = "txtLocal_File"
        Me.txtLocal_File.Size = New System.Drawing.Size(224, 20)
        Me.txtLocal_File.TabIndex = 16
        '
        'Button_Browse
        '
        Me.Button_Browse.Location = New System.Drawing.Point(352, 24)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(86, 24)
        Me.Button_Browse.TabIndex = 15
        Me.Button_Browse.Text = "&Browse"
        '
        'Label_LocalPath
        '
        Me.Label_LocalPath.Location = New System.Drawing.Point(16, 24)
        Me.Label_LocalPath.Name = "Label_LocalPath"
        Me.Label_LocalPath.Size = New System.Drawing.Size(96, 16)
        Me.Label_LocalPath.TabIndex = 12
        Me.Label_LocalPath.Text = "Local Path:"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Executables (*.exe)|*.exe"
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(594, 327)
        Me.Controls.Add(Me.Group_LanOptions)
        Me.Controls.Add(Me.UpdateLocation)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Group_NetOptions)
        Me.Controls.Add(Me.Group_Controls)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O.T.I.I.S Update Program - Options"
        Me.Group_Controls.ResumeLayout(False)
        Me.Group_NetOptions.ResumeLayout(False)
        Me.Group_NetOptions.PerformLayout()
        Me.UpdateLocation.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_LanOptions.ResumeLayout(False)
        Me.Group_LanOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
