Partial Class ManualniRacun
    Inherits System.Windows.Forms.Form

End Class
