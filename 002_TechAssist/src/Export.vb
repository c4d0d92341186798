' Packs the local SPEC, TSB and ABV database folders into archives, sends them with a version file
' to a remote update server, then records the version in a shared list and resets local update
' state. The load handler reads the version file into labels and sets the progress scale. The
' export handler runs every step in order on the UI thread, retrying each server step up to three
' times and reading the shared ErreurUP value, where "OK" means success. A third failure enables
' the ErreurUpload timer, whose tick handler removes the local archives, tries to remove the
' remote version folder and closes the log the export handler left open.
Imports System.Threading
Imports System.IO
Imports System.IO.Compression

Public Class Export
    'Le journal de l'envoi, fermé aussi par ErreurUpload_Tick quand l'envoi échoue.
    Dim Loge As StreamWriter
    ''' <summary>
    ''' Closing this form raises FormClosing, which also calls TechAssist.Show, so the main form is
    ''' shown from both handlers.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        TechAssist.Show()
        Me.Close()
    End Sub

    Private Sub Export_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' When the version file is missing nothing here runs, so VersionBDExp keeps whatever value
        ' it already had and the progress bar keeps its designer settings.
        If System.IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta") = True Then
            ' The first five lines are read, in order, as version, date, model count, TSB count
            ' and file count, so the file needs at least five lines or the indexing throws.
            Dim InfoBD() As String = System.IO.File.ReadAllLines(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta")
            VersionBDExp = InfoBD(0)
            LabelVersion.Text = VersionBDExp
            LabelDate.Text = InfoBD(1)
            ModeleCount = InfoBD(2)
            LabelModele.Text = ModeleCount
            TSBCount = InfoBD(3)
            LabelTSB.Text = TSBCount
            FilesCount = InfoBD(4)
            LabelFichier.Text = FilesCount

            ' The counters are cleared only after their labels show the read values, so the labels
            ' keep the figures while the shared counters start again from zero.
            FilesCount = 0
            TSBCount = 0
            ModeleCount = 0

            ' Ten matches the number of ProgressBar.Value += 1 steps on the successful path: three
            ' archives, two folder steps, the version uploads, three archive uploads and the final
            ' step.
            ProgressBar.Maximum = 10
            ProgressBar.Value = 0
        End If
    End Sub

    Private Sub Export_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Show()
    End Sub

    Private Sub BoutonExporter_Click(sender As Object, e As EventArgs) Handles BoutonExporter.Click
        Message = MessageBox.Show("L'exportation prendera plusieurs minutes. Voulez-vous poursuivre le transfert ?", "Transfert", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        ' Cancel or closing the box leaves the export unstarted.
        If Message = Windows.Forms.DialogResult.OK Then
            LabelAvancement.Text = "Préparation"
            LabelAvancement.Refresh()
            ' Opening without append overwrites the previous log on each export, and the writer
            ' stays open until the success path or ErreurUpload_Tick closes it.
            Loge = New StreamWriter(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
            Loge.WriteLine(VersionBDExp)

            ' ZipFile.CreateFromDirectory throws if the target archive already exists, so archives
            ' left by an earlier run are deleted first.
            If IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta") = True Then
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta")
            End If
            If IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\TSB.uta") = True Then
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\TSB.uta")
            End If
            If IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\ABV.uta") = True Then
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\ABV.uta")
            End If

            ' With includeBaseDirectory set to True, the archive's entries sit under the source
            ' folder name, such as SPEC, rather than at the archive root.
            ZipFile.CreateFromDirectory(Application.StartupPath & "\System\BD\SPEC", Application.StartupPath & "\System\BD\UPDATE\SPEC.uta", CompressionLevel.Optimal, True)
            ProgressBar.Value += 1
            ' The handler runs on the UI thread, so Refresh forces the repaint before Thread.Sleep
            ' blocks that thread for a second.
            ProgressBar.Refresh()
            Thread.Sleep(1000)
            ZipFile.CreateFromDirectory(Application.StartupPath & "\System\BD\TSB", Application.StartupPath & "\System\BD\UPDATE\TSB.uta", CompressionLevel.Optimal, True)
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            Thread.Sleep(1000)
            ZipFile.CreateFromDirectory(Application.StartupPath & "\System\BD\ABV", Application.StartupPath & "\System\BD\UPDATE\ABV.uta", CompressionLevel.Optimal, True)
            ProgressBar.Value += 1
            ProgressBar.Refresh()
            Thread.Sleep(1000)
            LabelAvancement.Text = "Transfert en cours ..."
            LabelAvancement.Refresh()
            ' The server steps run only if the version file still exists; otherwise the handler
            ' ends right after building the archives.
            If IO.File.Exists(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta") Then
                ' Each server step gets up to three attempts; ErreurUP equal to "OK" after a call
                ' ends the loop, and a third failure shows the error, starts the ErreurUpload
                ' timer for cleanup and leaves the handler.
                For i As Integer = 1 To 3
                    CreeDossier("ftp://updates.example/Update/BD/", VersionBDExp)
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next
                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)
                For i As Integer = 1 To 3
                    ' The BD subfolder is requested inside the version folder from the previous
                    ' step, so this step has to follow it.
                    CreeDossier("ftp://updates.example/Update/BD/" & VersionBDExp & "/", "BD")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next
                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)
                For i As Integer = 1 To 3
                    ' The version file is sent twice, to the version folder and to its BD
                    ' subfolder, and both sends must succeed before the progress bar advances
                    ' once.
                    UpFichier(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta", "ftp://updates.example/Update/BD/" & VersionBDExp & "/BDVER.ta")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next
                For i As Integer = 1 To 3
                    UpFichier(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta", "ftp://updates.example/Update/BD/" & VersionBDExp & "/BD/BDVER.ta")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next
                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)

                For i As Integer = 1 To 3
                    UpFichier(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta", "ftp://updates.example/Update/BD/" & VersionBDExp & "/BD/SPEC.uta")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next
                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)
                For i As Integer = 1 To 3
                    UpFichier(Application.StartupPath & "\System\BD\UPDATE\TSB.uta", "ftp://updates.example/Update/BD/" & VersionBDExp & "/BD/TSB.uta")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next

                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)
                For i As Integer = 1 To 3
                    UpFichier(Application.StartupPath & "\System\BD\UPDATE\ABV.uta", "ftp://updates.example/Update/BD/" & VersionBDExp & "/BD/ABV.uta")
                    If ErreurUP = "OK" Then
                        Exit For
                    End If

                    If i = 3 Then
                        MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErreurUpload.Enabled = True
                        Exit Sub
                    End If
                Next

                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(1000)
                LabelAvancement.Text = "Fermeture de la base de données ..."
                LabelAvancement.Refresh()

                ' The shared list is downloaded, the exported version is appended as a new line
                ' and the remote copy is replaced; for example, a list holding two versions gains
                ' the exported one as its third line.
                Down("http://updates.example/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")
                ' Passing True opens the file for appending, so the downloaded lines are kept.
                Dim BDList As New StreamWriter(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta", True)
                BDList.WriteLine(VersionBDExp)
                BDList.Close()
                BDList = Nothing

                ' Unlike the earlier steps, the remote delete and the upload get a single attempt,
                ' and only the upload's ErreurUP result is checked.
                SuppFichier("ftp://updates.example/Update/BD/BDLIST.ta")
                UpFichier(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta", "ftp://updates.example/Update/BD/BDLIST.ta")
                If ErreurUP <> "OK" Then
                    MessageBox.Show("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ErreurUpload.Enabled = True
                    Exit Sub
                End If
                ' The local copy of the list is removed only after its upload succeeded.
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\BDLIST.ta")

                ' The model-type file is rewritten with two zero lines and the status file with
                ' BDStat set to zero, resetting local update state after a completed export.
                Dim [Type] As New StreamWriter(Application.StartupPath & "\System\BD\UPDATE\BDTypeMod.ta")
                [Type].WriteLine("0")
                [Type].WriteLine("0")
                [Type].Close()

                BDStat = 0
                Dim Stat As New StreamWriter(Application.StartupPath & "\System\BD\UPDATE\BDStat.ta")
                Stat.WriteLine(BDStat)
                Stat.Close()

                ' Once the version file is deleted, a later load of this form skips filling the
                ' labels; File.Delete does not throw when a file in an existing folder is already
                ' absent.
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\ModList.ta")
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\BDVER.ta")
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta")
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\TSB.uta")
                IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\ABV.uta")

                ProgressBar.Value += 1
                ProgressBar.Refresh()
                Thread.Sleep(500)
                LabelAvancement.Text = "Transfert complété !"
                LabelAvancement.Refresh()
                ' The log is closed only here and in ErreurUpload_Tick, and disabling the button
                ' prevents a second export from this form instance.
                Loge.Close()
                BoutonExporter.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the first tick after a failed step enabled the timer, and disables the timer at the
    ''' end so the cleanup happens once per failure.
    ''' </summary>
    Private Sub ErreurUpload_Tick(sender As Object, e As EventArgs) Handles ErreurUpload.Tick
        LabelAvancement.Text = "Éffacement de la base de données du serveur ..."
        LabelAvancement.Refresh()
        IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\SPEC.uta")
        IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\TSB.uta")
        IO.File.Delete(Application.StartupPath & "\System\BD\UPDATE\ABV.uta")
        ' Removal of the remote version folder is tried three times; if all three fail,
        ' PrepVersionErreur is set to 1 and the form still moves on to the cancelled state.
        For i As Integer = 1 To 3
            SuppDossier("ftp://updates.example/Update/BD/" & VersionBDExp)
            If ErreurUP = "OK" Then
                Exit For
            End If

            If i = 3 Then
                PrepVersionErreur = 1
                Exit For
            End If
        Next
        ProgressBar.Value = 0
        ProgressBar.Refresh()
        LabelAvancement.Text = "Transfert cancellé !"
        LabelAvancement.Refresh()
        ' Closing before OuvreFichier flushes the buffered writer, so the opened log file holds
        ' what was written.
        Loge.Close()
        OuvreFichier(Application.StartupPath & "\System\BD\UPDATE\UpdateLog.txt")
        ErreurUpload.Enabled = False
    End Sub
End Class
