Imports System.IO

''' <summary>
''' The form edits a messaging account: it validates its fields, saves the account details to a
''' temporary file, replaces the server copy with it and then returns control to the Paramêtre form.
''' </summary>
Public Class MessageDirMod

    ''' <summary>
    ''' Cancel closes without saving anything, and FormClosing also re-enables and focuses
    ''' Paramêtre, so these two lines repeat that step.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        Me.Close()
        Paramêtre.Enabled = True
        Paramêtre.Focus()
    End Sub

    Private Sub ButtonEnr_Click(sender As Object, e As EventArgs) Handles ButtonEnr.Click
        ' And, not AndAlso, is used here, so every field is tested even after one is found empty;
        ' all five must be non-empty before the email and password match checks run.
        If Not TextNomDir.Text = "" And Not TextEmail1Dir.Text = "" And Not TextEmail2Dir.Text = "" And
            Not TextPass1.Text = "" And Not TextPass2.Text = "" Then
            If TextEmail1Dir.Text = TextEmail2Dir.Text Then
                If TextPass1.Text = TextPass2.Text Then
                    ' Saving goes ahead only when VerServeur returns 2. Any other value shows the
                    ' connection error and leaves the form open for another try.
                    ServeurStats = VerServeur("http://serveur.example")
                    If ServeurStats = 2 Then
                        ' Disabling the form while UnMoment is shown blocks further clicks during
                        ' the upload, and Refresh paints UnMoment before the blocking file work
                        ' starts.
                        Me.Enabled = False
                        UnMoment.Show()
                        UnMoment.Refresh()

                        ' Append mode adds the account name as a new line on every save, so saving
                        ' the same account twice leaves it in COMPTE.ta twice.
                        Dim SW As New StreamWriter(Application.StartupPath & "\System\TEMP\COMPTE.ta", True)
                        SW.WriteLine(TextCompte.Text)
                        SW.Close()

                        ' Without the append flag, this overwrites any earlier COMPTEINFO.ta, and
                        ' the write order below sets the file's layout: account, password, name,
                        ' email, date, a header line, then the three license values.
                        Dim INFOCOMPTE As New StreamWriter(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        INFOCOMPTE.WriteLine(TextCompte.Text)
                        INFOCOMPTE.WriteLine(TextPass1.Text)
                        INFOCOMPTE.WriteLine(TextNomDir.Text)
                        INFOCOMPTE.WriteLine(TextEmail1Dir.Text)
                        INFOCOMPTE.WriteLine(DateTime.Now.ToString("dd/MM/yyyy"))
                        INFOCOMPTE.WriteLine("*** License associé pour le compte ***")
                        INFOCOMPTE.WriteLine(LicNom)
                        INFOCOMPTE.WriteLine(LicCompagnie)
                        INFOCOMPTE.WriteLine(LicClef)
                        INFOCOMPTE.Close()
                        ' The server copy is deleted before the upload, so the new file takes its
                        ' place.
                        SuppFichier("ftp://serveur.example/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta")
                        UpFichier(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta", "ftp://serveur.example/Messagerie/" & TextCompte.Text & "/COMPTEINFO.ta")
                        ' The local copy is removed once it has been uploaded, so it stays in the
                        ' temp folder only for the duration of the save.
                        If File.Exists(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta") Then
                            File.Delete(Application.StartupPath & "\System\TEMP\COMPTEINFO.ta")
                        End If
                        UnMoment.Close()
                        MessageBox.Show("Le compte " & TextCompte.Text & " a été modifié avec succes !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        'Une fenêtre désactivée ne se ferme pas sous Mono
                        Me.Enabled = True
                        Me.Close()
                        Paramêtre.Enabled = True
                        Paramêtre.Focus()
                    Else
                        MessageBox.Show("La connection au serveur est présentement indisponible !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Les mots de passe ne sont pas identique !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Les adresses e-mail ne sont pas identique !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Remplissez toutes les cases !", "TectAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' This runs however the form closes, whether by Cancel, after a save or from the window frame,
    ''' so Paramêtre is re-enabled in every one of those cases.
    ''' </summary>
    Private Sub MessageDirMod_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Paramêtre.Enabled = True
        Paramêtre.Focus()
    End Sub

    Private Sub MessageDirMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
