' Builds a plain-text email from the name, subject and message boxes and sends it over SMTP to
' MessageDirEmailContact, with the form title naming MessageDirNomContact. While the blocking send
' runs, UnMoment is shown. Success or failure is reported in a message box, and every way of
' closing re-enables TechAssist.
Imports System.Net.Mail

Public Class ContactDir

    Private Sub ContactDir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Contacter " & MessageDirNomContact
    End Sub

    Private Sub BoutonEnvoyé_Click(sender As Object, e As EventArgs) Handles BoutonEnvoyé.Click
        ' Text of only spaces counts as filled, since each box is only compared against "".
        If TextNom.Text <> "" And TextMessage.Text <> "" And TextObjet.Text <> "" Then
            UnMoment.Show()
            UnMoment.Focus()
            ' Refresh paints UnMoment now, because Send blocks the UI thread until the SMTP
            ' exchange ends.
            UnMoment.Refresh()

            Dim mailServer As SmtpClient = New SmtpClient("mail.contact.example")
            Dim mailMessage As MailMessage = New MailMessage
            Try
                mailServer.UseDefaultCredentials = False
                mailServer.Credentials = New System.Net.NetworkCredential("support@contact.example", "YOUR_SMTP_PASSWORD")
                mailServer.Port = 26
                mailServer.EnableSsl = True
                mailMessage.From = New MailAddress("support@contact.example", "TechAssist - " & TextNom.Text)
                ' A malformed or empty address throws here and lands in the Catch.
                mailMessage.To.Add(MessageDirEmailContact)
                mailMessage.Subject = TextObjet.Text
                mailMessage.IsBodyHtml = False
                mailMessage.Body = "De : " & TextNom.Text & System.Environment.NewLine & "Objet : " & TextObjet.Text & System.Environment.NewLine & System.Environment.NewLine & TextMessage.Text & System.Environment.NewLine & System.Environment.NewLine & "Envoyé depuis TechAssist par Studio Exemple"
                mailServer.Send(mailMessage)

                UnMoment.Close()
                MessageBox.Show("Le message à été envoyé.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TechAssist.Enabled = True
                TechAssist.Focus()
                Me.Close()

            Catch ex As Exception
                ' The form stays open with the user's text kept, so the send can be retried.
                UnMoment.Close()
                Me.Focus()
                MessageBox.Show("L'envoie de la demmande a échoué !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Runs on both success and failure, so the message and client are always released.
                mailMessage.Dispose()
                mailServer.Dispose()
            End Try
        Else
            MessageBox.Show("Remplissez toutes les cases s'il vous plais !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ContactDir_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including Me.Close after a successful send and a user cancel.
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub
End Class
