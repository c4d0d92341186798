''' <summary>
''' Collects a broken-tool report from three text boxes and a radio button, emails it as plain text
''' through an SMTP client, then hands control back to the TechAssist form. TechAssist is re-enabled
''' and refocused whenever this form closes. A waiting form, UnMoment, stays visible during the
''' blocking send and closes on success or failure.
''' </summary>
Public Class ContactDirBris

    Private Sub BoutonEnvoyé_Click(sender As Object, e As EventArgs) Handles BoutonEnvoyé.Click
        ' All three boxes must be non-empty, though text made only of spaces still passes;
        ' otherwise nothing is sent.
        If TextDe.Text <> "" And TextOutil.Text <> "" And TextDetail.Text <> "" Then
            UnMoment.Show()
            UnMoment.Focus()
            ' Refresh makes UnMoment paint before Send blocks the UI thread.
            UnMoment.Refresh()
            Dim Client As New Net.Mail.SmtpClient("smtp.tools.example")
            Dim Message As Net.Mail.MailMessage = Nothing
            Try
                Client.UseDefaultCredentials = False
                Client.Credentials = New System.Net.NetworkCredential("envoi@tools.example", "YOUR_SMTP_PASSWORD")
                Client.Port = 26
                Client.EnableSsl = True
                Message = New Net.Mail.MailMessage
                Message.From = New Net.Mail.MailAddress("envoi@tools.example", "TechAssist - " + TextDe.Text)
                Message.To.Add(MessageDirEmailContact)
                Message.Subject = "Bris de matériel"
                Message.IsBodyHtml = False
                Dim statut As String
                ' The repairable field is "Oui" only when RadioRep is checked, and "Non" in every
                ' other case.
                If RadioRep.Checked = True Then
                    statut = "Oui"
                Else
                    statut = "Non"
                End If
                Message.Body = "De : " + TextDe.Text + Environment.NewLine + "Poste : " + LicNom + Environment.NewLine + "Outil endommagé : " + TextOutil.Text + Environment.NewLine + "Réparable : " + statut + Environment.NewLine + Environment.NewLine + "Détail : " + Environment.NewLine + TextDetail.Text + Environment.NewLine + Environment.NewLine + "Envoyé depuis TechAssist par RenneVan Productions"
                Client.Send(Message)

                UnMoment.Close()
                MessageBox.Show("Le message à été envoyé.", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TechAssist.Enabled = True
                TechAssist.Focus()
                Me.Close()
            Catch ex As Exception
                UnMoment.Close()
                Me.Focus()
                MessageBox.Show("L'envoie de la demmande a échoué !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Message is still Nothing if the failure came before it was created, so it is
                ' checked before disposal.
                If Message IsNot Nothing Then Message.Dispose()
                Client.Dispose()
            End Try
        Else
            MessageBox.Show("Remplissez toutes les cases s'il vous plais !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' This runs both for Me.Close after a successful send and when the user closes the form, so
    ''' TechAssist is re-enabled either way.
    ''' </summary>
    Private Sub ContactDirBris_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub
End Class
