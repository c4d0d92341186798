''' <summary>
''' Windows form for managing license keys grouped by company: it lists companies, lists each
''' company's licenses, and shows, creates, edits, reactivates, renews or deletes one license. Every
''' operation goes through local copies under System\Temp: remote files are fetched there with Down,
''' parsed line by line into the text boxes, then edited there and pushed with UpFichier. Further
''' remote calls go to CreeDossier, SuppFichier, SuppDossier and ChangeDossier. Handlers share state
''' through GesLicType (0 idle, 1 adding, 2 editing), GesLicDure, GesLicRenew, GesLicDateExp,
''' GesLicExpiration and the scratch variable Temp. The usual order is the ListLoading timer, then a
''' company click, then a license click; the add and edit menus set the mode that
''' EnrégistrerToolStripMenuItem acts on, and closing the form deletes the temp files and shows
''' TechAssist again.
''' </summary>
Public Class LicenseGes

#Region "Declatation Variables"

    ''' <summary>
    ''' Digits accepted by TextJoursActivation_KeyPress; any other key except backspace is
    ''' discarded, so the activation day count typed for a new key contains only digits.
    ''' </summary>
    Dim ClavierNum As Char() = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
    Dim ClavierSpace As Char() = {" "}

#End Region

#Region "Tirage aléatoire"

    'Tire un nombre entre 0 et Max - 1 à l'aide d'un générateur cryptographique
    Private Shared Function TirageAleatoire(ByVal Max As Integer) As Integer
        ' Four random bytes are read as an unsigned 32-bit value and reduced modulo Max, giving a
        ' result from 0 to Max - 1; for example a value of 1234567 with Max 10 returns 7. Max must
        ' be positive: Mod by zero throws DivideByZeroException, and CUInt cannot convert a
        ' negative Max.
        Dim Octets(3) As Byte
        ' The Using block creates and disposes a generator on each call, so nothing is kept
        ' between draws.
        Using Generateur As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Generateur.GetBytes(Octets)
        End Using
        Return CInt(BitConverter.ToUInt32(Octets, 0) Mod CUInt(Max))
    End Function

#End Region

