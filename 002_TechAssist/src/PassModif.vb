Imports System.IO

''' <summary>
''' Lets the user replace the stored password: when both entries match, the text is written to a
''' file under the startup folder, then this form closes and PassLogin is re-enabled and focused; a
''' mismatch only clears both boxes.
''' </summary>
Public Class PassModif

    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        Me.Close()
        PassLogin.Enabled = True
        PassLogin.Focus()
    End Sub

    Private Sub BoutonChange_Click(sender As Object, e As EventArgs) Handles BoutonChange.Click
        If (TextPass1.Text = TextPass2.Text) Then
            ' Opening with a bare path overwrites the file, so only the new password line remains.
            Dim sw As New StreamWriter(Application.StartupPath & "\System\FILE\TECHASSIST.ta")
            sw.WriteLine(TextPass1.Text)
            sw.Close()

            MessageBox.Show("Le mot de passe a été changé !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            PassLogin.Enabled = True
            TechAssist.Focus()
            PassLogin.Focus()
        Else
            MessageBox.Show("Les mots de passe ne sont pas identique !", "TechAssist", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextPass1.Clear()
            TextPass2.Clear()
        End If
    End Sub

End Class
