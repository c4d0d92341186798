Public Class DossierEnLigneMod
    Inherits System.Windows.Forms.Form
    Public WithEvents TextNote As New TextBox
End Class
