Partial Class PersonligMenyF
    Inherits System.Windows.Forms.Form

End Class
