Imports KA = KeyboardAssit

''' <summary>L'Assistant de Campagne (001) : un nouveau véhicule, puis les boutons qui le tapent.</summary>
Public Class KeyboardAssitTests
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (Nom As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (Affichage As IntPtr, Fenetre As IntPtr, Retour As Integer, Temps As IntPtr) As Integer
    Private Declare Function XSync Lib "libX11.so.6" (Affichage As IntPtr, Jeter As Boolean) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (Affichage As IntPtr) As Integer

    Public Sub New()
        Ui.CloseAll()
    End Sub

    Private Function Assistant() As KA.KeyboardAssit
        Return Ui.Run(Function()
                          Dim F = KA.My.MyProject.Forms.KeyboardAssit
                          F.Show()
                          Return F
                      End Function)
    End Function

    Private Sub Saisir(VIN As String, WO As String, KILO As String, UTIS As String, PTIS As String)
        Dim Fiche = Ui.Run(Function() KA.My.MyProject.Forms.NewCar)
        Ui.Run(Sub()
                   Fiche.TextVIN.Text = VIN
                   Fiche.TextWO.Text = WO
                   Fiche.TextKILO.Text = KILO
                   Fiche.TextUTIS.Text = UTIS
                   Fiche.TextPTIS.Text = PTIS
                   Fiche.OKB.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub NouveauVehicule_RemplaceLeVehiculeEtReafficheLAssistant()
        Dim Fenetre = Assistant()
        Ui.Run(Sub() Fenetre.NOUVEAU.PerformClick())
        Assert.NotNull(Ui.Shown("NewCar"))
        Assert.Null(Ui.Shown("KeyboardAssit"))
        Saisir("JTDKB20U093456789", "W1234", "45000", "tech1", "pass1")
        Assert.Null(Ui.Shown("NewCar"))
        Assert.NotNull(Ui.Shown("KeyboardAssit"))

        ' Un second véhicule remplace le premier ; la fiche s'ouvre vide.
        Ui.Run(Sub() Fenetre.NOUVEAU.PerformClick())
        Assert.Equal("", Ui.Run(Function() KA.My.MyProject.Forms.NewCar.TextVIN.Text))
        Saisir("2T1BURHE0JC012345", "W5678", "120500", "tech2", "pass2")
        Assert.Equal({"2T1BURHE0JC012345", "W5678", "120500", "tech2", "pass2"}, {KA.Variables.VIN, KA.Variables.WO, KA.Variables.KILO, KA.Variables.UTIS, KA.Variables.PTIS})
        Assert.Equal({"TIS : tech2", "VIN : 2T1BURHE0JC012345", "W-O : W5678"}, Ui.Run(Function() {Fenetre.USER.Text, Fenetre.VINL.Text, Fenetre.WOL.Text}))

        ' Annuler réaffiche l'assistant sans rien changer.
        Ui.Run(Sub() Fenetre.NOUVEAU.PerformClick())
        Ui.Run(Sub()
                   KA.My.MyProject.Forms.NewCar.TextVIN.Text = "AUTRE"
                   KA.My.MyProject.Forms.NewCar.ANNULER.PerformClick()
               End Sub)
        Assert.Null(Ui.Shown("NewCar"))
        Assert.NotNull(Ui.Shown("KeyboardAssit"))
        Assert.Equal("2T1BURHE0JC012345", KA.Variables.VIN)
        Assert.Equal("VIN : 2T1BURHE0JC012345", Ui.Run(Function() Fenetre.VINL.Text))
    End Sub

    ''' <summary>
    ''' Sous Mono, SendKeys ne frappe qu'à l'intérieur du programme : il range les touches dans la
    ''' fenêtre qui a le focus X, et « %{Tab} » n'y change pas de fenêtre : Mono le lit comme un Tab
    ''' dans cette fenêtre. La fenêtre du test reçoit donc le focus X d'avance, comme Alt+Tab le
    ''' donnerait, avec le focus sur son dernier contrôle : ce Tab mène au premier champ.
    ''' </summary>
    <Fact>
    Public Sub BoutonsDeFrappe_TapentLeVehiculeDansLaFenetreActive()
        Dim Fenetre = Assistant()
        KA.Variables.VIN = "JTDKB20U093456789"
        KA.Variables.WO = "W1234"
        KA.Variables.KILO = "45000"
        KA.Variables.UTIS = "tech1"
        KA.Variables.PTIS = "pass1"
        Dim Resultats As New List(Of String)
        For Each Nom In {"TISLOG", "RDINFO", "VINB", "TISPASS"}
            Dim Cible As Form = Nothing, T1 As TextBox = Nothing, T2 As TextBox = Nothing
            Dim Envois = 0
            Ui.Run(Sub()
                       Cible = New Form With {.Text = "Cible"}
                       T1 = New TextBox With {.Top = 10, .TabIndex = 0}
                       T2 = New TextBox With {.Top = 40, .TabIndex = 1}
                       Dim Envoyer = New Button With {.Top = 70, .TabIndex = 2}
                       AddHandler Envoyer.Click, Sub() Envois += 1
                       Cible.Controls.AddRange({T1, T2, Envoyer})
                       Cible.Show()
                       Envoyer.Focus()
                   End Sub)
            Threading.Thread.Sleep(300)
            Dim Affichage = XOpenDisplay(IntPtr.Zero)
            XSetInputFocus(Affichage, Ui.Run(Function() Cible.Handle), 2, IntPtr.Zero)
            XSync(Affichage, False)
            XCloseDisplay(Affichage)
            Assert.True(Ui.WaitFor(Function() Form.ActiveForm Is Cible, 5))

            Ui.Run(Sub() CType(Fenetre.Controls(Nom), Button).PerformClick())
            Threading.Thread.Sleep(1000)
            Resultats.Add(Ui.Run(Function() Nom & ":" & T1.Text & "|" & T2.Text & "|" & Envois))
            Ui.Run(Sub() Cible.Dispose())
        Next
        ' Connection TIS : utilisateur, Tab, mot de passe, Tab jusqu'au bouton, Entrée qui l'actionne.
        ' R-D Informations : kilométrage, Tab, bon de travail.
        ' VIN : le VIN, Entrée, deux Tab jusqu'au bouton, Entrée, treize Tab (retour au premier champ), Entrée.
        ' TIS Pass / Kilométrage : mot de passe, Entrée, kilométrage, Entrée (Entrée n'agit pas dans un champ).
        Assert.Equal({"TISLOG:tech1|pass1|1", "RDINFO:45000|W1234|0", "VINB:JTDKB20U093456789||1", "TISPASS:pass145000||0"}, Resultats)
    End Sub
End Class
