Public Class Register

    ''' <summary>
    ''' Fills the boxes from the fields in the order the site's data.php gives them.
    ''' </summary>
    Protected Sub Carica(ByVal D() As String)
        Dim C() As TextBox = {TxtNick, TxtMail, TxtName, TxtSurname, TxtCompany, TxtScope, TxtRole}
        For i = 0 To UBound(C)
            C(i).Text = D(i)
        Next
    End Sub

    Protected Overridable Sub Register_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dic.TranslateForm(Me)
        ' A registration still waiting for its confirmation is shown to be sent again.
        If PendingState Then Carica(ReadData(JC_ID, Pending:=True))
    End Sub

    Protected Overridable Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        If Not isValidMail(TxtMail.Text) Then
            MsgBox(Dic.Translate("invalid_mail"), MsgBoxStyle.Exclamation)
        ElseIf DoRegister(JC_ID, TxtNick.Text, TxtMail.Text, TxtName.Text, TxtSurname.Text, TxtCompany.Text, TxtScope.Text, TxtRole.Text) Then
            MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
            Close()
        Else
            MsgBox(Dic.Translate("registration_error"), MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Close()
    End Sub

End Class
