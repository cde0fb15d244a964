Partial Public Class Menue_PZ
    Inherits System.Windows.Forms.Form

End Class
