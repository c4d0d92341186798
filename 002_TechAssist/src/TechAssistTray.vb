Public Class TechAssistTray

    Private Sub NotifyIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick, NotifyIcon.BalloonTipClicked
        TechAssist.Show()
        TechAssist.WindowState = FormWindowState.Normal
        TechAssist.Activate()
    End Sub

End Class
