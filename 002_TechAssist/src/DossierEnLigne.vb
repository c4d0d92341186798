Public Class DossierEnLigne
    Inherits System.Windows.Forms.Form
End Class