#Region "Form Chargement"

    ''' <summary>
    ''' One-shot startup handler driven by the ListLoading timer: it empties and locks the detail
    ''' fields, checks the server, fills ListCompagnie from CompagnieList.ta, and then disables the
    ''' timer so the load runs only once.
    ''' </summary>
    Private Sub ListLoading_Tick(sender As Object, e As EventArgs) Handles ListLoading.Tick

        'Permet d'afficher un message napas annoncer le chargement du programme
        UnMoment.Show()
        ' Refresh makes the wait form paint now, because the calls that follow run on the UI
        ' thread and no paint messages are processed until this handler returns.
        UnMoment.Refresh()
        ' ServeurStats holds the result of VerServeur; only the value 2 is treated as connected
        ' below, and any other value shows the unavailable status.
        ServeurStats = VerServeur("http://serveur.example/")
        ' The fields are emptied and locked so nothing from an earlier display stays visible or
        ' editable before a company is chosen.
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextMail.Text = ""
        TextMail.ReadOnly = True
        TextMail.BackColor = Color.White
        TextJoursActivation.Text = ""
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White
        ComboTypeCompte.Text = ""
        ComboTypeCompte.Enabled = False
        ComboTypeCompte.BackColor = Color.White
        TextCompagnie.Text = ""
        TextLicense.Text = ""
        TextCreation.Text = ""
        TextJoursRestant.Text = ""
        TextDateActivation.Text = ""

        If ServeurStats = 2 Then

            ToolStripStatus.Text = "Connecté au serveur !"

            'Télécharge sur le serveur la liste des CVS
            Down("http://serveur.example/TechAssist/License/CompagnieList.ta", Application.StartupPath & "\System\Temp\CompagnieList.ta")

            ' The list is rebuilt only when the local copy exists after Down; otherwise
            ' ListCompagnie keeps whatever it already held.
            If System.IO.File.Exists(Application.StartupPath & "\System\Temp\CompagnieList.ta") = True Then

                ' Cleared first so a second load does not duplicate company names.
                ListCompagnie.Items.Clear()

                Dim FILENAME As String
                Dim FILELAI As String()
                Dim FILEBLA As Integer
                FILENAME = Application.StartupPath & "\System\Temp\CompagnieList.ta"
                FILELAI = System.IO.File.ReadAllLines(FILENAME)
                ' Each line of CompagnieList.ta becomes one company entry; an empty file gives -1
                ' here and the loop does not run.
                FILEBLA = FILELAI.Count - 1

                For I = 0 To FILEBLA
                    ListCompagnie.Items.Add(FILELAI(I))
                Next

            End If

        Else
            ToolStripStatus.Text = "Connection au serveur indisponible !"
        End If

        ' Disabling the timer keeps this handler from firing again; ListCompagnie_Click also sets
        ' it to False.
        ListLoading.Enabled = False
        UnMoment.Close()
        Me.Focus()

    End Sub

#End Region

#Region "Sélection liste licens"

    Private Sub ListLicense_Click(sender As Object, e As EventArgs) Handles ListLicense.Click

        ' Fields are cleared before the selection is tested, so a click that selects nothing still
        ' leaves a blank, locked form.
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextMail.Text = ""
        TextMail.ReadOnly = True
        TextMail.BackColor = Color.White
        TextJoursActivation.Text = ""
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White
        TextCompagnie.Text = ""
        TextLicense.Text = ""
        TextCreation.Text = ""
        TextJoursRestant.Text = ""
        TextDateActivation.Text = ""
        ComboTypeCompte.Text = ""
        ComboTypeCompte.Enabled = False
        ComboTypeCompte.BackColor = Color.White

        ' Nothing is fetched when no license is selected.
        If Not ListLicense.SelectedItem = Nothing Then

            UnMoment.Show()
            UnMoment.Refresh()

            'Créer des variables pour conteir le nom de l'élement sélectionner
            Dim Ltxt As String
            Dim Ctxt As String
            ' The remote path is company/license, so both selections are needed;
            ' ListCompagnie.SelectedItem must not be Nothing here or ToString throws.
            Ltxt = ListLicense.SelectedItem.ToString
            Ctxt = ListCompagnie.SelectedItem.ToString

            Dim FILENAME As String
            Dim FILENAMEBIS As String

            'télécharge les fichiers de données du serveur
            Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LicenseInfo.ta", Application.StartupPath & "\System\Temp\LicenseInfo.ta")
            Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LicenseAct.ta", Application.StartupPath & "\System\Temp\LicenseAct.ta")
            Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LICRN.ta", Application.StartupPath & "\System\Temp\LICRN.ta")

            'Verifie le bon téléchargement des fichiers
            If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") = True Then
                If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") = True Then

                    'créer des tableaux pour recevoir le contenu des fichiers
                    Dim FILELAI As String()
                    Dim FILELAIBIS As String()
                    Dim FILELAITRI As String()
                    FILENAME = Application.StartupPath & "\System\Temp\LicenseInfo.ta"
                    FILENAMEBIS = Application.StartupPath & "\System\Temp\LICRN.ta"
                    FILELAI = System.IO.File.ReadAllLines(FILENAME)
                    FILELAIBIS = System.IO.File.ReadAllLines(FILENAMEBIS)
                    FILELAITRI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseAct.ta")

                    ' GesLicRenew keeps the renewal code 0, 1 or 2 for the display below and for
                    ' later handlers.
                    GesLicRenew = FILELAIBIS(0)

                    'remet les informations dans les zones de textes
                    TextLicense.Text = FILELAI(0)
                    TextUser.Text = FILELAI(1)
                    TextCompagnie.Text = FILELAI(2)
                    TextMail.Text = FILELAI(3)

                    ' Account type is stored as a code: 0 Utilisateur, 1 Administrateur, 2 Super
                    ' Administrateur; any other value leaves the combo empty.
                    If FILELAI(4) = "0" Then
                        ComboTypeCompte.Text = "Utilisateur"
                    ElseIf FILELAI(4) = "1" Then
                        ComboTypeCompte.Text = "Administrateur"
                    ElseIf FILELAI(4) = "2" Then
                        ComboTypeCompte.Text = "Super Administrateur"
                    End If

                    ' A first line of 0 in LicenseAct.ta means the license was never activated;
                    ' any other value is shown as the activation date.
                    If Not FILELAITRI(0) = "0" Then
                        TextDateActivation.Text = FILELAITRI(0)
                    Else
                        TextDateActivation.Text = "Non activé"
                    End If

                    'Indique le nombre de jour d'activation
                    Temp = FILELAI(0).Substring(8, 3)
                    ' Characters 8 to 10 of the key hold the day count as three digits written
                    ' backwards; a 45-day license stores 540, and StrReverse turns it back into
                    ' 045.
                    GesLicDure = StrReverse(Temp)

                    If Not FILELAITRI(0) = "0" Then
                        'Calcule de la date d'expiration
                        Dim SIZE As String()
                        Dim LIMIT As String() = {"-"}
                        ' The activation date is split on '-' as day-month-year, so part 2 is the
                        ' year, part 1 the month and part 0 the day; any other layout makes the
                        ' DateTime constructor fail.
                        SIZE = TextDateActivation.Text.Split(LIMIT, StringSplitOptions.None)
                        Dim ActiveExp As New DateTime(SIZE(2), SIZE(1), SIZE(0))
                        ' Expiration is activation plus the duration plus one day; a 45-day
                        ' license activated on day D expires on day D + 46.
                        GesLicDateExp = ActiveExp.AddDays(GesLicDure + 1)
                        'calcule du nombre de jours restant
                        GesLicExpiration = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp)
                        If GesLicExpiration <= 0 Then
                            ' A zero or negative count is shown as 0, so an expired license never
                            ' displays a negative remainder.
                            TextJoursRestant.Text = "0 / Expiration le : " & GesLicDateExp.ToString("dd-MM-yyyy")
                        Else
                            TextJoursRestant.Text = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp) & " / Expiration le : " & GesLicDateExp.ToString("dd-MM-yyyy")
                        End If
                    Else
                        ' Before activation no expiration date exists, so the full duration is
                        ' shown as remaining.
                        TextJoursRestant.Text = GesLicDure & " / Expiration le : N / D "
                    End If

                    'Analise l'état des renouvellements
                    If GesLicRenew = "0" Then
                        TextRenouvellement.Text = "Pas de demmande de renouvellement"
                    ElseIf GesLicRenew = "1" Then
                        TextRenouvellement.Text = "Demmande de renouvellement envoyé"
                    ElseIf GesLicRenew = "2" Then
                        TextRenouvellement.Text = "Renouvellement autorisé"
                    End If

                    'Remet le nombre de jour en textebox
                    TextJoursActivation.Text = GesLicDure
                    ' The creation date is rebuilt from four reversed pairs in the key: positions
                    ' 3-4 day, 15-16 month, 6-7 first two year digits and 21-22 last two, joined
                    ' as dd-MM-yyyy; a stored day pair 52 reads back as 25.
                    TextCreation.Text = StrReverse(TextLicense.Text.Substring(3, 2)) & "-" & StrReverse(TextLicense.Text.Substring(15, 2)) & "-" & StrReverse(TextLicense.Text.Substring(6, 2)) & StrReverse(TextLicense.Text.Substring(21, 2))

                    ' Delete, renew and reactivate become available only once a license is shown,
                    ' since all three act on the selected entry.
                    SupprimerToolStripMenuItem.Enabled = True

                    AutoriséUnRenouvellementToolStripMenuItem.Enabled = True
                    RéactiverToolStripMenuItem.Enabled = True

                Else
                    MessageBox.Show("Impossible de charger les données !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            UnMoment.Close()
            Me.Focus()
        End If
    End Sub

#End Region

#Region "Fermeture form"

    ''' <summary>
    ''' Removes each temp file this form may have written, so the next opening starts from fresh
    ''' copies, then brings the TechAssist form back.
    ''' </summary>
    Private Sub LicenseGes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\LicenseList.ta")
        End If

        If IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\LicenseAct.ta")
        End If

        If IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
        End If

        If IO.File.Exists(Application.StartupPath & "\System\Temp\LICRN.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\LICRN.ta")
        End If

        If IO.File.Exists(Application.StartupPath & "\System\Temp\CompagnieList.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\CompagnieList.ta")
        End If

        If IO.File.Exists(Application.StartupPath & "\System\Temp\Compagnie.ta") = True Then
            IO.File.Delete(Application.StartupPath & "\System\Temp\Compagnie.ta")
        End If

        TechAssist.Show()

    End Sub

#End Region

#Region "Ajout d'une license"

    ''' <summary>
    ''' Switches to add mode (GesLicType 1): user, mail, day count and account type become editable
    ''' on a yellow background, and only the save and reset menus stay enabled. A company must be
    ''' selected, because its name is read straight from ListCompagnie.
    ''' </summary>
    Private Sub AjouterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjouterToolStripMenuItem.Click

        'Changement de mode d'application
        GesLicType = 1

        'modification de l'état des menus
        RéinitialiserToolStripMenuItem.Enabled = True
        EnrégistrerToolStripMenuItem.Enabled = True
        SupprimerToolStripMenuItem.Enabled = False
        AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
        RéactiverToolStripMenuItem.Enabled = False

        'Modification des champs de textes pour permet l'ajout d'une license
        TextUser.Text = ""
        TextUser.ReadOnly = False
        TextUser.BackColor = Color.LightYellow
        TextMail.Text = ""
        TextMail.ReadOnly = False
        TextMail.BackColor = Color.LightYellow
        TextJoursActivation.Text = ""
        TextJoursActivation.ReadOnly = False
        TextJoursActivation.BackColor = Color.LightYellow
        ComboTypeCompte.Text = "Utilisateur"
        ComboTypeCompte.Enabled = True
        ComboTypeCompte.BackColor = Color.LightYellow
        TextCompagnie.Text = ListCompagnie.SelectedItem.ToString
        TextLicense.Text = ""
        TextCreation.Text = ""
        TextJoursRestant.Text = ""
        TextDateActivation.Text = ""
        TextRenouvellement.Text = ""

    End Sub


