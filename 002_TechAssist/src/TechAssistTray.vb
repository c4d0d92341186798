Public Class TechAssistTray

    Private Sub NotifyIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick, NotifyIcon.BalloonTipClicked
        TechAssist.Show()
        TechAssist.WindowState = FormWindowState.Normal
        TechAssist.Activate()
    End Sub

    Private Sub TimerUpdateAPP_Tick(sender As Object, e As EventArgs) Handles TimerUpdateAPP.Tick
        'Vérification d'une nouvelle version de la base de données sur le serveur, comme au démarrage (Loading).
        If VerServeur("http://fenlarel.ca") <> 2 Then Exit Sub
        Down("http://fenlarel.ca/TechAssist/Update/BD/BDLIST.ta", Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        If Not System.IO.File.Exists(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta") Then Exit Sub
        Dim VersionBDL As String() = System.IO.File.ReadAllLines(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        System.IO.File.Delete(Application.StartupPath + "\System\BD\UPDATE\BDLIST.ta")
        For Ligne As Integer = VersionBDL.Count - 1 To 0 Step -1
            Dim VersionSplit1 = VersionBDL(Ligne).Split(New String() {"."}, StringSplitOptions.None)
            If VersionSplit1(0) = VersionTASplit1 And VersionSplit1(1) = VersionTASplit2 Then
                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDL(Ligne) & "/BDVER.ta", Application.StartupPath + "\System\Temp\BDVER.ta")
                Down("http://fenlarel.ca/TechAssist/Update/BD/" & VersionBDL(Ligne) & "/ModList.ta", Application.StartupPath + "\System\Temp\ModList.ta")
                Exit For
            End If
        Next
        If Not System.IO.File.Exists(Application.StartupPath + "\System\Temp\BDVER.ta") Then Exit Sub
        VersionBDNEW = System.IO.File.ReadAllLines(Application.StartupPath + "\System\Temp\BDVER.ta")(0)
        If VersionBD = "0" OrElse New Version(VersionBDNEW) > New Version(VersionBD) Then
            'BDUpdate réactive cette minuterie en se fermant.
            TimerUpdateAPP.Enabled = False
            Message = MessageBox.Show("La version " & VersionBDNEW & " de la base de données est disponible. Voulez-vous la mettre à jour ?", "Mise à jour", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Message = DialogResult.Yes Then
                TechAssist.Close()
                BDUpdate.Show()
            Else
                TimerUpdateAPP.Enabled = True
            End If
        End If
    End Sub

End Class
