Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Form that compares the installed database description in System\BD\BDVER.ta with the one offered
''' by the update server, then downloads, backs up, replaces and, on failure, restores the System\BD
''' folder.
''' </summary>
Public Class BDUpdate

    Private Sub BDUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If File.Exists(Application.StartupPath & "\System\BD\BDVER.ta") Then
            Dim Ligne() As String = File.ReadAllLines(Application.StartupPath & "\System\BD\BDVER.ta") 'LECTURE
            VersionBD = Ligne(0)
            LabelVersionA.Text = VersionBD
            VersionBDDate = Ligne(1)
            LabelDateA.Text = VersionBDDate
            LabelModeleA.Text = Ligne(2)
            LabelTSBA.Text = Ligne(3)
            LabelFichierA.Text = Ligne(4)
        End If

        ' Only a VerServeur result of 2 is treated as a reachable server; any other value disables
        ' the update button.
        ServeurStats = VerServeur("http://updates.example") 'VERIFICATION SERVEUR
        If ServeurStats = 2 Then
            ' If the file is absent, VersionBDNEW keeps whatever value it already held, and the
            ' comparison below uses that value.
            If File.Exists(Application.StartupPath & "\System\Temp\BDVER.ta") Then
                Dim Ligne() As String = File.ReadAllLines(Application.StartupPath & "\System\Temp\BDVER.ta") 'LECTURE
                VersionBDNEW = Ligne(0)
                LabelVersionN.Text = VersionBDNEW
                LabelDateN.Text = Ligne(1)
                LabelModeleN.Text = Ligne(2)
                LabelTSBN.Text = Ligne(3)
                LabelFichierN.Text = Ligne(4)
            End If
            ' Equal version strings mean nothing newer is offered, so the button is disabled; any
            ' difference, including an older server version, leaves it enabled.
            If VersionBD = VersionBDNEW Then BoutonUpdate.Enabled = False
            Exit Sub
        Else 'SERVEUR INDISPONIBLE
            BoutonUpdate.Enabled = False
            LabelAvancement.Text = "SERVEUR NON DISPONIBLE"
            ' These markers replace the new version values, so a later comparison with VersionBD
            ' never matches a real version.
            VersionTANEW = "Non vérifié"
            VersionBDNEW = "Non vérifié"
            ProgressBar.Value = 0
            ProgressBar.Maximum = 10
        End If
    End Sub

    Private Sub BoutonUpdate_Click(sender As Object, e As EventArgs) Handles BoutonUpdate.Click
        ' Message is shared state; only OK continues, and Cancel or closing the box leaves the
        ' update untouched.
        Message = MessageBox.Show("La mise à jour prendera plusieurs minutes. Voulez-vous la lancer ?", "Mise à jour", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If Message <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The server is checked again because it may have become unavailable since the form
        ' loaded.
        ServeurStats = VerServeur("http://updates.example") 'VERIFICATION SERVEUR
        If ServeurStats = 2 Then
            ' PrepVersionErreur is shared and is set to 1 by any failed step below, so it must be
            ' cleared before each run.
            PrepVersionErreur = 0
            Dim MyStream As StreamWriter
            ' The log header holds the licence company, the licence name, the target version and
            ' the date, followed by a blank line; each failure is appended after it.
            MyStream = New StreamWriter(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
            MyStream.WriteLine(LicCompagnie)
            MyStream.WriteLine(LicNom)
            MyStream.WriteLine(VersionBDNEW)
            MyStream.WriteLine(DateTime.Now.ToString("dd-MM-yyyy"))
            MyStream.WriteLine("")

            'DEBUT - PREPARATION
            LabelAvancement.Text = "Téléchargement du fichier 1 / 4 ..."
            ' Refresh is called explicitly because the whole update runs on the UI thread inside
            ' this handler, so the label and bar would otherwise not repaint until it returns.
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            ' Each download is tried up to three times and stops once Down leaves ErreurDown equal
            ' to "OK". After a third failure the error is only flagged and logged, so the
            ' remaining files are still attempted and every failure reaches the log.
            For i As Integer = 1 To 3
                Down("http://updates.example/TechAssist/Update/BD/" & VersionBDNEW & "/BD/TSB.uta", Application.StartupPath & "\System\BD\UPDATE\TSB.uta")
                If ErreurDown = "OK" Then Exit For
                If i = 3 Then
                    PrepVersionErreur = 1
                    MyStream.WriteLine("Impossible de télécharger le fichier TSB.uta! ")
                End If
            Next
            Threading.Thread.Sleep(1000)

            LabelAvancement.Text = "Téléchargement du fichier 2 / 4 ..."
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            For i As Integer = 1 To 3
                Down("http://updates.example/TechAssist/Update/BD/" & VersionBDNEW & "/BD/ABV.uta", Application.StartupPath & "\System\BD\UPDATE\ABV.uta")
                If ErreurDown = "OK" Then Exit For
                If i = 3 Then
                    PrepVersionErreur = 1
                    MyStream.WriteLine("Impossible de télécharger le fichier ABV.uta! ")
                End If
            Next
            Threading.Thread.Sleep(1000)

            LabelAvancement.Text = "Téléchargement du fichier 3 / 4 ..."
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            For i As Integer = 1 To 3
                Down("http://updates.example/TechAssist/Update/BD/" & VersionBDNEW & "/BD/SPEC.uta", Application.StartupPath & "\System\BD\UPDATE\SPEC.uta")
                If ErreurDown = "OK" Then Exit For
                If i = 3 Then
                    PrepVersionErreur = 1
                    MyStream.WriteLine("Impossible de télécharger le fichier SPEC.uta! ")
                End If
            Next
            Threading.Thread.Sleep(1000)

            LabelAvancement.Text = "Téléchargement du fichier 4 / 4 ..."
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            For i As Integer = 1 To 3
                Down("http://updates.example/TechAssist/Update/BD/" & VersionBDNEW & "/BD/BDVER.ta", Application.StartupPath & "\System\BD\UPDATE\BDVER.ta")
                If ErreurDown = "OK" Then Exit For
                If i = 3 Then
                    PrepVersionErreur = 1
                    MyStream.WriteLine("Impossible de télécharger le fichier BDVER.ta! ")
                End If
            Next
            Threading.Thread.Sleep(1000)

            LabelAvancement.Text = "Création d'une copie de sauvegarde"
            LabelAvancement.Refresh()
            ' The whole BD folder, including the freshly downloaded UPDATE files and the open log,
            ' is copied to BDSAUV; an existing backup is removed first so the copy holds only the
            ' current state.
            If Not Directory.Exists(Application.StartupPath & "\System\File\BDSAUV") Then
                CopieDossierIDE(Application.StartupPath & "\System\BD", Application.StartupPath & "\System\FILE\BDSAUV")
            Else
                SuppDossierIDE(Application.StartupPath & "\System\FILE\BDSAUV")
                CopieDossierIDE(Application.StartupPath & "\System\BD", Application.StartupPath & "\System\FILE\BDSAUV")
            End If
            Threading.Thread.Sleep(1000)

            LabelAvancement.Text = "Préparation à l'installation ..."
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            ' The old content is removed before PrepVersionErreur is tested, so a failed download
            ' still leaves BD emptied, and the Erreur branch depends on BDSAUV to bring it back.
            SuppDossierIDE(Application.StartupPath & "\System\BD\SPEC")
            SuppDossierIDE(Application.StartupPath & "\System\BD\TSB")
            SuppDossierIDE(Application.StartupPath & "\System\BD\ABV")
            File.Delete(Application.StartupPath & "\System\BD\BDVER.ta")
            Threading.Thread.Sleep(1000)
            If PrepVersionErreur = 1 Then MyStream.Close() : GoTo Erreur

            'DEBUT - Installation
            LabelAvancement.Text = "Installation ..."
            LabelAvancement.Refresh()
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            ' The .uta files are opened as zip archives and extracted into BD.
            ' ZipFile.ExtractToDirectory throws if a target file already exists, which is why the
            ' SPEC, TSB and ABV folders were deleted first.
            If File.Exists(Application.StartupPath & "\System\BD\UPDATE\TSB.uta") Then ZipFile.ExtractToDirectory(Application.StartupPath & "\System\BD\UPDATE\TSB.uta", Application.StartupPath & "\System\BD\") Else PrepVersionErreur = 1 : MyStream.WriteLine("Impossible de décompresser le fichier TSB.uta! ")
            Threading.Thread.Sleep(1000)
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            If File.Exists(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta") Then ZipFile.ExtractToDirectory(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta", Application.StartupPath & "\System\BD\") Else PrepVersionErreur = 1 : MyStream.WriteLine("Impossible de décompresser le fichier SPEC.uta! ")
            Threading.Thread.Sleep(1000)
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            If File.Exists(Application.StartupPath & "\System\BD\UPDATE\ABV.uta") Then ZipFile.ExtractToDirectory(Application.StartupPath & "\System\BD\UPDATE\ABV.uta", Application.StartupPath & "\System\BD\") Else PrepVersionErreur = 1 : MyStream.WriteLine("Impossible de décompresser le fichier ABV.uta! ")
            Threading.Thread.Sleep(1000)
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            ' File.Copy is called without overwrite; it does not collide because BDVER.ta was
            ' deleted during preparation.
            If File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta") Then File.Copy(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta", Application.StartupPath & "\System\BD\BDVER.ta") Else PrepVersionErreur = 1 : MyStream.WriteLine("Impossible de décompresser le fichier BDVER.ta! ")
            Threading.Thread.Sleep(1000)

            'DEBUT - Fin
            LabelAvancement.Text = "Nettoyage ..."
            LabelAvancement.Refresh()
            ' This is the tenth advance of the bar on this path: four downloads, preparation, four
            ' installation steps and cleanup.
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            File.Delete(Application.StartupPath & "\System\BD\UPDATE\TSB.uta")
            File.Delete(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta")
            File.Delete(Application.StartupPath & "\System\BD\UPDATE\ABV.uta")
            File.Delete(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta")
            ' The writer is closed before any jump to Erreur so that the log can be read there.
            MyStream.Close()
            If PrepVersionErreur = 1 Then GoTo Erreur
            LabelAvancement.Text = "Installation terminé"
            LabelAvancement.Refresh()
            ' The log is kept only when the update fails.
            If File.Exists(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt") Then File.Delete(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
            Message = MessageBox.Show("Installation terminé! TechAssist va redémarrer ...", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If LabelAvancement.Text = "Installation terminé" Then
                ' Me.Close raises FormClosing, whose branch for the completed label also shows
                ' Loading and enables TimerUpdateAPP.
                Me.Close()
                Loading.Show()
                TechAssistTray.TimerUpdateAPP.Enabled = True
            End If
            Exit Sub
Erreur:
            'Le journal, écrit après la copie de sauvegarde, est gardé.
            Dim Journal As String = File.ReadAllText(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
            ' Journal is read first because deleting BD also removes the UPDATE subfolder that
            ' holds the log.
            SuppDossierIDE(Application.StartupPath & "\System\BD")
            CopieDossierIDE(Application.StartupPath & "\System\FILE\BDSAUV", Application.StartupPath & "\System\BD")
            ' The restored UPDATE folder comes from the backup taken earlier, so the log of this
            ' run is written back over it.
            File.WriteAllText(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt", Journal)
            LabelAvancement.Text = "Erreur"
            ' Erreur is reached either from the preparation check, with downloads missing, or
            ' after installation with extraction or copy failures.
            ProgressBar.Value = 0
            ProgressBar.Refresh()
            LabelAvancement.Refresh()
            MessageBox.Show("La mise à jour a échoué. Le fichier LOG va ouvrir !", "Mise à jour", MessageBoxButtons.OK, MessageBoxIcon.Error)
            OuvreFichier(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
        Else
            MessageBox.Show("Le serveur est présentement indisponible. Réessayer plus tard svp !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub LabelVersionN_Click(sender As Object, e As EventArgs) Handles LabelVersionN.Click
        'Liste des modifications de la nouvelle version : BDUpdateMod réactive cette fenêtre en se fermant.
        Me.Enabled = False
        BDUpdateMod.Show()
    End Sub

    Private Sub BDUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close before a completed installation, including cancel or error, returns to the
        ' TechAssist form; TimerUpdateAPP is re-enabled on both branches.
        If LabelAvancement.Text <> "Installation terminé" Then
            TechAssist.Show()
            TechAssistTray.TimerUpdateAPP.Enabled = True
        Else
            Loading.Show()
            TechAssistTray.TimerUpdateAPP.Enabled = True
        End If
    End Sub


End Class
