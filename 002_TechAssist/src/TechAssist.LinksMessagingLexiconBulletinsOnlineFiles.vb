' Drives the main form's links, contact and director-message menus, the abbreviation lexicon, the
' service-bulletin tab, the online-folder tab and the embedded support browser. Local data comes
' from encrypted .ta files read through Fonctions.DecryptionFichier, and the online-folder list is
' first downloaded into System\TEMP, decrypted, deleted and then parsed into GridDEL. A row
' selection is stored in shared fields (TSBSelection, DELDossierNom, Link1, Temp) that the next
' button or form reads. Many handlers disable this form before showing a secondary window, so that
' window or later code has to enable it again.
Imports System.IO

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public WithEvents WebTTP As WebBrowser
    Public WithEvents GridAbreviation As DataGridView


#Region " Évènement Menu Liens"

    Private Sub MenuLienTTP_Click(sender As Object, e As EventArgs) Handles MenuLienTTP.Click
        ' Hands the publisher's address to OuvreFichier, whereas the handler below loads its page
        ' into the embedded TIS browser and stays inside the form.
        OuvreFichier("http://www.editeur.example/")
    End Sub

    Private Sub MenuLienTIS_Click(sender As Object, e As EventArgs) Handles MenuLienTIS.Click
        OuvreFichier("https://one.tis.toyota.com/t3Portal/")
    End Sub

    ' The code names no address of their own for these three sites: they open TIS in the TIS tab.
    Private Sub MenuLienTC_Click(sender As Object, e As EventArgs) Handles MenuLienTC.Click, MenuLienInfostream.Click, MenuLienToyota.Click
        ' Navigation starts before the tab switch. The switch raises TabMenu_SelectedIndexChanged,
        ' which does work only for the online-folder tab, so nothing else reloads here.
        WebTIS.Navigate("https://one.tis.toyota.com/t3Portal/")
        TabMenu.SelectedTab = TabMenuTIS
    End Sub

#End Region

#Region " Évènement Menu Contact "

    ' Les formulaires de contact réactivent TechAssist en se fermant.

    Private Sub RenneVanProductionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenneVanProductionsToolStripMenuItem.Click
        Me.Enabled = False
        Contact.Show()
    End Sub

    ''' <summary>
    ''' Uses the same pattern as the entry above: the form is disabled first, so only the contact
    ''' window can be used while it is open.
    ''' </summary>
    Private Sub MessageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessageToolStripMenuItem.Click
        Me.Enabled = False
        ContactDir.Show()
    End Sub

    Private Sub BrisDeMatérielToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrisDeMatérielToolStripMenuItem.Click
        Me.Enabled = False
        ContactDirBris.Show()
    End Sub

#End Region

#Region " Évènement Messagerie des directeurs et License"

    'Chargement du message des directeurs au démarrage (MESDIR.ta téléchargé par Loading)
    Private Sub TimerLoadMesDir_Tick(sender As Object, e As EventArgs) Handles TimerLoadMesDir.Tick
        ' The timer is stopped first, so this startup load runs once, however long the tick takes.
        TimerLoadMesDir.Enabled = False
        ' Loads the icon that DirMessageFlash makes blink. A missing Imp.ta file makes
        ' File.OpenRead throw inside this tick.
        IMGAccueilDirMes.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath & "\System\IMG\Imp.ta"))
        ' When messaging is off, the director menu is hidden and the welcome text shows the notice
        ' followed by the company name held in LicCompagnie.
        If MessageDirActivation = False Then
            DirecteurToolStripMenuItem.Visible = False
            TextAccueilMDDMessage.Text = "Le système de messagerie n'est pas activé. Veuillez communiquez avec la direction." & vbNewLine & vbNewLine & LicCompagnie
        Else
            DirecteurToolStripMenuItem.Visible = True
            DirecteurToolStripMenuItem.Text = MessageDirNomContact
            ' Startup calls MessageDirAffiche with False, while the menu entry below passes True.
            TechAssistTray.MessageDirAffiche(False)
        End If
    End Sub

    'Fait clignoter l'icône d'un message important à l'accueil
    Private Sub DirMessageFlash_Tick(sender As Object, e As EventArgs) Handles DirMessageFlash.Tick
        ' Each tick inverts visibility, so one full blink on and off takes two timer intervals.
        If IMGAccueilDirMes.Visible Then
            IMGAccueilDirMes.Visible = False
        Else
            IMGAccueilDirMes.Visible = True
        End If
    End Sub

    Private Sub MenuMessageDesDirecteurs_Click(sender As Object, e As EventArgs) Handles MenuMessageDesDirecteurs.Click
        TechAssistTray.MessageDirAffiche(True)
    End Sub

    Private Sub GestionDesComptesDeMessagerieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestionDesComptesDeMessagerieToolStripMenuItem.Click
        MessagerieGes.Show()
        ' TechAssist is hidden rather than disabled, so it stays out of view until some other code
        ' shows it again. The licence entry below works the same way.
        Me.Hide()
    End Sub

    Private Sub GestionDeLicenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestionDeLicenseToolStripMenuItem.Click
        LicenseGes.Show()
        Me.Hide()
    End Sub

