Imports System.IO
Imports TA = TechAssist

''' <summary>Administrateur › Exporter : préparation (ExportPrep) et envoi au serveur (Export).</summary>
Public Class ExportTests
    Public Sub New()
        Donnees.Reset()
        NoteLesOuvertures()
    End Sub

    ''' <summary>Une marque ajoutée par la gestion des fiches, qui lève le drapeau de BDTypeMod.ta.</summary>
    Private Sub AjouteUneMarque(Marque As String)
        Dim Gestion = Ui.Run(Function()
                                 Dim F = TA.My.MyProject.Forms.GestionFiches
                                 F.Show()
                                 Return F
                             End Function)
        Ui.Run(Sub()
                   Gestion.TextMarque.Text = Marque
                   Gestion.BoutonMarqueAjout.PerformClick()
                   Gestion.Close()
               End Sub)
        Assert.Contains(Marque, Marques())
    End Sub

    Private Function Preparation() As TA.ExportPrep
        Return Ui.Run(Function()
                          Dim F = TA.My.MyProject.Forms.ExportPrep
                          F.Show()
                          Return F
                      End Function)
    End Function

    Private Sub Prepare(Prep As TA.ExportPrep)
        Ui.Post(Sub() Prep.BoutonPreparer.PerformClick())
        Assert.Equal("Voulez-vous démarrer la préparation de la base de données pour son exportation ?", Ui.Answer(DialogResult.OK))
    End Sub

    <Fact>
    Public Sub Preparation_ApresUneModification_ProposeLaVersionSuivantePuisAnnule()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        AjouteUneMarque("Preparee")
        Dim Prep = Preparation()
        Assert.Equal("Fiches", Ui.Run(Function() Prep.LabelMod.Text))
        Assert.Equal(Serie & ".1", Ui.Run(Function() Prep.TextNVersion1.Text & "." & Prep.TextNVersion2.Text & "." & Prep.TextNVersion3.Text))
        Prepare(Prep)
        Assert.StartsWith("La préparation pour l'exportation est terminé !", Ui.Answer(Secondes:=60))
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\UPDATE\BDVER.ta"))(0))
        Assert.Equal("1", File.ReadAllLines(Chemin("System\BD\UPDATE\BDStat.ta"))(0))
        Assert.True(Ui.Run(Function() Prep.BoutonExporter.Enabled))

        Ui.Post(Sub() Prep.BoutonAnnulerPreparation.PerformClick())
        Assert.Equal("Voulez-vous annuler la préparation et éditer la version en cours ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal("Annulation de la préparation pour l'exportation effectué !", Ui.Answer())
        Assert.Equal("0", File.ReadAllLines(Chemin("System\BD\UPDATE\BDStat.ta"))(0))
        Assert.False(File.Exists(Chemin("System\BD\UPDATE\BDVER.ta")))
        Assert.False(Ui.Run(Function() Prep.BoutonExporter.Enabled))
        Assert.True(Ui.Run(Function() Prep.BoutonPreparer.Enabled))
    End Sub

    <Fact>
    Public Sub Preparation_FichierManquant_EstRefuseeEtLeJournalLeNomme()
        Installe(NouvelleSerie())
        AjouteUneMarque("Incomplete")
        Dim Marque = Marques()(0)
        Dim Modele = TA.Fonctions.DecryptionFichier(Chemin("System\BD\SPEC\" & Marque & "\LIST.ta"))(0)
        File.Delete(Chemin("System\BD\SPEC\" & Marque & "\" & Modele & "\ANNEE.ta"))
        Dim Prep = Preparation()
        Prepare(Prep)
        Assert.Equal("La préparation a échoué. Le fichier LOG va ouvrir !", Ui.Answer(Secondes:=60))
        Assert.Contains("Le fichier ANNEE du modèle : " & Marque & " " & Modele & " est introuvable", File.ReadAllText(Chemin("System\BD\UPDATE\UpdateLog.txt")))
        Assert.True(Ouvert("System/BD/UPDATE/UpdateLog.txt"))
        Assert.False(File.Exists(Chemin("System\BD\UPDATE\BDStat.ta")))
        Assert.False(Ui.Run(Function() Prep.BoutonExporter.Enabled))
    End Sub

    <Fact>
    Public Sub Preparation_VersionDejaSurLeServeur_EstRefusee()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        ' La version proposée arrive sur une ligne impaire de BDLIST.ta.
        If Lit("Update/BD/BDLIST.ta").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length Mod 2 = 0 Then AjouteALaListe(Serie & ".9")
        AjouteALaListe(Serie & ".1")
        AjouteUneMarque("Doublon")
        Dim Prep = Preparation()
        Prepare(Prep)
        Assert.Equal("Le numéro de série de la base de données est déja existante !", Ui.Answer(Secondes:=60))
        Assert.False(File.Exists(Chemin("System\BD\UPDATE\BDStat.ta")))
    End Sub

    <Fact>
    Public Sub Preparation_SansBaseInstallee_ProposeLaVersionDuProgramme()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        TA.Variables.VersionBD = "0"
        AjouteUneMarque("Premiere")
        Dim Prep = Preparation()
        Assert.Equal(Serie & ".0", Ui.Run(Function() Prep.TextNVersion1.Text & "." & Prep.TextNVersion2.Text & "." & Prep.TextNVersion3.Text))
        ' Annuler la préparation propose de nouveau la version du programme.
        Prepare(Prep)
        Assert.StartsWith("La préparation pour l'exportation est terminé !", Ui.Answer(Secondes:=60))
        Ui.Post(Sub() Prep.BoutonAnnulerPreparation.PerformClick())
        Assert.Equal("Voulez-vous annuler la préparation et éditer la version en cours ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal("Annulation de la préparation pour l'exportation effectué !", Ui.Answer())
        Assert.Equal(Serie & ".0", Ui.Run(Function() Prep.TextNVersion1.Text & "." & Prep.TextNVersion2.Text & "." & Prep.TextNVersion3.Text))
    End Sub

    ''' <summary>
    ''' Préparer et envoyer une version ; une autre installation, restée à la version d'avant, se la
    ''' voit proposer par BDUpdate et l'installe.
    ''' </summary>
    <Fact>
    Public Sub Export_AllerRetour_UneAutreInstallationLaRecoit()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        DemarreAvecEvaluation()
        Dim Marque = "Exportee" & Serie.Replace(".", "")
        AjouteUneMarque(Marque)
        Dim Prep = Preparation()
        Prepare(Prep)
        Ui.Answer(Secondes:=60)
        Ui.Run(Sub() Prep.BoutonExporter.PerformClick())
        Dim Envoi = Ui.Run(Function() TA.My.MyProject.Forms.Export)
        Assert.True(Ui.WaitFor(Function() Ui.Shown("Export") IsNot Nothing))
        Assert.Equal(Serie & ".1", Ui.Run(Function() Envoi.LabelVersion.Text))
        Ui.Post(Sub() Envoi.BoutonExporter.PerformClick())
        Assert.StartsWith("L'exportation prendera plusieurs minutes.", Ui.Answer(DialogResult.OK))
        Assert.True(Ui.WaitFor(Function() Envoi.LabelAvancement.Text = "Transfert complété !", 120))

        Dim Version = "Update/BD/" & Serie & ".1/"
        Assert.Equal(Serie & ".1", Lit(Version & "BDVER.ta").Split({vbCr, vbLf}, StringSplitOptions.None)(0))
        For Each Fichier In {"SPEC.uta", "TSB.uta", "ABV.uta", "BDVER.ta"}
            Assert.True(Existe(Version & "BD/" & Fichier), Fichier)
        Next
        Assert.Equal(Serie & ".1", Lit("Update/BD/BDLIST.ta").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last())
        Assert.Equal({"0", "0"}, File.ReadAllLines(Chemin("System\BD\UPDATE\BDTypeMod.ta")))
        Assert.Equal("0", File.ReadAllLines(Chemin("System\BD\UPDATE\BDStat.ta"))(0))

        ' L'autre installation : la B-D d'exemple en version Serie.0 ; sa minuterie trouve la nouvelle version.
        Ui.CloseAll()
        Dim BD = Chemin("System/BD")
        Process.Start(New ProcessStartInfo("bash", "-c ""rm -rf '" & BD & "' && cp -r '" & Path.Combine(Donnees.Racine(), "002_TechAssist", "src", "System", "BD") & "' '" & BD & "' && mkdir -p '" & BD & "/ABV' '" & BD & "/TSB' && ln -s UPDATE '" & BD & "/Update'""") With {.UseShellExecute = False}).WaitForExit()
        Installe(Serie)
        Assert.DoesNotContain(Marque, Marques())
        FenetrePrincipale()
        Ui.Run(Sub()
                   TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Interval = 100
                   TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Enabled = True
               End Sub)
        Assert.StartsWith("La version " & Serie & ".1 de la base de données est disponible.", Ui.Answer(DialogResult.Yes))
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssistTray.TimerUpdateAPP.Interval = 3600000)
        Assert.True(Ui.WaitFor(Function() Ui.Shown("BDUpdate") IsNot Nothing))
        Ui.Post(Sub() TA.My.MyProject.Forms.BDUpdate.BoutonUpdate.PerformClick())
        Ui.Answer(DialogResult.OK)
        Assert.Equal("Installation terminé! TechAssist va redémarrer ...", Ui.Answer(Secondes:=60))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing, 90))
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\BDVER.ta"))(0))
        Assert.Contains(Marque, Marques())
    End Sub

    ''' <summary>
    ''' Le serveur refuse le dossier de la version (il existe déjà et ne peut être effacé, comme quand le
    ''' serveur est arrêté) : Export le dit, efface ses archives et s'arrête au lieu de réessayer sans fin.
    ''' </summary>
    <Fact>
    Public Sub Export_ServeurQuiRefuse_SignaleLEchecSansBoucler()
        Dim Serie = NouvelleSerie()
        Installe(Serie)
        TA.Fonctions.CreeDossier(Ftp & "Update/BD/", Serie & ".1")
        Envoie("occupé", "Update/BD/" & Serie & ".1/Bloque.ta")
        File.WriteAllLines(Chemin("System\BD\UPDATE\BDVER.ta"), {Serie & ".1", "01-01-2024", "1", "2", "3"})
        File.WriteAllText(Chemin("System\BD\UPDATE\BDStat.ta"), "1")
        Dim Envoi = Ui.Run(Function()
                               Dim F = TA.My.MyProject.Forms.Export
                               F.Show()
                               Return F
                           End Function)
        Ui.Post(Sub() Envoi.BoutonExporter.PerformClick())
        Ui.Answer(DialogResult.OK)
        Assert.Equal("Impossible d'envoyer un fichier ou créé un dossier sur le serveur ! Veuillez réessayer plus tard.", Ui.Answer(Secondes:=90))
        Assert.True(Ui.WaitFor(Function() Envoi.LabelAvancement.Text = "Transfert cancellé !", 60))
        Assert.False(Ui.Run(Function() Envoi.ErreurUpload.Enabled))
        Assert.True(Ouvert("System/BD/UPDATE/UpdateLog.txt"))
        Assert.Equal(Serie & ".1", File.ReadAllLines(Chemin("System\BD\UPDATE\UpdateLog.txt"))(0))
        For Each Fichier In {"SPEC.uta", "TSB.uta", "ABV.uta"}
            Assert.False(File.Exists(Chemin("System\BD\UPDATE\" & Fichier)), Fichier)
        Next
        Assert.DoesNotContain(Serie & ".1", Lit("Update/BD/BDLIST.ta"))
    End Sub
End Class
