<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Picture_Error As System.Windows.Forms.PictureBox
    Friend WithEvents Picture_Info As System.Windows.Forms.PictureBox
    Friend WithEvents Picture_Warning As System.Windows.Forms.PictureBox
    Friend WithEvents Label_PopUp As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPopUp))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label_PopUp = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.Picture_Error = New System.Windows.Forms.PictureBox
        Me.Picture_Info = New System.Windows.Forms.PictureBox
        Me.Picture_Warning = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_PopUp)
        Me.GroupBox1.Controls.Add(Me.Ok)
        Me.GroupBox1.Controls.Add(Me.Picture_Error)
        Me.GroupBox1.Controls.Add(Me.Picture_Info)
        Me.GroupBox1.Controls.Add(Me.Picture_Warning)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 104)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Label_PopUp
        '
        Me.Label_PopUp.Location = New System.Drawing.Point(48, 16)
        Me.Label_PopUp.Name = "Label_PopUp"
        Me.Label_PopUp.Size = New System.Drawing.Size(280, 48)
        Me.Label_PopUp.TabIndex = 14
        '
        'Ok
        '
        Me.Ok.Image = CType(resources.GetObject("Ok.Image"), System.Drawing.Image)
        Me.Ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Ok.Location = New System.Drawing.Point(120, 72)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(86, 26)
        Me.Ok.TabIndex = 3
        Me.Ok.Text = "&Close"
        '
        'Picture_Error
        '
        Me.Picture_Error.Image = CType(resources.GetObject("Picture_Error.Image"), System.Drawing.Image)
        Me.Picture_Error.Location = New System.Drawing.Point(8, 16)
        Me.Picture_Error.Name = "Picture_Error"
        Me.Picture_Error.Size = New System.Drawing.Size(32, 32)
        Me.Picture_Error.TabIndex = 13
        Me.Picture_Error.TabStop = False
        Me.Picture_Error.Visible = False
        '
        'Picture_Info
        '
        Me.Picture_Info.Image = CType(resources.GetObject("Picture_Info.Image"), System.Drawing.Image)
        Me.Picture_Info.Location = New System.Drawing.Point(8, 16)
        Me.Picture_Info.Name = "Picture_Info"
        Me.Picture_Info.Size = New System.Drawing.Size(32, 32)
        Me.Picture_Info.TabIndex = 14
        Me.Picture_Info.TabStop = False
        Me.Picture_Info.Visible = False
        '
        'Picture_Warning
        '
        Me.Picture_Warning.Image = CType(resources.GetObject("Picture_Warning.Image"), System.Drawing.Image)
        Me.Picture_Warning.Location = New System.Drawing.Point(8, 16)
        Me.Picture_Warning.Name = "Picture_Warning"
        Me.Picture_Warning.Size = New System.Drawing.Size(32, 32)
        Me.Picture_Warning.TabIndex = 15
        Me.Picture_Warning.TabStop = False
        Me.Picture_Warning.Visible = False
        '
        'frmPopUp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(338, 111)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPopUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O.T.I.I.S Update - Message"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
