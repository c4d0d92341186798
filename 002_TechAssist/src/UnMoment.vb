Public Class UnMoment

    Private Sub UnMoment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Image.FromFile locks TAFull.ta until disposed; a missing file throws here.
        IMGLogo.Image = Image.FromFile(Application.StartupPath & ("\System\IMG\TAFull.ta"))


    End Sub


End Class
