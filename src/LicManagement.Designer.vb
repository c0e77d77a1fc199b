<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LicManagement
    Inherits Register

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Lbl_Lic_Text = New System.Windows.Forms.Label()
        Me.Lbl_Lic = New System.Windows.Forms.Label()
        Me.Lbl_Options = New System.Windows.Forms.Label()
        Me.ListOpzioni = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Lbl_Lic_Text
        '
        Me.Lbl_Lic_Text.Location = New System.Drawing.Point(12, 225)
        Me.Lbl_Lic_Text.Name = "Lbl_Lic_Text"
        Me.Lbl_Lic_Text.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Lic_Text.Tag = "current_license"
        Me.Lbl_Lic_Text.Text = "Licenza attuale"
        Me.Lbl_Lic_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Lic
        '
        Me.Lbl_Lic.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Lic.Location = New System.Drawing.Point(140, 225)
        Me.Lbl_Lic.Name = "Lbl_Lic"
        Me.Lbl_Lic.Size = New System.Drawing.Size(280, 22)
        Me.Lbl_Lic.Text = "..."
        Me.Lbl_Lic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Options
        '
        Me.Lbl_Options.Location = New System.Drawing.Point(12, 255)
        Me.Lbl_Options.Name = "Lbl_Options"
        Me.Lbl_Options.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Options.Tag = "license_options"
        Me.Lbl_Options.Text = "Opzioni di licenza"
        Me.Lbl_Options.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListOpzioni
        '
        Me.ListOpzioni.Location = New System.Drawing.Point(140, 255)
        Me.ListOpzioni.Name = "ListOpzioni"
        Me.ListOpzioni.Size = New System.Drawing.Size(280, 84)
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(170, 355)
        Me.BtnOk.Tag = "save"
        Me.BtnOk.Text = "Salva"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(300, 355)
        Me.BtnCancel.Tag = "close"
        Me.BtnCancel.Text = "Chiudi"
        '
        'LicManagement
        '
        Me.ClientSize = New System.Drawing.Size(440, 400)
        Me.Controls.Add(Me.ListOpzioni)
        Me.Controls.Add(Me.Lbl_Options)
        Me.Controls.Add(Me.Lbl_Lic)
        Me.Controls.Add(Me.Lbl_Lic_Text)
        Me.Name = "LicManagement"
        Me.Tag = "license_management"
        Me.Text = "Gestione licenza"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Lbl_Lic_Text As Label
    Friend WithEvents Lbl_Lic As Label
    Friend WithEvents Lbl_Options As Label
    Friend WithEvents ListOpzioni As ListBox
End Class
