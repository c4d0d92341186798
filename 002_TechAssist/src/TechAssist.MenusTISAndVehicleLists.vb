' Backs the TechAssist form with four groups of features: a tire-size conversion calculator, menu
' items that open other forms or tools, an embedded TIS browser, and three tabs (Huile, Pneu, AC)
' whose make, model, year and version combos select one vehicle. The browser has a timer that
' reloads TIS pages to keep a session open. The vehicle choice is held in the shared fields
' Marque, Modele, Annee and Version, and each combo handler builds a path under
' StartupPath\System\BD\SPEC from them, so the make must be picked before the model and the model
' before the year. Lists come from Fonctions.DecryptionFichier as lines of text, and picking a
' value in one tab selects the same item in the other tabs, whose handlers then run as well. The
' version file also supplies Link1 and Link2, which the LinkActive timer loads in turn, using
' LinkG to know which comes next.
Imports System.IO

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    '*******************************************************************
    'Variable partagée
    Dim ClavierNum() As Char = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-"}

    '*******************************************************************

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Puts every result cell filled by BoutPneuCalculer_Click back to "N / D". That is columns 1
    ''' to 3 (original, replacement, difference) over rows 0 to 4 (circumference, height, sidewall,
    ''' revolutions per km, speed). It then restores the summary label's text and clears its colour.
    ''' </summary>
    Private Sub BoutPneuReinitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutPneuReinitial.Click
        GridPneuConvert(1, 0).Value = "N / D"
        GridPneuConvert(2, 0).Value = "N / D"
        GridPneuConvert(3, 0).Value = "N / D"
        GridPneuConvert(1, 1).Value = "N / D"
        GridPneuConvert(2, 1).Value = "N / D"
        GridPneuConvert(3, 1).Value = "N / D"
        GridPneuConvert(1, 2).Value = "N / D"
        GridPneuConvert(2, 2).Value = "N / D"
        GridPneuConvert(3, 2).Value = "N / D"
        GridPneuConvert(1, 3).Value = "N / D"
        GridPneuConvert(2, 3).Value = "N / D"
        GridPneuConvert(3, 3).Value = "N / D"
        GridPneuConvert(1, 4).Value = "N / D"
        GridPneuConvert(2, 4).Value = "N / D"
        GridPneuConvert(3, 4).Value = "N / D"
        LabelPneuResult.Text = "Résumé du résultat"
        LabelPneuResult.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Compares an original tire (the OEM combos) with a replacement (the Remp combos), each given
    ''' as width in mm, aspect ratio in percent and rim diameter in inches. Everything is computed
    ''' unrounded and the differences are taken before rounding, so a shown difference can be 0.01
    ''' off the difference of the shown values.
    ''' </summary>
    Private Sub BoutPneuCalculer_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BoutPneuCalculer.Click

        ' All six fields must pass IsNumeric, or nothing is computed and the grid keeps its
        ' previous values; the warning box is then the only output.
        If IsNumeric(ComboPneuLargOEM.Text) = True And
            IsNumeric(ComboPneuRatioOEM.Text) = True And
            IsNumeric(ComboPneuDimOEM.Text) = True And
            IsNumeric(ComboPneuLargRemp.Text) = True And
            IsNumeric(ComboPneuRatioRemp.Text) = True And
            IsNumeric(ComboPneuDimRemp.Text) = True Then


            PneuAL = ComboPneuLargOEM.Text
            ' The ratio becomes a fraction by dividing it by 100, for example 55 gives 0.55, under
            ' any culture.
            PneuAF = ComboPneuRatioOEM.Text / 100
            PneuAR = ComboPneuDimOEM.Text
            PneuBL = ComboPneuLargRemp.Text
            PneuBF = ComboPneuRatioRemp.Text / 100
            PneuBR = ComboPneuDimRemp.Text

            ' Circumference is (rim × 25.4 + 2 × sidewall) × 3.1416, in mm. For 205/55R16: 16 ×
            ' 25.4 = 406.4 and 205 × 0.55 × 2 = 225.5, giving a diameter of 631.9 and a
            ' circumference of about 1985.18 mm.
            PneuACir = ((PneuAR * 25.4) + ((PneuAL * PneuAF * 2))) * 3.1416
            PneuBCir = ((PneuBR * 25.4) + ((PneuBL * PneuBF * 2))) * 3.1416

            ' Overall height is the same diameter without the 3.1416 factor, 631.9 mm in the
            ' 205/55R16 example.
            PneuAHau = (PneuAR * 25.4) + ((PneuAL * PneuAF * 2))
            PneuBHau = (PneuBR * 25.4) + ((PneuBL * PneuBF * 2))

            ' Sidewall height is width times ratio: 205 × 0.55 = 112.75 mm for 205/55R16.
            PneuAFlanc = PneuAL * PneuAF
            PneuBFlanc = PneuBL * PneuBF

            ' A km is 1,000,000 mm, so revolutions per km for 205/55R16 are 1,000,000 / 1985.18,
            ' about 503.73.
            PneuARev = 1000000 / PneuACir
            PneuBRev = 1000000 / PneuBCir

            ' The original tire is the 100 km/h reference. The replacement's speed, ARev × 100 /
            ' BRev, equals BCir / ACir × 100. For 225/45R17 (diameter 634.3, circumference about
            ' 1992.72) against 205/55R16, this gives about 100.38 km/h.
            PneuAVit = 100
            PneuBVit = PneuARev * 100 / PneuBRev

            ' Each difference is replacement minus original, so a positive value means the
            ' replacement is larger or, for speed, faster: 0.38 in the example.
            PneuDCir = PneuBCir - PneuACir
            PneuDHau = PneuBHau - PneuAHau
            PneuDFlanc = PneuBFlanc - PneuAFlanc
            PneuDRev = PneuBRev - PneuARev
            PneuDVit = PneuBVit - PneuAVit


            ' Rounding keeps two decimals and sends halves away from zero rather than to the even
            ' digit.
            PneuACir = Math.Round(PneuACir, 2, MidpointRounding.AwayFromZero)
            PneuBCir = Math.Round(PneuBCir, 2, MidpointRounding.AwayFromZero)
            PneuAHau = Math.Round(PneuAHau, 2, MidpointRounding.AwayFromZero)
            PneuBHau = Math.Round(PneuBHau, 2, MidpointRounding.AwayFromZero)
            PneuAFlanc = Math.Round(PneuAFlanc, 2, MidpointRounding.AwayFromZero)
            PneuBFlanc = Math.Round(PneuBFlanc, 2, MidpointRounding.AwayFromZero)
            PneuARev = Math.Round(PneuARev, 2, MidpointRounding.AwayFromZero)
            PneuBRev = Math.Round(PneuBRev, 2, MidpointRounding.AwayFromZero)
            PneuAVit = Math.Round(PneuAVit, 2, MidpointRounding.AwayFromZero)
            PneuBVit = Math.Round(PneuBVit, 2, MidpointRounding.AwayFromZero)
            PneuDCir = Math.Round(PneuDCir, 2, MidpointRounding.AwayFromZero)
            PneuDHau = Math.Round(PneuDHau, 2, MidpointRounding.AwayFromZero)
            PneuDFlanc = Math.Round(PneuDFlanc, 2, MidpointRounding.AwayFromZero)
            PneuDRev = Math.Round(PneuDRev, 2, MidpointRounding.AwayFromZero)
            PneuDVit = Math.Round(PneuDVit, 2, MidpointRounding.AwayFromZero)

            ' The grid indexer takes the column first, then the row. Columns 1, 2 and 3 hold
            ' original, replacement and difference, and rows 0 to 4 hold the five measures, the
            ' same cells BoutPneuReinitial_Click resets.
            GridPneuConvert(1, 0).Value = PneuACir & " mm"
            GridPneuConvert(2, 0).Value = PneuBCir & " mm"
            GridPneuConvert(3, 0).Value = PneuDCir & " mm"
            GridPneuConvert(1, 1).Value = PneuAHau & " mm"
            GridPneuConvert(2, 1).Value = PneuBHau & " mm"
            GridPneuConvert(3, 1).Value = PneuDHau & " mm"
            GridPneuConvert(1, 2).Value = PneuAFlanc & " mm"
            GridPneuConvert(2, 2).Value = PneuBFlanc & " mm"
            GridPneuConvert(3, 2).Value = PneuDFlanc & " mm"
            GridPneuConvert(1, 3).Value = PneuARev & " R/Km"
            GridPneuConvert(2, 3).Value = PneuBRev & " R/Km"
            GridPneuConvert(3, 3).Value = PneuDRev & " R/Km"
            GridPneuConvert(1, 4).Value = PneuAVit & " Km/h"
            GridPneuConvert(2, 4).Value = PneuBVit & " Km/h"
            ' The speed difference carries a % unit because the reference is 100 km/h, which makes
            ' the km/h gap and the percentage the same number.
            GridPneuConvert(3, 4).Value = PneuDVit & " %"

            ' The bands use the rounded difference and strict bounds. Under 2 in size is green, 2
            ' up to just under 3 is yellow, and 3 or more is red. So 0.38 is green, exactly 2.00
            ' is yellow and exactly 3.00 is red.
            If PneuDVit < 2 And PneuDVit > -2 Then
                LabelPneuResult.Text = "Au lieu de rouler 100 km/h, vous allez rouler " & PneuBVit & " km/h, une différence de moins de 2 km/h donc la conversion est parfaite!"
                LabelPneuResult.BackColor = Color.FromArgb(192, 255, 192)
            ElseIf PneuDVit < 3 And PneuDVit > -3 Then
                LabelPneuResult.Text = "Au lieu de rouler 100 km/h, vous allez rouler " & PneuBVit & " km/h, une différence de moins de 3 km/h mais supérieur à 2 km/h. La conversion est tolérable!"
                LabelPneuResult.BackColor = Color.FromArgb(255, 255, 192)
            Else
                LabelPneuResult.Text = "Au lieu de rouler 100 km/h, vous allez rouler " & PneuBVit & " km/h, une différence de plus de 3 km/h donc la conversion est inadéquate!"
                LabelPneuResult.BackColor = Color.FromArgb(255, 192, 192)
            End If


        Else
            Message = MessageBox.Show("Vérifiez les dimensions des pneus svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimerToolStripMenuItem.Click
        ' Impression enables this form again when it closes, whether it printed or not.
        Me.Enabled = False
        Impression.Show()
    End Sub

    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        ' Close raises TechAssist_FormClosing, which may show the tray balloon.
        Me.Close()
    End Sub

    Private Sub TechAssist_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The balloon is shown only when the user closes this window (Fichier › Quitter or its close box,
        ' not Application.Exit or a restart) with at most two forms open. It asks the system for a 30 s
        ' display time.
        If e.CloseReason = CloseReason.UserClosing AndAlso (Application.OpenForms.Count < 2 Or Application.OpenForms.Count = 2) Then
            TechAssistTray.NotifyIcon.ShowBalloonTip(30000, "TechAssist", "La messagerie TechAssist est toujours active. Pour réouvrir TechAssist, double cliquer ici !", ToolTipIcon.Info)
        End If
    End Sub

    ''' <summary>
    ''' The target form is shown before this one closes, as in the next four handlers. The new form
    ''' is therefore already counted in Application.OpenForms when TechAssist_FormClosing checks
    ''' that count.
    ''' </summary>
    Private Sub GestionFichesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGestionFiches.Click
        GestionFiches.Show()
        Me.Close()
    End Sub

    Private Sub ModificationFichesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuModFiches.Click
        ModFiches.Show()
        Me.Close()
    End Sub

    Private Sub GestionPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGestionTSB.Click
        GestionTSB.Show()
        Me.Close()
    End Sub

    Private Sub PréparationPourExportationAuServeurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPrepExport.Click
        ExportPrep.Show()
        Me.Close()
    End Sub

    Private Sub EnvoyerAuServeurLaBDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEnoyerServeur.Click
        Export.Show()
        Me.Close()
    End Sub

    Private Sub BoutonTisNavigateur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTisNavigateur.Click
        ' OuvreFichier opens the address in the default browser, outside the embedded WebTIS
        ' control.
        OuvreFichier("https://one.tis.toyota.com/t3Portal/")
    End Sub

    ''' <summary>
    ''' Opens the print dialog for whatever page WebTIS is showing.
    ''' </summary>
    Private Sub BoutonTisImprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTisImprimer.Click
        WebTIS.ShowPrintDialog()
    End Sub

    ''' <summary>
    ''' Wired to BoutonTisBack despite its name. When WebTIS has no earlier page, GoBack returns
    ''' False and the page stays; that result is not used.
    ''' </summary>
    Private Sub BoutonTisZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTisBack.Click
        WebTIS.GoBack()
    End Sub

    ''' <summary>
    ''' Reloads the page WebTIS is showing, the same action LinkActive_Tick takes when no sheet link
    ''' is set.
    ''' </summary>
    Private Sub BoutonTisActualiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTisActualiser.Click
        WebTIS.Refresh()
    End Sub

    Private Sub BoutonTisLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonTisLink.Click
        ' The page currently shown in WebTIS is opened in the default browser; with no page, nothing.
        If WebTIS.Url IsNot Nothing Then OuvreFichier(WebTIS.Url.ToString())
    End Sub

    ''' <summary>
    ''' Mirrors WebTIS loading progress in TisProgress, using the reported maximum as the bar's
    ''' Maximum rather than scaling to a percentage.
    ''' </summary>
    Private Sub WebTIS_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebTIS.ProgressChanged
        Dim _
        progress As Integer = CInt(e.CurrentProgress),
        maxProgress As Integer = CInt(e.MaximumProgress)
        Dim prctProgress As Short

        ' A reported maximum of 0 is taken as the end of loading, so the bar is emptied.
        If maxProgress = 0 Then
            'Terminé
            TisProgress.Value = 0
        Else
            'Progression
            On Error Resume Next
            ' Maximum is set before Value so the new value is checked against the new range. An
            ' error from either assignment is skipped by On Error Resume Next, and the bar simply
            ' keeps its earlier state for that step.
            TisProgress.Maximum = maxProgress
            ' Negative progress values are not shown; the bar keeps its last value.
            If Not (progress < 0) Then
                TisProgress.Value = progress
            End If
            prctProgress = Fix((progress / maxProgress) * 100)
            If prctProgress > 100 Then
                prctProgress = 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the TIS pages stored for the chosen version and switches to the TIS tab. It needs
    ''' Marque, Modele, Annee and Version all set, and it does nothing if that version's .ta file is
    ''' absent.
    ''' </summary>
    Private Sub BoutonHuileTransATLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonHuileTransATLink.Click
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta") Then
            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & Version & ".ta")
            If LinkActive.Enabled Then 'Vérification si le Timer est en cours et qu'il a déjà été démarré
            Else 'Si il est partit ne pas le redémarrer à chaque clic
                ' With the timer stopped, LinkG is set to 2 so the first tick loads Link2, since
                ' Link1 is about to be on screen. A running timer keeps its place in the
                ' alternation.
                LinkG = 2
            End If
            ' Entries 29 and 30 (zero-based) of the decrypted version file hold the two TIS
            ' addresses. A file with fewer than 31 entries makes these reads throw.
            Link1 = fl(29)
            Link2 = fl(30)
            WebTIS.Navigate(Link1) 'Navigue sur la page enregistrée par rapport à la bases. Attention à changer la variable en cas de clic en dehors de la base de données.
            TabMenu.SelectedTab = TabMenuTIS 'Page d'actions diverses
        End If
    End Sub

    ''' <summary>
    ''' ERA Anti-Logout: LinkActive runs only while the item is checked, and the interval items
    ''' can be changed only then.
    ''' </summary>
    Private Sub ERAAntiLogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERAAntiLogoutToolStripMenuItem.Click
        LinkActive.Enabled = Not LinkActive.Enabled
        ERAAntiLogoutToolStripMenuItem.Checked = LinkActive.Enabled
        ÉxécutionAux5MintesToolStripMenuItem.Enabled = LinkActive.Enabled
        ÉxécutionAux10MintesToolStripMenuItem.Enabled = LinkActive.Enabled
        ÉxécutionAux15MintesToolStripMenuItem.Enabled = LinkActive.Enabled
    End Sub

    ''' <summary>Chooses the anti-logout interval: 5, 10 or 15 minutes, the chosen item alone checked.</summary>
    Private Sub ÉxécutionAuxMintesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÉxécutionAux5MintesToolStripMenuItem.Click, ÉxécutionAux10MintesToolStripMenuItem.Click, ÉxécutionAux15MintesToolStripMenuItem.Click
        Dim Choix = {ÉxécutionAux5MintesToolStripMenuItem, ÉxécutionAux10MintesToolStripMenuItem, ÉxécutionAux15MintesToolStripMenuItem}
        ' Each step is 300000 ms, five minutes. The three items sit at indices 0, 1 and 2, so the
        ' 10-minute item gives 300000 × 2 = 600000 ms. The handler is wired only to these three
        ' items, so IndexOf cannot return -1 here.
        LinkActive.Interval = 300000 * (Array.IndexOf(Choix, sender) + 1)
        For Each Item In Choix
            Item.Checked = Item Is sender
        Next
    End Sub

    ''' <summary>
    ''' Keeps the TIS session alive by loading the sheet's two TIS pages in turn; LinkG names the
    ''' one to load next. Without a sheet page the current page is reloaded.
    ''' </summary>
    Private Sub LinkActive_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkActive.Tick
        ' Until Link1 holds an address, as set by BoutonHuileTransATLink_Click, a tick only
        ' reloads the current page.
        If Link1 = Nothing Then
            WebTIS.Refresh()
        ElseIf LinkG = 2 Then
            ' Once the button has set LinkG to 2 and shown Link1, the ticks load Link2 (LinkG
            ' becomes 1), then Link1 (LinkG becomes 2), then Link2, and so on.
            WebTIS.Navigate(Link2)
            LinkG = 1
        Else
            WebTIS.Navigate(Link1)
            LinkG = 2
        End If
    End Sub

    Private Sub AssistantDeCampagneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssistantDeCampagneToolStripMenuItem.Click
        ' KeyboardAssit.exe is laid out beside TechAssist.exe by the build. Path.Combine keeps the
        ' system's separator: under Mono a "\" in the path hides KeyboardAssit.exe.config from the
        ' runtime, and the assistant then fails to start.
        Process.Start(IO.Path.Combine(Application.StartupPath, "KeyboardAssit.exe"))
    End Sub


    ''' <summary>
    ''' A model picked in the Huile tab clears Annee and Version, then fills the three year lists
    ''' from the model's ANNEE.ta. Marque must already be set, since it is part of the path.
    ''' </summary>
    Private Sub ComboHuileModele_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboHuileModele.SelectedIndexChanged
        Modele = ComboHuileModele.Text
        Reinitialise.Enabled = True
        Annee = Nothing
        Version = Nothing
        ' If ANNEE.ta is absent, only the error box appears. Modele, Annee and Version have
        ' already changed, but every list keeps its old items.
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "ANNEE.ta") Then
            ' Selecting the same model in the Pneu and AC combos raises their handlers when their
            ' index changes. Each of those clears before adding, so after this handler's own
            ' refill the lists hold one copy of each year. The Pneu handler's sync back to this
            ' combo picks the item already selected, so no loop follows.
            ComboPneuModele.SelectedItem = Modele
            ComboACModele.SelectedItem = Modele
            ComboPneuAnnee.Items.Clear()
            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "ANNEE.ta")
            For Ligne = 0 To fl.Count - 1
                ' Inserting at index 0 reverses the file's order: entries A, B, C appear as C, B,
                ' A, with the file's last entry at the top.
                ComboHuileAnnee.Items.Insert(0, fl.Item(Ligne))
                ComboPneuAnnee.Items.Insert(0, fl.Item(Ligne))
                ComboACAnnee.Items.Insert(0, fl.Item(Ligne))
            Next
            fl = Nothing

        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' A make picked in the Pneu tab fills the model lists of all three tabs from the make's
    ''' LIST.ta. It also empties every year, version and size list and puts the placeholder text
    ''' back in each.
    ''' </summary>
    Private Sub ComboPneuMarque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPneuMarque.SelectedIndexChanged
        Reinitialise.Enabled = True
        Marque = ComboPneuMarque.Text
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & "LIST.ta") Then
            ' When this sync changes ComboHuileMarque's index, that handler runs and clears
            ' Modele, Annee and Version. This handler does not clear them itself.
            ComboHuileMarque.SelectedItem = Marque
            ComboACMarque.SelectedItem = Marque
            ComboHuileModele.Items.Clear()
            ComboACModele.Items.Clear()
            ComboHuileModele.Text = "Modèle"
            ComboPneuModele.Items.Clear()
            ComboPneuModele.Text = "Modèle"
            ComboACModele.Items.Clear()
            ComboACModele.Text = "Modèle"
            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & "LIST.ta")
            ' Models are added in file order, unlike years, which are inserted in reverse.
            For Ligne = 0 To fl.Count - 1
                ComboHuileModele.Items.Add(fl.Item(Ligne))
                ComboPneuModele.Items.Add(fl.Item(Ligne))
                ComboACModele.Items.Add(fl.Item(Ligne))
            Next
            fl = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as ComboPneuMarque_SelectedIndexChanged and also clears Modele, Annee and
    ''' Version. That way, no part of an earlier vehicle is carried into the next path.
    ''' </summary>
    Private Sub ComboHuileMarque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboHuileMarque.SelectedIndexChanged
        Reinitialise.Enabled = True
        Marque = ComboHuileMarque.Text
        Modele = Nothing
        Annee = Nothing
        Version = Nothing
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & "LIST.ta") Then
            ' The Pneu handler raised by this sync selects the same make here again. That changes
            ' no index, so no loop starts.
            ComboPneuMarque.SelectedItem = Marque
            ComboACMarque.SelectedItem = Marque
            ComboHuileModele.Items.Clear()
            ComboACModele.Items.Clear()
            ComboHuileModele.Text = "Modèle"
            ComboPneuModele.Items.Clear()
            ComboPneuModele.Text = "Modèle"
            ComboACModele.Items.Clear()
            ComboACModele.Text = "Modèle"
            ComboHuileAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & "LIST.ta")
            For Ligne = 0 To fl.Count - 1
                ComboHuileModele.Items.Add(fl.Item(Ligne))
                ComboPneuModele.Items.Add(fl.Item(Ligne))
                ComboACModele.Items.Add(fl.Item(Ligne))
            Next
            fl = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Pneu-tab counterpart of ComboHuileModele_SelectedIndexChanged. It syncs the Huile and AC
    ''' model combos and fills the year lists in reverse file order.
    ''' </summary>
    Private Sub ComboPneuModele_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPneuModele.SelectedIndexChanged
        Modele = ComboPneuModele.Text
        Reinitialise.Enabled = True
        Annee = Nothing
        Version = Nothing
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "ANNEE.ta") Then
            ComboHuileModele.SelectedItem = Modele
            ComboACModele.SelectedItem = Modele
            ComboHuileAnnee.Items.Clear()
            ComboACAnnee.Items.Clear()
            ComboHuileAnnee.Text = "Année"
            ComboPneuAnnee.Items.Clear()
            ComboPneuAnnee.Text = "Année"
            ComboACAnnee.Items.Clear()
            ComboACAnnee.Text = "Année"
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & "ANNEE.ta")
            For Ligne = 0 To fl.Count - 1
                ComboHuileAnnee.Items.Insert(0, fl.Item(Ligne))
                ComboPneuAnnee.Items.Insert(0, fl.Item(Ligne))
                ComboACAnnee.Items.Insert(0, fl.Item(Ligne))
            Next
            fl = Nothing

        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' A year picked here fills three lists from files under Marque\Modele\Annee: versions from
    ''' VERSION.ta, tire sizes from PNEUSLIST.ta and AC versions from ACSPEC.ta. Version is cleared
    ''' first so an older version is never paired with the new year.
    ''' </summary>
    Private Sub ComboHuileAnnee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboHuileAnnee.SelectedIndexChanged
        Reinitialise.Enabled = True
        Version = Nothing
        Annee = ComboHuileAnnee.Text
        ' Both VERSION.ta and PNEUSLIST.ta must exist. And evaluates both File.Exists calls either
        ' way.
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "VERSION.ta") And File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta") Then
            ComboPneuAnnee.SelectedItem = Annee
            ComboACAnnee.SelectedItem = Annee
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "VERSION.ta")
            For Ligne = 0 To fl.Count - 1
                ComboHuileVersion.Items.Add(fl.Item(Ligne))
            Next
            fl = Nothing

            Dim fl1 As Collections.Generic.List(Of String)
            fl1 = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta")
            ' PNEUSLIST.ta holds one record per 8 entries, with the size name first, so a 24-entry
            ' file yields the names at entries 0, 8 and 16.
            For Ligne = 0 To fl1.Count - 1 Step 8 'Grandeurs par 8
                ComboPneuGrandeur.Items.Add(fl1.Item(Ligne))
            Next
            fl1 = Nothing

            Dim fl2 As Collections.Generic.List(Of String)
            fl2 = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "ACSPEC.ta")
            ' ACSPEC.ta records are 6 entries long, with the version name first; 18 entries give
            ' names at 0, 6 and 12.
            For Ligne = 0 To fl2.Count - 1 Step 6 'Grandeurs par 6
                ComboACVersion.Items.Add(fl2.Item(Ligne))
            Next
            fl2 = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Pneu-tab counterpart of ComboHuileAnnee_SelectedIndexChanged: it reads the same three files
    ''' and fills the same three lists.
    ''' </summary>
    Private Sub ComboPneuAnnee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPneuAnnee.SelectedIndexChanged
        Annee = ComboPneuAnnee.Text
        If File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "VERSION.ta") And File.Exists(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta") Then
            ' This sync raises ComboACAnnee's and ComboHuileAnnee's handlers before the lists below
            ' are rebuilt.
            ComboACAnnee.SelectedItem = Annee
            ' Version is cleared here only by way of ComboHuileAnnee's handler, which runs when
            ' this sync changes that combo's index.
            ComboHuileAnnee.SelectedItem = Annee
            ComboHuileVersion.Items.Clear()
            ComboHuileVersion.Text = "Version"
            ComboPneuGrandeur.Items.Clear()
            ComboPneuGrandeur.Text = "Grandeur"
            ComboACVersion.Items.Clear()
            ComboACVersion.Text = "Version"

            Dim fl As Collections.Generic.List(Of String)
            fl = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "VERSION.ta")
            For Ligne = 0 To fl.Count - 1
                ComboHuileVersion.Items.Add(fl.Item(Ligne))
            Next
            fl = Nothing

            Dim fl1 As Collections.Generic.List(Of String)
            fl1 = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "PNEUSLIST.ta")
            ' The record layouts are the same as in the Huile year handler: 8 entries per tire
            ' size and 6 per AC version.
            For Ligne = 0 To fl1.Count - 1 Step 8 'Grandeurs par 8
                ComboPneuGrandeur.Items.Add(fl1.Item(Ligne))
            Next
            fl1 = Nothing

            Dim fl2 As Collections.Generic.List(Of String)
            fl2 = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\SPEC\" & Marque & "\" & Modele & "\" & Annee & "\" & "ACSPEC.ta")
            For Ligne = 0 To fl2.Count - 1 Step 6 'Grandeurs par 6
                ComboACVersion.Items.Add(fl2.Item(Ligne))
            Next
            fl2 = Nothing
        Else
            MessageBox.Show("Erreur dans la Base de Données. Réinstaller la dernière Base de Données disponible svp ...", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Class
