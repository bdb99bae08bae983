<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfgGammaForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblVermelho = New System.Windows.Forms.Label()
        Me.nudVermelho = New System.Windows.Forms.NumericUpDown()
        Me.lblVerde = New System.Windows.Forms.Label()
        Me.nudVerde = New System.Windows.Forms.NumericUpDown()
        Me.lblAzul = New System.Windows.Forms.Label()
        Me.nudAzul = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.nudVermelho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVerde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAzul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblVermelho
        '
        Me.lblVermelho.AutoSize = True
        Me.lblVermelho.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVermelho.Location = New System.Drawing.Point(12, 18)
        Me.lblVermelho.Name = "lblVermelho"
        Me.lblVermelho.Size = New System.Drawing.Size(60, 13)
        Me.lblVermelho.TabIndex = 0
        Me.lblVermelho.Text = "Vermelho:"
        '
        'nudVermelho
        '
        Me.nudVermelho.DecimalPlaces = 1
        Me.nudVermelho.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudVermelho.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVermelho.Location = New System.Drawing.Point(130, 15)
        Me.nudVermelho.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudVermelho.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVermelho.Name = "nudVermelho"
        Me.nudVermelho.Size = New System.Drawing.Size(70, 21)
        Me.nudVermelho.TabIndex = 1
        Me.nudVermelho.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblVerde
        '
        Me.lblVerde.AutoSize = True
        Me.lblVerde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerde.Location = New System.Drawing.Point(12, 46)
        Me.lblVerde.Name = "lblVerde"
        Me.lblVerde.Size = New System.Drawing.Size(60, 13)
        Me.lblVerde.TabIndex = 2
        Me.lblVerde.Text = "Verde:"
        '
        'nudVerde
        '
        Me.nudVerde.DecimalPlaces = 1
        Me.nudVerde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudVerde.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVerde.Location = New System.Drawing.Point(130, 43)
        Me.nudVerde.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudVerde.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVerde.Name = "nudVerde"
        Me.nudVerde.Size = New System.Drawing.Size(70, 21)
        Me.nudVerde.TabIndex = 3
        Me.nudVerde.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAzul
        '
        Me.lblAzul.AutoSize = True
        Me.lblAzul.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAzul.Location = New System.Drawing.Point(12, 74)
        Me.lblAzul.Name = "lblAzul"
        Me.lblAzul.Size = New System.Drawing.Size(60, 13)
        Me.lblAzul.TabIndex = 4
        Me.lblAzul.Text = "Azul:"
        '
        'nudAzul
        '
        Me.nudAzul.DecimalPlaces = 1
        Me.nudAzul.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAzul.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudAzul.Location = New System.Drawing.Point(130, 71)
        Me.nudAzul.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudAzul.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudAzul.Name = "nudAzul"
        Me.nudAzul.Size = New System.Drawing.Size(70, 21)
        Me.nudAzul.TabIndex = 5
        Me.nudAzul.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(30, 108)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 27)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(120, 108)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 27)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancelar"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cfgGammaForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(234, 147)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.nudAzul)
        Me.Controls.Add(Me.lblAzul)
        Me.Controls.Add(Me.nudVerde)
        Me.Controls.Add(Me.lblVerde)
        Me.Controls.Add(Me.nudVermelho)
        Me.Controls.Add(Me.lblVermelho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cfgGammaForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gama"
        CType(Me.nudVermelho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVerde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAzul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVermelho As System.Windows.Forms.Label
    Friend WithEvents nudVermelho As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVerde As System.Windows.Forms.Label
    Friend WithEvents nudVerde As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAzul As System.Windows.Forms.Label
    Friend WithEvents nudAzul As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
