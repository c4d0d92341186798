''' <summary>
''' Form whose save button runs the VerServeur check behind a wait form, and whose closing hands
''' control back to the TechAssist form.
''' </summary>
Public Class MessageTechAssist

    Private Sub BoutonCharger_Click(sender As Object, e As EventArgs) Handles BoutonCharger.Click

    End Sub

    Private Sub BoutonEnregistrer_Click(sender As Object, e As EventArgs) Handles BoutonEnregistrer.Click
        Me.Enabled = False
        UnMoment.Show()
        ' Refresh paints the wait form before the blocking server call holds the UI thread.
        UnMoment.Refresh()
        ServeurStats = VerServeur("http://serveur.example")
        ' Only a result of 2 skips the error; any other value shows it after re-enabling.
        If ServeurStats = 2 Then
            UnMoment.Close()
            Me.Enabled = True
            Me.Focus()
        Else
            UnMoment.Close()
            Me.Enabled = True
            Me.Focus()
            MessageBox.Show("Impossible d'envoyer le fichier sur le serveur. Essayez de le renvoyer plus tard !", "Message TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub MessageTechAssist_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables TechAssist whenever this form closes, whatever the send outcome.
        TechAssist.Enabled = True
        TechAssist.Focus()
    End Sub
End Class
