Public Class TechAssistTray

    Private Sub NotifyIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick, NotifyIcon.BalloonTipClicked
        TechAssist.Show()
        TechAssist.WindowState = FormWindowState.Normal
        TechAssist.Activate()
    End Sub

    Private Sub TimerUpdateAPP_Tick(sender As Object, e As EventArgs) Handles TimerUpdateAPP.Tick
        'Vérification d'une nouvelle version de la base de données sur le serveur, comme au démarrage (Loading).
        If VerServeur("http://fenlarel.ca") <> 2 Then Exit Sub
        Dim Nouvelle As String = VersionBDServeur()
        If Nouvelle = "Non vérifié" Then Exit Sub
        VersionBDNEW = Nouvelle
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

    'Vérifie aux 5 minutes le message des directeurs du compte de messagerie
    Private Sub TimerMessage_Tick(sender As Object, e As EventArgs) Handles TimerMessage.Tick
        Down("http://serveur.example/TechAssist/Messagerie/" & MessageDirConnectCompte & "/MESDIR.ta", Application.StartupPath & "\System\File\MESDIR.ta")
        MessageDirAffiche(False)
    End Sub

    'Affiche le message des directeurs (System\File\MESDIR.ta) à l'accueil; un nouveau message, ou Afficher, l'ouvre aussi dans MessageDirShow
    Public Sub MessageDirAffiche(Afficher As Boolean)
        Dim MESDIR As String() = Nothing
        If IO.File.Exists(Application.StartupPath & "\System\File\MESDIR.ta") Then
            MESDIR = IO.File.ReadAllLines(Application.StartupPath & "\System\File\MESDIR.ta")
            'Message expiré
            If MESDIR(3) = True Then
                Dim date_expira As String() = MESDIR(4).Split("-"c)
                If Date.Now >= New DateTime(date_expira(2), date_expira(1), date_expira(0), MESDIR(5), MESDIR(6), 0) Then
                    MESDIR = Nothing
                End If
            End If
        End If

        If MESDIR Is Nothing Then
            MessageDirShort = Nothing
            TechAssist.LabelAccueilMDDDe.Text = ""
            TechAssist.LabelAccueilMDDDate.Text = ""
            TechAssist.LabelAccueilMDDObjet.Text = ""
            TechAssist.TextAccueilMDDMessage.Clear()
            TechAssist.TextAccueilMDDMessage.Text = "Vous n'avez aucun message de la part de la direction." & vbNewLine & vbNewLine & LicCompagnie
            TechAssist.IMGAccueilDirMes.Visible = False
            TechAssist.DirMessageFlash.Enabled = False
            If Afficher = True Then
                MessageBox.Show("Vous n'avez aucun message de la part de la direction.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return
        End If

        TechAssist.LabelAccueilMDDDe.Text = MESDIR(0)
        TechAssist.LabelAccueilMDDDate.Text = MESDIR(1)
        TechAssist.LabelAccueilMDDObjet.Text = MESDIR(2)
        TechAssist.TextAccueilMDDMessage.Text = String.Join(Environment.NewLine, MESDIR, 9, CInt(MESDIR(8)))
        MessageDirShort = "De :" & vbTab & MESDIR(0) & Environment.NewLine
        MessageDirShort = MessageDirShort & "Date :" & vbTab & MESDIR(1) & Environment.NewLine
        MessageDirShort = MessageDirShort & "Objet :" & vbTab & MESDIR(2) & Environment.NewLine & Environment.NewLine
        If MESDIR(7) = True Then
            TechAssist.IMGAccueilDirMes.Visible = True
            TechAssist.DirMessageFlash.Enabled = True
            MessageDirShort = MessageDirShort & "Message IMPORTANT !" & Environment.NewLine & Environment.NewLine
        Else
            TechAssist.IMGAccueilDirMes.Visible = False
            TechAssist.DirMessageFlash.Enabled = False
        End If
        MessageDirShort = MessageDirShort & TechAssist.TextAccueilMDDMessage.Text

        'Nouveau message : différent du dernier affiché (copie dans APPDATA)
        Dim MESDIRAPPDATA As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TechAssist\MESDIR.ta"
        If Not IO.File.Exists(MESDIRAPPDATA) OrElse IO.File.ReadAllText(MESDIRAPPDATA) <> IO.File.ReadAllText(Application.StartupPath & "\System\File\MESDIR.ta") Then
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\File\MESDIR.ta", MESDIRAPPDATA, True)
            NotifyIcon.ShowBalloonTip(30000, "TechAssist", "Vous avez reçu un nouveau message !", ToolTipIcon.Info)
            TechAssist.TabMenu.SelectedTab = TechAssist.TabMenuAccueil
            Afficher = True
        End If

        If Afficher = True Then
            'Arrêté tant que MessageDirShow est ouvert (son bouton OK le relance)
            TimerMessage.Stop()
            MessageDirShow.Show()
            MessageDirShow.TextMessage.Text = MessageDirShort
            If MESDIR(7) = True Then
                MessageDirShow.TimerImportant.Enabled = True
            End If
        End If
    End Sub

End Class
