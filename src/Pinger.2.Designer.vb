Partial Class Pinger
    Inherits System.Windows.Forms.Form

End Class
