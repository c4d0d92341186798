Imports System.IO
Imports System.Net
Imports System.Reflection
Imports TA = TechAssist

''' <summary>
''' L'onglet « Dossier en ligne » sur le serveur d'essai, pour une compagnie propre à chaque test
''' (DEL/&lt;Compagnie&gt;/Liste.ta et DEL/&lt;Compagnie&gt;/&lt;Nom&gt;/&lt;Nom&gt;.ta). La licence est posée en
''' mémoire : l'onglet est refusé à la licence d'évaluation.
''' </summary>
Public Class DossierEnLigneTests
    Private ReadOnly Compagnie As String = "H14" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    Private ReadOnly Aujourdhui As String = Date.Now.ToString("dd-MM-yyyy")
    Private Fenetre As TA.TechAssist

    Public Sub New()
        Donnees.Reset()
    End Sub

    ''' <summary>Dépose un fichier .ta (une donnée par ligne) sur le serveur par FTP.</summary>
    Private Sub Depose(Chemin As String, ParamArray Lignes() As String)
        Dim Local = Path.GetTempFileName()
        If Lignes.Length > 0 Then TA.Fonctions.NewEncryption(String.Join(vbCrLf, Lignes), Local)
        Dim Dossier = ""
        For Each Partie In ("DEL/" & Compagnie & "/" & Chemin).Split("/"c).Reverse().Skip(1).Reverse()
            TA.Fonctions.CreeDossier("ftp://editeur.example/" & Dossier, Partie)
            Dossier &= Partie & "/"
        Next
        TA.Fonctions.UpFichier(Local, "ftp://editeur.example/" & Dossier & Path.GetFileName(Chemin))
        Assert.Equal("OK", TA.Variables.ErreurUP)
    End Sub

    Private Function Serveur(Chemin As String) As List(Of String)
        Dim Local = Path.GetTempFileName()
        Using C As New WebClient()
            C.DownloadFile("http://editeur.example/TechAssist/DEL/" & Compagnie & "/" & Chemin, Local)
        End Using
        Return TA.Fonctions.DecryptionFichier(Local)
    End Function

    ''' <summary>TechAssist ouvert, puis l'onglet Dossier en ligne choisi comme l'utilisateur.</summary>
    Private Sub OuvreOnglet()
        Fenetre = Ui.Run(Function()
                             TA.Variables.LicNom = "Poste 2"
                             TA.Variables.LicCompagnie = Compagnie
                             TA.Variables.LicType = "1"
                             TA.Variables.LicExpiration = "200"
                             TA.Variables.ServeurStats = 2
                             Dim F = TA.My.MyProject.Forms.TechAssist
                             F.Show()
                             Return F
                         End Function)
        Ui.Post(Sub() Fenetre.TabMenu.SelectedTab = Fenetre.TabMenuDEL)
        Assert.True(Ui.WaitFor(Function() Fenetre.Enabled AndAlso Fenetre.GroupBoxDEL.Enabled))
    End Sub

    Private Function Grille() As String()
        Return Ui.Run(Function() Fenetre.GridDEL.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Take(4).Select(Function(c) CStr(c.Value)))).ToArray())
    End Function

    ''' <summary>Clic sur le lien « Afficher » de la ligne du dossier.</summary>
    Private Function Affiche(Nom As String) As TA.DossierEnLigne
        Ui.Post(Sub()
                    Dim Ligne = Fenetre.GridDEL.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = Nom).Index
                    Fenetre.GridDEL.CurrentCell = Fenetre.GridDEL(4, Ligne)
                    GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Fenetre.GridDEL, {New DataGridViewCellEventArgs(4, Ligne)})
                End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Shown("DossierEnLigne") IsNot Nothing))
        Assert.False(Ui.Run(Function() Fenetre.Enabled))
        Return DirectCast(Ui.Shown("DossierEnLigne"), TA.DossierEnLigne)
    End Function

    ''' <summary>Ajoute une note par DossierEnLigneNote, comme l'utilisateur.</summary>
    Private Sub AjouteNote(Modif As TA.DossierEnLigneMod, Auteur As String, Note As String)
        Ui.Run(Sub() Modif.ButtonNote.PerformClick())
        Dim Fiche = DirectCast(Ui.Shown("DossierEnLigneNote"), TA.DossierEnLigneNote)
        Assert.False(Ui.Run(Function() Modif.Enabled))
        Ui.Run(Sub()
                   Fiche.TextNom.Text = Auteur
                   Fiche.TextNote.Text = Note
               End Sub)
        Ui.Post(Sub() Fiche.ButtonAouterPJ.PerformClick())
        Assert.StartsWith("La note que vous voulez ajouter", Ui.Answer(DialogResult.Yes))
        Assert.True(Ui.WaitFor(Function() Fiche.IsDisposed AndAlso Modif.Enabled))
    End Sub

    Private Sub Enregistre(Modif As TA.DossierEnLigneMod)
        Ui.Post(Sub() Modif.ButtonEnregistrer.PerformClick())
        Assert.True(Ui.WaitFor(Function() Modif.IsDisposed AndAlso Fenetre.Enabled))
    End Sub

    <Fact>
    Public Sub NouveauDossier_EnvoieLeDossierEtLaListe()
        ' La compagnie telle que LicenseCompagnie la crée : DEL/<Compagnie>/Liste.ta vide
        Depose("Liste.ta")
        OuvreOnglet()
        Assert.Empty(Grille())
        Ui.Run(Sub() Fenetre.BoutonDELNouveau.PerformClick())
        Dim Modif = DirectCast(Ui.Shown("DossierEnLigneMod"), TA.DossierEnLigneMod)
        Ui.Run(Sub()
                   Modif.TextNom.Text = "BT-1001"
                   Modif.TextResume.Text = "Freins avant" & vbCrLf & "Disques et plaquettes"
               End Sub)
        AjouteNote(Modif, "Marc", "Plaquettes commandees")
        Dim Lignes = Ui.Run(Function() Modif.TextNote.Lines)
        Assert.Matches("^" & Aujourdhui & "  à  \d\d:\d\d$", Lignes(1))
        Assert.Equal({"Marc", Lignes(1), "", "Plaquettes commandees", "", "=============================================="}, Lignes)
        Enregistre(Modif)

        Assert.Equal({"BT-1001|" & Aujourdhui & "|" & Aujourdhui & "|Freins avant" & vbCrLf & "Disques et plaquettes"}, Grille())
        Assert.Equal({"BT-1001", Aujourdhui, Aujourdhui, "2", "Freins avant", "Disques et plaquettes"}, Serveur("Liste.ta"))
        Dim Dossier = Serveur("BT-1001/BT-1001.ta")
        Assert.Equal({"BT-1001", "Poste 2", Aujourdhui, Aujourdhui, "2", "Freins avant", "Disques et plaquettes", "6", "Marc"}, Dossier.Take(9))
        Assert.StartsWith(Aujourdhui, Dossier(9))
        Assert.Equal({"", "Plaquettes commandees", "", "=============================================="}, Dossier.Skip(10))
    End Sub

    <Fact>
    Public Sub Afficher_MontreLeDossierPuisRendTechAssist()
        Depose("Liste.ta", "BT-2002", "01-03-2020", "05-03-2020", "1", "Vidange")
        Depose("BT-2002/BT-2002.ta", "BT-2002", "Poste 7", "01-03-2020", "05-03-2020", "1", "Vidange", "3", "Luc", "", "Huile 0W-20")
        OuvreOnglet()
        Dim Dossier = Affiche("BT-2002")
        Assert.Equal({"BT-2002", "Poste 7", "01-03-2020", "05-03-2020", "Vidange"}, Ui.Run(Function() {Dossier.TextNom.Text, Dossier.TextCreateur.Text, Dossier.TextCree.Text, Dossier.TextModifie.Text, Dossier.TextResume.Text}))
        Assert.Equal({"Luc", "", "Huile 0W-20"}, Ui.Run(Function() Dossier.TextNote.Lines))
        Ui.Run(Sub() Dossier.Close())
        Assert.True(Ui.Run(Function() Fenetre.Enabled))
    End Sub

    <Fact>
    Public Sub Modifier_MetAJourLeDossierLaListeEtLaGrille()
        Depose("Liste.ta", "BT-3003", "01-03-2020", "05-03-2020", "1", "Alignement", "BT-3004", "02-03-2020", "02-03-2020", "0")
        Depose("BT-3003/BT-3003.ta", "BT-3003", "Poste 7", "01-03-2020", "05-03-2020", "1", "Alignement", "1", "Ancienne note")
        OuvreOnglet()
        Dim Affiche3003 = Affiche("BT-3003")
        Ui.Run(Sub() Affiche3003.ButtonModifier.PerformClick())
        Dim Modif = DirectCast(Ui.Shown("DossierEnLigneMod"), TA.DossierEnLigneMod)
        Assert.Null(Ui.Shown("DossierEnLigne"))
        Assert.Equal({"BT-3003", "True", "Alignement", "Ancienne note"}, Ui.Run(Function() {Modif.TextNom.Text, CStr(Modif.TextNom.ReadOnly), Modif.TextResume.Text, Modif.TextNote.Text}))
        AjouteNote(Modif, "Marc", "Pneus permutes")
        Ui.Run(Sub() Modif.TextResume.Text = "Alignement et permutation")
        Enregistre(Modif)

        Assert.Contains("BT-3003|01-03-2020|" & Aujourdhui & "|Alignement et permutation", Grille())
        Assert.Equal({"BT-3003", "01-03-2020", Aujourdhui, "1", "Alignement et permutation", "BT-3004", "02-03-2020", "02-03-2020", "0"}, Serveur("Liste.ta"))
        Dim Dossier = Serveur("BT-3003/BT-3003.ta")
        Assert.Equal({"BT-3003", "Poste 7", "01-03-2020", Aujourdhui, "1", "Alignement et permutation", "8", "Marc"}, Dossier.Take(8))
        Assert.Equal({"", "Pneus permutes", "", "==============================================", "", "Ancienne note"}, Dossier.Skip(9))
    End Sub

    <Fact>
    Public Sub Recherche_SelectionneLeDossierNomme()
        Depose("Liste.ta", "BT-4001", "01-03-2020", "01-03-2020", "0", "BT-4002", "01-03-2020", "01-03-2020", "0", "BT-4003", "01-03-2020", "01-03-2020", "0")
        OuvreOnglet()
        ' Mono laisse d'autres lignes choisies (MultiSelect n'y joue pas) : seule la ligne cherchée compte.
        Dim Choisie = Function() Ui.Run(Function() Fenetre.GridDEL.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "BT-4002").Selected)
        Assert.False(Choisie())
        Ui.Run(Sub()
                   Fenetre.TextDELRecherche.Text = "BT-4002"
                   Fenetre.BoutonDELRecherche.PerformClick()
               End Sub)
        Assert.True(Choisie())
        Ui.Run(Sub() Fenetre.TextDELRecherche.Text = "BT-9999")
        Ui.Post(Sub() Fenetre.BoutonDELRecherche.PerformClick())
        Assert.Equal("La recherche a mené à aucun résultat !", Ui.Answer())
    End Sub

    <Fact>
    Public Sub NouveauDossier_NomVideOuDejaListeEstRefuse()
        Depose("Liste.ta", "BT-5005", "01-03-2020", "01-03-2020", "1", "Vidange")
        OuvreOnglet()
        Ui.Run(Sub() Fenetre.BoutonDELNouveau.PerformClick())
        Dim Modif = DirectCast(Ui.Shown("DossierEnLigneMod"), TA.DossierEnLigneMod)
        Ui.Post(Sub() Modif.ButtonEnregistrer.PerformClick())
        Assert.Equal("Vous devez inscrire le nom du dossier !", Ui.Answer())
        Ui.Run(Sub() Modif.TextNom.Text = "BT-5005")
        Ui.Post(Sub() Modif.ButtonEnregistrer.PerformClick())
        Assert.Equal("Un dossier de ce nom existe déjà !", Ui.Answer())
        Assert.True(Ui.Run(Function() Modif.Visible AndAlso Modif.Enabled))
        Assert.Equal({"BT-5005", "01-03-2020", "01-03-2020", "1", "Vidange"}, Serveur("Liste.ta"))
    End Sub
End Class
