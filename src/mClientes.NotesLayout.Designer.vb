Partial Class mClientes
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mClientes))
        Dim cs43 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls43 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst43 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs42 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls42 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst42 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs41 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls41 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst41 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs40 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls40 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst40 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs39 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls39 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst39 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs38 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls38 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst38 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs37 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls37 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst37 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs36 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls36 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst36 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs35 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls35 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst35 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs34 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls34 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst34 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs33 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls33 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst33 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs32 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls32 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst32 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs31 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ls31 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim lst31 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim cs30 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(619, 469)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 22
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(644, 469)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 23
        Me.downTits.UseVisualStyleBackColor = True
        '
        'UpTips
        '
        Me.UpTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTips.Image = CType(resources.GetObject("UpTips.Image"), System.Drawing.Image)
        Me.UpTips.Location = New System.Drawing.Point(963, 469)
        Me.UpTips.Name = "UpTips"
        Me.UpTips.Size = New System.Drawing.Size(25, 25)
        Me.UpTips.TabIndex = 24
        Me.UpTips.UseVisualStyleBackColor = True
        '
        'downTips
        '
        Me.downTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTips.Image = CType(resources.GetObject("downTips.Image"), System.Drawing.Image)
        Me.downTips.Location = New System.Drawing.Point(988, 469)
        Me.downTips.Name = "downTips"
        Me.downTips.Size = New System.Drawing.Size(25, 25)
        Me.downTips.TabIndex = 25
        Me.downTips.UseVisualStyleBackColor = True
        '
        'cboTips
        '
        Me.cboTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTips.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTips.DropDownWidth = 250
        Me.cboTips.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTips.FormattingEnabled = True
        Me.cboTips.Location = New System.Drawing.Point(748, 470)
        Me.cboTips.Name = "cboTips"
        Me.cboTips.Size = New System.Drawing.Size(215, 23)
        Me.cboTips.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(706, 474)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 15)
        Me.Label6.TabIndex = 349
        Me.Label6.Text = "Tipo:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 474)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 15)
        Me.Label5.TabIndex = 348
        Me.Label5.Text = "Nome:"
        '
        'cboTits
        '
        Me.cboTits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTits.DropDownWidth = 572
        Me.cboTits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTits.FormattingEnabled = True
        Me.cboTits.Location = New System.Drawing.Point(59, 470)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(560, 23)
        Me.cboTits.TabIndex = 20
        '
        'mnuContextPics
        '
        Me.mnuContextPics.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_Img, Me.contxCopyPic, Me.contxPastPic, Me.ToolStripSeparator5, Me.contxAmpliarPic, Me.ToolStripSeparator14, Me.contxSavePic, Me.contxInsertPic, Me.ToolStripSeparator16, Me.contxDelPic})
        Me.mnuContextPics.Name = "ContextMenuStrip1"
        Me.mnuContextPics.Size = New System.Drawing.Size(164, 176)
        '
        'Print_Img
        '
        Me.Print_Img.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_Img.Name = "Print_Img"
        Me.Print_Img.Size = New System.Drawing.Size(163, 22)
        Me.Print_Img.Text = "Imprimir"
        '
        'contxCopyPic
        '
        Me.contxCopyPic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxCopyPic.Name = "contxCopyPic"
        Me.contxCopyPic.Size = New System.Drawing.Size(163, 22)
        Me.contxCopyPic.Text = "Copiar imagem"
        '
        'contxPastPic
        '
        Me.contxPastPic.Image = My.Resources.Resources.Camera_icon
        Me.contxPastPic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxPastPic.Name = "contxPastPic"
        Me.contxPastPic.Size = New System.Drawing.Size(163, 22)
        Me.contxPastPic.Text = "Colar imagem"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(160, 6)
        '
        'contxAmpliarPic
        '
        Me.contxAmpliarPic.Name = "contxAmpliarPic"
        Me.contxAmpliarPic.Size = New System.Drawing.Size(163, 22)
        Me.contxAmpliarPic.Text = "Ampliar imagem"
        Me.contxAmpliarPic.ToolTipText = "Click na Imagem"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(160, 6)
        '
        'contxSavePic
        '
        Me.contxSavePic.Name = "contxSavePic"
        Me.contxSavePic.Size = New System.Drawing.Size(163, 22)
        Me.contxSavePic.Text = "Salvar imagem"
        '
        'contxInsertPic
        '
        Me.contxInsertPic.Name = "contxInsertPic"
        Me.contxInsertPic.Size = New System.Drawing.Size(163, 22)
        Me.contxInsertPic.Text = "Inserir imagem"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(160, 6)
        '
        'contxDelPic
        '
        Me.contxDelPic.Name = "contxDelPic"
        Me.contxDelPic.Size = New System.Drawing.Size(163, 22)
        Me.contxDelPic.Text = "Apagar Imagem"
        '
        'picFic
        '
        Me.picFic.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.picFic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFic.ErrorImage = Nothing
        Me.picFic.InitialImage = Nothing
        Me.picFic.Location = New System.Drawing.Point(3, 3)
        Me.picFic.Name = "picFic"
        Me.picFic.Size = New System.Drawing.Size(696, 349)
        Me.picFic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFic.TabIndex = 128
        Me.picFic.TabStop = False
        '
        'recNumber
        '
        Me.recNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recNumber.BackColor = System.Drawing.SystemColors.Window
        Me.recNumber.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recNumber.Location = New System.Drawing.Point(624, 63)
        Me.recNumber.MaxLength = 10
        Me.recNumber.Name = "recNumber"
        Me.recNumber.ReadOnly = True
        Me.recNumber.Size = New System.Drawing.Size(95, 23)
        Me.recNumber.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(589, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 377
        Me.Label9.Text = "Reg:"
        '
        'totTips
        '
        Me.totTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTips.BackColor = System.Drawing.SystemColors.Control
        Me.totTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTips.Location = New System.Drawing.Point(953, 66)
        Me.totTips.MaxLength = 10
        Me.totTips.Name = "totTips"
        Me.totTips.ReadOnly = True
        Me.totTips.Size = New System.Drawing.Size(70, 16)
        Me.totTips.TabIndex = 381
        '
        't8
        '
        Me.t8.Controls.Add(Me.myGroupBox)
        Me.t8.Controls.Add(Me.rulerDoc)
        Me.t8.Controls.Add(Me.rtfDoc)
        Me.t8.Location = New System.Drawing.Point(4, 27)
        Me.t8.Name = "t8"
        Me.t8.Padding = New System.Windows.Forms.Padding(3)
        Me.t8.Size = New System.Drawing.Size(996, 340)
        Me.t8.TabIndex = 8
        Me.t8.Text = "Notas Finais"
        Me.t8.UseVisualStyleBackColor = True
        '
        'myGroupBox
        '
        Me.myGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.myGroupBox.Controls.Add(Me.contarMatch)
        Me.myGroupBox.Controls.Add(Me.substituirTudo)
        Me.myGroupBox.Controls.Add(Me.Substituir)
        Me.myGroupBox.Controls.Add(Me.Adiante)
        Me.myGroupBox.Controls.Add(Me.GroupBox1)
        Me.myGroupBox.Controls.Add(Me.Label17)
        Me.myGroupBox.Controls.Add(Me.Label18)
        Me.myGroupBox.Controls.Add(Me.cboTxtSubstitui)
        Me.myGroupBox.Controls.Add(Me.cboTxtEncontrar)
        Me.myGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.myGroupBox.Location = New System.Drawing.Point(617, 33)
        Me.myGroupBox.Name = "myGroupBox"
        Me.myGroupBox.Size = New System.Drawing.Size(351, 137)
        Me.myGroupBox.TabIndex = 3
        Me.myGroupBox.TabStop = False
        Me.myGroupBox.Visible = False
        '
        'contarMatch
        '
        Me.contarMatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contarMatch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contarMatch.Location = New System.Drawing.Point(246, 92)
        Me.contarMatch.Name = "contarMatch"
        Me.contarMatch.Size = New System.Drawing.Size(98, 23)
        Me.contarMatch.TabIndex = 7
        Me.contarMatch.Text = "Ocorrência(s)"
        Me.contarMatch.UseVisualStyleBackColor = True
        '
        'substituirTudo
        '
        Me.substituirTudo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.substituirTudo.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituirTudo.Location = New System.Drawing.Point(246, 65)
        Me.substituirTudo.Name = "substituirTudo"
        Me.substituirTudo.Size = New System.Drawing.Size(99, 23)
        Me.substituirTudo.TabIndex = 6
        Me.substituirTudo.Text = "Alterar tudo"
        Me.substituirTudo.UseVisualStyleBackColor = True
        '
        'Substituir
        '
        Me.Substituir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.rulerDoc.Location = New System.Drawing.Point(11, 5)
        Me.rulerDoc.Name = "rulerDoc"
        Me.rulerDoc.RightIndent = 7
        Me.rulerDoc.RightMargin = 3
        Me.rulerDoc.Size = New System.Drawing.Size(976, 20)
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
        Me.rtfDoc.Location = New System.Drawing.Point(11, 30)
        Me.rtfDoc.Name = "rtfDoc"
        Me.rtfDoc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        cs43.Bold = False
        cs43.Italic = False
        cs43.Link = False
        cs43.Strikeout = False
        cs43.Underline = False
        Me.rtfDoc.SelectionCharStyle = cs43
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls43.ExactSpacing = 0
        ls43.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.rtfDoc.SelectionLineSpacing = ls43
        lst43.BulletCharCode = CType(0, Short)
        lst43.NumberingStart = CType(0, Short)
        lst43.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst43.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = lst43
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(976, 299)
        Me.rtfDoc.TabIndex = 0
        Me.rtfDoc.Text = ""
        '
        't7
        '
        Me.t7.Controls.Add(Me.t7DataAtividade)
        Me.t7.Controls.Add(Me.Rtf42)
        Me.t7.Controls.Add(Me.Rtf41)
        Me.t7.Controls.Add(Me.Rtf40)
        Me.t7.Controls.Add(Me.Rtf39)
        Me.t7.Controls.Add(Me.Rtf38)
        Me.t7.Controls.Add(Me.Rtf37)
        Me.t7.Controls.Add(Me.t7CAE)
        Me.t7.Controls.Add(Me.t7numEmpregados)
        Me.t7.Controls.Add(Me.t7AreaAtividade)
        Me.t7.Controls.Add(Me.t7capitalSocial)
        Me.t7.Controls.Add(Me.lbl42)
        Me.t7.Controls.Add(Me.lbl41)
        Me.t7.Controls.Add(Me.lbl40)
        Me.t7.Controls.Add(Me.lbl39)
        Me.t7.Controls.Add(Me.lbl38)
        Me.t7.Controls.Add(Me.lbl37)
        Me.t7.Controls.Add(Me.lblCAE)
        Me.t7.Controls.Add(Me.lblNbrEmpregados)
        Me.t7.Controls.Add(Me.lblAreaAtividade)
        Me.t7.Controls.Add(Me.lblcapitalSocial)
        Me.t7.Controls.Add(Me.lblInicioAtividade)
        Me.t7.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7.Location = New System.Drawing.Point(4, 27)
        Me.t7.Name = "t7"
        Me.t7.Padding = New System.Windows.Forms.Padding(3)
        Me.t7.Size = New System.Drawing.Size(996, 340)
        Me.t7.TabIndex = 7
        Me.t7.Text = "Notas Adicionais"
        Me.t7.UseVisualStyleBackColor = True
        '
        't7DataAtividade
        '
        Me.t7DataAtividade.ContextMenuStrip = Me.mnuContext
        Me.t7DataAtividade.CustomFormat = "dd/MM/yyyy"
        Me.t7DataAtividade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7DataAtividade.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.t7DataAtividade.Location = New System.Drawing.Point(165, 8)
        Me.t7DataAtividade.Name = "t7DataAtividade"
        Me.t7DataAtividade.Size = New System.Drawing.Size(99, 23)
        Me.t7DataAtividade.TabIndex = 0
        Me.t7DataAtividade.Value = New Date(2014, 7, 29, 0, 0, 0, 0)
        '
        'Rtf42
        '
        Me.Rtf42.AcceptsTab = True
        Me.Rtf42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf42.ContextMenuStrip = Me.mnuContext
        Me.Rtf42.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf42.Location = New System.Drawing.Point(506, 303)
        Me.Rtf42.Name = "Rtf42"
        Me.Rtf42.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs42.Bold = False
        cs42.Italic = False
        cs42.Link = False
        cs42.Strikeout = False
        cs42.Underline = False
        Me.Rtf42.SelectionCharStyle = cs42
        Me.Rtf42.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls42.ExactSpacing = 0
        ls42.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf42.SelectionLineSpacing = ls42
        lst42.BulletCharCode = CType(0, Short)
        lst42.NumberingStart = CType(0, Short)
        lst42.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst42.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf42.SelectionListType = lst42
        Me.Rtf42.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf42.SelectionSpaceAfter = 0
        Me.Rtf42.SelectionSpaceBefore = 0
        Me.Rtf42.Size = New System.Drawing.Size(480, 26)
        Me.Rtf42.TabIndex = 10
        Me.Rtf42.Text = ""
        '
        'Rtf41
        '
        Me.Rtf41.AcceptsTab = True
        Me.Rtf41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf41.ContextMenuStrip = Me.mnuContext
        Me.Rtf41.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf41.Location = New System.Drawing.Point(506, 198)
        Me.Rtf41.Name = "Rtf41"
        Me.Rtf41.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs41.Bold = False
        cs41.Italic = False
        cs41.Link = False
        cs41.Strikeout = False
        cs41.Underline = False
        Me.Rtf41.SelectionCharStyle = cs41
        Me.Rtf41.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls41.ExactSpacing = 0
        ls41.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf41.SelectionLineSpacing = ls41
        lst41.BulletCharCode = CType(0, Short)
        lst41.NumberingStart = CType(0, Short)
        lst41.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst41.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf41.SelectionListType = lst41
        Me.Rtf41.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf41.SelectionSpaceAfter = 0
        Me.Rtf41.SelectionSpaceBefore = 0
        Me.Rtf41.Size = New System.Drawing.Size(480, 84)
        Me.Rtf41.TabIndex = 9
        Me.Rtf41.Text = ""
        '
        'Rtf40
        '
        Me.Rtf40.AcceptsTab = True
        Me.Rtf40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf40.ContextMenuStrip = Me.mnuContext
        Me.Rtf40.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf40.Location = New System.Drawing.Point(506, 92)
        Me.Rtf40.Name = "Rtf40"
        Me.Rtf40.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs40.Bold = False
        cs40.Italic = False
        cs40.Link = False
        cs40.Strikeout = False
        cs40.Underline = False
        Me.Rtf40.SelectionCharStyle = cs40
        Me.Rtf40.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls40.ExactSpacing = 0
        ls40.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf40.SelectionLineSpacing = ls40
        lst40.BulletCharCode = CType(0, Short)
        lst40.NumberingStart = CType(0, Short)
        lst40.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst40.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf40.SelectionListType = lst40
        Me.Rtf40.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf40.SelectionSpaceAfter = 0
        Me.Rtf40.SelectionSpaceBefore = 0
        Me.Rtf40.Size = New System.Drawing.Size(480, 87)
        Me.Rtf40.TabIndex = 8
        Me.Rtf40.Text = ""
        '
        'Rtf39
        '
        Me.Rtf39.AcceptsTab = True
        Me.Rtf39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf39.ContextMenuStrip = Me.mnuContext
        Me.Rtf39.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf39.Location = New System.Drawing.Point(11, 303)
        Me.Rtf39.Name = "Rtf39"
        Me.Rtf39.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs39.Bold = False
        cs39.Italic = False
        cs39.Link = False
        cs39.Strikeout = False
        cs39.Underline = False
        Me.Rtf39.SelectionCharStyle = cs39
        Me.Rtf39.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls39.ExactSpacing = 0
        ls39.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf39.SelectionLineSpacing = ls39
        lst39.BulletCharCode = CType(0, Short)
        lst39.NumberingStart = CType(0, Short)
        lst39.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst39.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf39.SelectionListType = lst39
        Me.Rtf39.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf39.SelectionSpaceAfter = 0
        Me.Rtf39.SelectionSpaceBefore = 0
        Me.Rtf39.Size = New System.Drawing.Size(480, 26)
        Me.Rtf39.TabIndex = 7
        Me.Rtf39.Text = ""
        '
        'Rtf38
        '
        Me.Rtf38.AcceptsTab = True
        Me.Rtf38.ContextMenuStrip = Me.mnuContext
        Me.Rtf38.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf38.Location = New System.Drawing.Point(11, 198)
        Me.Rtf38.Name = "Rtf38"
        Me.Rtf38.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs38.Bold = False
        cs38.Italic = False
        cs38.Link = False
        cs38.Strikeout = False
        cs38.Underline = False
        Me.Rtf38.SelectionCharStyle = cs38
        Me.Rtf38.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls38.ExactSpacing = 0
        ls38.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf38.SelectionLineSpacing = ls38
        lst38.BulletCharCode = CType(0, Short)
        lst38.NumberingStart = CType(0, Short)
        lst38.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst38.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf38.SelectionListType = lst38
        Me.Rtf38.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf38.SelectionSpaceAfter = 0
        Me.Rtf38.SelectionSpaceBefore = 0
        Me.Rtf38.Size = New System.Drawing.Size(480, 84)
        Me.Rtf38.TabIndex = 6
        Me.Rtf38.Text = ""
        '
        'Rtf37
        '
        Me.Rtf37.AcceptsTab = True
        Me.Rtf37.ContextMenuStrip = Me.mnuContext
        Me.Rtf37.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf37.Location = New System.Drawing.Point(11, 92)
        Me.Rtf37.Name = "Rtf37"
        Me.Rtf37.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs37.Bold = False
        cs37.Italic = False
        cs37.Link = False
        cs37.Strikeout = False
        cs37.Underline = False
        Me.Rtf37.SelectionCharStyle = cs37
        Me.Rtf37.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls37.ExactSpacing = 0
        ls37.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf37.SelectionLineSpacing = ls37
        lst37.BulletCharCode = CType(0, Short)
        lst37.NumberingStart = CType(0, Short)
        lst37.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst37.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf37.SelectionListType = lst37
        Me.Rtf37.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf37.SelectionSpaceAfter = 0
        Me.Rtf37.SelectionSpaceBefore = 0
        Me.Rtf37.Size = New System.Drawing.Size(480, 87)
        Me.Rtf37.TabIndex = 5
        Me.Rtf37.Text = ""
        '
        't7CAE
        '
        Me.t7CAE.ContextMenuStrip = Me.mnuContext
        Me.t7CAE.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7CAE.Location = New System.Drawing.Point(801, 42)
        Me.t7CAE.MaxLength = 12
        Me.t7CAE.Name = "t7CAE"
        Me.t7CAE.Size = New System.Drawing.Size(100, 23)
        Me.t7CAE.TabIndex = 4
        '
        't7numEmpregados
        '
        Me.t7numEmpregados.ContextMenuStrip = Me.mnuContext
        Me.t7numEmpregados.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7numEmpregados.Location = New System.Drawing.Point(801, 8)
        Me.t7numEmpregados.MaxLength = 16
        Me.t7numEmpregados.Name = "t7numEmpregados"
        Me.t7numEmpregados.Size = New System.Drawing.Size(100, 23)
        Me.t7numEmpregados.TabIndex = 3
        Me.t7numEmpregados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        't7AreaAtividade
        '
        Me.t7AreaAtividade.ContextMenuStrip = Me.mnuContext
        Me.t7AreaAtividade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7AreaAtividade.Location = New System.Drawing.Point(165, 42)
        Me.t7AreaAtividade.MaxLength = 63
        Me.t7AreaAtividade.Name = "t7AreaAtividade"
        Me.t7AreaAtividade.Size = New System.Drawing.Size(351, 23)
        Me.t7AreaAtividade.TabIndex = 2
        '
        't7capitalSocial
        '
        Me.t7capitalSocial.ContextMenuStrip = Me.mnuContext
        Me.t7capitalSocial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7capitalSocial.Location = New System.Drawing.Point(386, 8)
        Me.t7capitalSocial.MaxLength = 16
        Me.t7capitalSocial.Name = "t7capitalSocial"
        Me.t7capitalSocial.Size = New System.Drawing.Size(130, 23)
        Me.t7capitalSocial.TabIndex = 1
        Me.t7capitalSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl42
        '
        Me.lbl42.AutoSize = True
        Me.lbl42.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl42.Location = New System.Drawing.Point(506, 285)
        Me.lbl42.Name = "lbl42"
        Me.lbl42.Size = New System.Drawing.Size(329, 15)
        Me.lbl42.TabIndex = 43
        Me.lbl42.Text = "Que realização pessoal de que mais se orgulha?"
        '
        'lbl41
        '
        Me.lbl41.AutoSize = True
        Me.lbl41.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl41.Location = New System.Drawing.Point(506, 182)
        Me.lbl41.Name = "lbl41"
        Me.lbl41.Size = New System.Drawing.Size(147, 15)
        Me.lbl41.TabIndex = 42
        Me.lbl41.Text = "Produtos e serviços:"
        '
        'lbl40
        '
        Me.lbl40.AutoSize = True
        Me.lbl40.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl40.Location = New System.Drawing.Point(506, 74)
        Me.lbl40.Name = "lbl40"
        Me.lbl40.Size = New System.Drawing.Size(112, 15)
        Me.lbl40.TabIndex = 41
        Me.lbl40.Text = "Vendas por ano:"
        '
        'lbl39
        '
        Me.lbl39.AutoSize = True
        Me.lbl39.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl39.Location = New System.Drawing.Point(11, 285)
        Me.lbl39.Name = "lbl39"
        Me.lbl39.Size = New System.Drawing.Size(448, 15)
        Me.lbl39.TabIndex = 40
        Me.lbl39.Text = "Qual é o objetivo a longo prazo do(a) cliente, no seu entender?"
        '
        'lbl38
        '
        Me.lbl38.AutoSize = True
        Me.lbl38.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl38.Location = New System.Drawing.Point(11, 182)
        Me.lbl38.Name = "lbl38"
        Me.lbl38.Size = New System.Drawing.Size(448, 15)
        Me.lbl38.TabIndex = 39
        Me.lbl38.Text = "Qual é o objetivo a médio prazo do(a) cliente, no seu entender?"
        '
        'lbl37
        '
        Me.lbl37.AutoSize = True
        Me.lbl37.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl37.Location = New System.Drawing.Point(11, 75)
        Me.lbl37.Name = "lbl37"
        Me.lbl37.Size = New System.Drawing.Size(231, 15)
        Me.lbl37.TabIndex = 38
        Me.lbl37.Text = "Categoria e os nomes dos sócios:"
        '
        'lblCAE
        '
        Me.lblCAE.AutoSize = True
        Me.lblCAE.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAE.Location = New System.Drawing.Point(538, 46)
        Me.lblCAE.Name = "lblCAE"
        Me.lblCAE.Size = New System.Drawing.Size(259, 15)
        Me.lblCAE.TabIndex = 37
        Me.lblCAE.Text = "Código de Atividade Econômica (CAE):"
        '
        'lblNbrEmpregados
        '
        Me.lblNbrEmpregados.AutoSize = True
        Me.lblNbrEmpregados.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrEmpregados.Location = New System.Drawing.Point(664, 12)
        Me.lblNbrEmpregados.Name = "lblNbrEmpregados"
        Me.lblNbrEmpregados.Size = New System.Drawing.Size(133, 15)
        Me.lblNbrEmpregados.TabIndex = 35
        Me.lblNbrEmpregados.Text = "N.º de empregados:"
        '
        'lblAreaAtividade
        '
        Me.lblAreaAtividade.AutoSize = True
        Me.lblAreaAtividade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAreaAtividade.Location = New System.Drawing.Point(32, 46)
        Me.lblAreaAtividade.Name = "lblAreaAtividade"
        Me.lblAreaAtividade.Size = New System.Drawing.Size(133, 15)
        Me.lblAreaAtividade.TabIndex = 36
        Me.lblAreaAtividade.Text = "Área de atividade:"
        '
        'lblcapitalSocial
        '
        Me.lblcapitalSocial.AutoSize = True
        Me.lblcapitalSocial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapitalSocial.Location = New System.Drawing.Point(274, 12)
        Me.lblcapitalSocial.Name = "lblcapitalSocial"
        Me.lblcapitalSocial.Size = New System.Drawing.Size(112, 15)
        Me.lblcapitalSocial.TabIndex = 34
        Me.lblcapitalSocial.Text = "Capital Social:"
        '
        'lblInicioAtividade
        '
        Me.lblInicioAtividade.AutoSize = True
        Me.lblInicioAtividade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInicioAtividade.Location = New System.Drawing.Point(18, 12)
        Me.lblInicioAtividade.Name = "lblInicioAtividade"
        Me.lblInicioAtividade.Size = New System.Drawing.Size(147, 15)
        Me.lblInicioAtividade.TabIndex = 33
        Me.lblInicioAtividade.Text = "Início de atividade:"
        '
        't6
        '
        Me.t6.Controls.Add(Me.Rtf36)
        Me.t6.Controls.Add(Me.Rtf35)
        Me.t6.Controls.Add(Me.Rtf34)
        Me.t6.Controls.Add(Me.Rtf33)
        Me.t6.Controls.Add(Me.Rtf32)
        Me.t6.Controls.Add(Me.Rtf31)
        Me.t6.Controls.Add(Me.Rtf30)
        Me.t6.Controls.Add(Me.lbl36)
        Me.t6.Controls.Add(Me.lbl35)
        Me.t6.Controls.Add(Me.lbl34)
        Me.t6.Controls.Add(Me.lbl32)
        Me.t6.Controls.Add(Me.lbl31)
        Me.t6.Controls.Add(Me.lbl33)
        Me.t6.Controls.Add(Me.lbl30)
        Me.t6.Location = New System.Drawing.Point(4, 27)
        Me.t6.Name = "t6"
        Me.t6.Padding = New System.Windows.Forms.Padding(3)
        Me.t6.Size = New System.Drawing.Size(996, 340)
        Me.t6.TabIndex = 6
        Me.t6.Text = "O Cliente e Você"
        Me.t6.UseVisualStyleBackColor = True
        '
        'Rtf36
        '
        Me.Rtf36.AcceptsTab = True
        Me.Rtf36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf36.ContextMenuStrip = Me.mnuContext
        Me.Rtf36.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf36.Location = New System.Drawing.Point(506, 315)
        Me.Rtf36.Name = "Rtf36"
        Me.Rtf36.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs36.Bold = False
        cs36.Italic = False
        cs36.Link = False
        cs36.Strikeout = False
        cs36.Underline = False
        Me.Rtf36.SelectionCharStyle = cs36
        Me.Rtf36.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls36.ExactSpacing = 0
        ls36.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf36.SelectionLineSpacing = ls36
        lst36.BulletCharCode = CType(0, Short)
        lst36.NumberingStart = CType(0, Short)
        lst36.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst36.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf36.SelectionListType = lst36
        Me.Rtf36.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf36.SelectionSpaceAfter = 0
        Me.Rtf36.SelectionSpaceBefore = 0
        Me.Rtf36.Size = New System.Drawing.Size(480, 14)
        Me.Rtf36.TabIndex = 20
        Me.Rtf36.Text = ""
        '
        'Rtf35
        '
        Me.Rtf35.AcceptsTab = True
        Me.Rtf35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf35.ContextMenuStrip = Me.mnuContext
        Me.Rtf35.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf35.Location = New System.Drawing.Point(506, 227)
        Me.Rtf35.Name = "Rtf35"
        Me.Rtf35.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs35.Bold = False
        cs35.Italic = False
        cs35.Link = False
        cs35.Strikeout = False
        cs35.Underline = False
        Me.Rtf35.SelectionCharStyle = cs35
        Me.Rtf35.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls35.ExactSpacing = 0
        ls35.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf35.SelectionLineSpacing = ls35
        lst35.BulletCharCode = CType(0, Short)
        lst35.NumberingStart = CType(0, Short)
        lst35.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst35.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf35.SelectionListType = lst35
        Me.Rtf35.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf35.SelectionSpaceAfter = 0
        Me.Rtf35.SelectionSpaceBefore = 0
        Me.Rtf35.Size = New System.Drawing.Size(480, 67)
        Me.Rtf35.TabIndex = 19
        Me.Rtf35.Text = ""
        '
        'Rtf34
        '
        Me.Rtf34.AcceptsTab = True
        Me.Rtf34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf34.ContextMenuStrip = Me.mnuContext
        Me.Rtf34.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf34.Location = New System.Drawing.Point(506, 133)
        Me.Rtf34.Name = "Rtf34"
        Me.Rtf34.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs34.Bold = False
        cs34.Italic = False
        cs34.Link = False
        cs34.Strikeout = False
        cs34.Underline = False
        Me.Rtf34.SelectionCharStyle = cs34
        Me.Rtf34.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls34.ExactSpacing = 0
        ls34.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf34.SelectionLineSpacing = ls34
        lst34.BulletCharCode = CType(0, Short)
        lst34.NumberingStart = CType(0, Short)
        lst34.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst34.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf34.SelectionListType = lst34
        Me.Rtf34.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf34.SelectionSpaceAfter = 0
        Me.Rtf34.SelectionSpaceBefore = 0
        Me.Rtf34.Size = New System.Drawing.Size(480, 73)
        Me.Rtf34.TabIndex = 18
        Me.Rtf34.Text = ""
        '
        'Rtf33
        '
        Me.Rtf33.AcceptsTab = True
        Me.Rtf33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf33.ContextMenuStrip = Me.mnuContext
        Me.Rtf33.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf33.Location = New System.Drawing.Point(506, 46)
        Me.Rtf33.Name = "Rtf33"
        Me.Rtf33.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs33.Bold = False
        cs33.Italic = False
        cs33.Link = False
        cs33.Strikeout = False
        cs33.Underline = False
        Me.Rtf33.SelectionCharStyle = cs33
        Me.Rtf33.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls33.ExactSpacing = 0
        ls33.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf33.SelectionLineSpacing = ls33
        lst33.BulletCharCode = CType(0, Short)
        lst33.NumberingStart = CType(0, Short)
        lst33.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst33.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf33.SelectionListType = lst33
        Me.Rtf33.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf33.SelectionSpaceAfter = 0
        Me.Rtf33.SelectionSpaceBefore = 0
        Me.Rtf33.Size = New System.Drawing.Size(480, 66)
        Me.Rtf33.TabIndex = 17
        Me.Rtf33.Text = ""
        '
        'Rtf32
        '
        Me.Rtf32.AcceptsTab = True
        Me.Rtf32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf32.ContextMenuStrip = Me.mnuContext
        Me.Rtf32.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf32.Location = New System.Drawing.Point(11, 282)
        Me.Rtf32.Name = "Rtf32"
        Me.Rtf32.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs32.Bold = False
        cs32.Italic = False
        cs32.Link = False
        cs32.Strikeout = False
        cs32.Underline = False
        Me.Rtf32.SelectionCharStyle = cs32
        Me.Rtf32.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls32.ExactSpacing = 0
        ls32.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf32.SelectionLineSpacing = ls32
        lst32.BulletCharCode = CType(0, Short)
        lst32.NumberingStart = CType(0, Short)
        lst32.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst32.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf32.SelectionListType = lst32
        Me.Rtf32.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf32.SelectionSpaceAfter = 0
        Me.Rtf32.SelectionSpaceBefore = 0
        Me.Rtf32.Size = New System.Drawing.Size(480, 47)
        Me.Rtf32.TabIndex = 16
        Me.Rtf32.Text = ""
        '
        'Rtf31
        '
        Me.Rtf31.AcceptsTab = True
        Me.Rtf31.ContextMenuStrip = Me.mnuContext
        Me.Rtf31.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf31.Location = New System.Drawing.Point(11, 157)
        Me.Rtf31.Name = "Rtf31"
        Me.Rtf31.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs31.Bold = False
        cs31.Italic = False
        cs31.Link = False
        cs31.Strikeout = False
        cs31.Underline = False
        Me.Rtf31.SelectionCharStyle = cs31
        Me.Rtf31.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ls31.ExactSpacing = 0
        ls31.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.Rtf31.SelectionLineSpacing = ls31
        lst31.BulletCharCode = CType(0, Short)
        lst31.NumberingStart = CType(0, Short)
        lst31.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        lst31.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf31.SelectionListType = lst31
        Me.Rtf31.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Both
        Me.Rtf31.SelectionSpaceAfter = 0
        Me.Rtf31.SelectionSpaceBefore = 0
        Me.Rtf31.Size = New System.Drawing.Size(480, 104)
        Me.Rtf31.TabIndex = 15
        Me.Rtf31.Text = ""
        '
        'Rtf30
        '
        Me.Rtf30.AcceptsTab = True
        Me.Rtf30.ContextMenuStrip = Me.mnuContext
        Me.Rtf30.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf30.Location = New System.Drawing.Point(11, 46)
        Me.Rtf30.Name = "Rtf30"
        Me.Rtf30.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        cs30.Bold = False
        cs30.Italic = False
        cs30.Link = False
        cs30.Strikeout = False
        cs30.Underline = False
        Me.Rtf30.SelectionCharStyle = cs30
    End Sub

End Class
