' Collects a license request from four text fields and emails it to support over SMTP. The send
' button checks the fields, shows the UnMoment form while sending, and reports success or failure.
' After a successful send it closes this form, which runs the closing handler below. That handler
' shows LicenseEnr unless Temp2 equals "License".
Imports System.ComponentModel
Imports System.Net.Mail

Public Class LicenseDem
#Region "Controlles avant fermeture"
    Private Sub BoutonEnvoyé_Click(sender As Object, e As EventArgs) Handles BoutonEnvoyé.Click
        ' All four fields must be non-empty. Text made only of spaces still counts as filled.
        If TextNom.Text <> "" And TextCompagnie.Text <> "" And TextExpéditeur.Text <> "" And TextMessage.Text <> "" Then
            UnMoment.Show()
            UnMoment.Focus()
            ' Refresh paints UnMoment now, because the blocking Send call below keeps the UI
            ' thread busy until it returns.
            UnMoment.Refresh()
            Try
                'Envoie du courriel
                Dim SmtpMail As New SmtpClient("mail.sample-studio.example")
                Dim MailMsg As New MailMessage()

                SmtpMail.UseDefaultCredentials = False
                SmtpMail.Credentials = New System.Net.NetworkCredential("app@sample-studio.example", "<SMTP_PASSWORD>")

                SmtpMail.Port = 26
                SmtpMail.EnableSsl = True

                MailMsg = New MailMessage
                MailMsg.From = New MailAddress("app@sample-studio.example", "Sample Studio")
                MailMsg.To.Add("support@sample-studio.example")
                MailMsg.Subject = "Demmande de license"
                MailMsg.IsBodyHtml = False
                MailMsg.Body = "Demmande de license de : " & TextNom.Text & Environment.NewLine &
                               "Pour la compagnie : " & TextCompagnie.Text & Environment.NewLine &
                               "Adresse de messagerie : " & TextExpéditeur.Text & Environment.NewLine & Environment.NewLine &
                               TextMessage.Text & Environment.NewLine & Environment.NewLine &
                               "Envoyé depuis TechAssist par Sample Studio"

                ' Any failure from here down to the Close call jumps to the Catch block.
                SmtpMail.Send(MailMsg)

                'Envoie des info
                UnMoment.Close()
                Me.Focus()

                MessageBox.Show("La demmande à été envoyé. Nous allons vous contacter par l'adresse de messagerie fournie dans les plus bref délais !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                ' On failure this form stays open with its entered text, so the user can send
                ' again.
                UnMoment.Close()
                Me.Focus()

                MessageBox.Show("L'envoie de la demmande a échoué !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Remplissez toutes les cases s'il vous plais !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
#End Region
#Region "Retour à la page principale ou vers l'enregistrement"
    Private Sub LicenseDem_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, whether after a successful send or when the user dismisses the
        ' form.
        If Temp2 <> "License" Then
            LicenseEnr.Show()
        End If
    End Sub
#End Region
End Class
