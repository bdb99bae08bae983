Partial Class mClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents t3LastEmpresaMorada As TextBox
    Friend WithEvents t3LastEmpresaNome As TextBox
    Friend WithEvents lbl12 As Label
    Friend WithEvents lblLastEmpresaMorada As Label
    Friend WithEvents lblLastEmpresaNome As Label
    Friend WithEvents lbl11 As Label
    Friend WithEvents t3EmpresaMorada As TextBox
    Friend WithEvents lblOldEmpresaMorada As Label
    Friend WithEvents t3EmpresaNome As TextBox
    Friend WithEvents lblOldEmpresaNome As Label
    Friend WithEvents lbl16 As Label
    Friend WithEvents lbl15 As Label
    Friend WithEvents lbl14 As Label
    Friend WithEvents lbl13 As Label
    Friend WithEvents eMentores As Label
    Friend WithEvents t2 As TabPage
    Friend WithEvents Rtf10 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf9 As caSharp.ExtendedRichTextBox
    Friend WithEvents BoxConjuge As GroupBox
    Friend WithEvents t2NasceMulher As DateTimePicker
    Friend WithEvents lblMulherNasce As Label
    Friend WithEvents t2NivelMulher As TextBox
    Friend WithEvents lblMulherNivel As Label
    Friend WithEvents t2NomeMulher As TextBox
    Friend WithEvents lblMulherNome As Label
    Friend WithEvents lbl10 As Label
    Friend WithEvents lbl9 As Label
    Friend WithEvents t1 As TabPage
    Friend WithEvents t1NomeRespo As TextBox
    Friend WithEvents t1EstadoCivil As TextBox
    Friend WithEvents t1Telef As TextBox
    Friend WithEvents t1Mora As TextBox
    Friend WithEvents t1Cargo As TextBox
    Friend WithEvents Rtf8 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf7 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf6 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf5 As caSharp.ExtendedRichTextBox
    Friend WithEvents t1Peso As TextBox
    Friend WithEvents Rtf4 As caSharp.ExtendedRichTextBox
    Friend WithEvents Rtf3 As caSharp.ExtendedRichTextBox
    Friend WithEvents t1Altura As TextBox
End Class
