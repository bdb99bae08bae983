<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAdItensAcervo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAdItensAcervo))
        Me.lblGetTit = New System.Windows.Forms.Label()
        Me.cboTips = New System.Windows.Forms.ComboBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblAdds = New System.Windows.Forms.Label()
        Me.cboSelTemaCol = New System.Windows.Forms.ComboBox()
        Me.totTits = New System.Windows.Forms.Label()
        Me.numTitInTits = New System.Windows.Forms.Label()
        Me.firstTit = New System.Windows.Forms.Button()
        Me.lastTit = New System.Windows.Forms.Button()
        Me.previousTit = New System.Windows.Forms.Button()
        Me.newTit = New System.Windows.Forms.Button()
        Me.delTit = New System.Windows.Forms.Button()
        Me.nextTit = New System.Windows.Forms.Button()
        Me.bSaveDescricao = New System.Windows.Forms.Button()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblGetTit
        '
        Me.lblGetTit.AutoSize = True
        Me.lblGetTit.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetTit.Location = New System.Drawing.Point(24, 111)
        Me.lblGetTit.Name = "lblGetTit"
        Me.lblGetTit.Size = New System.Drawing.Size(63, 14)
        Me.lblGetTit.TabIndex = 43
        Me.lblGetTit.Text = "Títulos:"
        '
        'cboTips
        '
        Me.cboTips.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTips.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTips.DropDownWidth = 110
        Me.cboTips.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTips.FormattingEnabled = True
        Me.cboTips.Location = New System.Drawing.Point(87, 107)
        Me.cboTips.Name = "cboTips"
        Me.cboTips.Size = New System.Drawing.Size(287, 23)
        Me.cboTips.TabIndex = 9
        '
        'txtDescricao
        '
        Me.txtDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescricao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Location = New System.Drawing.Point(89, 50)
        Me.txtDescricao.MaxLength = 23
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(335, 23)
        Me.txtDescricao.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Descrição:"
        '
        'lblAdds
        '
        Me.lblAdds.AutoSize = True
        Me.lblAdds.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdds.Location = New System.Drawing.Point(12, 24)
        Me.lblAdds.Name = "lblAdds"
        Me.lblAdds.Size = New System.Drawing.Size(175, 15)
        Me.lblAdds.TabIndex = 40
        Me.lblAdds.Text = "Campo comum das adições:"
        '
        'cboSelTemaCol
        '
        Me.cboSelTemaCol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSelTemaCol.BackColor = System.Drawing.SystemColors.Window
        Me.cboSelTemaCol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelTemaCol.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSelTemaCol.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelTemaCol.FormattingEnabled = True
        Me.cboSelTemaCol.Items.AddRange(New Object() {"Tema dos livros", "Tipo das músicas", "Tema", "Tipo das bebidas", "Tipo dos modelos", "Tipo das moedas", "Tipo dos selos", "Estado dos livros", "Estado dos CD/DVD's...", "Estado", "Estado das bebidas", "Estado dos modelos", "Estado das moedas", "Estado dos selos", "Países", "Sítios", "Estantes", "Prateleiras", "Colunas"})
        Me.cboSelTemaCol.Location = New System.Drawing.Point(187, 20)
        Me.cboSelTemaCol.Name = "cboSelTemaCol"
        Me.cboSelTemaCol.Size = New System.Drawing.Size(148, 23)
        Me.cboSelTemaCol.TabIndex = 1
        '
        'totTits
        '
        Me.totTits.AutoSize = True
        Me.totTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTits.Location = New System.Drawing.Point(258, 81)
        Me.totTits.Name = "totTits"
        Me.totTits.Size = New System.Drawing.Size(28, 15)
        Me.totTits.TabIndex = 342
        Me.totTits.Text = "tot"
        '
        'numTitInTits
        '
        Me.numTitInTits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTitInTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTitInTits.Location = New System.Drawing.Point(114, 77)
        Me.numTitInTits.Name = "numTitInTits"
        Me.numTitInTits.Size = New System.Drawing.Size(44, 23)
        Me.numTitInTits.TabIndex = 341
        Me.numTitInTits.Text = "0000"
        Me.numTitInTits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(64, 76)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 3
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(183, 76)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 6
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(89, 76)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 4
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(208, 76)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 7
        Me.newTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(233, 76)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 8
        Me.delTit.UseVisualStyleBackColor = True
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(158, 76)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 5
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'bSaveDescricao
        '
        Me.bSaveDescricao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bSaveDescricao.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSaveDescricao.Image = My.Resources.Resources.saveAtualizar
        Me.bSaveDescricao.Location = New System.Drawing.Point(335, 19)
        Me.bSaveDescricao.Name = "bSaveDescricao"
        Me.bSaveDescricao.Size = New System.Drawing.Size(25, 25)
        Me.bSaveDescricao.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.bSaveDescricao, "salvar e atualizar tudo")
        Me.bSaveDescricao.UseVisualStyleBackColor = True
        '
        'UpTits
        '
        Me.UpTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(374, 106)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 10
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(399, 106)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 11
        Me.downTits.UseVisualStyleBackColor = True
        '
        'dlgAdItensAcervo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 144)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.bSaveDescricao)
        Me.Controls.Add(Me.totTits)
        Me.Controls.Add(Me.numTitInTits)
        Me.Controls.Add(Me.firstTit)
        Me.Controls.Add(Me.lastTit)
        Me.Controls.Add(Me.previousTit)
        Me.Controls.Add(Me.newTit)
        Me.Controls.Add(Me.delTit)
        Me.Controls.Add(Me.nextTit)
        Me.Controls.Add(Me.lblGetTit)
        Me.Controls.Add(Me.cboTips)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblAdds)
        Me.Controls.Add(Me.cboSelTemaCol)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 183)
        Me.MinimumSize = New System.Drawing.Size(519, 183)
        Me.Name = "dlgAdItensAcervo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Adições: Caixas de Combinação"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblGetTit As Label
    Friend WithEvents cboTips As ComboBox
    Friend WithEvents txtDescricao As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblAdds As Label
    Friend WithEvents cboSelTemaCol As ComboBox
    Friend WithEvents totTits As Label
    Friend WithEvents numTitInTits As Label
    Friend WithEvents firstTit As Button
    Friend WithEvents lastTit As Button
    Friend WithEvents previousTit As Button
    Friend WithEvents newTit As Button
    Friend WithEvents delTit As Button
    Friend WithEvents nextTit As Button
    Friend WithEvents bSaveDescricao As Button
    Friend WithEvents UpTits As Button
    Friend WithEvents downTits As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