#End Region

#Region " Évènement Panel Lexique"

    ''' <summary>
    ''' Remplit GridAbreviation depuis System\BD\ABV\ABV.ta : trois lignes par abréviation (nom,
    ''' description anglaise, description française).
    ''' </summary>
    Public Sub AbreviationActualise()
        ' The grid is cleared first, so repeated calls do not stack duplicate rows. A missing
        ' ABV.ta leaves the grid empty.
        GridAbreviation.Rows.Clear()
        If File.Exists(Application.StartupPath & "\System\BD\ABV\ABV.ta") Then
            Dim Lexique As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\ABV\ABV.ta")
            ' The upper bound Count - 3 keeps i + 2 in range, and only complete groups of three
            ' become rows. For example, 7 lines give i = 0 and 3, which makes two rows, and the
            ' seventh line is ignored. Fewer than 3 lines give no rows.
            For i As Integer = 0 To Lexique.Count - 3 Step 3
                GridAbreviation.Rows.Add(Lexique(i), Lexique(i + 1), Lexique(i + 2))
            Next
        End If
    End Sub


    Private Sub ButtonLexiqueRecherche_Click(sender As Object, e As EventArgs) Handles ButtonLexiqueRecherche.Click

        ' The search needs an exact match on the first column, and the first match wins. Exit Sub
        ' skips the no-result warning, and FirstDisplayedScrollingRowIndex brings the found row to
        ' the top of the view.
        If (TextLexiqueRecherche.Text <> "") Then
            For I = 0 To GridAbreviation.Rows.Count - 1
                If (GridAbreviation.Item(0, I).Value = TextLexiqueRecherche.Text) Then
                    GridAbreviation.Rows(I).Selected = True
                    GridAbreviation.FirstDisplayedScrollingRowIndex = I
                    Exit Sub
                End If
            Next
            MessageBox.Show("La recherche a mené à aucun résultat !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Vous devez inscrire une abréviation !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub TextLexiqueRecherche_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextLexiqueRecherche.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter runs the same search as the Rechercher
        ' button.
        If e.KeyChar = Chr(13) Then
            If (TextLexiqueRecherche.Text <> "") Then
                For I = 0 To GridAbreviation.Rows.Count - 1
                    If (GridAbreviation.Item(0, I).Value = TextLexiqueRecherche.Text) Then
                        GridAbreviation.Rows(I).Selected = True
                        GridAbreviation.FirstDisplayedScrollingRowIndex = I
                        Exit Sub
                    End If
                Next
                MessageBox.Show("La recherche a mené à aucun résultat !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Vous devez inscrire une abréviation !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

#End Region


#Region " Évènement Onglet Bulletin de service "

    ' Numéro du bulletin cliqué dans GridTSB
    Dim TSBSelection As String

    ''' <summary>
    ''' Remplit GridTSB depuis System\BD\TSB : un numéro par ligne dans LIST.ta, et pour chacun
    ''' &lt;numéro&gt;.ta (type, modèle, année, description, nom du document).
    ''' </summary>
    Public Sub TSBActualise()
        ' Clearing TSBSelection together with the rows keeps BoutonTSBSelection from opening a
        ' bulletin from the previous load.
        GridTSB.Rows.Clear()
        TSBSelection = Nothing
        If File.Exists(Application.StartupPath & "\System\BD\TSB\LIST.ta") Then
            For Each Numero As String In Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\TSB\LIST.ta")
                ' Blank lines in LIST.ta and numbers without a matching card file are skipped. For
                ' example, the lines "A1", "", "B2" become two rows if A1.ta and B2.ta both exist.
                If Numero <> "" AndAlso File.Exists(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta") Then
                    Dim Fiche As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\TSB\" & Numero & ".ta")
                    ' Each card needs at least four lines for the grid. The fifth line, the
                    ' document name, is not shown here but is read when the bulletin is opened.
                    GridTSB.Rows.Add(Numero, Fiche(0), Fiche(1), Fiche(2), Fiche(3))
                End If
            Next
        End If
    End Sub

    Private Sub GridTSB_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTSB.CellClick
        ' On Click: on retient le bulletin de la ligne
        If e.RowIndex >= 0 Then
            ' A click on the column header has RowIndex -1 and is ignored, so TSBSelection always
            ' comes from a data row.
            GridTSB.Rows(e.RowIndex).Selected = True
            TSBSelection = GridTSB.Item(0, e.RowIndex).Value
        End If
    End Sub

    Private Sub BoutonTSBSelection_Click(sender As Object, e As EventArgs) Handles BoutonTSBSelection.Click
        ' Le document est dans System\BD\TSB, sous le nom gardé à la dernière ligne de la fiche.
        If TSBSelection <> Nothing AndAlso File.Exists(Application.StartupPath & "\System\BD\TSB\" & TSBSelection & ".ta") Then
            ' The card is read again at click time instead of being kept from the load, so the
            ' document name reflects the file as it is now.
            Dim Fiche As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\BD\TSB\" & TSBSelection & ".ta")
            ' The full path is kept in the shared Link1 before it is loaded into the TIS browser,
            ' and the view then switches to that tab.
            Link1 = Application.StartupPath & "\System\BD\TSB\" & Fiche(4)
            WebTIS.Navigate(Link1)
            TabMenu.SelectedTab = TabMenuTIS
        Else
            MessageBox.Show("Vous devez sélectionner un bulletin !", "Bulletin", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#End Region

#Region " Évènement Onglet Dossier en Ligne "

#Region " Évènement DataGrid Dossier en Ligne "

    Private Sub GridETransfert_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridDEL.CellClick

        ' On Click: On Affiche le Bon de Travail
        If e.ColumnIndex = 4 AndAlso e.RowIndex >= 0 Then
            ' The form is disabled and UnMoment is refreshed by hand, because the download below
            ' holds the UI thread and the window would not paint otherwise. Nothing in this
            ' handler enables the form again.
            Me.Enabled = False
            UnMoment.Show()
            UnMoment.Focus()
            UnMoment.Refresh()

            ' On inscrit dans Setting le Nom du dossier
            DELDossierNom = GridDEL.Item(0, GridDEL.CurrentRow.Index).Value

            ' The folder file is fetched by company (LicCompagnie) and folder name, which is also
            ' the grid's first column, into System\TEMP under the same name. DossierEnLigne is
            ' shown afterwards.
            Fonctions.Down("http://editeur.example/TechAssist/DEL/" & LicCompagnie & "/" & DELDossierNom & "/" & DELDossierNom & ".ta", Application.StartupPath & "\System\TEMP\" & DELDossierNom & ".ta")

            ' Temps d'attente (user experiance ^^)
            Threading.Thread.Sleep(400)

            UnMoment.Close()

            DossierEnLigne.Show()

        End If
    End Sub

#End Region

#Region " Évènement Recherche Dossier en Ligne "

    ' Évènement Boutton Recherche

    Private Sub BoutonETransfertRechercher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonDELRecherche.Click
        ' Uses the same exact first-match search as the lexicon, applied to the work-order numbers
        ' in GridDEL.
        If (TextDELRecherche.Text <> "") Then
            For I = 0 To GridDEL.Rows.Count - 1
                If (GridDEL.Item(0, I).Value = TextDELRecherche.Text) Then
                    GridDEL.Rows(I).Selected = True
                    GridDEL.FirstDisplayedScrollingRowIndex = I
                    Exit Sub
                End If
            Next
            MessageBox.Show("La recherche a mené à aucun résultat !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Vous devez inscrire un bon de travail !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#End Region

#Region " Évènement Tab Menu Dossier en Ligne "

    Private Sub TabMenu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabMenu.SelectedIndexChanged

        ' (Re)Actualise la Datagrid lorsque l'on entre dans le menu

        If (TabMenu.SelectedTab.Name = TabMenuDEL.Name And LicNom <> "Évaluation") Then
            ' Reached only for the online-folder tab under a licence other than "Évaluation". The
            ' grid is emptied and its controls locked before the server check, so if that check
            ' fails they stay empty and disabled.
            GridDEL.Rows.Clear()
            GroupBoxDEL.Enabled = False
            ' Only a VerServeur status of 2 continues. Any other value leads to the offline
            ' warning in the Else branch.
            ServeurStats = VerServeur("http://www.editeur.example")
            If ServeurStats = 2 Then
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Focus()
                UnMoment.Refresh()
                Fonctions.Down("http://editeur.example/TechAssist/DEL/" & LicCompagnie & "/Liste.ta", Application.StartupPath & "\System\TEMP\Liste.ta")
                If File.Exists(Application.StartupPath & "\System\TEMP\Liste.ta") Then
                    Dim ListeBon As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\TEMP\Liste.ta")
                    ' The downloaded list is deleted right after decryption, so a later failed
                    ' download cannot fall back on an old copy through File.Exists.
                    File.Delete(Application.StartupPath & "\System\TEMP\Liste.ta")
                    TempNum1 = 0
                    Ligne = 0
                    ' Each record is a name, two fields, a count N, then N note lines, and Ligne
                    ' advances by N + 4. For example,
                    ' "B100","x","y","2","a","b","B101","z","w","0" gives B100 with notes "a" and
                    ' "b" on two lines, then B101 with empty notes, and Ligne goes 0, 6, 10, which
                    ' ends the loop because 10 > 8.
                    While Ligne <= ListeBon.Count - 2
                        Temp = Nothing
                        ' CDbl throws if the count field is not numeric, which stops the parse
                        ' partway.
                        TempNum1 = CDbl(ListeBon(Ligne + 3))
                        For i As Double = 0 To TempNum1 - 1
                            ' Every note line except the last gets a trailing CrLf, so the notes
                            ' cell has no final blank line.
                            If i <> TempNum1 - 1 Then
                                Temp = Temp & ListeBon(Ligne + 4 + i) & vbCrLf
                            Else
                                Temp = Temp & ListeBon(Ligne + 4 + i)
                            End If
                        Next
                        GridDEL.Rows.Add(ListeBon(Ligne), ListeBon(Ligne + 1), ListeBon(Ligne + 2), Temp, "Afficher")
                        Ligne = Ligne + TempNum1
                        Ligne = Ligne + 4
                    End While

                    ' Tri et Select 1ere ligne
                    If GridDEL.Rows.Count > 0 Then
                        ' The sort compares the first column as text in descending order, and then
                        ' row 0, the highest value, is selected.
                        GridDEL.Sort(GridDEL.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                        GridDEL.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                        GridDEL.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
                        GridDEL.Rows(0).Selected = True
                    End If

                Else
                    MessageBox.Show("fichier dont exist")
                End If
                GroupBoxDEL.Enabled = True
                ' UnMoment stays up at least 600 ms while the UI thread sleeps, then the form is
                ' enabled and focused again.
                Threading.Thread.Sleep(600)
                UnMoment.Close()
                Me.Enabled = True
                Me.Focus()
            Else
                MessageBox.Show("Le serveur est présentement hors ligne !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

#End Region

#Region " Évènement Nouveau Dossier en Ligne "

    Private Sub BoutonETransfertNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonDELNouveau.Click
        ' Temp is a shared field that the list refresh also overwrites with note text, so "New"
        ' holds only until the next refresh.
        Temp = "New"
        DossierEnLigneMod.Show()
    End Sub

#End Region

#Region " Évènement Panel Dossier en Ligne "

    ' Évènement QUAND On Presse le Boutton REFRESH

    ' Évènement Qui va mettre a jour la DataGrid
    Public Sub DELActualise()
        ' (Re)Actualise la Datagrid lorsque l'on entre dans le menu

        If (TabMenu.SelectedTab.Name = TabMenuDEL.Name And LicNom <> "Évaluation") Then
            ' Has the same body as the tab handler, but it can be called from outside. It still
            ' does nothing unless the online-folder tab is selected and the licence is not
            ' "Évaluation".
            GridDEL.Rows.Clear()
            GroupBoxDEL.Enabled = False
            ServeurStats = VerServeur("http://www.editeur.example")
            If ServeurStats = 2 Then
                Me.Enabled = False
                UnMoment.Show()
                UnMoment.Focus()
                UnMoment.Refresh()
                Fonctions.Down("http://editeur.example/TechAssist/DEL/" & LicCompagnie & "/Liste.ta", Application.StartupPath & "\System\TEMP\Liste.ta")
                If File.Exists(Application.StartupPath & "\System\TEMP\Liste.ta") Then
                    Dim ListeBon As List(Of String) = Fonctions.DecryptionFichier(Application.StartupPath & "\System\TEMP\Liste.ta")
                    File.Delete(Application.StartupPath & "\System\TEMP\Liste.ta")
                    TempNum1 = 0
                    Ligne = 0
                    While Ligne <= ListeBon.Count - 2
                        Temp = Nothing
                        TempNum1 = CDbl(ListeBon(Ligne + 3))
                        For i As Double = 0 To TempNum1 - 1
                            If i <> TempNum1 - 1 Then
                                Temp = Temp & ListeBon(Ligne + 4 + i) & vbCrLf
                            Else
                                Temp = Temp & ListeBon(Ligne + 4 + i)
                            End If
                        Next
                        GridDEL.Rows.Add(ListeBon(Ligne), ListeBon(Ligne + 1), ListeBon(Ligne + 2), Temp, "Afficher")
                        Ligne = Ligne + TempNum1
                        Ligne = Ligne + 4
                    End While

                    ' Tri et Select 1ere ligne
                    If GridDEL.Rows.Count > 0 Then
                        GridDEL.Sort(GridDEL.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                        GridDEL.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                        GridDEL.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
                        GridDEL.Rows(0).Selected = True
                    End If

                Else
                    MessageBox.Show("fichier dont exist")
                End If
                GroupBoxDEL.Enabled = True
                Threading.Thread.Sleep(600)
                UnMoment.Close()
                Me.Enabled = True
                Me.Focus()
            Else
                MessageBox.Show("Le serveur est présentement hors ligne !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If


    End Sub

    Private Sub ButtonActualise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonActualise.Click
        ' Actualiser la DataGrid
        DELActualise()
    End Sub


#End Region

#End Region

    ' Raccour clavier Recherche Bon Travail

    Private Sub TextDELRecherche_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextDELRecherche.KeyPress

        ' Enter in the search box runs the same work-order search as BoutonDELRecherche.
        If e.KeyChar = Chr(13) Then
            If (TextDELRecherche.Text <> "") Then
                For I = 0 To GridDEL.Rows.Count - 1
                    If (GridDEL.Item(0, I).Value = TextDELRecherche.Text) Then
                        GridDEL.Rows(I).Selected = True
                        GridDEL.FirstDisplayedScrollingRowIndex = I
                        Exit Sub
                    End If
                Next
                MessageBox.Show("La recherche a mené à aucun résultat !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Vous devez inscrire un bon de travail !", "Recherche", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    Private Sub GestionDeFichierCryptéToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestionDeFichierCryptéToolStripMenuItem.Click
        ' This form is closed, not hidden as with the management entries above.
        LectureFichierChiffrer.Show()
        Me.Close()
    End Sub

    Private Sub MenuConnection_Click(sender As Object, e As EventArgs) Handles MenuConnection.Click
        ' The menu caption serves as the session state: "Connection" means no session is open, and
        ' PassLogin is shown with this form disabled.
        If MenuConnection.Text = "Connection" Then
            Me.Enabled = False
            PassLogin.Show()
        Else
            'Fermeture de la session : on cache les menus que la connection a dévérouillé
            For Each Menu As ToolStripMenuItem In {MenuMessageDesDirecteurs, ParamêtreTechAssistToolStripMenuItem, GestionDeLicenseToolStripMenuItem, MenuGestionBD, MenuExport, GestionDesComptesDeMessagerieToolStripMenuItem, GestionDeFichierCryptéToolStripMenuItem}
                ' Each item unlocked by login is both disabled and hidden, so neither a click nor
                ' a shortcut reaches it after logout.
                Menu.Enabled = False
                Menu.Visible = False
            Next
            MenuConnection.Text = "Connection"
            ' Resetting ADMIN to 0 together with the caption returns the shared state to its
            ' logged-out values.
            ADMIN = 0
        End If
    End Sub

    Private Sub ParamêtreTechAssistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParamêtreTechAssistToolStripMenuItem.Click
        Me.Enabled = False
        Paramêtre.Show()
    End Sub

    Private Sub MenuMessageTechAssit_Click(sender As Object, e As EventArgs) Handles MenuMessageTechAssit.Click
        Me.Enabled = False
        MessageTechAssist.Show()
    End Sub

    Private Sub EnrégistrerTechAssistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrégistrerTechAssistToolStripMenuItem.Click
        Me.Enabled = False
        LicenseEnr.Show()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenseToolStripMenuItem.Click
        Me.Enabled = False
        LicenseInfo.Show()
    End Sub

    Private Sub ÀProposToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÀProposToolStripMenuItem.Click
        ' Both version strings come from the shared VersionTA and VersionBD fields.
        MessageBox.Show("TechAssist" & vbNewLine & "Version : " & VersionTA & vbNewLine & "Base de données Version : " & VersionBD, "À propos", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub AbréviationsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AbréviationsToolStripMenuItem1.Click
        Abreviation.Show()
        Me.Close()
    End Sub

    Private Sub ButtonTTPHome_Click(sender As Object, e As EventArgs) Handles ButtonTTPHome.Click
        WebTTP.Navigate("http://editeur.example/TechAssist/SoutienWeb/")
    End Sub

    Private Sub ButtonTTPBack_Click(sender As Object, e As EventArgs) Handles ButtonTTPBack.Click
        WebTTP.GoBack()
    End Sub

    Private Sub ButtonTTPNext_Click(sender As Object, e As EventArgs) Handles ButtonTTPNext.Click
        WebTTP.GoForward()
    End Sub

    Private Sub ButtonTTPActualise_Click(sender As Object, e As EventArgs) Handles ButtonTTPActualise.Click
        WebTTP.Refresh()
    End Sub

    Private Sub ButtonTTPPrint_Click(sender As Object, e As EventArgs) Handles ButtonTTPPrint.Click
        WebTTP.ShowPrintDialog()
    End Sub

    Private Sub WebTTP_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebTTP.ProgressChanged
        ' The browser reports progress as Long values, so CInt narrows them for the ProgressBar.
        Dim _
        progress As Integer = CInt(e.CurrentProgress),
        maxProgress As Integer = CInt(e.MaximumProgress)

        ' A maximum of 0 only resets the bar, so Maximum is never set to zero.
        If maxProgress = 0 Then
            TTPProgress.Value = 0
        Else
            ' On Error Resume Next covers the rest of the handler, so an exception from setting
            ' Maximum or Value is skipped and the previous bar state stays.
            On Error Resume Next
            TTPProgress.Maximum = maxProgress
            ' A progress above the maximum shows a full bar; negative values are never written.
            If progress > maxProgress Then
                progress = maxProgress
            End If
            If Not (progress < 0) Then
                TTPProgress.Value = progress
            End If
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposes the designer's component container only on explicit disposal. The Finally
            ' block makes sure the base Form cleanup still runs if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
