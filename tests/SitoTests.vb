''' <summary>
''' The site's answers through Funzioni, the registration and the licence dialogs.
''' </summary>
Public Class SitoTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test has its own id and the site's
    ''' in-memory registrations never mix.
    ''' </summary>
    Private ReadOnly Id As String = Guid.NewGuid().ToString("N")

    <Fact>
    Sub Versioni_ConESenzaVersioneDellHost()
        ' Without a host version the newest under every major counts; 1999 has no folder, so the
        ' answer is empty.
        Assert.Equal("2.1", Funzioni.VersioneFullSito())
        Assert.Equal("2.0", Funzioni.VersioneFullSito("2024"))
        Assert.Equal("", Funzioni.VersioneFullSito("1999"))
        Assert.Equal("1.9", Funzioni.VersioneSito())
        Assert.Equal("1.8", Funzioni.VersioneSito("2024"))
        Assert.Equal("", Funzioni.VersioneSito("1999"))
    End Sub

    <Fact>
    Sub Oggi_DataDelSito()
        Assert.Equal(Date.Today, Funzioni.getToday())
    End Sub

    <Fact>
    Sub Licenza_NonRegistrataNonConfermataScaduta()
        ' With no record the site answers unregistered and fullname.php sends no lines, so the
        ' name is empty.
        Assert.Equal("unregistered", GetLicense(Id, Expired))
        Assert.Equal("", GetUserName(Id))

        Assert.True(DoRegister(Id, "mrossi", "m.rossi@example.com", "Mario", "Rossi", "", "", ""))
        Assert.Equal("unconfirmed", GetLicense(Id, Expired))
        ' The name falls back to the pending record.
        Assert.Equal("Mario Rossi", GetUserName(Id))

        ' Confirming moves the pending record to register; the licence then reads as the type with
        ' yesterday's date, so Expired turns true.
        Sito("confirm.php?id=" & Id)
        Assert.Contains(":", GetLicense(Id, Expired))
        Assert.True(Expired)
    End Sub

    <Fact>
    Sub Registrazione_DataRestituisceIValori()
        Dim Valori() As String = {"mrossi", "m.rossi@example.com", "Mario", "Rossi", "ACME", "Design", "Engineer"}
        Assert.True(DoRegister(Id, Valori(0), Valori(1), Valori(2), Valori(3), Valori(4), Valori(5), Valori(6)))
        ' data.php returns the seven fields in the site's field order; only the first seven are
        ' compared.
        Assert.Equal(Valori, ReadData(Id, Pending:=True).Take(7))
        Assert.Equal("unconfirmed", GetLicense(Id, Expired))
    End Sub

    <Fact>
    Sub Registrazione_NickVuotoOMailSenzaChiocciolaRifiutati()
        Assert.False(DoRegister(Id, "", "m.rossi@example.com", "Mario", "Rossi", "", "", ""))
        Assert.False(DoRegister(Id, "mrossi", "m.rossi.example.com", "Mario", "Rossi", "", "", ""))
        Assert.False(isValidMail("m.rossi.example.com"))
        ' Both refusals left nothing on the site: the pending record has an empty nick and the
        ' licence stays unregistered.
        Assert.Equal("", ReadData(Id, Pending:=True)(0))
        Assert.Equal("unregistered", GetLicense(Id, Expired))
    End Sub

    <Fact>
    Sub Salvataggio_SiRileggeEIlVecchioVaInOld()
        Assert.True(SaveData("register", Id, "mrossi", "m.rossi@example.com", "Mario", "Rossi", "ACME", "", ""))
        ' The second save under register moves the first record to old_register.
        Assert.True(SaveData("register", Id, "mrossi", "mario@example.com", "Mario", "Rossi", "ACME", "", ""))
        Assert.Equal("mario@example.com", ReadData(Id)(1))
        Assert.Equal("m.rossi@example.com", ReadData(Id, Old:=True)(1))
    End Sub

    <Fact>
    Sub OpzioniLicenza_NumeriETestiTradotti()
        Funzioni.CaricaDizionario()
        Dim S() As String = Nothing
        Dim N() As Integer = Nothing
        ' The option texts pass through the dictionary, so it is loaded first.
        Assert.True(OpzioniLicenza(S, N))
        Assert.Equal({1, 2, 3}, N)
        Assert.Equal("Standard licence 12 months", S(0))
    End Sub

    <Fact>
    Sub Dialoghi_PartonoDaiDatiDelSito()
        Funzioni.CaricaDizionario()
        ' Register_Load reads JC_ID and PendingState, so both are set before the form opens.
        JC_ID = Id
        Assert.True(DoRegister(Id, "mrossi", "m.rossi@example.com", "Mario", "Rossi", "", "", ""))
        PendingState = True
        Using R As New Register
            R.Show()
            Assert.Equal("m.rossi@example.com", R.TxtMail.Text)
            Assert.Equal("Registration", R.Text)
        End Using

        Sito("confirm.php?id=" & Id)
        ' LicManagement shows JC_exp and fills its boxes from the confirmed record.
        JC_exp = GetLicense(Id, Expired)
        Using L As New LicManagement
            L.Show()
            Assert.Equal("Rossi", L.TxtSurname.Text)
            Assert.Equal(JC_exp, L.Lbl_Lic.Text)
            Assert.Equal(3, L.ListOpzioni.Items.Count)
            Assert.Equal("Save", L.BtnOk.Text)
        End Using
    End Sub
End Class
