Partial Class mClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuContextSelAllText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintImagens As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnPastPic As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtPath As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents recNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents totTips As System.Windows.Forms.TextBox
    Private WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cboFontName As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cboFontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents t8 As System.Windows.Forms.TabPage
    Friend WithEvents myGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents contarMatch As System.Windows.Forms.Button
    Friend WithEvents substituirTudo As System.Windows.Forms.Button
    Friend WithEvents Substituir As System.Windows.Forms.Button
    Friend WithEvents Adiante As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents yesPalavraInteira As System.Windows.Forms.CheckBox
    Friend WithEvents yesDiferenciar As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboTxtSubstitui As System.Windows.Forms.ComboBox
    Friend WithEvents cboTxtEncontrar As System.Windows.Forms.ComboBox
    Friend WithEvents rulerDoc As caSharp.TextRuler
    Friend WithEvents rtfDoc As caSharp.ExtendedRichTextBox
    Friend WithEvents t7 As System.Windows.Forms.TabPage
    Friend WithEvents t7DataAtividade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Rtf42 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf41 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf40 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf39 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf38 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf37 As caSharp.ExtendedRichTextBox
    Friend WithEvents t7CAE As System.Windows.Forms.TextBox
    Friend WithEvents t7numEmpregados As System.Windows.Forms.TextBox
    Friend WithEvents t7AreaAtividade As System.Windows.Forms.TextBox
    Friend WithEvents t7capitalSocial As System.Windows.Forms.TextBox
    Friend WithEvents lbl42 As System.Windows.Forms.Label
    Friend WithEvents lbl41 As System.Windows.Forms.Label
End Class