#End Region

#Region "Modif d'une license"

    'Modif d'une license
    Private Sub ModifierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierToolStripMenuItem.Click

        'Changement de mode d'application
        GesLicType = 2

        'modification de l'état des menus
        EnrégistrerToolStripMenuItem.Enabled = True
        RéinitialiserToolStripMenuItem.Enabled = True
        ' Actions that need a saved license are disabled until saving or resetting ends the edit.
        SupprimerToolStripMenuItem.Enabled = False
        AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
        RéactiverToolStripMenuItem.Enabled = False

        'Modification des champs de textes pour permet l'ajout d'une license
        TextUser.ReadOnly = False
        TextUser.BackColor = Color.LightYellow
        TextMail.ReadOnly = False
        TextMail.BackColor = Color.LightYellow
        ComboTypeCompte.Enabled = True
        ComboTypeCompte.BackColor = Color.LightYellow
        ' The day count stays read-only in edit mode because it is encoded in the key, and the
        ' mode 2 save writes the existing key back unchanged.
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White

    End Sub

#End Region

#Region "Réinitialiser la license (retour en date de la license"

    ''' <summary>
    ''' Resets an expired license to the not-activated state by writing 0 to its LicenseAct.ta,
    ''' uploading it and reloading the license files into the form. While GesLicExpiration is still
    ''' positive the request is refused with a warning.
    ''' </summary>
    Private Sub RéactiverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RéactiverToolStripMenuItem.Click

        'changement des variables de mode d'application 
        GesLicType = 0

        'modification des menus
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextMail.ReadOnly = True
        TextMail.BackColor = Color.White
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White

        'Vérifie si la license peut être réactiver
        If GesLicExpiration <= 0 Then

            ' Message holds the clicked button and only Yes proceeds; the wait form opens before
            ' that test and is closed after it in both cases.
            Message = MessageBox.Show("Êtes-vous certains de vouloir réactiver la clef de license " & TextLicense.Text & " pour le même nombre de jour ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            UnMoment.Show()
            UnMoment.Refresh()

            If Message = MsgBoxResult.Yes Then

                'sauvegarde dans des variables de l'élément à modifier dans l'application ainsi que son parent
                Dim Ltxt As String
                ' Key and company are read before any field changes, since together they form the
                ' remote path company/key.
                Ltxt = ListLicense.SelectedItem.ToString
                Dim Ctxt As String
                Ctxt = TextCompagnie.Text

                'création du StreamWriter qui servira pour l'écriture
                Dim Write As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseAct.ta")

                'Change la valeur du fichier du serveur
                Write.WriteLine("0")
                ' The writer is closed before UpFichier so the single 0 line is flushed to disk
                ' first.
                Write.Close()

                ' After the upload the same files are fetched back, so the form shows the remote
                ' copies rather than the local edit.
                UpFichier(Application.StartupPath & "\System\Temp\LicenseAct.ta", "ftp://serveur.example/License/" & Ctxt & "/" & Ltxt & "/LicenseAct.ta")

                'télécharge les fichiers de données du serveur
                Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LicenseInfo.ta", Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LicenseAct.ta", Application.StartupPath & "\System\Temp\LicenseAct.ta")

                'Vérifie que les fichier soit bien télécharger
                If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") = True Then
                    If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") = True Then

                        'crée des variables qui recevront le contenu des fichiers
                        Dim FILELAI As String()
                        Dim FILELAITRI As String()
                        FILELAI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                        FILELAITRI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseAct.ta")

                        'remet les informations dans les zones de textes
                        TextLicense.Text = FILELAI(0)
                        TextUser.Text = FILELAI(1)
                        TextCompagnie.Text = FILELAI(2)
                        TextMail.Text = FILELAI(3)

                        ' Same rule as in ListLicense_Click: 0 means not activated, otherwise the
                        ' line is the activation date.
                        If Not FILELAITRI(0) = "0" Then
                            TextDateActivation.Text = FILELAITRI(0)
                        Else
                            TextDateActivation.Text = "Non activé"
                        End If

                        'Indique le nombre de jour d'activation
                        Temp = FILELAI(0).Substring(8, 3)
                        GesLicDure = StrReverse(Temp)

                        'Caluler la date d'expiration
                        If Not FILELAITRI(0) = "0" Then
                            'Calcule de la date d'expiration
                            Dim SIZE As String()
                            Dim LIMIT As String() = {"-"}
                            SIZE = TextDateActivation.Text.Split(LIMIT, StringSplitOptions.None)
                            ' Same day-month-year split and duration + 1 rule as in
                            ' ListLicense_Click.
                            Dim ActiveExp As New DateTime(SIZE(2), SIZE(1), SIZE(0))
                            GesLicDateExp = ActiveExp.AddDays(GesLicDure + 1)
                            'calcule du nombre de jours restant
                            GesLicExpiration = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp)
                            If GesLicExpiration <= 0 Then
                                TextJoursRestant.Text = "0 / Expiration le : " & GesLicDateExp
                            Else
                                TextJoursRestant.Text = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp) & " / Expiration le : " & GesLicDateExp
                            End If
                        Else
                            TextJoursRestant.Text = GesLicDure & " / Expiration le : N / D "
                        End If

                        'Remet le nombre de jour en textebox
                        TextJoursActivation.Text = GesLicDure
                        TextCreation.Text = StrReverse(TextLicense.Text.Substring(3, 2)) & "-" & StrReverse(TextLicense.Text.Substring(15, 2)) & "-" & StrReverse(TextLicense.Text.Substring(6, 2)) & StrReverse(TextLicense.Text.Substring(21, 2))

                        'modification des labels et menus
                        SupprimerToolStripMenuItem.Enabled = True

                        ' Renewal and reactivation are turned off after a reset, leaving deletion
                        ' as the only license action.
                        AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
                        RéactiverToolStripMenuItem.Enabled = False

                    End If
                End If
            Else
                'Permet l'annulation de l'action
            End If

            UnMoment.Close()
            Me.Focus()

        Else

            'Message oubien de réactivation
            MessageBox.Show("Cette license est déjà active !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If


    End Sub

#End Region

#Region "Suppression d'une license"

    ''' <summary>
    ''' Deletes the shown license, allowed only when it is not activated or GesLicExpiration is zero
    ''' or less; otherwise a warning explains that an active license cannot be deleted.
    ''' </summary>
    Private Sub SupprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerToolStripMenuItem.Click


        If TextDateActivation.Text = "Non activé" Or GesLicExpiration <= 0 Then

            'Demande à l'utilisateur de conformer la suppression
            Message = MessageBox.Show("Êtes-vous certains de vouloir éffacer la license " & TextLicense.Text & " ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = MsgBoxResult.Yes Then

                'Créer une variables de sauvegarde pour conserver le nom de la license à effacer
                UnMoment.Show()
                UnMoment.Refresh()
                Dim CL As String
                Dim CC As String
                ' Key and company are copied to CL and CC before the fields are cleared, because
                ' the remote paths below are built after the reset.
                CL = TextLicense.Text
                CC = TextCompagnie.Text

                'réinitialisation de la page
                TextUser.Text = ""
                TextUser.ReadOnly = True
                TextUser.BackColor = Color.White
                TextMail.Text = ""
                TextMail.ReadOnly = True
                TextMail.BackColor = Color.White
                TextJoursActivation.Text = ""
                TextJoursActivation.ReadOnly = True
                TextJoursActivation.BackColor = Color.White
                ComboTypeCompte.Text = ""
                ComboTypeCompte.Enabled = False
                ComboTypeCompte.BackColor = Color.White
                TextCompagnie.Text = ""
                TextLicense.Text = ""
                TextCreation.Text = ""
                TextJoursRestant.Text = ""
                TextDateActivation.Text = ""

                RéinitialiserToolStripMenuItem.Enabled = False
                SupprimerToolStripMenuItem.Enabled = False

                AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
                RéactiverToolStripMenuItem.Enabled = False

                'Supprimer l'élement de la liste puis créer et charge une list actualiser
                ListLicense.Items.Remove(ListLicense.SelectedItem)

                'Création du StreamWriter
                Dim LicenseList As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseList.ta")

                'écriture dans le Streamwriter du contenue de la liste
                For Each element As Object In ListLicense.Items
                    ' Each remaining item is written as one line, the one-key-per-line format that
                    ' ListCompagnie_Click reads.
                    LicenseList.WriteLine(element)
                Next

                'Fermeture Du Streamwriter
                LicenseList.Close()

                ' The list is uploaded first; then the three files inside the license folder are
                ' deleted before SuppDossier is called on that folder.
                UpFichier(Application.StartupPath & "\System\Temp\LicenseList.ta", "ftp://serveur.example/License/" & CC & "/LicenseList.ta")
                SuppFichier("ftp://serveur.example/License/" & CC & "/" & CL & "/LicenseAct.ta")
                SuppFichier("ftp://serveur.example/License/" & CC & "/" & CL & "/LicenseInfo.ta")
                SuppFichier("ftp://serveur.example/License/" & CC & "/" & CL & "/LICRN.ta")
                SuppDossier("ftp://serveur.example/License/" & CC & "/" & CL)
                UnMoment.Close()
                Me.Focus()

            Else
                'Permet d'annuller la demande de suppression
            End If
        Else
            'Message indiquant qu'il est impossible d'effacer la license
            MessageBox.Show("Impossible d'éffacer cette license car elle est active !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

#End Region

#Region "Enregistrement d'une license"

    ''' <summary>
    ''' Saves the pending change according to GesLicType. In mode 1 it builds a new key, writes and
    ''' uploads four files, then reloads the list and the new license; in mode 2 it rewrites only
    ''' LicenseInfo.ta for the selected key. With GesLicType 0 neither branch runs.
    ''' </summary>
    Private Sub EnrégistrerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrégistrerToolStripMenuItem.Click

        UnMoment.Show()
        UnMoment.Refresh()

        'Créer les listes des lettres et chiffres que l'on tire au hazart pour la création de la clefs
        If GesLicType = 1 Then

            'Variables
            Dim LName As String
            Dim CName As String

            'Création du nom de la compagnie

            CName = TextCompagnie.Text

            'Création du nom de la license
            Temp = TextUser.Text
            Temp = Temp.Replace(" ", "")
            ' The key starts with the first non-space character of the user name in upper case,
            ' then the first two non-space characters of the company; fewer characters than that
            ' make Substring throw.
            LName = Temp.Substring(0, 1).ToUpper

            Temp = TextCompagnie.Text
            Temp = Temp.Replace(" ", "")
            LName = LName & Temp.Substring(0, 2).ToUpper

            ' The day of the month is padded to two digits and reversed: day 7 gives 07 then 70,
            ' day 25 gives 52.
            If Date.Now.Day.ToString.Count = 1 Then
                LName = LName & StrReverse("0" & Date.Now.Day.ToString) & "-"
            Else
                LName = LName & StrReverse(Date.Now.Day.ToString) & "-"
            End If

            ' Then the first two digits of the year, reversed, at positions 6-7.
            LName = LName & StrReverse(Date.Now.Year.ToString.Substring(0, 2))

            ' The day count is padded to three digits and reversed, matching the Substring(8, 3)
            ' read-back: 5 gives 005 then 500, 45 gives 045 then 540.
            If TextJoursActivation.Text.Count = 1 Then
                LName = LName & StrReverse("00" & TextJoursActivation.Text) & "-"
            ElseIf TextJoursActivation.Text.Count = 2 Then
                LName = LName & StrReverse("0" & TextJoursActivation.Text) & "-"
            ElseIf TextJoursActivation.Text.Count = 3 Then
                LName = LName & StrReverse(TextJoursActivation.Text) & "-"
            End If

            ' Three letters drawn from this list with TirageAleatoire(9), which returns indices 0
            ' to 8, fill key positions 12 to 14.
            Dim ListLettres As New List(Of String)
            ListLettres.Add("A")
            ListLettres.Add("B")
            ListLettres.Add("C")
            ListLettres.Add("D")
            ListLettres.Add("E")
            ListLettres.Add("F")
            ListLettres.Add("G")
            ListLettres.Add("G")
            ListLettres.Add("I")
            ListLettres.Add("J")
            LName = LName & ListLettres(TirageAleatoire(9)) & ListLettres(TirageAleatoire(9)) & ListLettres(TirageAleatoire(9))

            ' Month padded to two digits and reversed at positions 15-16; month 3 gives 03 then
            ' 30.
            If Date.Now.Month.ToString.Count = 1 Then
                LName = LName & StrReverse("0" & Date.Now.Month.ToString) & "-"
            Else
                LName = LName & StrReverse(Date.Now.Month.ToString) & "-"
            End If

            ' Three random digits, then the last two year digits reversed, complete a 23-character
            ' key: initial, two company letters, day, '-', first year digits, days, '-', three
            ' letters, month, '-', three digits, last year digits. Each read-back in this file
            ' relies on these exact offsets.
            LName = LName & TirageAleatoire(10) & TirageAleatoire(10) & TirageAleatoire(10)
            LName = LName & StrReverse(Date.Now.Year.ToString.Substring(2, 2))

            ' The new key goes to the top of the list, so the rewritten LicenseList.ta lists it
            ' first.
            ListLicense.Items.Insert(0, LName)

            'Création du StreamWriter
            Dim LicenseList As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseList.ta")

            'écriture dans le Streamwriter du contenue de la liste
            For Each element As Object In ListLicense.Items
                LicenseList.WriteLine(element)
            Next

            'Fermeture Du Streamwriter
            LicenseList.Close()

            ' A new license starts with 0 in LicenseAct.ta (not activated) and in LICRN.ta (no
            ' renewal request).
            Dim LicenseAct As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseAct.ta")
            LicenseAct.WriteLine("0")
            LicenseAct.Close()

            Dim LICRN As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LICRN.ta")
            LICRN.WriteLine("0")
            LICRN.Close()

            ' Lines follow the order read back elsewhere: key, user, company, mail, account type
            ' code.
            Dim LicenseInfo As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
            LicenseInfo.WriteLine(LName)
            LicenseInfo.WriteLine(TextUser.Text)
            LicenseInfo.WriteLine(TextCompagnie.Text)
            LicenseInfo.WriteLine(TextMail.Text)
            ' The combo label is turned back into the 0/1/2 code that ListLicense_Click maps to
            ' these same labels.
            If ComboTypeCompte.Text = "Utilisateur" Then
                LicenseInfo.WriteLine("0")
            ElseIf ComboTypeCompte.Text = "Administrateur" Then
                LicenseInfo.WriteLine("1")
            ElseIf ComboTypeCompte.Text = "Super Administrateur" Then
                LicenseInfo.WriteLine("2")
            End If
            LicenseInfo.Close()

            ' The license folder is created before the uploads whose targets lie inside it.
            CreeDossier("ftp://serveur.example/License/" & CName & "/", LName)

            UpFichier(Application.StartupPath & "\System\Temp\LicenseList.ta", "ftp://serveur.example/License/" & CName & "/LicenseList.ta")
            UpFichier(Application.StartupPath & "\System\Temp\LicenseAct.ta", "ftp://serveur.example/License/" & CName & "/" & LName & "/LicenseAct.ta")
            UpFichier(Application.StartupPath & "\System\Temp\LicenseInfo.ta", "ftp://serveur.example/License/" & CName & "/" & LName & "/LicenseInfo.ta")
            UpFichier(Application.StartupPath & "\System\Temp\LICRN.ta", "ftp://serveur.example/License/" & CName & "/" & LName & "/LICRN.ta")

            ' The list is cleared and rebuilt from the server copy of LicenseList.ta instead of
            ' being kept from the local insert.
            ListLicense.Items.Clear()
            Down("http://serveur.example/TechAssist/License/" & CName & "/LicenseList.ta", Application.StartupPath & "\System\Temp\LicenseList.ta")

            If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") = True Then

                Dim FILELAI As String()
                Dim FILEBLA As Integer

                FILELAI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseList.ta")
                FILEBLA = FILELAI.Count - 1

                For i = 0 To FILEBLA
                    ListLicense.Items.Add(FILELAI(i))
                Next

            End If

            TextUser.Text = ""
            TextUser.ReadOnly = True
            TextUser.BackColor = Color.White
            TextMail.Text = ""
            TextMail.ReadOnly = True
            TextMail.BackColor = Color.White
            TextJoursActivation.Text = ""
            TextJoursActivation.ReadOnly = True
            TextJoursActivation.BackColor = Color.White
            ComboTypeCompte.Text = ""
            ComboTypeCompte.Enabled = False
            ComboTypeCompte.BackColor = Color.White
            TextCompagnie.Text = ""
            TextLicense.Text = ""
            TextCreation.Text = ""
            TextJoursRestant.Text = ""
            TextDateActivation.Text = ""

            ' The new key is selected, then its files are fetched and parsed as in
            ' ListLicense_Click, so the form shows the license as stored remotely.
            ListLicense.SelectedItem = LName

            Down("http://serveur.example/TechAssist/License/" & CName & "/" & LName & "/LicenseInfo.ta", Application.StartupPath & "\System\Temp\LicenseInfo.ta")
            Down("http://serveur.example/TechAssist/License/" & CName & "/" & LName & "/LicenseAct.ta", Application.StartupPath & "\System\Temp\LicenseAct.ta")
            Down("http://serveur.example/TechAssist/License/" & CName & "/" & LName & "/LICRN.ta", Application.StartupPath & "\System\Temp\LICRN.ta")

            'Verifie le bon téléchargement des fichiers
            If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseInfo.ta") = True Then
                If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseAct.ta") = True Then

                    'créer des tableaux pour recevoir le contenu des fichiers
                    Dim FILELAI As String()
                    Dim FILELAIBIS As String()
                    Dim FILELAITRI As String()
                    FILELAI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseInfo.ta")
                    FILELAITRI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LicenseAct.ta")
                    FILELAIBIS = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\LICRN.ta")

                    GesLicRenew = FILELAIBIS(0)

                    'remet les informations dans les zones de textes
                    TextLicense.Text = FILELAI(0)
                    TextUser.Text = FILELAI(1)
                    TextCompagnie.Text = FILELAI(2)
                    TextMail.Text = FILELAI(3)

                    If FILELAI(4) = "0" Then
                        ComboTypeCompte.Text = "Utilisateur"
                    ElseIf FILELAI(4) = "1" Then
                        ComboTypeCompte.Text = "Administrateur"
                    ElseIf FILELAI(4) = "2" Then
                        ComboTypeCompte.Text = "Super Administrateur"
                    End If

                    If Not FILELAITRI(0) = "0" Then
                        TextDateActivation.Text = FILELAITRI(0)
                    Else
                        TextDateActivation.Text = "Non activé"
                    End If

                    'Indique le nombre de jour d'activation
                    Temp = FILELAI(0).Substring(8, 3)
                    GesLicDure = StrReverse(Temp)

                    If Not FILELAITRI(0) = "0" Then
                        'Calcule de la date d'expiration
                        Dim SIZE As String()
                        Dim LIMIT As String() = {"-"}
                        SIZE = TextDateActivation.Text.Split(LIMIT, StringSplitOptions.None)
                        Dim ActiveExp As New DateTime(SIZE(2), SIZE(1), SIZE(0))
                        GesLicDateExp = ActiveExp.AddDays(GesLicDure + 1)
                        'calcule du nombre de jours restant
                        GesLicExpiration = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp)
                        If GesLicExpiration <= 0 Then
                            TextJoursRestant.Text = "0 / Expiration le : " & GesLicDateExp
                        Else
                            TextJoursRestant.Text = DateDiff(DateInterval.Day, Date.Now, GesLicDateExp) & " / Expiration le : " & GesLicDateExp
                        End If
                    Else
                        TextJoursRestant.Text = GesLicDure & " / Expiration le : N / D "
                    End If

                    If GesLicRenew = "0" Then
                        TextRenouvellement.Text = "Pas de demmande de renouvellement"
                    ElseIf GesLicRenew = "1" Then
                        TextRenouvellement.Text = "Demmande de renouvellement envoyé"
                    ElseIf GesLicRenew = "2" Then
                        TextRenouvellement.Text = "Renouvellement autorisé"
                    End If

                    'Remet le nombre de jour en textebox
                    TextJoursActivation.Text = GesLicDure
                    TextCreation.Text = StrReverse(TextLicense.Text.Substring(3, 2)) & "-" & StrReverse(TextLicense.Text.Substring(15, 2)) & "-" & StrReverse(TextLicense.Text.Substring(6, 2)) & StrReverse(TextLicense.Text.Substring(21, 2))

                    SupprimerToolStripMenuItem.Enabled = True

                    AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
                    RéactiverToolStripMenuItem.Enabled = False

                End If
            End If

            ' Back to idle mode; the license menus stay disabled until another license is clicked.
            GesLicType = 0

            EnrégistrerToolStripMenuItem.Enabled = False
            RéinitialiserToolStripMenuItem.Enabled = False
            SupprimerToolStripMenuItem.Enabled = False

            AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
            RéactiverToolStripMenuItem.Enabled = False

            UnMoment.Close()
            Me.Focus()

            'Message de confirmation de création de la license
            MessageBox.Show("La license " & LName & " à été créé avec succes !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf GesLicType = 2 Then

            Dim Ltxt As String
            Dim Ctxt As String

            Ltxt = ListLicense.SelectedItem.ToString
            Ctxt = ListCompagnie.SelectedItem.ToString

            'Création du StreamWriter
            Dim LicenseInfo As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\LicenseInfo.ta")

            'écriture dans le Streamwriter du contenue de la liste
            LicenseInfo.WriteLine(Ltxt)
            LicenseInfo.WriteLine(TextUser.Text)
            LicenseInfo.WriteLine(TextCompagnie.Text)
            LicenseInfo.WriteLine(TextMail.Text)
            If ComboTypeCompte.Text = "Utilisateur" Then
                LicenseInfo.WriteLine("0")
            ElseIf ComboTypeCompte.Text = "Administrateur" Then
                LicenseInfo.WriteLine("1")
            ElseIf ComboTypeCompte.Text = "Super Administrateur" Then
                LicenseInfo.WriteLine("2")
            End If
            'Fermeture Du Streamwriter
            LicenseInfo.Close()

            ' Only LicenseInfo.ta is uploaded; the activation and renewal files keep their remote
            ' values.
            UpFichier(Application.StartupPath & "\System\Temp\LicenseInfo.ta", "ftp://serveur.example/License/" & Ctxt & "/" & Ltxt & "/LicenseInfo.ta")

            'Changement des données dans le TextBox
            GesLicType = 0
            TextUser.ReadOnly = True
            TextUser.BackColor = Color.White
            TextMail.ReadOnly = True
            TextMail.BackColor = Color.White
            TextJoursActivation.ReadOnly = True
            TextJoursActivation.BackColor = Color.White

            'Changement des informations de menus
            EnrégistrerToolStripMenuItem.Enabled = False
            RéinitialiserToolStripMenuItem.Enabled = False
            SupprimerToolStripMenuItem.Enabled = False

            AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
            RéactiverToolStripMenuItem.Enabled = False

            ComboTypeCompte.Enabled = False
            ComboTypeCompte.BackColor = Color.White

            UnMoment.Close()
            Me.Focus()

            MessageBox.Show("La license à été modifié avec succes !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

#End Region

#Region "Saisie Data"


    ''' <summary>
    ''' Discards any key other than a digit from ClavierNum or backspace (character code 8), so the
    ''' day count is numeric before it is padded into the key.
    ''' </summary>
    Private Sub TextJoursActivation_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextJoursActivation.KeyPress

        If Not ClavierNum.Contains(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If

    End Sub

#End Region

#Region "Annuler les modifications"

    'Annulation des modification en attente
    Private Sub AnnulerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RéinitialiserToolStripMenuItem.Click

        'Remise en place des champ
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextMail.Text = ""
        TextMail.ReadOnly = True
        TextMail.BackColor = Color.White
        TextJoursActivation.Text = ""
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White
        ComboTypeCompte.Text = ""
        ComboTypeCompte.Enabled = False
        ComboTypeCompte.BackColor = Color.White
        TextCompagnie.Text = ""
        TextLicense.Text = ""
        TextCreation.Text = ""
        TextJoursRestant.Text = ""
        TextDateActivation.Text = ""

        ' Leaving the edit: the save menu and the license actions are disabled, so a new selection
        ' or the add menu is needed before anything else can be saved.
        EnrégistrerToolStripMenuItem.Enabled = False
        RéinitialiserToolStripMenuItem.Enabled = False
        SupprimerToolStripMenuItem.Enabled = False

        AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
        RéactiverToolStripMenuItem.Enabled = False

    End Sub

#End Region

#Region "Renouvellement d'une license"

    ''' <summary>
    ''' Authorizes a renewal by setting the first line of the local LICRN.ta to 2, uploading it and
    ''' reading it back to refresh GesLicRenew and TextRenouvellement. It relies on the LICRN.ta
    ''' fetched when the license was shown; without that local file the request is refused.
    ''' </summary>
    Private Sub AutoriséUnRenouvellementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoriséUnRenouvellementToolStripMenuItem.Click

        'Demande la confirmation à l'utilisateur de renouveller la license
        Message = MessageBox.Show("Êtes-vous certains de vouloir renouveller la license " & TextLicense.Text & " ?", "TechAssist", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Message = MsgBoxResult.Yes Then

            If IO.File.Exists(Application.StartupPath & "\System\Temp\LICRN.ta") = True Then

                Dim Ltxt As String
                Dim Ctxt As String

                UnMoment.Show()
                UnMoment.Refresh()

                Ltxt = ListLicense.SelectedItem.ToString
                Ctxt = ListCompagnie.SelectedItem.ToString

                Dim File As String = (Application.StartupPath & "\System\Temp\LICRN.ta")
                Dim Line As String() = IO.File.ReadAllLines(File)

                Line(0) = "2"

                IO.File.WriteAllLines(Application.StartupPath & "\System\Temp\LICRN.ta", Line)

                UpFichier(Application.StartupPath & "\System\Temp\LICRN.ta", "ftp://serveur.example/License/" & Ctxt & "/" & Ltxt & "/LICRN.ta")

                ' Fetching the file back after the upload makes the displayed state come from the
                ' server copy.
                Down("http://serveur.example/TechAssist/License/" & Ctxt & "/" & Ltxt & "/LICRN.ta", Application.StartupPath & "\System\Temp\LICRN.ta")

                Dim FILENAME As String
                Dim FILELAI As String()
                FILENAME = Application.StartupPath & "\System\Temp\LICRN.ta"
                FILELAI = System.IO.File.ReadAllLines(FILENAME)

                GesLicRenew = FILELAI(0)

                If GesLicRenew = "0" Then
                    TextRenouvellement.Text = "Pas de demmande de renouvellement"
                ElseIf GesLicRenew = "1" Then
                    TextRenouvellement.Text = "Demmande de renouvellement envoyé"
                ElseIf GesLicRenew = "2" Then
                    TextRenouvellement.Text = "Renouvellement autorisé"
                End If

                UnMoment.Close()
                MessageBox.Show("Le rouvellement a été autorisé", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("Impossible de renouveller cette license !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

#End Region

#Region "Sélection liste Compagnie"

    ''' <summary>
    ''' Loads the clicked company's licenses: the form and ListLicense are cleared, the server is
    ''' checked again, and each line of that company's LicenseList.ta becomes one ListLicense entry.
    ''' </summary>
    Private Sub ListCompagnie_Click(sender As Object, e As EventArgs) Handles ListCompagnie.Click

        'Réinitialisation de la page
        TextUser.Text = ""
        TextUser.ReadOnly = True
        TextUser.BackColor = Color.White
        TextMail.Text = ""
        TextMail.ReadOnly = True
        TextMail.BackColor = Color.White
        TextJoursActivation.Text = ""
        TextJoursActivation.ReadOnly = True
        TextJoursActivation.BackColor = Color.White
        TextCompagnie.Text = ""
        TextLicense.Text = ""
        TextCreation.Text = ""
        TextJoursRestant.Text = ""
        TextDateActivation.Text = ""
        TextRenouvellement.Text = ""
        ComboTypeCompte.Text = ""
        ComboTypeCompte.Enabled = False
        ComboTypeCompte.BackColor = Color.White
        ListLicense.Items.Clear()

        ' Nothing more happens when the click selects no company, which leaves the license list
        ' empty.
        If Not ListCompagnie.SelectedItem = Nothing Then

            UnMoment.Show()
            UnMoment.Refresh()

            ServeurStats = VerServeur("http://serveur.example/")

            If ServeurStats = 2 Then

                ToolStripStatus.Text = "Connecté au serveur !"

                ' The company name is used as the folder name in the remote path.
                Down("http://serveur.example/TechAssist/License/" & ListCompagnie.SelectedItem.ToString & "/LicenseList.ta", Application.StartupPath & "\System\Temp\LicenseList.ta")

                If System.IO.File.Exists(Application.StartupPath & "\System\Temp\LicenseList.ta") = True Then

                    Dim FILENAME As String
                    Dim FILELAI As String()
                    Dim FILEBLA As Integer
                    FILENAME = Application.StartupPath & "\System\Temp\LicenseList.ta"
                    FILELAI = System.IO.File.ReadAllLines(FILENAME)
                    FILEBLA = FILELAI.Count - 1

                    For i = 0 To FILEBLA
                        ListLicense.Items.Add(FILELAI(i))
                    Next

                End If

            Else
                ToolStripStatus.Text = "Connection au serveur indisponible !"
            End If

            ListLoading.Enabled = False
            UnMoment.Close()
            Me.Focus()

        End If

    End Sub

#End Region

#Region "Ajout d'une nouvelle compagnie"

    ''' <summary>
    ''' Temp is set to NEW just before LicenseCompagnie is shown, and this form is disabled while
    ''' that form is open.
    ''' </summary>
    Private Sub AjouterUneCompagnieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjouterUneCompagnieToolStripMenuItem.Click

        Temp = "NEW"
        Me.Enabled = False
        LicenseCompagnie.Show()

    End Sub

#End Region

#Region "Informations sur la compagnie"

    ''' <summary>
    ''' Fetches Compagnie.ta for the selected company, opens LicenseCompagnie with Temp set to SHOW,
    ''' and copies the file's lines into its fields in order: name, postal code, city, address,
    ''' email, phone, then contact name, email and phone.
    ''' </summary>
    Private Sub AfficherLesInformationsDeLaCompagnieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLesInformationsDeLaCompagnieToolStripMenuItem.Click

        If Not ListCompagnie.SelectedItem = Nothing Then

            UnMoment.Show()
            UnMoment.Refresh()

            Temp = "SHOW"

            Down("http://serveur.example/TechAssist/License/" & ListCompagnie.SelectedItem.ToString & "/Compagnie.ta", Application.StartupPath & "\System\Temp\Compagnie.ta")

            ' This form is disabled while LicenseCompagnie is open; the file is read after Show,
            ' so the fields are filled on the visible form.
            Me.Enabled = False
            LicenseCompagnie.Show()
            UnMoment.Focus()
            UnMoment.Refresh()
            Dim FILELAITRI As String()
            ' ReadAllLines needs Compagnie.ta to exist and hold at least nine lines for the
            ' indexes below.
            FILELAITRI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\Compagnie.ta")
            LicenseCompagnie.TextNom.Text = FILELAITRI(0)
            LicenseCompagnie.TextCodePostale.Text = FILELAITRI(1)
            LicenseCompagnie.TextVille.Text = FILELAITRI(2)
            LicenseCompagnie.TextAdresse.Text = FILELAITRI(3)
            LicenseCompagnie.TextEmail.Text = FILELAITRI(4)
            LicenseCompagnie.TextTel.Text = FILELAITRI(5)
            LicenseCompagnie.TextContactNom.Text = FILELAITRI(6)
            LicenseCompagnie.TextContactEmail.Text = FILELAITRI(7)
            LicenseCompagnie.TextContactTel.Text = FILELAITRI(8)
            UnMoment.Close()
            LicenseCompagnie.Focus()

        Else
            MessageBox.Show("Vous devez sélectionner une compagnie !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

#End Region

#Region "Modification des informations sur la compagnie"

    ''' <summary>
    ''' Same loading as the display handler but with Temp set to MOD; this form's save menu is also
    ''' disabled, so no license save can run meanwhile.
    ''' </summary>
    Private Sub ModifierLesInformationsDeLaCompagnieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierLesInformationsDeLaCompagnieToolStripMenuItem.Click

        If Not ListCompagnie.SelectedItem = Nothing Then

            UnMoment.Show()
            UnMoment.Refresh()

            Temp = "MOD"

            Down("http://serveur.example/TechAssist/License/" & ListCompagnie.SelectedItem.ToString & "/Compagnie.ta", Application.StartupPath & "\System\Temp\Compagnie.ta")

            Me.Enabled = False
            LicenseCompagnie.Show()
            UnMoment.Focus()
            UnMoment.Refresh()
            EnrégistrerToolStripMenuItem.Enabled = False
            Dim FILELAITRI As String()
            FILELAITRI = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\Compagnie.ta")
            LicenseCompagnie.TextNom.Text = FILELAITRI(0)
            LicenseCompagnie.TextCodePostale.Text = FILELAITRI(1)
            LicenseCompagnie.TextVille.Text = FILELAITRI(2)
            LicenseCompagnie.TextAdresse.Text = FILELAITRI(3)
            LicenseCompagnie.TextEmail.Text = FILELAITRI(4)
            LicenseCompagnie.TextTel.Text = FILELAITRI(5)
            LicenseCompagnie.TextContactNom.Text = FILELAITRI(6)
            LicenseCompagnie.TextContactEmail.Text = FILELAITRI(7)
            LicenseCompagnie.TextContactTel.Text = FILELAITRI(8)
            UnMoment.Close()
            LicenseCompagnie.Focus()

        Else
            MessageBox.Show("Vous devez sélectionner une compagnie !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

#End Region

#Region "Suppression de la compagnie"

    ''' <summary>
    ''' Deletes the selected company after confirmation. The remote folders named after it under
    ''' License and DEL are passed to ChangeDossier with the new name OLD plus the company name,
    ''' then the entry leaves ListCompagnie and the remaining names are written and uploaded as
    ''' CompagnieList.ta.
    ''' </summary>
    Private Sub SupprimerLaCompagnieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLaCompagnieToolStripMenuItem.Click

        If Not ListCompagnie.SelectedItem = Nothing Then

            Dim CC As String
            ' The name is kept in CC because the entry is removed from the list further down.
            CC = ListCompagnie.SelectedItem.ToString

            Message = MessageBox.Show("Voulez-vous vraiment supprimer la compagnie : " & CC & " ?", "Suppression", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = MsgBoxResult.Yes Then

                'réinitialisation de la page
                TextUser.Text = ""
                TextUser.ReadOnly = True
                TextUser.BackColor = Color.White
                TextMail.Text = ""
                TextMail.ReadOnly = True
                TextMail.BackColor = Color.White
                TextJoursActivation.Text = ""
                TextJoursActivation.ReadOnly = True
                TextJoursActivation.BackColor = Color.White
                TextCompagnie.Text = ""
                TextLicense.Text = ""
                TextCreation.Text = ""
                TextJoursRestant.Text = ""
                TextDateActivation.Text = ""
                ComboTypeCompte.Text = ""
                ComboTypeCompte.Enabled = False
                ComboTypeCompte.BackColor = Color.White

                ChangeDossier("ftp://serveur.example/License/" & CC, "OLD " & CC)
                ChangeDossier("ftp://serveur.example/DEL/" & CC, "OLD " & CC)
                ListCompagnie.Items.Remove(CC)

                Dim CompagnieList As IO.StreamWriter = New IO.StreamWriter(Application.StartupPath & "\System\Temp\CompagnieList.ta")
                ' One company per line, the format ListLoading_Tick reads.
                For Each element As Object In ListCompagnie.Items
                    CompagnieList.WriteLine(element)
                Next
                CompagnieList.Close()
                UpFichier(Application.StartupPath & "\System\Temp\CompagnieList.ta", "ftp://serveur.example/License/CompagnieList.ta")

                MessageBox.Show(CC & " supprimé !", "Suppression", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Else
            MessageBox.Show("Vous devez sélectionner une compagnie !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

#End Region

End Class
