' Prepares the main window and drives its home, tyre and air-conditioning tabs. At load, the
' status bar and home tab show versions and connection states held in shared fields, and every
' specification grid gets its fixed label rows set to "N / D". The brand list from the decrypted
' MARQUE.ta then fills all three brand lists. The tyre and air-conditioning handlers read
' decrypted files from the folder of the selected brand, model and year in fixed-size records, and
' they write into those grid rows by index, so they depend on the row order built at load.
Imports System.IO

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

#Region " Chargement de la fenêtre "

    Private Sub TechAssist_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Barre d'état : versions lues par Loading et licence en cours
        StripStatusTAVER.Text = "TechAssist : " & VersionTA
        StripStatusBDVER.Text = "Base de données : " & VersionBD
        StripStatusLicense.Text = "License : " & LicNom & " " & LicExpiration & " Jours restant"

        ' Onglet Accueil : ce que Loading a trouvé
        AccueilInfoAffiche()

        ' Lignes des tableaux (libellé, valeur). Les chargeurs écrivent la colonne 1 par numéro de
        ' ligne, et Reinitialise_Tick les remet à "N / D".
        For Each Libelle In {"Nom du moteur", "Configuration", "Cylindrée", "Filtre à huile", "Quantité d'huile (L)", "Grade d'huile", "Fréquence d'inspection", "Fréquence de remplacement", "Prochaine inspection", "Prochain remplacement"}
            GridHuileMoteur.Rows.Add(Libelle, "N / D")
        Next
        For Each Libelle In {"Code de transmission", "Nombre de vitesses", "Type d'huile", "Grade d'huile", "Quantité d'huile (L)"}
            GridHuileTransManu.Rows.Add(Libelle, "N / D")
        Next
        For Each Libelle In {"Code de transmission", "Type de transmission", "Nombre de vitesses", "Type d'huile", "Capacité totale de la transmission (L)", "Remplacement du convertisseur de couple (L)", "Remplacement de la panne (L)", "Remplacement de l'ensemble de valve (L)", "Température d'ajustement minimum (°C)", "Température d'ajustement maximum (°C)"}
            GridHuileTransAuto.Rows.Add(Libelle, "N / D")
        Next
        ' The nine transfer case and differential grids share one four-row layout, so one loop
        ' fills them all, and a loader can address rows 0 to 3 of any of them in the same way.
        For Each Grille In {GridHuileTC1, GridHuileTC2, GridHuileTC3, GridHuileDiffAv1, GridHuileDiffAv2, GridHuileDiffAv3, GridHuileDiffArr1, GridHuileDiffArr2, GridHuileDiffArr3}
            For Each Libelle In {"Code", "Type", "Grade d'huile", "Quantité d'huile (L)"}
                Grille.Rows.Add(Libelle, "N / D")
            Next
        Next
        For Each Libelle In {"Grandeur", "Indice de charge / vitesse", "Pression des pneus avant (PSI)", "Pression des pneus arrière (PSI)"}
            GridPneuInfo.Rows.Add(Libelle, "N / D")
        Next
        For Each Libelle In {"Circonférence", "Hauteur", "Hauteur du flanc", "Révolutions par kilomètre", "Vitesse réelle"}
            ' The conversion grid has three value columns, and each one starts at N / D.
            GridPneuConvert.Rows.Add(Libelle, "N / D", "N / D", "N / D")
        Next
        For Each Libelle In {"Type de frigorigène", "Type d'huile"}
            GridACInfo.Rows.Add(Libelle, "N / D")
        Next
        ' Rows 0, 1 and 2 of each unit grid hold the minimum, maximum and average, matching the
        ' three-element array that ComboACVersion_SelectedIndexChanged writes.
        For Each Grille In {GridACGramme, GridACOnce, GridACLivre}
            For Each Libelle In {"Quantité minimum", "Quantité maximum", "Quantité moyenne"}
                Grille.Rows.Add(Libelle, "N / D")
            Next
        Next
        ' These buttons stay disabled until ComboPneuGrandeur_SelectedIndexChanged finds a
        ' matching tyre size, because the calculation needs the two pressures from that record.
        BoutonHuileTransATLink.Enabled = False
        BoutonPneuInfoCalculer.Enabled = False
        BoutonPneuInfoReinitialise.Enabled = False

        ' Listes des marques des trois onglets
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta") Then
            Dim fl As Collections.Generic.List(Of String)
            ' Each decrypted line is one brand, and it is appended in file order to each of the
            ' three lists.
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\MARQUE.ta")
            For Ligne = 0 To fl.Count - 1
                ComboHuileMarque.Items.Add(fl.Item(Ligne))
                ComboPneuMarque.Items.Add(fl.Item(Ligne))
                ComboACMarque.Items.Add(fl.Item(Ligne))
            Next
            fl = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' ---------------------------------------------------------------------------------------
        ' Bulletins (GridTSB), abréviations (GridAbreviation) et dossiers en ligne (GridDEL) :
        ' leurs chargeurs se placent ici, après les tableaux ci-dessus.
        ' ---------------------------------------------------------------------------------------
        TSBActualise()
        AbreviationActualise()

    End Sub

