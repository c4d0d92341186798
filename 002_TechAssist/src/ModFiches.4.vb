Partial Public Class ModFiches
    Inherits System.Windows.Forms.Form

    ' Différentes variables

    '#######################################################################################################
    '#######################################################################################################
    ' CONTROLES NUMÉRIQUES DES TEXTBOXS
    '#######################################################################################################
    '#######################################################################################################

    Private Sub TextPneuMenuImport_KeyPress(sender As Object, e As KeyPressEventArgs)

        'Vérification que le texte entrée est bien dans le ClavierNum ou Backspace (ASCII = 8)
        If Not ClavierNum.Contains(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            'Sinon on annule l'entrer au clavier
            e.Handled = True
        End If

    End Sub

    ' #####################################################################################################################################################
    ' ###################################### PNEUS : FONCTION DES BOUTONS VALIDATION ######################################################################
    ' #####################################################################################################################################################

    Private Sub BoutonPneuImport_Click(sender As Object, e As EventArgs) Handles BoutonPneuImport.Click

        ' Importation de la base de données de pneus d'une année à une autre (remplacement)

        ' On enregistre les variables d'années d'importation
        ' Source et cible de l'importation
        AnneeSource = ComboPneuAnneeImport.Text.ToString
        ' The target year must be a selected item. With none selected, SelectedItem is Nothing and
        ' ToString throws.
        Annee = ComboPneuAnnee.SelectedItem.ToString

        ' Message répondant à toutes les situations possibles (comme pour les huiles)

        If AnneeSource = Annee Then
            ' Same-year imports are refused before confirmation, because File.Copy onto the same
            ' path throws IOException.
            MessageBox.Show("L'année source de l'importation est la même que celle sélectionné !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf AnneeSource = "Année" Then
            ' "Année" is the combo's placeholder text and means no source year was picked.
            MessageBox.Show("Sélectionnez une année à importer !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Message de confirmation
            Message = MessageBox.Show("Êtes-vous certain de vouloir importer l'année : " + AnneeSource + " ? Cette action écrasera toutes les grandeurs enregistrées dans l'année courrante !", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Si oui on copie le fichier source vers l'année actuelle
            If Message = vbYes Then
                ' Only the source file is checked. File.Copy also needs the target year folder to
                ' exist, and it overwrites any PNEUSLIST.ta already there.
                If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\PNEUSLIST.ta") Then
                    IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\PNEUSLIST.ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta", True)
                    ComboPneuGrandeur.Items.Clear()
                    ' Recherche de pneus présent et en enregistre la grandeur en mémoire + selection du premier pneus
                    Dim PNEUSLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta")
                    Ligne = 0
                    ' PNEUSLIST.ta stores each tyre as an eight-line block with the size first, so
                    ' only every eighth line is listed. Example: 24 lines give indexes 0, 8 and
                    ' 16, which is three sizes. A trailing incomplete block still adds its first
                    ' line.
                    While Ligne <= PNEUSLIST.Count - 1
                        ComboPneuGrandeur.Items.Add(PNEUSLIST(Ligne))
                        Ligne = Ligne + 8
                    End While
                    PNEUSLIST = Nothing

                    ' An empty list leaves no item to select, so the placeholder text "Grandeur"
                    ' is shown instead.
                    If ComboPneuGrandeur.Items.Count > 0 Then
                        ComboPneuGrandeur.SelectedIndex = 0
                    Else
                        ComboPneuGrandeur.Text = "Grandeur"
                    End If

                    ' Modifie variable de mise à jour
                    Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                    ' Only the first line of BDTypeMod.ta is set to "1" to flag the spec database
                    ' as modified, and the other lines are written back unchanged. An empty file
                    ' gives a zero-length array, and this index throws IndexOutOfRangeException.
                    MiseAJour(0) = "1"
                    IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)


                    MessageBox.Show("L'importation est complété !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    'Aucune Spec trouvé
                    MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' This handles ControlBoutonHuile.Tick and never stops its own timer, so the four oil and
    ''' transmission buttons follow FicheBoutonStat on every tick. ControlBoutonPneu is stopped in
    ''' both branches.
    ''' </summary>
    Private Sub ControlBoutonHuTr_Tick(sender As Object, e As EventArgs) Handles ControlBoutonHuile.Tick

        ' Voir Control Bouton dans Mod Pneu

        ' SI c'est ninja
        If FicheBoutonStat = 0 Then
            ' Grise les boutons importer d'huile et trans
            BoutonHuileImport.Enabled = False
            BoutonHuileEnr.Enabled = False
            BoutonTransImport.Enabled = False
            BoutonTransEnr.Enabled = False
            ControlBoutonPneu.Enabled = False
        Else
            ' Sinon c'est autre chose
            BoutonHuileImport.Enabled = True
            BoutonHuileEnr.Enabled = True
            BoutonTransImport.Enabled = True
            BoutonTransEnr.Enabled = True
            ControlBoutonPneu.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Same filter as TextPneuMenuImport_KeyPress: only ClavierNum characters and backspace pass.
    ''' ClavierNum must be filled before the first key press, because Contains on Nothing throws.
    ''' </summary>
    Private Sub TextHuileTransImport_KeyPress(sender As Object, e As KeyPressEventArgs)

        'Vérification que le texte entrée est bien dans le ClavierNum ou Backspace (ASCII = 8)
        If Not ClavierNum.Contains(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            'Sinon on annule l'entrer au clavier
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same ClavierNum and backspace filter as the other import text boxes.
    ''' </summary>
    Private Sub TextHuileMenuImport_KeyPress(sender As Object, e As KeyPressEventArgs)

        'Vérification que le texte entrée est bien dans le ClavierNum ou Backspace (ASCII = 8)
        If Not ClavierNum.Contains(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            'Sinon on annule l'entrer au clavier
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Fills the oil source version list from the source year's VERSION.ta, with "Tous" first.
    ''' </summary>
    Private Sub ComboHuileAnneeImport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileAnneeImport.SelectedIndexChanged

        ' Recherche des versions HUILE sources

        ' On enregistre la variable source
        AnneeSource = ComboHuileAnneeImport.Text

        ' On recherche dans le fichier VERSION de l'année le modèle
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\VERSION.ta") Then
            ComboHuileVersionImport.Items.Clear()
            ComboHuileVersionImport.Text = "Version"
            ' "Tous" must stay at index 0. The import handlers compare the source version text to
            ' "Tous" to copy every version, so a real version with that name would be read as all
            ' versions.
            ComboHuileVersionImport.Items.Add("Tous")
            Dim VERSIONLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\VERSION.ta")
            ' VERSION.ta holds one version name per line, unlike the eight-line blocks of
            ' PNEUSLIST.ta.
            Ligne = 0
            While Ligne <= VERSIONLIST.Count - 1
                ComboHuileVersionImport.Items.Add(VERSIONLIST(Ligne))
                Ligne = Ligne + 1
            End While
            VERSIONLIST = Nothing
            ' Selecting index 0 picks "Tous", so the default import copies every version.
            ComboHuileVersionImport.SelectedIndex = 0
            'Aucune Spec trouvé
        Else
            ' On failure the combo keeps the previous year's versions, while AnneeSource already
            ' holds the new year.
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ComboTransAnneeImport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTransAnneeImport.SelectedIndexChanged

        ' Voir commentaire ComboHuileAnneeImport

        AnneeSource = ComboTransAnneeImport.Text

        ' Recherche du modèle pour versions
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\VERSION.ta") Then
            ComboTransVersionImport.Items.Clear()
            ComboTransVersionImport.Text = "Version"
            ComboTransVersionImport.Items.Add("Tous")
            Dim VERSIONLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\VERSION.ta")
            Ligne = 0
            While Ligne <= VERSIONLIST.Count - 1
                ComboTransVersionImport.Items.Add(VERSIONLIST(Ligne))
                Ligne = Ligne + 1
            End While
            VERSIONLIST = Nothing
            ComboTransVersionImport.SelectedIndex = 0
            'Aucune Spec trouvé
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Writes the oil fields back into the current version file and flags the database as modified
    ''' only when the write reports success.
    ''' </summary>
    Private Sub BoutonHuileEnr_Click(sender As Object, e As EventArgs) Handles BoutonHuileEnr.Click

        ' Sauvegarde les modifications apportés à la Fiche HUILE (méthode existante)

        ' Si la version est vide alors erreur
        If ComboHuileVersion.Text = "Version" Then
            MessageBox.Show("Aucune version n'est sélectionné !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The path is built from the shared Version field, not from ComboHuileVersion.Text checked
        ' above. The two must name the same version, otherwise the file named by Version is
        ' written.
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then
            Dim VersionList As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta")
            Ligne = 0
            While Ligne <= VersionList.Count - 1

                ' A version file holds this marker line followed by eight value lines, in the
                ' order TextHuileMot, TextHuileConfig, TextHuileCyl, TextHuileFiltre,
                ' TextHuileLitre, TextHuileGrade, inspection code, replacement code. With the
                ' marker at index 10, the values go to indexes 11 to 18. Fewer than eight lines
                ' after the marker throws ArgumentOutOfRangeException.
                If VersionList(Ligne) = "HUILE MOTEUR SPEC" Then

                    VersionList(Ligne + 1) = TextHuileMot.Text
                    VersionList(Ligne + 2) = TextHuileConfig.Text
                    VersionList(Ligne + 3) = TextHuileCyl.Text
                    VersionList(Ligne + 4) = TextHuileFiltre.Text
                    VersionList(Ligne + 5) = TextHuileLitre.Text
                    VersionList(Ligne + 6) = TextHuileGrade.Text

                    If RadioHuileInspec1.Checked Then
                        ' The integer is stored as its text: "1", "2", or "0" when neither radio
                        ' button is checked.
                        VersionList(Ligne + 7) = 1
                    ElseIf RadioHuileInspec2.Checked Then
                        VersionList(Ligne + 7) = 2
                    Else
                        VersionList(Ligne + 7) = 0
                    End If

                    If RadioHuileRemp1.Checked Then
                        VersionList(Ligne + 8) = 1
                    ElseIf RadioHuileRemp2.Checked Then
                        VersionList(Ligne + 8) = 2
                    Else
                        VersionList(Ligne + 8) = 0
                    End If

                    Dim NouvelleVersionString As String = Nothing
                    Dim SauvegardeStat As Integer

                    ' Lines are joined with CR LF and no trailing line break, so n lines are
                    ' written back as n lines. Example: A, B, C gives "A" CR LF "B" CR LF "C".
                    ' Concatenating onto Nothing yields the first line alone.
                    For i As Integer = 0 To VersionList.Count - 1
                        If Not i = VersionList.Count - 1 Then
                            NouvelleVersionString = NouvelleVersionString + VersionList(i) + Chr(13) + Chr(10)
                        Else
                            NouvelleVersionString = NouvelleVersionString + VersionList(i)
                        End If
                    Next

                    ' On enregistre le fichier
                    SauvegardeStat = NewEncryption(NouvelleVersionString, Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta")

                    ' Message de confirmation
                    If SauvegardeStat = 0 Then
                        ' A status of 0 is treated as failure and 1 as success. Any other value
                        ' shows no message and leaves the update flag untouched.
                        MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf SauvegardeStat = 1 Then

                        ' Modifie variable de mise à jour
                        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                        MiseAJour(0) = "1"
                        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                        MessageBox.Show("La fiche a été sauvegardé !", "Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
                ' The scan continues past a match. Every "HUILE MOTEUR SPEC" block gets the same
                ' values, and the file is saved and confirmed once per block.
                Ligne = Ligne + 1
            End While

        Else
            'Aucune Spec trouvé
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Fin de la procédure d'enregistrement

    End Sub

    ' #####################################################################################################################################################
    ' ###################################### HUILE & TRANS : FONCTION DES BOUTONS VALIDATION #############################################################
    ' #####################################################################################################################################################

    Private Sub BoutonHuileImport_Click(sender As Object, e As EventArgs) Handles BoutonHuileImport.Click

        ' Cette procédure permet d'importer la totalité des versions d'une année ou un version spécifique d'une autre année
        ' Permet d'importer toutes les versions d'une année dans une autre
        ' Permet d'importer une version spécifique d'une année dans une autre année

        ' On enregistre les variables d'importation (Source et cible de l'importation)
        VersionSource = ComboHuileVersionImport.Text
        AnneeSource = ComboHuileAnneeImport.Text
        ' Version is a shared field that BoutonHuileEnr_Click also uses to name the file it saves,
        ' so this assignment changes the save target too.
        Version = ComboHuileVersion.Text

        ' x 2 cas possibles

        ' Si année source n'est pas la même année de destination
        If Not AnneeSource = Annee Then

            ' Si version source est "Tous"
            If VersionSource = "Tous" Then

                ' Message avec importer toutes les versions
                Message = MessageBox.Show("Êtes-vous certain de vouloir importer toutes les fiches de même version de l'année " + Modele + " " + AnneeSource + " vers " + Modele + " " + Annee + " ? ", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then

                    ' Pour chaque version, importer toutes les spec de l'année source dans l'année destination
                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta") Then
                        ' The loop walks the target year's VERSION.ta, not the source year's. A
                        ' version is copied only if a file with that name exists in both years, so
                        ' source-only versions are skipped and target-only versions keep their
                        ' data.
                        Dim VERSIONLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta")
                        Ligne = 0
                        While Ligne <= VERSIONLIST.Count - 1
                            ' VersionSource is reused as the loop variable, so after the loop it
                            ' holds the last listed version, not "Tous".
                            VersionSource = VERSIONLIST(Ligne)
                            If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta") Then
                                ' Si trouvé, on copie le fichier source vers l'année actuelle
                                IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + VersionSource + ".ta", True)
                            End If
                            Ligne = Ligne + 1
                        End While

                        ' Modifie variable de mise à jour
                        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                        MiseAJour(0) = "1"
                        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                        Reinitialise.Enabled = True ' On réinitialise les combos

                        ' Réinitialisation de la sélection de combos
                        ComboHuileVersion.Text = "Version"
                        ' Setting both combos back to the placeholder makes BoutonHuileEnr_Click
                        ' refuse to save until a version is chosen again.
                        ComboTransVersion.Text = "Version"

                        MessageBox.Show("L'importation est complété !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Aucune Spec trouvé
                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                ' Si la version source et cible sont la même
            ElseIf Version = VersionSource Then

                ' Message avec importer version
                Message = MessageBox.Show("Êtes-vous certain de vouloir importer la version " + Modele + " " + AnneeSource + " " + VersionSource + " vers " + Modele + " " + Annee + " " + Version + " ? ", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' After confirmation, both the source and target files must exist. A version
                ' import only replaces an existing target version file and never creates one.
                If Message = vbYes Then

                    ' Si le fichier existe
                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then

                        ' On copie le fichier source vers l'année actuelle
                        IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta", True)

                        ' Modifie variable de mise à jour
                        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                        MiseAJour(0) = "1"
                        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                        Reinitialise.Enabled = True ' On réinitialise les combos

                        ' Réinitialisation de la sélection de combos
                        ComboHuileVersion.Text = "Version"
                        ComboTransVersion.Text = "Version"

                        MessageBox.Show("L'importation est complété !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Aucune Spec trouvé
                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                ' This is reached when the source is a named version that differs from the target
                ' version, because versions are only imported onto the same name.
                MessageBox.Show("Verifier la sélection du modèle à importer !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous avez sélectionné la même année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' This copies the same version .ta file as BoutonHuileImport_Click. A transmission import
    ''' therefore replaces everything in that file, including the oil block that
    ''' BoutonHuileEnr_Click edits, and an oil import does the same the other way round.
    ''' </summary>
    Private Sub BoutonTransImport_Click(sender As Object, e As EventArgs) Handles BoutonTransImport.Click

        ' Voir commentaire HUILE import

        VersionSource = ComboTransVersionImport.Text
        AnneeSource = ComboTransAnneeImport.Text
        Version = ComboTransVersion.Text

        ' Si l'année source n'est pas la même que celle cible
        If Not AnneeSource = Annee Then

            ' Si la version source est Tous, alors On importe toutes les versions 
            If VersionSource = "Tous" Then
                Message = MessageBox.Show("Êtes-vous certain de vouloir importer toutes les fiches de même version de l'année " + Modele + " " + AnneeSource + " vers " + Modele + " " + Annee + " ? ", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta") Then
                        Dim VERSIONLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta")
                        Ligne = 0
                        While Ligne <= VERSIONLIST.Count - 1
                            VersionSource = VERSIONLIST(Ligne)
                            If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta") Then
                                ' Si trouvé, on copie le fichier source vers l'année actuelle
                                IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + VersionSource + ".ta", True)
                            End If
                            Ligne = Ligne + 1
                        End While

                        ' Modifie variable de mise à jour
                        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                        MiseAJour(0) = "1"
                        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                        Reinitialise.Enabled = True

                        ComboTransVersion.Text = "Version"
                        ComboHuileVersion.Text = "Version"

                        MessageBox.Show("L'importation est complété !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Aucune Spec trouvé
                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                ' Si la version sélectionnée est la même que la version source
            ElseIf Version = VersionSource Then
                Message = MessageBox.Show("Êtes-vous certain de vouloir importer la version " + Modele + " " + AnneeSource + " " + VersionSource + " vers " + Modele + " " + Annee + " " + Version + " ? ", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Message = vbYes Then
                    If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then
                        ' On copie le fichier source vers l'année actuelle
                        IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\" + VersionSource + ".ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta", True)

                        ' Modifie variable de mise à jour
                        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                        MiseAJour(0) = "1"
                        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                        Reinitialise.Enabled = True

                        ComboHuileVersion.Text = "Version"
                        ComboTransVersion.Text = "Version"

                        MessageBox.Show("L'importation est complété !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Aucune Spec trouvé
                        MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                MessageBox.Show("Verifier la sélection du modèle à importer !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Vous avez sélectionné la même année !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
End Class
