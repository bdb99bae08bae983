<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfgContrastForm
    Inherits cfgValorForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me.nudValor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblValor
        '
        Me.lblValor.Text = "Contraste (-100 a 100):"
        '
        'nudValor
        '
        Me.nudValor.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudValor.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'cfgContrastForm
        '
        Me.Name = "cfgContrastForm"
        Me.Text = "Contraste"
        CType(Me.nudValor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
