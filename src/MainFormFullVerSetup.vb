' Runs a setup window for the Juice add-in. On load it asks the website for the latest full
' version, loads the language dictionary and fills the language list. AggiornaStato then reads the
' SpaceClaim registry entries, the installed Version.txt and the license, and from them sets the
' labels and which buttons are enabled. The install, upgrade, remove, repair and license buttons
' share one handler that dispatches on each button's Tag, and each of these actions ends with
' another AggiornaStato. The timer and a language change rerun it too, so SC_Ver, JC_Path,
' RecState and the other status variables it sets stay current.
Imports System.IO

Public Class MainFormFullVerSetup
    ''' <summary>
    ''' After a language change the form is retranslated and the status is rebuilt, so the
    ''' translated not-installed texts and license labels follow the new language.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dic.LanguageName = ComboBox1.Text
        Dic.TranslateForm(Me)
        AggiornaStato()
    End Sub

    Private Sub MainFormFullVerSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This first lookup runs before the dictionary is loaded, which is why its failure message
        ' is fixed English text; End then stops the whole program at once.
        JC_Web_LastVersion = Funzioni.VersioneFullSito("2025")

        If JC_Web_LastVersion = "" Then
            MsgBox("No connection to the website. This setup needs internet connection.
Can not complete this operation.", MsgBoxStyle.Critical)
            End
        Else
            Label2.Text = "Juice V" & JC_Web_LastVersion
        End If


        'caricamento lingue
        Funzioni.CaricaDizionario()

        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(Dic.Languages)

        ' After Clear the index is -1, so setting it to 0 raises SelectedIndexChanged, which
        ' translates the form and runs AggiornaStato once already; an empty language list would
        ' make this assignment throw.
        ComboBox1.SelectedIndex = 0

        AggiornaStato()

        ' The lookup is repeated with the installed major version, e.g. SC_Ver "2025.1" gives
        ' "2025", and the buttons are set again against that version.
        JC_Web_LastVersion = Funzioni.VersioneFullSito(SC_Ver.Split(".")(0))

        ' When SpaceClaim is not found, SC_Ver still holds the translated not-installed text,
        ' which has no dot, so that whole text is what gets passed as the version.
        If JC_Web_LastVersion = "" Then
            MsgBox("No connection to the website. This setup needs internet connection.
Can not complete this operation.", MsgBoxStyle.Critical)
            End
        Else
            Label2.Text = "Juice V" & JC_Web_LastVersion
            AggiornaStato()
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds all status from scratch on each call: every value starts as not installed, and only
    ''' a run through the Try block without any exception counts as installed.
    ''' </summary>
    Private Sub AggiornaStato()
        'di default è non installato
        SC_Ver = Dic.Translate("not_installed")
        SC_Path = Dic.Translate("not_installed")

        JC_Local_Installed_Version = Dic.Translate("not_installed")
        JC_Path = Dic.Translate("not_installed")
        ' The CPU-based ID is the key passed to both GetLicense and GetUserName below.
        JC_ID = Funzioni.CpuId()

        Lbl_SC_Version.Text = SC_Ver
        Lbl_SC_Path.Text = SC_Path

        Lbl_JC_Version.Text = JC_Local_Installed_Version
        Lbl_JC_Version.ForeColor = Color.Gray
        Lbl_JC_Lic.ForeColor = Color.Gray

        Dim installato As Boolean = False

        'Leggo dati SpaceClaim
        Try
            SC_Ver = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SpaceClaim\RS", "Ver", SC_Ver)
            SC_Path = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SpaceClaim\Library", "Path", SC_Path)
            ' Drops the last seven characters of the registry path; for example, a 20-character
            ' path keeps its first 13. A path shorter than seven characters makes Mid throw, so
            ' the add-in is reported as not installed.
            SC_Path = Mid(SC_Path, 1, Len(SC_Path) - 7)

            JC_Path = Path.Combine(SC_Path, "Addins\Juice")
            JC_Path = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "SpaceClaim\Addins\Juice\")
            ' A missing file throws here, leaving installato False and the version label gray.
            JC_Local_Installed_Version = File.ReadAllText(Path.Combine(JC_Path, "Version.txt"))

            Lbl_JC_Version.ForeColor = Color.Blue

            installato = True

        Catch ex As Exception

        End Try

        ' Expired is cleared before being handed to GetLicense, so a True left by an earlier
        ' refresh does not carry over.
        Expired = False
        JC_exp = GetLicense(JC_ID, Expired)
        JC_User = GetUserName(JC_ID)

        Lbl_SC_Version.Text = SC_Ver
        Lbl_SC_Path.Text = SC_Path

        Lbl_JC_Version.Text = JC_Local_Installed_Version
        Lbl_JC_Path.Text = JC_Path

        ' RecState chooses which dialog the license button opens: it stays True only for a real
        ' expiry text or an empty one, and PendingState is set only for the unconfirmed case.
        RecState = True
        PendingState = False
        Lbl_JC_Lic.ForeColor = Color.Red
        If JC_exp <> "" Then
            If JC_exp = "unregistered" Then
                Lbl_JC_Lic.Text = JC_User & " (" & Dic.Translate("unregistered") & ")"
                RecState = False
            ElseIf JC_exp = "unconfirmed" Then
                Lbl_JC_Lic.Text = JC_User & " (" & Dic.Translate("unconfirmed") & ")"
                Lbl_JC_Lic.ForeColor = Color.OrangeRed
                PendingState = True
                RecState = False
            Else
                If Expired = True Then
                    Lbl_JC_Lic.Text = JC_User & " (" & JC_exp & ") Expired!"
                    Lbl_JC_Lic.ForeColor = Color.Red
                Else
                    Lbl_JC_Lic.Text = JC_User & " (" & JC_exp & ")"
                    Lbl_JC_Lic.ForeColor = Color.DarkGreen
                End If
            End If
        Else
            Lbl_JC_Lic.Text = JC_User & " (" & Dic.Translate("expired") & ")"
        End If

        If installato = False Then
            'Installa
            BtnInstall.Enabled = True
            BtnRemove.Enabled = False
            BtnRepair.Enabled = False
            BtnUpgrade.Enabled = False
        Else
            'rimuovi, ripara aggiorna
            BtnInstall.Enabled = False
            BtnRemove.Enabled = True

            ' Repair writes the site's version with the full package's mark "F"; any other text
            ' in the file, such as an older version, enables Upgrade instead of Repair.
            If JC_Web_LastVersion & "F" <> JC_Local_Installed_Version Then

                BtnRepair.Enabled = False
                BtnUpgrade.Enabled = True

            Else

                BtnRepair.Enabled = True
                BtnUpgrade.Enabled = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Ignores disabled buttons, then acts on the button's Tag text; any unknown tag is only shown
    ''' in a message box.
    ''' </summary>
    Private Sub lMouseClick(L As Button)

        If L.Enabled = False Then Exit Sub

        Select Case CStr(L.Tag)
            Case "close"
                End

            Case "license"
                'Register lic Mode!!
                If RecState = False Then
                    ' The status is refreshed after either dialog closes, so the license label and
                    ' RecState reflect what was done in it.
                    Register.ShowDialog()
                    AggiornaStato()
                Else
                    LicManagement.ShowDialog()
                    AggiornaStato()
                End If
            Case "remove"
                ' Every file-changing action is refused while SpaceClaim is running.
                If CheckSpaceClaimProcess() = True Then
                    MsgBox(Dic.Translate("close_spaceclaim_before_to_continue"), MsgBoxStyle.Exclamation)
                Else
                    If MsgBox(Dic.Translate("confirm_uninstall"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    Funzioni.Uninstall()
                    AggiornaStato()
                    MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
                End If

            Case "repair"
                If CheckSpaceClaimProcess() = True Then
                    MsgBox(Dic.Translate("close_spaceclaim_before_to_continue"), MsgBoxStyle.Exclamation)
                Else
                    If MsgBox(Dic.Translate("confirm_repair"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                    Dim Ris As Boolean = Funzioni.Repair()
                    AggiornaStato()
                    If Ris = True Then
                        MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
                    Else
                        MsgBox(Dic.Translate("not_installed"), MsgBoxStyle.Critical)
                    End If

                End If

            Case "upgrade"
                If CheckSpaceClaimProcess() = True Then
                    MsgBox(Dic.Translate("close_spaceclaim_before_to_continue"), MsgBoxStyle.Exclamation)
                Else
                    If MsgBox(Dic.Translate("confirm_upgrade"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                    Dim Ris As Boolean = Funzioni.Repair()
                    AggiornaStato()
                    If Ris = True Then
                        MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
                    Else
                        MsgBox(Dic.Translate("not_installed"), MsgBoxStyle.Critical)
                    End If

                End If

            Case "install"
                If CheckSpaceClaimProcess() = True Then
                    MsgBox(Dic.Translate("close_spaceclaim_before_to_continue"), MsgBoxStyle.Exclamation)
                Else
                    ' Install runs the same routine as repair and upgrade, but without a
                    ' confirmation prompt; on failure the translated not-installed text is shown.
                    Dim Ris As Boolean = Funzioni.Repair()
                    AggiornaStato()
                    If Ris = True Then
                        MsgBox(Dic.Translate("done") & "!", MsgBoxStyle.Information)
                    Else
                        MsgBox(Dic.Translate("not_installed"), MsgBoxStyle.Critical)
                    End If

                End If

            Case Else
                MsgBox(CStr(L.Tag))
        End Select

    End Sub

    ''' <summary>
    ''' Each tick rereads the registry, the version file and the license, so changes made outside
    ''' this window show up without user action.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AggiornaStato()

    End Sub

    ''' <summary>
    ''' One handler serves the five action buttons; the Tag of the clicked button decides what
    ''' happens.
    ''' </summary>
    Private Sub BT1_Click(sender As Object, e As EventArgs) Handles BtnInstall.Click, BtnUpgrade.Click, BtnRemove.Click, BtnRepair.Click, BtnLicense.Click
        lMouseClick(CType(sender, Button))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

End Class
