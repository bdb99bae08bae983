Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mConcorrente))
        Dim CharStyle1 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Me.Substituir.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Substituir.Location = New System.Drawing.Point(246, 38)
        Me.Substituir.Name = "Substituir"
        Me.Substituir.Size = New System.Drawing.Size(98, 23)
        Me.Substituir.TabIndex = 5
        Me.Substituir.Text = "Alterar"
        Me.Substituir.UseVisualStyleBackColor = True
        '
        'Adiante
        '
        Me.Adiante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adiante.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adiante.Location = New System.Drawing.Point(246, 11)
        Me.Adiante.Name = "Adiante"
        Me.Adiante.Size = New System.Drawing.Size(98, 23)
        Me.Adiante.TabIndex = 4
        Me.Adiante.Text = "Seguinte"
        Me.Adiante.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.yesPalavraInteira)
        Me.GroupBox1.Controls.Add(Me.yesDiferenciar)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(53, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 65)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções da pesquisa:"
        '
        'yesPalavraInteira
        '
        Me.yesPalavraInteira.AutoSize = True
        Me.yesPalavraInteira.Location = New System.Drawing.Point(18, 46)
        Me.yesPalavraInteira.Name = "yesPalavraInteira"
        Me.yesPalavraInteira.Size = New System.Drawing.Size(116, 17)
        Me.yesPalavraInteira.TabIndex = 1
        Me.yesPalavraInteira.Text = "Palavra inteira"
        Me.yesPalavraInteira.UseVisualStyleBackColor = True
        '
        'yesDiferenciar
        '
        Me.yesDiferenciar.AutoSize = True
        Me.yesDiferenciar.Location = New System.Drawing.Point(18, 22)
        Me.yesDiferenciar.Name = "yesDiferenciar"
        Me.yesDiferenciar.Size = New System.Drawing.Size(152, 17)
        Me.yesDiferenciar.TabIndex = 0
        Me.yesDiferenciar.Text = "Diferenciar 'A' - 'a'"
        Me.yesDiferenciar.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Substituir por:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(33, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Encontrar:"
        '
        'cboTxtSubstitui
        '
        Me.cboTxtSubstitui.BackColor = System.Drawing.SystemColors.Window
        Me.cboTxtSubstitui.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTxtSubstitui.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTxtSubstitui.FormattingEnabled = True
        Me.cboTxtSubstitui.Location = New System.Drawing.Point(100, 39)
        Me.cboTxtSubstitui.Name = "cboTxtSubstitui"
        Me.cboTxtSubstitui.Size = New System.Drawing.Size(138, 21)
        Me.cboTxtSubstitui.TabIndex = 1
        '
        'cboTxtEncontrar
        '
        Me.cboTxtEncontrar.BackColor = System.Drawing.SystemColors.Window
        Me.cboTxtEncontrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTxtEncontrar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTxtEncontrar.FormattingEnabled = True
        Me.cboTxtEncontrar.Location = New System.Drawing.Point(100, 12)
        Me.cboTxtEncontrar.Name = "cboTxtEncontrar"
        Me.cboTxtEncontrar.Size = New System.Drawing.Size(138, 21)
        Me.cboTxtEncontrar.TabIndex = 0
        '
        'rulerDoc
        '
        Me.rulerDoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rulerDoc.BackColor = System.Drawing.Color.Transparent
        Me.rulerDoc.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rulerDoc.LeftHangingIndent = 7
        Me.rulerDoc.LeftIndent = 10
        Me.rulerDoc.LeftMargin = 3
        Me.rulerDoc.Location = New System.Drawing.Point(11, 7)
        Me.rulerDoc.Name = "rulerDoc"
        Me.rulerDoc.RightIndent = 7
        Me.rulerDoc.RightMargin = 3
        Me.rulerDoc.Size = New System.Drawing.Size(963, 20)
        Me.rulerDoc.TabIndex = 1
        '
        'rtfDoc
        '
        Me.rtfDoc.AcceptsTab = True
        Me.rtfDoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfDoc.ContextMenuStrip = Me.mnuContext
        Me.rtfDoc.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfDoc.Location = New System.Drawing.Point(11, 32)
        Me.rtfDoc.Name = "rtfDoc"
        Me.rtfDoc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.rtfDoc.SelectionCharStyle = CharStyle1
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.rtfDoc.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = CType(0, Short)
        ParaListStyle1.NumberingStart = CType(0, Short)
        ParaListStyle1.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        ParaListStyle1.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = ParaListStyle1
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Indent
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(963, 296)
        Me.rtfDoc.TabIndex = 0
        Me.rtfDoc.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(197, 142)
        Me.TextBox1.MaxLength = 16
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(271, 20)
        Me.TextBox1.TabIndex = 151
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'recNumber
        '
        Me.recNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recNumber.BackColor = System.Drawing.SystemColors.Window
        Me.recNumber.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recNumber.Location = New System.Drawing.Point(618, 64)
        Me.recNumber.MaxLength = 10
        Me.recNumber.Name = "recNumber"
        Me.recNumber.ReadOnly = True
        Me.recNumber.Size = New System.Drawing.Size(77, 23)
        Me.recNumber.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(583, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 379
        Me.Label9.Text = "Reg:"
        '
        'totTips
        '
        Me.totTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTips.BackColor = System.Drawing.SystemColors.Control
        Me.totTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTips.Location = New System.Drawing.Point(912, 67)
        Me.totTips.MaxLength = 10
        Me.totTips.Name = "totTips"
        Me.totTips.ReadOnly = True
        Me.totTips.Size = New System.Drawing.Size(70, 16)
        Me.totTips.TabIndex = 380
        '
        'mConcorrente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 507)
        Me.Controls.Add(Me.totTips)
        Me.Controls.Add(Me.recNumber)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tabConc)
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
        Me.MinimumSize = New System.Drawing.Size(1038, 546)
        Me.Name = "mConcorrente"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.[Show]
        Me.Text = "Marketing - Concorrentes"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.tabConc.ResumeLayout(False)
        Me.t0.ResumeLayout(False)
        Me.t0.PerformLayout()
        Me.GroupTelef.ResumeLayout(False)
        Me.GroupTelef.PerformLayout()
        Me.tabEscala.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.picCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextPics.ResumeLayout(False)
        Me.t1.ResumeLayout(False)
        Me.t1.PerformLayout()
        Me.t2.ResumeLayout(False)
        Me.t2.PerformLayout()
        Me.t3.ResumeLayout(False)
        Me.t3.PerformLayout()
        Me.t4.ResumeLayout(False)
        Me.t4.PerformLayout()
        Me.t5.ResumeLayout(False)
        Me.t5.PerformLayout()
        Me.t6.ResumeLayout(False)
        Me.t6.PerformLayout()
        Me.t7.ResumeLayout(False)
        Me.t7.PerformLayout()
        Me.BoxNoServico.ResumeLayout(False)
        Me.BoxNoServico.PerformLayout()
        Me.t8.ResumeLayout(False)
        Me.t8.PerformLayout()
        Me.t9.ResumeLayout(False)
        Me.t9.PerformLayout()
        Me.t10.ResumeLayout(False)
        Me.t10.PerformLayout()
        Me.t11.ResumeLayout(False)
        Me.t11.PerformLayout()
        Me.t12.ResumeLayout(False)
        Me.myGroupBox.ResumeLayout(False)
        Me.myGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
