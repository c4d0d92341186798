Imports System.Reflection
Imports Microsoft.Win32
Imports TA = TechAssist

''' <summary>Démarrage, écrans de licence et icône de la zone de notification.</summary>
Public Class LicenceTests
    Private Const Cle As String = "HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist"

    Public Sub New()
        Donnees.Reset()
    End Sub

    ''' <summary>Lance le programme par Loading, avec la messagerie éteinte comme au lancement d'un programme neuf.</summary>
    Public Shared Sub Demarre()
        TA.MessageDirActivation = False
        Ui.Run(Sub() TA.My.MyProject.Forms.Loading.Show())
    End Sub

    ''' <summary>Démarre sans licence et prend l'évaluation par le bouton de LicenseEnr ; rend le message du bouton.</summary>
    Public Shared Function Evaluation() As String
        Demarre()
        Assert.Equal("Aucune licence n'est installé. Veuillez activer TechAssist.", Ui.Answer())
        Assert.True(Ui.WaitFor(Function() Ui.Shown("LicenseEnr") IsNot Nothing))
        Ui.Post(Sub() TA.My.MyProject.Forms.LicenseEnr.BoutonÉvaluation.PerformClick())
        Dim Texte = Ui.Answer()
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing))
        Return Texte
    End Function

    Private Shared Sub DoubleClic(Icone As NotifyIcon)
        Ui.Run(Sub() GetType(NotifyIcon).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Icone, {EventArgs.Empty}))
    End Sub

    <Fact>
    Public Sub Evaluation_LeBoutonOuvreTechAssist_EtLeDemarrageSuivantYVaDirectement()
        Assert.Equal("License d'évaluation accordé. Vous avez 14 jours avant d'activé TechAssist !", Evaluation())
        Assert.Equal("Évaluation", Registry.GetValue(Cle, "Utilisateur", Nothing))
        Ui.CloseAll()

        Demarre()
        Assert.True(Ui.WaitFor(Function() Ui.Shown("TechAssist") IsNot Nothing))
        Assert.Null(Ui.Shown("LicenseEnr"))
    End Sub

    <Fact>
    Public Sub Expiration_UneEvaluationDe14Jours_EstRefuseeEtNonMeneALicenseEnr()
        Evaluation()
        Ui.CloseAll()
        Registry.SetValue(Cle, "Activation", Date.Now.AddDays(-14).ToString("dd-MM-yyyy"))

        Demarre()
        Assert.StartsWith("Votre licence à expiré. Voulez-vous faire une demande de renouvellement ?", Ui.Answer(DialogResult.No))
        Assert.True(Ui.WaitFor(Function() Ui.Shown("LicenseEnr") IsNot Nothing))
        Assert.Null(Ui.Shown("TechAssist"))
    End Sub

    <Fact>
    Public Sub Enregistrer_AvecUneClef_LeServeurRefuseEtLaFenetreResteUtilisable()
        Dim Fenetre = Ui.Run(Function()
                                 Dim F = TA.My.MyProject.Forms.LicenseEnr
                                 F.Show()
                                 F.TextKeyNom.Text = "Jean Essai"
                                 F.TextKeyCompagnie.Text = "Garage h3"
                                 F.TextKey1.Text = "ABCDE"
                                 F.TextKey2.Text = "FGHIJ"
                                 F.TextKey3.Text = "KLMNO"
                                 F.TextKey4.Text = "PQR"
                                 Return F
                             End Function)
        Ui.Post(Sub() Fenetre.BoutonEnrégistrer.PerformClick())
        Assert.Equal("Remplissez toutes les cases correctement !", Ui.Answer())

        Ui.Run(Sub() Fenetre.TextKey4.Text = "PQRST")
        Ui.Post(Sub() Fenetre.BoutonEnrégistrer.PerformClick())
        Dim Refus = Ui.Answer()
        Assert.True(Refus.StartsWith("Les informations inscrites ne concorde pas") OrElse Refus.StartsWith("Impossible de ce connecter"), Refus)
        Assert.True(Ui.WaitFor(Function() Fenetre.Visible AndAlso Fenetre.Enabled AndAlso Ui.Shown("UnMoment") Is Nothing))
        Assert.Null(Registry.GetValue(Cle, "Utilisateur", Nothing))
    End Sub

    <Fact>
    Public Sub MenuAide_EnregistrerEtInformations_OuvrentLeurFenetreEtBloquentTechAssist()
        Evaluation()
        Dim Principale = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)

        Ui.Run(Sub() Principale.EnrégistrerTechAssistToolStripMenuItem.PerformClick())
        Assert.NotNull(Ui.Shown("LicenseEnr"))
        Assert.False(Ui.Run(Function() Principale.Enabled))
        Ui.Run(Sub() TA.My.MyProject.Forms.LicenseEnr.BoutonAnnuler.PerformClick())
        Assert.True(Ui.Run(Function() Principale.Enabled))

        Ui.Run(Sub() Principale.LicenseToolStripMenuItem.PerformClick())
        Dim Info = Ui.Run(Function() TA.My.MyProject.Forms.LicenseInfo)
        Assert.True(Ui.Run(Function() Info.Visible AndAlso Not Principale.Enabled))
        Assert.Equal(" Évaluation", Ui.Run(Function() Info.TextUser.Text))
        Assert.Equal(" Évaluation", Ui.Run(Function() Info.TextCompagnie.Text))
        Assert.Equal("00000", Ui.Run(Function() Info.TextKey1.Text))
        Assert.Equal(" 14 jours restant", Ui.Run(Function() Info.TextExp.Text))
        Assert.False(Ui.Run(Function() Info.BoutonRenew.Enabled))
        Ui.Run(Sub() Info.Close())
        Assert.True(Ui.Run(Function() Principale.Enabled))
    End Sub

    <Fact>
    Public Sub Tray_QuitterOuFermer_LaisseLIconeDontLeDoubleClicRouvreTechAssist()
        Evaluation()
        Dim Tray = Ui.Run(Function() TA.My.MyProject.Forms.TechAssistTray)
        Assert.True(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Contains(Tray) AndAlso Not Tray.Visible))
        Assert.True(Ui.Run(Function() Tray.NotifyIcon.Visible AndAlso Tray.NotifyIcon.Icon IsNot Nothing))

        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist.QuitterToolStripMenuItem.PerformClick())
        Assert.Null(Ui.Shown("TechAssist"))
        DoubleClic(Tray.NotifyIcon)
        Assert.NotNull(Ui.Shown("TechAssist"))

        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist.Close())
        Assert.Null(Ui.Shown("TechAssist"))
        Assert.True(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Contains(Tray)))
        DoubleClic(Tray.NotifyIcon)
        Assert.NotNull(Ui.Shown("TechAssist"))
    End Sub
End Class
