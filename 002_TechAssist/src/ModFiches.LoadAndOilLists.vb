' Loads a tiered vehicle specification database into the form's combo boxes: brands when the form
' opens, then models, years and versions as the oil-tab selections change. Each level comes from a
' .ta file under System\BD\SPEC that is read through DecryptionFichier. Its folder path is built
' from the brand, model and year already held in the shared Marque, Modele and Annee fields, so
' selections must go in that order. Each oil-tab choice is copied to the matching transmission,
' tyre and AC combos and clears the levels below it.
Partial Public Class ModFiches
    Inherits System.Windows.Forms.Form

    Private Sub ModFiches_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If MARQUE.ta is missing, the four brand lists stay empty and only the reinstall message
        ' appears.
        If IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then

            Dim Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")

            ' Each decrypted line is one brand, added in file order to all four brand lists, so
            ' the same entries exist in each for the later SelectedItem syncing.
            For Ligne = 0 To Fichier.Count - 1
                ComboTransMarque.Items.Add(Fichier(Ligne))   ' on récupere marque dans les listbox transmission
                ComboPneuMarque.Items.Add(Fichier(Ligne))    ' on récupere marque dans les listbox pneu
                ComboACMarque.Items.Add(Fichier(Ligne))      ' on récupere marque dans les listbox ac
                ComboHuileMarque.Items.Add(Fichier(Ligne))   ' on récupere marque dans les listbox huile
            Next
            Fichier = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

#Region "ONGLETS MENUS"
    ''' <summary>
    ''' Shows the main TechAssist window before closing; closing also raises FormClosing, which
    ''' shows it again.
    ''' </summary>
    Private Sub AnnulerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnnulerToolStripMenuItem.Click
        TechAssist.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brings TechAssist back on every close path, including the window's own close box, not only
    ''' the Annuler menu item.
    ''' </summary>
    Private Sub ModFiches_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Show()
    End Sub
#End Region

