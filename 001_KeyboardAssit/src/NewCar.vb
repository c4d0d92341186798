Public Class NewCar
    Inherits System.Windows.Forms.Form
End Class
