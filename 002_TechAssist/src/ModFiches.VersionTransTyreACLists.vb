' Keeps the brand, model, year and version lists of the oil, transmission, tyre and A/C tabs in
' step, and loads one version's fluid specifications into the form. Each selection handler stores
' its choice in a shared form field (Marque, Modele, Annee or Version), checks that the matching
' .ta file exists under the application's System\BD\SPEC folder, reads it through
' DecryptionFichier and fills the next level of lists. Choices must come in order (brand, then
' model, then year, then version) because each file path is built from all the earlier fields. A
' handler copies its choice into the matching lists of the other tabs, clears every lower-level
' list back to its placeholder text, and sets the PneuBoutonStat, FicheBoutonStat and ACBoutonStat
' flags. When a required file is absent, the handler shows a database error box instead of filling
' any list.
Imports System.IO

Partial Public Class ModFiches
    Inherits Form

    ''' <summary>
    ''' Loads the specification file of the chosen version and spreads its sections over the oil and
    ''' transmission text boxes. Version and the transmission tab's version text are updated before
    ''' the file check, so they change even when the file turns out to be missing.
    ''' </summary>
    Private Sub ComboHuileVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboHuileVersion.SelectedIndexChanged

        Version = ComboHuileVersion.Text
        ComboTransVersion.Text = Version

        ' The path uses the four shared fields in order; brand A, model B, year 2015 and version C
        ' give StartupPath\System\BD\SPEC\A\B\2015\C.ta, so Marque, Modele and Annee must already
        ' hold the current choice.
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta") Then

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\" + Version + ".ta")

            ' Every line is compared against every section header, including lines inside a
            ' section, so sections may appear in any order in the file. If a header appears twice,
            ' the later block overwrites the text boxes. Each block reads fixed offsets after its
            ' header, so a file cut short inside a block raises an index error.
            For Ligne = 0 To Lines.Count - 1

                If Lines(Ligne) = "HUILE MOTEUR SPEC" Then

                    ' Engine oil block: six text lines at offsets 1 to 6, then two one-character
                    ' codes at offsets 7 and 8 for the two radio pairs.
                    TextHuileMot.Text = Lines(Ligne + 1)
                    TextHuileConfig.Text = Lines(Ligne + 2)
                    TextHuileCyl.Text = Lines(Ligne + 3)
                    TextHuileFiltre.Text = Lines(Ligne + 4)
                    TextHuileLitre.Text = Lines(Ligne + 5)
                    TextHuileGrade.Text = Lines(Ligne + 6)

                    ' "1" checks the first button, "2" the second, and any other value unchecks
                    ' both, so the pair never ends with both buttons checked.
                    If Lines(Ligne + 7) = "1" Then

                        RadioHuileInspec1.Checked = True
                        RadioHuileInspec2.Checked = False

                    ElseIf Lines(Ligne + 7) = "2" Then

                        RadioHuileInspec1.Checked = False
                        RadioHuileInspec2.Checked = True

                    Else

                        RadioHuileInspec2.Checked = False
                        RadioHuileInspec1.Checked = False

                    End If

                    If Lines(Ligne + 8) = "1" Then

                        RadioHuileRemp1.Checked = True
                        RadioHuileRemp2.Checked = False

                    ElseIf Lines(Ligne + 8) = "2" Then

                        RadioHuileRemp1.Checked = False
                        RadioHuileRemp2.Checked = True

                    Else

                        RadioHuileRemp2.Checked = False
                        RadioHuileRemp1.Checked = False

                    End If

                End If

                ' Manual transmission block: five plain text lines at offsets 1 to 5, with no
                ' flags or counts.
                If Lines(Ligne) = "HUILE TRANSMISSION MANUEL" Then

                    TextBoxTransMTCode.Text = (Lines(Ligne + 1))
                    TextBoxTransMTVit.Text = (Lines(Ligne + 2))
                    TextBoxTransMTHuile.Text = (Lines(Ligne + 3))
                    TextBoxTransMTHuileGrade.Text = (Lines(Ligne + 4))
                    TextBoxTransMTLitre.Text = (Lines(Ligne + 5))

                End If

                ' Automatic transmission block: ten text lines at offsets 1 to 10, a check box
                ' value at 11, two link texts at 12 and 13, a note line count at 14, then that
                ' many note lines starting at 15.
                If Lines(Ligne) = "HUILE TRANSMISSION AUTOMATIQUE" Then

                    TextTransATCode.Text = Lines(Ligne + 1)
                    TextTransATType.Text = Lines(Ligne + 2)
                    TextTransATVit.Text = Lines(Ligne + 3)
                    TextTransATTypeHuile.Text = Lines(Ligne + 4)

                    TextTransATRTL.Text = Lines(Ligne + 5)
                    TextTransATRTCL.Text = Lines(Ligne + 6)
                    TextTransATRPL.Text = Lines(Ligne + 7)
                    TextTransATRVL.Text = Lines(Ligne + 8)

                    TextTransATTempBas.Text = Lines(Ligne + 9)
                    TextTransATTempHaut.Text = Lines(Ligne + 10)

                    ' A string is assigned to a Boolean property here, so Visual Basic converts
                    ' it: "True", "False" or a number work, and any other text throws an
                    ' InvalidCastException.
                    CheckBoxATLink.Checked = Lines(Ligne + 11)
                    TextTransATLink1.Text = Lines(Ligne + 12)
                    TextTransATLink2.Text = Lines(Ligne + 13)

                    ' The note is built by appending to the box's current text, so it must be
                    ' emptied first or the previous version's note would stay in front.
                    TextTransATNote.Clear()

                    For Montant = 0.0 To CDbl(Lines(Ligne + 14)) - 1.0
                        If Montant <> (CDbl(Lines(Ligne + 14)) - 1.0) Then

                            TextTransATNote.Text = TextTransATNote.Text + Lines(Ligne + 15 + Montant) + Environment.NewLine

                        Else

                            TextTransATNote.Text = TextTransATNote.Text + Lines(Ligne + 15 + Montant)

                        End If
                    Next

                End If

                ' Transfer case block: three units of four lines each (code, type, grade, litres)
                ' at offsets 1 to 12. The front and rear differential blocks below use the same
                ' layout.
                If Lines(Ligne) = "HUILE BOITIER DE TRANSFERT" Then

                    TextTransBT1Code.Text = Lines(Ligne + 1)
                    TextTransBT1Type.Text = Lines(Ligne + 2)
                    TextTransBT1Grade.Text = Lines(Ligne + 3)
                    TextTransBT1L.Text = Lines(Ligne + 4)

                    TextTransBT2Code.Text = Lines(Ligne + 5)
                    TextTransBT2Type.Text = Lines(Ligne + 6)
                    TextTransBT2Grade.Text = Lines(Ligne + 7)
                    TextTransBT2L.Text = Lines(Ligne + 8)

                    TextTransBT3Code.Text = Lines(Ligne + 9)
                    TextTransBT3Type.Text = Lines(Ligne + 10)
                    TextTransBT3Grade.Text = Lines(Ligne + 11)
                    TextTransBT3L.Text = Lines(Ligne + 12)

                End If

                If Lines(Ligne) = "HUILE DIFFERENTIEL AVANT" Then

                    TextTransDiffAv1Code.Text = Lines(Ligne + 1)
                    TextTransDiffAv1Type.Text = Lines(Ligne + 2)
                    TextTransDiffAv1Grade.Text = Lines(Ligne + 3)
                    TextTransDiffAv1L.Text = Lines(Ligne + 4)

                    TextTransDiffAv2Code.Text = Lines(Ligne + 5)
                    TextTransDiffAv2Type.Text = Lines(Ligne + 6)
                    TextTransDiffAv2Grade.Text = Lines(Ligne + 7)
                    TextTransDiffAv2L.Text = Lines(Ligne + 8)

                    TextTransDiffAv3Code.Text = Lines(Ligne + 9)
                    TextTransDiffAv3Type.Text = Lines(Ligne + 10)
                    TextTransDiffAv3Grade.Text = Lines(Ligne + 11)
                    TextTransDiffAv3L.Text = Lines(Ligne + 12)

                End If

                If Lines(Ligne) = "HUILE DIFFERENTIEL ARRIERE" Then

                    TextTransDiffArr1Code.Text = Lines(Ligne + 1)
                    TextTransDiffArr1Type.Text = Lines(Ligne + 2)
                    TextTransDiffArr1Grade.Text = Lines(Ligne + 3)
                    TextTransDiffArr1L.Text = Lines(Ligne + 4)

                    TextTransDiffArr2Code.Text = Lines(Ligne + 5)
                    TextTransDiffArr2Type.Text = Lines(Ligne + 6)
                    TextTransDiffArr2Grade.Text = Lines(Ligne + 7)
                    TextTransDiffArr2L.Text = Lines(Ligne + 8)

                    TextTransDiffArr3Code.Text = Lines(Ligne + 9)
                    TextTransDiffArr3Type.Text = Lines(Ligne + 10)
                    TextTransDiffArr3Grade.Text = Lines(Ligne + 11)
                    TextTransDiffArr3L.Text = Lines(Ligne + 12)

                End If

            Next Ligne

            ' The oil button flag only becomes 1 once a version file has been read to the end of
            ' the scan.
            FicheBoutonStat = 1

            ControlBoutonHuile.Enabled = True

            Lines = Nothing

        Else

            ' On a missing version file, the text boxes keep the values of the previously loaded
            ' version.
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub


    ''' <summary>
    ''' Brand chosen on the transmission tab: resets the whole chain below the brand on all four
    ''' tabs and loads that brand's model names.
    ''' </summary>
    Private Sub ComboTransMarque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTransMarque.SelectedIndexChanged

        Marque = ComboTransMarque.Text

        ' The brand's LIST.ta file gates everything; without it, none of the lists or flags below
        ' are touched.
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta") Then

            Reinitialise.Enabled = True

            ' The flags drop back to 0 while the three buttons stay enabled.
            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True

            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True

            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True


            ' Setting SelectedItem on the other brand lists can run their own handlers, for
            ' example the tyre brand handler below, which does the same reset and fill. Because
            ' the clearing and filling here run afterwards, the model lists end with a single copy
            ' of each name.
            ComboHuileMarque.SelectedItem = Marque
            ComboPneuMarque.SelectedItem = Marque
            ComboACMarque.SelectedItem = Marque

            ' Every model, year, version and size list, import lists included, is emptied and
            ' given its placeholder text, so no item from the old brand can be picked with the new
            ' one.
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

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta")

            ' Each line of LIST.ta is one model name, added in file order to the model list of all
            ' four tabs.
            For Ligne = 0 To Lines.Count - 1
                ComboHuileModele.Items.Add(Lines(Ligne))
                ComboTransModele.Items.Add(Lines(Ligne))
                ComboPneuModele.Items.Add(Lines(Ligne))
                ComboACModele.Items.Add(Lines(Ligne))
            Next

            Lines = Nothing

        Else

            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Model chosen on the transmission tab: keeps the brand and model lists, resets everything
    ''' from year down and loads the model's years.
    ''' </summary>
    Private Sub ComboTransModele_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTransModele.SelectedIndexChanged

        Modele = ComboTransModele.Text

        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta") Then

            Reinitialise.Enabled = True
            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True

            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True

            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True


            ' The other tabs' model lists are set before the clearing below, for the same reason
            ' as in the brand handler.
            ComboHuileModele.SelectedItem = Modele
            ComboPneuModele.SelectedItem = Modele
            ComboACModele.SelectedItem = Modele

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

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta")

            For Ligne = 0 To Lines.Count - 1
                ComboHuileAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboTransAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboPneuAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboACAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboPneuAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboHuileAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboTransAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboACAnneeImport.Items.Insert(0, (Lines(Ligne)))
            Next

            Lines = Nothing

        Else

            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Year chosen on the transmission tab: loads the version names, tyre sizes and A/C versions
    ''' for that year.
    ''' </summary>
    Private Sub ComboTransAnnee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTransAnnee.SelectedIndexChanged

        Annee = ComboTransAnnee.Text

        ' All three files must exist; And evaluates every check, and if any one file is missing,
        ' the error box is shown and no list is refilled.
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta") And IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta") Then

            Reinitialise.Enabled = True

            ' Once a year is loaded, all three flags become 1.
            PneuBoutonStat = 1
            ControlBoutonPneu.Enabled = True

            FicheBoutonStat = 1
            ControlBoutonHuile.Enabled = True

            ACBoutonStat = 1
            ControlBoutonAC.Enabled = True

            ComboHuileAnnee.SelectedItem = Annee
            ComboPneuAnnee.SelectedItem = Annee
            ComboACAnnee.SelectedItem = Annee

            ComboPneuO.Items.Clear()
            ComboPneuO.Text = ""

            ' Only the version and size lists are cleared here; brand, model and year lists keep
            ' their items.
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"

            ComboTransVersion.Items.Clear()
            ComboTransVersion.Text = "Version"

            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\VERSION.ta")

            ' VERSION.ta holds one version name per line, shared by the oil and transmission
            ' version lists and the tyre tab's ComboPneuO list.
            For Ligne = 0 To Lines.Count - 1
                ComboHuileVersion.Items.Add(Lines(Ligne))
                ComboTransVersion.Items.Add(Lines(Ligne))
                ComboPneuO.Items.Add(Lines(Ligne))
            Next


            Dim LinesPneu As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\PNEUSLIST.ta")

            ' PNEUSLIST.ta is read as records of eight lines, and only the first line of each
            ' record becomes a size entry: 16 lines give the entries at indexes 0 and 8.
            For Ligne = 0 To LinesPneu.Count - 1 Step 8
                ComboPneuGrandeur.Items.Add(LinesPneu(Ligne))
            Next


            Dim LinesAC As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\" + Annee + "\ACSPEC.ta")

            ' The A/C version list comes from ACSPEC.ta rather than VERSION.ta, in records of six
            ' lines: 12 lines give the entries at indexes 0 and 6.
            For Ligne = 0 To LinesAC.Count - 1 Step 6
                ComboACVersion.Items.Add(LinesAC(Ligne))
            Next

            Lines = Nothing
            LinesPneu = Nothing
            LinesAC = Nothing

        Else

            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub

    ''' <summary>
    ''' Brand chosen on the tyre tab: does the same reset and model fill as the transmission brand
    ''' handler, with the transmission brand list among the lists it mirrors to.
    ''' </summary>
    Private Sub ComboPneuMarque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPneuMarque.SelectedIndexChanged

        Marque = ComboPneuMarque.Text
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta") Then
            Reinitialise.Enabled = True

            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True

            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True

            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True

            ' Mirroring to the transmission brand list can run that list's handler, which then
            ' sets this list to the same item. The reset and fill below run last, so the model
            ' lists end with one copy of each name.
            ComboHuileMarque.SelectedItem = Marque
            ComboTransMarque.SelectedItem = Marque
            ComboACMarque.SelectedItem = Marque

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

            ComboACAnneeImport.Items.Clear()
            ComboACAnneeImport.Text = "Année"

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

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\LIST.ta")

            For Ligne = 0 To Lines.Count - 1
                ComboHuileModele.Items.Add(Lines(Ligne))
                ComboTransModele.Items.Add(Lines(Ligne))
                ComboPneuModele.Items.Add(Lines(Ligne))
                ComboACModele.Items.Add(Lines(Ligne))
            Next

            Lines = Nothing

        Else

            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Model chosen on the tyre tab: same work as the transmission model handler, mirroring the
    ''' model to the oil, transmission and A/C lists.
    ''' </summary>
    Private Sub ComboPneuModele_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPneuModele.SelectedIndexChanged

        Modele = ComboPneuModele.Text
        If IO.File.Exists(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta") Then
            Reinitialise.Enabled = True

            PneuBoutonStat = 0
            ControlBoutonPneu.Enabled = True

            ACBoutonStat = 0
            ControlBoutonAC.Enabled = True

            FicheBoutonStat = 0
            ControlBoutonHuile.Enabled = True

            ' Setting the other tabs' model lists first lets their handlers run before the lists
            ' are cleared and refilled below.
            ComboHuileModele.SelectedItem = Modele
            ComboTransModele.SelectedItem = Modele
            ComboACModele.SelectedItem = Modele

            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"

            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"

            ComboTransAnnee.Items.Clear()
            ComboTransAnnee.Text = "Année"

            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"

            ComboPneuAnneeImport.Items.Clear()
            ComboPneuAnneeImport.Items.Clear()
            ComboPneuAnneeImport.Text = "Année"

            ComboPneuO.Items.Clear()
            ComboPneuO.Text = ""

            ComboACAnneeImport.Items.Clear()
            ComboACAnneeImport.Text = "Année"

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

            Dim Lines As List(Of String) = DecryptionFichier(Application.StartupPath + "\System\BD\SPEC\" + Marque + "\" + Modele + "\ANNEE.ta")

            ' As in the transmission model handler, inserting at index 0 shows the years in
            ' reverse file order.
            For Ligne = 0 To Lines.Count - 1
                ComboHuileAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboTransAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboPneuAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboACAnnee.Items.Insert(0, (Lines(Ligne)))
                ComboPneuAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboHuileAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboTransAnneeImport.Items.Insert(0, (Lines(Ligne)))
                ComboACAnneeImport.Items.Insert(0, (Lines(Ligne)))
            Next

            Lines = Nothing

        Else

            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ' Les listes des quatre onglets sont remplies de la même façon : un choix fait sur l'onglet A / C,
    ' le choix d'une année sur l'onglet Pneu ou d'une version sur l'onglet Transmission passe par la
    ' liste Huile, dont le gestionnaire met tous les onglets au même véhicule.

    Private Sub ComboACMarque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACMarque.SelectedIndexChanged
        ComboHuileMarque.SelectedItem = ComboACMarque.Text
    End Sub

    Private Sub ComboACModele_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACModele.SelectedIndexChanged
        ComboHuileModele.SelectedItem = ComboACModele.Text
    End Sub

    Private Sub ComboACAnnee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACAnnee.SelectedIndexChanged
        ComboHuileAnnee.SelectedItem = ComboACAnnee.Text
    End Sub

    Private Sub ComboPneuAnnee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPneuAnnee.SelectedIndexChanged
        ComboHuileAnnee.SelectedItem = ComboPneuAnnee.Text
    End Sub

    ''' <summary>
    ''' The oil version handler that this triggers loads the specifications and writes the same name
    ''' back into this list's text, so both version lists end up showing the loaded version.
    ''' </summary>
    Private Sub ComboTransVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTransVersion.SelectedIndexChanged
        ComboHuileVersion.SelectedItem = ComboTransVersion.Text
    End Sub

End Class
