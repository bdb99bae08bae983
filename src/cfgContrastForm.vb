Public Class cfgContrastForm
    Inherits System.Windows.Forms.Form

End Class
