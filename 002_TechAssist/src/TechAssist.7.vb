Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

End Class
