Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    Friend WithEvents Rtf27 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf25 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf29 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf28 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf26 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf24 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl27 As System.Windows.Forms.Label
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents lbl33 As System.Windows.Forms.Label
    Friend WithEvents BoxNoServico As System.Windows.Forms.GroupBox
    Friend WithEvents Rtf30 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf31 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf32 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl32 As System.Windows.Forms.Label
    Friend WithEvents lbl31 As System.Windows.Forms.Label
    Friend WithEvents lbl30 As System.Windows.Forms.Label
    Friend WithEvents lbl26 As System.Windows.Forms.Label
    Friend WithEvents lbl24 As System.Windows.Forms.Label
    Friend WithEvents lbl29 As System.Windows.Forms.Label
    Friend WithEvents t8 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf38 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf37 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf36 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf35 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf34 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl35 As System.Windows.Forms.Label
    Friend WithEvents lbl36 As System.Windows.Forms.Label
End Class
