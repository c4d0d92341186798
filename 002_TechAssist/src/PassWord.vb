Public Class PassWord

    Private Sub BoutonConnecter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonConnecter.Click
        Variables.MotDePasse = TextPass1.Text

        Me.Close()
    End Sub

    Private Sub PassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextPass1.Text = ""
    End Sub

End Class
