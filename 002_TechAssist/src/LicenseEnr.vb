Imports System.IO.FileStream
Imports System.IO
Imports Microsoft.Win32
Public Class LicenseEnr

    ''' <summary>
    ''' Shows the license request form first, then closes this one.
    ''' </summary>
    Private Sub BoutonDemande_Click(sender As Object, e As EventArgs) Handles BoutonDemande.Click
        LicenseDem.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' More than one open form means this window was opened over the main TechAssist form, so that
    ''' form is re-enabled and focused. When this is the only form, cancelling ends the application.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        If Application.OpenForms.Count > 1 Then
            TechAssist.Enabled = True
            TechAssist.Focus()
            Me.Close()
        Else
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' The evaluation license is refused when ResetApp equals 1. It is also refused when SYSFILE.ta
    ''' or SYSLIC.ta already exists in the TechAssist folder under the user's roaming
    ''' ApplicationData, so it is granted only on a profile with neither file.
    ''' </summary>
    Private Sub BoutonÉvaluation_Click(sender As Object, e As EventArgs) Handles BoutonÉvaluation.Click
        ' The button caption is replaced with the refusal text, so the reason stays visible after
        ' the message box closes.
        If ResetApp = 1 Then MessageBox.Show("Licence évaluation indisponible lorsque TechAssist est réinitialisé ! Vous devez obtenir une licence officiel. Dirigez-vous vers la page d'enrégistrement et cliquez sur le bouton de demmande de licence !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop) : BoutonÉvaluation.Text = "Licence évaluation indisponible lorsque TechAssist est réinitialisé !" : Exit Sub
        If Not File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\" & "SYSFILE.ta") And Not File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\" & "SYSLIC.ta") Then
            ' CreateSubKey makes sure the key exists before the SetValue calls. Type 0 and the
            ' evaluation name mark the entry as an evaluation, and Activation stores today's date
            ' as day-month-year text.
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", "Évaluation")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", "Évaluation")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", "0")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", "00000-00000-00000-00000")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Date.Now.ToString("dd-MM-yyyy"))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", "0")
            MessageBox.Show("License d'évaluation accordé. Vous avez 14 jours avant d'activé TechAssist !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Loading.Show()
            Me.Close()
        Else
            MessageBox.Show("Vous avez déjà activé TechAssist et vous devez obtenir une licence officiel. Dirigez-vous vers la page d'enrégistrement et cliquez sur le bouton de demmande de licence !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    Private Sub BoutonEnrégistrer_Click(sender As Object, e As EventArgs) Handles BoutonEnrégistrer.Click
        ' Both text fields must be non-empty and each key box must hold exactly five characters.
        ' For example, ABCDE, FGHIJ, KLMNO and PQRST join into ABCDE-FGHIJ-KLMNO-PQRST, which is
        ' the string compared against the server's key list.
        If TextKeyNom.Text <> "" And TextKeyCompagnie.Text <> "" And TextKey1.TextLength = 5 And TextKey2.TextLength = 5 And TextKey3.TextLength = 5 And TextKey4.TextLength = 5 Then
            ServeurStats = VerServeur("http://teteproductions.example")
            ' Registration continues only when VerServeur returns a status of 2; any other value
            ' leads to the connection error at the end.
            If ServeurStats = 2 Then
                ' The UnMoment window is shown and refreshed, and this form is disabled, while the
                ' files are fetched. The failure branches below close UnMoment and re-enable this
                ' form.
                UnMoment.Show() : UnMoment.Focus() : UnMoment.Refresh()
                Me.Enabled = False
                Dim Cle As String = TextKey1.Text & "-" & TextKey2.Text & "-" & TextKey3.Text & "-" & TextKey4.Text
                ' The key list is fetched from a folder named after the typed company. Whether
                ' Down succeeded is judged only by whether the local temp file exists afterwards.
                Down("http://teteproductions.example/TechAssist/License/" & TextKeyCompagnie.Text & "/LicenseList.ta", Application.StartupPath & "\System\Temp\LicenseList.ta")
                If File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") Then
                    Dim AllLicence() As String = File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseList.ta")
                    ' Each line of the list is compared with the joined key. The mismatch message
                    ' is shown only when the last line is reached and that line does not match.
                    For I As Integer = 0 To AllLicence.Count - 1
                        If AllLicence(I) = Cle Then
                            Down("http://teteproductions.example/TechAssist/License/" & TextKeyCompagnie.Text & "/" & Cle & "/LicenseInfo.ta", Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                            If File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") Then
                                Dim InfoLicence() As String = File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                                If TextKeyNom.Text = InfoLicence(1) And TextKeyCompagnie.Text = InfoLicence(2) Then
                                    Down("http://teteproductions.example/TechAssist/License/" & TextKeyCompagnie.Text & "/" & Cle & "/LicenseAct.ta", Application.StartupPath & "\System\Temp\LicenseAct.ta")
                                    If File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") Then
                                        Dim ActLicence() As String = File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseAct.ta")
                                        ' A first line of 0 marks the key as not yet activated.
                                        ' The activation file is then overwritten locally with
                                        ' today's date and uploaded back, so a later attempt with
                                        ' the same key reads a date instead of 0 and gets the
                                        ' already-used message.
                                        If ActLicence(0) = "0" Then
                                            My.Computer.Registry.CurrentUser.CreateSubKey("Software\RenneVan Productions\TechAssist")
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", TextKeyNom.Text)
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", TextKeyCompagnie.Text)
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Type", InfoLicence(4))
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Cle)
                                            ' These registry values mirror the evaluation path,
                                            ' but take the typed name and company, the Type from
                                            ' the server and the real key.
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Activation", Date.Now.ToString("dd-MM-yyyy"))
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Renouvellement", "0")
                                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "ResetApp", "0")
                                            Dim MaFile As New StreamWriter(Application.StartupPath & "\System\Temp\LicenseAct.ta")
                                            MaFile.WriteLine(Date.Now().ToString("dd-MM-yyyy"))
                                            MaFile.Close()
                                            ' MESSAGERIE.ta is rewritten with the two lines False
                                            ' and 0 before the activation file is uploaded.
                                            Dim Fichier As New StreamWriter(Application.StartupPath & "\System\FILE\MESSAGERIE.ta")
                                            Fichier.WriteLine("False")
                                            Fichier.WriteLine("0")
                                            Fichier.Close()
                                            UpFichier(Application.StartupPath & "\System\Temp\LicenseAct.ta", "ftp://teteproductions.example/License/" & TextKeyCompagnie.Text & "/" & Cle & "/LicenseAct.ta")
                                            ' The temp files and MESDIR.ta are removed here
                                            ' because Exit Sub below skips the cleanup after the
                                            ' loop.
                                            If File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseList.ta")
                                            If File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseAct.ta")
                                            If File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                                            If File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then File.Delete(Application.StartupPath & "\System\File\MESDIR.ta")
                                            MessageBox.Show("Merci d'avoir activé TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            ' The main TechAssist form and the wait window close
                                            ' before Loading is shown.
                                            TechAssist.Close() : UnMoment.Close()
                                            Loading.Show()
                                            Me.Close()
                                            Exit Sub
                                        Else
                                            ' Reached when the first line of the activation file
                                            ' is anything other than 0.
                                            UnMoment.Close()
                                            MessageBox.Show("La clef de licence est déjà utilisé ! Vous ne pouvez utiliser plus qu'une fois une clef d'activation.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                            Me.Enabled = True
                                            Me.Focus()
                                        End If
                                    Else
                                        UnMoment.Close()
                                        MessageBox.Show("Les informations inscrites ne concorde pas avec nos données. Vérifier vos informations svp ...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                        Me.Enabled = True
                                        Me.Focus()
                                    End If
                                Else
                                    UnMoment.Close()
                                    MessageBox.Show("Les informations inscrites ne concorde pas avec nos données. Vérifier vos informations svp ...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                    Me.Enabled = True
                                    Me.Focus()
                                End If
                            Else
                                UnMoment.Close()
                                MessageBox.Show("Les informations inscrites ne concorde pas avec nos données. Vérifier vos informations svp ...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Me.Enabled = True
                                Me.Focus()
                            End If
                        Else
                            If I = AllLicence.Count - 1 Then
                                UnMoment.Close()
                                MessageBox.Show("Les informations inscrites ne concorde pas avec nos données. Vérifier vos informations svp ...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Me.Enabled = True
                                Me.Focus()
                            End If
                        End If
                    Next
                    ' Cleanup for each path that leaves the loop without activating.
                    If File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseList.ta")
                    If File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseAct.ta")
                    If File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") Then File.Delete(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                Else
                    ' Without a key list file, the entry is reported as not matching the server
                    ' data.
                    UnMoment.Close()
                    MessageBox.Show("Les informations inscrites ne concorde pas avec nos données. Vérifier vos informations svp ...", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Me.Enabled = True
                End If
            Else
                ' Shown for any server status other than 2; the form was never disabled on this
                ' path.
                MessageBox.Show("Impossible de ce connecter à notre serveur pour le moment. Votre connection internet ou notre serveur est hors service !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            MessageBox.Show("Remplissez toutes les cases correctement !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    ''' <summary>
    ''' Each key box hands focus to the next once it holds five characters, and the last box hands
    ''' focus to the register button, so a key can be typed in one go.
    ''' </summary>
    Private Sub TextKey1_TextChanged(sender As Object, e As EventArgs) Handles TextKey1.TextChanged
        If TextKey1.TextLength = 5 Then TextKey2.Focus()
    End Sub
    Private Sub TextKey2_TextChanged(sender As Object, e As EventArgs) Handles TextKey2.TextChanged
        If TextKey2.TextLength = 5 Then TextKey3.Focus()
    End Sub
    Private Sub TextKey3_TextChanged(sender As Object, e As EventArgs) Handles TextKey3.TextChanged
        If TextKey3.TextLength = 5 Then TextKey4.Focus()
    End Sub
    Private Sub TextKey4_TextChanged(sender As Object, e As EventArgs) Handles TextKey4.TextChanged
        If TextKey4.TextLength = 5 Then BoutonEnrégistrer.Focus()
    End Sub
    ''' <summary>
    ''' Nothing runs on load; the form opens in its designer state.
    ''' </summary>
    Private Sub LicenseEnr_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
