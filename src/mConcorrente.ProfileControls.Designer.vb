Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblNbrServosEscala As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents picCon As System.Windows.Forms.PictureBox
    Friend WithEvents lblEscritaMail As System.Windows.Forms.Label
    Friend WithEvents Rtf1 As caSharp.ExtendedRichTextBox
    Friend WithEvents t0Site As System.Windows.Forms.TextBox
    Friend WithEvents t0Mail As System.Windows.Forms.TextBox
    Friend WithEvents t0EmpresaPubPrivada As System.Windows.Forms.TextBox
    Friend WithEvents t0SubsidiariaDeQuem As System.Windows.Forms.TextBox
    Friend WithEvents t0Subsidia As System.Windows.Forms.TextBox
    Friend WithEvents bT0Site As System.Windows.Forms.Button
    Friend WithEvents lblsiteEscrita As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lblEmpresaPubPrivada As System.Windows.Forms.Label
    Friend WithEvents lblSubsidiariaDeQuem As System.Windows.Forms.Label
    Friend WithEvents lblSubsidiaIndependente As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf5 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf6 As caSharp.ExtendedRichTextBox
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents t1nbrSubsidiarias As System.Windows.Forms.TextBox
    Friend WithEvents lblNbrDeSubsidiarias As System.Windows.Forms.Label
    Friend WithEvents t1nbrEmpregaSubsidiarias As System.Windows.Forms.TextBox
    Friend WithEvents lblNbrEmpregaSubsidiarias As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents t2 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf10 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf8 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf9 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf7 As caSharp.ExtendedRichTextBox
    Friend WithEvents t2FaturacaoAno As System.Windows.Forms.TextBox
    Friend WithEvents t2LucroAno As System.Windows.Forms.TextBox
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lblDataFimAnoFiscal As System.Windows.Forms.Label
    Friend WithEvents lblLucroAno As System.Windows.Forms.Label
    Friend WithEvents lblFaturacaoAno As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents t3 As System.Windows.Forms.TabPage
    Friend WithEvents Rtf12 As caSharp.ExtendedRichTextBox
End Class
