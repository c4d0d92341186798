Imports System.IO

''' <summary>
''' Dialog for creating a messaging account on the server: it checks the entered fields, makes sure
''' the account name is not already in the shared list, then uploads the updated list and a
''' per-account info file.
''' </summary>
Public Class MessageDirCompte

    Private Sub Creation_Click(sender As Object, e As EventArgs) Handles Creation.Click
        ' Each of the six fields only has to differ from the empty string, so a field holding just
        ' spaces still passes.
        If Not TextNomDir.Text = "" And Not Textemail1Dir.Text = "" And Not Textemail2Dir.Text = "" And Not TextCompte.Text = "" And Not TextPass1.Text = "" And Not TextPass2.Text = "" Then
            If Textemail1Dir.Text = Textemail2Dir.Text Then
                If TextPass1.Text = TextPass2.Text Then

                    'Le nom devient un dossier du serveur : il ne peut en sortir
                    If TextCompte.Text.IndexOfAny({"/"c, "\"c}) >= 0 Or TextCompte.Text.Trim("."c) = "" Then
                        ' Trim removes dots from both ends, so "." and ".." both become "" and are
                        ' refused, while "a.b" stays "a.b" and is accepted.
                        MessageBox.Show("Le nom du compte ne peut contenir / ou \, ni être . ou .. !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    'Fonction Verifier Serveur
                    ServeurStats = VerServeur("http://server.example")

                    'Si connection au serveur possible
                    If ServeurStats = 2 Then
                        ' The form is disabled and the wait window is painted at once, because the
                        ' download and uploads below run on the UI thread and block it until they
                        ' finish.
                        Me.Enabled = False
                        UnMoment.Show()
                        UnMoment.Refresh()

                        ' This fetches the shared account list into the local TEMP folder. The
                        ' File.Exists check just below is what tells whether the download worked.
                        Down("http://server.example/TechAssist/Messagerie/COMPTE.ta", Application.StartupPath & "\System\TEMP\COMPTE.ta")

                        'Si fichier existe
                        If File.Exists(Application.StartupPath & "\System\TEMP\COMPTE.ta") Then

                            'Creation d'un compte
                            Dim Test = IO.File.ReadAllLines(Application.StartupPath & "\System\TEMP\COMPTE.ta")

                            ' Both writers are used only after the loop has found no matching
                            ' name.
                            Dim St As StreamWriter
                            Dim Sti As StreamWriter

                            'Boucle Validation
                            For Ligne = 0 To Test.Count - 1

                                'Verif ligne
                                If Test(Ligne) = TextCompte.Text Then

                                    ' Each early exit undoes the wait state first, so the user
                                    ' gets back an enabled form.
                                    UnMoment.Close()
                                    Me.Enabled = True
                                    MessageBox.Show("Le compte est déjà existant !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    'Supp Fichier
                                    If File.Exists(Application.StartupPath & "\System\TEMP\COMPTE.ta") Then
                                        ' The temporary copy is removed so that the next attempt
                                        ' starts from a fresh download of the list.
                                        File.Delete(Application.StartupPath & "\System\TEMP\COMPTE.ta")
                                    End If

                                    Exit Sub

                                End If

                            Next

                            St = New StreamWriter(Application.StartupPath & "\System\TEMP\COMPTE.ta", True)
                            St.WriteLine(TextCompte.Text)
                            St.Close()

                            ' This file is overwritten, not appended. Lines in order: account,
                            ' password, director name, e-mail, creation date as day/month/year, a
                            ' separator line, then licence name, company and key.
                            Sti = New StreamWriter(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                            Sti.WriteLine(TextCompte.Text)
                            Sti.WriteLine(TextPass1.Text)
                            Sti.WriteLine(TextNomDir.Text)
                            Sti.WriteLine(Textemail1Dir.Text)
                            Sti.WriteLine(Date.Now.ToString("dd/MM/yyyy"))
                            Sti.WriteLine("*** License associé pour le compte ***")
                            Sti.WriteLine(LicNom)
                            Sti.WriteLine(LicCompagnie)
                            Sti.WriteLine(LicClef)
                            Sti.Close()

                            CreeDossier("ftp://server.example/Messagerie/", TextCompte.Text)
                            UpFichier(Application.StartupPath & "\System\TEMP\COMPTE.ta", "ftp://server.example/Messagerie/COMPTE.ta")
                            UpFichier(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta", "ftp://server.example/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta")

                            ' Both temporary files are deleted only after both uploads have been
                            ' called.
                            If File.Exists(Application.StartupPath & "\System\TEMP\COMPTE.ta") Then
                                File.Delete(Application.StartupPath & "\System\TEMP\COMPTE.ta")
                            End If
                            If File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                                File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                            End If

                            UnMoment.Close()
                            MessageBox.Show("Le compte " & TextCompte.Text & " a été créé avec succes !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            'Une fenêtre désactivée ne se ferme pas sous Mono
                            Me.Enabled = True
                            Me.Close()
                            Paramêtre.Enabled = True

                        Else
                            ' This branch is reached when the list could not be downloaded, so no
                            ' account was checked or created.
                            UnMoment.Close()
                            Me.Enabled = True
                            MessageBox.Show("Impossible de vérifier le compte !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                        'Si connection au serveur impossible
                    Else
                        MessageBox.Show("La connection au serveur est présentement indisponible !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    'si mot de passe non identique
                    MessageBox.Show("Les mots de passe ne sont pas identique !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'si email non identique
                MessageBox.Show("Les adresses e-mail ne sont pas identique !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            'Si champs vide
            MessageBox.Show("Remplissez toutes les cases !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub MessageDirCompte_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Paramêtre.Enabled = True
        Paramêtre.Focus()
    End Sub

    Private Sub MessageDirCompte_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Shows the licence holder name. The same LicNom value is also written into the account
        ' info file.
        TextCréateur.Text = LicNom
    End Sub
End Class
