Partial Class mClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl40 As Label
    Friend WithEvents lbl39 As Label
    Friend WithEvents lbl38 As Label
    Friend WithEvents lbl37 As Label
    Friend WithEvents lblCAE As Label
    Friend WithEvents lblNbrEmpregados As Label
    Friend WithEvents lblAreaAtividade As Label
    Friend WithEvents lblcapitalSocial As Label
    Friend WithEvents lblInicioAtividade As Label
    Friend WithEvents t6 As TabPage
    Friend WithEvents Rtf36 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf35 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf34 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf33 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf32 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf31 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf30 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl36 As Label
    Friend WithEvents lbl35 As Label
    Friend WithEvents lbl34 As Label
    Friend WithEvents lbl32 As Label
    Friend WithEvents lbl31 As Label
    Friend WithEvents lbl33 As Label
    Friend WithEvents lbl30 As Label
    Friend WithEvents t5 As TabPage
    Friend WithEvents Rtf29 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf28 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf27 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf26 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf25 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf24 As caSharp.ExtendedRichTextBox
End Class
