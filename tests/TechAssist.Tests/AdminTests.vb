Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports TA = TechAssist

''' <summary>Sessions, paramètres et outils d'administration de la fenêtre principale.</summary>
Public Class AdminTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    ''' <summary>Une licence autre que l'évaluation, en mémoire, et la fenêtre principale ouverte.</summary>
    Private Shared Function Principale() As TA.TechAssist
        TA.LicNom = "Jean Essai"
        TA.LicCompagnie = "Garage h3"
        TA.LicType = "1"
        TA.MessageDirActivation = False
        Return Ui.FenetrePrincipale()
    End Function

    ''' <summary>Administrateur › Connection ouvre PassLogin et bloque TechAssist ; on tape le mot de passe et on clique.</summary>
    Private Shared Function Connexion(P As TA.TechAssist, MotDePasse As String, Optional Secondes As Integer = 30) As String
        Ui.Run(Sub() P.MenuConnection.PerformClick())
        Assert.NotNull(Ui.Shown("PassLogin"))
        Assert.False(Ui.Run(Function() P.Enabled))
        Ui.Run(Sub() TA.My.MyProject.Forms.PassLogin.TextPass.Text = MotDePasse)
        Ui.Post(Sub() TA.My.MyProject.Forms.PassLogin.BoutonConnecter.PerformClick())
        Return Ui.Answer(Secondes:=Secondes)
    End Function

    Private Shared Function Deverouille(P As TA.TechAssist) As Boolean
        Return Ui.Run(Function() P.MenuMessageDesDirecteurs.Available AndAlso P.ParamêtreTechAssistToolStripMenuItem.Available AndAlso P.ParamêtreTechAssistToolStripMenuItem.Enabled)
    End Function

    <Fact>
    Public Sub Connexion_MotDePasseDesDirecteurs_DeverouilleEtDeconnectionRecache()
        Dim P = Principale()
        Assert.Equal("La session pour les directeurs est dévérouillé !", Connexion(P, "directeur"))
        Assert.True(Ui.WaitFor(Function() P.Enabled AndAlso Ui.Shown("PassLogin") Is Nothing))
        Assert.True(Deverouille(P))
        Assert.Equal("Déconnection", Ui.Run(Function() P.MenuConnection.Text))

        Ui.Run(Sub() P.MenuConnection.PerformClick())
        Assert.Null(Ui.Shown("PassLogin"))
        Assert.False(Ui.Run(Function() P.MenuMessageDesDirecteurs.Available OrElse P.ParamêtreTechAssistToolStripMenuItem.Available))
        Assert.Equal("Connection", Ui.Run(Function() P.MenuConnection.Text))
    End Sub

    <Fact>
    Public Sub Connexion_MauvaisMotDePasseOuLicenceEvaluation_NeDeverouilleRien()
        Dim P = Principale()
        Assert.Equal("Mot de passe incorrecte !", Connexion(P, "mauvais"))
        Assert.Equal("", Ui.Run(Function() TA.My.MyProject.Forms.PassLogin.TextPass.Text))
        Ui.Run(Sub() TA.My.MyProject.Forms.PassLogin.BoutonAnnuler.PerformClick())
        Assert.True(Ui.Run(Function() P.Enabled))

        TA.LicNom = "Évaluation"
        Assert.Null(Connexion(P, "directeur", 3))
        Assert.False(Deverouille(P))
        Assert.Equal("Connection", Ui.Run(Function() P.MenuConnection.Text))
    End Sub

    ''' <summary>
    ''' Fait tourner un scénario dans un domaine d'application à part, avec son propre fil d'interface :
    ''' Application.Exit n'y ferme que ses fenêtres, et Application.Restart y lève NotSupportedException
    ''' (pas d'assemblage d'entrée) au lieu de relancer le lanceur de tests. Rend ce que le scénario a noté.
    ''' </summary>
    Private Shared Function AutreDomaine(Scenario As CrossAppDomainDelegate) As String()
        Dim Domaine = AppDomain.CreateDomain("AdminTests", Nothing, New AppDomainSetup With {.ApplicationBase = Donnees.Dossier})
        Domaine.DoCallBack(Scenario)
        Return CType(Domaine.GetData("Resultat"), String())
    End Function

    Private Shared Sub ScenarioReinitialiser()
        LicenceTests.Evaluation()
        Dim P = Principale()
        Ui.Run(Sub() P.MenuConnection.PerformClick())
        Dim Login = Ui.Run(Function() TA.My.MyProject.Forms.PassLogin)
        Dim Relance = False
        Ui.Run(Sub() Login.TextPass.Text = "RESETTECHASSIST")
        Ui.Post(Sub()
                    Try
                        Login.BoutonConnecter.PerformClick()
                    Catch ex As NotSupportedException
                        Relance = True
                    End Try
                End Sub)
        Dim Question = Ui.Answer(DialogResult.Yes)
        Ui.WaitFor(Function() Relance, 10)
        ' Ce que lirait le TechAssist relancé, un autre processus : le fichier du registre émulé, sans écriture du test.
        Dim Cle = Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".mono/registry/CurrentUser/software/rennevan productions/techassist/values.xml")
        Dim SurDisque = If(File.Exists(Cle), File.ReadAllText(Cle), "")
        Dim Messagerie = File.ReadAllLines(Donnees.Chemin("System\FILE\MESSAGERIE.ta"))
        Ui.CloseAll()

        LicenceTests.Demarre()
        Dim Demarrage = Ui.Answer()
        Ui.WaitFor(Function() Ui.Shown("LicenseEnr") IsNot Nothing)
        Ui.Post(Sub() TA.My.MyProject.Forms.LicenseEnr.BoutonÉvaluation.PerformClick())
        Dim Refus = Ui.Answer()
        ' Le registre émulé par Mono garde ses écritures en mémoire, par domaine : on les écrit avant de rendre la main.
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\RenneVan Productions\TechAssist").Flush()
        AppDomain.CurrentDomain.SetData("Resultat", {Question, CStr(Relance), String.Join("|", Messagerie), Demarrage, Refus, CStr(Ui.Shown("TechAssist") Is Nothing), SurDisque})
    End Sub

    <Fact>
    Public Sub Reinitialiser_RESETTECHASSIST_LeDemarrageSuivantRefuseLEvaluation()
        Dim R = AutreDomaine(AddressOf ScenarioReinitialiser)
        Assert.Equal("Voulez-vous vraiment réinitialiser TechAssist ?", R(0))
        Assert.Equal("True", R(1))
        Assert.Equal("False|0", R(2))
        Assert.StartsWith("Aucune licence n'est installé car TechAssist a été réinitialisé.", R(3))
        Assert.StartsWith("Licence évaluation indisponible lorsque TechAssist est réinitialisé !", R(4))
        Assert.Equal("True", R(5))
        Assert.Matches("name=""ResetApp""[^>]*>1<", R(6))
    End Sub

    Private Shared Sub ScenarioQuitter()
        LicenceTests.Evaluation()
        Dim P = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)
        Ui.Run(Sub() P.MenuConnection.PerformClick())
        Ui.Run(Sub() TA.My.MyProject.Forms.PassLogin.TextPass.Text = "EXIT")
        Ui.Post(Sub() TA.My.MyProject.Forms.PassLogin.BoutonConnecter.PerformClick())
        ' Répondre Oui sans attendre : Application.Exit arrête aussi le fil d'interface de ce domaine.
        Dim Boite As Form = Nothing
        Ui.WaitFor(Function()
                       Boite = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                       Return Boite IsNot Nothing
                   End Function)
        Dim Question = CStr(Boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Boite))
        Ui.Post(Sub() Boite.DialogResult = DialogResult.Yes)
        Dim Fin = Date.Now.AddSeconds(10)
        While Application.OpenForms.Count > 0 AndAlso Date.Now < Fin
            Thread.Sleep(100)
        End While
        AppDomain.CurrentDomain.SetData("Resultat", {Question, CStr(Application.OpenForms.Count)})
    End Sub

    <Fact>
    Public Sub Quitter_EXIT_FermeToutesLesFenetresMemeLIcone()
        Dim R = AutreDomaine(AddressOf ScenarioQuitter)
        Assert.Equal("Voulez-vous vraiment fermer TechAssist ?", R(0))
        Assert.Equal("0", R(1))
    End Sub

    <Fact>
    Public Sub MotDePasse_ChangeDansPassModif_LaConnexionSuivantePrendLeNouveau()
        Dim P = Principale()
        Ui.Run(Sub() P.MenuConnection.PerformClick())
        Dim Login = Ui.Run(Function() TA.My.MyProject.Forms.PassLogin)
        Ui.Run(Sub()
                   Login.TextPass.Text = "directeur"
                   Login.BoutonChange.PerformClick()
               End Sub)
        Dim Modif = Ui.Run(Function() TA.My.MyProject.Forms.PassModif)
        Assert.True(Ui.Run(Function() Modif.Visible AndAlso Not Login.Enabled))

        Ui.Run(Sub()
                   Modif.TextPass1.Text = "nouveau"
                   Modif.TextPass2.Text = "nouvo"
               End Sub)
        Ui.Post(Sub() Modif.BoutonChange.PerformClick())
        Assert.Equal("Les mots de passe ne sont pas identique !", Ui.Answer())
        Ui.Run(Sub()
                   Modif.TextPass1.Text = "nouveau"
                   Modif.TextPass2.Text = "nouveau"
               End Sub)
        Ui.Post(Sub() Modif.BoutonChange.PerformClick())
        Assert.Equal("Le mot de passe a été changé !", Ui.Answer())
        Assert.True(Ui.WaitFor(Function() Login.Enabled AndAlso Not Modif.Visible))

        Ui.Run(Sub() Login.TextPass.Text = "directeur")
        Ui.Post(Sub() Login.BoutonConnecter.PerformClick())
        Assert.Equal("Mot de passe incorrecte !", Ui.Answer())
        Ui.Run(Sub() Login.TextPass.Text = "nouveau")
        Ui.Post(Sub() Login.BoutonConnecter.PerformClick())
        Assert.Equal("La session pour les directeurs est dévérouillé !", Ui.Answer())
    End Sub

    <Fact>
    Public Sub Parametre_SOuvreApresConnexionEtMontreLeCompteDeMessagerie()
        File.WriteAllLines(Donnees.Chemin("System\FILE\MESSAGERIE.ta"), {"True", "garage-h3", "Jean Directeur", "directeur@garage.example"})
        Dim P = Principale()
        Connexion(P, "directeur")
        Assert.True(Ui.WaitFor(Function() P.Enabled))

        Ui.Run(Sub() P.ParamêtreTechAssistToolStripMenuItem.PerformClick())
        Dim Param = Ui.Run(Function() TA.My.MyProject.Forms.Paramêtre)
        Assert.True(Ui.Run(Function() Param.Visible AndAlso Not P.Enabled))
        Assert.True(Ui.Run(Function() Param.CheckMessagerie.Checked))
        Assert.Equal("garage-h3", Ui.Run(Function() Param.TextCompte.Text))
        Assert.Equal("Déconnection", Ui.Run(Function() Param.BoutonConnection.Text))
        Ui.Run(Sub() Param.Close())
        Assert.True(Ui.Run(Function() P.Enabled))
    End Sub

    ''' <summary>L'utilisateur tape le chemin dans la boîte de fichier et clique sur Ouvrir ou Enrégistrer.</summary>
    Private Shared Sub ChoisirFichier(Boite As FileDialog, Chemin As String)
        Dim Champ = Function(Nom As String) GetType(FileDialog).GetField(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Boite)
        Assert.True(Ui.WaitFor(Function() CType(Champ("openSaveButton"), Button).Visible))
        Ui.Post(Sub()
                    CType(Champ("fileNameComboBox"), ComboBox).Text = Chemin
                    CType(Champ("openSaveButton"), Button).PerformClick()
                End Sub)
    End Sub

    <Fact>
    Public Sub FichierChiffrer_OuvrirModifierEnregistrer_LeProgrammeRelitLeFichier()
        Dim Chemin = Donnees.Chemin("System\BD\SPEC\MARQUE.ta")
        Dim Fenetre = Ui.Run(Function()
                                 Dim F = TA.My.MyProject.Forms.LectureFichierChiffrer
                                 F.Show()
                                 Return F
                             End Function)
        Ui.Post(Sub() Fenetre.OuvrirToolStripMenuItem.PerformClick())
        ChoisirFichier(GetType(TA.LectureFichierChiffrer).GetField("FichierSource", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenetre), Chemin)
        Assert.True(Ui.WaitFor(Function() Fenetre.EnrégistrerToolStripMenuItem.Enabled))
        Assert.Equal({"Toyota", "Honda"}, Ui.Run(Function() Fenetre.TextInput.Lines))
        Assert.Equal(File.ReadAllLines(Chemin)(0), Ui.Run(Function() Fenetre.TextOutput.Lines(0)))

        Ui.Run(Sub()
                   Fenetre.TextInput.AppendText(Environment.NewLine & "Mazda")
                   Fenetre.EnrégistrerToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal({"Toyota", "Honda", "Mazda"}, TA.DecryptionFichier(Chemin))

        ' Enrégistrer sous : un fichier qui n'existe pas encore.
        Dim Nouveau = Donnees.Chemin("System\BD\SPEC\Nouveau.ta")
        Ui.Post(Sub() Fenetre.EnrégistrerSousToolStripMenuItem.PerformClick())
        ChoisirFichier(GetType(TA.LectureFichierChiffrer).GetField("FichierEnrégistrement", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenetre), Nouveau)
        Assert.True(Ui.WaitFor(Function() File.Exists(Nouveau), 5))
        Assert.Equal({"Toyota", "Honda", "Mazda"}, Ui.Run(Function() TA.DecryptionFichier(Nouveau)))
    End Sub

    <Fact>
    Public Sub FichierChiffrer_ChiffrerPuisDechiffrerUnTexte_RendLeTexte()
        Dim Fenetre = Ui.Run(Function()
                                 Dim F = TA.My.MyProject.Forms.LectureFichierChiffrer
                                 F.Show()
                                 F.TextInput.Text = "Huile 0W-20" & vbTab & "4,4 L" & Environment.NewLine & "Pression 35 PSI" & Environment.NewLine & "CONTRÔLE DE L'ŒIL, OÙ"
                                 F.ChiffrerLeTexteToolStripMenuItem.PerformClick()
                                 Return F
                             End Function)
        Dim Chiffre = Ui.Run(Function() Fenetre.TextOutput.Text)
        Assert.StartsWith("34-38-37-35-36-39-36-63", Chiffre)

        Ui.Run(Sub() Fenetre.TextInput.Text = Chiffre)
        Ui.Post(Sub() Fenetre.DéchiffrerLeTexteToolStripMenuItem.PerformClick())
        Assert.True(Ui.NoMessage(1))
        Assert.Equal({"Huile 0W-20" & vbTab & "4,4 L", "Pression 35 PSI", "CONTRÔLE DE L'ŒIL, OÙ"}, Ui.Run(Function() Fenetre.TextInput.Lines))
    End Sub

    <Fact>
    Public Sub MessageTechAssist_SOuvreDuMenuEtEnregistrerVerifieLeServeur()
        Dim P = Principale()
        ' Rien dans le code ne montre cet élément (caché et grisé dans le concepteur) : le test le rend cliquable.
        Ui.Run(Sub()
                   P.MenuMessageTechAssit.Enabled = True
                   P.MenuMessageTechAssit.PerformClick()
               End Sub)
        Dim Fenetre = Ui.Run(Function() TA.My.MyProject.Forms.MessageTechAssist)
        Assert.True(Ui.Run(Function() Fenetre.Visible AndAlso Not P.Enabled))

        TA.ServeurStats = -1
        Ui.Post(Sub() Fenetre.BoutonEnregistrer.PerformClick())
        Assert.True(Ui.WaitFor(Function() TA.ServeurStats <> -1 AndAlso Ui.Shown("UnMoment") Is Nothing))
        If TA.ServeurStats = 2 Then
            Assert.True(Ui.NoMessage(1))
        Else
            Assert.Equal("Impossible d'envoyer le fichier sur le serveur. Essayez de le renvoyer plus tard !", Ui.Answer())
        End If
        Assert.True(Ui.Run(Function() Fenetre.Enabled))
        Ui.Run(Sub() Fenetre.Close())
        Assert.True(Ui.Run(Function() P.Enabled))
    End Sub

    <Fact>
    Public Sub APropos_MontreLeNomEtLesVersions()
        Dim P = Principale()
        TA.VersionTA = "1.0.0"
        TA.VersionBD = "1.0.7"
        Ui.Post(Sub() P.ÀProposToolStripMenuItem.PerformClick())
        Assert.Equal("TechAssist" & vbNewLine & "Version : 1.0.0" & vbNewLine & "Base de données Version : 1.0.7", Ui.Answer())
    End Sub
End Class
