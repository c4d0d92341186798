Imports System.IO
Imports System.Net
Imports TA = TechAssist

''' <summary>
''' Les quatre formulaires de courriel (Contact, ContactDir, ContactDirBris, LicenseDem), ouverts
''' comme le menu ou LicenseEnr les ouvrent, envoyés au SMTP du serveur d'essai (port 26), qui
''' garde chaque message dans son dossier mail/ (NNN.txt lisible, NNN.eml tel que reçu).
''' </summary>
Public Class CourrielTests
    Private Const Envoye As String = "Le message à été envoyé."
    Private Const Echec As String = "L'envoie de la demmande a échoué !"
    Private Const Vide As String = "Remplissez toutes les cases s'il vous plais !"
    Private ReadOnly Courrier As String = Path.Combine(If(Environment.GetEnvironmentVariable("TA_SERVER_DIR"), "/tmp/techassist-server"), "mail")
    Private ReadOnly Jeton As String = "Essai " & Guid.NewGuid().ToString("N").Substring(0, 10)
    Private Fenetre As TA.TechAssist

    Public Sub New()
        Donnees.Reset()
    End Sub

    ''' <summary>TechAssist ouvert avec une licence et un compte de messagerie connecté, en mémoire.</summary>
    Private Sub Ouvre()
        Fenetre = Ui.Run(Function()
                             TA.Variables.LicNom = "Poste 3"
                             TA.Variables.LicCompagnie = "Garage Essai"
                             TA.Variables.LicType = "1"
                             TA.Variables.LicExpiration = "200"
                             TA.Variables.ServeurStats = 2
                             ' Comme Param_tre à la connexion du compte (MESSAGERIE.ta)
                             TA.Variables.MessageDirActivation = True
                             TA.Variables.MessageDirConnectCompte = "poste3"
                             TA.Variables.MessageDirNomContact = "Directeur Essai"
                             TA.Variables.MessageDirEmailContact = "directeur@garage-essai.example"
                             Dim F = TA.My.MyProject.Forms.TechAssist
                             F.Show()
                             Return F
                         End Function)
    End Sub

    ''' <summary>Ouvre le formulaire comme l'utilisateur et le remplit (sauf Vide), le jeton dans le texte.</summary>
    Private Function Formulaire(Nom As String, Optional Remplir As Boolean = True) As Form
        Dim F As Form
        If Nom = "LicenseDem" Then
            Ui.Run(Sub() TA.My.MyProject.Forms.LicenseEnr.Show())
            Ui.Run(Sub() TA.My.MyProject.Forms.LicenseEnr.BoutonDemande.PerformClick())
        Else
            Ouvre()
            Ui.Run(Sub()
                       Select Case Nom
                           Case "Contact" : Fenetre.RenneVanProductionsToolStripMenuItem.PerformClick()
                           Case "ContactDir" : Fenetre.MessageToolStripMenuItem.PerformClick()
                           Case "ContactDirBris" : Fenetre.BrisDeMatérielToolStripMenuItem.PerformClick()
                       End Select
                   End Sub)
            Assert.False(Ui.Run(Function() Fenetre.Enabled))
        End If
        F = Ui.Shown(Nom)
        Assert.NotNull(F)
        If Remplir Then
            Ui.Run(Sub()
                       Select Case Nom
                           Case "Contact"
                               Dim C = DirectCast(F, TA.Contact)
                               C.TextNom.Text = "Jean Tremblay"
                               C.TextExpéditeur.Text = "jean@garage-essai.example"
                               C.ComboObjet.SelectedItem = "Renseignement"
                               C.TextMessage.Text = Jeton
                           Case "ContactDir"
                               Dim C = DirectCast(F, TA.ContactDir)
                               C.TextNom.Text = "Jean Tremblay"
                               C.TextObjet.Text = "Horaire"
                               C.TextMessage.Text = Jeton
                           Case "ContactDirBris"
                               Dim C = DirectCast(F, TA.ContactDirBris)
                               C.TextDe.Text = "Jean Tremblay"
                               C.TextOutil.Text = "Clé dynamométrique"
                               C.RadioNRep.Checked = True
                               C.TextDetail.Text = Jeton
                           Case "LicenseDem"
                               Dim C = DirectCast(F, TA.LicenseDem)
                               C.TextNom.Text = "Jean Tremblay"
                               C.TextCompagnie.Text = "Garage Essai"
                               C.TextExpéditeur.Text = "jean@garage-essai.example"
                               C.TextMessage.Text = Jeton
                       End Select
                   End Sub)
        End If
        Return F
    End Function

    Private Function Envoie(F As Form) As String
        Ui.Post(Sub() DirectCast(F.Controls.Find("BoutonEnvoyé", True)(0), Button).PerformClick())
        Return Ui.Answer(Secondes:=60)
    End Function

    ''' <summary>Le message reçu qui porte le jeton : NNN.txt (en-têtes de l'enveloppe, corps décodé) et NNN.eml.</summary>
    Private Function Recu() As String()
        Dim Fichier As String = Nothing
        Ui.WaitFor(Function()
                       Fichier = Directory.GetFiles(Courrier, "*.txt").FirstOrDefault(Function(t) File.ReadAllText(t).Contains(Jeton))
                       Return Fichier IsNot Nothing
                   End Function, 10)
        Assert.NotNull(Fichier)
        Return {File.ReadAllText(Fichier), File.ReadAllText(Path.ChangeExtension(Fichier, ".eml"))}
    End Function

    Private Sub AucunRecu()
        Assert.DoesNotContain(Directory.GetFiles(Courrier, "*.txt"), Function(t) File.ReadAllText(t).Contains(Jeton))
    End Sub

    <Fact>
    Public Sub Contact_LeMessageVaAuSoutien()
        Dim F = Formulaire("Contact")
        Assert.Equal("Le message à été envoyé. Merci de nous aider à fournir la meilleur expérience avec TechAssist.", Envoie(F))
        Dim Message = Recu()
        Assert.StartsWith("From: app@helpdesk.example" & vbLf & "To: support@helpdesk.example" & vbLf & "Subject: Renseignement" & vbLf & "TLS: yes", Message(0))
        Assert.Contains("De : Jean Tremblay" & vbLf & "Compagnie : Garage Essai" & vbLf & "E-Mail : jean@garage-essai.example" & vbLf & "Objet : Renseignement" & vbLf & vbLf & Jeton & vbLf & vbLf & "Envoyé depuis TechAssist par Studio Exemple", Message(0))
        Assert.Contains("TechAssist - Jean Tremblay", Message(1))
        Assert.True(Ui.WaitFor(Function() F.IsDisposed AndAlso Fenetre.Enabled, 5))
    End Sub

    <Fact>
    Public Sub ContactDir_LeMessageVaAuDirecteurDuCompte()
        Dim F = Formulaire("ContactDir")
        Assert.Equal("Contacter Directeur Essai", Ui.Run(Function() F.Text))
        Assert.Equal(Envoye, Envoie(F))
        Dim Message = Recu()
        Assert.StartsWith("From: support@contact.example" & vbLf & "To: directeur@garage-essai.example" & vbLf & "Subject: Horaire" & vbLf & "TLS: yes", Message(0))
        Assert.Contains("De : Jean Tremblay" & vbLf & "Objet : Horaire" & vbLf & vbLf & Jeton & vbLf & vbLf & "Envoyé depuis TechAssist par Studio Exemple", Message(0))
        Assert.Contains("TechAssist - Jean Tremblay", Message(1))
        Assert.True(Ui.WaitFor(Function() F.IsDisposed AndAlso Fenetre.Enabled, 5))
    End Sub

    <Fact>
    Public Sub ContactDirBris_LeBrisVaAuDirecteurDuCompte()
        Dim F = Formulaire("ContactDirBris")
        Assert.Equal(Envoye, Envoie(F))
        Dim Message = Recu()
        Assert.StartsWith("From: envoi@tools.example" & vbLf & "To: directeur@garage-essai.example" & vbLf & "Subject: Bris de matériel" & vbLf & "TLS: yes", Message(0))
        Assert.Contains("De : Jean Tremblay" & vbLf & "Poste : Poste 3" & vbLf & "Outil endommagé : Clé dynamométrique" & vbLf & "Réparable : Non" & vbLf & vbLf & "Détail : " & vbLf & Jeton & vbLf & vbLf & "Envoyé depuis TechAssist par RenneVan Productions", Message(0))
        Assert.Contains("TechAssist - Jean Tremblay", Message(1))
        Assert.True(Ui.WaitFor(Function() F.IsDisposed AndAlso Fenetre.Enabled, 5))
    End Sub

    <Fact>
    Public Sub LicenseDem_LaDemandeVaAuSoutien()
        Dim F = Formulaire("LicenseDem")
        Assert.Equal("La demmande à été envoyé. Nous allons vous contacter par l'adresse de messagerie fournie dans les plus bref délais !", Envoie(F))
        Dim Message = Recu()
        Assert.StartsWith("From: app@sample-studio.example" & vbLf & "To: support@sample-studio.example" & vbLf & "Subject: Demmande de license" & vbLf & "TLS: yes", Message(0))
        Assert.Contains("Demmande de license de : Jean Tremblay" & vbLf & "Pour la compagnie : Garage Essai" & vbLf & "Adresse de messagerie : jean@garage-essai.example" & vbLf & vbLf & Jeton & vbLf & vbLf & "Envoyé depuis TechAssist par Sample Studio", Message(0))
        Assert.Contains("Sample Studio", Message(1))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("LicenseDem") Is Nothing AndAlso Ui.Shown("LicenseEnr") IsNot Nothing))
    End Sub

    ''' <summary>
    ''' Le serveur refusé (son certificat rejeté dans ce processus, sans arrêter le serveur partagé) :
    ''' l'envoi échoue, le formulaire le dit et reste ouvert avec son texte.
    ''' </summary>
    <Theory>
    <InlineData("Contact", "TextMessage")>
    <InlineData("ContactDir", "TextMessage")>
    <InlineData("ContactDirBris", "TextDetail")>
    <InlineData("LicenseDem", "TextMessage")>
    Public Sub EnvoiImpossible_LeFormulaireLeDitEtGardeSonTexte(Nom As String, Boite As String)
        Dim F = Formulaire(Nom)
        ServicePointManager.ServerCertificateValidationCallback = Function(s, c, ch, e) False
        Try
            Assert.Equal(Echec, Envoie(F))
        Finally
            ServicePointManager.ServerCertificateValidationCallback = Nothing
        End Try
        Assert.Same(F, Ui.Shown(Nom))
        Assert.Equal(Jeton, Ui.Run(Function() F.Controls.Find(Boite, True)(0).Text))
        Assert.Null(Ui.Shown("UnMoment"))
        AucunRecu()
    End Sub

    ''' <summary>
    ''' Un formulaire vide est refusé. Contact remplit lui-même la compagnie : il doit aussi refuser
    ''' un message sans texte.
    ''' </summary>
    <Theory>
    <InlineData("Contact", "")>
    <InlineData("Contact", "TextMessage")>
    <InlineData("ContactDir", "")>
    <InlineData("ContactDirBris", "")>
    <InlineData("LicenseDem", "")>
    Public Sub FormulaireIncomplet_EstRefuse(Nom As String, BoiteVidee As String)
        Dim F = Formulaire(Nom, Remplir:=BoiteVidee <> "")
        If BoiteVidee <> "" Then Ui.Run(Sub() F.Controls.Find(BoiteVidee, True)(0).Text = "")
        Assert.Equal(Vide, Envoie(F))
        Assert.Same(F, Ui.Shown(Nom))
        AucunRecu()
    End Sub
End Class
