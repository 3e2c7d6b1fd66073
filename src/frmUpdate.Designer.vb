<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox_Page1 = New System.Windows.Forms.GroupBox
        Me.WelcomeTXT3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox_Installed = New System.Windows.Forms.GroupBox
        Me.Label_InstalledDir = New System.Windows.Forms.Label
        Me.Label_Location = New System.Windows.Forms.Label
        Me.Label_DateNum = New System.Windows.Forms.Label
        Me.Label_Date = New System.Windows.Forms.Label
        Me.Label_InstalledVer = New System.Windows.Forms.Label
        Me.Label_Installed = New System.Windows.Forms.Label
        Me.lblWelcomeTxt1 = New System.Windows.Forms.Label
        Me.lblWelcomeTxt2 = New System.Windows.Forms.Label
        Me.GroupBox_System = New System.Windows.Forms.GroupBox
        Me.Label_FreeSpaceMB = New System.Windows.Forms.Label
        Me.Label_DiskSpace = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox_Page2 = New System.Windows.Forms.GroupBox
        Me.Icon_VerFalse = New System.Windows.Forms.PictureBox
        Me.Icon_VerTrue = New System.Windows.Forms.PictureBox
        Me.Label_NewVer = New System.Windows.Forms.Label
        Me.Icon_DownloadFalse = New System.Windows.Forms.PictureBox
        Me.Icon_SizeFalse = New System.Windows.Forms.PictureBox
        Me.Icon_OldFalse = New System.Windows.Forms.PictureBox
        Me.Icon_NetFalse = New System.Windows.Forms.PictureBox
        Me.Icon_DownloadTrue = New System.Windows.Forms.PictureBox
        Me.Icon_SizeTrue = New System.Windows.Forms.PictureBox
        Me.Icon_OldTrue = New System.Windows.Forms.PictureBox
        Me.Icon_NetTrue = New System.Windows.Forms.PictureBox
        Me.Label_DownloadText = New System.Windows.Forms.Label
        Me.Label_Integrity = New System.Windows.Forms.Label
        Me.GroupBox_Download = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label_GetSize = New System.Windows.Forms.Label
        Me.Label_Old = New System.Windows.Forms.Label
        Me.Label_Net = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDownloadPage = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Icon_VerInfo = New System.Windows.Forms.PictureBox
        Me.Icon_VerWarn = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.GroupBox_Page3 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label_InstallNET = New System.Windows.Forms.Label
        Me.GroupBox_InstallDetails = New System.Windows.Forms.GroupBox
        Me.Label_VerifiedStatus = New System.Windows.Forms.Label
        Me.Label_UpdateSize = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label_Size = New System.Windows.Forms.Label
        Me.Label_Source = New System.Windows.Forms.Label
        Me.Label_InstallFrom = New System.Windows.Forms.Label
        Me.GroupBox_Note = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label_InstallLocal = New System.Windows.Forms.Label
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_About = New System.Windows.Forms.Button
        Me.Button_Next = New System.Windows.Forms.Button
        Me.GroupBox_Buttons = New System.Windows.Forms.GroupBox
        Me.Button_Retry = New System.Windows.Forms.Button
        Me.Button_Launch = New System.Windows.Forms.Button
        Me.Button_Options = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox_Page1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Installed.SuspendLayout()
        Me.GroupBox_System.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_Page2.SuspendLayout()
        CType(Me.Icon_VerFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_VerTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_DownloadFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_SizeFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_OldFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_NetFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_DownloadTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_SizeTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_OldTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_NetTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Download.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_VerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon_VerWarn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Page3.SuspendLayout()
        Me.GroupBox_InstallDetails.SuspendLayout()
        Me.GroupBox_Note.SuspendLayout()
        Me.GroupBox_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Location = New System.Drawing.Point(8, 8)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = New System.Drawing.Point(6, 4)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(480, 312)
        Me.TabControl.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox_Page1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(472, 280)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Welcome"
        '
        'GroupBox_Page1
        '
        Me.GroupBox_Page1.Controls.Add(Me.WelcomeTXT3)
        Me.GroupBox_Page1.Controls.Add(Me.PictureBox1)
        Me.GroupBox_Page1.Controls.Add(Me.GroupBox_Installed)
        Me.GroupBox_Page1.Controls.Add(Me.lblWelcomeTxt1)
        Me.GroupBox_Page1.Controls.Add(Me.lblWelcomeTxt2)
        Me.GroupBox_Page1.Controls.Add(Me.GroupBox_System)
        Me.GroupBox_Page1.Location = New System.Drawing.Point(-8, 0)
        Me.GroupBox_Page1.Name = "GroupBox_Page1"
        Me.GroupBox_Page1.Size = New System.Drawing.Size(488, 280)
        Me.GroupBox_Page1.TabIndex = 1
        Me.GroupBox_Page1.TabStop = False
        '
        'WelcomeTXT3
        '
        Me.WelcomeTXT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WelcomeTXT3.Location = New System.Drawing.Point(136, 256)
        Me.WelcomeTXT3.Name = "WelcomeTXT3"
        Me.WelcomeTXT3.Size = New System.Drawing.Size(336, 16)
        Me.WelcomeTXT3.TabIndex = 5
        Me.WelcomeTXT3.Text = "Please click the 'Next' button when you are ready to proceed."
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 260)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox_Installed
        '
        Me.GroupBox_Installed.Controls.Add(Me.Label_InstalledDir)
        Me.GroupBox_Installed.Controls.Add(Me.Label_Location)
        Me.GroupBox_Installed.Controls.Add(Me.Label_DateNum)
        Me.GroupBox_Installed.Controls.Add(Me.Label_Date)
        Me.GroupBox_Installed.Controls.Add(Me.Label_InstalledVer)
        Me.GroupBox_Installed.Controls.Add(Me.Label_Installed)
        Me.GroupBox_Installed.Location = New System.Drawing.Point(136, 80)
        Me.GroupBox_Installed.Name = "GroupBox_Installed"
        Me.GroupBox_Installed.Size = New System.Drawing.Size(344, 104)
        Me.GroupBox_Installed.TabIndex = 4
        Me.GroupBox_Installed.TabStop = False
        Me.GroupBox_Installed.Text = "Installed Version"
        '
        'Label_InstalledDir
        '
        Me.Label_InstalledDir.Location = New System.Drawing.Point(96, 72)
        Me.Label_InstalledDir.Name = "Label_InstalledDir"
        Me.Label_InstalledDir.Size = New System.Drawing.Size(240, 24)
        Me.Label_InstalledDir.TabIndex = 5
        '
        'Label_Location
        '
        Me.Label_Location.Location = New System.Drawing.Point(8, 72)
        Me.Label_Location.Name = "Label_Location"
        Me.Label_Location.Size = New System.Drawing.Size(88, 16)
        Me.Label_Location.TabIndex = 4
        Me.Label_Location.Text = "Install Location:"
        '
        'Label_DateNum
        '
        Me.Label_DateNum.Location = New System.Drawing.Point(96, 48)
        Me.Label_DateNum.Name = "Label_DateNum"
        Me.Label_DateNum.Size = New System.Drawing.Size(240, 16)
        Me.Label_DateNum.TabIndex = 3
        '
        'Label_Date
        '
        Me.Label_Date.Location = New System.Drawing.Point(8, 48)
        Me.Label_Date.Name = "Label_Date"
        Me.Label_Date.Size = New System.Drawing.Size(64, 16)
        Me.Label_Date.TabIndex = 2
        Me.Label_Date.Text = "Install Date:"
        '
        'Label_InstalledVer
        '
        Me.Label_InstalledVer.Location = New System.Drawing.Point(96, 24)
        Me.Label_InstalledVer.Name = "Label_InstalledVer"
        Me.Label_InstalledVer.Size = New System.Drawing.Size(240, 16)
        Me.Label_InstalledVer.TabIndex = 1
        '
        'Label_Installed
        '
        Me.Label_Installed.Location = New System.Drawing.Point(8, 24)
        Me.Label_Installed.Name = "Label_Installed"
        Me.Label_Installed.Size = New System.Drawing.Size(56, 16)
        Me.Label_Installed.TabIndex = 0
        Me.Label_Installed.Text = "Program:"
        '
        'lblWelcomeTxt1
        '
        Me.lblWelcomeTxt1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeTxt1.ForeColor = System.Drawing.Color.Black
        Me.lblWelcomeTxt1.Location = New System.Drawing.Point(136, 16)
        Me.lblWelcomeTxt1.Name = "lblWelcomeTxt1"
        Me.lblWelcomeTxt1.Size = New System.Drawing.Size(328, 23)
        Me.lblWelcomeTxt1.TabIndex = 3
        Me.lblWelcomeTxt1.Text = "Welcome to Obretro Software Update"
        '
        'lblWelcomeTxt2
        '
        Me.lblWelcomeTxt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeTxt2.Location = New System.Drawing.Point(136, 40)
        Me.lblWelcomeTxt2.Name = "lblWelcomeTxt2"
        Me.lblWelcomeTxt2.Size = New System.Drawing.Size(344, 32)
        Me.lblWelcomeTxt2.TabIndex = 2
        Me.lblWelcomeTxt2.Text = "The Obretro update utility is designed to quickly and easily keep your version of" & _
            " O.T.I.I.S up to date with the latest changes."
        '
        'GroupBox_System
        '
        Me.GroupBox_System.Controls.Add(Me.Label_FreeSpaceMB)
        Me.GroupBox_System.Controls.Add(Me.Label_DiskSpace)
        Me.GroupBox_System.Location = New System.Drawing.Point(136, 192)
        Me.GroupBox_System.Name = "GroupBox_System"
        Me.GroupBox_System.Size = New System.Drawing.Size(344, 56)
        Me.GroupBox_System.TabIndex = 8
        Me.GroupBox_System.TabStop = False
        Me.GroupBox_System.Text = "System Information"
        '
        'Label_FreeSpaceMB
        '
        Me.Label_FreeSpaceMB.Location = New System.Drawing.Point(96, 24)
        Me.Label_FreeSpaceMB.Name = "Label_FreeSpaceMB"
        Me.Label_FreeSpaceMB.Size = New System.Drawing.Size(72, 16)
        Me.Label_FreeSpaceMB.TabIndex = 7
        '
        'Label_DiskSpace
        '
        Me.Label_DiskSpace.Location = New System.Drawing.Point(8, 24)
        Me.Label_DiskSpace.Name = "Label_DiskSpace"
        Me.Label_DiskSpace.Size = New System.Drawing.Size(96, 16)
        Me.Label_DiskSpace.TabIndex = 6
        Me.Label_DiskSpace.Text = "Free Disk Space:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox_Page2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(472, 281)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Download"
        '
        'GroupBox_Page2
        '
        Me.GroupBox_Page2.Controls.Add(Me.Icon_VerFalse)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_VerTrue)
        Me.GroupBox_Page2.Controls.Add(Me.Label_NewVer)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_DownloadFalse)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_SizeFalse)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_OldFalse)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_NetFalse)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_DownloadTrue)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_SizeTrue)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_OldTrue)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_NetTrue)
        Me.GroupBox_Page2.Controls.Add(Me.Label_DownloadText)
        Me.GroupBox_Page2.Controls.Add(Me.Label_Integrity)
        Me.GroupBox_Page2.Controls.Add(Me.GroupBox_Download)
        Me.GroupBox_Page2.Controls.Add(Me.Label_GetSize)
        Me.GroupBox_Page2.Controls.Add(Me.Label_Old)
        Me.GroupBox_Page2.Controls.Add(Me.Label_Net)
        Me.GroupBox_Page2.Controls.Add(Me.Label1)
        Me.GroupBox_Page2.Controls.Add(Me.lblDownloadPage)
        Me.GroupBox_Page2.Controls.Add(Me.PictureBox2)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_VerInfo)
        Me.GroupBox_Page2.Controls.Add(Me.Icon_VerWarn)
        Me.GroupBox_Page2.Location = New System.Drawing.Point(-8, 0)
        Me.GroupBox_Page2.Name = "GroupBox_Page2"
        Me.GroupBox_Page2.Size = New System.Drawing.Size(512, 280)
        Me.GroupBox_Page2.TabIndex = 3
        Me.GroupBox_Page2.TabStop = False
        '
        'Icon_VerFalse
        '
        Me.Icon_VerFalse.Image = CType(resources.GetObject("Icon_VerFalse.Image"), System.Drawing.Image)
        Me.Icon_VerFalse.Location = New System.Drawing.Point(456, 104)
        Me.Icon_VerFalse.Name = "Icon_VerFalse"
        Me.Icon_VerFalse.Size = New System.Drawing.Size(16, 16)
        Me.Icon_VerFalse.TabIndex = 21
        Me.Icon_VerFalse.TabStop = False
        Me.Icon_VerFalse.Visible = False
        '
        'Icon_VerTrue
        '
        Me.Icon_VerTrue.Image = CType(resources.GetObject("Icon_VerTrue.Image"), System.Drawing.Image)
        Me.Icon_VerTrue.Location = New System.Drawing.Point(456, 104)
        Me.Icon_VerTrue.Name = "Icon_VerTrue"
        Me.Icon_VerTrue.Size = New System.Drawing.Size(16, 16)
        Me.Icon_VerTrue.TabIndex = 22
        Me.Icon_VerTrue.TabStop = False
        Me.Icon_VerTrue.Visible = False
        '
        'Label_NewVer
        '
        Me.Label_NewVer.Location = New System.Drawing.Point(152, 104)
        Me.Label_NewVer.Name = "Label_NewVer"
        Me.Label_NewVer.Size = New System.Drawing.Size(176, 16)
        Me.Label_NewVer.TabIndex = 20
        Me.Label_NewVer.Text = "Checking for new Version:"
        '
        'Icon_DownloadFalse
        '
        Me.Icon_DownloadFalse.Image = CType(resources.GetObject("Icon_DownloadFalse.Image"), System.Drawing.Image)
        Me.Icon_DownloadFalse.Location = New System.Drawing.Point(456, 232)
        Me.Icon_DownloadFalse.Name = "Icon_DownloadFalse"
        Me.Icon_DownloadFalse.Size = New System.Drawing.Size(16, 16)
        Me.Icon_DownloadFalse.TabIndex = 19
        Me.Icon_DownloadFalse.TabStop = False
        Me.Icon_DownloadFalse.Visible = False
        '
        'Icon_SizeFalse
        '
        Me.Icon_SizeFalse.Image = CType(resources.GetObject("Icon_SizeFalse.Image"), System.Drawing.Image)
        Me.Icon_SizeFalse.Location = New System.Drawing.Point(456, 152)
        Me.Icon_SizeFalse.Name = "Icon_SizeFalse"
        Me.Icon_SizeFalse.Size = New System.Drawing.Size(16, 16)
        Me.Icon_SizeFalse.TabIndex = 18
        Me.Icon_SizeFalse.TabStop = False
        Me.Icon_SizeFalse.Visible = False
        '
        'Icon_OldFalse
        '
        Me.Icon_OldFalse.Image = CType(resources.GetObject("Icon_OldFalse.Image"), System.Drawing.Image)
        Me.Icon_OldFalse.Location = New System.Drawing.Point(456, 128)
        Me.Icon_OldFalse.Name = "Icon_OldFalse"
        Me.Icon_OldFalse.Size = New System.Drawing.Size(16, 16)
        Me.Icon_OldFalse.TabIndex = 17
        Me.Icon_OldFalse.TabStop = False
        Me.Icon_OldFalse.Visible = False
        '
        'Icon_NetFalse
        '
        Me.Icon_NetFalse.Image = CType(resources.GetObject("Icon_NetFalse.Image"), System.Drawing.Image)
        Me.Icon_NetFalse.Location = New System.Drawing.Point(456, 80)
        Me.Icon_NetFalse.Name = "Icon_NetFalse"
        Me.Icon_NetFalse.Size = New System.Drawing.Size(16, 16)
        Me.Icon_NetFalse.TabIndex = 16
        Me.Icon_NetFalse.TabStop = False
        Me.Icon_NetFalse.Visible = False
        '
        'Icon_DownloadTrue
        '
        Me.Icon_DownloadTrue.Image = CType(resources.GetObject("Icon_DownloadTrue.Image"), System.Drawing.Image)
        Me.Icon_DownloadTrue.Location = New System.Drawing.Point(456, 232)
        Me.Icon_DownloadTrue.Name = "Icon_DownloadTrue"
        Me.Icon_DownloadTrue.Size = New System.Drawing.Size(16, 16)
        Me.Icon_DownloadTrue.TabIndex = 15
        Me.Icon_DownloadTrue.TabStop = False
        Me.Icon_DownloadTrue.Visible = False
        '
        'Icon_SizeTrue
        '
        Me.Icon_SizeTrue.Image = CType(resources.GetObject("Icon_SizeTrue.Image"), System.Drawing.Image)
        Me.Icon_SizeTrue.Location = New System.Drawing.Point(456, 152)
        Me.Icon_SizeTrue.Name = "Icon_SizeTrue"
        Me.Icon_SizeTrue.Size = New System.Drawing.Size(16, 16)
        Me.Icon_SizeTrue.TabIndex = 14
        Me.Icon_SizeTrue.TabStop = False
        Me.Icon_SizeTrue.Visible = False
        '
        'Icon_OldTrue
        '
        Me.Icon_OldTrue.Image = CType(resources.GetObject("Icon_OldTrue.Image"), System.Drawing.Image)
        Me.Icon_OldTrue.Location = New System.Drawing.Point(456, 128)
        Me.Icon_OldTrue.Name = "Icon_OldTrue"
        Me.Icon_OldTrue.Size = New System.Drawing.Size(16, 16)
        Me.Icon_OldTrue.TabIndex = 13
        Me.Icon_OldTrue.TabStop = False
        Me.Icon_OldTrue.Visible = False
        '
        'Icon_NetTrue
        '
        Me.Icon_NetTrue.Image = CType(resources.GetObject("Icon_NetTrue.Image"), System.Drawing.Image)
        Me.Icon_NetTrue.Location = New System.Drawing.Point(456, 80)
        Me.Icon_NetTrue.Name = "Icon_NetTrue"
        Me.Icon_NetTrue.Size = New System.Drawing.Size(16, 16)
        Me.Icon_NetTrue.TabIndex = 12
        Me.Icon_NetTrue.TabStop = False
        Me.Icon_NetTrue.Visible = False
        '
        'Label_DownloadText
        '
        Me.Label_DownloadText.Location = New System.Drawing.Point(136, 256)
        Me.Label_DownloadText.Name = "Label_DownloadText"
        Me.Label_DownloadText.Size = New System.Drawing.Size(344, 16)
        Me.Label_DownloadText.TabIndex = 11
        Me.Label_DownloadText.Visible = False
        '
        'Label_Integrity
        '
        Me.Label_Integrity.Location = New System.Drawing.Point(152, 232)
        Me.Label_Integrity.Name = "Label_Integrity"
        Me.Label_Integrity.Size = New System.Drawing.Size(184, 16)
        Me.Label_Integrity.TabIndex = 10
        Me.Label_Integrity.Text = "Checking integrity of download:"
        '
        'GroupBox_Download
        '
        Me.GroupBox_Download.Controls.Add(Me.ProgressBar1)
        Me.GroupBox_Download.Controls.Add(Me.Label4)
        Me.GroupBox_Download.Controls.Add(Me.Label5)
        Me.GroupBox_Download.Location = New System.Drawing.Point(144, 176)
        Me.GroupBox_Download.Name = "GroupBox_Download"
        Me.GroupBox_Download.Size = New System.Drawing.Size(336, 48)
        Me.GroupBox_Download.TabIndex = 9
        Me.GroupBox_Download.TabStop = False
        Me.GroupBox_Download.Text = "Download Progress"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(32, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(264, 16)
        Me.ProgressBar1.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "0%"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(300, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "100%"
        '
        'Label_GetSize
        '
        Me.Label_GetSize.Location = New System.Drawing.Point(152, 152)
        Me.Label_GetSize.Name = "Label_GetSize"
        Me.Label_GetSize.Size = New System.Drawing.Size(184, 16)
        Me.Label_GetSize.TabIndex = 8
        Me.Label_GetSize.Text = "Calculating update size:"
        '
        'Label_Old
        '
        Me.Label_Old.Location = New System.Drawing.Point(152, 128)
        Me.Label_Old.Name = "Label_Old"
        Me.Label_Old.Size = New System.Drawing.Size(184, 16)
        Me.Label_Old.TabIndex = 7
        Me.Label_Old.Text = "Removing old version:"
        '
        'Label_Net
        '
        Me.Label_Net.Location = New System.Drawing.Point(152, 80)
        Me.Label_Net.Name = "Label_Net"
        Me.Label_Net.Size = New System.Drawing.Size(184, 16)
        Me.Label_Net.TabIndex = 6
        Me.Label_Net.Text = "Testing your Internet Connection:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(136, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Downloading Update... Please Wait"
        '
        'lblDownloadPage
        '
        Me.lblDownloadPage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadPage.Location = New System.Drawing.Point(136, 40)
        Me.lblDownloadPage.Name = "lblDownloadPage"
        Me.lblDownloadPage.Size = New System.Drawing.Size(344, 32)
        Me.lblDownloadPage.TabIndex = 4
        Me.lblDownloadPage.Text = "O.T.I.I.S Update will now run a series of tests, then (if required) download the" & _
            " latest version of O.T.I.I.S."
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(116, 260)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Icon_VerInfo
        '
        Me.Icon_VerInfo.Image = CType(resources.GetObject("Icon_VerInfo.Image"), System.Drawing.Image)
        Me.Icon_VerInfo.Location = New System.Drawing.Point(456, 104)
        Me.Icon_VerInfo.Name = "Icon_VerInfo"
        Me.Icon_VerInfo.Size = New System.Drawing.Size(16, 16)
        Me.Icon_VerInfo.TabIndex = 24
        Me.Icon_VerInfo.TabStop = False
        Me.Icon_VerInfo.Visible = False
        '
        'Icon_VerWarn
        '
        Me.Icon_VerWarn.Image = CType(resources.GetObject("Icon_VerWarn.Image"), System.Drawing.Image)
        Me.Icon_VerWarn.Location = New System.Drawing.Point(456, 104)
        Me.Icon_VerWarn.Name = "Icon_VerWarn"
        Me.Icon_VerWarn.Size = New System.Drawing.Size(16, 16)
        Me.Icon_VerWarn.TabIndex = 23
        Me.Icon_VerWarn.TabStop = False
        Me.Icon_VerWarn.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox_Page3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(472, 281)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Install"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(116, 260)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'GroupBox_Page3
        '
        Me.GroupBox_Page3.Controls.Add(Me.Label6)
        Me.GroupBox_Page3.Controls.Add(Me.Label_InstallNET)
        Me.GroupBox_Page3.Controls.Add(Me.GroupBox_InstallDetails)
        Me.GroupBox_Page3.Controls.Add(Me.GroupBox_Note)
        Me.GroupBox_Page3.Controls.Add(Me.Label3)
        Me.GroupBox_Page3.Controls.Add(Me.Label_InstallLocal)
        Me.GroupBox_Page3.Location = New System.Drawing.Point(-8, 0)
        Me.GroupBox_Page3.Name = "GroupBox_Page3"
        Me.GroupBox_Page3.Size = New System.Drawing.Size(560, 280)
        Me.GroupBox_Page3.TabIndex = 3
        Me.GroupBox_Page3.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(136, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(336, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Click the 'Launch' button when you are ready to install the update."
        '
        'Label_InstallNET
        '
        Me.Label_InstallNET.Location = New System.Drawing.Point(136, 40)
        Me.Label_InstallNET.Name = "Label_InstallNET"
        Me.Label_InstallNET.Size = New System.Drawing.Size(320, 32)
        Me.Label_InstallNET.TabIndex = 17
        Me.Label_InstallNET.Text = "The update has been successfully downloaded from the Internet and verified for In" & _
            "tegrity."
        Me.Label_InstallNET.Visible = False
        '
        'GroupBox_InstallDetails
        '
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label_VerifiedStatus)
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label_UpdateSize)
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label7)
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label_Size)
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label_Source)
        Me.GroupBox_InstallDetails.Controls.Add(Me.Label_InstallFrom)
        Me.GroupBox_InstallDetails.Location = New System.Drawing.Point(136, 80)
        Me.GroupBox_InstallDetails.Name = "GroupBox_InstallDetails"
        Me.GroupBox_InstallDetails.Size = New System.Drawing.Size(344, 96)
        Me.GroupBox_InstallDetails.TabIndex = 16
        Me.GroupBox_InstallDetails.TabStop = False
        Me.GroupBox_InstallDetails.Text = "Update Details"
        '
        'Label_VerifiedStatus
        '
        Me.Label_VerifiedStatus.Location = New System.Drawing.Point(96, 72)
        Me.Label_VerifiedStatus.Name = "Label_VerifiedStatus"
        Me.Label_VerifiedStatus.Size = New System.Drawing.Size(216, 16)
        Me.Label_VerifiedStatus.TabIndex = 17
        '
        'Label_UpdateSize
        '
        Me.Label_UpdateSize.Location = New System.Drawing.Point(96, 48)
        Me.Label_UpdateSize.Name = "Label_UpdateSize"
        Me.Label_UpdateSize.Size = New System.Drawing.Size(216, 16)
        Me.Label_UpdateSize.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Update Verified:"
        '
        'Label_Size
        '
        Me.Label_Size.Location = New System.Drawing.Point(8, 48)
        Me.Label_Size.Name = "Label_Size"
        Me.Label_Size.Size = New System.Drawing.Size(88, 16)
        Me.Label_Size.TabIndex = 14
        Me.Label_Size.Text = "Update Size:"
        '
        'Label_Source
        '
        Me.Label_Source.Location = New System.Drawing.Point(8, 24)
        Me.Label_Source.Name = "Label_Source"
        Me.Label_Source.Size = New System.Drawing.Size(88, 16)
        Me.Label_Source.TabIndex = 13
        Me.Label_Source.Text = "Update Source:"
        '
        'Label_InstallFrom
        '
        Me.Label_InstallFrom.Location = New System.Drawing.Point(96, 24)
        Me.Label_InstallFrom.Name = "Label_InstallFrom"
        Me.Label_InstallFrom.Size = New System.Drawing.Size(216, 16)
        Me.Label_InstallFrom.TabIndex = 10
        '
        'GroupBox_Note
        '
        Me.GroupBox_Note.Controls.Add(Me.Label8)
        Me.GroupBox_Note.Location = New System.Drawing.Point(136, 184)
        Me.GroupBox_Note.Name = "GroupBox_Note"
        Me.GroupBox_Note.Size = New System.Drawing.Size(344, 64)
        Me.GroupBox_Note.TabIndex = 15
        Me.GroupBox_Note.TabStop = False
        Me.GroupBox_Note.Text = "Please Note"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(328, 32)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "If you experience any problems installing this update, please contact your local " & _
            "helpdesk for support."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(136, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Update is ready to Install"
        '
        'Label_InstallLocal
        '
        Me.Label_InstallLocal.Location = New System.Drawing.Point(136, 40)
        Me.Label_InstallLocal.Name = "Label_InstallLocal"
        Me.Label_InstallLocal.Size = New System.Drawing.Size(328, 32)
        Me.Label_InstallLocal.TabIndex = 11
        Me.Label_InstallLocal.Text = "This updated will be installed via this computers local resources. As such this u" & _
            "pdate cannot be verified for integrity."
        Me.Label_InstallLocal.Visible = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = CType(resources.GetObject("Button_Exit.Image"), System.Drawing.Image)
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(8, 16)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(86, 26)
        Me.Button_Exit.TabIndex = 3
        Me.Button_Exit.Text = "&Exit"
        '
        'Button_About
        '
        Me.Button_About.Image = CType(resources.GetObject("Button_About.Image"), System.Drawing.Image)
        Me.Button_About.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_About.Location = New System.Drawing.Point(104, 16)
        Me.Button_About.Name = "Button_About"
        Me.Button_About.Size = New System.Drawing.Size(86, 26)
        Me.Button_About.TabIndex = 5
        Me.Button_About.Text = "&About"
        '
        'Button_Next
        '
        Me.Button_Next.Image = CType(resources.GetObject("Button_Next.Image"), System.Drawing.Image)
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.Location = New System.Drawing.Point(384, 16)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(86, 26)
        Me.Button_Next.TabIndex = 2
        Me.Button_Next.Text = "&Next"
        '
        'GroupBox_Buttons
        '
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Retry)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Launch)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Options)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Exit)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_About)
        Me.GroupBox_Buttons.Controls.Add(Me.Button_Next)
        Me.GroupBox_Buttons.Location = New System.Drawing.Point(8, 316)
        Me.GroupBox_Buttons.Name = "GroupBox_Buttons"
        Me.GroupBox_Buttons.Size = New System.Drawing.Size(480, 54)
        Me.GroupBox_Buttons.TabIndex = 7
        Me.GroupBox_Buttons.TabStop = False
        '
        'Button_Retry
        '
        Me.Button_Retry.Image = CType(resources.GetObject("Button_Retry.Image"), System.Drawing.Image)
        Me.Button_Retry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Retry.Location = New System.Drawing.Point(384, 16)
        Me.Button_Retry.Name = "Button_Retry"
        Me.Button_Retry.Size = New System.Drawing.Size(86, 26)
        Me.Button_Retry.TabIndex = 8
        Me.Button_Retry.Text = "&Retry"
        Me.Button_Retry.Visible = False
        '
        'Button_Launch
        '
        Me.Button_Launch.Image = CType(resources.GetObject("Button_Launch.Image"), System.Drawing.Image)
        Me.Button_Launch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Launch.Location = New System.Drawing.Point(384, 16)
        Me.Button_Launch.Name = "Button_Launch"
        Me.Button_Launch.Size = New System.Drawing.Size(86, 26)
        Me.Button_Launch.TabIndex = 7
        Me.Button_Launch.Text = "&Launch"
        Me.Button_Launch.Visible = False
        '
        'Button_Options
        '
        Me.Button_Options.Image = CType(resources.GetObject("Button_Options.Image"), System.Drawing.Image)
        Me.Button_Options.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Options.Location = New System.Drawing.Point(288, 16)
        Me.Button_Options.Name = "Button_Options"
        Me.Button_Options.Size = New System.Drawing.Size(86, 26)
        Me.Button_Options.TabIndex = 6
        Me.Button_Options.Text = "&Options"
        '
        'frmUpdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(489, 375)
        Me.Controls.Add(Me.GroupBox_Buttons)
        Me.Controls.Add(Me.TabControl)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obretro Software Update Program"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox_Page1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Installed.ResumeLayout(False)
        Me.GroupBox_System.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox_Page2.ResumeLayout(False)
        CType(Me.Icon_VerFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_VerTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_DownloadFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_SizeFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_OldFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_NetFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_DownloadTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_SizeTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_OldTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_NetTrue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Download.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_VerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon_VerWarn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Page3.ResumeLayout(False)
        Me.GroupBox_InstallDetails.ResumeLayout(False)
        Me.GroupBox_Note.ResumeLayout(False)
        Me.GroupBox_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Buttons As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Page1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_About As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Installed As System.Windows.Forms.GroupBox
    Friend WithEvents lblWelcomeTxt1 As System.Windows.Forms.Label
    Friend WithEvents lblWelcomeTxt2 As System.Windows.Forms.Label
    Friend WithEvents Label_Installed As System.Windows.Forms.Label
    Friend WithEvents Label_InstalledVer As System.Windows.Forms.Label
    Friend WithEvents Label_Date As System.Windows.Forms.Label
    Friend WithEvents Label_DateNum As System.Windows.Forms.Label
    Friend WithEvents WelcomeTXT3 As System.Windows.Forms.Label
    Friend WithEvents Label_Location As System.Windows.Forms.Label
    Friend WithEvents Label_InstalledDir As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDownloadPage As System.Windows.Forms.Label
    Friend WithEvents Label_Net As System.Windows.Forms.Label
    Friend WithEvents Label_Old As System.Windows.Forms.Label
    Friend WithEvents Label_GetSize As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label_Integrity As System.Windows.Forms.Label
    Friend WithEvents Icon_NetFalse As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_NetTrue As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_Page2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Download As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Icon_OldFalse As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_OldTrue As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_SizeFalse As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_SizeTrue As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_DownloadFalse As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_DownloadTrue As System.Windows.Forms.PictureBox
    Friend WithEvents Label_DiskSpace As System.Windows.Forms.Label
    Friend WithEvents Label_FreeSpaceMB As System.Windows.Forms.Label
    Friend WithEvents Button_Options As System.Windows.Forms.Button
    Friend WithEvents Label_NewVer As System.Windows.Forms.Label
    Friend WithEvents Icon_VerFalse As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_VerTrue As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_System As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DownloadText As System.Windows.Forms.Label
    Friend WithEvents Button_Retry As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_Page3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label_InstallFrom As System.Windows.Forms.Label
    Friend WithEvents Label_InstallLocal As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Note As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_InstallDetails As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Source As System.Windows.Forms.Label
    Friend WithEvents Label_Size As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_UpdateSize As System.Windows.Forms.Label
    Friend WithEvents Label_VerifiedStatus As System.Windows.Forms.Label
    Friend WithEvents Label_InstallNET As System.Windows.Forms.Label
    Friend WithEvents Button_Launch As System.Windows.Forms.Button
    Friend WithEvents Icon_VerWarn As System.Windows.Forms.PictureBox
    Friend WithEvents Icon_VerInfo As System.Windows.Forms.PictureBox
End Class
