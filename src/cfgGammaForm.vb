Public Class cfgGammaForm
    Inherits System.Windows.Forms.Form

End Class
