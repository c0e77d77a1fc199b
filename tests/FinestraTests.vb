''' <summary>
''' The main window's jobs: start, language, the host's state, install, repair or upgrade, remove.
''' </summary>
Public Class FinestraTests

    <Fact>
    Sub Avvio_MostraLaVersioneELeLingueDelSito()
        ' ApriForm starts the host program and ends it before building the form, so the form finds
        ' the host installed but not running.
        Using F As MainFormFullVerSetup = ApriForm()
            Assert.Equal("Juice V2.1", F.Label2.Text)
            ' The languages come from the dictionary's first line, without its first column.
            Assert.Equal({"English", "Italiano"}, F.ComboBox1.Items.Cast(Of String)())
            Assert.Equal("Language", F.Label1.Text)
        End Using
    End Sub

    <Fact>
    Sub Lingua_TraduceIControlliAnnidatiEIMessaggi()
        Using F As MainFormFullVerSetup = ApriForm()
            ' Index 1 picks Italiano; TranslateForm recurses, so GroupBox1 and the label inside it
            ' change too.
            F.ComboBox1.SelectedIndex = 1
            Assert.Equal("Informazioni", F.GroupBox1.Text)
            Assert.Equal("Versione del programma CAD:", F.Lbl_SC_Version_Text.Text)
            ' Tag keeps the key, so a later language change can still look it up.
            Assert.Equal("cmd_ok", F.Button2.Tag)
            Assert.EndsWith("(non registrato)", F.Lbl_JC_Lic.Text)
            Assert.Equal("Fatto", Dic.Translate("done"))
        End Using
    End Sub

    <Fact>
    Sub Dizionario_ChiaveMancanteEDizionarioVuoto()
        Funzioni.CaricaDizionario()
        Assert.Equal("no_such_key", Dic.Translate("no_such_key"))
        ' A blank first line makes the constructor stop early: Lingue stays empty, IndexOf gives
        ' -1, k is 0, and Translate returns the key.
        Dim Vuoto As New Dizionario("")
        Assert.Empty(Vuoto.Languages)
        Assert.Equal("done", Vuoto.Translate("done"))
    End Sub

    <Fact>
    Sub SenzaHost_SoloInstallaEAbilitato()
        Using F As MainFormFullVerSetup = ApriForm()
            ' Deleting the host's keys after the form opened makes the next state update see no
            ' host.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\SpaceClaim", False)
            ' AggiornaStato is private, so Aiuti calls it by reflection.
            AggiornaStato(F)
            Assert.Equal("not installed", F.Lbl_SC_Version.Text)
            Assert.Equal("not installed", F.Lbl_JC_Version.Text)
            Assert.True(F.BtnInstall.Enabled)
            Assert.False(F.BtnRemove.Enabled Or F.BtnRepair.Enabled Or F.BtnUpgrade.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ConHost_InstallaDalSitoERimuove()
        Using F As MainFormFullVerSetup = ApriForm()
            ' Tests run one at a time and share the install folder, so an add-in left by an
            ' earlier test is removed first.
            Funzioni.Uninstall()
            AggiornaStato(F)
            Assert.Equal("2025.1", F.Lbl_SC_Version.Text)
            Assert.Equal(CartellaHost & Path.DirectorySeparatorChar, F.Lbl_SC_Path.Text)
            Assert.True(F.BtnInstall.Enabled)
            Assert.False(F.BtnRemove.Enabled)

            Assert.True(Funzioni.Repair())
            Assert.True(File.Exists(Path.Combine(JC_Path, "Addin.dll")))
            ' Repair takes the add-in from the site; the 2025.1 host gets version 2.1.
            Assert.Equal("2.1F", File.ReadAllText(Path.Combine(JC_Path, "Version.txt")))

            Assert.True(Funzioni.Uninstall())
            Assert.False(Directory.Exists(JC_Path))
        End Using
    End Sub

    <Fact>
    Sub DopoInstallazione_RiparaSeStessaVersioneAggiornaSeVecchia()
        Using F As MainFormFullVerSetup = ApriForm()
            Assert.True(Funzioni.Repair())
            AggiornaStato(F)
            Assert.True(F.BtnRepair.Enabled And F.BtnRemove.Enabled)
            Assert.False(F.BtnUpgrade.Enabled Or F.BtnInstall.Enabled)

            ' 2.0 is older than the site's 2.1, so Upgrade replaces Repair.
            File.WriteAllText(Path.Combine(JC_Path, "Version.txt"), "2.0F")
            AggiornaStato(F)
            Assert.True(F.BtnUpgrade.Enabled And F.BtnRemove.Enabled)
            Assert.False(F.BtnRepair.Enabled)

            ' For a 2024 host the site's version is 2.0: the window opens offering Repair.
            FermaHost(AvviaHost("2024.1"))
            ' With a 2024 host the site offers 2.0, which equals the written 2.0F, so Repair is
            ' offered instead.
            Using G As New MainFormFullVerSetup
                G.Show()
                Assert.True(G.BtnRepair.Enabled)
                Assert.False(G.BtnUpgrade.Enabled)
            End Using
            ' Removes the add-in so later tests start without it.
            Funzioni.Uninstall()
        End Using
    End Sub

    <Fact>
    Sub CpuId_SediciCifreEsadecimaliSempreUguali()
        Dim Id As String = Funzioni.CpuId()
        Assert.Matches("^[0-9A-F]{16}$", Id)
        ' Two calls must give the same id.
        Assert.Equal(Id, Funzioni.CpuId())
    End Sub

    <Fact>
    Sub HostInEsecuzione_BloccaLeModifiche()
        Dim Host As Process = AvviaHost()
        ' Only the host process being alive makes the check true.
        Assert.True(Funzioni.CheckSpaceClaimProcess())
        FermaHost(Host)
        Assert.False(Funzioni.CheckSpaceClaimProcess())
    End Sub
End Class
