Partial Class frmAbout
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents RichTextBox_About As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Control As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.RichTextBox_About = New System.Windows.Forms.RichTextBox()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.GroupBox_Control = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox_About
        '
        Me.RichTextBox_About.BackColor = System.Drawing.Color.White
        Me.RichTextBox_About.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox_About.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_About.Name = "RichTextBox_About"
        Me.RichTextBox_About.ReadOnly = True
        Me.RichTextBox_About.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox_About.Size = New System.Drawing.Size(256, 160)
        Me.RichTextBox_About.TabIndex = 0
        Me.RichTextBox_About.Text = ""
        Me.RichTextBox_About.Visible = False
        '
        'Button_Close
        '
        Me.Button_Close.Image = CType(resources.GetObject("Button_Close.Image"), System.Drawing.Image)
        Me.Button_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Close.Location = New System.Drawing.Point(80, 16)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(86, 26)
        Me.Button_Close.TabIndex = 4
        Me.Button_Close.Text = "&Close"
        '
        'GroupBox_Control
        '
        Me.GroupBox_Control.Controls.Add(Me.Button_Close)
        Me.GroupBox_Control.Location = New System.Drawing.Point(0, 160)
        Me.GroupBox_Control.Name = "GroupBox_Control"
        Me.GroupBox_Control.Size = New System.Drawing.Size(256, 52)
        Me.GroupBox_Control.TabIndex = 5
        Me.GroupBox_Control.TabStop = False
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(256, 215)
        Me.Controls.Add(Me.GroupBox_Control)
        Me.Controls.Add(Me.RichTextBox_About)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OTIIS Update Program - About"
        Me.GroupBox_Control.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
