Public Class UnMoment

    Private Sub UnMoment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Image.FromStream locks TAFull.ta until disposed; a missing file throws here.
        IMGLogo.Image = Image.FromStream(IO.File.OpenRead(Application.StartupPath & ("\System\IMG\TAFull.ta")))


    End Sub


End Class
