Imports System.IO
Imports TA = TechAssist

''' <summary>
''' Abréviations : le lexique de l'onglet Informations générales (GridAbreviation et sa recherche) et
''' sa gestion (Abreviation) sur System\BD\ABV\ABV.ta.
''' </summary>
Public Class AbreviationsTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    Private Shared Function Ouvrir() As TA.TechAssist
        Dim T = Ui.Run(Function()
                           Dim F = TA.My.MyProject.Forms.TechAssist
                           F.Show()
                           F.TabMenu.SelectedTab = F.TabMenuInfoGen
                           F.TabInfoGen.SelectedTab = F.TabInfoGenAbreviation
                           Return F
                       End Function)
        Return T
    End Function

    ''' <summary>Administrateur › Gestion BD › Abréviations, menu déverrouillé comme PassLogin le fait.</summary>
    Private Shared Function Gestion(T As TA.TechAssist) As TA.Abreviation
        Ui.Run(Sub()
                   T.AdministrateurToolStripMenuItem1.Visible = True
                   T.MenuGestionBD.Enabled = True
                   T.MenuGestionBD.Visible = True
               End Sub)
        Ui.Post(Sub() T.AbréviationsToolStripMenuItem1.PerformClick())
        Ui.WaitFor(Function() Ui.Shown("Abreviation") IsNot Nothing, 10)
        Return CType(Ui.Shown("Abreviation"), TA.Abreviation)
    End Function

    ''' <summary>Lignes sélectionnées. Sous Mono, sélectionner une ligne par le code laisse aussi la première.</summary>
    Private Shared Function Selection(G As DataGridView) As String()
        Return Ui.Run(Function() G.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
    End Function

    Private Shared Function Lexique() As String()
        Return TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\ABV\ABV.ta")).ToArray()
    End Function

    <Fact>
    Public Sub Lexique_LesAbreviationsDExemple_LaRechercheSelectionneLaLigne()
        Dim T = Ouvrir()
        Assert.Equal(10, Ui.Run(Function() T.GridAbreviation.Rows.Count))
        Assert.Equal({"TPMS", "Tire Pressure Monitoring System", "Surveillance de la pression des pneus"},
                     Ui.Run(Function() T.GridAbreviation.Rows(8).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()))

        Ui.Run(Sub() T.TextLexiqueRecherche.Text = "TPMS")
        Clics.Bouton(T.ButtonLexiqueRecherche)
        Dim Choix = Selection(T.GridAbreviation)
        Assert.Contains("TPMS", Choix)

        ' Inconnue, par la touche Entrée : le message, et la sélection reste.
        Ui.Run(Sub() T.TextLexiqueRecherche.Text = "XYZ")
        Ui.Post(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(T.TextLexiqueRecherche, {New KeyPressEventArgs(Chr(13))}))
        Assert.Equal("La recherche a mené à aucun résultat !", Ui.Answer())
        Assert.Equal(Choix, Selection(T.GridAbreviation))
    End Sub

    <Fact>
    Public Sub Gestion_AjouterModifierSupprimer_EcritLeLexique()
        Dim T = Ouvrir()
        Dim G = Gestion(T)
        Assert.NotNull(G)
        Assert.False(Ui.Run(Function() T.Visible))
        Assert.Equal(10, Ui.Run(Function() G.GridAbreviation.Rows.Count))

        ' Ajout : le lexique reste trié par nom
        Ui.Run(Sub()
                   G.TextAbreviation.Text = "BCM"
                   G.TextAnglais.Text = "Body Control Module"
                   G.TextFrancais.Text = "Module de carrosserie"
               End Sub)
        Clics.Bouton(G.BoutonAbreviationAjout)
        Assert.Equal({"AWD", "All-Wheel Drive", "Quatre roues motrices", "BCM", "Body Control Module", "Module de carrosserie", "CVT"}, Lexique().Skip(6).Take(7).ToArray())
        Assert.Equal(33, Lexique().Length)

        ' Modification de la ligne cliquée
        Clics.Ligne(G.GridAbreviation, 3)
        Assert.Equal("BCM", Ui.Run(Function() G.TextAbreviation.Text))
        Ui.Run(Sub() G.TextFrancais.Text = "Module de commande de la carrosserie")
        Ui.Post(Sub() G.BoutonAbreviationModif.PerformClick())
        Assert.Equal("Êtes-vous certain de vouloir modifier l'abréviation BCM ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal({"BCM", "Body Control Module", "Module de commande de la carrosserie"}, Lexique().Skip(9).Take(3).ToArray())

        ' Suppression
        Clics.Ligne(G.GridAbreviation, 0)
        Ui.Post(Sub() G.BoutonAbreviationSupp.PerformClick())
        Assert.Equal("Êtes-vous certain de vouloir supprimer : ABS ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal(30, Lexique().Length)
        Assert.Equal("ATF", Lexique()(0))

        ' Fermer rend TechAssist, dont le lexique suit le fichier
        Ui.Run(Sub() G.Close())
        Dim T2 = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)
        Assert.True(Ui.Run(Function() T2.Visible))
        Assert.Equal(10, Ui.Run(Function() T2.GridAbreviation.Rows.Count))
        Assert.Equal("Module de commande de la carrosserie", Ui.Run(Function() CStr(T2.GridAbreviation(2, 2).Value)))
    End Sub

    <Fact>
    Public Sub Gestion_AbreviationVide_Refusee_RienNEstEcrit()
        Dim G = Gestion(Ouvrir())
        Dim Avant = File.ReadAllBytes(Donnees.Chemin("System\BD\ABV\ABV.ta"))
        Ui.Run(Sub() G.TextAnglais.Text = "Sans nom")
        Ui.Post(Sub() G.BoutonAbreviationAjout.PerformClick())
        Assert.Equal("Vous devez inscrire une abréviation dans la case !", Ui.Answer())
        Clics.Ligne(G.GridAbreviation, 0)
        Ui.Run(Sub() G.TextAbreviation.Text = "")
        Ui.Post(Sub() G.BoutonAbreviationModif.PerformClick())
        Assert.Equal("Vous devez inscrire une abréviation dans la case !", Ui.Answer())
        Assert.Equal(10, Ui.Run(Function() G.GridAbreviation.Rows.Count))
        Assert.Equal(Avant, File.ReadAllBytes(Donnees.Chemin("System\BD\ABV\ABV.ta")))
    End Sub
End Class
