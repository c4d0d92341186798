' Sends a support request by email from a contact form. The click handler checks that all five
' fields are filled, shows the UnMoment form as a wait notice, and builds a plain-text message
' from the fields. It then sends the message over SMTP with SSL. On success it closes the wait
' form, brings back TechAssist and closes itself; on any exception it closes the wait form and
' shows an error, leaving the typed input in place. Loading prefills the company field from
' LicCompagnie, and closing re-enables TechAssist.
Imports System.Net.Mail

Public Class Contact

    Private Sub BoutonEnvoyé_Click(sender As Object, e As EventArgs) Handles BoutonEnvoyé.Click
        ' And evaluates every comparison; one empty field is enough to reach the warning branch
        ' without sending anything.
        If TextNom.Text <> "" And TextCompagnie.Text <> "" And TextExpéditeur.Text <> "" And TextMessage.Text <> "" And ComboObjet.Text <> "" Then
            UnMoment.Show()
            UnMoment.Focus()
            ' Refresh paints the wait form now, since Send blocks the UI thread until the server
            ' answers or fails.
            UnMoment.Refresh()

            Try
                Dim SmtpServeurs As New SmtpClient("mail.helpdesk.example")
                Dim Email As New MailMessage()

                SmtpServeurs.UseDefaultCredentials = False
                SmtpServeurs.Credentials = New Net.NetworkCredential("app@helpdesk.example", "YOUR_SMTP_PASSWORD")
                SmtpServeurs.Port = 26
                SmtpServeurs.EnableSsl = True
                ' Replaces the message created above with a fresh one before any field is set.
                Email = New MailMessage()

                ' The sender address is fixed; only the display name carries the user's name, and
                ' the user's own address goes into the body.
                Email.From = New MailAddress("app@helpdesk.example", "TechAssist - " & TextNom.Text)
                Email.To.Add("support@helpdesk.example")
                Email.Subject = ComboObjet.Text

                Email.IsBodyHtml = False

                Email.Body = "De : " & TextNom.Text & System.Environment.NewLine &
                             "Compagnie : " & TextCompagnie.Text & System.Environment.NewLine &
                             "E-Mail : " & TextExpéditeur.Text & System.Environment.NewLine &
                             "Objet : " & ComboObjet.Text & System.Environment.NewLine & System.Environment.NewLine &
                             TextMessage.Text & System.Environment.NewLine & System.Environment.NewLine &
                             "Envoyé depuis TechAssist par Studio Exemple"

                SmtpServeurs.Send(Email)

                UnMoment.Close()

                MessageBox.Show("Le message à été envoyé. Merci de nous aider à fournir la meilleur expérience avec TechAssist.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TechAssist.Enabled = True
                TechAssist.Focus()
                ' Closing raises FormClosing, which enables and focuses TechAssist again.
                Me.Close()
            Catch ex As Exception
                UnMoment.Close()
                Me.Focus()
                MessageBox.Show("L'envoie de la demmande a échoué !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Remplissez toutes les cases s'il vous plais !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub Contact_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub

    Private Sub Contact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextCompagnie.Text = LicCompagnie
    End Sub
End Class
