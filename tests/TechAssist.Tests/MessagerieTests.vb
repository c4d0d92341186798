Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports TA = TechAssist

''' <summary>
''' Messagerie des directeurs contre le serveur de remplacement : comptes, connexion, réception et
''' affichage des messages. La messagerie est refusée à la licence d'évaluation : la licence est
''' mise en mémoire, comme le programme le fait pour une licence officielle.
''' </summary>
Public Class MessagerieTests
    Implements IDisposable

    Private ReadOnly Compte As String = "h13" & Guid.NewGuid().ToString("N").Substring(0, 10)
    Private ReadOnly AppDataMesDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TechAssist", "MESDIR.ta")

    Public Sub New()
        Donnees.Reset()
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist = Nothing)
        If File.Exists(AppDataMesDir) Then File.Delete(AppDataMesDir)
        TA.LicNom = "Jean Test"
        TA.LicCompagnie = "Garage H13"
        TA.LicClef = "CLEF-DE-TEST"
        TA.LicType = "1"
        TA.MessageDirActivation = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   TA.My.MyProject.Forms.TechAssistTray.TimerMessage.Stop()
                   TA.My.MyProject.Forms.TechAssistTray.TimerMessage.Interval = 300000
               End Sub)
        TA.MessageDirActivation = False
        TA.MessageDirConnectCompte = "0"
        Ui.CloseAll()
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist = Nothing)
    End Sub

    ' ------------------------------------------------------------------ le serveur, comme une personne avec FTP

    Private Shared Function Ftp(Chemin As String, Methode As String) As FtpWebRequest
        Dim R = CType(WebRequest.Create("ftp://serveur.example/" & Chemin), FtpWebRequest)
        R.Credentials = New NetworkCredential("uploader@ftp-host.example", "FTP_PASSWORD")
        R.Method = Methode
        Return R
    End Function

    Private Shared Sub Depose(Chemin As String, ParamArray Lignes As String())
        Dim Dossier = Chemin.Substring(0, Chemin.LastIndexOf("/"c))
        Try
            Ftp(Dossier, WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
        Catch ex As WebException
        End Try
        Dim Octets = Encoding.UTF8.GetBytes(String.Join(vbCrLf, Lignes))
        Dim R = Ftp(Chemin, WebRequestMethods.Ftp.UploadFile)
        Using S = R.GetRequestStream()
            S.Write(Octets, 0, Octets.Length)
        End Using
        R.GetResponse().Close()
    End Sub

    ''' <summary>Les lignes lues sur le serveur en HTTP, ou Nothing si le fichier n'y est pas.</summary>
    Private Shared Function Lit(Chemin As String) As String()
        Try
            Using C As New WebClient()
                Return C.DownloadString("http://serveur.example/TechAssist/" & Chemin).Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Using
        Catch ex As WebException
            Return Nothing
        End Try
    End Function

    Private Shared Function Liste(Dossier As String) As String
        Using Rep = Ftp(Dossier & "/", WebRequestMethods.Ftp.ListDirectory).GetResponse(), L As New StreamReader(Rep.GetResponseStream())
            Return L.ReadToEnd()
        End Using
    End Function

    Private Sub DeposeCompte(Pass As String)
        Depose("Messagerie/" & Compte & "/COMPTEINFO.ta", Compte, Pass, "Marie Directrice", "marie@garage.example", "01/02/2024",
               "*** License associé pour le compte ***", TA.LicNom, TA.LicCompagnie, TA.LicClef)
    End Sub

    ''' <summary>Un MESDIR.ta : de, date, objet, expire?, date d'expiration, heure, minute, important?, N, N lignes.</summary>
    Private Shared Function MesDir(Objet As String, Important As Boolean, Optional Expiration As Date = Nothing) As String()
        Dim Expire = Expiration <> Nothing
        Return {"Marie Directrice", "10-03-2025", Objet, CStr(Expire), If(Expire, Expiration.ToString("dd-MM-yyyy"), "0"),
                If(Expire, Expiration.Hour.ToString(), "0"), If(Expire, Expiration.Minute.ToString(), "0"), CStr(Important), "2",
                "Réunion demain à 8h.", "Merci."}
    End Function

    Private Shared Function Messagerie() As String()
        Return File.ReadAllLines(Donnees.Chemin("System\FILE\MESSAGERIE.ta"))
    End Function

    Private Shared Function Parametre() As TA.Paramêtre
        Return Ui.Run(Function()
                          Dim P = TA.My.MyProject.Forms.Paramêtre
                          P.Show()
                          Return P
                      End Function)
    End Function

    Private Shared Function Principale() As TA.TechAssist
        Dim T = Ui.FenetrePrincipale()
        Assert.True(Ui.WaitFor(Function() Not T.TimerLoadMesDir.Enabled))
        Return T
    End Function

    Private Shared Function Tray() As TA.TechAssistTray
        Return Ui.Run(Function() TA.My.MyProject.Forms.TechAssistTray)
    End Function

    ''' <summary>Répond au mot de passe demandé par PassWord : Nothing ferme la fenêtre sans Ok.</summary>
    Private Shared Sub MotDePasse(Pass As String)
        Assert.True(Ui.WaitFor(Function() Ui.Shown("PassWord") IsNot Nothing))
        Dim F = CType(Ui.Shown("PassWord"), TA.PassWord)
        If Pass Is Nothing Then
            Ui.Run(Sub() F.Close())
        Else
            Ui.Run(Sub()
                       F.TextPass1.Text = Pass
                       F.BoutonConnecter.PerformClick()
                   End Sub)
        End If
    End Sub

    ''' <summary>Un clic de souris sur un contrôle (ListBox.Click).</summary>
    Private Shared Sub Clic(C As Control)
        Ui.Run(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {EventArgs.Empty}))
    End Sub

    ' ------------------------------------------------------------------ les tâches

    <Fact>
    Public Sub NouveauCompte_EstCreeSurLeServeur_UnNomExistantEstRefuse()
        Dim P = Parametre()
        Ui.Run(Sub() P.CheckMessagerie.Checked = True)
        Dim Remplit = Function() As TA.MessageDirCompte
                          Ui.Run(Sub() P.BoutonNouveau.PerformClick())
                          Dim C = Ui.Run(Function() TA.My.MyProject.Forms.MessageDirCompte)
                          Ui.Run(Sub()
                                     C.TextCompte.Text = Compte
                                     C.TextNomDir.Text = "Marie Directrice"
                                     C.Textemail1Dir.Text = "marie@garage.example"
                                     C.Textemail2Dir.Text = "marie@garage.example"
                                     C.TextPass1.Text = "secret"
                                     C.TextPass2.Text = "autre"
                                 End Sub)
                          Return C
                      End Function
        Dim Cpt = Remplit()
        Assert.False(Ui.Run(Function() P.Enabled))
        Ui.Post(Sub() Cpt.Creation.PerformClick())
        Assert.Equal("Les mots de passe ne sont pas identique !", Ui.Answer())
        Ui.Run(Sub() Cpt.TextPass2.Text = "secret")
        Ui.Post(Sub() Cpt.Creation.PerformClick())
        Assert.Equal("Le compte " & Compte & " a été créé avec succes !", Ui.Answer())
        Assert.True(Ui.Run(Function() P.Enabled AndAlso Cpt.IsDisposed))
        Assert.Contains(Compte, Lit("Messagerie/COMPTE.ta"))
        Dim Info = Lit("Messagerie/" & Compte & "/COMPTEINFO.ta")
        Assert.Equal({Compte, "secret", "Marie Directrice", "marie@garage.example"}, Info.Take(4))
        Assert.Equal({"Jean Test", "Garage H13", "CLEF-DE-TEST"}, Info.Skip(6))

        Cpt = Remplit()
        Ui.Run(Sub() Cpt.TextPass2.Text = "secret")
        Ui.Post(Sub() Cpt.Creation.PerformClick())
        Assert.Equal("Le compte est déjà existant !", Ui.Answer())
        Assert.True(Ui.Run(Function() Cpt.Enabled AndAlso Cpt.Visible))
        Assert.Equal(1, Lit("Messagerie/COMPTE.ta").Count(Function(l) l = Compte))

        ' Un nom qui sortirait du dossier du compte est refusé avant tout envoi.
        Ui.Run(Sub() Cpt.TextCompte.Text = "Garage/Nord")
        Ui.Post(Sub() Cpt.Creation.PerformClick())
        Assert.Equal("Le nom du compte ne peut contenir / ou \, ni être . ou .. !", Ui.Answer())
        Assert.DoesNotContain("Garage/Nord", Lit("Messagerie/COMPTE.ta"))
    End Sub

    <Fact>
    Public Sub Connexion_EcritMessagerieEtLanceLeTimer_DeconnexionAvecLeMotDePasse()
        DeposeCompte("secret")
        Dim P = Parametre()
        Ui.Run(Sub()
                   P.CheckMessagerie.Checked = True
                   P.TextCompte.Text = Compte
                   P.TextPass.Text = "mauvais"
               End Sub)
        Ui.Post(Sub() P.BoutonConnection.PerformClick())
        Assert.Equal("Impossible de vous connecter à ce compte de messagerie. Vérifiez vos informations !", Ui.Answer())
        Assert.False(File.Exists(Donnees.Chemin("System\FILE\MESSAGERIE.ta")))

        Ui.Run(Sub() P.TextPass.Text = "secret")
        Ui.Post(Sub() P.BoutonConnection.PerformClick())
        Assert.StartsWith("Connecter au compte de messagerie !", Ui.Answer())
        Assert.True(Ui.WaitFor(Function() Tray().TimerMessage.Enabled))
        Assert.Equal({"True", Compte, "Marie Directrice", "marie@garage.example"}, Messagerie())
        Assert.Equal("Déconnection", Ui.Run(Function() P.BoutonConnection.Text))

        ' Décocher la messagerie, puis fermer la demande de mot de passe : ce n'est pas une erreur.
        Ui.Post(Sub() P.CheckMessagerie.Checked = False)
        Assert.Equal("Voulez vous vraiment vous déconnecter du groupe de messagerie actuel ?", Ui.Answer(DialogResult.Yes))
        MotDePasse(Nothing)
        Assert.True(Ui.NoMessage())
        Assert.True(Ui.Run(Function() P.CheckMessagerie.Checked))
        Assert.Equal("True", Messagerie()(0))

        ' Sans serveur, le mot de passe du compte ne peut être lu : la déconnexion est refusée.
        Using ServeurInjoignable()
            Ui.Post(Sub() P.BoutonConnection.PerformClick())
            Assert.Equal("Voulez vous vraiment vous déconnecter du groupe de messagerie actuel ?", Ui.Answer(DialogResult.Yes))
            Assert.Equal("Impossible de récupérer les informations du compte de messagerie.", Ui.Answer())
        End Using
        Assert.Equal("True", Messagerie()(0))

        Ui.Post(Sub() P.BoutonConnection.PerformClick())
        Assert.Equal("Voulez vous vraiment vous déconnecter du groupe de messagerie actuel ?", Ui.Answer(DialogResult.Yes))
        MotDePasse("secret")
        Assert.True(Ui.WaitFor(Function() P.BoutonConnection.Text = "Connection"))
        Assert.Equal({"False", "0", "0", "0"}, Messagerie())
        Assert.False(Ui.Run(Function() Tray().TimerMessage.Enabled))
    End Sub

    <Fact>
    Public Sub ModifierLeCompte_ChangeCompteInfo_FermerRendParametre()
        DeposeCompte("secret")
        File.WriteAllLines(Donnees.Chemin("System\FILE\MESSAGERIE.ta"), {"True", Compte, "Marie Directrice", "marie@garage.example"})
        Dim P = Parametre()
        Assert.Equal("Modifier le compte", Ui.Run(Function() P.BoutonNouveau.Text))

        Ui.Post(Sub() P.BoutonNouveau.PerformClick())
        MotDePasse("secret")
        Assert.True(Ui.WaitFor(Function() Ui.Shown("MessageDirMod") IsNot Nothing))
        Dim M = CType(Ui.Shown("MessageDirMod"), TA.MessageDirMod)
        Assert.Equal("Marie Directrice", Ui.Run(Function() M.TextNomDir.Text))
        Ui.Run(Sub() M.TextNomDir.Text = "Paul Directeur")
        Ui.Post(Sub() M.ButtonEnr.PerformClick())
        Assert.Equal("Le compte " & Compte & " a été modifié avec succes !", Ui.Answer())
        Assert.Equal({Compte, "secret", "Paul Directeur"}, Lit("Messagerie/" & Compte & "/COMPTEINFO.ta").Take(3))
        Assert.True(Ui.Run(Function() P.Enabled AndAlso M.IsDisposed))

        ' Fermer la demande de mot de passe n'ouvre rien et n'affiche aucune erreur.
        Ui.Post(Sub() P.BoutonNouveau.PerformClick())
        MotDePasse(Nothing)
        Assert.True(Ui.NoMessage())
        Assert.Null(Ui.Shown("MessageDirMod"))

        Ui.Post(Sub() P.BoutonNouveau.PerformClick())
        MotDePasse("secret")
        Assert.True(Ui.WaitFor(Function() Ui.Shown("MessageDirMod") IsNot Nothing))
        Assert.False(Ui.Run(Function() P.Enabled))
        Ui.Run(Sub() Ui.Shown("MessageDirMod").Close())
        Assert.True(Ui.Run(Function() P.Enabled))
    End Sub

    <Fact>
    Public Sub GestionDesComptes_Liste_Affiche_Modifie_Supprime()
        DeposeCompte("secret")
        Depose("Messagerie/" & Compte & "/MESDIR.ta", MesDir("Vieux message", False))
        Depose("Messagerie/COMPTE.ta", If(Lit("Messagerie/COMPTE.ta"), {}).Concat({Compte}).ToArray())
        Dim T = Principale()
        Ui.Run(Sub()
                   ' Ce que la session des directeurs (PassLogin) déverrouille.
                   T.GestionDesComptesDeMessagerieToolStripMenuItem.Enabled = True
                   T.GestionDesComptesDeMessagerieToolStripMenuItem.Visible = True
                   T.GestionDesComptesDeMessagerieToolStripMenuItem.PerformClick()
               End Sub)
        Dim G = CType(Ui.Shown("MessagerieGes"), TA.MessagerieGes)
        Assert.NotNull(G)
        Assert.False(Ui.Run(Function() T.Visible))
        Assert.True(Ui.WaitFor(Function() G.ListMessagerie.Items.Contains(Compte)))

        Ui.Run(Sub() G.ListMessagerie.SelectedItem = Compte)
        Clic(G.ListMessagerie)
        Assert.Equal("Marie Directrice", Ui.Run(Function() G.TextNomDir.Text))
        Assert.Equal("Garage H13", Ui.Run(Function() G.TextCompagnie.Text))

        Ui.Run(Sub() G.MenuModifier.PerformClick())
        Ui.Run(Sub() G.TextNomDir.Text = "Paul Directeur")
        Ui.Post(Sub() G.MenuEnregistrer.PerformClick())
        Assert.Equal("Le compte à été changé !", Ui.Answer())
        Assert.Equal({Compte, "secret", "Paul Directeur"}, Lit("Messagerie/" & Compte & "/COMPTEINFO.ta").Take(3))

        Ui.Post(Sub() G.MenuSupprimer.PerformClick())
        Assert.StartsWith("Êtes-vous certains de vouloir éffacer le compte de messagerie : " & Compte, Ui.Answer(DialogResult.Yes))
        Assert.True(Ui.WaitFor(Function() Not G.ListMessagerie.Items.Contains(Compte) AndAlso Not Ui.Run(Function() Ui.Shown("UnMoment") IsNot Nothing)))
        Assert.DoesNotContain(Compte, If(Lit("Messagerie/COMPTE.ta"), {}))
        Assert.Null(Lit("Messagerie/" & Compte & "/COMPTEINFO.ta"))
        Assert.DoesNotContain(Compte, Liste("Messagerie"))

        Ui.Run(Sub() G.Close())
        Assert.True(Ui.Run(Function() T.Visible))
    End Sub

    <Fact>
    Public Sub RecevoirUnMessage_AuxFermeturesDeParametreEtParLeTimer_UneSeuleFois()
        Depose("Messagerie/" & Compte & "/MESDIR.ta", MesDir("Horaire", False))
        TA.MessageDirActivation = True
        TA.MessageDirConnectCompte = Compte
        TA.MessageDirNomContact = "Marie Directrice"
        Dim T = Principale()

        ' Fermer Paramêtre va chercher le message.
        Dim P = Parametre()
        Ui.Run(Sub() P.Close())
        Assert.True(Ui.WaitFor(Function() Ui.Shown("MessageDirShow") IsNot Nothing))
        Dim S = CType(Ui.Shown("MessageDirShow"), TA.MessageDirShow)
        Assert.Contains("Objet :" & vbTab & "Horaire", Ui.Run(Function() S.TextMessage.Text))
        Assert.Equal("Horaire", Ui.Run(Function() T.LabelAccueilMDDObjet.Text))

        ' OK, après le décompte, relance la vérification aux 5 minutes (ici raccourcie).
        Assert.True(Ui.WaitFor(Function() S.BoutonOK.Enabled, 20))
        Ui.Run(Sub() Tray().TimerMessage.Interval = 200)
        Ui.Run(Sub() S.BoutonOK.PerformClick())
        Assert.True(Ui.Run(Function() Tray().TimerMessage.Enabled))
        Threading.Thread.Sleep(1500)
        Assert.Null(Ui.Shown("MessageDirShow"))

        ' Un nouveau message, important : fenêtre, icône clignotante et accueil; le timer s'arrête.
        Depose("Messagerie/" & Compte & "/MESDIR.ta", MesDir("Urgent", True, Date.Now.AddDays(2)))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("MessageDirShow") IsNot Nothing))
        S = CType(Ui.Shown("MessageDirShow"), TA.MessageDirShow)
        Dim Texte = Ui.Run(Function() S.TextMessage.Text)
        Assert.Contains("Objet :" & vbTab & "Urgent", Texte)
        Assert.Contains("Message IMPORTANT !", Texte)
        Assert.EndsWith("Réunion demain à 8h." & Environment.NewLine & "Merci.", Texte)
        Assert.True(Ui.Run(Function() S.TimerImportant.Enabled))
        Assert.False(Ui.Run(Function() Tray().TimerMessage.Enabled))
        Assert.Equal("Urgent", Ui.Run(Function() T.LabelAccueilMDDObjet.Text))
        Assert.Equal("Réunion demain à 8h." & Environment.NewLine & "Merci.", Ui.Run(Function() T.TextAccueilMDDMessage.Text))
        Dim Visible = Ui.Run(Function() T.IMGAccueilDirMes.Visible)
        Assert.True(Ui.WaitFor(Function() T.IMGAccueilDirMes.Visible <> Visible, 3))
    End Sub

    <Fact>
    Public Sub MessageExpire_NestPasAffiche_NonExpireLeJourMeme_Oui()
        TA.MessageDirActivation = True
        TA.MessageDirConnectCompte = Compte
        Dim T = Principale()
        Depose("Messagerie/" & Compte & "/MESDIR.ta", MesDir("Passé", False, Date.Now.AddMinutes(-2)))
        Ui.Run(Sub()
                   Tray().TimerMessage.Interval = 200
                   Tray().TimerMessage.Start()
               End Sub)
        Threading.Thread.Sleep(1500)
        Assert.Null(Ui.Shown("MessageDirShow"))
        Assert.StartsWith("Vous n'avez aucun message de la part de la direction.", Ui.Run(Function() T.TextAccueilMDDMessage.Text))

        ' Expire plus tard aujourd'hui (ou demain tôt) : affiché.
        Depose("Messagerie/" & Compte & "/MESDIR.ta", MesDir("Encore valide", False, Date.Now.AddMinutes(3)))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("MessageDirShow") IsNot Nothing, 10))
        Assert.Equal("Encore valide", Ui.Run(Function() T.LabelAccueilMDDObjet.Text))
    End Sub

    <Fact>
    Public Sub OuvertureDeLaFenetre_AccueilMontreLEtatDeLaMessagerie()
        Dim T = Principale()
        Assert.StartsWith("Le système de messagerie n'est pas activé.", Ui.Run(Function() T.TextAccueilMDDMessage.Text))
        Assert.False(Ui.Run(Function() T.DirecteurToolStripMenuItem.Available))
        Ui.CloseAll()
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist = Nothing)

        ' Connecté : le message que Loading a téléchargé, déjà vu, est à l'accueil sans fenêtre.
        File.WriteAllLines(Donnees.Chemin("System\File\MESDIR.ta"), MesDir("Bienvenue", False))
        Directory.CreateDirectory(Path.GetDirectoryName(AppDataMesDir))
        File.Copy(Donnees.Chemin("System\File\MESDIR.ta"), AppDataMesDir, True)
        TA.MessageDirActivation = True
        TA.MessageDirNomContact = "Marie Directrice"
        T = Principale()
        Assert.Equal("Bienvenue", Ui.Run(Function() T.LabelAccueilMDDObjet.Text))
        Assert.Equal("Marie Directrice", Ui.Run(Function() T.DirecteurToolStripMenuItem.Text))
        Assert.True(Ui.Run(Function() T.DirecteurToolStripMenuItem.Available))
        Assert.Null(Ui.Shown("MessageDirShow"))
    End Sub

    <Fact>
    Public Sub MenuMessageDesDirecteurs_MontreLeMessageActuel()
        Dim T = Principale()
        Ui.Run(Sub()
                   ' Ce que la session des directeurs (PassLogin) déverrouille.
                   T.MenuMessageDesDirecteurs.Enabled = True
                   T.MenuMessageDesDirecteurs.Visible = True
               End Sub)
        Ui.Post(Sub() T.MenuMessageDesDirecteurs.PerformClick())
        Assert.Equal("Vous n'avez aucun message de la part de la direction.", Ui.Answer())

        File.WriteAllLines(Donnees.Chemin("System\File\MESDIR.ta"), MesDir("Rappel", True))
        Directory.CreateDirectory(Path.GetDirectoryName(AppDataMesDir))
        File.Copy(Donnees.Chemin("System\File\MESDIR.ta"), AppDataMesDir, True)
        Ui.Run(Sub() T.MenuMessageDesDirecteurs.PerformClick())
        Dim S = CType(Ui.Shown("MessageDirShow"), TA.MessageDirShow)
        Assert.NotNull(S)
        Assert.Contains("Objet :" & vbTab & "Rappel", Ui.Run(Function() S.TextMessage.Text))
        Assert.True(Ui.Run(Function() S.TimerImportant.Enabled))
    End Sub
End Class
