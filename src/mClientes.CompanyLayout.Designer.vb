Partial Class mClientes
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mClientes))
        Dim CharStyle1 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        '
        'bT0Site
        '
        Me.bT0Site.Location = New System.Drawing.Point(324, 208)
        Me.bT0Site.Name = "bT0Site"
        Me.bT0Site.Size = New System.Drawing.Size(25, 25)
        Me.bT0Site.TabIndex = 8
        Me.bT0Site.UseVisualStyleBackColor = True
        '
        't0Descricao
        '
        Me.t0Descricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Descricao.ContextMenuStrip = Me.mnuContext
        Me.t0Descricao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Descricao.Location = New System.Drawing.Point(83, 14)
        Me.t0Descricao.MaxLength = 33
        Me.t0Descricao.Name = "t0Descricao"
        Me.t0Descricao.Size = New System.Drawing.Size(266, 23)
        Me.t0Descricao.TabIndex = 0
        '
        'Rtf1
        '
        Me.Rtf1.AcceptsTab = True
        Me.Rtf1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf1.ContextMenuStrip = Me.mnuContext
        Me.Rtf1.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf1.Location = New System.Drawing.Point(11, 265)
        Me.Rtf1.Name = "Rtf1"
        Me.Rtf1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.Rtf1.SelectionCharStyle = CharStyle1
        Me.Rtf1.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf1.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = CType(0, Short)
        ParaListStyle1.NumberingStart = CType(0, Short)
        ParaListStyle1.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle1.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf1.SelectionListType = ParaListStyle1
        Me.Rtf1.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Superscript
        Me.Rtf1.SelectionSpaceAfter = 0
        Me.Rtf1.SelectionSpaceBefore = 0
        Me.Rtf1.Size = New System.Drawing.Size(340, 71)
        Me.Rtf1.TabIndex = 9
        Me.Rtf1.Text = ""
        '
        't0Site
        '
        Me.t0Site.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Site.ContextMenuStrip = Me.mnuContext
        Me.t0Site.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Site.Location = New System.Drawing.Point(83, 209)
        Me.t0Site.MaxLength = 63
        Me.t0Site.Name = "t0Site"
        Me.t0Site.Size = New System.Drawing.Size(240, 23)
        Me.t0Site.TabIndex = 7
        '
        't0Morada
        '
        Me.t0Morada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Morada.ContextMenuStrip = Me.mnuContext
        Me.t0Morada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Morada.Location = New System.Drawing.Point(83, 147)
        Me.t0Morada.MaxLength = 23
        Me.t0Morada.Name = "t0Morada"
        Me.t0Morada.Size = New System.Drawing.Size(266, 23)
        Me.t0Morada.TabIndex = 4
        '
        't0Mail
        '
        Me.t0Mail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Mail.ContextMenuStrip = Me.mnuContext
        Me.t0Mail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Mail.Location = New System.Drawing.Point(83, 178)
        Me.t0Mail.MaxLength = 63
        Me.t0Mail.Name = "t0Mail"
        Me.t0Mail.Size = New System.Drawing.Size(240, 23)
        Me.t0Mail.TabIndex = 5
        '
        't0Pais
        '
        Me.t0Pais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Pais.ContextMenuStrip = Me.mnuContext
        Me.t0Pais.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Pais.Location = New System.Drawing.Point(275, 116)
        Me.t0Pais.MaxLength = 23
        Me.t0Pais.Name = "t0Pais"
        Me.t0Pais.Size = New System.Drawing.Size(74, 23)
        Me.t0Pais.TabIndex = 3
        '
        't0Cidade
        '
        Me.t0Cidade.ContextMenuStrip = Me.mnuContext
        Me.t0Cidade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Cidade.Location = New System.Drawing.Point(83, 116)
        Me.t0Cidade.MaxLength = 23
        Me.t0Cidade.Name = "t0Cidade"
        Me.t0Cidade.Size = New System.Drawing.Size(108, 23)
        Me.t0Cidade.TabIndex = 2
        '
        'lbEmpresaSite
        '
        Me.lbEmpresaSite.AutoSize = True
        Me.lbEmpresaSite.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmpresaSite.Location = New System.Drawing.Point(24, 202)
        Me.lbEmpresaSite.Name = "lbEmpresaSite"
        Me.lbEmpresaSite.Size = New System.Drawing.Size(56, 30)
        Me.lbEmpresaSite.TabIndex = 31
        Me.lbEmpresaSite.Text = "Site" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/Sítio:"
        '
        'GroupTelef
        '
        Me.GroupTelef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupTelef.Controls.Add(Me.t0Comercial)
        Me.GroupTelef.Controls.Add(Me.lblTelefComercial)
        Me.GroupTelef.Controls.Add(Me.t0Movel)
        Me.GroupTelef.Controls.Add(Me.lblCelFone)
        Me.GroupTelef.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupTelef.Location = New System.Drawing.Point(17, 45)
        Me.GroupTelef.Name = "GroupTelef"
        Me.GroupTelef.Size = New System.Drawing.Size(332, 63)
        Me.GroupTelef.TabIndex = 1
        Me.GroupTelef.TabStop = False
        Me.GroupTelef.Text = "Telefones "
        '
        't0Comercial
        '
        Me.t0Comercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Comercial.ContextMenuStrip = Me.mnuContext
        Me.t0Comercial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Comercial.Location = New System.Drawing.Point(258, 24)
        Me.t0Comercial.MaxLength = 16
        Me.t0Comercial.Name = "t0Comercial"
        Me.t0Comercial.Size = New System.Drawing.Size(61, 23)
        Me.t0Comercial.TabIndex = 1
        '
        'lblTelefComercial
        '
        Me.lblTelefComercial.AutoSize = True
        Me.lblTelefComercial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefComercial.Location = New System.Drawing.Point(180, 27)
        Me.lblTelefComercial.Name = "lblTelefComercial"
        Me.lblTelefComercial.Size = New System.Drawing.Size(77, 15)
        Me.lblTelefComercial.TabIndex = 3
        Me.lblTelefComercial.Text = "Comercial:"
        '
        't0Movel
        '
        Me.t0Movel.ContextMenuStrip = Me.mnuContext
        Me.t0Movel.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Movel.Location = New System.Drawing.Point(66, 24)
        Me.t0Movel.MaxLength = 16
        Me.t0Movel.Name = "t0Movel"
        Me.t0Movel.Size = New System.Drawing.Size(108, 23)
        Me.t0Movel.TabIndex = 0
        '
        'lblCelFone
        '
        Me.lblCelFone.AutoSize = True
        Me.lblCelFone.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCelFone.Location = New System.Drawing.Point(17, 27)
        Me.lblCelFone.Name = "lblCelFone"
        Me.lblCelFone.Size = New System.Drawing.Size(49, 15)
        Me.lblCelFone.TabIndex = 2
        Me.lblCelFone.Text = "Móvel:"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(9, 247)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(259, 15)
        Me.lbl1.TabIndex = 32
        Me.lbl1.Text = "Corporativo: Estrutura da Empresa..."
        '
        'lblReside
        '
        Me.lblReside.AutoSize = True
        Me.lblReside.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReside.Location = New System.Drawing.Point(24, 150)
        Me.lblReside.Name = "lblReside"
        Me.lblReside.Size = New System.Drawing.Size(56, 15)
        Me.lblReside.TabIndex = 29
        Me.lblReside.Text = "Morada:"
        '
        'lblRegiaoPais
        '
        Me.lblRegiaoPais.AutoSize = True
        Me.lblRegiaoPais.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegiaoPais.Location = New System.Drawing.Point(218, 111)
        Me.lblRegiaoPais.Name = "lblRegiaoPais"
        Me.lblRegiaoPais.Size = New System.Drawing.Size(56, 30)
        Me.lblRegiaoPais.TabIndex = 28
        Me.lblRegiaoPais.Text = "País/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estado:"
        '
        'lblCidade
        '
        Me.lblCidade.AutoSize = True
        Me.lblCidade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.Location = New System.Drawing.Point(24, 120)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(56, 15)
        Me.lblCidade.TabIndex = 27
        Me.lblCidade.Text = "Cidade:"
        '
        'tabCliente
        '
        Me.tabCliente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabCliente.Controls.Add(Me.t0)
        Me.tabCliente.Controls.Add(Me.t1)
        Me.tabCliente.Controls.Add(Me.t2)
        Me.tabCliente.Controls.Add(Me.t3)
        Me.tabCliente.Controls.Add(Me.t4)
        Me.tabCliente.Controls.Add(Me.t5)
        Me.tabCliente.Controls.Add(Me.t6)
        Me.tabCliente.Controls.Add(Me.t7)
        Me.tabCliente.Controls.Add(Me.t8)
        Me.tabCliente.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCliente.Location = New System.Drawing.Point(12, 93)
        Me.tabCliente.Name = "tabCliente"
        Me.tabCliente.SelectedIndex = 0
        Me.tabCliente.Size = New System.Drawing.Size(1004, 371)
        Me.tabCliente.TabIndex = 19
        '
        'mClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1025, 503)
        Me.Controls.Add(Me.totTips)
        Me.Controls.Add(Me.recNumber)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tabCliente)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.UpTips)
        Me.Controls.Add(Me.downTips)
        Me.Controls.Add(Me.cboTips)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTits)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.totTime)
        Me.Controls.Add(Me.atrasSch)
        Me.Controls.Add(Me.frenteSch)
        Me.Controls.Add(Me.totTits)
        Me.Controls.Add(Me.txProcurar)
        Me.Controls.Add(Me.cboSch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextTip)
        Me.Controls.Add(Me.TextTit)
        Me.Controls.Add(Me.numTip)
        Me.Controls.Add(Me.firstTip)
        Me.Controls.Add(Me.lastTip)
        Me.Controls.Add(Me.previousTip)
        Me.Controls.Add(Me.newTip)
        Me.Controls.Add(Me.delTip)
        Me.Controls.Add(Me.nextTip)
        Me.Controls.Add(Me.numTitInTits)
        Me.Controls.Add(Me.firstTit)
        Me.Controls.Add(Me.lastTit)
        Me.Controls.Add(Me.previousTit)
        Me.Controls.Add(Me.newTit)
        Me.Controls.Add(Me.delTit)
        Me.Controls.Add(Me.nextTit)
        Me.Controls.Add(Me.ToolStrip)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1041, 471)
        Me.Name = "mClientes"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Clientes"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.mnuContextPics.ResumeLayout(False)
        CType(Me.picFic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.t8.ResumeLayout(False)
        Me.myGroupBox.ResumeLayout(False)
        Me.myGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.t7.ResumeLayout(False)
        Me.t7.PerformLayout()
        Me.t6.ResumeLayout(False)
        Me.t6.PerformLayout()
        Me.t5.ResumeLayout(False)
        Me.t5.PerformLayout()
        Me.t4.ResumeLayout(False)
        Me.t4.PerformLayout()
        Me.t3.ResumeLayout(False)
        Me.t3.PerformLayout()
        Me.BoxOldEmpresas.ResumeLayout(False)
        Me.BoxOldEmpresas.PerformLayout()
        Me.t2.ResumeLayout(False)
        Me.t2.PerformLayout()
        Me.BoxConjuge.ResumeLayout(False)
        Me.BoxConjuge.PerformLayout()
        Me.t1.ResumeLayout(False)
        Me.t1.PerformLayout()
        Me.t0.ResumeLayout(False)
        Me.t0.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.picCli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupTelef.ResumeLayout(False)
        Me.GroupTelef.PerformLayout()
        Me.tabCliente.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
