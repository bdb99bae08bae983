<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class menuInicial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menuInicial))
        Me.CheckFrmIni = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdContatos = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdDocs = New System.Windows.Forms.Button()
        Me.cmdCifs = New System.Windows.Forms.Button()
        Me.cmdMarketing = New System.Windows.Forms.Button()
        Me.cmdClientes = New System.Windows.Forms.Button()
        Me.cmdIlus = New System.Windows.Forms.Button()
        Me.cmdColecoes = New System.Windows.Forms.Button()
        Me.cmdAbre = New System.Windows.Forms.Button()
        Me.cmdExp = New System.Windows.Forms.Button()
        Me.cmdLic = New System.Windows.Forms.Button()
        Me.cmdAlteraPsw = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdFechar = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckFrmIni
        '
        Me.CheckFrmIni.BackColor = System.Drawing.Color.Beige
        Me.CheckFrmIni.Checked = True
        Me.CheckFrmIni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFrmIni.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckFrmIni.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckFrmIni.Location = New System.Drawing.Point(257, 208)
        Me.CheckFrmIni.Name = "CheckFrmIni"
        Me.CheckFrmIni.Size = New System.Drawing.Size(254, 17)
        Me.CheckFrmIni.TabIndex = 13
        Me.CheckFrmIni.Text = "Abrir Menu ao iniciar a Base de Dados."
        Me.CheckFrmIni.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Beige
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(503, 224)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'cmdContatos
        '
        Me.cmdContatos.AutoSize = True
        Me.cmdContatos.BackColor = System.Drawing.Color.Beige
        Me.cmdContatos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdContatos.Image = CType(resources.GetObject("cmdContatos.Image"), System.Drawing.Image)
        Me.cmdContatos.Location = New System.Drawing.Point(24, 56)
        Me.cmdContatos.Name = "cmdContatos"
        Me.cmdContatos.Size = New System.Drawing.Size(70, 70)
        Me.cmdContatos.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.cmdContatos, "Contatos ")
        Me.cmdContatos.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Beige
        Me.Label1.Font = New System.Drawing.Font("Impact", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 29)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "DalvoVex - Módulos"
        '
        'cmdDocs
        '
        Me.cmdDocs.BackColor = System.Drawing.Color.Beige
        Me.cmdDocs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDocs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDocs.Image = CType(resources.GetObject("cmdDocs.Image"), System.Drawing.Image)
        Me.cmdDocs.Location = New System.Drawing.Point(105, 56)
        Me.cmdDocs.Name = "cmdDocs"
        Me.cmdDocs.Size = New System.Drawing.Size(70, 70)
        Me.cmdDocs.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.cmdDocs, "Documentos ")
        Me.cmdDocs.UseVisualStyleBackColor = False
        '
        'cmdCifs
        '
        Me.cmdCifs.AutoSize = True
        Me.cmdCifs.BackColor = System.Drawing.Color.Beige
        Me.cmdCifs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCifs.Image = CType(resources.GetObject("cmdCifs.Image"), System.Drawing.Image)
        Me.cmdCifs.Location = New System.Drawing.Point(186, 56)
        Me.cmdCifs.Name = "cmdCifs"
        Me.cmdCifs.Size = New System.Drawing.Size(70, 70)
        Me.cmdCifs.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cmdCifs, "Cifrados ")
        Me.cmdCifs.UseVisualStyleBackColor = False
        '
        'cmdMarketing
        '
        Me.cmdMarketing.AutoSize = True
        Me.cmdMarketing.BackColor = System.Drawing.Color.Beige
        Me.cmdMarketing.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMarketing.Image = CType(resources.GetObject("cmdMarketing.Image"), System.Drawing.Image)
        Me.cmdMarketing.Location = New System.Drawing.Point(267, 56)
        Me.cmdMarketing.Name = "cmdMarketing"
        Me.cmdMarketing.Size = New System.Drawing.Size(70, 70)
        Me.cmdMarketing.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.cmdMarketing, "Concorrentes ")
        Me.cmdMarketing.UseVisualStyleBackColor = False
        '
        'cmdClientes
        '
        Me.cmdClientes.AutoSize = True
        Me.cmdClientes.BackColor = System.Drawing.Color.Beige
        Me.cmdClientes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClientes.Image = CType(resources.GetObject("cmdClientes.Image"), System.Drawing.Image)
        Me.cmdClientes.Location = New System.Drawing.Point(348, 56)
        Me.cmdClientes.Name = "cmdClientes"
        Me.cmdClientes.Size = New System.Drawing.Size(70, 70)
        Me.cmdClientes.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.cmdClientes, "Clientes ")
        Me.cmdClientes.UseVisualStyleBackColor = False
        '
        'cmdIlus
        '
        Me.cmdIlus.AutoSize = True
        Me.cmdIlus.BackColor = System.Drawing.Color.Beige
        Me.cmdIlus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIlus.Image = CType(resources.GetObject("cmdIlus.Image"), System.Drawing.Image)
        Me.cmdIlus.Location = New System.Drawing.Point(429, 56)
        Me.cmdIlus.Name = "cmdIlus"
        Me.cmdIlus.Size = New System.Drawing.Size(70, 70)
        Me.cmdIlus.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.cmdIlus, "Ilustrados")
        Me.cmdIlus.UseVisualStyleBackColor = False
        '
        'cmdColecoes
        '
        Me.cmdColecoes.AutoSize = True
        Me.cmdColecoes.BackColor = System.Drawing.Color.Beige
        Me.cmdColecoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdColecoes.Image = CType(resources.GetObject("cmdColecoes.Image"), System.Drawing.Image)
        Me.cmdColecoes.Location = New System.Drawing.Point(24, 132)
        Me.cmdColecoes.Name = "cmdColecoes"
        Me.cmdColecoes.Size = New System.Drawing.Size(70, 70)
        Me.cmdColecoes.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.cmdColecoes, "Coleções ")
        Me.cmdColecoes.UseVisualStyleBackColor = False
        '
        'cmdAbre
        '
        Me.cmdAbre.AutoSize = True
        Me.cmdAbre.BackColor = System.Drawing.Color.Beige
        Me.cmdAbre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAbre.Image = CType(resources.GetObject("cmdAbre.Image"), System.Drawing.Image)
        Me.cmdAbre.Location = New System.Drawing.Point(105, 132)
        Me.cmdAbre.Name = "cmdAbre"
        Me.cmdAbre.Size = New System.Drawing.Size(70, 70)
        Me.cmdAbre.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.cmdAbre, "Abreviaturas ")
        Me.cmdAbre.UseVisualStyleBackColor = False
        '
        'cmdExp
        '
        Me.cmdExp.AutoSize = True
        Me.cmdExp.BackColor = System.Drawing.Color.Beige
        Me.cmdExp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExp.Image = CType(resources.GetObject("cmdExp.Image"), System.Drawing.Image)
        Me.cmdExp.Location = New System.Drawing.Point(186, 132)
        Me.cmdExp.Name = "cmdExp"
        Me.cmdExp.Size = New System.Drawing.Size(70, 70)
        Me.cmdExp.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.cmdExp, "Expressões ")
        Me.cmdExp.UseVisualStyleBackColor = False
        '
        'cmdLic
        '
        Me.cmdLic.AutoSize = True
        Me.cmdLic.BackColor = System.Drawing.Color.Beige
        Me.cmdLic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLic.Image = CType(resources.GetObject("cmdLic.Image"), System.Drawing.Image)
        Me.cmdLic.Location = New System.Drawing.Point(267, 132)
        Me.cmdLic.Name = "cmdLic"
        Me.cmdLic.Size = New System.Drawing.Size(70, 70)
        Me.cmdLic.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.cmdLic, "Licença ")
        Me.cmdLic.UseVisualStyleBackColor = False
        '
        'cmdAlteraPsw
        '
        Me.cmdAlteraPsw.AutoSize = True
        Me.cmdAlteraPsw.BackColor = System.Drawing.Color.Beige
        Me.cmdAlteraPsw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAlteraPsw.Image = CType(resources.GetObject("cmdAlteraPsw.Image"), System.Drawing.Image)
        Me.cmdAlteraPsw.Location = New System.Drawing.Point(348, 132)
        Me.cmdAlteraPsw.Name = "cmdAlteraPsw"
        Me.cmdAlteraPsw.Size = New System.Drawing.Size(70, 70)
        Me.cmdAlteraPsw.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.cmdAlteraPsw, "Alterar Password")
        Me.cmdAlteraPsw.UseVisualStyleBackColor = False
        '
        'cmdFechar
        '
        Me.cmdFechar.AutoSize = True
        Me.cmdFechar.BackColor = System.Drawing.Color.Beige
        Me.cmdFechar.Location = New System.Drawing.Point(429, 179)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(70, 23)
        Me.cmdFechar.TabIndex = 42
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.UseVisualStyleBackColor = False
        '
        'menuInicial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.cmdAlteraPsw)
        Me.Controls.Add(Me.cmdLic)
        Me.Controls.Add(Me.cmdExp)
        Me.Controls.Add(Me.cmdAbre)
        Me.Controls.Add(Me.cmdColecoes)
        Me.Controls.Add(Me.cmdIlus)
        Me.Controls.Add(Me.cmdClientes)
        Me.Controls.Add(Me.cmdMarketing)
        Me.Controls.Add(Me.cmdCifs)
        Me.Controls.Add(Me.cmdDocs)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdContatos)
        Me.Controls.Add(Me.CheckFrmIni)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(7, 7)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "menuInicial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menu Inicial"
        Me.ToolTip1.SetToolTip(Me, "Menu Inicial")
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckFrmIni As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents cmdContatos As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdDocs As Button
    Friend WithEvents cmdCifs As Button
    Friend WithEvents cmdMarketing As Button
    Friend WithEvents cmdClientes As Button
    Friend WithEvents cmdIlus As Button
    Friend WithEvents cmdColecoes As Button
    Friend WithEvents cmdAbre As Button
    Friend WithEvents cmdExp As Button
    Friend WithEvents cmdLic As Button
    Friend WithEvents cmdAlteraPsw As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdFechar As Button
End Class
