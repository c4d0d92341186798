Imports System.IO

''' <summary>
''' Remet la base d'exemple et les fichiers du programme à côté du lanceur de tests (le dossier de
''' Application.StartupPath), et efface la licence du registre émulé par Mono.
''' </summary>
Public Module Donnees
    Public ReadOnly Dossier As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)

    Public Function Racine() As String
        Dim D = New DirectoryInfo(Dossier)
        While D IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(D.FullName, "002_TechAssist", "src", "System"))
            D = D.Parent
        End While
        Return D.FullName
    End Function

    Public Function Chemin(Relatif As String) As String
        Return Path.Combine(Dossier, Relatif.Replace("\", "/"))
    End Function

    Private Sub Lien(Cible As String, Nom As String)
        Process.Start(New ProcessStartInfo("ln", "-sfn " & Cible & " " & Nom) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Private Sub Copie(Source As String, Destination As String)
        Directory.CreateDirectory(Destination)
        For Each F In Directory.GetFiles(Source)
            File.Copy(F, Path.Combine(Destination, Path.GetFileName(F)), True)
        Next
        For Each D In Directory.GetDirectories(Source)
            Copie(D, Path.Combine(Destination, Path.GetFileName(D)))
        Next
    End Sub

    ''' <summary>Base d'exemple neuve et licence effacée.</summary>
    Public Sub Reset()
        Ui.CloseAll()
        Dim Sys = Chemin("System")
        If Directory.Exists(Sys) Then Process.Start(New ProcessStartInfo("rm", "-rf " & Sys) With {.UseShellExecute = False}).WaitForExit()
        Copie(Path.Combine(Racine(), "002_TechAssist", "src", "System"), Sys)
        For Each D In {"TEMP", "BD/UPDATE", "BD/SPEC", "BD/TSB", "BD/ABV"}
            Directory.CreateDirectory(Path.Combine(Sys, D))
        Next
        Lien("TEMP", Path.Combine(Sys, "Temp"))
        Lien("FILE", Path.Combine(Sys, "File"))
        Lien("UPDATE", Path.Combine(Sys, "BD", "Update"))
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\RenneVan Productions\TechAssist", False)
    End Sub
End Module