#End Region

#Region " Accueil "

    ''' <summary>
    ''' Writes the connection states (0 no Internet, 1 server unreachable, 2 connected, as
    ''' VerServeur returns them) and the newest versions found on the server.
    ''' </summary>
    Private Sub AccueilInfoAffiche()
        ' Each label is paired with its state so that one test colours both: 2 gives green, 1
        ' gives yellow, and any other value, 0 included, falls through to red.
        For Each Etat In {New KeyValuePair(Of Label, Integer)(LabelAccueilConnServResult, ServeurStats), New KeyValuePair(Of Label, Integer)(LabelAccueilConnTISResult, TISStats)}
            If Etat.Value = 2 Then
                Etat.Key.Text = "Connecté"
                Etat.Key.BackColor = Color.FromArgb(192, 255, 192)
            ElseIf Etat.Value = 1 Then
                Etat.Key.Text = "Serveur indisponible"
                Etat.Key.BackColor = Color.FromArgb(255, 255, 192)
            Else
                Etat.Key.Text = "Connection Internet indisponible"
                Etat.Key.BackColor = Color.FromArgb(255, 192, 192)
            End If
        Next
        ' A version string that is empty or Nothing shows as not checked.
        LabelAccueilTADispResult.Text = If(String.IsNullOrEmpty(VersionTANEW), "Non vérifié", VersionTANEW)
        LabelAccueilBDDispResult.Text = If(String.IsNullOrEmpty(VersionBDNEW), "Non vérifié", VersionBDNEW)
    End Sub

    Private Sub BoutonAccueilInfoActualiser_Click(sender As Object, e As EventArgs) Handles BoutonAccueilInfoActualiser.Click
        ' The form is disabled while both server checks and the download block the UI thread, so
        ' no other control can be used in the meantime.
        Me.Enabled = False
        ' Mêmes vérifications et mêmes fichiers que Loading
        ServeurStats = VerServeur("http://www.fenlarel.ca")
        TISStats = VerServeur("https://one.tis.toyota.com/t3Portal/resources/jsp/siviewer/index.jsp?dir=rm/RM30N0U&href=xhtml/RM1000000016JH9.html&locale=en&model=Corolla&MY=2018&t3id=RM1000000016JH9&User=false&publicationNumber=RM30N0U&objType=rm&docid=en_rm_RM30N0U_RM1000000016JH9&context=int")
        ' Both versions are reset first, so a failed check shows not checked rather than a value
        ' from an earlier refresh.
        VersionTANEW = "Non vérifié"
        VersionBDNEW = "Non vérifié"
        If ServeurStats = 2 Then
            ' The old VER.ta is removed before the download, so the File.Exists test below can
            ' only find a file fetched by this refresh. The file is requested under the installed
            ' version's folder, and its first line is the newest version.
            File.Delete(Application.StartupPath + "\System\Temp\VER.ta")
            Down("http://fenlarel.ca/TechAssist/Update/TA/" & VersionTA & "/VER.ta", Application.StartupPath + "\System\Temp\VER.ta")
            If File.Exists(Application.StartupPath + "\System\Temp\VER.ta") Then VersionTANEW = File.ReadAllLines(Application.StartupPath + "\System\Temp\VER.ta")(0)
            VersionBDNEW = VersionBDServeur()
        End If
        AccueilInfoAffiche()
        Me.Enabled = True
    End Sub

#End Region

#Region " Pneus "

    Private Sub ComboPneuGrandeur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPneuGrandeur.SelectedIndexChanged
        Pneu = ComboPneuGrandeur.Text
        ' The record file is found under the folder named by the shared Marque, Modele and Annee
        ' fields.
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta") Then
            ' La grandeur précédente cède sa surbrillance, comme dans Reinitialise_Tick
            PneuIndiceCouleur(Color.Transparent)

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta")
            ' Enregistrements de 8 lignes : grandeur, largeur, ratio, jante, indice de charge /
            ' vitesse, pression avant, pression arrière, complément
            For Ligne = 0 To fl.Count - 8 Step 8
                If fl.Item(Ligne) = Pneu Then
                    ' Width, ratio, rim and the final field are not shown. Row 1 receives the
                    ' index before PneuIndiceCouleur runs, so the new size's labels are the ones
                    ' highlighted.
                    GridPneuInfo.Rows(0).Cells(1).Value = fl.Item(Ligne)
                    GridPneuInfo.Rows(1).Cells(1).Value = fl.Item(Ligne + 4)
                    GridPneuInfo.Rows(2).Cells(1).Value = fl.Item(Ligne + 5)
                    GridPneuInfo.Rows(3).Cells(1).Value = fl.Item(Ligne + 6)
                    PneuIndiceCouleur(Color.FromArgb(192, 255, 192))
                    BoutonPneuInfoCalculer.Enabled = True
                    BoutonPneuInfoReinitialise.Enabled = True
                    ' The first record with this size is used.
                    Exit For
                End If
            Next
            fl = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Colours the load and speed index labels named from GridPneuInfo row 1, "91V" giving IDC91
    ''' and IDVV, as Reinitialise_Tick reads them.
    ''' </summary>
    Private Sub PneuIndiceCouleur(Couleur As Color)
        Dim Indice As String = GridPneuInfo.Rows(1).Cells(1).Value
        ' The length test keeps the load part from being empty. A label that is missing from its
        ' tab page is skipped, so an index that is not listed colours nothing.
        If Indice <> "N / D" And Len(Indice) > 1 Then
            Dim BoutonCharge = TabPneuCharge.Controls("IDC" & Indice.Substring(0, Indice.Length - 1))
            Dim BoutonVitesse = TabPneuVitesse.Controls("IDV" & Indice.Substring(Indice.Length - 1, 1))
            If BoutonCharge IsNot Nothing Then BoutonCharge.BackColor = Couleur
            If BoutonVitesse IsNot Nothing Then BoutonVitesse.BackColor = Couleur
        End If
    End Sub

    Private Sub BoutonPneuInfoCalculer_Click(sender As Object, e As EventArgs) Handles BoutonPneuInfoCalculer.Click
        ' Les pressions recommandées valent à froid, à la température extérieure. Un pneu gonflé
        ' au garage perd environ 1 PSI par 5,6 °C (10 °F) de refroidissement, et un pneu qui a
        ' roulé se lit plus haut : 2 PSI de plus tiède, 4 PSI chaud.
        If IsNumeric(TextPneuInfoTempAmb.Text) And IsNumeric(TextPneuInfoTempExt.Text) And IsNumeric(GridPneuInfo.Rows(2).Cells(1).Value) And IsNumeric(GridPneuInfo.Rows(3).Cells(1).Value) Then
            ' Cooling from the garage to the outside lowers the pressure, so the temperature
            ' difference divided by 5.6 gives the PSI to add when inflating in the garage. For
            ' example, 20 °C inside and -8 °C outside give 28 / 5.6 = 5 PSI, so a cold front value
            ' of 32 PSI becomes 37 PSI, or 41 PSI if the tyre is hot.
            Dim Ecart As Double = (CDbl(TextPneuInfoTempAmb.Text) - CDbl(TextPneuInfoTempExt.Text)) / 5.6
            If RadioPneuInfoTiede.Checked Then
                Ecart = Ecart + 2
            ElseIf RadioPneuInfoChaud.Checked Then
                Ecart = Ecart + 4
            End If
            ' The result is rounded to a whole PSI with halves going away from zero, so 32.5 shows
            ' as 33.
            Pression = Math.Round(CDbl(GridPneuInfo.Rows(2).Cells(1).Value) + Ecart, 0, MidpointRounding.AwayFromZero)
            TextPneuInfoPressionAv.Text = Pression & " PSI"
            Pression = Math.Round(CDbl(GridPneuInfo.Rows(3).Cells(1).Value) + Ecart, 0, MidpointRounding.AwayFromZero)
            TextPneuInfoPressionArr.Text = Pression & " PSI"
        Else
            Message = MessageBox.Show("Vérifiez les températures svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub BoutonPneuInfoReinitialise_Click(sender As Object, e As EventArgs) Handles BoutonPneuInfoReinitialise.Click
        ' This clears the inputs and results but keeps the tyre size and its grid values, so a new
        ' calculation can start at once with cold selected.
        TextPneuInfoTempAmb.Text = ""
        TextPneuInfoTempExt.Text = ""
        TextPneuInfoPressionAv.Text = ""
        TextPneuInfoPressionArr.Text = ""
        RadioPneuInfoFroid.Checked = True
    End Sub

    Private Sub TextPneuInfoTemp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextPneuInfoTempAmb.KeyPress, TextPneuInfoTempExt.KeyPress
        'Vérification que le texte entrée est bien dans le ClavierNum ou Backspace (ASCII = 8)
        If Not ClavierNum.Contains(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            'Sinon on annule l'entrer au clavier
            e.Handled = True
        End If
    End Sub

#End Region

#Region " A / C "

    ' Le choix passe par la liste des huiles, dont le code remplit les listes et garde les onglets au pas.

    Private Sub ComboACMarque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACMarque.SelectedIndexChanged
        ' Setting the oil tab's selection raises that list's own SelectedIndexChanged handler.
        ComboHuileMarque.SelectedItem = ComboACMarque.Text
    End Sub

    Private Sub ComboACModele_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACModele.SelectedIndexChanged
        ComboHuileModele.SelectedItem = ComboACModele.Text
    End Sub

    Private Sub ComboACAnnee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACAnnee.SelectedIndexChanged
        ComboHuileAnnee.SelectedItem = ComboACAnnee.Text
    End Sub

    Private Sub ComboACVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboACVersion.SelectedIndexChanged
        ACVersion = ComboACVersion.Text
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "ACSPEC.ta") Then
            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "ACSPEC.ta")
            ' Enregistrements de 6 lignes : version, frigorigène, huile, quantité minimum et
            ' maximum en grammes, ligne vide
            For Ligne = 0 To fl.Count - 5 Step 6
                If fl.Item(Ligne) = ACVersion Then
                    GridACInfo.Rows(0).Cells(1).Value = fl.Item(Ligne + 1)
                    GridACInfo.Rows(1).Cells(1).Value = fl.Item(Ligne + 2)
                    ' If either quantity is not numeric, the three unit grids keep whatever they
                    ' showed before.
                    If IsNumeric(fl.Item(Ligne + 3)) And IsNumeric(fl.Item(Ligne + 4)) Then
                        ' The minimum, the maximum and their mean fill rows 0 to 2. For example,
                        ' 500 g and 600 g give a 550 g average, which is about 19.4 oz and 1.21 lb
                        ' after rounding to two decimals.
                        Dim Grammes() As Double = {CDbl(fl.Item(Ligne + 3)), CDbl(fl.Item(Ligne + 4)), (CDbl(fl.Item(Ligne + 3)) + CDbl(fl.Item(Ligne + 4))) / 2}
                        For Rangee = 0 To 2
                            ' 1 once = 28,3495 g et 1 livre = 453,592 g
                            GridACGramme.Rows(Rangee).Cells(1).Value = Math.Round(Grammes(Rangee), 0, MidpointRounding.AwayFromZero) & " g"
                            GridACOnce.Rows(Rangee).Cells(1).Value = Math.Round(Grammes(Rangee) / 28.3495, 2, MidpointRounding.AwayFromZero) & " oz"
                            GridACLivre.Rows(Rangee).Cells(1).Value = Math.Round(Grammes(Rangee) / 453.592, 2, MidpointRounding.AwayFromZero) & " lb"
                        Next
                    End If
                    ' The loop stops at the first matching version, so if a version appears twice,
                    ' its first record is used.
                    Exit For
                End If
            Next
            fl = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

End Class
