Public Class GestionTSB
    Inherits System.Windows.Forms.Form
End Class
