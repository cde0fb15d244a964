Partial Class Spielbrett
    Inherits System.Windows.Forms.Form

End Class
