<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cxPassWord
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cxPassWord))
        Me.cmfOk = New System.Windows.Forms.Button()
        Me.CryptTxPassWord = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmfOk
        '
        Me.cmfOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmfOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmfOk.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmfOk.Location = New System.Drawing.Point(291, 55)
        Me.cmfOk.Name = "cmfOk"
        Me.cmfOk.Size = New System.Drawing.Size(75, 23)
        Me.cmfOk.TabIndex = 1
        Me.cmfOk.Text = "Ok"
        Me.cmfOk.UseVisualStyleBackColor = True
        '
        'CryptTxPassWord
        '
        Me.CryptTxPassWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CryptTxPassWord.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CryptTxPassWord.Location = New System.Drawing.Point(12, 26)
        Me.CryptTxPassWord.MaxLength = 256
        Me.CryptTxPassWord.Name = "CryptTxPassWord"
        Me.CryptTxPassWord.Size = New System.Drawing.Size(354, 23)
        Me.CryptTxPassWord.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Escreva abaixo a senha (password):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "(Máximo de 256 caracteres.)"
        '
        'cxPassWord
        '
        Me.AcceptButton = Me.cmfOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 86)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CryptTxPassWord)
        Me.Controls.Add(Me.cmfOk)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(953, 125)
        Me.MinimumSize = New System.Drawing.Size(353, 125)
        Me.Name = "cxPassWord"
        Me.Text = "Senha criptografada"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmfOk As Button
    Friend WithEvents CryptTxPassWord As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
