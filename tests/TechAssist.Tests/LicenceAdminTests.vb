Imports TA = TechAssist

''' <summary>
''' Gestion des licences (LicenseGes, LicenseCompagnie) contre le serveur de remplacement, dont la
''' partie License/ refuse toujours la lecture. Ces outils sont derrière la session des directeurs :
''' le test déverrouille le menu comme PassLogin le fait.
''' </summary>
Public Class LicenceAdminTests
    Implements IDisposable

    Public Sub New()
        Donnees.Reset()
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist = Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
        Ui.Run(Sub() TA.My.MyProject.Forms.TechAssist = Nothing)
    End Sub

    Private Shared Function Gestion() As TA.LicenseGes
        Dim T = Ui.Run(Function()
                           Dim F = TA.My.MyProject.Forms.TechAssist
                           F.Show()
                           F.GestionDeLicenseToolStripMenuItem.Enabled = True
                           F.GestionDeLicenseToolStripMenuItem.Visible = True
                           F.GestionDeLicenseToolStripMenuItem.PerformClick()
                           Return F
                       End Function)
        Dim G = CType(Ui.Shown("LicenseGes"), TA.LicenseGes)
        Assert.NotNull(G)
        Assert.True(Ui.WaitFor(Function() Not G.ListLoading.Enabled))
        Return G
    End Function

    <Fact>
    Public Sub GestionDeLicense_SOuvreSansCompagnie_FermerRendTechAssist()
        Dim G = Gestion()
        Dim T = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)
        Assert.False(Ui.Run(Function() T.Visible))
        Assert.Equal("Connecté au serveur !", Ui.Run(Function() G.ToolStripStatus.Text))
        Assert.Equal(0, Ui.Run(Function() G.ListCompagnie.Items.Count))
        Ui.Run(Sub() G.Close())
        Assert.True(Ui.Run(Function() T.Visible))
    End Sub

    <Fact>
    Public Sub AjouterUneCompagnie_ChampsVerifies_RefusDuServeurSignale()
        Dim G = Gestion()
        Ui.Run(Sub() G.AjouterUneCompagnieToolStripMenuItem.PerformClick())
        Dim C = CType(Ui.Shown("LicenseCompagnie"), TA.LicenseCompagnie)
        Assert.NotNull(C)
        Assert.False(Ui.Run(Function() G.Enabled))
        Dim Champs = Ui.Run(Function() New TextBox() {C.TextNom, C.TextCodePostale, C.TextVille, C.TextAdresse, C.TextEmail, C.TextTel, C.TextContactNom, C.TextContactEmail, C.TextContactTel})
        Assert.All(Champs, Sub(t) Assert.False(Ui.Run(Function() t.ReadOnly)))

        Ui.Run(Sub()
                   For Each t In Champs
                       t.Text = "Valeur"
                   Next
                   C.TextTel.Text = ""
               End Sub)
        Ui.Post(Sub() C.EnrégistrerToolStripMenuItem.PerformClick())
        Assert.Equal("Remplissez toutes les cases !", Ui.Answer())
        Ui.Run(Sub()
                   C.TextTel.Text = "555-0100"
                   C.TextNom.Text = "Garage/H13"
               End Sub)
        Ui.Post(Sub() C.EnrégistrerToolStripMenuItem.PerformClick())
        Assert.Equal("Remplissez toutes les cases !", Ui.Answer())

        ' Tout rempli : le serveur de licences refuse la liste des compagnies.
        Ui.Run(Sub() C.TextNom.Text = "Garage H13 " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Ui.Post(Sub() C.EnrégistrerToolStripMenuItem.PerformClick())
        Assert.Equal("Impossible de charger les données !", Ui.Answer())
        Assert.True(Ui.Run(Function() C.Enabled AndAlso C.Visible))
        Assert.Null(Ui.Shown("UnMoment"))

        Ui.Run(Sub() C.QuitterToolStripMenuItem.PerformClick())
        Assert.True(Ui.Run(Function() G.Enabled))
        Assert.Equal(0, Ui.Run(Function() G.ListCompagnie.Items.Count))

        ' Sans compagnie dans la liste, Afficher et Modifier demandent d'en choisir une.
        Ui.Post(Sub() G.AfficherLesInformationsDeLaCompagnieToolStripMenuItem.PerformClick())
        Assert.Equal("Vous devez sélectionner une compagnie !", Ui.Answer())
        Ui.Post(Sub() G.ModifierLesInformationsDeLaCompagnieToolStripMenuItem.PerformClick())
        Assert.Equal("Vous devez sélectionner une compagnie !", Ui.Answer())
        Assert.Null(Ui.Shown("LicenseCompagnie"))
    End Sub
End Class
