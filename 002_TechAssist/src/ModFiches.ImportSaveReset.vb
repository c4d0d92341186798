Partial Public Class ModFiches
    Inherits System.Windows.Forms.Form

    ' Différentes variables

    '#######################################################################################################
    '#######################################################################################################
    ' CONTROLES NUMÉRIQUES DES TEXTBOXS
    '#######################################################################################################
    '#######################################################################################################

    Private Sub TextPneuMenuImport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextPneuL.KeyPress, TextPneuF.KeyPress, TextPneuR.KeyPress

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
    ''' This handles ControlBoutonHuile.Tick: the four oil and transmission buttons follow
    ''' FicheBoutonStat, then the timer stops itself until a selection starts it again.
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
            ControlBoutonHuile.Enabled = False
        Else
            ' Sinon c'est autre chose
            BoutonHuileImport.Enabled = True
            BoutonHuileEnr.Enabled = True
            BoutonTransImport.Enabled = True
            BoutonTransEnr.Enabled = True
            ControlBoutonHuile.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Same filter as TextPneuMenuImport_KeyPress: only ClavierNum characters and backspace pass.
    ''' ClavierNum must be filled before the first key press, because Contains on Nothing throws.
    ''' </summary>
    Private Sub TextHuileTransImport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextPneuPressionAv.KeyPress, TextPneuPressionArr.KeyPress

        'Vérification que le texte entrée est bien dans le ClavierNum ou Backspace (ASCII = 8)
        If Not ClavierNum.Contains(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            'Sinon on annule l'entrer au clavier
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same ClavierNum and backspace filter as the other import text boxes.
    ''' </summary>
    Private Sub TextHuileMenuImport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextACMin.KeyPress, TextACMax.KeyPress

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

    ' #####################################################################################################################################################
    ' ###################################### TRANSMISSION : ENRÉGISTRER LA FICHE ##########################################################################
    ' #####################################################################################################################################################

    ''' <summary>
    ''' Twin of BoutonHuileEnr_Click for the transmission tab: the manual, automatic, transfer case
    ''' and differential sections of the version file take the fields' values, in the order
    ''' ComboHuileVersion_SelectedIndexChanged reads them. The notes of the automatic section may
    ''' change in number, so their count line and note lines are replaced together.
    ''' </summary>
    Private Sub BoutonTransEnr_Click(sender As Object, e As EventArgs) Handles BoutonTransEnr.Click

        ' Si la version est vide alors erreur
        If ComboTransVersion.Text = "Version" Then
            MessageBox.Show("Aucune version n'est sélectionné !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then
            Dim VersionList As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta")
            Ligne = 0
            While Ligne <= VersionList.Count - 1

                If VersionList(Ligne) = "HUILE TRANSMISSION MANUEL" Then
                    VersionList(Ligne + 1) = TextBoxTransMTCode.Text
                    VersionList(Ligne + 2) = TextBoxTransMTVit.Text
                    VersionList(Ligne + 3) = TextBoxTransMTHuile.Text
                    VersionList(Ligne + 4) = TextBoxTransMTHuileGrade.Text
                    VersionList(Ligne + 5) = TextBoxTransMTLitre.Text
                End If

                If VersionList(Ligne) = "HUILE TRANSMISSION AUTOMATIQUE" Then
                    VersionList(Ligne + 1) = TextTransATCode.Text
                    VersionList(Ligne + 2) = TextTransATType.Text
                    VersionList(Ligne + 3) = TextTransATVit.Text
                    VersionList(Ligne + 4) = TextTransATTypeHuile.Text
                    VersionList(Ligne + 5) = TextTransATRTL.Text
                    VersionList(Ligne + 6) = TextTransATRTCL.Text
                    VersionList(Ligne + 7) = TextTransATRPL.Text
                    VersionList(Ligne + 8) = TextTransATRVL.Text
                    VersionList(Ligne + 9) = TextTransATTempBas.Text
                    VersionList(Ligne + 10) = TextTransATTempHaut.Text
                    VersionList(Ligne + 11) = CheckBoxATLink.Checked.ToString
                    VersionList(Ligne + 12) = TextTransATLink1.Text
                    VersionList(Ligne + 13) = TextTransATLink2.Text
                    ' Les anciennes notes sont retirées, puis les lignes de la case Note prennent leur place.
                    VersionList.RemoveRange(Ligne + 15, CInt(VersionList(Ligne + 14)))
                    VersionList(Ligne + 14) = TextTransATNote.Lines.Length
                    VersionList.InsertRange(Ligne + 15, TextTransATNote.Lines)
                End If

                If VersionList(Ligne) = "HUILE BOITIER DE TRANSFERT" Then
                    VersionList(Ligne + 1) = TextTransBT1Code.Text
                    VersionList(Ligne + 2) = TextTransBT1Type.Text
                    VersionList(Ligne + 3) = TextTransBT1Grade.Text
                    VersionList(Ligne + 4) = TextTransBT1L.Text
                    VersionList(Ligne + 5) = TextTransBT2Code.Text
                    VersionList(Ligne + 6) = TextTransBT2Type.Text
                    VersionList(Ligne + 7) = TextTransBT2Grade.Text
                    VersionList(Ligne + 8) = TextTransBT2L.Text
                    VersionList(Ligne + 9) = TextTransBT3Code.Text
                    VersionList(Ligne + 10) = TextTransBT3Type.Text
                    VersionList(Ligne + 11) = TextTransBT3Grade.Text
                    VersionList(Ligne + 12) = TextTransBT3L.Text
                End If

                If VersionList(Ligne) = "HUILE DIFFERENTIEL AVANT" Then
                    VersionList(Ligne + 1) = TextTransDiffAv1Code.Text
                    VersionList(Ligne + 2) = TextTransDiffAv1Type.Text
                    VersionList(Ligne + 3) = TextTransDiffAv1Grade.Text
                    VersionList(Ligne + 4) = TextTransDiffAv1L.Text
                    VersionList(Ligne + 5) = TextTransDiffAv2Code.Text
                    VersionList(Ligne + 6) = TextTransDiffAv2Type.Text
                    VersionList(Ligne + 7) = TextTransDiffAv2Grade.Text
                    VersionList(Ligne + 8) = TextTransDiffAv2L.Text
                    VersionList(Ligne + 9) = TextTransDiffAv3Code.Text
                    VersionList(Ligne + 10) = TextTransDiffAv3Type.Text
                    VersionList(Ligne + 11) = TextTransDiffAv3Grade.Text
                    VersionList(Ligne + 12) = TextTransDiffAv3L.Text
                End If

                If VersionList(Ligne) = "HUILE DIFFERENTIEL ARRIERE" Then
                    VersionList(Ligne + 1) = TextTransDiffArr1Code.Text
                    VersionList(Ligne + 2) = TextTransDiffArr1Type.Text
                    VersionList(Ligne + 3) = TextTransDiffArr1Grade.Text
                    VersionList(Ligne + 4) = TextTransDiffArr1L.Text
                    VersionList(Ligne + 5) = TextTransDiffArr2Code.Text
                    VersionList(Ligne + 6) = TextTransDiffArr2Type.Text
                    VersionList(Ligne + 7) = TextTransDiffArr2Grade.Text
                    VersionList(Ligne + 8) = TextTransDiffArr2L.Text
                    VersionList(Ligne + 9) = TextTransDiffArr3Code.Text
                    VersionList(Ligne + 10) = TextTransDiffArr3Type.Text
                    VersionList(Ligne + 11) = TextTransDiffArr3Grade.Text
                    VersionList(Ligne + 12) = TextTransDiffArr3L.Text
                End If

                Ligne = Ligne + 1
            End While

            ' On enregistre le fichier (lignes jointes par CR LF, sans fin de ligne après la dernière)
            Dim SauvegardeStat As Integer = NewEncryption(String.Join(Chr(13) + Chr(10), VersionList), Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta")

            ' Message de confirmation
            If SauvegardeStat = 0 Then
                MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf SauvegardeStat = 1 Then
                ' Modifie variable de mise à jour
                Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
                MiseAJour(0) = "1"
                IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)

                MessageBox.Show("La fiche a été sauvegardé !", "Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            'Aucune Spec trouvé
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ' #####################################################################################################################################################
    ' ###################################### PNEUS : GRANDEURS ############################################################################################
    ' #####################################################################################################################################################

    ' PNEUSLIST.ta : 8 lignes par grandeur, soit la grandeur, largeur, série, diamètre, indice de
    ' charge / vitesse, pression avant, pression arrière et complément.

    Private Sub ComboPneuGrandeur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPneuGrandeur.SelectedIndexChanged

        Pneu = ComboPneuGrandeur.Text

        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta") Then
            Dim PNEUSLIST As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta")
            Ligne = 0
            While Ligne <= PNEUSLIST.Count - 1
                If PNEUSLIST(Ligne) = Pneu Then
                    TextPneuL.Text = PNEUSLIST(Ligne + 1)
                    TextPneuF.Text = PNEUSLIST(Ligne + 2)
                    TextPneuR.Text = PNEUSLIST(Ligne + 3)
                    TextPneuICV.Text = PNEUSLIST(Ligne + 4)
                    TextPneuPressionAv.Text = PNEUSLIST(Ligne + 5)
                    TextPneuPressionArr.Text = PNEUSLIST(Ligne + 6)
                    ComboPneuO.Text = PNEUSLIST(Ligne + 7)
                End If
                Ligne = Ligne + 8
            End While
            PNEUSLIST = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Saves the size typed in the fields: its record replaces the record of the same size, or is
    ''' added at the end of PNEUSLIST.ta when the size is new.
    ''' </summary>
    Private Sub BoutonPneuEnr_Click(sender As Object, e As EventArgs) Handles BoutonPneuEnr.Click

        If TextPneuL.Text = "" Or TextPneuF.Text = "" Or TextPneuR.Text = "" Then
            MessageBox.Show("Aucune grandeur n'est inscrite !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' La grandeur : 225/65R17, suivie du complément s'il y en a un
        Pneu = TextPneuL.Text + "/" + TextPneuF.Text + "R" + TextPneuR.Text
        If Not ComboPneuO.Text = "" Then Pneu = Pneu + " " + ComboPneuO.Text

        If ModifieEnregistrement("PNEUSLIST.ta", 8, Pneu, {Pneu, TextPneuL.Text, TextPneuF.Text, TextPneuR.Text, TextPneuICV.Text, TextPneuPressionAv.Text, TextPneuPressionArr.Text, ComboPneuO.Text}) = 1 Then
            If Not ComboPneuGrandeur.Items.Contains(Pneu) Then ComboPneuGrandeur.Items.Add(Pneu)
            MessageBox.Show("La grandeur a été sauvegardé !", "Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub BoutonPneuSuppGrandeur_Click(sender As Object, e As EventArgs) Handles BoutonPneuSuppGrandeur.Click

        If ComboPneuGrandeur.SelectedItem = Nothing Then
            MessageBox.Show("Vous devez sélectionner une grandeur !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Pneu = ComboPneuGrandeur.SelectedItem.ToString
        Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer la grandeur : " + Pneu + " ?", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Message = vbYes AndAlso ModifieEnregistrement("PNEUSLIST.ta", 8, Pneu, Nothing) = 1 Then
            ComboPneuGrandeur.Items.Remove(Pneu)
            ComboPneuGrandeur.Text = "Grandeur"
            BoutonPneuReset_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Rewrites a record file of the chosen year (PNEUSLIST.ta, ACSPEC.ta: records of Taille lines,
    ''' each starting with its name). The record named Nom is replaced by Nouveau, which is added at
    ''' the end when Nom is new, or removed when Nouveau is Nothing. Returns 1 once the file is written
    ''' and the update flagged, 0 after telling the user why not.
    ''' </summary>
    Private Function ModifieEnregistrement(Fichier As String, Taille As Integer, Nom As String, Nouveau() As String) As Integer
        Fichier = Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Fichier
        If Not IO.File.Exists(Fichier) Then
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End If

        ' Recherche de l'enregistrement : remplacé ou retiré s'il existe, sinon ajouté
        Dim Liste As List(Of String) = DecryptionFichier(Fichier)
        Ligne = 0
        While Ligne <= Liste.Count - 1 AndAlso Not Liste(Ligne) = Nom
            Ligne = Ligne + Taille
        End While
        If Ligne <= Liste.Count - 1 Then Liste.RemoveRange(Ligne, Taille)
        If Nouveau IsNot Nothing Then Liste.InsertRange(Ligne, Nouveau)

        If NewEncryption(String.Join(Chr(13) + Chr(10), Liste), Fichier) = 0 Then
            MessageBox.Show("Impossible d'éffectuer la modification", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End If
        ' Modifie variable de mise à jour
        Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
        MiseAJour(0) = "1"
        IO.File.WriteAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta", MiseAJour)
        Return 1
    End Function

    ' #####################################################################################################################################################
    ' ###################################### A / C : VERSIONS #############################################################################################
    ' #####################################################################################################################################################

    ' ACSPEC.ta : 6 lignes par version, soit le nom, le frigorigène, le type d'huile, les quantités
    ' minimum et maximum en gramme et une ligne vide.

    Private Sub ComboACVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACVersion.SelectedIndexChanged

        ACVersion = ComboACVersion.Text

        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta") Then
            Dim ACSPEC As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta")
            Ligne = 0
            While Ligne <= ACSPEC.Count - 1
                If ACSPEC(Ligne) = ACVersion Then
                    TextACVersion.Text = ACSPEC(Ligne)
                    ComboAcFrigo.Text = ACSPEC(Ligne + 1)
                    ComboACHuile.Text = ACSPEC(Ligne + 2)
                    TextACMin.Text = ACSPEC(Ligne + 3)
                    TextACMax.Text = ACSPEC(Ligne + 4)
                End If
                Ligne = Ligne + 6
            End While
            ACSPEC = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Same as BoutonPneuEnr_Click for the A/C version named in TextACVersion.
    ''' </summary>
    Private Sub BoutonACEnr_Click(sender As Object, e As EventArgs) Handles BoutonACEnr.Click

        If TextACVersion.Text = "" Then
            MessageBox.Show("Aucune version n'est inscrite !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ACVersion = TextACVersion.Text

        If ModifieEnregistrement("ACSPEC.ta", 6, ACVersion, {ACVersion, ComboAcFrigo.Text, ComboACHuile.Text, TextACMin.Text, TextACMax.Text, ""}) = 1 Then
            If Not ComboACVersion.Items.Contains(ACVersion) Then ComboACVersion.Items.Add(ACVersion)
            MessageBox.Show("La version a été sauvegardé !", "Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub BoutonACSuppGrandeur_Click(sender As Object, e As EventArgs) Handles BoutonACSuppGrandeur.Click

        If ComboACVersion.SelectedItem = Nothing Then
            MessageBox.Show("Vous devez sélectionner une version !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ACVersion = ComboACVersion.SelectedItem.ToString
        Message = MessageBox.Show("Êtes-vous certain de vouloir supprimer la version : " + ACVersion + " ?", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Message = vbYes AndAlso ModifieEnregistrement("ACSPEC.ta", 6, ACVersion, Nothing) = 1 Then
            ComboACVersion.Items.Remove(ACVersion)
            ComboACVersion.Text = "Version"
            BoutonACReset_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Twin of BoutonPneuImport_Click: ACSPEC.ta of the source year replaces the current year's.
    ''' </summary>
    Private Sub BoutonACImport_Click(sender As Object, e As EventArgs) Handles BoutonACImport.Click

        ' Source et cible de l'importation
        AnneeSource = ComboACAnneeImport.Text.ToString
        Annee = ComboACAnnee.SelectedItem.ToString

        If AnneeSource = Annee Then
            MessageBox.Show("L'année source de l'importation est la même que celle sélectionné !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf AnneeSource = "Année" Then
            MessageBox.Show("Sélectionnez une année à importer !", "Importation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Message de confirmation
            Message = MessageBox.Show("Êtes-vous certain de vouloir importer l'année : " + AnneeSource + " ? Cette action écrasera toutes les versions A/C enregistrées dans l'année courrante !", "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = vbYes Then
                If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\ACSPEC.ta") Then
                    IO.File.Copy(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + AnneeSource + "\ACSPEC.ta", Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta", True)
                    ComboACVersion.Items.Clear()
                    ' Recherche des versions présentes + sélection de la première
                    Dim ACSPEC As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta")
                    Ligne = 0
                    While Ligne <= ACSPEC.Count - 1
                        ComboACVersion.Items.Add(ACSPEC(Ligne))
                        Ligne = Ligne + 6
                    End While
                    ACSPEC = Nothing

                    If ComboACVersion.Items.Count > 0 Then
                        ComboACVersion.SelectedIndex = 0
                    Else
                        ComboACVersion.Text = "Version"
                    End If

                    ' Modifie variable de mise à jour
                    Dim MiseAJour() As String = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\Update\BDTypeMod.ta")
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

    ' #####################################################################################################################################################
    ' ###################################### CONTRÔLE DES BOUTONS ET RÉINITIALISATION #####################################################################
    ' #####################################################################################################################################################

    ''' <summary>
    ''' Same as ControlBoutonHuTr_Tick for the tyre buttons, which follow PneuBoutonStat.
    ''' </summary>
    Private Sub ControlBoutonPneu_Tick(sender As Object, e As EventArgs) Handles ControlBoutonPneu.Tick
        If PneuBoutonStat = 0 Then
            BoutonPneuImport.Enabled = False
            BoutonPneuEnr.Enabled = False
            BoutonPneuSuppGrandeur.Enabled = False
        Else
            BoutonPneuImport.Enabled = True
            BoutonPneuEnr.Enabled = True
            BoutonPneuSuppGrandeur.Enabled = True
        End If
        ControlBoutonPneu.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as ControlBoutonHuTr_Tick for the A/C buttons, which follow ACBoutonStat.
    ''' </summary>
    Private Sub ControlBoutonAC_Tick(sender As Object, e As EventArgs) Handles ControlBoutonAC.Tick
        If ACBoutonStat = 0 Then
            BoutonACImport.Enabled = False
            BoutonACEnr.Enabled = False
            BoutonACSuppGrandeur.Enabled = False
        Else
            BoutonACImport.Enabled = True
            BoutonACEnr.Enabled = True
            BoutonACSuppGrandeur.Enabled = True
        End If
        ControlBoutonAC.Enabled = False
    End Sub

    ''' <summary>
    ''' Like TechAssist's Reinitialise_Tick: once the make, model or year changed, or after an import,
    ''' the values of the previous sheet are cleared from every tab, then the timer stops itself.
    ''' </summary>
    Private Sub Reinitialise_Tick(sender As Object, e As EventArgs) Handles Reinitialise.Tick
        BoutonHuileReset_Click(sender, e)
        BoutonTransReset_Click(sender, e)
        BoutonPneuReset_Click(sender, e)
        BoutonACReset_Click(sender, e)
        Reinitialise.Enabled = False
    End Sub

    ''' <summary>
    ''' Empties every text box, radio button and check box inside a tab, its group boxes included.
    ''' </summary>
    Private Sub ViderCases(Conteneur As Control)
        For Each Controle As Control In Conteneur.Controls
            If TypeOf Controle Is TextBox Then Controle.Text = ""
            If TypeOf Controle Is RadioButton Then CType(Controle, RadioButton).Checked = False
            If TypeOf Controle Is CheckBox Then CType(Controle, CheckBox).Checked = False
            ViderCases(Controle)
        Next
    End Sub

    Private Sub BoutonHuileReset_Click(sender As Object, e As EventArgs) Handles BoutonHuileReset.Click
        ViderCases(TabGesFichesHuile)
    End Sub

    Private Sub BoutonTransReset_Click(sender As Object, e As EventArgs) Handles BoutonTransReset.Click
        ViderCases(TabTrans)
    End Sub

    Private Sub BoutonPneuReset_Click(sender As Object, e As EventArgs) Handles BoutonPneuReset.Click
        ViderCases(TabGesFichesPneus)
        ComboPneuO.SelectedIndex = -1
        ComboPneuO.Text = ""
    End Sub

    Private Sub BoutonACReset_Click(sender As Object, e As EventArgs) Handles BoutonACReset.Click
        ViderCases(TabGesFichesAC)
        ComboAcFrigo.SelectedIndex = -1
        ComboAcFrigo.Text = ""
        ComboACHuile.SelectedIndex = -1
        ComboACHuile.Text = ""
    End Sub

    ' Passage à la case suivante quand la case est pleine, comme pour la clé de LicenseEnr
    Private Sub TextPneuL_TextChanged(sender As Object, e As EventArgs) Handles TextPneuL.TextChanged
        If TextPneuL.TextLength = 3 Then TextPneuF.Focus()
    End Sub
    Private Sub TextPneuF_TextChanged(sender As Object, e As EventArgs) Handles TextPneuF.TextChanged
        If TextPneuF.TextLength = 2 Then TextPneuR.Focus()
    End Sub
    Private Sub TextPneuR_TextChanged(sender As Object, e As EventArgs) Handles TextPneuR.TextChanged
        If TextPneuR.TextLength = 2 Then ComboPneuO.Focus()
    End Sub
    Private Sub TextPneuICV_TextChanged(sender As Object, e As EventArgs) Handles TextPneuICV.TextChanged
        If TextPneuICV.TextLength = 4 Then TextPneuPressionAv.Focus()
    End Sub
    Private Sub TextPneuPressionAv_TextChanged(sender As Object, e As EventArgs) Handles TextPneuPressionAv.TextChanged
        If TextPneuPressionAv.TextLength = 2 Then TextPneuPressionArr.Focus()
    End Sub

#Region "ONGLETS MENUS"
    ''' <summary>
    ''' Opens GestionFiches as the main window's menu does: this form closes (which shows
    ''' TechAssist again), GestionFiches opens and TechAssist closes.
    ''' </summary>
    Private Sub GestionModèleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestionModèleToolStripMenuItem.Click
        Me.Close()
        GestionFiches.Show()
        TechAssist.Close()
    End Sub
#End Region
End Class
