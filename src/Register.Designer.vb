<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Register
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
        Me.Lbl_Nick = New System.Windows.Forms.Label()
        Me.TxtNick = New System.Windows.Forms.TextBox()
        Me.Lbl_Mail = New System.Windows.Forms.Label()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Lbl_Surname = New System.Windows.Forms.Label()
        Me.TxtSurname = New System.Windows.Forms.TextBox()
        Me.Lbl_Company = New System.Windows.Forms.Label()
        Me.TxtCompany = New System.Windows.Forms.TextBox()
        Me.Lbl_Scope = New System.Windows.Forms.Label()
        Me.TxtScope = New System.Windows.Forms.TextBox()
        Me.Lbl_Role = New System.Windows.Forms.Label()
        Me.TxtRole = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Nick
        '
        Me.Lbl_Nick.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_Nick.Name = "Lbl_Nick"
        Me.Lbl_Nick.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Nick.TabIndex = 0
        Me.Lbl_Nick.Tag = "nick"
        Me.Lbl_Nick.Text = "Nick"
        Me.Lbl_Nick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNick
        '
        Me.TxtNick.Location = New System.Drawing.Point(140, 15)
        Me.TxtNick.Name = "TxtNick"
        Me.TxtNick.Size = New System.Drawing.Size(280, 22)
        Me.TxtNick.TabIndex = 1
        '
        'Lbl_Mail
        '
        Me.Lbl_Mail.Location = New System.Drawing.Point(12, 45)
        Me.Lbl_Mail.Name = "Lbl_Mail"
        Me.Lbl_Mail.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Mail.TabIndex = 2
        Me.Lbl_Mail.Tag = "mail"
        Me.Lbl_Mail.Text = "E-mail"
        Me.Lbl_Mail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMail
        '
        Me.TxtMail.Location = New System.Drawing.Point(140, 45)
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(280, 22)
        Me.TxtMail.TabIndex = 3
        '
        'Lbl_Name
        '
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 75)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Name.TabIndex = 4
        Me.Lbl_Name.Tag = "name"
        Me.Lbl_Name.Text = "Nome"
        Me.Lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(140, 75)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(280, 22)
        Me.TxtName.TabIndex = 5
        '
        'Lbl_Surname
        '
        Me.Lbl_Surname.Location = New System.Drawing.Point(12, 105)
        Me.Lbl_Surname.Name = "Lbl_Surname"
        Me.Lbl_Surname.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Surname.TabIndex = 6
        Me.Lbl_Surname.Tag = "surname"
        Me.Lbl_Surname.Text = "Cognome"
        Me.Lbl_Surname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSurname
        '
        Me.TxtSurname.Location = New System.Drawing.Point(140, 105)
        Me.TxtSurname.Name = "TxtSurname"
        Me.TxtSurname.Size = New System.Drawing.Size(280, 22)
        Me.TxtSurname.TabIndex = 7
        '
        'Lbl_Company
        '
        Me.Lbl_Company.Location = New System.Drawing.Point(12, 135)
        Me.Lbl_Company.Name = "Lbl_Company"
        Me.Lbl_Company.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Company.TabIndex = 8
        Me.Lbl_Company.Tag = "company"
        Me.Lbl_Company.Text = "Azienda"
        Me.Lbl_Company.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCompany
        '
        Me.TxtCompany.Location = New System.Drawing.Point(140, 135)
        Me.TxtCompany.Name = "TxtCompany"
        Me.TxtCompany.Size = New System.Drawing.Size(280, 22)
        Me.TxtCompany.TabIndex = 9
        '
        'Lbl_Scope
        '
        Me.Lbl_Scope.Location = New System.Drawing.Point(12, 165)
        Me.Lbl_Scope.Name = "Lbl_Scope"
        Me.Lbl_Scope.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Scope.TabIndex = 10
        Me.Lbl_Scope.Tag = "scope"
        Me.Lbl_Scope.Text = "Settore"
        Me.Lbl_Scope.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtScope
        '
        Me.TxtScope.Location = New System.Drawing.Point(140, 165)
        Me.TxtScope.Name = "TxtScope"
        Me.TxtScope.Size = New System.Drawing.Size(280, 22)
        Me.TxtScope.TabIndex = 11
        '
        'Lbl_Role
        '
        Me.Lbl_Role.Location = New System.Drawing.Point(12, 195)
        Me.Lbl_Role.Name = "Lbl_Role"
        Me.Lbl_Role.Size = New System.Drawing.Size(120, 22)
        Me.Lbl_Role.TabIndex = 12
        Me.Lbl_Role.Tag = "role"
        Me.Lbl_Role.Text = "Ruolo"
        Me.Lbl_Role.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtRole
        '
        Me.TxtRole.Location = New System.Drawing.Point(140, 195)
        Me.TxtRole.Name = "TxtRole"
        Me.TxtRole.Size = New System.Drawing.Size(280, 22)
        Me.TxtRole.TabIndex = 13
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(170, 235)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(120, 32)
        Me.BtnOk.TabIndex = 14
        Me.BtnOk.Tag = "cmd_ok"
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(300, 235)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(120, 32)
        Me.BtnCancel.TabIndex = 15
        Me.BtnCancel.Tag = "cmd_cancel"
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 280)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TxtRole)
        Me.Controls.Add(Me.Lbl_Role)
        Me.Controls.Add(Me.TxtScope)
        Me.Controls.Add(Me.Lbl_Scope)
        Me.Controls.Add(Me.TxtCompany)
        Me.Controls.Add(Me.Lbl_Company)
        Me.Controls.Add(Me.TxtSurname)
        Me.Controls.Add(Me.Lbl_Surname)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.Lbl_Name)
        Me.Controls.Add(Me.TxtMail)
        Me.Controls.Add(Me.Lbl_Mail)
        Me.Controls.Add(Me.TxtNick)
        Me.Controls.Add(Me.Lbl_Nick)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "registration"
        Me.Text = "Registrazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_Nick As Label
    Friend WithEvents TxtNick As TextBox
    Friend WithEvents Lbl_Mail As Label
    Friend WithEvents TxtMail As TextBox
    Friend WithEvents Lbl_Name As Label
    Friend WithEvents TxtName As TextBox
    Friend WithEvents Lbl_Surname As Label
    Friend WithEvents TxtSurname As TextBox
    Friend WithEvents Lbl_Company As Label
    Friend WithEvents TxtCompany As TextBox
    Friend WithEvents Lbl_Scope As Label
    Friend WithEvents TxtScope As TextBox
    Friend WithEvents Lbl_Role As Label
    Friend WithEvents TxtRole As TextBox
    Friend WithEvents BtnOk As Button
    Friend WithEvents BtnCancel As Button
End Class
