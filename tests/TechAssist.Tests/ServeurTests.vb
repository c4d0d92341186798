Imports System.IO
Imports TA = TechAssist

''' <summary>
''' Le serveur de l'éditeur (remplacé sur cette machine) par les fonctions du programme : ce que
''' UpFichier dépose par FTP, Down le relit par HTTP, sauf sous License/.
''' </summary>
Public Class ServeurTests
    Public Sub New()
        Donnees.Reset()
    End Sub

    <Fact>
    Public Sub UpFichierPuisDown_RelitLeFichier_SaufSousLicense()
        Dim Nom = "Essai" & Guid.NewGuid().ToString("N") & ".ta"
        Dim Source = Donnees.Chemin("System\TEMP\" & Nom)
        Dim Retour = Donnees.Chemin("System\TEMP\Retour.ta")
        File.WriteAllText(Source, "1.2.3" & vbCrLf & "TechAssist")

        TA.Fonctions.UpFichier(Source, "ftp://updates.example/" & Nom)
        Assert.Equal("OK", TA.Variables.ErreurUP)
        TA.Fonctions.Down("http://updates.example/TechAssist/" & Nom, Retour)
        Assert.Equal("OK", TA.Variables.ErreurDown)
        Assert.Equal({"1.2.3", "TechAssist"}, File.ReadAllLines(Retour))

        File.Delete(Retour)
        TA.Fonctions.UpFichier(Source, "ftp://fenlarel.ca/License/" & Nom)
        Assert.Equal("OK", TA.Variables.ErreurUP)
        TA.Fonctions.Down("http://fenlarel.ca/TechAssist/License/" & Nom, Retour)
        Assert.Equal("RETRY", TA.Variables.ErreurDown)
        Assert.False(File.Exists(Retour))
    End Sub
End Class
