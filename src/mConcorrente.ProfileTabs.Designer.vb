Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mConcorrente))
        Dim CharStyle1 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle2 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing2 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle2 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle3 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing3 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle3 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle4 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing4 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle4 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle5 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing5 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle5 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle6 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing6 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle6 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle7 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing7 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle7 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle8 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing8 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle8 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle9 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing9 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle9 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle10 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing10 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle10 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Me.UpTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTips.Image = CType(resources.GetObject("UpTips.Image"), System.Drawing.Image)
        Me.UpTips.Location = New System.Drawing.Point(956, 473)
        Me.UpTips.Name = "UpTips"
        Me.UpTips.Size = New System.Drawing.Size(25, 25)
        Me.UpTips.TabIndex = 24
        Me.UpTips.UseVisualStyleBackColor = True
        '
        'downTips
        '
        Me.downTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTips.Image = CType(resources.GetObject("downTips.Image"), System.Drawing.Image)
        Me.downTips.Location = New System.Drawing.Point(981, 473)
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
        Me.cboTips.Location = New System.Drawing.Point(699, 474)
        Me.cboTips.Name = "cboTips"
        Me.cboTips.Size = New System.Drawing.Size(257, 23)
        Me.cboTips.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(657, 478)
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
        Me.Label5.Location = New System.Drawing.Point(13, 478)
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
        Me.cboTits.Location = New System.Drawing.Point(55, 474)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(543, 23)
        Me.cboTits.TabIndex = 20
        '
        'tabConc
        '
        Me.tabConc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabConc.Controls.Add(Me.t0)
        Me.tabConc.Controls.Add(Me.t1)
        Me.tabConc.Controls.Add(Me.t2)
        Me.tabConc.Controls.Add(Me.t3)
        Me.tabConc.Controls.Add(Me.t4)
        Me.tabConc.Controls.Add(Me.t5)
        Me.tabConc.Controls.Add(Me.t6)
        Me.tabConc.Controls.Add(Me.t7)
        Me.tabConc.Controls.Add(Me.t8)
        Me.tabConc.Controls.Add(Me.t9)
        Me.tabConc.Controls.Add(Me.t10)
        Me.tabConc.Controls.Add(Me.t11)
        Me.tabConc.Controls.Add(Me.t12)
        Me.tabConc.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabConc.Location = New System.Drawing.Point(16, 96)
        Me.tabConc.Name = "tabConc"
        Me.tabConc.SelectedIndex = 0
        Me.tabConc.Size = New System.Drawing.Size(994, 372)
        Me.tabConc.TabIndex = 19
        '
        't0
        '
        Me.t0.Controls.Add(Me.GroupTelef)
        Me.t0.Controls.Add(Me.t0DataPerfil)
        Me.t0.Controls.Add(Me.cmdHoje)
        Me.t0.Controls.Add(Me.lblDataPerfil)
        Me.t0.Controls.Add(Me.bT0Mail)
        Me.t0.Controls.Add(Me.tabEscala)
        Me.t0.Controls.Add(Me.lblEscritaMail)
        Me.t0.Controls.Add(Me.Rtf1)
        Me.t0.Controls.Add(Me.t0Site)
        Me.t0.Controls.Add(Me.t0Mail)
        Me.t0.Controls.Add(Me.t0EmpresaPubPrivada)
        Me.t0.Controls.Add(Me.t0SubsidiariaDeQuem)
        Me.t0.Controls.Add(Me.t0Subsidia)
        Me.t0.Controls.Add(Me.bT0Site)
        Me.t0.Controls.Add(Me.lblsiteEscrita)
        Me.t0.Controls.Add(Me.lbl1)
        Me.t0.Controls.Add(Me.lblEmpresaPubPrivada)
        Me.t0.Controls.Add(Me.lblSubsidiariaDeQuem)
        Me.t0.Controls.Add(Me.lblSubsidiaIndependente)
        Me.t0.Location = New System.Drawing.Point(4, 27)
        Me.t0.Name = "t0"
        Me.t0.Padding = New System.Windows.Forms.Padding(3)
        Me.t0.Size = New System.Drawing.Size(986, 341)
        Me.t0.TabIndex = 0
        Me.t0.Text = "Qualificação"
        Me.t0.UseVisualStyleBackColor = True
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
        Me.GroupTelef.Location = New System.Drawing.Point(11, 175)
        Me.GroupTelef.Name = "GroupTelef"
        Me.GroupTelef.Size = New System.Drawing.Size(417, 62)
        Me.GroupTelef.TabIndex = 11
        Me.GroupTelef.TabStop = False
        Me.GroupTelef.Text = "Telefones "
        '
        't0Comercial
        '
        Me.t0Comercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Comercial.ContextMenuStrip = Me.mnuContext
        Me.t0Comercial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Comercial.Location = New System.Drawing.Point(278, 24)
        Me.t0Comercial.MaxLength = 16
        Me.t0Comercial.Name = "t0Comercial"
        Me.t0Comercial.Size = New System.Drawing.Size(114, 23)
        Me.t0Comercial.TabIndex = 1
        '
        'lblTelefComercial
        '
        Me.lblTelefComercial.AutoSize = True
        Me.lblTelefComercial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefComercial.Location = New System.Drawing.Point(201, 28)
        Me.lblTelefComercial.Name = "lblTelefComercial"
        Me.lblTelefComercial.Size = New System.Drawing.Size(77, 15)
        Me.lblTelefComercial.TabIndex = 3
        Me.lblTelefComercial.Text = "Comercial:"
        '
        't0Movel
        '
        Me.t0Movel.ContextMenuStrip = Me.mnuContext
        Me.t0Movel.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Movel.Location = New System.Drawing.Point(62, 24)
        Me.t0Movel.MaxLength = 16
        Me.t0Movel.Name = "t0Movel"
        Me.t0Movel.Size = New System.Drawing.Size(114, 23)
        Me.t0Movel.TabIndex = 0
        '
        'lblCelFone
        '
        Me.lblCelFone.AutoSize = True
        Me.lblCelFone.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCelFone.Location = New System.Drawing.Point(13, 28)
        Me.lblCelFone.Name = "lblCelFone"
        Me.lblCelFone.Size = New System.Drawing.Size(49, 15)
        Me.lblCelFone.TabIndex = 2
        Me.lblCelFone.Text = "Móvel:"
        '
        't0DataPerfil
        '
        Me.t0DataPerfil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0DataPerfil.ContextMenuStrip = Me.mnuContext
        Me.t0DataPerfil.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0DataPerfil.Location = New System.Drawing.Point(201, 11)
        Me.t0DataPerfil.MaxLength = 16
        Me.t0DataPerfil.Name = "t0DataPerfil"
        Me.t0DataPerfil.Size = New System.Drawing.Size(152, 23)
        Me.t0DataPerfil.TabIndex = 0
        Me.t0DataPerfil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdHoje
        '
        Me.cmdHoje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHoje.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHoje.Location = New System.Drawing.Point(355, 10)
        Me.cmdHoje.Name = "cmdHoje"
        Me.cmdHoje.Size = New System.Drawing.Size(73, 25)
        Me.cmdHoje.TabIndex = 1
        Me.cmdHoje.Text = "Hoje"
        Me.cmdHoje.UseVisualStyleBackColor = True
        '
        'lblDataPerfil
        '
        Me.lblDataPerfil.AutoSize = True
        Me.lblDataPerfil.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPerfil.Location = New System.Drawing.Point(11, 15)
        Me.lblDataPerfil.Name = "lblDataPerfil"
        Me.lblDataPerfil.Size = New System.Drawing.Size(147, 15)
        Me.lblDataPerfil.TabIndex = 152
        Me.lblDataPerfil.Text = "Perfil utilizado em:"
        '
        'bT0Mail
        '
        Me.bT0Mail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT0Mail.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bT0Mail.Image = CType(resources.GetObject("bT0Mail.Image"), System.Drawing.Image)
        Me.bT0Mail.Location = New System.Drawing.Point(405, 118)
        Me.bT0Mail.Name = "bT0Mail"
        Me.bT0Mail.Size = New System.Drawing.Size(25, 25)
        Me.bT0Mail.TabIndex = 7
        Me.bT0Mail.UseVisualStyleBackColor = True
        '
        'tabEscala
        '
        Me.tabEscala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabEscala.Controls.Add(Me.TabPage3)
        Me.tabEscala.Controls.Add(Me.TabPage4)
        Me.tabEscala.Location = New System.Drawing.Point(442, 12)
        Me.tabEscala.Name = "tabEscala"
        Me.tabEscala.SelectedIndex = 0
        Me.tabEscala.Size = New System.Drawing.Size(533, 316)
        Me.tabEscala.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Rtf4)
        Me.TabPage3.Controls.Add(Me.Rtf3)
        Me.TabPage3.Controls.Add(Me.Rtf2)
        Me.TabPage3.Controls.Add(Me.lbl2)
        Me.TabPage3.Controls.Add(Me.lbl4)
        Me.TabPage3.Controls.Add(Me.t0nbrEmpresas)
        Me.TabPage3.Controls.Add(Me.lblNbrEmpresas)
        Me.TabPage3.Controls.Add(Me.lbl3)
        Me.TabPage3.Controls.Add(Me.t0nbrServosEscala)
        Me.TabPage3.Controls.Add(Me.lblNbrServosEscala)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(525, 285)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Escala Física - Empresa(s)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Rtf4
        '
        Me.Rtf4.AcceptsTab = True
        Me.Rtf4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf4.ContextMenuStrip = Me.mnuContext
        Me.Rtf4.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf4.Location = New System.Drawing.Point(14, 245)
        Me.Rtf4.Name = "Rtf4"
        Me.Rtf4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.Rtf4.SelectionCharStyle = CharStyle1
        Me.Rtf4.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf4.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = CType(0, Short)
        ParaListStyle1.NumberingStart = CType(0, Short)
        ParaListStyle1.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle1.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf4.SelectionListType = ParaListStyle1
        Me.Rtf4.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf4.SelectionSpaceAfter = 0
        Me.Rtf4.SelectionSpaceBefore = 0
        Me.Rtf4.Size = New System.Drawing.Size(497, 26)
        Me.Rtf4.TabIndex = 4
        Me.Rtf4.Text = ""
        '
        'Rtf3
        '
        Me.Rtf3.AcceptsTab = True
        Me.Rtf3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf3.ContextMenuStrip = Me.mnuContext
        Me.Rtf3.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf3.Location = New System.Drawing.Point(14, 164)
        Me.Rtf3.Name = "Rtf3"
        Me.Rtf3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle2.Bold = False
        CharStyle2.Italic = False
        CharStyle2.Link = False
        CharStyle2.Strikeout = False
        CharStyle2.Underline = False
        Me.Rtf3.SelectionCharStyle = CharStyle2
        Me.Rtf3.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing2.ExactSpacing = 0
        ParaLineSpacing2.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf3.SelectionLineSpacing = ParaLineSpacing2
        ParaListStyle2.BulletCharCode = CType(0, Short)
        ParaListStyle2.NumberingStart = CType(0, Short)
        ParaListStyle2.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle2.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf3.SelectionListType = ParaListStyle2
        Me.Rtf3.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf3.SelectionSpaceAfter = 0
        Me.Rtf3.SelectionSpaceBefore = 0
        Me.Rtf3.Size = New System.Drawing.Size(497, 61)
        Me.Rtf3.TabIndex = 3
        Me.Rtf3.Text = ""
        '
        'Rtf2
        '
        Me.Rtf2.AcceptsTab = True
        Me.Rtf2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf2.ContextMenuStrip = Me.mnuContext
        Me.Rtf2.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf2.Location = New System.Drawing.Point(14, 78)
        Me.Rtf2.Name = "Rtf2"
        Me.Rtf2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle3.Bold = False
        CharStyle3.Italic = False
        CharStyle3.Link = False
        CharStyle3.Strikeout = False
        CharStyle3.Underline = False
        Me.Rtf2.SelectionCharStyle = CharStyle3
        Me.Rtf2.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing3.ExactSpacing = 0
        ParaLineSpacing3.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf2.SelectionLineSpacing = ParaLineSpacing3
        ParaListStyle3.BulletCharCode = CType(0, Short)
        ParaListStyle3.NumberingStart = CType(0, Short)
        ParaListStyle3.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle3.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf2.SelectionListType = ParaListStyle3
        Me.Rtf2.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf2.SelectionSpaceAfter = 0
        Me.Rtf2.SelectionSpaceBefore = 0
        Me.Rtf2.Size = New System.Drawing.Size(497, 66)
        Me.Rtf2.TabIndex = 2
        Me.Rtf2.Text = ""
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(11, 62)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(420, 15)
        Me.lbl2.TabIndex = 17
        Me.lbl2.Text = "Segmentos de mercado que podem servir bem/aceitavelmente..."
        '
        'lbl4
        '
        Me.lbl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(11, 228)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(364, 15)
        Me.lbl4.TabIndex = 19
        Me.lbl4.Text = "Áreas geográficas que podem servir adequadamente..."
        '
        't0nbrEmpresas
        '
        Me.t0nbrEmpresas.ContextMenuStrip = Me.mnuContext
        Me.t0nbrEmpresas.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0nbrEmpresas.Location = New System.Drawing.Point(121, 10)
        Me.t0nbrEmpresas.MaxLength = 16
        Me.t0nbrEmpresas.Name = "t0nbrEmpresas"
        Me.t0nbrEmpresas.Size = New System.Drawing.Size(173, 23)
        Me.t0nbrEmpresas.TabIndex = 0
        Me.t0nbrEmpresas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNbrEmpresas
        '
        Me.lblNbrEmpresas.AutoSize = True
        Me.lblNbrEmpresas.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrEmpresas.Location = New System.Drawing.Point(11, 14)
        Me.lblNbrEmpresas.Name = "lblNbrEmpresas"
        Me.lblNbrEmpresas.Size = New System.Drawing.Size(105, 14)
        Me.lblNbrEmpresas.TabIndex = 15
        Me.lblNbrEmpresas.Text = "N.º Empresas: "
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(11, 147)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(392, 15)
        Me.lbl3.TabIndex = 18
        Me.lbl3.Text = "Que áreas geográficas eles têm mais condições de atuar?"
        '
        't0nbrServosEscala
        '
        Me.t0nbrServosEscala.ContextMenuStrip = Me.mnuContext
        Me.t0nbrServosEscala.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0nbrServosEscala.Location = New System.Drawing.Point(121, 36)
        Me.t0nbrServosEscala.MaxLength = 16
        Me.t0nbrServosEscala.Name = "t0nbrServosEscala"
        Me.t0nbrServosEscala.Size = New System.Drawing.Size(173, 23)
        Me.t0nbrServosEscala.TabIndex = 1
        Me.t0nbrServosEscala.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNbrServosEscala
        '
        Me.lblNbrServosEscala.AutoSize = True
        Me.lblNbrServosEscala.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrServosEscala.Location = New System.Drawing.Point(11, 40)
        Me.lblNbrServosEscala.Name = "lblNbrServosEscala"
        Me.lblNbrServosEscala.Size = New System.Drawing.Size(112, 14)
        Me.lblNbrServosEscala.TabIndex = 16
        Me.lblNbrServosEscala.Text = "N.º Empregados:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.picCon)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(525, 285)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "LogoTipo"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'picCon
        '
        Me.picCon.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.picCon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCon.ContextMenuStrip = Me.mnuContextPics
        Me.picCon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCon.ErrorImage = Nothing
        Me.picCon.InitialImage = Nothing
        Me.picCon.Location = New System.Drawing.Point(3, 3)
        Me.picCon.Name = "picCon"
        Me.picCon.Size = New System.Drawing.Size(519, 279)
        Me.picCon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCon.TabIndex = 127
        Me.picCon.TabStop = False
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
        Me.contxPastPic.Image = Global.DalvoVex.My.Resources.Resources.Camera_icon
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
        'lblEscritaMail
        '
        Me.lblEscritaMail.AutoSize = True
        Me.lblEscritaMail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEscritaMail.Location = New System.Drawing.Point(11, 123)
        Me.lblEscritaMail.Name = "lblEscritaMail"
        Me.lblEscritaMail.Size = New System.Drawing.Size(49, 15)
        Me.lblEscritaMail.TabIndex = 145
        Me.lblEscritaMail.Text = "eMail:"
        '
        'Rtf1
        '
        Me.Rtf1.AcceptsTab = True
        Me.Rtf1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf1.BulletIndent = 10
        Me.Rtf1.ContextMenuStrip = Me.mnuContext
        Me.Rtf1.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf1.Location = New System.Drawing.Point(11, 258)
        Me.Rtf1.Name = "Rtf1"
        Me.Rtf1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle4.Bold = False
        CharStyle4.Italic = False
        CharStyle4.Link = False
        CharStyle4.Strikeout = False
        CharStyle4.Underline = False
        Me.Rtf1.SelectionCharStyle = CharStyle4
        Me.Rtf1.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing4.ExactSpacing = 0
        ParaLineSpacing4.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf1.SelectionLineSpacing = ParaLineSpacing4
        ParaListStyle4.BulletCharCode = CType(0, Short)
        ParaListStyle4.NumberingStart = CType(0, Short)
        ParaListStyle4.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle4.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf1.SelectionListType = ParaListStyle4
        Me.Rtf1.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf1.SelectionSpaceAfter = 0
        Me.Rtf1.SelectionSpaceBefore = 0
        Me.Rtf1.Size = New System.Drawing.Size(419, 70)
        Me.Rtf1.TabIndex = 9
        Me.Rtf1.Text = ""
        '
        't0Site
        '
        Me.t0Site.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Site.ContextMenuStrip = Me.mnuContext
        Me.t0Site.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Site.Location = New System.Drawing.Point(107, 146)
        Me.t0Site.MaxLength = 63
        Me.t0Site.Name = "t0Site"
        Me.t0Site.Size = New System.Drawing.Size(296, 23)
        Me.t0Site.TabIndex = 6
        '
        't0Mail
        '
        Me.t0Mail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Mail.ContextMenuStrip = Me.mnuContext
        Me.t0Mail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Mail.Location = New System.Drawing.Point(107, 119)
        Me.t0Mail.MaxLength = 63
        Me.t0Mail.Name = "t0Mail"
        Me.t0Mail.Size = New System.Drawing.Size(296, 23)
        Me.t0Mail.TabIndex = 5
        '
        't0EmpresaPubPrivada
        '
        Me.t0EmpresaPubPrivada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0EmpresaPubPrivada.ContextMenuStrip = Me.mnuContext
        Me.t0EmpresaPubPrivada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0EmpresaPubPrivada.Location = New System.Drawing.Point(201, 92)
        Me.t0EmpresaPubPrivada.MaxLength = 33
        Me.t0EmpresaPubPrivada.Name = "t0EmpresaPubPrivada"
        Me.t0EmpresaPubPrivada.Size = New System.Drawing.Size(227, 23)
        Me.t0EmpresaPubPrivada.TabIndex = 4
        '
        't0SubsidiariaDeQuem
        '
        Me.t0SubsidiariaDeQuem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0SubsidiariaDeQuem.ContextMenuStrip = Me.mnuContext
        Me.t0SubsidiariaDeQuem.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0SubsidiariaDeQuem.Location = New System.Drawing.Point(201, 65)
        Me.t0SubsidiariaDeQuem.MaxLength = 33
        Me.t0SubsidiariaDeQuem.Name = "t0SubsidiariaDeQuem"
        Me.t0SubsidiariaDeQuem.Size = New System.Drawing.Size(227, 23)
        Me.t0SubsidiariaDeQuem.TabIndex = 3
        '
        't0Subsidia
        '
        Me.t0Subsidia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t0Subsidia.ContextMenuStrip = Me.mnuContext
        Me.t0Subsidia.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t0Subsidia.Location = New System.Drawing.Point(201, 38)
        Me.t0Subsidia.MaxLength = 33
        Me.t0Subsidia.Name = "t0Subsidia"
        Me.t0Subsidia.Size = New System.Drawing.Size(227, 23)
        Me.t0Subsidia.TabIndex = 2
        '
        'bT0Site
        '
        Me.bT0Site.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT0Site.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bT0Site.Image = CType(resources.GetObject("bT0Site.Image"), System.Drawing.Image)
        Me.bT0Site.Location = New System.Drawing.Point(405, 145)
        Me.bT0Site.Name = "bT0Site"
        Me.bT0Site.Size = New System.Drawing.Size(25, 25)
        Me.bT0Site.TabIndex = 8
        Me.bT0Site.UseVisualStyleBackColor = True
        '
        'lblsiteEscrita
        '
        Me.lblsiteEscrita.AutoSize = True
        Me.lblsiteEscrita.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsiteEscrita.Location = New System.Drawing.Point(11, 150)
        Me.lblsiteEscrita.Name = "lblsiteEscrita"
        Me.lblsiteEscrita.Size = New System.Drawing.Size(84, 15)
        Me.lblsiteEscrita.TabIndex = 146
        Me.lblsiteEscrita.Text = "Site/Sítio:"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(11, 240)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(217, 15)
        Me.lbl1.TabIndex = 141
        Me.lbl1.Text = "Morada do Escritório Central: "
        '
        'lblEmpresaPubPrivada
        '
        Me.lblEmpresaPubPrivada.AutoSize = True
        Me.lblEmpresaPubPrivada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresaPubPrivada.Location = New System.Drawing.Point(11, 96)
        Me.lblEmpresaPubPrivada.Name = "lblEmpresaPubPrivada"
        Me.lblEmpresaPubPrivada.Size = New System.Drawing.Size(175, 15)
        Me.lblEmpresaPubPrivada.TabIndex = 144
        Me.lblEmpresaPubPrivada.Text = "Empresa Pública/Privada:"
        '
        'lblSubsidiariaDeQuem
        '
        Me.lblSubsidiariaDeQuem.AutoSize = True
        Me.lblSubsidiariaDeQuem.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubsidiariaDeQuem.Location = New System.Drawing.Point(11, 69)
        Me.lblSubsidiariaDeQuem.Name = "lblSubsidiariaDeQuem"
        Me.lblSubsidiariaDeQuem.Size = New System.Drawing.Size(175, 15)
        Me.lblSubsidiariaDeQuem.TabIndex = 143
        Me.lblSubsidiariaDeQuem.Text = "Se subsidiária, de quem?"
        '
        'lblSubsidiaIndependente
        '
        Me.lblSubsidiaIndependente.AutoSize = True
        Me.lblSubsidiaIndependente.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubsidiaIndependente.Location = New System.Drawing.Point(11, 42)
        Me.lblSubsidiaIndependente.Name = "lblSubsidiaIndependente"
        Me.lblSubsidiaIndependente.Size = New System.Drawing.Size(182, 15)
        Me.lblSubsidiaIndependente.TabIndex = 142
        Me.lblSubsidiaIndependente.Text = "Subsidiária/Independente:"
        '
        't1
        '
        Me.t1.Controls.Add(Me.Rtf5)
        Me.t1.Controls.Add(Me.Rtf6)
        Me.t1.Controls.Add(Me.lbl6)
        Me.t1.Controls.Add(Me.t1nbrSubsidiarias)
        Me.t1.Controls.Add(Me.lblNbrDeSubsidiarias)
        Me.t1.Controls.Add(Me.t1nbrEmpregaSubsidiarias)
        Me.t1.Controls.Add(Me.lblNbrEmpregaSubsidiarias)
        Me.t1.Controls.Add(Me.lbl5)
        Me.t1.Location = New System.Drawing.Point(4, 27)
        Me.t1.Name = "t1"
        Me.t1.Padding = New System.Windows.Forms.Padding(3)
        Me.t1.Size = New System.Drawing.Size(986, 341)
        Me.t1.TabIndex = 1
        Me.t1.Text = "Subsidiárias"
        Me.t1.UseVisualStyleBackColor = True
        '
        'Rtf5
        '
        Me.Rtf5.AcceptsTab = True
        Me.Rtf5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf5.ContextMenuStrip = Me.mnuContext
        Me.Rtf5.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf5.Location = New System.Drawing.Point(320, 28)
        Me.Rtf5.Name = "Rtf5"
        Me.Rtf5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle5.Bold = False
        CharStyle5.Italic = False
        CharStyle5.Link = False
        CharStyle5.Strikeout = False
        CharStyle5.Underline = False
        Me.Rtf5.SelectionCharStyle = CharStyle5
        Me.Rtf5.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing5.ExactSpacing = 0
        ParaLineSpacing5.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf5.SelectionLineSpacing = ParaLineSpacing5
        ParaListStyle5.BulletCharCode = CType(0, Short)
        ParaListStyle5.NumberingStart = CType(0, Short)
        ParaListStyle5.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle5.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf5.SelectionListType = ParaListStyle5
        Me.Rtf5.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf5.SelectionSpaceAfter = 0
        Me.Rtf5.SelectionSpaceBefore = 0
        Me.Rtf5.Size = New System.Drawing.Size(654, 58)
        Me.Rtf5.TabIndex = 2
        Me.Rtf5.Text = ""
        '
        'Rtf6
        '
        Me.Rtf6.AcceptsTab = True
        Me.Rtf6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf6.ContextMenuStrip = Me.mnuContext
        Me.Rtf6.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf6.Location = New System.Drawing.Point(11, 94)
        Me.Rtf6.Name = "Rtf6"
        Me.Rtf6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle6.Bold = False
        CharStyle6.Italic = False
        CharStyle6.Link = False
        CharStyle6.Strikeout = False
        CharStyle6.Underline = False
        Me.Rtf6.SelectionCharStyle = CharStyle6
        Me.Rtf6.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing6.ExactSpacing = 0
        ParaLineSpacing6.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf6.SelectionLineSpacing = ParaLineSpacing6
        ParaListStyle6.BulletCharCode = CType(0, Short)
        ParaListStyle6.NumberingStart = CType(0, Short)
        ParaListStyle6.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle6.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf6.SelectionListType = ParaListStyle6
        Me.Rtf6.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf6.SelectionSpaceAfter = 0
        Me.Rtf6.SelectionSpaceBefore = 0
        Me.Rtf6.Size = New System.Drawing.Size(963, 235)
        Me.Rtf6.TabIndex = 3
        Me.Rtf6.Text = ""
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(8, 78)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(154, 14)
        Me.lbl6.TabIndex = 14
        Me.lbl6.Text = "Notas/Observações... "
        '
        't1nbrSubsidiarias
        '
        Me.t1nbrSubsidiarias.ContextMenuStrip = Me.mnuContext
        Me.t1nbrSubsidiarias.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1nbrSubsidiarias.Location = New System.Drawing.Point(138, 8)
        Me.t1nbrSubsidiarias.MaxLength = 16
        Me.t1nbrSubsidiarias.Name = "t1nbrSubsidiarias"
        Me.t1nbrSubsidiarias.Size = New System.Drawing.Size(169, 23)
        Me.t1nbrSubsidiarias.TabIndex = 0
        '
        'lblNbrDeSubsidiarias
        '
        Me.lblNbrDeSubsidiarias.AutoSize = True
        Me.lblNbrDeSubsidiarias.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrDeSubsidiarias.Location = New System.Drawing.Point(8, 12)
        Me.lblNbrDeSubsidiarias.Name = "lblNbrDeSubsidiarias"
        Me.lblNbrDeSubsidiarias.Size = New System.Drawing.Size(126, 14)
        Me.lblNbrDeSubsidiarias.TabIndex = 12
        Me.lblNbrDeSubsidiarias.Text = "N.º Subsidiárias:"
        '
        't1nbrEmpregaSubsidiarias
        '
        Me.t1nbrEmpregaSubsidiarias.ContextMenuStrip = Me.mnuContext
        Me.t1nbrEmpregaSubsidiarias.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1nbrEmpregaSubsidiarias.Location = New System.Drawing.Point(138, 41)
        Me.t1nbrEmpregaSubsidiarias.MaxLength = 16
        Me.t1nbrEmpregaSubsidiarias.Name = "t1nbrEmpregaSubsidiarias"
        Me.t1nbrEmpregaSubsidiarias.Size = New System.Drawing.Size(169, 23)
        Me.t1nbrEmpregaSubsidiarias.TabIndex = 1
        '
        'lblNbrEmpregaSubsidiarias
        '
        Me.lblNbrEmpregaSubsidiarias.AutoSize = True
        Me.lblNbrEmpregaSubsidiarias.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrEmpregaSubsidiarias.Location = New System.Drawing.Point(8, 45)
        Me.lblNbrEmpregaSubsidiarias.Name = "lblNbrEmpregaSubsidiarias"
        Me.lblNbrEmpregaSubsidiarias.Size = New System.Drawing.Size(112, 14)
        Me.lblNbrEmpregaSubsidiarias.TabIndex = 13
        Me.lblNbrEmpregaSubsidiarias.Text = "N.º Empregados:"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(317, 12)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(63, 14)
        Me.lbl5.TabIndex = 15
        Me.lbl5.Text = "Moradas:"
        '
        't2
        '
        Me.t2.Controls.Add(Me.t2DataFimAnoFiscal)
        Me.t2.Controls.Add(Me.Rtf10)
        Me.t2.Controls.Add(Me.Rtf8)
        Me.t2.Controls.Add(Me.Rtf9)
        Me.t2.Controls.Add(Me.Rtf7)
        Me.t2.Controls.Add(Me.t2FaturacaoAno)
        Me.t2.Controls.Add(Me.t2LucroAno)
        Me.t2.Controls.Add(Me.lbl9)
        Me.t2.Controls.Add(Me.lbl8)
        Me.t2.Controls.Add(Me.lbl7)
        Me.t2.Controls.Add(Me.lblDataFimAnoFiscal)
        Me.t2.Controls.Add(Me.lblLucroAno)
        Me.t2.Controls.Add(Me.lblFaturacaoAno)
        Me.t2.Controls.Add(Me.lbl10)
        Me.t2.Location = New System.Drawing.Point(4, 27)
        Me.t2.Name = "t2"
        Me.t2.Padding = New System.Windows.Forms.Padding(3)
        Me.t2.Size = New System.Drawing.Size(986, 341)
        Me.t2.TabIndex = 2
        Me.t2.Text = "Desempenho Financeiro"
        Me.t2.UseVisualStyleBackColor = True
        '
        't2DataFimAnoFiscal
        '
        Me.t2DataFimAnoFiscal.ContextMenuStrip = Me.mnuContext
        Me.t2DataFimAnoFiscal.CustomFormat = "dd/MM/yyyy"
        Me.t2DataFimAnoFiscal.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2DataFimAnoFiscal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.t2DataFimAnoFiscal.Location = New System.Drawing.Point(584, 37)
        Me.t2DataFimAnoFiscal.Name = "t2DataFimAnoFiscal"
        Me.t2DataFimAnoFiscal.Size = New System.Drawing.Size(113, 23)
        Me.t2DataFimAnoFiscal.TabIndex = 28
        Me.t2DataFimAnoFiscal.Value = New Date(2019, 7, 6, 23, 10, 9, 0)
        '
        'Rtf10
        '
        Me.Rtf10.AcceptsTab = True
        Me.Rtf10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf10.ContextMenuStrip = Me.mnuContext
        Me.Rtf10.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf10.Location = New System.Drawing.Point(498, 186)
        Me.Rtf10.Name = "Rtf10"
        Me.Rtf10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle7.Bold = False
        CharStyle7.Italic = False
        CharStyle7.Link = False
        CharStyle7.Strikeout = False
        CharStyle7.Underline = False
        Me.Rtf10.SelectionCharStyle = CharStyle7
        Me.Rtf10.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing7.ExactSpacing = 0
        ParaLineSpacing7.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf10.SelectionLineSpacing = ParaLineSpacing7
        ParaListStyle7.BulletCharCode = CType(0, Short)
        ParaListStyle7.NumberingStart = CType(0, Short)
        ParaListStyle7.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle7.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf10.SelectionListType = ParaListStyle7
        Me.Rtf10.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf10.SelectionSpaceAfter = 0
        Me.Rtf10.SelectionSpaceBefore = 0
        Me.Rtf10.Size = New System.Drawing.Size(476, 143)
        Me.Rtf10.TabIndex = 6
        Me.Rtf10.Text = ""
        '
        'Rtf8
        '
        Me.Rtf8.AcceptsTab = True
        Me.Rtf8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf8.ContextMenuStrip = Me.mnuContext
        Me.Rtf8.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf8.Location = New System.Drawing.Point(11, 184)
        Me.Rtf8.Name = "Rtf8"
        Me.Rtf8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle8.Bold = False
        CharStyle8.Italic = False
        CharStyle8.Link = False
        CharStyle8.Strikeout = False
        CharStyle8.Underline = False
        Me.Rtf8.SelectionCharStyle = CharStyle8
        Me.Rtf8.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing8.ExactSpacing = 0
        ParaLineSpacing8.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf8.SelectionLineSpacing = ParaLineSpacing8
        ParaListStyle8.BulletCharCode = CType(0, Short)
        ParaListStyle8.NumberingStart = CType(0, Short)
        ParaListStyle8.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle8.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf8.SelectionListType = ParaListStyle8
        Me.Rtf8.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf8.SelectionSpaceAfter = 0
        Me.Rtf8.SelectionSpaceBefore = 0
        Me.Rtf8.Size = New System.Drawing.Size(476, 145)
        Me.Rtf8.TabIndex = 4
        Me.Rtf8.Text = ""
        '
        'Rtf9
        '
        Me.Rtf9.AcceptsTab = True
        Me.Rtf9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf9.ContextMenuStrip = Me.mnuContext
        Me.Rtf9.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf9.Location = New System.Drawing.Point(498, 87)
        Me.Rtf9.Name = "Rtf9"
        Me.Rtf9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle9.Bold = False
        CharStyle9.Italic = False
        CharStyle9.Link = False
        CharStyle9.Strikeout = False
        CharStyle9.Underline = False
        Me.Rtf9.SelectionCharStyle = CharStyle9
        Me.Rtf9.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing9.ExactSpacing = 0
        ParaLineSpacing9.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf9.SelectionLineSpacing = ParaLineSpacing9
        ParaListStyle9.BulletCharCode = CType(0, Short)
        ParaListStyle9.NumberingStart = CType(0, Short)
        ParaListStyle9.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle9.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf9.SelectionListType = ParaListStyle9
        Me.Rtf9.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf9.SelectionSpaceAfter = 0
        Me.Rtf9.SelectionSpaceBefore = 0
        Me.Rtf9.Size = New System.Drawing.Size(476, 77)
        Me.Rtf9.TabIndex = 5
        Me.Rtf9.Text = ""
        '
        'Rtf7
        '
        Me.Rtf7.AcceptsTab = True
        Me.Rtf7.ContextMenuStrip = Me.mnuContext
        Me.Rtf7.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf7.Location = New System.Drawing.Point(11, 87)
        Me.Rtf7.Name = "Rtf7"
        Me.Rtf7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle10.Bold = False
        CharStyle10.Italic = False
        CharStyle10.Link = False
        CharStyle10.Strikeout = False
        CharStyle10.Underline = False
        Me.Rtf7.SelectionCharStyle = CharStyle10
        Me.Rtf7.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing10.ExactSpacing = 0
        ParaLineSpacing10.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.AtLeast
        Me.Rtf7.SelectionLineSpacing = ParaLineSpacing10
        ParaListStyle10.BulletCharCode = CType(0, Short)
        ParaListStyle10.NumberingStart = CType(0, Short)
        ParaListStyle10.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.NoNumber
        ParaListStyle10.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf7.SelectionListType = ParaListStyle10
        Me.Rtf7.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.Rtf7.SelectionSpaceAfter = 0
        Me.Rtf7.SelectionSpaceBefore = 0
        Me.Rtf7.Size = New System.Drawing.Size(476, 78)
        Me.Rtf7.TabIndex = 3
        Me.Rtf7.Text = ""
        '
        't2FaturacaoAno
        '
        Me.t2FaturacaoAno.ContextMenuStrip = Me.mnuContext
        Me.t2FaturacaoAno.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2FaturacaoAno.Location = New System.Drawing.Point(184, 8)
        Me.t2FaturacaoAno.MaxLength = 16
        Me.t2FaturacaoAno.Name = "t2FaturacaoAno"
        Me.t2FaturacaoAno.Size = New System.Drawing.Size(152, 23)
        Me.t2FaturacaoAno.TabIndex = 0
        '
        't2LucroAno
        '
        Me.t2LucroAno.ContextMenuStrip = Me.mnuContext
        Me.t2LucroAno.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2LucroAno.Location = New System.Drawing.Point(184, 37)
        Me.t2LucroAno.MaxLength = 16
        Me.t2LucroAno.Name = "t2LucroAno"
        Me.t2LucroAno.Size = New System.Drawing.Size(152, 23)
        Me.t2LucroAno.TabIndex = 1
        '
        'lbl9
        '
        Me.lbl9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.Location = New System.Drawing.Point(498, 71)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(383, 13)
        Me.lbl9.TabIndex = 26
        Me.lbl9.Text = "Classificação segundo a Dun e Breadstreet..."
        '
        'lbl8
        '
        Me.lbl8.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(8, 168)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(372, 13)
        Me.lbl8.TabIndex = 25
        Me.lbl8.Text = "Algum problema financeiro fora do normal..."
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(8, 71)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(301, 15)
        Me.lbl7.TabIndex = 24
        Me.lbl7.Text = "Tendência dos lucros nos últimos 2-3 anos:"
        '
        'lblDataFimAnoFiscal
        '
        Me.lblDataFimAnoFiscal.AutoSize = True
        Me.lblDataFimAnoFiscal.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFimAnoFiscal.Location = New System.Drawing.Point(342, 41)
        Me.lblDataFimAnoFiscal.Name = "lblDataFimAnoFiscal"
        Me.lblDataFimAnoFiscal.Size = New System.Drawing.Size(238, 15)
        Me.lblDataFimAnoFiscal.TabIndex = 23
        Me.lblDataFimAnoFiscal.Text = "Data em que termina o ano fiscal:"
        '
        'lblLucroAno
        '
        Me.lblLucroAno.AutoSize = True
        Me.lblLucroAno.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLucroAno.Location = New System.Drawing.Point(7, 41)
        Me.lblLucroAno.Name = "lblLucroAno"
        Me.lblLucroAno.Size = New System.Drawing.Size(147, 15)
        Me.lblLucroAno.TabIndex = 22
        Me.lblLucroAno.Text = "Lucro do último ano:"
    End Sub

End Class
