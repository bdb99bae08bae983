Public Class cfgBrightnessForm
    Inherits System.Windows.Forms.Form

End Class
