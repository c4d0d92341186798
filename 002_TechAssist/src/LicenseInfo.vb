' Shows license details stored under the current user's registry key and lets the user request a
' renewal. On load it fills the user, company, four-part key and remaining-days fields, then
' disables the renewal button for an evaluation license or when a request is already recorded. The
' renewal click sends a plain-text email, writes a marker file holding "1", uploads it through
' UpFichier to a path built from company and key, deletes the local copy and sets LicRenew.
' Closing re-enables and focuses the TechAssist form.
Imports System.IO
Imports System.Net.Mail

Public Class LicenseInfo
    Private Sub LicenseInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim reg As Object

        reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Utilisateur", Nothing)
        ' Concatenating with a leading space turns a missing registry value (Nothing) into a
        ' single space instead of failing.
        Me.TextUser.Text = " " & reg

        reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Compagnie", Nothing)
        Me.TextCompagnie.Text = " " & reg

        reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RenneVan Productions\TechAssist", "Clef", Nothing)

        Dim separateur As String() = {"-"}
        ' The key is split on each dash, so "AB-CD-EF-GH" gives four parts; a key with fewer than
        ' three dashes makes the indexing below throw.
        Dim resultString As String() = reg.Split(separateur, StringSplitOptions.None)

        Me.TextKey1.Text = resultString(0)
        Me.TextKey2.Text = resultString(1)
        Me.TextKey3.Text = resultString(2)
        Me.TextKey4.Text = resultString(3)


        ' Any value of 1 or less takes the singular wording, while 5 gives " 5 jours restant".
        If LicExpiration > 1 Then

            Me.TextExp.Text = " " & LicExpiration & " jours restant"
        Else

            Me.TextExp.Text = " " & LicExpiration & " jour restant"
        End If


        If LicNom = "Évaluation" Then

            Me.BoutonRenew.Enabled = False
            Me.BoutonRenew.Text = "Impossible de renouveller une license d'évaluation"
        End If
        ' This is checked after the evaluation test, so the "request sent" text wins when both
        ' apply.
        If LicRenew = 1 Then

            Me.BoutonRenew.Enabled = False
            Me.BoutonRenew.Text = "Demande de renouvellement envoyé"
        End If


    End Sub
    Private Sub LicenseInfo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Gives control back to the main form when this one closes.
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub

    Private Sub BoutonRenew_Click(sender As Object, e As EventArgs) Handles BoutonRenew.Click

        UnMoment.Show()
        UnMoment.Focus()
        ' Refresh paints the wait form before the synchronous Send blocks the UI thread.
        UnMoment.Refresh()

        Try

            Dim SmtpServer As New SmtpClient("mail.teteproductions.ca")
            Dim mailToSend As New MailMessage()


            ' Set mail server Credential
            SmtpServer.UseDefaultCredentials = False
            SmtpServer.Credentials = New Net.NetworkCredential("techassistapp@teteproductions.ca", "YOUR_SMTP_PASSWORD")

            ' Set Port
            SmtpServer.Port = 26

            ' Set SSL
            SmtpServer.EnableSsl = True


            ' Set mail to send

            mailToSend = New MailMessage()
            mailToSend.From = New MailAddress("techassistapp@teteproductions.ca", "RenneVan Productions")
            mailToSend.To.Add("techassist@teteproductions.ca")
            mailToSend.Subject = "RENOUVELLEMENT DE LICENSE"
            mailToSend.IsBodyHtml = False

            mailToSend.Body = "De : " & LicNom & Environment.NewLine & "Compagnie : " & LicCompagnie & Environment.NewLine & "License : " & LicClef & Environment.NewLine & "Objet : DEMMANDE DE RENOUVELLEMENT DE LICENSE" & Environment.NewLine & Environment.NewLine & "Envoyé depuis TechAssist par RenneVan Productions"

            'Finally send the mail
            SmtpServer.Send(mailToSend)


            ' The marker is written only after Send succeeds; a failure in sending, writing or
            ' uploading jumps to Catch and leaves the button enabled for a retry.
            Dim objCreateTextFile As StreamWriter = New StreamWriter(Application.StartupPath & "\System\TEMP\LICRN.ta")
            objCreateTextFile.WriteLine("1")
            objCreateTextFile.Close()
            objCreateTextFile = Nothing
            Call UpFichier(Application.StartupPath & "\System\TEMP\LICRN.ta", "ftp://teteproductions.ca/License/" & LicCompagnie & "/" & LicClef & "/LICRN.ta")
            File.Delete(Application.StartupPath & "\System\TEMP\LICRN.ta")
            ' Load compares this value with 1, so reopening the form keeps the button disabled.
            LicRenew = "1"

            UnMoment.Close()

            MessageBox.Show("La demande de renouvellement de la license à été envoyé.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.BoutonRenew.Enabled = False
            Me.BoutonRenew.Text = "Demande de renouvellement envoyé"

        Catch ex As Exception

            UnMoment.Close()
            Me.Focus()

            MessageBox.Show("L'envoie de la demande a échoué ! Réessayer plus tard S.V.P…", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
