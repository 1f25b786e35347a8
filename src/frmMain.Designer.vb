<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.pnlHelp = New System.Windows.Forms.Panel()
        Me.pnlSyntax = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblInvalid = New System.Windows.Forms.Label()
        Me.lblExtra = New System.Windows.Forms.Label()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.pnlHelp.SuspendLayout()
        Me.pnlSyntax.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader.Location = New System.Drawing.Point(32, 6)
        Me.lblHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(141, 20)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Normeto.Installer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(258, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Syntax: (can use - or / for parameters)"
        '
        'imgHeader
        '
        Me.imgHeader.Image = My.Resources.Resources.box_software_24x24
        Me.imgHeader.Location = New System.Drawing.Point(4, 4)
        Me.imgHeader.Name = "imgHeader"
        Me.imgHeader.Size = New System.Drawing.Size(24, 24)
        Me.imgHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgHeader.TabIndex = 3
        Me.imgHeader.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(28, 58)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(243, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "-i or -install ""?:\Path\Application.msi"""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(28, 84)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "-w or -wait ""Application"""
        '
        'pnlHeader
        '
        Me.pnlHeader.BackgroundImage = My.Resources.Resources.TileGray_7x7
        Me.pnlHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHeader.Controls.Add(Me.lblVersion)
        Me.pnlHeader.Controls.Add(Me.imgHeader)
        Me.pnlHeader.Controls.Add(Me.lblHeader)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(707, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblVersion.Location = New System.Drawing.Point(652, 9)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(53, 15)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = "v1.01.01"
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.Maroon
        Me.pnlHelp.Controls.Add(Me.pnlSyntax)
        Me.pnlHelp.Controls.Add(Me.lblInvalid)
        Me.pnlHelp.Controls.Add(Me.lblExtra)
        Me.pnlHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlHelp.Location = New System.Drawing.Point(0, 34)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(707, 532)
        Me.pnlHelp.TabIndex = 1
        Me.pnlHelp.Visible = False
        '
        'pnlSyntax
        '
        Me.pnlSyntax.BackColor = System.Drawing.Color.Transparent
        Me.pnlSyntax.Controls.Add(Me.Label3)
        Me.pnlSyntax.Controls.Add(Me.Label4)
        Me.pnlSyntax.Controls.Add(Me.Label17)
        Me.pnlSyntax.Controls.Add(Me.Label5)
        Me.pnlSyntax.Controls.Add(Me.Label18)
        Me.pnlSyntax.Controls.Add(Me.Label1)
        Me.pnlSyntax.Controls.Add(Me.Label8)
        Me.pnlSyntax.Controls.Add(Me.Label6)
        Me.pnlSyntax.Controls.Add(Me.Label16)
        Me.pnlSyntax.Controls.Add(Me.Label7)
        Me.pnlSyntax.Controls.Add(Me.Label15)
        Me.pnlSyntax.Controls.Add(Me.Label9)
        Me.pnlSyntax.Controls.Add(Me.Label13)
        Me.pnlSyntax.Controls.Add(Me.Label10)
        Me.pnlSyntax.Controls.Add(Me.Label14)
        Me.pnlSyntax.Controls.Add(Me.Label12)
        Me.pnlSyntax.Controls.Add(Me.Label11)
        Me.pnlSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSyntax.Location = New System.Drawing.Point(0, 65)
        Me.pnlSyntax.Name = "pnlSyntax"
        Me.pnlSyntax.Size = New System.Drawing.Size(707, 382)
        Me.pnlSyntax.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Location = New System.Drawing.Point(28, 244)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(225, 18)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Download, Install, delete Installer:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Location = New System.Drawing.Point(261, 244)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(379, 18)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "-d https://website.com/application.msi -i -w Application -p"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(28, 110)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "-r or -run ""?:\Path\Application.exe"""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(28, 136)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 18)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "-p or -purge"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(4, 166)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Examples:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Location = New System.Drawing.Point(28, 32)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(164, 18)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "-d or -download ""[URL]"""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(261, 192)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(265, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "-d ""https://website.com/application.msi"""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Location = New System.Drawing.Point(28, 322)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(191, 18)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Install, then Run Application:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(28, 192)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(164, 18)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Download Installer only:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Location = New System.Drawing.Point(28, 270)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(234, 18)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Download, Install, Run Application:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(49, 348)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(610, 18)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "-i ""C:\Downloads\Application.msi"" -w Application -r ""C:\Program Files\Folder\App" &
    "lication.exe"""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Location = New System.Drawing.Point(49, 296)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(650, 18)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "-d https://website.com/application.msi -i -w Application -r ""C:\Program Files\Fo" &
    "lder\Application.exe"""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Location = New System.Drawing.Point(261, 218)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(372, 18)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "-d ""https://website.com/application.msi"" -i -w Application"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Location = New System.Drawing.Point(28, 218)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 18)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Download and Install:"
        '
        'lblInvalid
        '
        Me.lblInvalid.BackColor = System.Drawing.Color.Transparent
        Me.lblInvalid.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInvalid.ForeColor = System.Drawing.Color.Gold
        Me.lblInvalid.Location = New System.Drawing.Point(0, 0)
        Me.lblInvalid.Margin = New System.Windows.Forms.Padding(4)
        Me.lblInvalid.Name = "lblInvalid"
        Me.lblInvalid.Size = New System.Drawing.Size(707, 65)
        Me.lblInvalid.TabIndex = 19
        Me.lblInvalid.Text = "Invalid Syntax: $"
        '
        'lblExtra
        '
        Me.lblExtra.BackColor = System.Drawing.Color.Transparent
        Me.lblExtra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExtra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtra.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblExtra.Location = New System.Drawing.Point(0, 447)
        Me.lblExtra.Margin = New System.Windows.Forms.Padding(4)
        Me.lblExtra.Name = "lblExtra"
        Me.lblExtra.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblExtra.Size = New System.Drawing.Size(707, 85)
        Me.lblExtra.TabIndex = 14
        Me.lblExtra.Text = resources.GetString("lblExtra.Text")
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.Color.Transparent
        Me.pnlBody.Controls.Add(Me.lblStatus)
        Me.pnlBody.Location = New System.Drawing.Point(0, 34)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(303, 46)
        Me.pnlBody.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblStatus.Location = New System.Drawing.Point(8, 15)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(289, 20)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = "Please wait while the update downloads"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.TileBlue_8x8
        Me.ClientSize = New System.Drawing.Size(707, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlHelp)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(727, 609)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(325, 126)
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Normeto.Installer"
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlSyntax.ResumeLayout(False)
        Me.pnlSyntax.PerformLayout()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.ResumeLayout(False)

  End Sub
    Friend WithEvents lblHeader As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents imgHeader As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents pnlHelp As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlBody As Panel
    Friend WithEvents lblStatus As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblExtra As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents pnlSyntax As Panel
    Friend WithEvents lblInvalid As Label
End Class
