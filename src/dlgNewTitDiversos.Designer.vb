<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNewTitDiversos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgNewTitDiversos))
        Me.bSalvar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNovoNome = New System.Windows.Forms.TextBox()
        Me.txtAntigoNome = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'bSalvar
        '
        Me.bSalvar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.Location = New System.Drawing.Point(238, 64)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(75, 23)
        Me.bSalvar.TabIndex = 2
        Me.bSalvar.Text = "Salvar"
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(180, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 14)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Novo nome:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Antigo nome:"
        '
        'txtNovoNome
        '
        Me.txtNovoNome.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovoNome.Location = New System.Drawing.Point(183, 28)
        Me.txtNovoNome.MaxLength = 15
        Me.txtNovoNome.Name = "txtNovoNome"
        Me.txtNovoNome.Size = New System.Drawing.Size(130, 23)
        Me.txtNovoNome.TabIndex = 0
        '
        'txtAntigoNome
        '
        Me.txtAntigoNome.BackColor = System.Drawing.SystemColors.Window
        Me.txtAntigoNome.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAntigoNome.Location = New System.Drawing.Point(12, 28)
        Me.txtAntigoNome.MaxLength = 15
        Me.txtAntigoNome.Name = "txtAntigoNome"
        Me.txtAntigoNome.ReadOnly = True
        Me.txtAntigoNome.Size = New System.Drawing.Size(130, 23)
        Me.txtAntigoNome.TabIndex = 1
        '
        'dlgNewTitDiversos
        '
        Me.AcceptButton = Me.bSalvar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 99)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNovoNome)
        Me.Controls.Add(Me.txtAntigoNome)
        Me.Controls.Add(Me.bSalvar)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(362, 138)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(362, 138)
        Me.Name = "dlgNewTitDiversos"
        Me.Text = "Alterar Nome da Coleção"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bSalvar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNovoNome As System.Windows.Forms.TextBox
    Friend WithEvents txtAntigoNome As System.Windows.Forms.TextBox
End Class
