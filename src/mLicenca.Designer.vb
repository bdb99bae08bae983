<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mLicenca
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mLicenca))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txChaveAtivacao = New System.Windows.Forms.TextBox()
        Me.txNotas = New System.Windows.Forms.TextBox()
        Me.lblAtiva = New System.Windows.Forms.Label()
        Me.driveSelected = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.eMailOffice = New System.Windows.Forms.LinkLabel()
        Me.eOffice = New System.Windows.Forms.Label()
        Me.lblDrive = New System.Windows.Forms.Label()
        Me.bPedidoLic = New System.Windows.Forms.Button()
        Me.bValidarLic = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(416, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Antes de pedir uma licença, leia o documento Ajuda!"
        '
        'txChaveAtivacao
        '
        Me.txChaveAtivacao.BackColor = System.Drawing.SystemColors.Window
        Me.txChaveAtivacao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txChaveAtivacao.Location = New System.Drawing.Point(154, 156)
        Me.txChaveAtivacao.MaxLength = 26
        Me.txChaveAtivacao.Name = "txChaveAtivacao"
        Me.txChaveAtivacao.Size = New System.Drawing.Size(330, 23)
        Me.txChaveAtivacao.TabIndex = 1
        '
        'txNotas
        '
        Me.txNotas.BackColor = System.Drawing.SystemColors.Window
        Me.txNotas.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNotas.Location = New System.Drawing.Point(15, 34)
        Me.txNotas.MaxLength = 500
        Me.txNotas.Multiline = True
        Me.txNotas.Name = "txNotas"
        Me.txNotas.ReadOnly = True
        Me.txNotas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txNotas.Size = New System.Drawing.Size(469, 116)
        Me.txNotas.TabIndex = 0
        '
        'lblAtiva
        '
        Me.lblAtiva.AutoSize = True
        Me.lblAtiva.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtiva.Location = New System.Drawing.Point(21, 160)
        Me.lblAtiva.Name = "lblAtiva"
        Me.lblAtiva.Size = New System.Drawing.Size(133, 15)
        Me.lblAtiva.TabIndex = 21
        Me.lblAtiva.Text = "Chave da ativação:"
        '
        'driveSelected
        '
        Me.driveSelected.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.driveSelected.FormattingEnabled = True
        Me.driveSelected.Location = New System.Drawing.Point(192, 185)
        Me.driveSelected.Name = "driveSelected"
        Me.driveSelected.Size = New System.Drawing.Size(142, 21)
        Me.driveSelected.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Image = My.Resources.Resources.flash_disk_icon
        Me.Label3.Location = New System.Drawing.Point(15, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 30)
        Me.Label3.TabIndex = 24
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.eMailOffice)
        Me.GroupBox1.Controls.Add(Me.eOffice)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 35)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enviar parâmetros para"
        '
        'eMailOffice
        '
        Me.eMailOffice.AutoSize = True
        Me.eMailOffice.Location = New System.Drawing.Point(150, 15)
        Me.eMailOffice.Name = "eMailOffice"
        Me.eMailOffice.Size = New System.Drawing.Size(189, 15)
        Me.eMailOffice.TabIndex = 6
        Me.eMailOffice.TabStop = True
        Me.eMailOffice.Text = "licencas@suporte.example"
        '
        'eOffice
        '
        Me.eOffice.AutoSize = True
        Me.eOffice.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eOffice.Location = New System.Drawing.Point(101, 16)
        Me.eOffice.Name = "eOffice"
        Me.eOffice.Size = New System.Drawing.Size(56, 15)
        Me.eOffice.TabIndex = 12
        Me.eOffice.Text = "Office:"
        '
        'lblDrive
        '
        Me.lblDrive.AutoSize = True
        Me.lblDrive.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrive.Location = New System.Drawing.Point(73, 188)
        Me.lblDrive.Name = "lblDrive"
        Me.lblDrive.Size = New System.Drawing.Size(119, 15)
        Me.lblDrive.TabIndex = 25
        Me.lblDrive.Text = "Selecione Disco:"
        '
        'bPedidoLic
        '
        Me.bPedidoLic.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPedidoLic.Location = New System.Drawing.Point(340, 184)
        Me.bPedidoLic.Name = "bPedidoLic"
        Me.bPedidoLic.Size = New System.Drawing.Size(72, 23)
        Me.bPedidoLic.TabIndex = 4
        Me.bPedidoLic.Text = "Pedido"
        Me.bPedidoLic.UseVisualStyleBackColor = True
        '
        'bValidarLic
        '
        Me.bValidarLic.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bValidarLic.Location = New System.Drawing.Point(412, 184)
        Me.bValidarLic.Name = "bValidarLic"
        Me.bValidarLic.Size = New System.Drawing.Size(72, 23)
        Me.bValidarLic.TabIndex = 5
        Me.bValidarLic.Text = "Validar"
        Me.bValidarLic.UseVisualStyleBackColor = True
        '
        'mLicenca
        '
        Me.AcceptButton = Me.bValidarLic
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 248)
        Me.Controls.Add(Me.bValidarLic)
        Me.Controls.Add(Me.bPedidoLic)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblDrive)
        Me.Controls.Add(Me.driveSelected)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txChaveAtivacao)
        Me.Controls.Add(Me.txNotas)
        Me.Controls.Add(Me.lblAtiva)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(516, 291)
        Me.MinimumSize = New System.Drawing.Size(516, 291)
        Me.Name = "mLicenca"
        Me.Text = "Licença Pessoal"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txChaveAtivacao As TextBox
    Friend WithEvents txNotas As TextBox
    Friend WithEvents lblAtiva As Label
    Friend WithEvents driveSelected As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents eOffice As Label
    Friend WithEvents lblDrive As Label
    Friend WithEvents eMailOffice As LinkLabel
    Friend WithEvents bPedidoLic As Button
    Friend WithEvents bValidarLic As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
