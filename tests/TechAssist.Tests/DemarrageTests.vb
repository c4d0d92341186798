Imports TA = TechAssist

''' <summary>Démarrage des deux programmes, comme un utilisateur les lance.</summary>
Public Class DemarrageTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    <Fact>
    Public Sub SansLicence_LeDemarrageMeneALEcranDeLicence()
        Ui.Run(Sub() TA.My.MyProject.Forms.Loading.Show())
        Assert.Equal("Aucune licence n'est installé. Veuillez activer TechAssist.", Ui.Answer())
        Assert.True(Ui.WaitFor(Function() Ui.Shown("LicenseEnr") IsNot Nothing))
        Assert.Null(Ui.Shown("TechAssist"))
    End Sub

    <Fact>
    Public Sub KeyboardAssit_SaFenetreSOuvreAvecSonImage()
        Dim Fenetre = Ui.Run(Function()
                                 Dim F = Global.KeyboardAssit.My.MyProject.Forms.KeyboardAssit
                                 F.Show()
                                 Return F
                             End Function)
        Assert.True(Ui.Run(Function() Fenetre.Visible AndAlso Fenetre.BackGround.Image IsNot Nothing))
        Assert.Equal("Assistant de Campagne", Ui.Run(Function() Fenetre.Text))
        Assert.Equal(5, Ui.Run(Function() Fenetre.Controls.OfType(Of Button)().Count(Function(b) b.Visible)))
    End Sub
End Class
