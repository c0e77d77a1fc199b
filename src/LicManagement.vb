''' <summary>
''' The registration's data of this machine, its licence and the licence options. It has the
''' boxes of Register; Save stores them and Close closes.
''' </summary>
Public Class LicManagement

    Protected Overrides Sub Register_Load(sender As Object, e As EventArgs)
        Dic.TranslateForm(Me)
        Carica(ReadData(JC_ID))
        Lbl_Lic.Text = JC_exp
        Dim S() As String = Nothing
        Dim N() As Integer = Nothing
        OpzioniLicenza(S, N)
        ListOpzioni.DataSource = S
    End Sub

    Protected Overrides Sub BtnOk_Click(sender As Object, e As EventArgs)
        If SaveData("register", JC_ID, TxtNick.Text, TxtMail.Text, TxtName.Text, TxtSurname.Text, TxtCompany.Text, TxtScope.Text, TxtRole.Text) Then
            MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
        Else
            MsgBox(Dic.Translate("save_error"), MsgBoxStyle.Critical)
        End If
    End Sub

End Class
