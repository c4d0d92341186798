Public Class PassWord

    Private Sub BoutonConnecter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonConnecter.Click
        Variables.MotDePasse = TextPass1.Text
        Temp2 = "Ok"

        Me.Close()
    End Sub

    Private Sub PassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextPass1.Text = ""
        'Reste vide si la fenêtre est fermée sans Ok (annulation)
        Temp2 = ""
    End Sub

End Class
