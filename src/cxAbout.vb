Public Class cxAbout
    Inherits System.Windows.Forms.Form

End Class
