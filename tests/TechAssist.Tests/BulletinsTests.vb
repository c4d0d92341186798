Imports System.IO
Imports TA = TechAssist

''' <summary>
''' Bulletins de service : l'onglet « Bulletin de service et autres » (GridTSB, document montré dans
''' l'onglet TIS) et leur gestion (GestionTSB) sur System\BD\TSB.
''' </summary>
Public Class BulletinsTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    Private Shared Function Ouvrir() As TA.TechAssist
        Return Ui.FenetrePrincipale()
    End Function

    ''' <summary>Administrateur › Gestion BD › Gestion TSB/TT, menu déverrouillé comme PassLogin le fait.</summary>
    Private Shared Function Gestion(T As TA.TechAssist) As TA.GestionTSB
        Ui.Run(Sub()
                   T.AdministrateurToolStripMenuItem1.Visible = True
                   T.MenuGestionBD.Enabled = True
                   T.MenuGestionBD.Visible = True
               End Sub)
        Ui.Post(Sub() T.MenuGestionTSB.PerformClick())
        Ui.WaitFor(Function() Ui.Shown("GestionTSB") IsNot Nothing, 10)
        Return CType(Ui.Shown("GestionTSB"), TA.GestionTSB)
    End Function

    Private Shared Function Fiche(Nom As String) As List(Of String)
        Return TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\TSB\" & Nom & ".ta"))
    End Function

    <Fact>
    Public Sub Onglet_LesDeuxBulletinsDExemple_ChacunMontreSonDocumentDansTIS()
        Dim T = Ouvrir()
        Ui.Run(Sub() T.TabMenu.SelectedTab = T.TabMenuPDF)
        Assert.Equal(2, Ui.Run(Function() T.GridTSB.Rows.Count))
        Assert.Equal({"TT-2020-002", "TT", "RAV4", "2019-2020", "Voyant TPMS actif suite au changement des pneus"},
                     Ui.Run(Function() T.GridTSB.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()))

        For Each Rang In {1, 0}
            Ui.Run(Sub() T.TabMenu.SelectedTab = T.TabMenuPDF)
            Clics.Ligne(T.GridTSB, Rang)
            Clics.Bouton(T.BoutonTSBSelection)
            Dim Numero = Ui.Run(Function() CStr(T.GridTSB(0, Rang).Value))
            Assert.Same(Ui.Run(Function() T.TabMenuTIS), Ui.Run(Function() T.TabMenu.SelectedTab))
            Assert.Equal(Donnees.Chemin("System\BD\TSB\" & Numero & ".pdf"), TA.Variables.Link1.Replace("\", "/"))
            Assert.StartsWith("%PDF", File.ReadAllText(TA.Variables.Link1))
        Next
    End Sub

    <Fact>
    Public Sub Gestion_AjouterModifierSupprimer_GardeListeFicheEtDocumentEnsemble()
        Dim T = Ouvrir()
        Dim G = Gestion(T)
        Assert.NotNull(G)
        Assert.False(Ui.Run(Function() T.Visible))
        Assert.Equal({"TSB-2019-001", "TT-2020-002"}, Ui.Run(Function() G.ListTSB.Items.Cast(Of String).ToArray()))
        Dim Source = Path.Combine(Path.GetTempPath(), "h67-bulletin.html")
        File.WriteAllText(Source, "<html><body>Bulletin</body></html>")

        ' Ajout
        Ui.Run(Sub()
                   G.TextTSBNumero.Text = "TSB-H67-1"
                   G.ComboTSBType.Text = "TSB"
                   G.TextTSBModele.Text = "Corolla"
                   G.TextTSBAnnee.Text = "2019"
                   G.TextTSBDescription.Text = "Essai"
                   G.TextTSBDocument.Text = Source
               End Sub)
        Clics.Bouton(G.BoutonTSBAjout)
        Assert.Equal({"TSB-2019-001", "TSB-H67-1", "TT-2020-002"}, TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\TSB\LIST.ta")).ToArray())
        Assert.Equal({"TSB", "Corolla", "2019", "Essai", "TSB-H67-1.html"}, Fiche("TSB-H67-1").ToArray())
        Assert.True(File.Exists(Donnees.Chemin("System\BD\TSB\TSB-H67-1.html")))
        Assert.Equal("1", File.ReadAllLines(Donnees.Chemin("System\BD\UPDATE\BDTypeMod.ta"))(1))
        Assert.Equal({"TSB", "AJOUT", "TSB-H67-1"}, File.ReadAllLines(Donnees.Chemin("System\BD\UPDATE\ModList.ta")).Take(3).ToArray())

        ' Modification : nouveau numéro, la fiche et le document suivent
        Ui.Run(Sub() G.ListTSB.SelectedItem = "TSB-H67-1")
        Assert.Equal("TSB-H67-1.html", Ui.Run(Function() G.TextTSBDocument.Text))
        Ui.Run(Sub()
                   G.TextTSBNumero.Text = "TSB-H67-2"
                   G.TextTSBDescription.Text = "Essai modifie"
               End Sub)
        Ui.Post(Sub() G.BoutonTSBModif.PerformClick())
        Assert.Equal("Êtes-vous certain de vouloir modifier le bulletin TSB-H67-1 ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal({"TSB-2019-001", "TSB-H67-2", "TT-2020-002"}, TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\TSB\LIST.ta")).ToArray())
        Assert.Equal("TSB-H67-2.html", Fiche("TSB-H67-2")(4))
        Assert.True(File.Exists(Donnees.Chemin("System\BD\TSB\TSB-H67-2.html")))
        Assert.False(File.Exists(Donnees.Chemin("System\BD\TSB\TSB-H67-1.ta")))
        Assert.False(File.Exists(Donnees.Chemin("System\BD\TSB\TSB-H67-1.html")))

        ' Suppression
        Ui.Run(Sub() G.ListTSB.SelectedItem = "TT-2020-002")
        Ui.Post(Sub() G.BoutonTSBSupp.PerformClick())
        Assert.StartsWith("Êtes-vous certain de vouloir supprimer : TT-2020-002 ?", Ui.Answer(DialogResult.Yes))
        Assert.Equal({"TSB-2019-001", "TSB-H67-2"}, TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\TSB\LIST.ta")).ToArray())
        Assert.False(File.Exists(Donnees.Chemin("System\BD\TSB\TT-2020-002.ta")))
        Assert.False(File.Exists(Donnees.Chemin("System\BD\TSB\TT-2020-002.pdf")))

        ' Fermer rend TechAssist, qui montre la base modifiée
        Ui.Run(Sub() G.Close())
        Dim T2 = Ui.Run(Function() TA.My.MyProject.Forms.TechAssist)
        Assert.True(Ui.Run(Function() T2.Visible))
        Assert.Equal({"TSB-2019-001", "TSB-H67-2"}, Ui.Run(Function() T2.GridTSB.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()))
        Assert.Equal("Essai modifie", Ui.Run(Function() CStr(T2.GridTSB(4, 1).Value)))
    End Sub

    <Fact>
    Public Sub Gestion_NumeroVideOuExistant_Refuse_RienNEstEcrit()
        Dim G = Gestion(Ouvrir())
        Dim Liste = File.ReadAllBytes(Donnees.Chemin("System\BD\TSB\LIST.ta"))
        Ui.Run(Sub() G.TextTSBDocument.Text = Donnees.Chemin("System\BD\TSB\TSB-2019-001.pdf"))

        Ui.Post(Sub() G.BoutonTSBAjout.PerformClick())
        Assert.Equal("Vous devez inscrire un numéro de bulletin dans la case !", Ui.Answer())
        Ui.Run(Sub() G.TextTSBNumero.Text = "TT-2020-002")
        Ui.Post(Sub() G.BoutonTSBAjout.PerformClick())
        Assert.Equal("TT-2020-002 est déja un bulletin existant !", Ui.Answer())
        ' Renommer un bulletin au numéro d'un autre est refusé aussi.
        Ui.Run(Sub()
                   G.ListTSB.SelectedItem = "TSB-2019-001"
                   G.TextTSBNumero.Text = "TT-2020-002"
               End Sub)
        Ui.Post(Sub() G.BoutonTSBModif.PerformClick())
        Assert.Equal("TT-2020-002 est déja un bulletin existant !", Ui.Answer())

        Assert.Equal(Liste, File.ReadAllBytes(Donnees.Chemin("System\BD\TSB\LIST.ta")))
        Assert.Equal("TSB-2019-001.pdf", Fiche("TSB-2019-001")(4))
        Assert.Equal({"0", "0"}, File.ReadAllLines(Donnees.Chemin("System\BD\UPDATE\BDTypeMod.ta")))
    End Sub
End Class

''' <summary>
''' Clics de l'utilisateur. Le clic passe sans attendre : une boîte de message inattendue fait
''' échouer les vérifications qui suivent au lieu de bloquer le test.
''' </summary>
Friend Module Clics
    Sub Ligne(G As DataGridView, Index As Integer)
        Ui.Post(Sub()
                    G.CurrentCell = G(0, Index)
                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, {New DataGridViewCellEventArgs(0, Index)})
                End Sub)
        Ui.Run(Sub() Application.DoEvents())
    End Sub

    Sub Bouton(B As Button)
        Ui.Post(Sub() B.PerformClick())
        Ui.Run(Sub() Application.DoEvents())
    End Sub
End Module
