Imports System.IO
''' <summary>
''' Form for browsing and editing the accounts named in a remote account list. It keeps the list and
''' the selected account's details as files under System\Temp, and it sends edits back over FTP.
''' </summary>
Public Class MessagerieGes
    Private Sub MessagerieGes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Deletes both cached files so the next opening of this form downloads fresh copies, then
    ''' shows the main TechAssist form again.
    ''' </summary>
    Private Sub MessagerieGes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If File.Exists(Application.StartupPath & "\System\Temp\COMPTE.ta") Then
            File.Delete(Application.StartupPath & "\System\Temp\COMPTE.ta")
        End If

        If File.Exists(Application.StartupPath & "\System\Temp\COMPTEINFO.ta") Then
            File.Delete(Application.StartupPath & "\System\Temp\COMPTEINFO.ta")
        End If
        TechAssist.Show()
    End Sub

    ''' <summary>
    ''' Works as a one-shot loader: the timer disables itself at the end, so the list is filled once
    ''' each time the form opens.
    ''' </summary>
    Private Sub CompteLoading_Tick(sender As Object, e As EventArgs) Handles CompteLoading.Tick
        UnMoment.Show()
        UnMoment.Refresh()
        ' Only a status of 2 counts as a reachable server; any other value skips the download and
        ' leaves the list empty.
        ServeurStats = VerServeur("http://serveur.example")

        If ServeurStats = 2 Then
            ToolStripStatus.Text = "Connecté au serveur !"

            ' The account list file holds one account name per line. Each line becomes one list
            ' entry, and the same names are later used as folder names on the server.
            Down("http://serveur.example/TechAssist/Messagerie/COMPTE.ta", Application.StartupPath & "\System\Temp\COMPTE.ta")

            ' Checked because the download may leave no file behind, and ReadAllLines would throw
            ' on a missing file.
            If File.Exists(Application.StartupPath & "\System\Temp\COMPTE.ta") Then

                Dim contenu As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\COMPTE.ta")

                For i = 0 To contenu.Count - 1

                    ListMessagerie.Items.Add(contenu(i))

                Next

            End If

        Else
            ToolStripStatus.Text = "Connection au serveur indisponible !"

        End If

        CompteLoading.Enabled = False
        UnMoment.Close()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Each click first empties and locks every field and disables the edit menus. This way,
    ''' details from a previously shown account never remain when nothing is selected or the new
    ''' download fails.
    ''' </summary>
    Private Sub ListMessagerie_Click(sender As Object, e As EventArgs) Handles ListMessagerie.Click
        MenuSupprimer.Enabled = False
        MenuModifier.Enabled = False
        MenuEnregistrer.Enabled = False
        TextCompte.Text = ""
        TextCompte.ReadOnly = True
        TextCompte.BackColor = Color.White
        TextPass.Text = ""
        TextPass.ReadOnly = True
        TextPass.BackColor = Color.White
        TextCreation.Text = ""
        TextCreation.ReadOnly = True
        TextCreation.BackColor = Color.White
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextCompagnie.Text = ""
        TextCompagnie.ReadOnly = True
        TextCompagnie.BackColor = Color.White
        TextLicense.Text = ""
        TextLicense.ReadOnly = True
        TextLicense.BackColor = Color.White
        TextNomDir.Text = ""
        TextNomDir.ReadOnly = True
        TextNomDir.BackColor = Color.White
        TextEmailDir.Text = ""
        TextEmailDir.ReadOnly = True
        TextEmailDir.BackColor = Color.White
        TextUser.Text = ""
        TextLicense.Text = ""
        ' Clicking blank space in the list leaves SelectedItem empty; the form then stays cleared
        ' and no download is attempted.
        If Not (ListMessagerie.SelectedItem = Nothing) Then
            UnMoment.Show()
            UnMoment.Refresh()
            Dim nomcomp As String = ListMessagerie.SelectedItem.ToString

            ' The selected name goes into the URL path unchanged, so an entry "contact" fetches
            ' .../Messagerie/contact/COMPTEINFO.ta into the same local temp file, overwriting the
            ' previous account's copy.
            Down("http://serveur.example/TechAssist/Messagerie/" & nomcomp & "/COMPTEINFO.ta", Application.StartupPath & "\System\Temp\COMPTEINFO.ta")

            If File.Exists(Application.StartupPath & "\System\Temp\COMPTEINFO.ta") Then
                Dim contenu As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\COMPTEINFO.ta")

                TextCompte.Text = contenu(0)
                TextPass.Text = contenu(1)
                TextNomDir.Text = contenu(2)
                TextEmailDir.Text = contenu(3)
                TextCreation.Text = contenu(4)
                TextUser.Text = contenu(6)
                TextCompagnie.Text = contenu(7)
                TextLicense.Text = contenu(8)
                ' Delete and Modify are enabled only after a successful load, which is what lets
                ' their handlers read SelectedItem.
                MenuSupprimer.Enabled = True
                MenuModifier.Enabled = True

            Else
                MessageBox.Show("Impossible de charger les données !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
            UnMoment.Close()
            Me.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Only the password and the two director fields become editable, and the yellow background
    ''' marks them; all other fields stay read-only.
    ''' </summary>
    Private Sub ModifierLeCompteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuModifier.Click
        TextPass.ReadOnly = False
        TextPass.BackColor = Color.LightYellow
        TextNomDir.ReadOnly = False
        TextNomDir.BackColor = Color.LightYellow
        TextEmailDir.ReadOnly = False
        TextEmailDir.BackColor = Color.LightYellow
        MenuEnregistrer.Enabled = True
        ' Remembers the password before editing; the save handler compares against it to decide
        ' whether to ask for confirmation.
        Temp = TextPass.Text
    End Sub

    ''' <summary>
    ''' Empties and locks every field and disables all three account menus, without changing the
    ''' list selection or the cached files.
    ''' </summary>
    Private Sub RéinitialiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuReinitialiser.Click
        TextCompte.Text = ""
        TextCompte.ReadOnly = True
        TextCompte.BackColor = Color.White
        TextPass.Text = ""
        TextPass.ReadOnly = True
        TextPass.BackColor = Color.White
        TextCreation.Text = ""
        TextCreation.ReadOnly = True
        TextCreation.BackColor = Color.White
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextCompagnie.Text = ""
        TextCompagnie.ReadOnly = True
        TextCompagnie.BackColor = Color.White
        TextLicense.Text = ""
        TextLicense.ReadOnly = True
        TextLicense.BackColor = Color.White
        TextNomDir.Text = ""
        TextNomDir.ReadOnly = True
        TextNomDir.BackColor = Color.White
        TextEmailDir.Text = ""
        TextEmailDir.ReadOnly = True
        TextEmailDir.BackColor = Color.White
        MenuEnregistrer.Enabled = False
        MenuSupprimer.Enabled = False
        MenuModifier.Enabled = False
    End Sub

    Private Sub EnrégistrerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuEnregistrer.Click
        ' Confirmation is requested only when the password text differs from the value saved at
        ' Modify. Changes limited to the director fields are saved straight away.
        If Not (Temp = TextPass.Text) Then

            Message = InputBox("Confirmer le nouveau mot de passe :", "TechAssist")

            ' A mismatch exits before anything is locked or written, so the fields stay editable
            ' for another attempt.
            If Not (Message = TextPass.Text) Then
                MessageBox.Show("Le mot de passe ne concorde pas ! Revérifiez le mot de passe !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If

        End If


        UnMoment.Show()
        UnMoment.Refresh()

        TextCompte.ReadOnly = True
        TextCompte.BackColor = Color.White
        TextPass.ReadOnly = True
        TextPass.BackColor = Color.White
        TextCreation.ReadOnly = True
        TextCreation.BackColor = Color.White
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextCompagnie.ReadOnly = True
        TextCompagnie.BackColor = Color.White
        TextLicense.ReadOnly = True
        TextLicense.BackColor = Color.White
        TextNomDir.ReadOnly = True
        TextNomDir.BackColor = Color.White
        TextEmailDir.ReadOnly = True
        TextEmailDir.BackColor = Color.White
        MenuEnregistrer.Enabled = False


        ' Save is enabled only through Modify, which follows a successful selection, so
        ' SelectedItem is expected to hold the account name here.
        Dim nomcomp As String = ListMessagerie.SelectedItem.ToString

        If File.Exists(Application.StartupPath & "\System\Temp\COMPTEINFO.ta") Then
            Dim contenu As String() = IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\COMPTEINFO.ta")

            contenu(1) = TextPass.Text
            contenu(2) = TextNomDir.Text
            contenu(3) = TextEmailDir.Text

            File.WriteAllLines(Application.StartupPath & "\System\Temp\COMPTEINFO.ta", contenu)

        End If

        ' Uploads the local file into the account's own folder under the FTP path, so the server
        ' copy is replaced by the edited one.
        UpFichier(Application.StartupPath & "\System\Temp\COMPTEINFO.ta", "ftp://serveur.example/Messagerie/" & nomcomp & "/COMPTEINFO.ta")
        UnMoment.Close()

        MessageBox.Show("Le compte à été changé !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Message receives the DialogResult converted to a number, and 6 is the value of
    ''' DialogResult.Yes, so only a Yes answer goes on.
    ''' </summary>
    Private Sub SupprimerLeCompteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuSupprimer.Click
        Message = MessageBox.Show("Êtes-vous certains de vouloir éffacer le compte de messagerie : " & ListMessagerie.SelectedItem & " ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Message = 6 Then
            UnMoment.Show()
            UnMoment.Refresh()
            TextCompte.Text = ""
            TextCompte.ReadOnly = True
            TextCompte.BackColor = Color.White
            TextPass.Text = ""
            TextPass.ReadOnly = True
            TextPass.BackColor = Color.White
            TextCreation.Text = ""
            TextCreation.ReadOnly = True
            TextCreation.BackColor = Color.White
            TextUser.Text = ""
            TextUser.ReadOnly = True
            TextUser.BackColor = Color.White
            TextCompagnie.Text = ""
            TextCompagnie.ReadOnly = True
            TextCompagnie.BackColor = Color.White
            TextLicense.Text = ""
            TextLicense.ReadOnly = True
            TextLicense.BackColor = Color.White
            TextNomDir.Text = ""
            TextNomDir.ReadOnly = True
            TextNomDir.BackColor = Color.White
            TextEmailDir.Text = ""
            TextEmailDir.ReadOnly = True
            TextEmailDir.BackColor = Color.White

            Dim nomcomp As String = ListMessagerie.SelectedItem.ToString
            ' The entry is removed before the list file is rebuilt, so the rewritten file holds
            ' every remaining name, one per line, in list order.
            ListMessagerie.Items.Remove(ListMessagerie.SelectedItem)

            Dim fichier As New StreamWriter(Application.StartupPath & "\System\TEMP\COMPTE.ta")
            For Each element In ListMessagerie.Items
                fichier.WriteLine(element)
            Next
            fichier.Close()
            ' The upload replaces the server's account list, which the loader reads the next time
            ' the form opens.
            UpFichier(Application.StartupPath & "\System\TEMP\COMPTE.ta", "ftp://serveur.example/Messagerie/COMPTE.ta")

            ' The two files in the account folder are deleted first so the folder itself can then
            ' be removed.
            SuppFichier("ftp://serveur.example/Messagerie/" & nomcomp & "/COMPTEINFO.ta")
            SuppFichier("ftp://serveur.example/Messagerie/" & nomcomp & "/MESDIR.ta")
            SuppDossier("ftp://serveur.example/Messagerie/" & nomcomp)
            UnMoment.Close()
            Me.Focus()
        End If

    End Sub

End Class
