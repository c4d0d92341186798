' Stand-in for TechAssistUpdate.exe, the maker's updater of TechAssist, which is not in this repository.
' When the server names a newer version, TechAssist downloads it (Update/TA/<version>/TechAssistUpdate.ex,
' saved beside TechAssist.exe as TechAssistUpdate.exe) with System\Temp\UPDATE.ta, starts it and exits.
' This stand-in waits until that TechAssist has exited, installs the new version's number (System\Temp\VER.ta,
' downloaded by TechAssist, becomes System\FILE\VER.ta; UPDATE.ta is not read) and starts TechAssist again.

Module TechAssistUpdate
    Sub Main()
        ' Le dossier de TechAssist, où il a mis ce programme (il le nomme avec \, que Mono garde tel quel).
        Dim Dossier As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c))
        Dim Fin As Date = Date.Now.AddSeconds(60)
        Dim Parent As Integer = ProcessusParent()
        While Date.Now < Fin AndAlso EnCours(Parent)
            Thread.Sleep(200)
        End While
        Dim Nouvelle As String = Path.Combine(Dossier, "System", "Temp", "VER.ta")
        If File.Exists(Nouvelle) Then File.Copy(Nouvelle, Path.Combine(Dossier, "System", "FILE", "VER.ta"), True)
        Process.Start(Path.Combine(Dossier, "TechAssist.exe"))
    End Sub

    ' Le TechAssist qui a lancé ce programme : le processus parent (lu dans /proc hors Windows).
    Function ProcessusParent() As Integer
        If Not File.Exists("/proc/self/stat") Then Return 0
        Dim Stat As String = File.ReadAllText("/proc/self/stat")
        Return CInt(Stat.Substring(Stat.LastIndexOf(")"c) + 2).Split(" "c)(1))
    End Function

    Function EnCours(Parent As Integer) As Boolean
        If Parent = 0 Then Return Process.GetProcessesByName("TechAssist").Length > 0
        Try
            Return Not Process.GetProcessById(Parent).HasExited
        Catch
            Return False
        End Try
    End Function
End Module
