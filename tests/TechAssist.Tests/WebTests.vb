Imports System.IO
Imports System.Runtime.InteropServices
Imports TA = TechAssist

''' <summary>
''' Onglets web (TIS, Soutien), liens du menu ?, ERA Anti-Logout et Assistant de campagne.
''' Sous Mono, le WebBrowser n'a pas de moteur : il ne garde aucune trace d'une adresse. Les
''' onglets reçoivent donc un WebBrowser du test qui compte les actualisations et annonce une
''' progression, comme le moteur le ferait.
''' </summary>
Public Class WebTests
    Private Class NavigateurSonde
        Inherits WebBrowser
        Public Actualisations As Integer

        Public Overrides Sub Refresh()
            Actualisations += 1
        End Sub

        Public Sub Progression(Courant As Long, Maximum As Long)
            OnProgressChanged(New WebBrowserProgressChangedEventArgs(Courant, Maximum))
        End Sub
    End Class

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (Nom As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (Affichage As IntPtr) As Integer
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (Affichage As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11.so.6" (Affichage As IntPtr, Fenetre As IntPtr, ByRef Racine As IntPtr, ByRef Parent As IntPtr, ByRef Enfants As IntPtr, ByRef Nombre As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11.so.6" (Affichage As IntPtr, Fenetre As IntPtr, ByRef Nom As IntPtr) As Integer
    Private Declare Function XFree Lib "libX11.so.6" (Donnees As IntPtr) As Integer

    Private ReadOnly Principale As TA.TechAssist

    Public Sub New()
        Donnees.Reset()
        Principale = Ui.Run(Function()
                                ' La licence d'évaluation en mémoire, comme Loading la laisse.
                                TA.Variables.LicNom = "Évaluation"
                                TA.Variables.LicCompagnie = "Évaluation"
                                TA.Variables.LicType = "0"
                                TA.Variables.LicExpiration = "14"
                                Dim F = TA.My.MyProject.Forms.TechAssist
                                F.Show()
                                Return F
                            End Function)
    End Sub

    <Fact>
    Public Sub OngletTIS_ActualiserRechargeEtImprimerOuvreLImpressionDeLaPage()
        Dim Sonde As New NavigateurSonde
        Ui.Run(Sub()
                   Principale.WebTIS = Sonde
                   Principale.TabMenu.SelectedTab = Principale.TabMenuTIS
               End Sub)
        Ui.Run(Sub() Principale.BoutonTisActualiser.PerformClick())
        Assert.Equal(1, Sonde.Actualisations)
        ' Mono n'a pas de boîte d'impression pour une page web : le clic l'atteint et elle lève.
        Assert.ThrowsAny(Of Exception)(Sub() Ui.Run(Sub() Principale.BoutonTisImprimer.PerformClick()))
    End Sub

    <Fact>
    Public Sub OngletSoutien_ActualiserEtBarreDeProgressionBorneeASonMaximum()
        Dim Sonde As New NavigateurSonde
        Ui.Run(Sub()
                   Principale.WebTTP = Sonde
                   Principale.TabMenu.SelectedTab = Principale.TabRenneVanProductions
               End Sub)
        Ui.Run(Sub() Principale.ButtonTTPActualise.PerformClick())
        Assert.Equal(1, Sonde.Actualisations)
        Ui.Run(Sub() Sonde.Progression(40, 200))
        Assert.Equal({40, 200}, Ui.Run(Function() {Principale.TTPProgress.Value, Principale.TTPProgress.Maximum}))
        Ui.Run(Sub() Sonde.Progression(250, 200))
        Assert.Equal(200, Ui.Run(Function() Principale.TTPProgress.Value))
        Ui.Run(Sub() Sonde.Progression(-1, 0))
        Assert.Equal(0, Ui.Run(Function() Principale.TTPProgress.Value))
        Assert.ThrowsAny(Of Exception)(Sub() Ui.Run(Sub() Principale.ButtonTTPPrint.PerformClick()))
    End Sub

    <Fact>
    Public Sub Liens_SansAdresseOuvrentTISDansLOngletTIS_LesAutresLeNavigateurSansArreterTechAssist()
        For Each Lien In Ui.Run(Function() {Principale.MenuLienTC, Principale.MenuLienInfostream, Principale.MenuLienToyota})
            Ui.Run(Sub() Principale.TabMenu.SelectedIndex = 0)
            Ui.Run(Sub() Lien.PerformClick())
            Assert.Equal("TabMenuTIS", Ui.Run(Function() Principale.TabMenu.SelectedTab.Name))
        Next
        ' ? › TIS passe par xdg-open ; sans page dans WebTIS (pas de moteur sous Mono), "Ouvrir la page" n'ouvre rien.
        Ui.Run(Sub() Principale.MenuLienTIS.PerformClick())
        Ui.Run(Sub() Principale.BoutonTisLink.PerformClick())
        Assert.True(Ui.Run(Function() Principale.Visible))
    End Sub

    <Fact>
    Public Sub ERAAntiLogout_ActiveLeMinuteurQuiAlterneLesDeuxPagesTIS()
        TA.Variables.Link1 = "http://127.0.0.1/TIS/page1"
        TA.Variables.Link2 = "http://127.0.0.1/TIS/page2"
        TA.Variables.LinkG = 2
        ' Avant l'activation, les intervalles ne se choisissent pas.
        Ui.Run(Sub() Principale.ÉxécutionAux5MintesToolStripMenuItem.PerformClick())
        Assert.Equal(600000, Ui.Run(Function() Principale.LinkActive.Interval))

        Ui.Run(Sub() Principale.ERAAntiLogoutToolStripMenuItem.PerformClick())
        Assert.True(Ui.Run(Function() Principale.LinkActive.Enabled AndAlso Principale.ERAAntiLogoutToolStripMenuItem.Checked AndAlso Principale.ÉxécutionAux15MintesToolStripMenuItem.Enabled))
        Ui.Run(Sub() Principale.ÉxécutionAux15MintesToolStripMenuItem.PerformClick())
        Assert.Equal(900000, Ui.Run(Function() Principale.LinkActive.Interval))
        Assert.Equal({False, False, True}, Ui.Run(Function() {Principale.ÉxécutionAux5MintesToolStripMenuItem.Checked, Principale.ÉxécutionAux10MintesToolStripMenuItem.Checked, Principale.ÉxécutionAux15MintesToolStripMenuItem.Checked}))

        ' Le minuteur accéléré : chaque tic charge l'autre page (page 2, puis page 1).
        Ui.Run(Sub() Principale.LinkActive.Interval = 300)
        Assert.True(Ui.WaitFor(Function() TA.Variables.LinkG = "1", 5))
        Assert.True(Ui.WaitFor(Function() TA.Variables.LinkG = "2", 5))

        Ui.Run(Sub() Principale.ERAAntiLogoutToolStripMenuItem.PerformClick())
        Assert.False(Ui.Run(Function() Principale.LinkActive.Enabled OrElse Principale.ERAAntiLogoutToolStripMenuItem.Checked OrElse Principale.ÉxécutionAux5MintesToolStripMenuItem.Enabled))
    End Sub

    Private Function FenetresX() As List(Of String)
        Dim Noms As New List(Of String)
        Dim Affichage = XOpenDisplay(IntPtr.Zero)
        Dim Racine, Parent, Enfants As IntPtr, Nombre As Integer
        XQueryTree(Affichage, XDefaultRootWindow(Affichage), Racine, Parent, Enfants, Nombre)
        For I = 0 To Nombre - 1
            Dim Nom As IntPtr
            If XFetchName(Affichage, Marshal.ReadIntPtr(Enfants, I * IntPtr.Size), Nom) <> 0 AndAlso Nom <> IntPtr.Zero Then
                Noms.Add(Marshal.PtrToStringAnsi(Nom))
                XFree(Nom)
            End If
        Next
        If Enfants <> IntPtr.Zero Then XFree(Enfants)
        XCloseDisplay(Affichage)
        Return Noms
    End Function

    ''' <summary>Les processus KeyboardAssit.exe lancés par ce processus-ci.</summary>
    Private Function Assistants() As List(Of Integer)
        Dim Moi = Process.GetCurrentProcess().Id
        Dim Liste As New List(Of Integer)
        For Each D In Directory.GetDirectories("/proc")
            Dim Pid As Integer
            If Not Integer.TryParse(Path.GetFileName(D), Pid) Then Continue For
            Try
                Dim Etat = File.ReadAllText(D & "/stat")
                Dim Champs = Etat.Substring(Etat.LastIndexOf(")"c) + 2).Split(" "c)
                If CInt(Champs(1)) = Moi AndAlso File.ReadAllText(D & "/cmdline").Contains("KeyboardAssit.exe") Then Liste.Add(Pid)
            Catch
            End Try
        Next
        Return Liste
    End Function

    <Fact>
    Public Sub AssistantDeCampagne_OuvreKeyboardAssitDansSonPropreProgramme()
        Assert.DoesNotContain("Assistant de Campagne", FenetresX())
        Ui.Run(Sub() Principale.AssistantDeCampagneToolStripMenuItem.PerformClick())
        Try
            Assert.True(Ui.WaitFor(Function() FenetresX().Contains("Assistant de Campagne"), 30))
            Assert.Single(Assistants())
        Finally
            For Each Pid In Assistants()
                Process.GetProcessById(Pid).Kill()
            Next
        End Try
    End Sub
End Class
