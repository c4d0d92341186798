Imports System.IO
Imports TA = TechAssist

''' <summary>
''' La fenêtre principale sur la base d'exemple, avec la licence d'évaluation en mémoire comme
''' Loading la laisse avant d'ouvrir TechAssist (Lance).
''' </summary>
Public Class FenetrePrincipaleTests
    Private Fenetre As TA.TechAssist

    Public Sub New()
        Donnees.Reset()
    End Sub

    Private Sub Ouvre(Optional ServeurStats As Integer = 2, Optional VersionTANEW As String = "1.0.1")
        Fenetre = Ui.Run(Function()
                             TA.Variables.LicNom = "Évaluation"
                             TA.Variables.LicCompagnie = "Évaluation"
                             TA.Variables.LicType = "0"
                             TA.Variables.LicExpiration = "14"
                             TA.Variables.VersionTA = File.ReadAllLines(Donnees.Chemin("System\FILE\VER.ta"))(0)
                             TA.Variables.VersionTASplit1 = "1"
                             TA.Variables.VersionTASplit2 = "0"
                             TA.Variables.VersionBD = File.ReadAllLines(Donnees.Chemin("System\BD\BDVER.ta"))(0)
                             TA.Variables.ServeurStats = ServeurStats
                             TA.Variables.TISStats = 1
                             TA.Variables.VersionTANEW = VersionTANEW
                             TA.Variables.VersionBDNEW = "1.0.2"
                             Dim F = TA.My.MyProject.Forms.TechAssist
                             F.Show()
                             Return F
                         End Function)
    End Sub

    ''' <summary>Choisit un élément comme l'utilisateur, puis laisse passer la remise à zéro.</summary>
    Private Sub Choisit(Liste As ComboBox, Valeur As String)
        Ui.Post(Sub() Liste.SelectedItem = Valeur)
        Assert.True(Ui.WaitFor(Function() Equals(Liste.SelectedItem, Valeur) AndAlso Not Fenetre.Reinitialise.Enabled, 10), Valeur)
        Assert.False(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)))
    End Sub

    Private Function Elements(Liste As ComboBox) As String()
        Return Ui.Run(Function() Liste.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
    End Function

    Private Function Valeurs(Grille As DataGridView, Optional Colonne As Integer = 1) As String()
        Return Ui.Run(Function() Grille.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(Colonne).Value)).ToArray())
    End Function

    <Fact>
    Public Sub Ouverture_MarquesTableauxBarreDEtatEtAccueil()
        Ouvre()
        For Each Liste In {Fenetre.ComboHuileMarque, Fenetre.ComboPneuMarque, Fenetre.ComboACMarque}
            Assert.Equal({"Toyota", "Honda"}, Elements(Liste))
        Next
        Dim Grilles = {Fenetre.GridHuileMoteur, Fenetre.GridHuileTransManu, Fenetre.GridHuileTransAuto, Fenetre.GridHuileTC1, Fenetre.GridHuileTC2, Fenetre.GridHuileTC3, Fenetre.GridHuileDiffAv1, Fenetre.GridHuileDiffAv2, Fenetre.GridHuileDiffAv3, Fenetre.GridHuileDiffArr1, Fenetre.GridHuileDiffArr2, Fenetre.GridHuileDiffArr3, Fenetre.GridPneuInfo, Fenetre.GridPneuConvert, Fenetre.GridACInfo, Fenetre.GridACGramme, Fenetre.GridACOnce, Fenetre.GridACLivre}
        Assert.Equal({10, 5, 10, 4, 4, 4, 4, 4, 4, 4, 4, 4, 4, 5, 2, 3, 3, 3}, Grilles.Select(Function(g) Ui.Run(Function() g.Rows.Count)).ToArray())
        For Each Grille In Grilles
            Assert.All(Valeurs(Grille, 0), Sub(Libelle) Assert.False(String.IsNullOrEmpty(Libelle)))
            Assert.All(Valeurs(Grille), Sub(Valeur) Assert.Equal("N / D", Valeur))
        Next
        Assert.Equal("Nom du moteur", Valeurs(Fenetre.GridHuileMoteur, 0)(0))
        Assert.Equal("Indice de charge / vitesse", Valeurs(Fenetre.GridPneuInfo, 0)(1))
        Assert.Equal("TechAssist : 1.0.0", Ui.Run(Function() Fenetre.StripStatusTAVER.Text))
        Assert.Equal("Base de données : 1.0.0", Ui.Run(Function() Fenetre.StripStatusBDVER.Text))
        Assert.Equal("License : Évaluation 14 Jours restant", Ui.Run(Function() Fenetre.StripStatusLicense.Text))
        Assert.Equal({"Connecté", "Serveur indisponible", "1.0.1", "1.0.2"}, Ui.Run(Function() {Fenetre.LabelAccueilConnServResult.Text, Fenetre.LabelAccueilConnTISResult.Text, Fenetre.LabelAccueilTADispResult.Text, Fenetre.LabelAccueilBDDispResult.Text}))
    End Sub

    <Fact>
    Public Sub Accueil_ActualiserVerifieDeNouveau()
        Ouvre(ServeurStats:=2, VersionTANEW:="9.9.9")
        Assert.Equal("9.9.9", Ui.Run(Function() Fenetre.LabelAccueilTADispResult.Text))
        Ui.Run(Sub() Fenetre.BoutonAccueilInfoActualiser.PerformClick())
        ' Le serveur d'essai répond ou non : l'accueil montre ce que la nouvelle vérification a trouvé.
        Dim Etat = Ui.Run(Function() TA.Variables.ServeurStats)
        Assert.Equal(If(Etat = 2, "Connecté", If(Etat = 1, "Serveur indisponible", "Connection Internet indisponible")), Ui.Run(Function() Fenetre.LabelAccueilConnServResult.Text))
        Assert.NotEqual("9.9.9", Ui.Run(Function() Fenetre.LabelAccueilTADispResult.Text))
        Assert.Equal(Ui.Run(Function() TA.Variables.VersionTANEW), Ui.Run(Function() Fenetre.LabelAccueilTADispResult.Text))
        Assert.True(Ui.Run(Function() Fenetre.Enabled))
    End Sub

    <Fact>
    Public Sub Huiles_UneVersionRemplitLesTableaux()
        Ouvre()
        Choisit(Fenetre.ComboHuileMarque, "Toyota")
        Choisit(Fenetre.ComboHuileModele, "RAV4")
        Assert.Equal({"2020", "2019"}, Elements(Fenetre.ComboHuileAnnee))
        Choisit(Fenetre.ComboHuileAnnee, "2019")
        Assert.Equal({"LE FWD", "XLE AWD"}, Elements(Fenetre.ComboHuileVersion))
        Choisit(Fenetre.ComboHuileVersion, "XLE AWD")
        Dim Moteur = Valeurs(Fenetre.GridHuileMoteur)
        Assert.Equal({"A25A-FKS", "2.5 L", "4.8", "0W-16", "12 Mois / 16 000 Km"}, {Moteur(0), Moteur(2), Moteur(4), Moteur(5), Moteur(6)})
        Assert.Equal(Date.Now.AddMonths(12).ToString("dd-MM-yyyy"), Moteur(8))
        Assert.Equal("N / D", Valeurs(Fenetre.GridHuileTransManu)(0))
        Assert.Equal({"UA80F", "Automatique", "8", "Toyota Genuine ATF WS", "7.8", "N / D", "3.2", "N / D", "40", "45"}, Valeurs(Fenetre.GridHuileTransAuto))
        Assert.Equal({"GF1A", "Unite de transfert", "SAE 75W-85 GL-5", "0.8"}, Valeurs(Fenetre.GridHuileTC1))
        Assert.Equal("N / D", Valeurs(Fenetre.GridHuileDiffAv1)(0))
        Assert.Equal("GR1A", Valeurs(Fenetre.GridHuileDiffArr1)(0))
        Assert.StartsWith("Niveau verifie par le bouchon", Ui.Run(Function() Fenetre.TextTransATNote.Text))
    End Sub

    <Fact>
    Public Sub Pneus_GrandeurIndicesEtCompensation()
        Ouvre()
        Choisit(Fenetre.ComboPneuMarque, "Toyota")
        Choisit(Fenetre.ComboPneuModele, "Corolla")
        Choisit(Fenetre.ComboPneuAnnee, "2019")
        Assert.Equal({"195/65R15", "205/55R16", "215/45R17 S"}, Elements(Fenetre.ComboPneuGrandeur))
        Choisit(Fenetre.ComboPneuGrandeur, "205/55R16")
        Assert.Equal({"205/55R16", "91V", "35", "35"}, Valeurs(Fenetre.GridPneuInfo))
        Dim Surligne = Drawing.Color.FromArgb(192, 255, 192)
        Assert.Equal(Surligne, Ui.Run(Function() Fenetre.TabPneuCharge.Controls("IDC91").BackColor))
        Assert.Equal(Surligne, Ui.Run(Function() Fenetre.TabPneuVitesse.Controls("IDVV").BackColor))
        ' Une autre grandeur déplace la surbrillance.
        Choisit(Fenetre.ComboPneuGrandeur, "215/45R17 S")
        Assert.Equal({"215/45R17 S", "87W"}, Valeurs(Fenetre.GridPneuInfo).Take(2).ToArray())
        Assert.NotEqual(Surligne, Ui.Run(Function() Fenetre.TabPneuCharge.Controls("IDC91").BackColor))
        Assert.Equal(Surligne, Ui.Run(Function() Fenetre.TabPneuCharge.Controls("IDC87").BackColor))

        ' Compensation : 20 °C au garage, -10 °C dehors, pneus tiède : 35 + 30 / 5,6 + 2 = 42,4.
        Ui.Run(Sub()
                   Fenetre.TabMenu.SelectedTab = Fenetre.TabMenuPneus
                   Fenetre.TabPneu.SelectedTab = Fenetre.TabPneuInfo
                   Fenetre.TextPneuInfoTempAmb.Text = "20"
                   Fenetre.TextPneuInfoTempExt.Text = "-10"
                   Fenetre.RadioPneuInfoTiede.Checked = True
                   Fenetre.BoutonPneuInfoCalculer.PerformClick()
               End Sub)
        Assert.Equal({"42 PSI", "42 PSI"}, Ui.Run(Function() {Fenetre.TextPneuInfoPressionAv.Text, Fenetre.TextPneuInfoPressionArr.Text}))
        Ui.Run(Sub()
                   Fenetre.RadioPneuInfoFroid.Checked = True
                   Fenetre.BoutonPneuInfoCalculer.PerformClick()
               End Sub)
        Assert.Equal("40 PSI", Ui.Run(Function() Fenetre.TextPneuInfoPressionAv.Text))
        Ui.Run(Sub() Fenetre.BoutonPneuInfoReinitialise.PerformClick())
        Assert.Equal({"", "", "", ""}, Ui.Run(Function() {Fenetre.TextPneuInfoTempAmb.Text, Fenetre.TextPneuInfoTempExt.Text, Fenetre.TextPneuInfoPressionAv.Text, Fenetre.TextPneuInfoPressionArr.Text}))
    End Sub

    <Fact>
    Public Sub Pneus_TemperaturesChiffresSeulement()
        Ouvre()
        Dim Touche = Function(Boite As TextBox, Car As Char)
                         Dim Args As New KeyPressEventArgs(Car)
                         Ui.Run(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Boite, {Args}))
                         Return Args.Handled
                     End Function
        For Each Boite In {Fenetre.TextPneuInfoTempAmb, Fenetre.TextPneuInfoTempExt}
            Assert.False(Touche(Boite, "7"c))
            Assert.False(Touche(Boite, "-"c))
            Assert.False(Touche(Boite, ChrW(8)))
            Assert.True(Touche(Boite, "a"c))
            Assert.True(Touche(Boite, ","c))
        Next
    End Sub

    <Theory>
    <InlineData("205", "55", "16", "215", "50", "17", "1985,18 mm|2031,99 mm|46,81 mm", "503,73 R/Km|492,13 R/Km|-11,6 R/Km", "100 Km/h|102,36 Km/h|2,36 %", "102,36 km/h, une différence de moins de 3 km/h")>
    <InlineData("195", "65", "15", "205", "55", "16", "1993,35 mm|1985,18 mm|-8,17 mm", "501,67 R/Km|503,73 R/Km|2,06 R/Km", "100 Km/h|99,59 Km/h|-0,41 %", "99,59 km/h, une différence de moins de 2 km/h")>
    <InlineData("205", "55", "16", "215", "50", "17", "1985.18 mm|2031.99 mm|46.81 mm", "503.73 R/Km|492.13 R/Km|-11.6 R/Km", "100 Km/h|102.36 Km/h|2.36 %", "102.36 km/h, une différence de moins de 3 km/h", "en-US")>
    Public Sub Pneus_ConvertisseurDeDimension(L1 As String, F1 As String, R1 As String, L2 As String, F2 As String, R2 As String, Circ As String, Rev As String, Vit As String, Resultat As String, Optional Culture As String = Nothing)
        Ouvre()
        Ui.Run(Sub()
                   Fenetre.TabMenu.SelectedTab = Fenetre.TabMenuPneus
                   Fenetre.TabPneu.SelectedTab = Fenetre.TabPneuConvert
                   Fenetre.ComboPneuLargOEM.Text = L1 : Fenetre.ComboPneuRatioOEM.Text = F1 : Fenetre.ComboPneuDimOEM.Text = R1
                   Fenetre.ComboPneuLargRemp.Text = L2 : Fenetre.ComboPneuRatioRemp.Text = F2 : Fenetre.ComboPneuDimRemp.Text = R2
                   Dim Avant = Threading.Thread.CurrentThread.CurrentCulture
                   If Culture IsNot Nothing Then Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(Culture)
                   Try
                       Fenetre.BoutPneuCalculer.PerformClick()
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = Avant
                   End Try
               End Sub)
        Dim Ligne = Function(n As Integer) Ui.Run(Function() String.Join("|", {1, 2, 3}.Select(Function(c) CStr(Fenetre.GridPneuConvert(c, n).Value))))
        Assert.Equal(Circ, Ligne(0))
        Assert.Equal(Rev, Ligne(3))
        Assert.Equal(Vit, Ligne(4))
        Assert.Contains(Resultat, Ui.Run(Function() Fenetre.LabelPneuResult.Text))
    End Sub

    <Fact>
    Public Sub AC_UneVersionRemplitLesQuantites()
        Ouvre()
        Choisit(Fenetre.ComboACMarque, "Honda")
        Choisit(Fenetre.ComboACModele, "Civic")
        Choisit(Fenetre.ComboACAnnee, "2019")
        Assert.Equal({"Standard"}, Elements(Fenetre.ComboACVersion))
        Choisit(Fenetre.ComboACVersion, "Standard")
        Assert.Equal({"R134a (HFC-134a)", "ND-Oil 8"}, Valeurs(Fenetre.GridACInfo))
        Assert.Equal({"400 g", "450 g", "425 g"}, Valeurs(Fenetre.GridACGramme))
        Assert.Equal({"14,11 oz", "15,87 oz", "14,99 oz"}, Valeurs(Fenetre.GridACOnce))
        Assert.Equal({"0,88 lb", "0,99 lb", "0,94 lb"}, Valeurs(Fenetre.GridACLivre))
    End Sub

    <Fact>
    Public Sub Onglets_MarqueModeleAnneeRestentAuPas()
        Ouvre()
        Choisit(Fenetre.ComboACMarque, "Honda")
        Choisit(Fenetre.ComboPneuModele, "CR-V")
        ' L'année choisie sur l'onglet Pneus passe aussi aux onglets Huiles et A / C.
        Choisit(Fenetre.ComboPneuAnnee, "2019")
        For Each Trio In New ComboBox()() {New ComboBox() {Fenetre.ComboHuileMarque, Fenetre.ComboHuileModele, Fenetre.ComboHuileAnnee}, New ComboBox() {Fenetre.ComboPneuMarque, Fenetre.ComboPneuModele, Fenetre.ComboPneuAnnee}, New ComboBox() {Fenetre.ComboACMarque, Fenetre.ComboACModele, Fenetre.ComboACAnnee}}
            Assert.Equal({"Honda", "CR-V", "2019"}, Ui.Run(Function() {CStr(Trio(0).SelectedItem), CStr(Trio(1).SelectedItem), CStr(Trio(2).SelectedItem)}))
        Next
        Assert.Equal({"LX FWD", "EX AWD 1.5L Turbo"}, Elements(Fenetre.ComboHuileVersion))
        Assert.Equal({"235/65R17", "235/60R18"}, Elements(Fenetre.ComboPneuGrandeur))
        Assert.Equal({"Standard"}, Elements(Fenetre.ComboACVersion))
        ' Une autre marque vide les modèles, années et versions de tous les onglets.
        Choisit(Fenetre.ComboHuileMarque, "Toyota")
        Assert.Equal({"Toyota", "Toyota", "Toyota"}, Ui.Run(Function() {CStr(Fenetre.ComboHuileMarque.SelectedItem), CStr(Fenetre.ComboPneuMarque.SelectedItem), CStr(Fenetre.ComboACMarque.SelectedItem)}))
        Assert.Equal({"Corolla", "RAV4"}, Elements(Fenetre.ComboACModele))
        Assert.Empty(Elements(Fenetre.ComboPneuAnnee))
        Assert.Empty(Elements(Fenetre.ComboACVersion))
    End Sub
End Class
