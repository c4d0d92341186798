Imports System.IO
Imports TA = TechAssist

''' <summary>
''' Fichier › Imprimer sur la base d'exemple. L'imprimante est la file PDF de cups-pdf
''' (tests/imprimante.sh) : l'impression devient un PDF dans ~/PDF de l'utilisateur, lu ici avec
''' pdftotext.
''' </summary>
Public Class ImpressionTests
    Private ReadOnly Fenetre As TA.TechAssist

    Public Sub New()
        Donnees.Reset()
        Fenetre = Ui.Run(Function()
                             ' La licence d'évaluation et les versions, en mémoire comme Loading les laisse.
                             TA.Variables.LicNom = "Évaluation"
                             TA.Variables.LicCompagnie = "Évaluation"
                             TA.Variables.LicType = "0"
                             TA.Variables.LicExpiration = "14"
                             TA.Variables.VersionTA = File.ReadAllLines(Donnees.Chemin("System\FILE\VER.ta"))(0)
                             TA.Variables.VersionBD = File.ReadAllLines(Donnees.Chemin("System\BD\BDVER.ta"))(0)
                             ' Aucun véhicule choisi, comme au démarrage du programme.
                             TA.Variables.Marque = Nothing
                             TA.Variables.Modele = Nothing
                             TA.Variables.Annee = Nothing
                             TA.Variables.Version = Nothing
                             Dim F = TA.My.MyProject.Forms.TechAssist
                             F.Show()
                             Return F
                         End Function)
    End Sub

    Private Sub Choisit(Liste As ComboBox, Valeur As String)
        Ui.Post(Sub() Liste.SelectedItem = Valeur)
        Assert.True(Ui.WaitFor(Function() Equals(Liste.SelectedItem, Valeur) AndAlso Not Fenetre.Reinitialise.Enabled, 10), Valeur)
    End Sub

    Private Sub ChoisitLePremier(Liste As ComboBox)
        Choisit(Liste, Ui.Run(Function() CStr(Liste.Items(0))))
    End Sub

    Private Sub ChoisitLeVehicule()
        Choisit(Fenetre.ComboHuileMarque, "Toyota")
        Choisit(Fenetre.ComboHuileModele, "RAV4")
        Choisit(Fenetre.ComboHuileAnnee, "2019")
        Choisit(Fenetre.ComboHuileVersion, "XLE AWD")
    End Sub

    Private Function Impression() As TA.Impression
        Ui.Run(Sub() Fenetre.ImprimerToolStripMenuItem.PerformClick())
        Assert.NotNull(Ui.Shown("Impression"))
        Assert.False(Ui.Run(Function() Fenetre.Enabled))
        Return Ui.Run(Function() TA.My.MyProject.Forms.Impression)
    End Function

    Private Function DossierPDF() As String
        Dim Utilisateur = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(c) c(0) = Environment.UserName)
        Return Path.Combine(Utilisateur(5), "PDF")
    End Function

    Private Function Texte(Pdf As String) As String
        Dim Info As New ProcessStartInfo("pdftotext", "-layout """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using P = Process.Start(Info)
            Dim Sortie = P.StandardOutput.ReadToEnd()
            P.WaitForExit()
            Return If(P.ExitCode = 0, Sortie, "")
        End Using
    End Function

    ''' <summary>Coche les cases, Imprimer, OK dans la boîte d'impression ; rend le texte du PDF produit.</summary>
    Private Function Imprime(Fiche As TA.Impression, ParamArray Cases As CheckBox()) As String
        Dim Avant = If(Directory.Exists(DossierPDF()), Directory.GetFiles(DossierPDF()), {})
        Ui.Run(Sub()
                   For Each C In Cases
                       C.Checked = True
                   Next
               End Sub)
        Ui.Post(Sub() Fiche.BoutonImprimer.PerformClick())
        Dim Boite As Form = Nothing
        Assert.True(Ui.WaitFor(Function()
                                   Boite = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                                   Return Boite IsNot Nothing
                               End Function, 10))
        Ui.Run(Sub() CType(Boite.AcceptButton, Button).PerformClick())
        ' Fin de l'impression : Impression se ferme et rend la fenêtre principale.
        Assert.True(Ui.WaitFor(Function() Ui.Shown("Impression") Is Nothing AndAlso Fenetre.Enabled, 30))
        Dim Resultat As String = ""
        Assert.True(Ui.WaitFor(Function()
                                   If Not Directory.Exists(DossierPDF()) Then Return False
                                   Dim Nouveau = Directory.GetFiles(DossierPDF()).Except(Avant).FirstOrDefault()
                                   If Nouveau IsNot Nothing Then Resultat = Texte(Nouveau)
                                   Return Resultat.Contains("TechAssist")
                               End Function, 60), "aucun PDF dans " & DossierPDF())
        Return Resultat
    End Function

    <Fact>
    Public Sub Imprimer_LaFicheDuVehiculeDevientUnPDF()
        ChoisitLeVehicule()
        Ui.Run(Sub() Fenetre.TabMenu.SelectedTab = Fenetre.TabMenuPneus)
        ChoisitLePremier(Fenetre.ComboPneuGrandeur)
        Ui.Run(Sub() Fenetre.TabMenu.SelectedTab = Fenetre.TabMenuAC)
        ChoisitLePremier(Fenetre.ComboACVersion)
        Dim Attendus = Ui.Run(Function() {Fenetre.GridHuileMoteur(1, 0).Value, Fenetre.GridHuileTransAuto(1, 0).Value, Fenetre.GridHuileTC1(1, 0).Value, Fenetre.GridHuileDiffArr1(1, 0).Value, Fenetre.GridPneuInfo(1, 0).Value, Fenetre.GridACInfo(1, 0).Value}.Select(Function(v) CStr(v)).ToArray())

        Dim Fiche = Impression()
        Dim Cases = Ui.Run(Function() {Fiche.CheckHuileMoteur, Fiche.CheckHuileTrans, Fiche.CheckHuileTC, Fiche.CheckHuileDiff, Fiche.CheckPneus, Fiche.CheckAC})
        Assert.All(Cases, Sub(C) Assert.True(Ui.Run(Function() C.Enabled), C.Name))
        ' Aucune conversion de pneu n'a été calculée.
        Assert.False(Ui.Run(Function() Fiche.CheckPneusCon.Enabled))

        Dim Pdf = Imprime(Fiche, Cases)
        Assert.Contains("Toyota RAV4 2019 XLE AWD", Pdf)
        For Each Valeur In Attendus
            Assert.Contains(Valeur, Pdf)
        Next
    End Sub

    <Fact>
    Public Sub SansVehicule_CasesInactivesEtAnnulerRendLaFenetre()
        Dim Fiche = Impression()
        Assert.All(Ui.Run(Function() Fiche.GroupImpression.Controls.OfType(Of CheckBox)().ToArray()), Sub(C) Assert.False(Ui.Run(Function() C.Enabled), C.Name))
        Ui.Run(Sub() Fiche.BoutonImprimer.PerformClick())
        Assert.Null(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")))
        Ui.Run(Sub() Fiche.BoutonAnnuler.PerformClick())
        Assert.Null(Ui.Shown("Impression"))
        Assert.True(Ui.Run(Function() Fenetre.Enabled))
    End Sub

    <Fact>
    Public Sub BoitierDeTransfert_Type2SansDonnees_LeType3SImprimeQuandMeme()
        ChoisitLeVehicule()
        ' Un véhicule à boîtiers de transfert de types 1 et 3, sans type 2.
        Ui.Run(Sub()
                   Fenetre.GridHuileTC3(1, 0).Value = "BT3-ESSAI"
                   Fenetre.GridHuileTC3(1, 1).Value = "Type 3"
               End Sub)
        Dim Pdf = Imprime(Impression(), Ui.Run(Function() TA.My.MyProject.Forms.Impression.CheckHuileTC))
        Assert.Contains(Ui.Run(Function() CStr(Fenetre.GridHuileTC1(1, 0).Value)), Pdf)
        Assert.DoesNotContain("type 2", Pdf)
        Assert.Contains("Huile à boitier de transfert type 3", Pdf)
        Assert.Contains("BT3-ESSAI", Pdf)
    End Sub
End Class
