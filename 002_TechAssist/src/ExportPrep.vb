''' <summary>
''' Prepares the local database for export by fixing a version number, checking it against the
''' server's published list, auditing the file tree and then locking the database so export can
''' start. State is kept in files under System\BD\UPDATE. BDStat.ta holds the lock flag (0 unlocked,
''' otherwise prepared), BDTypeMod.ta holds the fiches and TSB change flags, and BDVER.ta holds the
''' prepared version and counts. Load reads these files to restore the buttons, BoutonPreparer
''' writes BDVER.ta and sets the flag to 1, BoutonAnnulerPreparation sets it back to 0 and deletes
''' BDVER.ta, and BoutonExporter hands over to the Export form. Preparing requires the server to
''' answer, because the chosen version must not already be in its list.
''' </summary>
Public Class ExportPrep

    ''' <summary>
    ''' Rebuilds the screen from the UPDATE files, so a preparation completed earlier stays locked
    ''' when the form is reopened, until it is cancelled.
    ''' </summary>
    Private Sub ExportPrep_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Temp As String()

        LabelVersion.Text = VersionBD
        LabelDate.Text = VersionBDDate


        PrepVersionErreur = 0

        ' Only the first line of BDStat.ta is read. Any value other than 0 means a preparation was
        ' completed and the database is locked.
        If IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDStat.ta") Then
            Temp = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDStat.ta")
            BDStat = Temp(0)

            If BDStat <> 0 Then
                BoutonPreparer.Enabled = False
            End If

        End If

        ' BDTypeMod.ta holds two lines: the fiches flag, then the TSB flag. When the file is
        ' missing, both variables keep whatever values they already held.
        If IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDTypeMod.ta") Then
            Temp = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDTypeMod.ta")
            FichesMod = Temp(0)
            TSBMod = Temp(1)
        End If


        ' Each flag is expected to be 0 or 1. Any other combination leaves LabelMod with the text
        ' it already had.
        If FichesMod = 0 And TSBMod = 0 Then
            LabelMod.Text = "Aucune modification éffectué à la B-D"
        ElseIf FichesMod = 0 And TSBMod = 1 Then
            LabelMod.Text = "TSB"
        ElseIf FichesMod = 1 And TSBMod = 0 Then
            LabelMod.Text = "Fiches"
        ElseIf FichesMod = 1 And TSBMod = 1 Then
            LabelMod.Text = "Fiches / TSB"
        End If


        ' Unlocked: the first number stays fixed while the second and third can be edited.
        ' Preparing is offered only when BDTypeMod.ta records at least one change.
        If BDStat = 0 Then
            LabelBDLock.Text = "Base de données DÉVÉROUILLÉ"
            LabelBDLock.BackColor = Color.FromArgb(192, 255, 192)

            TextNVersion2.Enabled = True
            TextNVersion3.Enabled = True

            If FichesMod = 0 And TSBMod = 0 Then
                BoutonPreparer.Enabled = False
            Else
                BoutonPreparer.Enabled = True
            End If

            BoutonAnnulerPreparation.Enabled = False
            BoutonExporter.Enabled = False

            ProposeLaVersion()

        Else

            ' Locked: the version shown is the one written by the last preparation. If the flag is
            ' set but BDVER.ta is missing, nothing below runs, and BoutonPreparer is the only
            ' button already changed.
            If IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta") Then
                Dim SS As String()
                Dim S As String() = {"."}

                SS = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")
                ' The first line of BDVER.ta must have at least two dots. For example, "3.2.8"
                ' fills the three fields with 3, 2 and 8.
                SS = SS(0).Split(S, StringSplitOptions.None)

                TextNVersion1.Text = SS(0)
                TextNVersion2.Text = SS(1)
                TextNVersion3.Text = SS(2)

                LabelBDLock.Text = "Base de données VÉROUILLÉ"
                LabelBDLock.BackColor = Color.FromArgb(255, 192, 192)

                TextNVersion2.Enabled = False
                TextNVersion3.Enabled = False

                BoutonPreparer.Enabled = False
                BoutonAnnulerPreparation.Enabled = True

                LabelPreparation.Text = "Préparation terminé"
                LabelPreparation.BackColor = Color.FromArgb(192, 255, 192)

                ' The three values shown are 0 for no Internet, 1 for Internet without the
                ' TechAssist server, and 2 for server reachable. Only 2 enables export.
                ServeurStats = VerServeur("http://fenlarel.example")

                If ServeurStats = 0 Then
                    LabelServeur.Text = "Connection Internet indisponible"
                    LabelServeur.BackColor = Color.FromArgb(255, 192, 192)
                ElseIf ServeurStats = 1 Then
                    LabelServeur.Text = "Connection au serveur TechAssist Indisponible"
                    LabelServeur.BackColor = Color.FromArgb(255, 255, 192)
                ElseIf ServeurStats = 2 Then
                    LabelServeur.Text = "Connecté à TechAssist"
                    LabelServeur.BackColor = Color.FromArgb(192, 255, 192)
                    BoutonExporter.Enabled = True
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Proposes the next version of the installed database, or the application version when none is
    ''' installed. Load and the cancelling of a preparation both use it.
    ''' </summary>
    Private Sub ProposeLaVersion()
        ' "0" means no database version is installed yet (Loading sets it). In that case the
        ' application version is proposed as is, with no increment.
        If VersionBD <> "0" Then
            Dim S As String() = {"."}
            Dim SS As String()

            SS = VersionBD.Split(S, StringSplitOptions.None)

            TextNVersion1.Text = SS(0)
            TextNVersion2.Text = SS(1)
            ' SS(2) + 1 mixes a String and an Integer, so VB converts the text to a number and
            ' adds. VersionBD "3.2.7" proposes 3, 2, 8, so the third part must be numeric.
            TextNVersion3.Text = SS(2) + 1
        Else
            Dim S As String() = {"."}
            Dim SS As String()

            SS = VersionTA.Split(S, StringSplitOptions.None)

            TextNVersion1.Text = SS(0)
            TextNVersion2.Text = SS(1)
            TextNVersion3.Text = SS(2)
        End If
    End Sub

    Private Sub ExportPrep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' The count includes this form, which is still open while it closes. The main TechAssist
        ' window is shown again when at most one other form is open.
        If Application.OpenForms.Count < 2 Or Application.OpenForms.Count = 2 Then
            My.Forms.TechAssist.Show()
        End If

    End Sub

    ''' <summary>
    ''' Runs the whole preparation in order: confirm, open the log, check the server, reject a
    ''' duplicate version, audit the files, then lock on success. The version is taken from the
    ''' three text fields at click time.
    ''' </summary>
    Private Sub BoutonPreparer_Click(sender As System.Object, e As System.EventArgs) Handles BoutonPreparer.Click
        Dim Live As IO.StreamWriter

        Message = MessageBox.Show("Voulez-vous démarrer la préparation de la base de données pour son exportation ?", "Exportation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        If Message = Windows.Forms.DialogResult.OK Then

            ' UpdateLog.txt is rewritten on each run. Its first line is the target version, and
            ' each missing file found later appends one line.
            Live = New IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
            Try
            Live.WriteLine(TextNVersion1.Text + "." + TextNVersion2.Text + "." + TextNVersion3.Text)

            ' Unless the server answers 2, only the log's version line has been written when the
            ' method leaves.
            ServeurStats = VerServeur("http://fenlarel.example")

            If ServeurStats = 2 Then

                UnMoment.Show()
                UnMoment.Refresh()
                ' Disabling the form blocks clicks while UnMoment is shown. The duplicate,
                ' success, failure and exception paths all re-enable it.
                Enabled = False

                PrepVersionErreur = 0

                ' The counters are shared variables, so they are reset here to make a second run
                ' start from zero.
                ModeleCount = 0
                FilesCount = 0
                TSBCount = 0

                LabelPreparation.Text = "Préparation des fichiers pour l'exportation"
                LabelPreparation.BackColor = Color.FromArgb(255, 255, 192)

                LabelPreparation.Refresh()

                LabelBDLock.Text = "Base de données VÉROUILLÉ"
                LabelBDLock.BackColor = Color.FromArgb(255, 192, 192)

                TextNVersion3.Enabled = False

                LabelBDLock.Refresh()
                TextNVersion3.Refresh()

                ' The list of versions already on the server is downloaded beside the other UPDATE
                ' files, compared line by line, then deleted.
                Down("http://fenlarel.example/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")

                Dim Temps As String() = IO.File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")

                ' BDLIST.ta holds one version a line, as Export writes it: every line is compared.
                For L = 0 To Temps.Count - 1
                    Temp = Temps(L)
                    ' On a matching version, the lock shown above is undone and the third field is
                    ' reopened, so another number can be entered before retrying.
                    If Temp = TextNVersion1.Text + "." + TextNVersion2.Text + "." + TextNVersion3.Text Then
                        LabelPreparation.Text = "Préparation non débuté"
                        LabelPreparation.BackColor = Color.White

                        LabelBDLock.Text = "Base de données DÉVÉROUILLÉ"
                        LabelBDLock.BackColor = Color.FromArgb(192, 255, 192)

                        LabelBDLock.Refresh()

                        TextNVersion3.Enabled = True

                        TextNVersion3.Refresh()

                        Live.Close()
                        MessageBox.Show("Le numéro de série de la base de données est déja existante !", "Exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        UnMoment.Close()
                        Enabled = True
                        Focus()
                        Exit Sub

                    End If
                Next

                IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")

            Else

                Live.Close()

                ' Both variables receive a marker text meaning the version was not verified.
                ' UnMoment was not shown on this path, so closing it only tidies up.
                VersionBDNEW = "Non vérifié"
                VersionTANEW = "Non vérifié"

                MessageBox.Show("Impossible de vérifié la version avec le serveur car le serveur hors service !", "Exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                UnMoment.Close()
                Enabled = True
                Focus()

                Exit Sub

            End If

            ' The pause runs on the UI thread, so the form stays frozen for two seconds before the
            ' audit starts.
            System.Threading.Thread.Sleep(2000)

            ' The audit walks MARQUE.ta, then each brand's LIST.ta, each model's ANNEE.ta and each
            ' year's VERSION.ta, all read through DecryptionFichier. Each missing file sets
            ' PrepVersionErreur and adds a log line, but the walk continues so the log lists every
            ' gap.
            If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\MARQUE.ta") Then

                FilesCount = FilesCount + 1
                Dim MOTEM As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\MARQUE.ta")

                For M = 0 To MOTEM.Count - 1

                    Marque = MOTEM(M)

                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta") Then

                        FilesCount = FilesCount + 1
                        Dim MOT = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta")

                        For M2 = 0 To MOT.Count - 1

                            Modele = MOT(M2)

                            If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta") Then

                                FilesCount = FilesCount + 1
                                Dim MOT2 = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta")

                                For M3 = 0 To MOT2.Count - 1

                                    Annee = MOT2(M3)

                                    ' A year is accepted only if VERSION.ta, PNEUSLIST.ta and
                                    ' ACSPEC.ta all exist. These three are added to FilesCount
                                    ' together after the version loop.
                                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta") Then

                                        Dim MOT3 = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta")

                                        For M4 = 0 To MOT3.Count - 1

                                            Version = MOT3(M4)
                                            ' Each listed version needs its own .ta file, and each
                                            ' one found counts as one model. Example: one brand,
                                            ' one model, one year and two versions give
                                            ' ModeleCount 2 and FilesCount 1 + 1 + 1 + 2 + 3 = 8.
                                            If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then
                                                FilesCount = FilesCount + 1
                                                ModeleCount = ModeleCount + 1

                                            Else
                                                PrepVersionErreur = 1
                                                Live.WriteLine("Il y a une erreur dans la base de données. Le fichier VERSION du modèle : " + Marque + " " + Modele + " " + Annee + " est introuvable ! ")

                                            End If

                                        Next

                                        FilesCount = FilesCount + 3

                                    Else
                                        PrepVersionErreur = 1
                                        Live.WriteLine("Il y a une erreur dans la base de données. Le fichier VERSION du modèle : " + Marque + " " + Modele + " " + Annee + " est introuvable ! ")

                                    End If

                                Next

                            Else
                                PrepVersionErreur = 1
                                Live.WriteLine("Il y a une erreur dans la base de données. Le fichier ANNEE du modèle : " + Marque + " " + Modele + " est introuvable ! ")

                            End If

                        Next

                    Else
                        PrepVersionErreur = 1
                        Live.WriteLine("Il y a une erreur dans la base de données. Le fichier LIST de la marque : " + Marque + " est introuvable ! ")

                    End If

                Next

            Else
                PrepVersionErreur = 1
                Live.WriteLine("Il y a une erreur dans la base de données. Le fichier MARQUE est introuvable !")
            End If

            ' Every name in TSB\LIST.ta needs a matching .ta file, and each one found adds 1 to
            ' both TSBCount and FilesCount.
            If IO.File.Exists(Application.StartupPath + "\System\BD\TSB\LIST.ta") Then
                FilesCount = FilesCount + 1
                Dim MOT As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\TSB\LIST.ta")

                For M = 0 To MOT.Count - 1
                    If IO.File.Exists(Application.StartupPath + "\System\BD\TSB\" + MOT(M) + ".ta") Then

                        FilesCount = FilesCount + 1
                        TSBCount = TSBCount + 1

                    Else

                        PrepVersionErreur = 1
                        Live.WriteLine("Il y a une erreur dans la base de données. Le fichier TSB " + MOT(M) + " est introuvable !")

                    End If
                Next

            Else

                PrepVersionErreur = 1
                Live.WriteLine("Il y a une erreur dans la base de données. Le fichier TSB est introuvable !")

            End If

            ' Only an error-free audit locks the database. BDVER.ta gets five lines (version, date
            ' as dd-MM-yyyy, model count, TSB count, file count), and BDStat.ta gets 1. Load reads
            ' back only the first line of BDVER.ta.
            If PrepVersionErreur = 0 Then
                Dim NEW1 As IO.StreamWriter
                NEW1 = New IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")

                NEW1.WriteLine(TextNVersion1.Text + "." + TextNVersion2.Text + "." + TextNVersion3.Text)
                NEW1.WriteLine(DateTime.Now.ToString("dd-MM-yyyy"))

                NEW1.WriteLine(ModeleCount)
                NEW1.WriteLine(TSBCount)
                NEW1.WriteLine(FilesCount)

                NEW1.Close()
                BDStat = 1

                Dim NEW2 As IO.StreamWriter
                NEW2 = New IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\BDStat.ta")

                NEW2.WriteLine(BDStat)

                NEW2.Close()

                LabelPreparation.Text = "Préparation terminé"
                LabelPreparation.BackColor = Color.FromArgb(192, 255, 192)
                LabelPreparation.Refresh()

                BoutonAnnulerPreparation.Enabled = True

                BoutonPreparer.Enabled = False

                ' ServeurStats still holds the value from the check above, which had to be 2 to
                ' reach this point, so export becomes available.
                If ServeurStats = 0 Then
                    LabelServeur.Text = "Connection Internet indisponible"
                    LabelServeur.BackColor = Color.FromArgb(255, 192, 192)
                ElseIf ServeurStats = 1 Then
                    LabelServeur.Text = "Connection au serveur TechAssist Indisponible"
                    LabelServeur.BackColor = Color.FromArgb(255, 255, 192)
                ElseIf ServeurStats = 2 Then
                    LabelServeur.Text = "Connecté à TechAssist"
                    LabelServeur.BackColor = Color.FromArgb(192, 255, 192)
                    BoutonExporter.Enabled = True
                End If


                Live.Close()

                MessageBox.Show("La préparation pour l'exportation est terminé !" + Environment.NewLine + Environment.NewLine +
                                "Nombre total de modèle : " + Chr(9) + ModeleCount + Environment.NewLine +
                                "Nombre total de TSB : " + Chr(9) + TSBCount + Environment.NewLine +
                                "Nombre total de fichier : " + Chr(9) + FilesCount,
                                "Exportation", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ' On failure neither BDVER.ta nor BDStat.ta is written, so the database stays
                ' unlocked on disk. The closed log is then opened for reading.
                Live.Close()
                LabelPreparation.Text = "Erreur dans la base de données"

                LabelBDLock.Text = "Base de données DÉVÉROUILLÉ"
                LabelBDLock.BackColor = Color.FromArgb(192, 255, 192)

                LabelBDLock.Refresh()

                LabelPreparation.BackColor = Color.FromArgb(255, 192, 192)
                LabelPreparation.Refresh()
                MessageBox.Show("La préparation a échoué. Le fichier LOG va ouvrir !", "Exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                OuvreFichier(Application.StartupPath + "\System\BD\UPDATE\UpdateLog.txt")
            End If

            UnMoment.Close()
            Enabled = True
            Focus()
            Catch
                Live.Close()
                UnMoment.Close()
                Enabled = True
                Focus()
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Undoes a preparation by writing 0 to BDStat.ta and deleting BDVER.ta, the two files Load
    ''' checks on the next opening.
    ''' </summary>
    Private Sub BoutonAnnulerPreparation_Click(sender As System.Object, e As System.EventArgs) Handles BoutonAnnulerPreparation.Click
        Dim NEW1 As IO.StreamWriter

        Message = MessageBox.Show("Voulez-vous annuler la préparation et éditer la version en cours ?", "Exportation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Message = Windows.Forms.DialogResult.Yes Then

            UnMoment.Show()
            UnMoment.Refresh()
            Enabled = False

            BDStat = 0

            NEW1 = New IO.StreamWriter(Application.StartupPath + "\System\BD\UPDATE\BDStat.ta")
            NEW1.WriteLine(BDStat)
            NEW1.Close()

            IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDVER.ta")

            LabelBDLock.Text = "Base de données DÉVÉROUILLÉ"
            LabelBDLock.BackColor = Color.FromArgb(192, 255, 192)

            LabelPreparation.Text = "Préparation non débuté"
            LabelPreparation.BackColor = Color.White

            LabelServeur.Text = "État du serveur : N / D"
            LabelServeur.BackColor = Color.White

            TextNVersion2.Enabled = True
            TextNVersion3.Enabled = True

            ' BoutonPreparer is enabled here without reading BDTypeMod.ta, unlike in Load.
            BoutonPreparer.Enabled = True
            BoutonAnnulerPreparation.Enabled = False
            BoutonExporter.Enabled = False

            ' The fields are refilled from VersionBD, so the number used by the cancelled
            ' preparation is dropped.
            ProposeLaVersion()

            MessageBox.Show("Annulation de la préparation pour l'exportation effectué !", "Exportation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            UnMoment.Close()
            Enabled = True
            Focus()

        End If


    End Sub

    ''' <summary>
    ''' Export is shown before Close, so it already counts among the open forms when FormClosing
    ''' decides whether to show TechAssist.
    ''' </summary>
    Private Sub BoutonExporter_Click(sender As System.Object, e As System.EventArgs) Handles BoutonExporter.Click
        Export.Show()
        Close()
    End Sub

End Class
