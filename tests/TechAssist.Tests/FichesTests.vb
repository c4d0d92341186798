Imports TA = TechAssist

''' <summary>
''' Gestion des fiches (GestionFiches) et modification des fiches (ModFiches), ouvertes comme le
''' menu d'administration les ouvre, sur une copie neuve de la base d'exemple.
''' </summary>
Public Class FichesTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    Private Shared Function Lu(Relatif As String) As List(Of String)
        Return TA.Fonctions.DecryptionFichier(Donnees.Chemin("System\BD\" & Relatif))
    End Function

    Private Shared Function Drapeau() As String
        Return IO.File.ReadAllLines(Donnees.Chemin("System\BD\UPDATE\BDTypeMod.ta"))(0)
    End Function

    ''' <summary>Fait l'action sur le fil d'interface ; échoue si une boîte de message s'ouvre.</summary>
    Private Shared Sub Fait(A As Action)
        Dim Fini = False
        Ui.Post(Sub()
                    A()
                    Fini = True
                End Sub)
        If Not Ui.WaitFor(Function() Fini, 10) Then Assert.Fail("Message inattendu : " & Ui.Answer(DialogResult.OK, 1))
    End Sub

    ''' <summary>Clic qui ouvre une boîte de message : rend son texte après l'avoir fermée.</summary>
    Private Shared Function Clic(B As Button, Optional Reponse As DialogResult = DialogResult.OK) As String
        Ui.Post(Sub() B.PerformClick())
        Return Ui.Answer(Reponse)
    End Function

    Private Shared Function Gestion() As TA.GestionFiches
        Return Ui.Run(Function()
                          Dim F = TA.My.MyProject.Forms.GestionFiches
                          F.Show()
                          Return F
                      End Function)
    End Function

    Private Shared Function Modif() As TA.ModFiches
        Return Ui.Run(Function()
                          Dim F = TA.My.MyProject.Forms.ModFiches
                          F.Show()
                          Return F
                      End Function)
    End Function

    ''' <summary>Marque, modèle et année choisis dans les listes d'un onglet, puis la remise à zéro passée.</summary>
    Private Shared Sub Vehicule(F As TA.ModFiches, Onglet As TabPage, Marque As ComboBox, Modele As ComboBox, Annee As ComboBox, M As String, Mo As String, A As String)
        Fait(Sub() F.TabMenu.SelectedTab = Onglet)
        Fait(Sub() Marque.SelectedItem = M)
        Fait(Sub() Modele.SelectedItem = Mo)
        Fait(Sub() Annee.SelectedItem = A)
        Assert.True(Ui.WaitFor(Function() Not F.Reinitialise.Enabled AndAlso Not F.ControlBoutonPneu.Enabled AndAlso Not F.ControlBoutonAC.Enabled AndAlso Not F.ControlBoutonHuile.Enabled))
    End Sub

    ''' <summary>Clic sur l'élément de ce texte (les années ajoutées sont des nombres dans la liste).</summary>
    Private Shared Sub Choisir(L As ListBox, Texte As String)
        Fait(Sub() L.SelectedIndex = L.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToList().IndexOf(Texte))
    End Sub

    ''' <summary>La gestion des fiches ouverte sur cette marque, ce modèle et cette année, choisis comme l'utilisateur le fait.</summary>
    Private Shared Function GestionSur(Marque As String, Modele As String, Annee As String) As TA.GestionFiches
        Dim F = Gestion()
        Fait(Sub() F.ListMarque.SelectedItem = Marque)
        Fait(Sub() F.BoutonMarqueSelect.PerformClick())
        Fait(Sub() F.ListModele.SelectedItem = Modele)
        Fait(Sub() F.BoutonModeleSelect.PerformClick())
        Choisir(F.ListAnnee, Annee)
        Fait(Sub() F.BoutonAnneeSelect.PerformClick())
        Return F
    End Function

    ''' <summary>Une touche tapée dans la case : vrai si la case la garde.</summary>
    Private Shared Function Touche(Boite As TextBox, C As Char) As Boolean
        Return Ui.Run(Function()
                          Dim Args As New KeyPressEventArgs(C)
                          GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Boite, {Args})
                          Return Not Args.Handled
                      End Function)
    End Function

    ''' <summary>La fenêtre principale, montrée à la fermeture, sur ce véhicule (marque, modèle, année, version).</summary>
    Private Shared Function Principale(ParamArray Choix() As String) As TA.TechAssist
        Dim P = CType(Ui.Shown("TechAssist"), TA.TechAssist)
        Assert.NotNull(P)
        Dim Listes = {P.ComboHuileMarque, P.ComboHuileModele, P.ComboHuileAnnee, P.ComboHuileVersion}
        For i = 0 To Choix.Length - 1
            Dim L = Listes(i), C = Choix(i)
            Fait(Sub() L.SelectedItem = C)
            Assert.True(Ui.WaitFor(Function() Not P.Reinitialise.Enabled))
        Next
        Return P
    End Function

    <Fact>
    Public Sub GestionFiches_AjouteRenommeSupprimeEtChargeUneAnnee()
        Dim F = Gestion()
        Fait(Sub() F.TextMarque.Text = "Mazda")
        Fait(Sub() F.BoutonMarqueAjout.PerformClick())
        Assert.Equal({"Honda", "Mazda", "Toyota"}, Lu("SPEC\MARQUE.ta"))
        Assert.Equal("1", Drapeau())
        Fait(Sub() F.ListMarque.SelectedItem = "Mazda")
        Fait(Sub() F.BoutonMarqueSelect.PerformClick())
        Fait(Sub() F.TextModele.Text = "Mazda3")
        Fait(Sub() F.BoutonModeleAjout.PerformClick())
        Assert.Equal({"Mazda3"}, Lu("SPEC\Mazda\LIST.ta"))
        Fait(Sub() F.ListModele.SelectedItem = "Mazda3")
        Fait(Sub() F.BoutonModeleSelect.PerformClick())
        Fait(Sub() F.TextAnneeDepart.Text = "2018")
        Fait(Sub() F.BoutonAnneeAjouter.PerformClick())
        Fait(Sub()
                 F.TextAnneeDepart.Text = "2019"
                 F.TextAnneeFin.Text = "2020"
             End Sub)
        Fait(Sub() F.BoutonAnneeAjouter.PerformClick())
        Assert.Equal({"2018", "2019", "2020"}, Lu("SPEC\Mazda\Mazda3\ANNEE.ta"))
        Choisir(F.ListAnnee, "2018")
        Fait(Sub() F.BoutonAnneeSelect.PerformClick())
        Fait(Sub() F.TextVersion.Text = "GS")
        Fait(Sub() F.BoutonVersionAjout.PerformClick())
        Assert.Equal({"GS"}, Lu("SPEC\Mazda\Mazda3\2018\VERSION.ta"))
        Assert.Equal("HUILE MOTEUR SPEC", Lu("SPEC\Mazda\Mazda3\2018\GS.ta")(0))
        Fait(Sub()
                 F.ListVersion.SelectedItem = "GS"
                 F.TextVersion.Text = "GT"
             End Sub)
        Assert.StartsWith("Êtes-vous certain de vouloir modifier", Clic(F.BoutonVersionModif, DialogResult.Yes))
        Assert.Equal({"GT"}, Lu("SPEC\Mazda\Mazda3\2018\VERSION.ta"))
        Assert.True(IO.File.Exists(Donnees.Chemin("System\BD\SPEC\Mazda\Mazda3\2018\GT.ta")))

        ' Charger les versions de 2018 dans 2019
        Fait(Sub() F.BoutonVersionDeselect.PerformClick())
        Choisir(F.ListAnnee, "2019")
        Fait(Sub() F.BoutonAnneeSelect.PerformClick())
        Fait(Sub() F.TextVersion.Text = "2018")
        Assert.StartsWith("Êtes-vous certain de vouloir charger l'année 2018", Clic(F.BoutonVersionCharger, DialogResult.Yes))
        Assert.Equal({"GT"}, Lu("SPEC\Mazda\Mazda3\2019\VERSION.ta"))
        Assert.Equal({"GT"}, Ui.Run(Function() F.ListVersion.Items.Cast(Of String)().ToArray()))
        Assert.True(IO.File.Exists(Donnees.Chemin("System\BD\SPEC\Mazda\Mazda3\2019\GT.ta")))

        ' Fermée, elle rouvre la fenêtre principale, qui montre les nouvelles entrées
        Fait(Sub() F.Close())
        Dim P = Principale("Mazda", "Mazda3", "2019")
        Assert.Equal({"GT"}, Ui.Run(Function() P.ComboHuileVersion.Items.Cast(Of String)().ToArray()))
        Ui.CloseAll()
        F = GestionSur("Mazda", "Mazda3", "2019")

        ' Supprimer la seule version : VERSION.ta reste, vide
        Fait(Sub() F.ListVersion.SelectedItem = "GT")
        Assert.StartsWith("Êtes-vous certain de vouloir supprimer : GT", Clic(F.BoutonVersionSupp, DialogResult.Yes))
        Assert.True(Ui.NoMessage(1))
        Assert.Empty(Lu("SPEC\Mazda\Mazda3\2019\VERSION.ta"))
        Assert.False(IO.File.Exists(Donnees.Chemin("System\BD\SPEC\Mazda\Mazda3\2019\GT.ta")))

        ' Renommer puis supprimer les années, le modèle et la marque
        Fait(Sub() F.BoutonVersionDeselect.PerformClick())
        Choisir(F.ListAnnee, "2020")
        Fait(Sub() F.TextAnneeDepart.Text = "2021")
        Clic(F.BoutonAnneeModif, DialogResult.Yes)
        Assert.Equal({"2018", "2019", "2021"}, Lu("SPEC\Mazda\Mazda3\ANNEE.ta"))
        Assert.True(IO.Directory.Exists(Donnees.Chemin("System\BD\SPEC\Mazda\Mazda3\2021")))
        For Each A In {"2018", "2019", "2021"}
            Choisir(F.ListAnnee, A)
            Assert.StartsWith("Êtes-vous certain de vouloir supprimer l'année " & A, Clic(F.BoutonAnneeSupp, DialogResult.Yes))
        Next
        Assert.True(Ui.NoMessage(1))
        Assert.Empty(Lu("SPEC\Mazda\Mazda3\ANNEE.ta"))
        Fait(Sub() F.BoutonAnneeDeselect.PerformClick())
        Fait(Sub()
                 F.ListModele.SelectedItem = "Mazda3"
                 F.TextModele.Text = "CX-5"
             End Sub)
        Clic(F.BoutonModeleModif, DialogResult.Yes)
        Assert.Equal({"CX-5"}, Lu("SPEC\Mazda\LIST.ta"))
        Fait(Sub() F.ListModele.SelectedItem = "CX-5")
        Clic(F.BoutonModeleSupp, DialogResult.Yes)
        Assert.True(Ui.NoMessage(1))
        Assert.Empty(Lu("SPEC\Mazda\LIST.ta"))
        Assert.False(IO.Directory.Exists(Donnees.Chemin("System\BD\SPEC\Mazda\CX-5")))
        Fait(Sub() F.BoutonModeleDeselect.PerformClick())
        Fait(Sub()
                 F.ListMarque.SelectedItem = "Mazda"
                 F.TextMarque.Text = "Kia"
             End Sub)
        Clic(F.BoutonMarqueModif, DialogResult.Yes)
        Assert.Equal({"Honda", "Kia", "Toyota"}, Lu("SPEC\MARQUE.ta"))
        Fait(Sub() F.ListMarque.SelectedItem = "Kia")
        Clic(F.BoutonMarqueSupp, DialogResult.Yes)
        Assert.Equal({"Honda", "Toyota"}, Lu("SPEC\MARQUE.ta"))
        Assert.False(IO.Directory.Exists(Donnees.Chemin("System\BD\SPEC\Kia")))
    End Sub

    <Fact>
    Public Sub GestionFiches_UneVersionEnDoubleEstRefuseeEtSaFicheGardee()
        Dim Fiche = Donnees.Chemin("System\BD\SPEC\Toyota\Corolla\2019\CE 1.8L.ta")
        Dim Avant = IO.File.ReadAllText(Fiche)
        Dim F = GestionSur("Toyota", "Corolla", "2019")
        Fait(Sub() F.TextVersion.Text = "CE 1.8L")
        Assert.Equal("CE 1.8L est déja une version existante !", Clic(F.BoutonVersionAjout))
        Assert.Equal({"CE 1.8L", "LE 1.8L CVT"}, Lu("SPEC\Toyota\Corolla\2019\VERSION.ta"))
        Assert.Equal(Avant, IO.File.ReadAllText(Fiche))
    End Sub

    ''' <summary>Renommer vers un nom déjà dans la liste est refusé à chaque niveau : listes et dossiers restent.</summary>
    <Fact>
    Public Sub GestionFiches_RenommerVersUnNomExistant_EstRefuse()
        Dim F = Gestion()
        Dim Refuse = Sub(Liste As ListBox, Choix As String, Boite As TextBox, Nom As String, Bouton As Button, Message As String)
                         Choisir(Liste, Choix)
                         Fait(Sub() Boite.Text = Nom)
                         Assert.Equal(Message, Clic(Bouton, DialogResult.Yes))
                     End Sub
        Refuse(F.ListMarque, "Toyota", F.TextMarque, "Honda", F.BoutonMarqueModif, "Honda est déja une marque existante !")
        Assert.Equal({"Toyota", "Honda"}, Lu("SPEC\MARQUE.ta"))
        Assert.True(IO.Directory.Exists(Donnees.Chemin("System\BD\SPEC\Toyota")))
        Fait(Sub() F.BoutonMarqueSelect.PerformClick())
        Refuse(F.ListModele, "Corolla", F.TextModele, "RAV4", F.BoutonModeleModif, "RAV4 est déja un modèle existant !")
        Assert.Equal({"Corolla", "RAV4"}, Lu("SPEC\Toyota\LIST.ta"))
        Fait(Sub() F.BoutonModeleSelect.PerformClick())
        Refuse(F.ListAnnee, "2018", F.TextAnneeDepart, "2019", F.BoutonAnneeModif, "2019 est déja inscrit !")
        Assert.Equal({"2018", "2019"}, Lu("SPEC\Toyota\Corolla\ANNEE.ta"))
        Choisir(F.ListAnnee, "2019")
        Fait(Sub() F.BoutonAnneeSelect.PerformClick())
        Refuse(F.ListVersion, "CE 1.8L", F.TextVersion, "LE 1.8L CVT", F.BoutonVersionModif, "LE 1.8L CVT est déja une version existante !")
        Assert.Equal({"CE 1.8L", "LE 1.8L CVT"}, Lu("SPEC\Toyota\Corolla\2019\VERSION.ta"))
        Assert.True(IO.File.Exists(Donnees.Chemin("System\BD\SPEC\Toyota\Corolla\2019\CE 1.8L.ta")))
    End Sub

    ''' <summary>Une année source sans ACSPEC.ta n'est pas chargée : l'année choisie garde ses fichiers.</summary>
    <Fact>
    Public Sub GestionFiches_ChargerUneAnneeSansACSPEC_EstRefuseEtLAnneeGardee()
        IO.File.Delete(Donnees.Chemin("System\BD\SPEC\Toyota\Corolla\2018\ACSPEC.ta"))
        Dim F = GestionSur("Toyota", "Corolla", "2019")
        Fait(Sub() F.TextVersion.Text = "2018")
        Assert.StartsWith("Êtes-vous certain de vouloir charger l'année 2018", Clic(F.BoutonVersionCharger, DialogResult.Yes))
        Assert.StartsWith("Erreur dans la Base de Données.", Ui.Answer())
        Assert.Equal({"CE 1.8L", "LE 1.8L CVT"}, Lu("SPEC\Toyota\Corolla\2019\VERSION.ta"))
        Assert.True(IO.File.Exists(Donnees.Chemin("System\BD\SPEC\Toyota\Corolla\2019\ACSPEC.ta")))
    End Sub

    <Fact>
    Public Sub ModFiches_HuileEtTransmission_EnregistreLaFiche()
        Dim F = Modif()
        Vehicule(F, F.TabGesFichesHuile, F.ComboHuileMarque, F.ComboHuileModele, F.ComboHuileAnnee, "Toyota", "Corolla", "2019")
        Fait(Sub() F.ComboHuileVersion.SelectedItem = "LE 1.8L CVT")
        Assert.Equal("2ZR-FE", Ui.Run(Function() F.TextHuileMot.Text))
        Assert.Equal("K313", Ui.Run(Function() F.TextTransATCode.Text))
        Assert.True(Ui.Run(Function() F.RadioHuileRemp2.Checked))
        Fait(Sub() F.TextHuileGrade.Text = "5W-30")
        Assert.Equal("La fiche a été sauvegardé !", Clic(F.BoutonHuileEnr))
        Fait(Sub()
                 F.TabMenu.SelectedTab = F.TabGesFichesTrans
                 F.TextTransATCode.Text = "K314"
                 F.TextTransATNote.Text = "Note une" & Environment.NewLine & "Note deux" & Environment.NewLine & "Note trois"
             End Sub)
        Assert.Equal("La fiche a été sauvegardé !", Clic(F.BoutonTransEnr))
        Dim L = Lu("SPEC\Toyota\Corolla\2019\LE 1.8L CVT.ta")
        Assert.Equal("5W-30", L(L.IndexOf("HUILE MOTEUR SPEC") + 6))
        Dim AT = L.IndexOf("HUILE TRANSMISSION AUTOMATIQUE")
        Assert.Equal({"K314", "CVT"}, L.GetRange(AT + 1, 2))
        Assert.Equal({"3", "Note une", "Note deux", "Note trois", "", "HUILE BOITIER DE TRANSFERT"}, L.GetRange(AT + 14, 6))
        Assert.Equal("1", Drapeau())
        ' Relue, la fiche montre les nouvelles valeurs ; Réinitialiser vide l'onglet
        Fait(Sub() F.ComboTransVersion.SelectedItem = "CE 1.8L")
        Fait(Sub() F.ComboTransVersion.SelectedItem = "LE 1.8L CVT")
        Assert.Equal("5W-30", Ui.Run(Function() F.TextHuileGrade.Text))
        Assert.Equal("Note une" & Environment.NewLine & "Note deux" & Environment.NewLine & "Note trois", Ui.Run(Function() F.TextTransATNote.Text))
        Fait(Sub() F.TabMenu.SelectedTab = F.TabGesFichesHuile)
        Fait(Sub() F.BoutonHuileReset.PerformClick())
        Assert.Equal("", Ui.Run(Function() F.TextHuileMot.Text & F.TextHuileGrade.Text))
        Assert.False(Ui.Run(Function() F.RadioHuileRemp2.Checked))
        ' Fermée, elle rouvre la fenêtre principale, dont l'onglet Huiles montre les nouvelles valeurs
        Fait(Sub() F.Close())
        Dim P = Principale("Toyota", "Corolla", "2019", "LE 1.8L CVT")
        Assert.Equal({"5W-30", "K314"}, Ui.Run(Function() {CStr(P.GridHuileMoteur.Rows(5).Cells(1).Value), CStr(P.GridHuileTransAuto.Rows(0).Cells(1).Value)}))
        Assert.Equal("Note une" & Environment.NewLine & "Note deux" & Environment.NewLine & "Note trois", Ui.Run(Function() P.TextTransATNote.Text))
    End Sub

    <Fact>
    Public Sub ModFiches_Pneus_AjouteModifieSupprimeEtImporte()
        Dim F = Modif()
        Vehicule(F, F.TabGesFichesPneus, F.ComboPneuMarque, F.ComboPneuModele, F.ComboPneuAnnee, "Toyota", "Corolla", "2019")
        Fait(Sub() F.ComboPneuGrandeur.SelectedItem = "205/55R16")
        Assert.Equal({"205", "55", "16", "91V", "35", "35"}, Ui.Run(Function() {F.TextPneuL.Text, F.TextPneuF.Text, F.TextPneuR.Text, F.TextPneuICV.Text, F.TextPneuPressionAv.Text, F.TextPneuPressionArr.Text}))
        ' Changer une grandeur
        Fait(Sub() F.TextPneuPressionAv.Text = "33")
        Assert.Equal("La grandeur a été sauvegardé !", Clic(F.BoutonPneuEnr))
        ' En ajouter une
        Fait(Sub()
                 F.BoutonPneuReset.PerformClick()
                 F.TextPneuL.Text = "225" : F.TextPneuF.Text = "40" : F.TextPneuR.Text = "18"
                 F.TextPneuICV.Text = "92W" : F.TextPneuPressionAv.Text = "36" : F.TextPneuPressionArr.Text = "34"
             End Sub)
        Assert.Equal("La grandeur a été sauvegardé !", Clic(F.BoutonPneuEnr))
        ' En supprimer une
        Fait(Sub() F.ComboPneuGrandeur.SelectedItem = "195/65R15")
        Assert.Equal("Êtes-vous certain de vouloir supprimer la grandeur : 195/65R15 ?", Clic(F.BoutonPneuSuppGrandeur, DialogResult.Yes))
        Assert.Equal({"205/55R16", "215/45R17 S", "225/40R18"}, Ui.Run(Function() F.ComboPneuGrandeur.Items.Cast(Of String)().ToArray()))
        Assert.Equal({"205/55R16", "205", "55", "16", "91V", "33", "35", "",
                      "215/45R17 S", "215", "45", "17", "87W", "35", "35", "S",
                      "225/40R18", "225", "40", "18", "92W", "36", "34", ""}, Lu("SPEC\Toyota\Corolla\2019\PNEUSLIST.ta"))
        ' Importer les grandeurs de 2018
        Fait(Sub() F.ComboPneuAnneeImport.SelectedItem = "2018")
        Assert.StartsWith("Êtes-vous certain de vouloir importer l'année : 2018", Clic(F.BoutonPneuImport, DialogResult.Yes))
        Assert.Equal("L'importation est complété !", Ui.Answer())
        Assert.Equal(Lu("SPEC\Toyota\Corolla\2018\PNEUSLIST.ta"), Lu("SPEC\Toyota\Corolla\2019\PNEUSLIST.ta"))
        Assert.Equal(3, Ui.Run(Function() F.ComboPneuGrandeur.Items.Count))
    End Sub

    <Fact>
    Public Sub ModFiches_AC_AjouteModifieSupprimeEtImporte()
        Dim F = Modif()
        Vehicule(F, F.TabGesFichesAC, F.ComboACMarque, F.ComboACModele, F.ComboACAnnee, "Toyota", "RAV4", "2019")
        Fait(Sub() F.ComboACVersion.SelectedItem = "Hybride")
        Assert.Equal({"Hybride", "R1234yf (HFO-1234yf)", "ND-Oil 11", "420", "480"}, Ui.Run(Function() {F.TextACVersion.Text, F.ComboAcFrigo.Text, F.ComboACHuile.Text, F.TextACMin.Text, F.TextACMax.Text}))
        Fait(Sub() F.TextACMax.Text = "490")
        Assert.Equal("La version a été sauvegardé !", Clic(F.BoutonACEnr))
        Fait(Sub()
                 F.BoutonACReset.PerformClick()
                 F.TextACVersion.Text = "Rechargeable"
                 F.ComboAcFrigo.SelectedItem = "R1234yf (HFO-1234yf)"
                 F.ComboACHuile.SelectedItem = "ND-Oil 12"
                 F.TextACMin.Text = "500" : F.TextACMax.Text = "560"
             End Sub)
        Assert.Equal("La version a été sauvegardé !", Clic(F.BoutonACEnr))
        Fait(Sub() F.ComboACVersion.SelectedItem = "Essence")
        Assert.Equal("Êtes-vous certain de vouloir supprimer la version : Essence ?", Clic(F.BoutonACSuppGrandeur, DialogResult.Yes))
        Assert.Equal({"Hybride", "R1234yf (HFO-1234yf)", "ND-Oil 11", "420", "490", "",
                      "Rechargeable", "R1234yf (HFO-1234yf)", "ND-Oil 12", "500", "560", ""}, Lu("SPEC\Toyota\RAV4\2019\ACSPEC.ta"))
        Assert.Equal({"Hybride", "Rechargeable"}, Ui.Run(Function() F.ComboACVersion.Items.Cast(Of String)().ToArray()))
        Fait(Sub() F.ComboACAnneeImport.SelectedItem = "2020")
        Assert.StartsWith("Êtes-vous certain de vouloir importer l'année : 2020", Clic(F.BoutonACImport, DialogResult.Yes))
        Assert.Equal("L'importation est complété !", Ui.Answer())
        Assert.Equal(Lu("SPEC\Toyota\RAV4\2020\ACSPEC.ta"), Lu("SPEC\Toyota\RAV4\2019\ACSPEC.ta"))
        Assert.Equal({"Essence", "Hybride"}, Ui.Run(Function() F.ComboACVersion.Items.Cast(Of String)().ToArray()))
    End Sub

    <Fact>
    Public Sub ModFiches_ChiffresSeulementBoutonsApresLAnneeEtSortie()
        Dim F = Modif()
        For Each Boite In Ui.Run(Function() {F.TextPneuL, F.TextPneuF, F.TextPneuR, F.TextPneuPressionAv, F.TextPneuPressionArr, F.TextACMin, F.TextACMax})
            Assert.True(Touche(Boite, "7"c))
            Assert.True(Touche(Boite, ChrW(8)))
            Assert.False(Touche(Boite, "a"c))
        Next
        ' Les boutons ne s'activent qu'une fois l'année choisie, et les minuteries s'arrêtent
        Dim Boutons = Function() Ui.Run(Function() {F.BoutonHuileEnr, F.BoutonHuileImport, F.BoutonTransEnr, F.BoutonTransImport, F.BoutonPneuEnr, F.BoutonPneuImport, F.BoutonPneuSuppGrandeur, F.BoutonACEnr, F.BoutonACImport, F.BoutonACSuppGrandeur}.Select(Function(b) b.Enabled).ToArray())
        Fait(Sub() F.ComboTransMarque.SelectedItem = "Honda")
        Fait(Sub() F.ComboTransModele.SelectedItem = "Civic")
        Assert.True(Ui.WaitFor(Function() Not F.ControlBoutonPneu.Enabled AndAlso Not F.ControlBoutonHuile.Enabled))
        Assert.DoesNotContain(True, Boutons())
        Fait(Sub() F.ComboTransAnnee.SelectedItem = "2018")
        Assert.True(Ui.WaitFor(Function() Not F.ControlBoutonPneu.Enabled AndAlso Not F.ControlBoutonHuile.Enabled AndAlso Not F.ControlBoutonAC.Enabled))
        Assert.DoesNotContain(False, Boutons())
        ' Fermer par la croix ou par « Retour à TechAssist » montre TechAssist
        Fait(Sub() F.Close())
        Assert.NotNull(Ui.Shown("TechAssist"))
        Ui.CloseAll()
        F = Modif()
        Fait(Sub() F.AnnulerToolStripMenuItem.PerformClick())
        Assert.Null(Ui.Shown("ModFiches"))
        Assert.NotNull(Ui.Shown("TechAssist"))
        ' « Gestion des modèles » mène à GestionFiches, comme le menu de la fenêtre principale
        Ui.CloseAll()
        F = Modif()
        Fait(Sub() F.GestionModèleToolStripMenuItem.PerformClick())
        Assert.NotNull(Ui.Shown("GestionFiches"))
        Assert.Null(Ui.Shown("ModFiches"))
        Assert.Null(Ui.Shown("TechAssist"))
    End Sub

    ''' <summary>
    ''' Le format .ta garde les lettres accentuées, Œ et la tabulation : écrites par NewEncryption,
    ''' elles reviennent telles quelles, comme sous Windows.
    ''' </summary>
    <Fact>
    Public Sub FormatTa_LesAccentsReviennentTelsQuels()
        Dim Fichier = Donnees.Chemin("System\BD\SPEC\MARQUE.ta")
        Assert.Equal(1, TA.Fonctions.NewEncryption("Citroën" & vbCrLf & "Modèle à l'été" & vbCrLf & "CONTRÔLE DE L'ŒIL" & vbTab & "OÙ", Fichier))
        Assert.Equal({"Citroën", "Modèle à l'été", "CONTRÔLE DE L'ŒIL" & vbTab & "OÙ"}, Lu("SPEC\MARQUE.ta").ToArray())
    End Sub
End Class
