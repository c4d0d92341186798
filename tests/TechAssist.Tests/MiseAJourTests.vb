Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports TA = TechAssist

''' <summary>
''' Ce que les tests de mise à jour et d'exportation font avec le serveur de remplacement (partagé) :
''' chaque test prend une série de versions (majeure.mineure) que personne d'autre n'emploie, et y
''' place ce qu'il faut avec les fonctions FTP du programme, comme Export le fait.
''' </summary>
Public Module MiseAJour
    Public Const Ftp As String = "ftp://updates.example/"
    Public Const Http As String = "http://updates.example/TechAssist/"
    Private Compteur As Integer

    ''' <summary>Démarre le serveur de remplacement s'il ne répond pas (il est partagé : jamais relancé).</summary>
    Public Sub Serveur()
        Try
            Using C As New Sockets.TcpClient("127.0.0.1", 80)
            End Using
        Catch
            Process.Start(New ProcessStartInfo("bash", Path.Combine(Donnees.Racine(), "stubs", "start-server.sh")) With {.UseShellExecute = False}).WaitForExit()
        End Try
    End Sub

    Public Function Lit(Relatif As String) As String
        Using W As New WebClient()
            Return W.DownloadString(Http & Relatif)
        End Using
    End Function

    Public Function Existe(Relatif As String) As Boolean
        Try
            Lit(Relatif)
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Sub Envoie(Texte As String, Relatif As String)
        Dim Fichier = Path.GetTempFileName()
        File.WriteAllText(Fichier, Texte)
        TA.Fonctions.UpFichier(Fichier, Ftp & Relatif)
        File.Delete(Fichier)
        Assert.Equal("OK", TA.Variables.ErreurUP)
    End Sub

    ''' <summary>Une série propre à ce test, par exemple « 9.1234567 ».</summary>
    Public Function NouvelleSerie() As String
        Compteur += 1
        Return "9." & ((Date.UtcNow.Ticks \ 10000000) Mod 100000000) * 10 + Compteur Mod 10
    End Function

    ''' <summary>
    ''' Le programme et sa B-D locale en version Serie.0, le serveur connaît cette version du programme,
    ''' et les variables que Loading aurait mises (licence d'évaluation en mémoire).
    ''' </summary>
    Public Sub Installe(Serie As String)
        Serveur()
        File.WriteAllText(Chemin("System\FILE\VER.ta"), Serie & ".0")
        Dim Ligne = File.ReadAllLines(Chemin("System\BD\BDVER.ta"))
        Ligne(0) = Serie & ".0"
        File.WriteAllLines(Chemin("System\BD\BDVER.ta"), Ligne)
        TA.Fonctions.CreeDossier(Ftp & "Update/TA/", Serie & ".0")
        Envoie(Serie & ".0", "Update/TA/" & Serie & ".0/VER.ta")
        TA.Variables.VersionTA = Serie & ".0"
        TA.Variables.VersionTASplit1 = Serie.Split("."c)(0)
        TA.Variables.VersionTASplit2 = Serie.Split("."c)(1)
        TA.Variables.VersionTASplit3 = "0"
        TA.Variables.VersionBD = Serie & ".0"
        TA.Variables.VersionBDDate = Ligne(1)
        TA.Variables.LicNom = "Évaluation"
        TA.Variables.LicCompagnie = "Évaluation"
        TA.Variables.LicType = "0"
        TA.Variables.LicExpiration = 14
        TA.Variables.MessageDirActivation = False ' comme au lancement du programme (sans messagerie)
    End Sub

    ''' <summary>Ajoute une version à la fin de BDLIST.ta sur le serveur, comme Export.</summary>
    Public Sub AjouteALaListe(Version As String)
        Dim Liste = Lit("Update/BD/BDLIST.ta")
        If Liste <> "" AndAlso Not Liste.EndsWith(vbLf) Then Liste &= vbCrLf
        Envoie(Liste & Version & vbCrLf, "Update/BD/BDLIST.ta")
    End Sub

    ''' <summary>
    ''' Publie la B-D locale sous la version donnée, avec une marque de plus, comme Export : Update/BD/&lt;v&gt;/
    ''' BDVER.ta, ModList.ta et BD/(SPEC, TSB, ABV).uta, BDVER.ta ; puis la version est ajoutée à BDLIST.ta.
    ''' </summary>
    Public Sub PublieVersion(Version As String, Marque As String, Optional Archives As Boolean = True)
        Dim Travail = Path.Combine(Path.GetTempPath(), "ta-maj-" & Version)
        If Directory.Exists(Travail) Then Directory.Delete(Travail, True)
        Directory.CreateDirectory(Travail)
        For Each Partie In {"SPEC", "TSB", "ABV"}
            Process.Start(New ProcessStartInfo("cp", "-r " & Chemin("System/BD/" & Partie) & " " & Travail) With {.UseShellExecute = False}).WaitForExit()
        Next
        Dim Marques = TA.Fonctions.DecryptionFichier(Path.Combine(Travail, "SPEC", "MARQUE.ta"))
        Marques.Add(Marque)
        TA.Fonctions.NewEncryption(String.Join(vbCrLf, Marques), Path.Combine(Travail, "SPEC", "MARQUE.ta"))
        Directory.CreateDirectory(Path.Combine(Travail, "SPEC", Marque))
        File.WriteAllText(Path.Combine(Travail, "SPEC", Marque, "LIST.ta"), "")
        File.WriteAllLines(Path.Combine(Travail, "BDVER.ta"), {Version, Date.Now.ToString("dd-MM-yyyy"), "1", "2", "3"})
        TA.Fonctions.CreeDossier(Ftp & "Update/BD/", Version)
        TA.Fonctions.CreeDossier(Ftp & "Update/BD/" & Version & "/", "BD")
        Envoie(File.ReadAllText(Path.Combine(Travail, "BDVER.ta")), "Update/BD/" & Version & "/BDVER.ta")
        Envoie(File.ReadAllText(Path.Combine(Travail, "BDVER.ta")), "Update/BD/" & Version & "/BD/BDVER.ta")
        Envoie("Ajout de la marque " & Marque, "Update/BD/" & Version & "/ModList.ta")
        If Archives Then
            For Each Partie In {"SPEC", "TSB", "ABV"}
                ZipFile.CreateFromDirectory(Path.Combine(Travail, Partie), Path.Combine(Travail, Partie & ".uta"), CompressionLevel.Optimal, True)
                TA.Fonctions.UpFichier(Path.Combine(Travail, Partie & ".uta"), Ftp & "Update/BD/" & Version & "/BD/" & Partie & ".uta")
                Assert.Equal("OK", TA.Variables.ErreurUP)
            Next
        End If
        Directory.Delete(Travail, True)
        AjouteALaListe(Version)
    End Sub

    Private ReadOnly Ouvertures As String = Path.Combine(Path.GetTempPath(), "ta-ouvertures-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Hors Windows, le programme ouvre son journal par xdg-open : celui des tests note le fichier
    ''' demandé au lieu d'ouvrir un terminal.
    ''' </summary>
    Public Sub NoteLesOuvertures()
        Dim Dossier = Ouvertures & ".bin"
        If Not Directory.Exists(Dossier) Then
            Directory.CreateDirectory(Dossier)
            File.WriteAllText(Path.Combine(Dossier, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Ouvertures & "'" & vbLf)
            Process.Start(New ProcessStartInfo("chmod", "+x " & Path.Combine(Dossier, "xdg-open")) With {.UseShellExecute = False}).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", Dossier & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        File.Delete(Ouvertures)
    End Sub

    ''' <summary>Le programme a demandé d'ouvrir ce fichier.</summary>
    Public Function Ouvert(Relatif As String) As Boolean
        Return Ui.WaitFor(Function() File.Exists(Ouvertures) AndAlso File.ReadAllLines(Ouvertures).Contains(Chemin(Relatif)), 10)
    End Function

    Public Function Marques() As List(Of String)
        Return TA.Fonctions.DecryptionFichier(Chemin("System\BD\SPEC\MARQUE.ta"))
    End Function

    ''' <summary>Le programme démarre sans licence et l'utilisateur prend l'évaluation ; Loading poursuit.</summary>
    Public Sub PrendLEvaluation()
        Ui.Run(Sub() TA.My.MyProject.Forms.Loading.Show())
        Assert.Equal("Aucune licence n'est installé. Veuillez activer TechAssist.", Ui.Answer(Secondes:=60))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("LicenseEnr") IsNot Nothing))
        Ui.Post(Sub() TA.My.MyProject.Forms.LicenseEnr.BoutonÉvaluation.PerformClick())
        Assert.StartsWith("License d'évaluation accordé", Ui.Answer())
    End Sub

    ''' <summary>Le programme démarre sans licence, l'utilisateur prend l'évaluation : la fenêtre principale s'ouvre.</summary>
    Public Sub DemarreAvecEvaluation()
        PrendLEvaluation()
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing, 90))
    End Sub

    ''' <summary>Le serveur ne répond plus pour ce processus : ses requêtes HTTP passent par un mandataire absent.</summary>
    Public Function ServeurInjoignable() As IDisposable
        Dim Avant = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Return New Retour(Sub() WebRequest.DefaultWebProxy = Avant)
    End Function

    Private Class Retour
        Implements IDisposable
        Private ReadOnly A As Action
        Public Sub New(A As Action)
            Me.A = A
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            A()
        End Sub
    End Class
End Module

''' <summary>Copie de sauvegarde, mises à jour de la base de données et du logiciel.</summary>
Public Class MiseAJourTests
    Public Sub New()
        Donnees.Reset()
        NoteLesOuvertures()
    End Sub

    Private Function EstUnLien(Relatif As String) As Boolean
        Return (New DirectoryInfo(Chemin(Relatif)).Attributes And FileAttributes.ReparsePoint) = FileAttributes.ReparsePoint
    End Function

    <Fact>
    Public Sub CopieDeSauvegarde_RestaurerRemetLaBaseCommeAvant()
        Installe(NouvelleSerie())
        Dim Fenetre = FenetrePrincipale()
        Dim Avant = Marques()
        Ui.Post(Sub() Fenetre.MenuBDSauvegarde.PerformClick())
        Assert.Equal("Voulez-vous créé une sauvegarde de sécurité de la base de données ?", Ui.Answer(DialogResult.Yes))
        Assert.True(Ui.WaitFor(Function() Fenetre.Enabled))
        Assert.Equal("Restaurer la version " & TA.Variables.VersionBD & " de la B-D", Ui.Run(Function() Fenetre.MenuBDRestauration.Text))

        ' La B-D change : une marque de moins, et le drapeau de modification levé par BD\Update.
        File.Delete(Chemin("System\BD\SPEC\" & Avant(0) & "\LIST.ta"))
        TA.Fonctions.NewEncryption(String.Join(vbCrLf, Avant.Skip(1)), Chemin("System\BD\SPEC\MARQUE.ta"))
        File.WriteAllLines(Chemin("System\BD\Update\BDTypeMod.ta"), {"1", "0"})

        Ui.Post(Sub() Fenetre.MenuBDRestauration.PerformClick())
        Assert.StartsWith("Voulez-vous Restaurer la base de données  " & TA.Variables.VersionBD, Ui.Answer(DialogResult.Yes))
        Assert.True(Ui.WaitFor(Function() Fenetre.Enabled))
        Assert.Equal(Avant, Marques())
        Assert.True(File.Exists(Chemin("System\BD\SPEC\" & Avant(0) & "\LIST.ta")))
        Assert.Equal({"0", "0"}, File.ReadAllLines(Chemin("System\BD\UPDATE\BDTypeMod.ta")))
        ' BD\Update et BD\UPDATE restent un seul dossier, dans la B-D comme dans la sauvegarde.
        Assert.True(EstUnLien("System\BD\Update"))
        Assert.True(EstUnLien("System\FILE\BDSAUV\Update"))
    End Sub

    <Fact>
    Public Sub MiseAJourBD_DuMenu_InstalleLaNouvelleVersionPuisRedemarre()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        DemarreAvecEvaluation()
        PublieVersion(Serie & ".1", "Nouvelle" & Serie.Replace(".", ""))
        ' Ce que Loading aurait téléchargé si la version avait existé au démarrage.
        TA.Fonctions.Down(Http & "Update/BD/" & Serie & ".1/BDVER.ta", Chemin("System\Temp\BDVER.ta"))
        TA.Fonctions.Down(Http & "Update/BD/" & Serie & ".1/ModList.ta", Chemin("System\Temp\ModList.ta"))

        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist.BaseDeDonnéesToolStripMenuItem.PerformClick())
        Assert.True(Ui.WaitFor(Function() Ui.Shown("BDUpdate") IsNot Nothing))
        Assert.Null(Ui.Shown("TechAssist"))
        Dim Maj = Ui.Run(Function() TA.My.MyProject.Forms.BDUpdate)
        Assert.Equal(Serie & ".0", Ui.Run(Function() Maj.LabelVersionA.Text))
        Assert.Equal(Serie & ".1", Ui.Run(Function() Maj.LabelVersionN.Text))
        Assert.True(Ui.Run(Function() Maj.BoutonUpdate.Enabled))

        ' La liste des modifications de la nouvelle version.
        Ui.Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Maj.LabelVersionN, {EventArgs.Empty}))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("BDUpdateMod") IsNot Nothing))
        Assert.False(Ui.Run(Function() Maj.Enabled))
        Assert.Equal("Ajout de la marque Nouvelle" & Serie.Replace(".", ""), Ui.Run(Function() CStr(TA.My.MyProject.Forms.BDUpdateMod.ListModification.Items(0))))
        Ui.Run(Sub() TA.My.MyProject.Forms.BDUpdateMod.Close())
        Assert.True(Ui.Run(Function() Maj.Enabled))

        Ui.Post(Sub() Maj.BoutonUpdate.PerformClick())
        Assert.Equal("La mise à jour prendera plusieurs minutes. Voulez-vous la lancer ?", Ui.Answer(DialogResult.OK))
        Assert.Equal("Installation terminé! TechAssist va redémarrer ...", Ui.Answer(Secondes:=60))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing, 90))
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\BDVER.ta"))(0))
        Assert.Contains("Nouvelle" & Serie.Replace(".", ""), Marques())
        Assert.Equal(Serie & ".0", File.ReadAllLines(Chemin("System\FILE\BDSAUV\BDVER.ta"))(0))
        Assert.True(EstUnLien("System\BD\Update"))
        ' La fenêtre principale relancée montre la nouvelle B-D, et offre de restaurer l'ancienne.
        Dim Fenetre = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)
        Assert.Equal("Base de données : " & Serie & ".1", Ui.Run(Function() Fenetre.StripStatusBDVER.Text))
        Assert.Contains("Nouvelle" & Serie.Replace(".", ""), Ui.Run(Function() Fenetre.ComboHuileMarque.Items.Cast(Of String)().ToList()))
        Assert.Equal("Restaurer la version " & Serie & ".0 de la B-D", Ui.Run(Function() Fenetre.MenuBDRestauration.Text))
    End Sub

    <Fact>
    Public Sub MiseAJourBD_SansNouvelleVersionOuSansServeur_LeBoutonResteInactif()
        Installe(NouvelleSerie())
        File.Copy(Chemin("System\BD\BDVER.ta"), Chemin("System\TEMP\BDVER.ta"), True)
        Dim Maj = Ui.Run(Function()
                             Dim F = TA.My.MyProject.Forms.BDUpdate
                             F.Show()
                             Return F
                         End Function)
        Assert.False(Ui.Run(Function() Maj.BoutonUpdate.Enabled))
        Ui.CloseAll()
        Using ServeurInjoignable()
            Maj = Ui.Run(Function()
                             Dim F = TA.My.MyProject.Forms.BDUpdate
                             F.Show()
                             Return F
                         End Function)
            Assert.Equal("SERVEUR NON DISPONIBLE", Ui.Run(Function() Maj.LabelAvancement.Text))
            Assert.False(Ui.Run(Function() Maj.BoutonUpdate.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub Demarrage_SansBaseLocale_InstalleCelleDuServeur()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        PublieVersion(Serie & ".1", "Installee" & Serie.Replace(".", ""))
        For Each Partie In {"SPEC", "TSB", "ABV"}
            Directory.Delete(Chemin("System\BD\" & Partie), True)
        Next
        File.Delete(Chemin("System\BD\BDVER.ta"))
        DemarreAvecEvaluation()
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\BDVER.ta"))(0))
        Assert.Contains("Installee" & Serie.Replace(".", ""), Marques())
    End Sub

    <Fact>
    Public Sub Demarrage_NouvelleVersion_MetAJourApresUneSauvegarde()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        PublieVersion(Serie & ".1", "Suivante" & Serie.Replace(".", ""))
        DemarreAvecEvaluation()
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\BDVER.ta"))(0))
        Assert.Contains("Suivante" & Serie.Replace(".", ""), Marques())
        Assert.Equal(Serie & ".0", File.ReadAllLines(Chemin("System\FILE\BDSAUV\BDVER.ta"))(0))
    End Sub

    <Fact>
    Public Sub Demarrage_TelechargementEchoue_GardeLaBaseEtOuvreLeJournal()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        Dim Avant = Marques()
        PublieVersion(Serie & ".1", "Absente", Archives:=False)
        PrendLEvaluation()
        Assert.Equal("La mise à jour a échoué. Le fichier LOG va ouvrir !", Ui.Answer(Secondes:=120))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing, 60))
        Assert.Equal(Serie & ".0", File.ReadAllLines(Chemin("System\BD\BDVER.ta"))(0))
        Assert.Equal(Avant, Marques())
        ' Le journal nomme la version qu'on installait et les fichiers manquants.
        Dim Journal = File.ReadAllLines(Chemin("System\BD\UPDATE\UpdateLog.txt"))
        Assert.Equal(Serie & ".1", Journal(2))
        Assert.Contains("Impossible de télécharger le fichier TSB.uta! ", Journal)
        Assert.True(Ouvert("System/BD/UPDATE/UpdateLog.txt"))
    End Sub

    <Fact>
    Public Sub Demarrage_SansBaseLocale_TelechargementEchoue_GardeLesFichiersEtOuvreLeJournal()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        Dim Avant = Marques()
        PublieVersion(Serie & ".1", "Absente", Archives:=False)
        File.Delete(Chemin("System\BD\BDVER.ta"))
        PrendLEvaluation()
        Assert.Equal("La mise à jour a échoué. Le fichier LOG va ouvrir !", Ui.Answer(Secondes:=120))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing, 60))
        Assert.Equal(Avant, Marques())
        Assert.True(File.Exists(Chemin("System\BD\ABV\ABV.ta")))
        Assert.Contains("Impossible de télécharger le fichier TSB.uta! ", File.ReadAllLines(Chemin("System\BD\UPDATE\UpdateLog.txt")))
        Assert.True(Ouvert("System/BD/UPDATE/UpdateLog.txt"))
    End Sub

    <Fact>
    Public Sub Demarrage_SansListeDesVersionsSurLeServeur_OuvreLaFenetrePrincipale()
        Installe(NouvelleSerie())
        Dim Liste = Lit("Update/BD/BDLIST.ta")
        TA.Fonctions.SuppFichier(Ftp & "Update/BD/BDLIST.ta")
        Try
            DemarreAvecEvaluation()
        Finally
            Envoie(Liste, "Update/BD/BDLIST.ta")
        End Try
    End Sub

    <Fact>
    Public Sub MinuterieMiseAJour_ProposeLaNouvelleVersion()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        DemarreAvecEvaluation()
        PublieVersion(Serie & ".1", "Minuterie")
        Ui.Run(Sub()
                   TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Interval = 100
                   TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Enabled = True
               End Sub)
        Assert.Equal("La version " & Serie & ".1 de la base de données est disponible. Voulez-vous la mettre à jour ?", Ui.Answer(DialogResult.Yes))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("BDUpdate") IsNot Nothing))
        Assert.Equal(Serie & ".1", Ui.Run(Function() TA.My.MyProject.Forms.BDUpdate.LabelVersionN.Text))
        Assert.False(Ui.Run(Function() TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Enabled))
        Ui.Run(Sub() TA.My.MyProject.Forms.BDUpdate.Close())
        Assert.True(Ui.Run(Function() TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Enabled))
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Interval = 3600000)
    End Sub

    <Fact>
    Public Sub InformationsSurLaBD_MontreVersionDateEtNombres()
        Installe(NouvelleSerie())
        Dim Fenetre = FenetrePrincipale()
        Dim BDVER = File.ReadAllLines(Chemin("System\BD\BDVER.ta"))
        Ui.Post(Sub() Fenetre.InformationsSurLaBaseDeDonnéesToolStripMenuItem.PerformClick())
        Assert.Equal("Version de la B-D : " & BDVER(0) & vbNewLine & "Date de la B-D : " & BDVER(1) & vbNewLine &
                     "Nombre de modèles : " & BDVER(2) & vbNewLine & "Nombre de TSB : " & BDVER(3) & vbNewLine &
                     "Nombre de fichiers : " & BDVER(4), Ui.Answer())
    End Sub

    ''' <summary>
    ''' Le programme tourne dans son propre processus : il télécharge le programme de mise à jour, le lance
    ''' et se ferme ; le remplaçant (stubs/TechAssistUpdate.vb) installe la version et le relance.
    ''' </summary>
    <Fact>
    Public Sub MiseAJourLogiciel_TelechargeLanceLeProgrammeDeMiseAJourEtRedemarre()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        DemarreAvecEvaluation() ' La licence d'évaluation, accordée par le programme, est au registre.
        Ui.CloseAll()
        Envoie(Serie & ".1", "Update/TA/" & Serie & ".0/VER.ta")
        TA.Fonctions.CreeDossier(Ftp & "Update/TA/", Serie & ".1")
        Envoie(Serie & ".1", "Update/TA/" & Serie & ".1/VER.ta")
        Envoie("TechAssist.exe", "Update/TA/" & Serie & ".1/UPDATE.ta")
        TA.Fonctions.UpFichier(Path.Combine(Donnees.Racine(), "stubs", "bin", "Debug", "net48", "TechAssistUpdate.exe"), Ftp & "Update/TA/" & Serie & ".1/TechAssistUpdate.ex")

        Dim Programme = Chemin("TechAssist.exe")
        Dim Premier = Process.Start(New ProcessStartInfo("mono", Programme) With {.UseShellExecute = False, .WorkingDirectory = Donnees.Dossier})
        Dim Relance As Process = Nothing
        Try
            Assert.True(Premier.WaitForExit(120000), "TechAssist ne s'est pas fermé pour la mise à jour")
            Assert.True(Ui.WaitFor(Function() File.ReadAllText(Chemin("System\FILE\VER.ta")).Trim() = Serie & ".1", 120))
            ' Le TechAssist relancé passe tout le démarrage : il efface alors TechAssistUpdate.exe.
            Assert.True(Ui.WaitFor(Function() Lance(Programme) IsNot Nothing, 60), "TechAssist n'a pas été relancé")
            Relance = Lance(Programme)
            Assert.True(Ui.WaitFor(Function() Not File.Exists(Chemin("TechAssistUpdate.exe")), 120))
        Finally
            If Not Premier.HasExited Then Premier.Kill()
            If Relance Is Nothing Then Relance = Lance(Programme)
            If Relance IsNot Nothing Then Relance.Kill()
        End Try
    End Sub

    ''' <summary>Le processus Mono qui exécute ce TechAssist.exe-là (relancé par le programme de mise à jour).</summary>
    Private Function Lance(Programme As String) As Process
        For Each D In Directory.GetDirectories("/proc")
            Dim Numero As Integer
            If Not Integer.TryParse(Path.GetFileName(D), Numero) OrElse Numero = Process.GetCurrentProcess().Id Then Continue For
            Try
                If File.ReadAllText(Path.Combine(D, "cmdline")).Split(ChrW(0)).Contains(Programme) Then Return Process.GetProcessById(Numero)
            Catch
            End Try
        Next
        Return Nothing
    End Function
End Class
