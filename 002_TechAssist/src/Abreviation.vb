Public Class Abreviation
    Inherits System.Windows.Forms.Form
End Class
