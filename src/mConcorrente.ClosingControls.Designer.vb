Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl38 As System.Windows.Forms.Label
    Friend WithEvents lbl34 As System.Windows.Forms.Label
    Friend WithEvents lbl37 As System.Windows.Forms.Label
    Friend WithEvents t9 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf43 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf42 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf41 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf40 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf39 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl40 As System.Windows.Forms.Label
    Friend WithEvents lbl41 As System.Windows.Forms.Label
    Friend WithEvents lbl43 As System.Windows.Forms.Label
    Friend WithEvents lbl39 As System.Windows.Forms.Label
    Friend WithEvents lbl42 As System.Windows.Forms.Label
    Friend WithEvents t10 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf47 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf46 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf45 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf44 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl44 As System.Windows.Forms.Label
    Friend WithEvents lbl45 As System.Windows.Forms.Label
    Friend WithEvents lbl47 As System.Windows.Forms.Label
    Friend WithEvents lbl46 As System.Windows.Forms.Label
    Friend WithEvents t11 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf48 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl48 As System.Windows.Forms.Label
    Friend WithEvents t12 As System.Windows.Forms.TabPage
    Friend WithEvents rulerDoc As caSharp.TextRuler
    Friend WithEvents rtfDoc As caSharp.ExtendedRichTextBox
    Friend WithEvents bT0Mail As System.Windows.Forms.Button
    Friend WithEvents cmdHoje As System.Windows.Forms.Button
    Friend WithEvents lblDataPerfil As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents t0DataPerfil As System.Windows.Forms.TextBox
End Class
