<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainFormFullVerSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFormFullVerSetup))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_JC_Path = New System.Windows.Forms.Label()
        Me.Lbl_JC_Path_Text = New System.Windows.Forms.Label()
        Me.Lbl_JC_Lic = New System.Windows.Forms.Label()
        Me.Lbl_JC_License_Text = New System.Windows.Forms.Label()
        Me.Lbl_JC_Version = New System.Windows.Forms.Label()
        Me.Lbl_JC_Local_Version_Text = New System.Windows.Forms.Label()
        Me.Lbl_SC_Path = New System.Windows.Forms.Label()
        Me.Lbl_SC_Path_Text = New System.Windows.Forms.Label()
        Me.Lbl_SC_Version = New System.Windows.Forms.Label()
        Me.Lbl_SC_Version_Text = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnLicense = New System.Windows.Forms.Button()
        Me.BtnUpgrade = New System.Windows.Forms.Button()
        Me.BtnRepair = New System.Windows.Forms.Button()
        Me.BtnRemove = New System.Windows.Forms.Button()
        Me.BtnInstall = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(220, 127)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "select_language"
        Me.Label1.Text = "select_language"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(224, 146)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(447, 24)
        Me.ComboBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(209, 41)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(323, 70)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Juice V0.0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_Path)
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_Path_Text)
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_Lic)
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_License_Text)
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_Version)
        Me.GroupBox1.Controls.Add(Me.Lbl_JC_Local_Version_Text)
        Me.GroupBox1.Controls.Add(Me.Lbl_SC_Path)
        Me.GroupBox1.Controls.Add(Me.Lbl_SC_Path_Text)
        Me.GroupBox1.Controls.Add(Me.Lbl_SC_Version)
        Me.GroupBox1.Controls.Add(Me.Lbl_SC_Version_Text)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 182)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(655, 135)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "informations"
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Lbl_JC_Path
        '
        Me.Lbl_JC_Path.AutoSize = True
        Me.Lbl_JC_Path.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_JC_Path.Location = New System.Drawing.Point(300, 82)
        Me.Lbl_JC_Path.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_Path.Name = "Lbl_JC_Path"
        Me.Lbl_JC_Path.Size = New System.Drawing.Size(20, 17)
        Me.Lbl_JC_Path.TabIndex = 9
        Me.Lbl_JC_Path.Text = "..."
        '
        'Lbl_JC_Path_Text
        '
        Me.Lbl_JC_Path_Text.Location = New System.Drawing.Point(21, 81)
        Me.Lbl_JC_Path_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_Path_Text.Name = "Lbl_JC_Path_Text"
        Me.Lbl_JC_Path_Text.Size = New System.Drawing.Size(253, 17)
        Me.Lbl_JC_Path_Text.TabIndex = 8
        Me.Lbl_JC_Path_Text.Tag = "juice_install_path"
        Me.Lbl_JC_Path_Text.Text = "Juice install path"
        Me.Lbl_JC_Path_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_JC_Lic
        '
        Me.Lbl_JC_Lic.AutoSize = True
        Me.Lbl_JC_Lic.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_JC_Lic.Location = New System.Drawing.Point(300, 100)
        Me.Lbl_JC_Lic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_Lic.Name = "Lbl_JC_Lic"
        Me.Lbl_JC_Lic.Size = New System.Drawing.Size(20, 17)
        Me.Lbl_JC_Lic.TabIndex = 7
        Me.Lbl_JC_Lic.Text = "..."
        '
        'Lbl_JC_License_Text
        '
        Me.Lbl_JC_License_Text.Location = New System.Drawing.Point(21, 98)
        Me.Lbl_JC_License_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_License_Text.Name = "Lbl_JC_License_Text"
        Me.Lbl_JC_License_Text.Size = New System.Drawing.Size(253, 17)
        Me.Lbl_JC_License_Text.TabIndex = 6
        Me.Lbl_JC_License_Text.Tag = "juice_license"
        Me.Lbl_JC_License_Text.Text = "Juice license:"
        Me.Lbl_JC_License_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_JC_Version
        '
        Me.Lbl_JC_Version.AutoSize = True
        Me.Lbl_JC_Version.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_JC_Version.Location = New System.Drawing.Point(300, 65)
        Me.Lbl_JC_Version.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_Version.Name = "Lbl_JC_Version"
        Me.Lbl_JC_Version.Size = New System.Drawing.Size(20, 17)
        Me.Lbl_JC_Version.TabIndex = 5
        Me.Lbl_JC_Version.Text = "..."
        '
        'Lbl_JC_Local_Version_Text
        '
        Me.Lbl_JC_Local_Version_Text.Location = New System.Drawing.Point(21, 64)
        Me.Lbl_JC_Local_Version_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_JC_Local_Version_Text.Name = "Lbl_JC_Local_Version_Text"
        Me.Lbl_JC_Local_Version_Text.Size = New System.Drawing.Size(253, 17)
        Me.Lbl_JC_Local_Version_Text.TabIndex = 4
        Me.Lbl_JC_Local_Version_Text.Tag = "juice_local_version"
        Me.Lbl_JC_Local_Version_Text.Text = "Juice version:"
        Me.Lbl_JC_Local_Version_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_SC_Path
        '
        Me.Lbl_SC_Path.AutoSize = True
        Me.Lbl_SC_Path.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_SC_Path.Location = New System.Drawing.Point(300, 48)
        Me.Lbl_SC_Path.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_SC_Path.Name = "Lbl_SC_Path"
        Me.Lbl_SC_Path.Size = New System.Drawing.Size(20, 17)
        Me.Lbl_SC_Path.TabIndex = 3
        Me.Lbl_SC_Path.Text = "..."
        '
        'Lbl_SC_Path_Text
        '
        Me.Lbl_SC_Path_Text.Location = New System.Drawing.Point(21, 47)
        Me.Lbl_SC_Path_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_SC_Path_Text.Name = "Lbl_SC_Path_Text"
        Me.Lbl_SC_Path_Text.Size = New System.Drawing.Size(253, 17)
        Me.Lbl_SC_Path_Text.TabIndex = 2
        Me.Lbl_SC_Path_Text.Tag = "spaceclaim_install_path"
        Me.Lbl_SC_Path_Text.Text = "SpaceClaim install path"
        Me.Lbl_SC_Path_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_SC_Version
        '
        Me.Lbl_SC_Version.AutoSize = True
        Me.Lbl_SC_Version.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_SC_Version.Location = New System.Drawing.Point(300, 31)
        Me.Lbl_SC_Version.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_SC_Version.Name = "Lbl_SC_Version"
        Me.Lbl_SC_Version.Size = New System.Drawing.Size(20, 17)
        Me.Lbl_SC_Version.TabIndex = 1
        Me.Lbl_SC_Version.Text = "..."
        '
        'Lbl_SC_Version_Text
        '
        Me.Lbl_SC_Version_Text.Location = New System.Drawing.Point(21, 30)
        Me.Lbl_SC_Version_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_SC_Version_Text.Name = "Lbl_SC_Version_Text"
        Me.Lbl_SC_Version_Text.Size = New System.Drawing.Size(253, 17)
        Me.Lbl_SC_Version_Text.TabIndex = 0
        Me.Lbl_SC_Version_Text.Tag = "spaceclaim_version"
        Me.Lbl_SC_Version_Text.Text = "SpaceClaim version:"
        Me.Lbl_SC_Version_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.BtnLicense)
        Me.Panel1.Controls.Add(Me.BtnUpgrade)
        Me.Panel1.Controls.Add(Me.BtnRepair)
        Me.Panel1.Controls.Add(Me.BtnRemove)
        Me.Panel1.Controls.Add(Me.BtnInstall)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 439)
        Me.Panel1.TabIndex = 5
        '
        'BtnLicense
        '
        Me.BtnLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLicense.Image = Global.jsetup.My.Resources.Resources.license_48
        Me.BtnLicense.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnLicense.Location = New System.Drawing.Point(559, 329)
        Me.BtnLicense.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnLicense.Name = "BtnLicense"
        Me.BtnLicense.Size = New System.Drawing.Size(108, 89)
        Me.BtnLicense.TabIndex = 9
        Me.BtnLicense.Tag = "license"
        Me.BtnLicense.Text = "Licenza"
        Me.BtnLicense.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnLicense.UseVisualStyleBackColor = True
        '
        'BtnUpgrade
        '
        Me.BtnUpgrade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUpgrade.Image = Global.jsetup.My.Resources.Resources.check_48
        Me.BtnUpgrade.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnUpgrade.Location = New System.Drawing.Point(424, 329)
        Me.BtnUpgrade.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnUpgrade.Name = "BtnUpgrade"
        Me.BtnUpgrade.Size = New System.Drawing.Size(108, 89)
        Me.BtnUpgrade.TabIndex = 8
        Me.BtnUpgrade.Tag = "upgrade"
        Me.BtnUpgrade.Text = "Aggiorna"
        Me.BtnUpgrade.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnUpgrade.UseVisualStyleBackColor = True
        '
        'BtnRepair
        '
        Me.BtnRepair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRepair.Image = Global.jsetup.My.Resources.Resources.setting_48
        Me.BtnRepair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRepair.Location = New System.Drawing.Point(289, 329)
        Me.BtnRepair.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnRepair.Name = "BtnRepair"
        Me.BtnRepair.Size = New System.Drawing.Size(108, 89)
        Me.BtnRepair.TabIndex = 7
        Me.BtnRepair.Tag = "repair"
        Me.BtnRepair.Text = "Ripara"
        Me.BtnRepair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRepair.UseVisualStyleBackColor = True
        '
        'BtnRemove
        '
        Me.BtnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemove.Image = Global.jsetup.My.Resources.Resources.uninstall_48
        Me.BtnRemove.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRemove.Location = New System.Drawing.Point(155, 329)
        Me.BtnRemove.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(108, 89)
        Me.BtnRemove.TabIndex = 6
        Me.BtnRemove.Tag = "remove"
        Me.BtnRemove.Text = "Rimuovi"
        Me.BtnRemove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRemove.UseVisualStyleBackColor = True
        '
        'BtnInstall
        '
        Me.BtnInstall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInstall.Image = Global.jsetup.My.Resources.Resources.install_48
        Me.BtnInstall.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnInstall.Location = New System.Drawing.Point(20, 329)
        Me.BtnInstall.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnInstall.Name = "BtnInstall"
        Me.BtnInstall.Size = New System.Drawing.Size(108, 89)
        Me.BtnInstall.TabIndex = 5
        Me.BtnInstall.Tag = "install"
        Me.BtnInstall.Text = "Installa"
        Me.BtnInstall.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnInstall.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.jsetup.My.Resources.Resources.Logo_white
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(16, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(188, 158)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(533, 447)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 38)
        Me.Button1.TabIndex = 6
        Me.Button1.Tag = "cmd_cancel"
        Me.Button1.Text = "Annulla"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(380, 447)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 38)
        Me.Button2.TabIndex = 7
        Me.Button2.Tag = "cmd_ok"
        Me.Button2.Text = "Ok"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(221, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(400, 26)
        Me.Label3.TabIndex = 10
        Me.Label3.Tag = "juice_server_version"
        Me.Label3.Text = "Juice version:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(695, 495)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Juice setup 2.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Lbl_SC_Version_Text As Label
    Friend WithEvents Lbl_SC_Version As Label
    Friend WithEvents Lbl_SC_Path As Label
    Friend WithEvents Lbl_SC_Path_Text As Label
    Friend WithEvents Lbl_JC_Version As Label
    Friend WithEvents Lbl_JC_Local_Version_Text As Label
    Friend WithEvents Lbl_JC_Lic As Label
    Friend WithEvents Lbl_JC_License_Text As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BtnInstall As Button
    Friend WithEvents BtnUpgrade As Button
    Friend WithEvents BtnRepair As Button
    Friend WithEvents BtnRemove As Button
    Friend WithEvents BtnLicense As Button
    Friend WithEvents Lbl_JC_Path As Label
    Friend WithEvents Lbl_JC_Path_Text As Label
    Friend WithEvents Label3 As Label
End Class