#Region "CONTROLES COMBOBOX"

    ''' <summary>
    ''' Drives the cascade from the oil-tab brand list: it checks that the brand's LIST.ta exists,
    ''' resets every lower level on all tabs and then fills the four model lists.
    ''' </summary>
    Private Sub ComboHuileMarque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileMarque.SelectedIndexChanged

        ' Marque is assigned before the file check, so it keeps the new text even when the brand
        ' folder is missing and the error message is shown.
        Marque = ComboHuileMarque.Text

        If IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta") Then

            Reinitialise.Enabled = True

            ' The three button states go back to 0 because no year is selected yet; the buttons
            ' themselves stay enabled.
            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True
            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True
            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True

            ' Mirrors the choice on the other tabs; this only finds a match because all four brand
            ' lists were filled from the same file.
            ComboTransMarque.SelectedItem = Marque
            ComboPneuMarque.SelectedItem = Marque
            ComboACMarque.SelectedItem = Marque

            ' Models, years, versions and sizes from the previous brand would otherwise stay
            ' selectable, so every dependent list is emptied and its placeholder text restored.
            ComboACModele.Items.Clear()
            ComboACModele.Text = "Modèle"
            ComboHuileModele.Items.Clear()
            ComboHuileModele.Text = "Modèle"
            ComboTransModele.Items.Clear()
            ComboTransModele.Text = "Modèle"
            ComboPneuModele.Items.Clear()
            ComboPneuModele.Text = "Modèle"

            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboTransAnnee.Items.Clear()
            ComboTransAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboPneuO.Items.Clear()
            ComboPneuO.Text = ""
            ComboPneuAnneeImport.Items.Clear()
            ComboPneuAnneeImport.Text = "Année"

            ComboACAnneeImport.Items.Clear()
            ComboACAnneeImport.Text = "Année"
            ComboHuileAnneeImport.Items.Clear()
            ComboHuileAnneeImport.Text = "Année"
            ComboHuileAnneeImport.Items.Clear()
            ComboHuileAnneeImport.Text = "Année"
            ComboTransAnneeImport.Items.Clear()
            ComboTransAnneeImport.Text = "Année"

            ComboTransVersionImport.Items.Clear()
            ComboTransVersionImport.Text = "Version"

            ComboHuileVersionImport.Items.Clear()
            ComboHuileVersionImport.Text = "Version"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"

            ComboTransVersion.Items.Clear()
            ComboTransVersion.Text = "Version"

            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"

            ' Each line of LIST.ta is one model name for this brand, added in file order.
            Dim Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\LIST.ta")

            For Ligne = 0 To Fichier.Count - 1
                ComboTransModele.Items.Add(Fichier(Ligne))
                ComboPneuModele.Items.Add(Fichier(Ligne))
                ComboACModele.Items.Add(Fichier(Ligne))
                ComboHuileModele.Items.Add(Fichier(Ligne))
            Next
            Fichier = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Builds its path from Marque, so a brand must have been chosen first; otherwise the lookup
    ''' uses whatever Marque held before and most likely shows the error.
    ''' </summary>
    Private Sub ComboHuileModele_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileModele.SelectedIndexChanged

        Modele = ComboHuileModele.Text

        If IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta") Then

            Reinitialise.Enabled = True

            ' As at the brand level, a new model cancels any year-level state, so the three states
            ' return to 0.
            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True
            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True
            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True

            ComboTransModele.SelectedItem = Modele
            ComboPneuModele.SelectedItem = Modele
            ComboACModele.SelectedItem = Modele

            ' Model lists are kept, but all year, version and size lists are cleared because they
            ' depend on the model.
            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboTransAnnee.Items.Clear()
            ComboTransAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboPneuO.Items.Clear()
            ComboPneuO.Text = ""
            ComboACAnneeImport.Items.Clear()
            ComboACAnneeImport.Text = "Année"
            ComboPneuAnneeImport.Items.Clear()
            ComboPneuAnneeImport.Text = "Année"
            ComboHuileAnneeImport.Items.Clear()
            ComboHuileAnneeImport.Text = "Année"

            ComboHuileAnneeImport.Items.Clear()
            ComboHuileAnneeImport.Text = "Année"
            ComboTransAnneeImport.Items.Clear()
            ComboTransAnneeImport.Text = "Année"

            ComboTransVersionImport.Items.Clear()
            ComboTransVersionImport.Text = "Version"

            ComboHuileVersionImport.Items.Clear()
            ComboHuileVersionImport.Text = "Version"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"

            ComboTransVersion.Items.Clear()
            ComboTransVersion.Text = "Version"

            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"

            Dim Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta")

            For Ligne = 0 To Fichier.Count - 1

                ComboTransAnnee.Items.Insert(0, Fichier(Ligne))
                ComboPneuAnnee.Items.Insert(0, Fichier(Ligne))
                ComboACAnnee.Items.Insert(0, Fichier(Ligne))
                ComboPneuAnneeImport.Items.Insert(0, Fichier(Ligne))
                ComboHuileAnneeImport.Items.Insert(0, Fichier(Ligne))
                ComboTransAnneeImport.Items.Insert(0, Fichier(Ligne))
                ComboACAnneeImport.Items.Insert(0, Fichier(Ligne))
                ComboHuileAnnee.Items.Insert(0, Fichier(Ligne))

            Next
            Fichier = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Needs all three year files (VERSION, PNEUSLIST, ACSPEC); if any one is missing, none is read
    ''' and only the error message appears.
    ''' </summary>
    Private Sub ComboHuileAnnee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileAnnee.SelectedIndexChanged

        Annee = ComboHuileAnnee.Text

        If IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta") = True And IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\PNEUSLIST.ta") = True And IO.File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\ACSPEC.ta") = True Then

            Reinitialise.Enabled = True

            ' The states are set to 1 only here, once a year with its three files is selected.
            PneuBoutonStat = 1
            ControlBoutonPneu.Enabled = True
            FicheBoutonStat = 1
            ControlBoutonHuile.Enabled = True
            ACBoutonStat = 1
            ControlBoutonAC.Enabled = True

            ' Model and year lists are not cleared at this level; only the version and size lists
            ' below the year are reset.
            ComboTransAnnee.SelectedItem = Annee
            ComboPneuAnnee.SelectedItem = Annee
            ComboACAnnee.SelectedItem = Annee

            ComboPneuO.Items.Clear()
            ComboPneuO.Text = ""
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboTransVersion.Items.Clear()
            ComboTransVersion.Text = "Version"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"

            ' VERSION.ta fills the transmission, oil and ComboPneuO lists; the AC version list is
            ' filled from ACSPEC.ta instead.
            Dim Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\VERSION.ta")

            For Ligne = 0 To Fichier.Count - 1
                ComboTransVersion.Items.Add(Fichier(Ligne))
                ComboPneuO.Items.Add(Fichier(Ligne))
                ComboHuileVersion.Items.Add(Fichier(Ligne))
            Next

            Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\PNEUSLIST.ta")

            ' PNEUSLIST.ta is read as 8-line records, and only each record's first line becomes a
            ' size entry: 16 lines give indices 0 and 8, so two sizes.
            For Ligne = 0 To Fichier.Count - 1 Step 8
                ComboPneuGrandeur.Items.Add(Fichier(Ligne))
            Next

            Fichier = DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\ACSPEC.ta")

            ' ACSPEC.ta uses 6-line records in the same way: 13 lines give indices 0, 6 and 12, so
            ' a short last record still adds an entry.
            For Ligne = 0 To Fichier.Count - 1 Step 6
                ComboACVersion.Items.Add(Fichier(Ligne))
            Next

            ' Drops the reference to the last decrypted list once all three files have been copied
            ' into the combos.
            Fichier = Nothing

        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

End Class
