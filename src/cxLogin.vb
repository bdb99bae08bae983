Public Class cxLogin
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtfTmp As caSharp.ExtendedRichTextBox

End Class
