Partial Class mEncrypted
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mEncrypted))
        Dim CharStyle2 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing2 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle2 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.totTime = New System.Windows.Forms.Label()
        Me.atrasSch = New System.Windows.Forms.Button()
        Me.frenteSch = New System.Windows.Forms.Button()
        Me.totTits = New System.Windows.Forms.Label()
        Me.txProcurar = New System.Windows.Forms.ComboBox()
        Me.cboSch = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextTip = New System.Windows.Forms.TextBox()
        Me.TextTit = New System.Windows.Forms.TextBox()
        Me.numTip = New System.Windows.Forms.Label()
        Me.firstTip = New System.Windows.Forms.Button()
        Me.lastTip = New System.Windows.Forms.Button()
        Me.previousTip = New System.Windows.Forms.Button()
        Me.newTip = New System.Windows.Forms.Button()
        Me.delTip = New System.Windows.Forms.Button()
        Me.nextTip = New System.Windows.Forms.Button()
        Me.firstTit = New System.Windows.Forms.Button()
        Me.lastTit = New System.Windows.Forms.Button()
        Me.previousTit = New System.Windows.Forms.Button()
        Me.newTit = New System.Windows.Forms.Button()
        Me.delTit = New System.Windows.Forms.Button()
        Me.nextTit = New System.Windows.Forms.Button()
        Me.numTitInTits = New System.Windows.Forms.Label()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.abrirDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.expImpTipo = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportarDip = New System.Windows.Forms.ToolStripMenuItem()
        Me.importarDip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.salvarComprimindo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveRtfCrypt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtPath = New System.Windows.Forms.ToolStripTextBox()
        Me.bEditarDocs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbDateTimeFormats = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtCustom = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.btnCut = New System.Windows.Forms.ToolStripButton()
        Me.btnCopy = New System.Windows.Forms.ToolStripButton()
        Me.btnPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.bCryptPlus = New System.Windows.Forms.ToolStripSplitButton()
        Me.textCryptPassWord = New System.Windows.Forms.ToolStripTextBox()
        Me.lblEscrevaAcimaSenha = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdCifrando = New System.Windows.Forms.ToolStripMenuItem()
        Me.bDesCryptPlus = New System.Windows.Forms.ToolStripSplitButton()
        Me.textDesCryptPassWord = New System.Windows.Forms.ToolStripTextBox()
        Me.lblEscrevaDesCryptPW = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdDecifrando = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.bAtualizarRec = New System.Windows.Forms.ToolStripButton()
        Me.bSchSubstituir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnUndo = New System.Windows.Forms.ToolStripButton()
        Me.btnRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cboFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.cboFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.allFontes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.corTexto = New System.Windows.Forms.ToolStripMenuItem()
        Me.corDestaque = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.estiloTacaPonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.estiloOnda = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cxCorTexto = New System.Windows.Forms.ToolStripMenuItem()
        Me.cxCorFundo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.reporCoresInicio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.WordWrapTrue = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordWrapFalse = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnBold = New System.Windows.Forms.ToolStripButton()
        Me.btnUnderline = New System.Windows.Forms.ToolStripButton()
        Me.btnItalic = New System.Windows.Forms.ToolStripButton()
        Me.btnStrikeThrough = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.bAlignLeft = New System.Windows.Forms.ToolStripButton()
        Me.bAlignCenter = New System.Windows.Forms.ToolStripButton()
        Me.bAlignRight = New System.Windows.Forms.ToolStripButton()
        Me.bJustify = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNumberedList = New System.Windows.Forms.ToolStripButton()
        Me.btnBulletedList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.sortTips = New System.Windows.Forms.ToolStripButton()
        Me.sortTits = New System.Windows.Forms.ToolStripButton()
        Me.Desfragmentar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.noRemoverRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.yesRemoveRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.myGroupBox = New System.Windows.Forms.GroupBox()
        Me.contarMatch = New System.Windows.Forms.Button()
        Me.substituirTudo = New System.Windows.Forms.Button()
        Me.Substituir = New System.Windows.Forms.Button()
        Me.Adiante = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.yesPalavraInteira = New System.Windows.Forms.CheckBox()
        Me.yesDiferenciar = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTxtSubstitui = New System.Windows.Forms.ComboBox()
        Me.cboTxtEncontrar = New System.Windows.Forms.ComboBox()
        Me.rtfDoc = New caSharp.ExtendedRichTextBox()
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextPast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextSelAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.rulerDoc = New caSharp.TextRuler()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.UpTips = New System.Windows.Forms.Button()
        Me.downTips = New System.Windows.Forms.Button()
        Me.cboTips = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTits = New System.Windows.Forms.ComboBox()
        Me.recNumber = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.totTips = New System.Windows.Forms.TextBox()
        Me.ToolStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.myGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(316, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 271
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totTime
        '
        Me.totTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTime.AutoSize = True
        Me.totTime.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTime.Location = New System.Drawing.Point(527, 61)
        Me.totTime.Name = "totTime"
        Me.totTime.Size = New System.Drawing.Size(21, 15)
        Me.totTime.TabIndex = 270
        Me.totTime.Text = "0s"
        '
        'atrasSch
        '
        Me.atrasSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.atrasSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atrasSch.Image = CType(resources.GetObject("atrasSch.Image"), System.Drawing.Image)
        Me.atrasSch.Location = New System.Drawing.Point(477, 56)
        Me.atrasSch.Name = "atrasSch"
        Me.atrasSch.Size = New System.Drawing.Size(25, 25)
        Me.atrasSch.TabIndex = 16
        Me.atrasSch.UseVisualStyleBackColor = True
        '
        'frenteSch
        '
        Me.frenteSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frenteSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frenteSch.Image = CType(resources.GetObject("frenteSch.Image"), System.Drawing.Image)
        Me.frenteSch.Location = New System.Drawing.Point(502, 56)
        Me.frenteSch.Name = "frenteSch"
        Me.frenteSch.Size = New System.Drawing.Size(25, 25)
        Me.frenteSch.TabIndex = 17
        Me.frenteSch.UseVisualStyleBackColor = True
        '
        'totTits
        '
        Me.totTits.AutoSize = True
        Me.totTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTits.Location = New System.Drawing.Point(243, 61)
        Me.totTits.Name = "totTits"
        Me.totTits.Size = New System.Drawing.Size(28, 15)
        Me.totTits.TabIndex = 267
        Me.totTits.Text = "tot"
        '
        'txProcurar
        '
        Me.txProcurar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txProcurar.DropDownWidth = 221
        Me.txProcurar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProcurar.FormattingEnabled = True
        Me.txProcurar.Location = New System.Drawing.Point(420, 57)
        Me.txProcurar.Name = "txProcurar"
        Me.txProcurar.Size = New System.Drawing.Size(57, 23)
        Me.txProcurar.TabIndex = 0
        '
        'cboSch
        '
        Me.cboSch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSch.DropDownWidth = 100
        Me.cboSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSch.FormattingEnabled = True
        Me.cboSch.Items.AddRange(New Object() {"Tipo", "Título", "Texto", "Data", "Registro"})
        Me.cboSch.Location = New System.Drawing.Point(341, 57)
        Me.cboSch.Name = "cboSch"
        Me.cboSch.Size = New System.Drawing.Size(79, 23)
        Me.cboSch.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(697, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 15)
        Me.Label2.TabIndex = 264
        Me.Label2.Text = "Tipo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 15)
        Me.Label1.TabIndex = 263
        Me.Label1.Text = "Título:"
        '
        'TextTip
        '
        Me.TextTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTip.Location = New System.Drawing.Point(739, 29)
        Me.TextTip.MaxLength = 64
        Me.TextTip.Name = "TextTip"
        Me.TextTip.Size = New System.Drawing.Size(210, 23)
        Me.TextTip.TabIndex = 2
        '
        'TextTit
        '
        Me.TextTit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTit.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTit.Location = New System.Drawing.Point(68, 29)
        Me.TextTit.MaxLength = 129
        Me.TextTit.Name = "TextTit"
        Me.TextTit.Size = New System.Drawing.Size(623, 23)
        Me.TextTit.TabIndex = 1
        '
        'numTip
        '
        Me.numTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTip.Location = New System.Drawing.Point(764, 57)
        Me.numTip.Name = "numTip"
        Me.numTip.Size = New System.Drawing.Size(35, 23)
        Me.numTip.TabIndex = 260
        Me.numTip.Text = "000"
        Me.numTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTip
        '
        Me.firstTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.firstTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTip.Image = CType(resources.GetObject("firstTip.Image"), System.Drawing.Image)
        Me.firstTip.Location = New System.Drawing.Point(714, 56)
        Me.firstTip.Name = "firstTip"
        Me.firstTip.Size = New System.Drawing.Size(25, 25)
        Me.firstTip.TabIndex = 10
        Me.firstTip.UseVisualStyleBackColor = True
        '
        'lastTip
        '
        Me.lastTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lastTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTip.Image = CType(resources.GetObject("lastTip.Image"), System.Drawing.Image)
        Me.lastTip.Location = New System.Drawing.Point(824, 56)
        Me.lastTip.Name = "lastTip"
        Me.lastTip.Size = New System.Drawing.Size(25, 25)
        Me.lastTip.TabIndex = 13
        Me.lastTip.UseVisualStyleBackColor = True
        '
        'previousTip
        '
        Me.previousTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.previousTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTip.Image = CType(resources.GetObject("previousTip.Image"), System.Drawing.Image)
        Me.previousTip.Location = New System.Drawing.Point(739, 56)
        Me.previousTip.Name = "previousTip"
        Me.previousTip.Size = New System.Drawing.Size(25, 25)
        Me.previousTip.TabIndex = 11
        Me.previousTip.UseVisualStyleBackColor = True
        '
        'newTip
        '
        Me.newTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.newTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTip.Image = CType(resources.GetObject("newTip.Image"), System.Drawing.Image)
        Me.newTip.Location = New System.Drawing.Point(849, 56)
        Me.newTip.Name = "newTip"
        Me.newTip.Size = New System.Drawing.Size(25, 25)
        Me.newTip.TabIndex = 14
        Me.newTip.UseVisualStyleBackColor = True
        '
        'delTip
        '
        Me.delTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.delTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTip.Image = CType(resources.GetObject("delTip.Image"), System.Drawing.Image)
        Me.delTip.Location = New System.Drawing.Point(874, 56)
        Me.delTip.Name = "delTip"
        Me.delTip.Size = New System.Drawing.Size(25, 25)
        Me.delTip.TabIndex = 15
        Me.delTip.UseVisualStyleBackColor = True
        '
        'nextTip
        '
        Me.nextTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nextTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTip.Image = CType(resources.GetObject("nextTip.Image"), System.Drawing.Image)
        Me.nextTip.Location = New System.Drawing.Point(799, 56)
        Me.nextTip.Name = "nextTip"
        Me.nextTip.Size = New System.Drawing.Size(25, 25)
        Me.nextTip.TabIndex = 12
        Me.nextTip.UseVisualStyleBackColor = True
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(43, 56)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 4
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(168, 56)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 7
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(68, 56)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 5
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(193, 56)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 8
        Me.newTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(218, 56)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 9
        Me.delTit.UseVisualStyleBackColor = True
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(143, 56)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 6
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'numTitInTits
        '
        Me.numTitInTits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTitInTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTitInTits.Location = New System.Drawing.Point(93, 57)
        Me.numTitInTits.Name = "numTitInTits"
        Me.numTitInTits.Size = New System.Drawing.Size(50, 23)
        Me.numTitInTits.TabIndex = 253
        Me.numTitInTits.Text = "00000"
        Me.numTitInTits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.OpenToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton3, Me.bEditarDocs, Me.ToolStripSeparator17, Me.mnuInsert, Me.ToolStripSeparator10, Me.mnuEditSelectAll, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.ToolStripSeparator7, Me.bCryptPlus, Me.bDesCryptPlus, Me.ToolStripSeparator8, Me.bAtualizarRec, Me.bSchSubstituir, Me.ToolStripSeparator18, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator4, Me.cboFontName, Me.cboFontSize, Me.ToolStripSeparator15, Me.allFontes, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnStrikeThrough, Me.ToolStripSeparator11, Me.bAlignLeft, Me.bAlignCenter, Me.bAlignRight, Me.bJustify, Me.ToolStripSeparator12, Me.btnNumberedList, Me.btnBulletedList, Me.ToolStripSeparator13, Me.sortTips, Me.sortTits, Me.Desfragmentar})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(961, 25)
        Me.ToolStrip.TabIndex = 275
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(23, 22)
        Me.btnNew.ToolTipText = "Editar em prévios/novo texto previamente"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.ToolTipText = "Abrir um ficheiro..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.ToolTipText = "Imprimir o título"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.ToolTipText = "Configurações impressão..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirDataBase, Me.expImpTipo, Me.ToolStripSeparator14, Me.salvarComprimindo, Me.mnuSaveRtfCrypt, Me.ToolStripSeparator16, Me.txtPath})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(29, 22)
        '
        'abrirDataBase
        '
        Me.abrirDataBase.Name = "abrirDataBase"
        Me.abrirDataBase.Size = New System.Drawing.Size(360, 22)
        Me.abrirDataBase.Text = "Abrir uma nova / existente DataBase"
        '
        'expImpTipo
        '
        Me.expImpTipo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exportarDip, Me.importarDip})
        Me.expImpTipo.Name = "expImpTipo"
        Me.expImpTipo.Size = New System.Drawing.Size(360, 22)
        Me.expImpTipo.Text = "Exportar / Importar Tipo"
        '
        'exportarDip
        '
        Me.exportarDip.Name = "exportarDip"
        Me.exportarDip.Size = New System.Drawing.Size(120, 22)
        Me.exportarDip.Text = "Exportar"
        '
        'importarDip
        '
        Me.importarDip.Name = "importarDip"
        Me.importarDip.Size = New System.Drawing.Size(120, 22)
        Me.importarDip.Text = "Importar"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(357, 6)
        '
        'salvarComprimindo
        '
        Me.salvarComprimindo.Name = "salvarComprimindo"
        Me.salvarComprimindo.Size = New System.Drawing.Size(360, 22)
        Me.salvarComprimindo.Text = "Salvar Título..."
        '
        'mnuSaveRtfCrypt
        '
        Me.mnuSaveRtfCrypt.Name = "mnuSaveRtfCrypt"
        Me.mnuSaveRtfCrypt.Size = New System.Drawing.Size(360, 22)
        Me.mnuSaveRtfCrypt.Text = "Salvar Título cifrado (*.crypt)"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(357, 6)
        '
        'txtPath
        '
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(300, 23)
        '
        'bEditarDocs
        '
        Me.bEditarDocs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bEditarDocs.Image = My.Resources.Resources.Actions_view_pim_tasks__icon
        Me.bEditarDocs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bEditarDocs.Name = "bEditarDocs"
        Me.bEditarDocs.Size = New System.Drawing.Size(23, 22)
        Me.bEditarDocs.ToolTipText = "editar título em prévios"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'mnuInsert
        '
        Me.mnuInsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertDateTime})
        Me.mnuInsert.Image = My.Resources.Resources.WATCH
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(28, 25)
        Me.mnuInsert.ToolTipText = "Inserir Data/horas"
        '
        'mnuInsertDateTime
        '
        Me.mnuInsertDateTime.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbDateTimeFormats, Me.ToolStripSeparator9, Me.txtCustom})
        Me.mnuInsertDateTime.Image = CType(resources.GetObject("mnuInsertDateTime.Image"), System.Drawing.Image)
        Me.mnuInsertDateTime.Name = "mnuInsertDateTime"
        Me.mnuInsertDateTime.Size = New System.Drawing.Size(129, 22)
        Me.mnuInsertDateTime.Text = "Data/Hora"
        '
        'cmbDateTimeFormats
        '
        Me.cmbDateTimeFormats.AutoSize = False
        Me.cmbDateTimeFormats.BackColor = System.Drawing.Color.OldLace
        Me.cmbDateTimeFormats.DropDownHeight = 200
        Me.cmbDateTimeFormats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateTimeFormats.IntegralHeight = False
        Me.cmbDateTimeFormats.Name = "cmbDateTimeFormats"
        Me.cmbDateTimeFormats.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(257, 6)
        '
        'txtCustom
        '
        Me.txtCustom.AutoSize = False
        Me.txtCustom.BackColor = System.Drawing.Color.OldLace
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.ReadOnly = True
        Me.txtCustom.Size = New System.Drawing.Size(200, 21)
        Me.txtCustom.Text = "específicos formatos da data/hora"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'mnuEditSelectAll
        '
        Me.mnuEditSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEditSelectAll.Image = My.Resources.Resources.selectAll
        Me.mnuEditSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuEditSelectAll.Name = "mnuEditSelectAll"
        Me.mnuEditSelectAll.Size = New System.Drawing.Size(23, 22)
        Me.mnuEditSelectAll.ToolTipText = "selecionar tudo"
        '
        'btnCut
        '
        Me.btnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCut.Image = CType(resources.GetObject("btnCut.Image"), System.Drawing.Image)
        Me.btnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(23, 22)
        Me.btnCut.ToolTipText = "Cortar texto selecionado"
        '
        'btnCopy
        '
        Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy.ToolTipText = "Copiar texto selecionado"
        '
        'btnPaste
        '
        Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste.ToolTipText = "colar texto"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'bCryptPlus
        '
        Me.bCryptPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bCryptPlus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.textCryptPassWord, Me.lblEscrevaAcimaSenha, Me.ToolStripSeparator20, Me.cmdCifrando})
        Me.bCryptPlus.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCryptPlus.Image = My.Resources.Resources.cifrar
        Me.bCryptPlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bCryptPlus.Name = "bCryptPlus"
        Me.bCryptPlus.Size = New System.Drawing.Size(32, 22)
        Me.bCryptPlus.ToolTipText = "Cifrar o Texto visível"
        '
        'textCryptPassWord
        '
        Me.textCryptPassWord.AcceptsReturn = True
        Me.textCryptPassWord.AcceptsTab = True
        Me.textCryptPassWord.BackColor = System.Drawing.SystemColors.Window
        Me.textCryptPassWord.MaxLength = 256
        Me.textCryptPassWord.Name = "textCryptPassWord"
        Me.textCryptPassWord.Size = New System.Drawing.Size(243, 23)
        '
        'lblEscrevaAcimaSenha
        '
        Me.lblEscrevaAcimaSenha.Name = "lblEscrevaAcimaSenha"
        Me.lblEscrevaAcimaSenha.Size = New System.Drawing.Size(305, 22)
        Me.lblEscrevaAcimaSenha.Text = "Escreva acima a senha para Cifrar"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(302, 6)
        '
        'cmdCifrando
        '
        Me.cmdCifrando.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCifrando.Name = "cmdCifrando"
        Me.cmdCifrando.Size = New System.Drawing.Size(305, 22)
        Me.cmdCifrando.Text = "Cifrar texto abaixo (Click aqui)"
        '
        'bDesCryptPlus
        '
        Me.bDesCryptPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bDesCryptPlus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.textDesCryptPassWord, Me.lblEscrevaDesCryptPW, Me.ToolStripSeparator21, Me.cmdDecifrando})
        Me.bDesCryptPlus.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bDesCryptPlus.Image = My.Resources.Resources.SECUR05
        Me.bDesCryptPlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bDesCryptPlus.Name = "bDesCryptPlus"
        Me.bDesCryptPlus.Size = New System.Drawing.Size(32, 22)
        Me.bDesCryptPlus.ToolTipText = "Decifrar o Texto visível"
        '
        'textDesCryptPassWord
        '
        Me.textDesCryptPassWord.AcceptsReturn = True
        Me.textDesCryptPassWord.AcceptsTab = True
        Me.textDesCryptPassWord.BackColor = System.Drawing.SystemColors.Window
        Me.textDesCryptPassWord.MaxLength = 256
        Me.textDesCryptPassWord.Name = "textDesCryptPassWord"
        Me.textDesCryptPassWord.Size = New System.Drawing.Size(243, 23)
        '
        'lblEscrevaDesCryptPW
        '
        Me.lblEscrevaDesCryptPW.Name = "lblEscrevaDesCryptPW"
        Me.lblEscrevaDesCryptPW.Size = New System.Drawing.Size(319, 22)
        Me.lblEscrevaDesCryptPW.Text = "Escreva acima a senha para Decifrar"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(316, 6)
        '
        'cmdDecifrando
        '
        Me.cmdDecifrando.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDecifrando.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDecifrando.Name = "cmdDecifrando"
        Me.cmdDecifrando.Size = New System.Drawing.Size(319, 22)
        Me.cmdDecifrando.Text = "Decifrar texto abaixo (Click aqui)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'bAtualizarRec
        '
        Me.bAtualizarRec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAtualizarRec.Image = My.Resources.Resources.saveAtualizar
        Me.bAtualizarRec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAtualizarRec.Name = "bAtualizarRec"
        Me.bAtualizarRec.Size = New System.Drawing.Size(23, 22)
        Me.bAtualizarRec.ToolTipText = "salvar registro manualmente"
        '
        'bSchSubstituir
        '
        Me.bSchSubstituir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bSchSubstituir.Image = CType(resources.GetObject("bSchSubstituir.Image"), System.Drawing.Image)
        Me.bSchSubstituir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bSchSubstituir.Name = "bSchSubstituir"
        Me.bSchSubstituir.Size = New System.Drawing.Size(23, 22)
        Me.bSchSubstituir.ToolTipText = "Pesquisar/Substituir no Texto visível"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 22)
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Image = CType(resources.GetObject("btnRedo.Image"), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'cboFontName
        '
        Me.cboFontName.DropDownHeight = 460
        Me.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontName.DropDownWidth = 210
        Me.cboFontName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboFontName.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFontName.IntegralHeight = False
        Me.cboFontName.Name = "cboFontName"
        Me.cboFontName.Size = New System.Drawing.Size(170, 25)
        '
        'cboFontSize
        '
        Me.cboFontSize.DropDownHeight = 260
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboFontSize.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFontSize.IntegralHeight = False
        Me.cboFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "30", "36", "48", "60", "72", "85", "100"})
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'allFontes
        '
        Me.allFontes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.allFontes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ToolStripMenuItem2})
        Me.allFontes.Image = CType(resources.GetObject("allFontes.Image"), System.Drawing.Image)
        Me.allFontes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.allFontes.Name = "allFontes"
        Me.allFontes.Size = New System.Drawing.Size(29, 22)
        Me.allFontes.ToolTipText = "Cores e Estilos"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.corTexto, Me.corDestaque})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem1.Text = "Cores do Texto"
        '
        'corTexto
        '
        Me.corTexto.Name = "corTexto"
        Me.corTexto.Size = New System.Drawing.Size(170, 22)
        Me.corTexto.Text = "Cor do Texto..."
        '
        'corDestaque
        '
        Me.corDestaque.Name = "corDestaque"
        Me.corDestaque.Size = New System.Drawing.Size(170, 22)
        Me.corDestaque.Text = "Cor do destaque..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estiloTacaPonto, Me.estiloOnda})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem4.Text = "Estilo do sublinhado"
        '
        'estiloTacaPonto
        '
        Me.estiloTacaPonto.Name = "estiloTacaPonto"
        Me.estiloTacaPonto.Size = New System.Drawing.Size(172, 22)
        Me.estiloTacaPonto.Text = "Traço ponto ponto"
        '
        'estiloOnda
        '
        Me.estiloOnda.Name = "estiloOnda"
        Me.estiloOnda.Size = New System.Drawing.Size(172, 22)
        Me.estiloOnda.Text = "Onda"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxCorTexto, Me.cxCorFundo, Me.ToolStripSeparator6, Me.reporCoresInicio})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem2.Text = "Cores do Documento."
        '
        'cxCorTexto
        '
        Me.cxCorTexto.Name = "cxCorTexto"
        Me.cxCorTexto.Size = New System.Drawing.Size(150, 22)
        Me.cxCorTexto.Text = "Cor do Texto..."
        '
        'cxCorFundo
        '
        Me.cxCorFundo.Name = "cxCorFundo"
        Me.cxCorFundo.Size = New System.Drawing.Size(150, 22)
        Me.cxCorFundo.Text = "Cor de Fundo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(147, 6)
        '
        'reporCoresInicio
        '
        Me.reporCoresInicio.Name = "reporCoresInicio"
        Me.reporCoresInicio.Size = New System.Drawing.Size(150, 22)
        Me.reporCoresInicio.Text = "Repôr cores"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordWrapTrue, Me.WordWrapFalse})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.ToolTipText = "quebra automaticamente palavra para o início da próxima linha quando necessário"
        '
        'WordWrapTrue
        '
        Me.WordWrapTrue.Name = "WordWrapTrue"
        Me.WordWrapTrue.Size = New System.Drawing.Size(171, 22)
        Me.WordWrapTrue.Text = "WordWrap = True"
        '
        'WordWrapFalse
        '
        Me.WordWrapFalse.Name = "WordWrapFalse"
        Me.WordWrapFalse.Size = New System.Drawing.Size(171, 22)
        Me.WordWrapFalse.Text = "WordWrap = False"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnBold
        '
        Me.btnBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(23, 22)
        '
        'btnUnderline
        '
        Me.btnUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(23, 22)
        '
        'btnItalic
        '
        Me.btnItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(23, 22)
        '
        'btnStrikeThrough
        '
        Me.btnStrikeThrough.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStrikeThrough.Image = CType(resources.GetObject("btnStrikeThrough.Image"), System.Drawing.Image)
        Me.btnStrikeThrough.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStrikeThrough.Name = "btnStrikeThrough"
        Me.btnStrikeThrough.Size = New System.Drawing.Size(23, 22)
        Me.btnStrikeThrough.ToolTipText = "Desenhar uma linha no meio do texto selecionado"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'bAlignLeft
        '
        Me.bAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignLeft.Image = CType(resources.GetObject("bAlignLeft.Image"), System.Drawing.Image)
        Me.bAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAlignLeft.Name = "bAlignLeft"
        Me.bAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.bAlignLeft.ToolTipText = "Alinhar à esquerda"
        '
        'bAlignCenter
        '
        Me.bAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignCenter.Image = CType(resources.GetObject("bAlignCenter.Image"), System.Drawing.Image)
        Me.bAlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAlignCenter.Name = "bAlignCenter"
        Me.bAlignCenter.Size = New System.Drawing.Size(23, 22)
        Me.bAlignCenter.ToolTipText = "Alinhar centro"
        '
        'bAlignRight
        '
        Me.bAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignRight.Image = CType(resources.GetObject("bAlignRight.Image"), System.Drawing.Image)
        Me.bAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAlignRight.Name = "bAlignRight"
        Me.bAlignRight.Size = New System.Drawing.Size(23, 22)
        Me.bAlignRight.ToolTipText = "Alinhar à direita"
        '
        'bJustify
        '
        Me.bJustify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bJustify.Image = CType(resources.GetObject("bJustify.Image"), System.Drawing.Image)
        Me.bJustify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bJustify.Name = "bJustify"
        Me.bJustify.Size = New System.Drawing.Size(23, 22)
        Me.bJustify.ToolTipText = "distribuir o texto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uniformemente entre" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as margens."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'btnNumberedList
        '
        Me.btnNumberedList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNumberedList.Image = CType(resources.GetObject("btnNumberedList.Image"), System.Drawing.Image)
        Me.btnNumberedList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNumberedList.Name = "btnNumberedList"
        Me.btnNumberedList.Size = New System.Drawing.Size(23, 22)
        Me.btnNumberedList.ToolTipText = "Numeração"
        '
        'btnBulletedList
        '
        Me.btnBulletedList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBulletedList.Image = CType(resources.GetObject("btnBulletedList.Image"), System.Drawing.Image)
        Me.btnBulletedList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBulletedList.Name = "btnBulletedList"
        Me.btnBulletedList.Size = New System.Drawing.Size(23, 22)
        Me.btnBulletedList.ToolTipText = "Marcadores"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'sortTips
        '
        Me.sortTips.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sortTips.Image = My.Resources.Resources.sort_Tips
        Me.sortTips.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.sortTips.Name = "sortTips"
        Me.sortTips.Size = New System.Drawing.Size(23, 22)
        Me.sortTips.Text = "Ordenar Tipos ascendentemente (A->Z)"
        '
        'sortTits
        '
        Me.sortTits.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sortTits.Image = My.Resources.Resources.sort_Tits
        Me.sortTits.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.sortTits.Name = "sortTits"
        Me.sortTits.Size = New System.Drawing.Size(23, 22)
        Me.sortTits.Text = "Ordenar Títulos ascendentemente (A->Z)"
        '
        'Desfragmentar
        '
        Me.Desfragmentar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Desfragmentar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.noRemoverRec, Me.yesRemoveRec})
        Me.Desfragmentar.Image = CType(resources.GetObject("Desfragmentar.Image"), System.Drawing.Image)
        Me.Desfragmentar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Desfragmentar.Name = "Desfragmentar"
        Me.Desfragmentar.Size = New System.Drawing.Size(29, 22)
        Me.Desfragmentar.ToolTipText = "Desfragmentar"
        '
        'noRemoverRec
        '
        Me.noRemoverRec.Name = "noRemoverRec"
        Me.noRemoverRec.Size = New System.Drawing.Size(214, 22)
        Me.noRemoverRec.Text = "Desfragmentar registros"
        Me.noRemoverRec.ToolTipText = "Desfragmentação simples"
        '
        'yesRemoveRec
        '
        Me.yesRemoveRec.Name = "yesRemoveRec"
        Me.yesRemoveRec.Size = New System.Drawing.Size(214, 22)
        Me.yesRemoveRec.Text = "Retirar registros s/ títulos..."
        Me.yesRemoveRec.ToolTipText = "apaga definitivamente registros " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sem respectivo Título ou Tipo!"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.myGroupBox)
        Me.Panel1.Controls.Add(Me.rtfDoc)
        Me.Panel1.Controls.Add(Me.rulerDoc)
        Me.Panel1.Location = New System.Drawing.Point(15, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(934, 227)
        Me.Panel1.TabIndex = 276
        '
        'myGroupBox
        '
        Me.myGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.myGroupBox.Controls.Add(Me.contarMatch)
        Me.myGroupBox.Controls.Add(Me.substituirTudo)
        Me.myGroupBox.Controls.Add(Me.Substituir)
        Me.myGroupBox.Controls.Add(Me.Adiante)
        Me.myGroupBox.Controls.Add(Me.GroupBox1)
        Me.myGroupBox.Controls.Add(Me.Label3)
        Me.myGroupBox.Controls.Add(Me.Label4)
        Me.myGroupBox.Controls.Add(Me.cboTxtSubstitui)
        Me.myGroupBox.Controls.Add(Me.cboTxtEncontrar)
        Me.myGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.myGroupBox.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myGroupBox.Location = New System.Drawing.Point(564, 23)
        Me.myGroupBox.Name = "myGroupBox"
        Me.myGroupBox.Size = New System.Drawing.Size(351, 138)
        Me.myGroupBox.TabIndex = 26
        Me.myGroupBox.TabStop = False
        Me.myGroupBox.Visible = False
        '
        'contarMatch
        '
        Me.contarMatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contarMatch.Location = New System.Drawing.Point(250, 92)
        Me.contarMatch.Name = "contarMatch"
        Me.contarMatch.Size = New System.Drawing.Size(95, 23)
        Me.contarMatch.TabIndex = 6
        Me.contarMatch.Text = "Ocorrência(s)"
        Me.contarMatch.UseVisualStyleBackColor = True
        '
        'substituirTudo
        '
        Me.substituirTudo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.substituirTudo.Location = New System.Drawing.Point(250, 65)
        Me.substituirTudo.Name = "substituirTudo"
        Me.substituirTudo.Size = New System.Drawing.Size(95, 23)
        Me.substituirTudo.TabIndex = 5
        Me.substituirTudo.Text = "Alterar tudo"
        Me.substituirTudo.UseVisualStyleBackColor = True
        '
        'Substituir
        '
        Me.Substituir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Substituir.Location = New System.Drawing.Point(250, 38)
        Me.Substituir.Name = "Substituir"
        Me.Substituir.Size = New System.Drawing.Size(95, 23)
        Me.Substituir.TabIndex = 4
        Me.Substituir.Text = "Alterar"
        Me.Substituir.UseVisualStyleBackColor = True
        '
        'Adiante
        '
        Me.Adiante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adiante.Location = New System.Drawing.Point(250, 11)
        Me.Adiante.Name = "Adiante"
        Me.Adiante.Size = New System.Drawing.Size(95, 23)
        Me.Adiante.TabIndex = 3
        Me.Adiante.Text = "Seguinte"
        Me.Adiante.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.yesPalavraInteira)
        Me.GroupBox1.Controls.Add(Me.yesDiferenciar)
        Me.GroupBox1.Location = New System.Drawing.Point(58, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 65)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções da pesquisa:"
        '
        'yesPalavraInteira
        '
        Me.yesPalavraInteira.AutoSize = True
        Me.yesPalavraInteira.Location = New System.Drawing.Point(18, 46)
        Me.yesPalavraInteira.Name = "yesPalavraInteira"
        Me.yesPalavraInteira.Size = New System.Drawing.Size(116, 17)
        Me.yesPalavraInteira.TabIndex = 6
        Me.yesPalavraInteira.Text = "Palavra inteira"
        Me.yesPalavraInteira.UseVisualStyleBackColor = True
        '
        'yesDiferenciar
        '
        Me.yesDiferenciar.AutoSize = True
        Me.yesDiferenciar.Location = New System.Drawing.Point(18, 22)
        Me.yesDiferenciar.Name = "yesDiferenciar"
        Me.yesDiferenciar.Size = New System.Drawing.Size(152, 17)
        Me.yesDiferenciar.TabIndex = 5
        Me.yesDiferenciar.Text = "Diferenciar 'A' - 'a'"
        Me.yesDiferenciar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Substituir por:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Encontrar:"
        '
        'cboTxtSubstitui
        '
        Me.cboTxtSubstitui.BackColor = System.Drawing.SystemColors.Window
        Me.cboTxtSubstitui.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTxtSubstitui.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTxtSubstitui.FormattingEnabled = True
        Me.cboTxtSubstitui.Location = New System.Drawing.Point(108, 39)
        Me.cboTxtSubstitui.Name = "cboTxtSubstitui"
        Me.cboTxtSubstitui.Size = New System.Drawing.Size(137, 21)
        Me.cboTxtSubstitui.TabIndex = 1
        '
        'cboTxtEncontrar
        '
        Me.cboTxtEncontrar.BackColor = System.Drawing.SystemColors.Window
        Me.cboTxtEncontrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTxtEncontrar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTxtEncontrar.FormattingEnabled = True
        Me.cboTxtEncontrar.Location = New System.Drawing.Point(108, 12)
        Me.cboTxtEncontrar.Name = "cboTxtEncontrar"
        Me.cboTxtEncontrar.Size = New System.Drawing.Size(137, 21)
        Me.cboTxtEncontrar.TabIndex = 0
        '
        'rtfDoc
        '
        Me.rtfDoc.AcceptsTab = True
        Me.rtfDoc.ContextMenuStrip = Me.mnuContext
        Me.rtfDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfDoc.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfDoc.Location = New System.Drawing.Point(0, 20)
        Me.rtfDoc.Name = "rtfDoc"
        Me.rtfDoc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        CharStyle2.Bold = False
        CharStyle2.Italic = False
        CharStyle2.Link = False
        CharStyle2.Strikeout = False
        CharStyle2.Underline = False
        Me.rtfDoc.SelectionCharStyle = CharStyle2
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing2.ExactSpacing = 0
        ParaLineSpacing2.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.rtfDoc.SelectionLineSpacing = ParaLineSpacing2
        ParaListStyle2.BulletCharCode = CType(0, Short)
        ParaListStyle2.NumberingStart = CType(0, Short)
        ParaListStyle2.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
        ParaListStyle2.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = ParaListStyle2
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(934, 207)
        Me.rtfDoc.TabIndex = 3
        Me.rtfDoc.Text = ""
        '
        'mnuContext
        '
        Me.mnuContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextUndo, Me.mnuContextRedo, Me.ToolStripMenuItem8, Me.mnuContextCut, Me.mnuContextCopy, Me.mnuContextPast, Me.ToolStripSeparator5, Me.mnuContextSelAllText})
        Me.mnuContext.Name = "ContextMenuStrip1"
        Me.mnuContext.Size = New System.Drawing.Size(201, 148)
        '
        'mnuContextUndo
        '
        Me.mnuContextUndo.Image = CType(resources.GetObject("mnuContextUndo.Image"), System.Drawing.Image)
        Me.mnuContextUndo.Name = "mnuContextUndo"
        Me.mnuContextUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuContextUndo.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextUndo.Text = "Desfazer"
        '
        'mnuContextRedo
        '
        Me.mnuContextRedo.Image = CType(resources.GetObject("mnuContextRedo.Image"), System.Drawing.Image)
        Me.mnuContextRedo.Name = "mnuContextRedo"
        Me.mnuContextRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuContextRedo.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextRedo.Text = "Refazer"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(197, 6)
        '
        'mnuContextCut
        '
        Me.mnuContextCut.Image = CType(resources.GetObject("mnuContextCut.Image"), System.Drawing.Image)
        Me.mnuContextCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuContextCut.Name = "mnuContextCut"
        Me.mnuContextCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuContextCut.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextCut.Text = "Cortar"
        '
        'mnuContextCopy
        '
        Me.mnuContextCopy.Image = CType(resources.GetObject("mnuContextCopy.Image"), System.Drawing.Image)
        Me.mnuContextCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuContextCopy.Name = "mnuContextCopy"
        Me.mnuContextCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuContextCopy.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextCopy.Text = "Copiar"
        '
        'mnuContextPast
        '
        Me.mnuContextPast.Image = CType(resources.GetObject("mnuContextPast.Image"), System.Drawing.Image)
        Me.mnuContextPast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuContextPast.Name = "mnuContextPast"
        Me.mnuContextPast.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuContextPast.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextPast.Text = "Colar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        '
        'mnuContextSelAllText
        '
        Me.mnuContextSelAllText.Name = "mnuContextSelAllText"
        Me.mnuContextSelAllText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuContextSelAllText.Size = New System.Drawing.Size(200, 22)
        Me.mnuContextSelAllText.Text = "Selecionar Tudo"
        '
        'rulerDoc
        '
        Me.rulerDoc.BackColor = System.Drawing.Color.Transparent
        Me.rulerDoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.rulerDoc.Font = New System.Drawing.Font("Arial", 7.25!)
        Me.rulerDoc.LeftHangingIndent = 19
        Me.rulerDoc.LeftIndent = 19
        Me.rulerDoc.Location = New System.Drawing.Point(0, 0)
        Me.rulerDoc.Name = "rulerDoc"
        Me.rulerDoc.RightIndent = 14
        Me.rulerDoc.Size = New System.Drawing.Size(934, 20)
        Me.rulerDoc.TabIndex = 25
        '
        'UpTits
        '
        Me.UpTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(582, 318)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 21
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTits.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(607, 318)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 22
        Me.downTits.UseVisualStyleBackColor = True
        '
        'UpTips
        '
        Me.UpTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTips.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTips.Image = CType(resources.GetObject("UpTips.Image"), System.Drawing.Image)
        Me.UpTips.Location = New System.Drawing.Point(900, 318)
        Me.UpTips.Name = "UpTips"
        Me.UpTips.Size = New System.Drawing.Size(25, 25)
        Me.UpTips.TabIndex = 23
        Me.UpTips.UseVisualStyleBackColor = True
        '
        'downTips
        '
        Me.downTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTips.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTips.Image = CType(resources.GetObject("downTips.Image"), System.Drawing.Image)
        Me.downTips.Location = New System.Drawing.Point(925, 318)
        Me.downTips.Name = "downTips"
        Me.downTips.Size = New System.Drawing.Size(25, 25)
        Me.downTips.TabIndex = 24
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
        Me.cboTips.Location = New System.Drawing.Point(689, 319)
        Me.cboTips.Name = "cboTips"
        Me.cboTips.Size = New System.Drawing.Size(211, 23)
        Me.cboTips.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(647, 323)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 15)
        Me.Label6.TabIndex = 304
        Me.Label6.Text = "Tipo:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 323)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 303
        Me.Label5.Text = "Título:"
        '
        'cboTits
        '
        Me.cboTits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTits.DropDownWidth = 500
        Me.cboTits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTits.FormattingEnabled = True
        Me.cboTits.Location = New System.Drawing.Point(68, 319)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(514, 23)
        Me.cboTits.TabIndex = 19
        '
        'recNumber
        '
        Me.recNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recNumber.BackColor = System.Drawing.SystemColors.Window
        Me.recNumber.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recNumber.Location = New System.Drawing.Point(625, 57)
        Me.recNumber.MaxLength = 10
        Me.recNumber.Name = "recNumber"
        Me.recNumber.ReadOnly = True
        Me.recNumber.Size = New System.Drawing.Size(63, 23)
        Me.recNumber.TabIndex = 313
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(590, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 312
        Me.Label9.Text = "Reg:"
        '
        'totTips
        '
        Me.totTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTips.BackColor = System.Drawing.SystemColors.Control
        Me.totTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTips.Location = New System.Drawing.Point(903, 60)
        Me.totTips.MaxLength = 10
        Me.totTips.Name = "totTips"
        Me.totTips.ReadOnly = True
        Me.totTips.Size = New System.Drawing.Size(58, 16)
        Me.totTips.TabIndex = 381
        '
        'mEncrypted
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 348)
        Me.Controls.Add(Me.totTips)
        Me.Controls.Add(Me.recNumber)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.UpTips)
        Me.Controls.Add(Me.downTips)
        Me.Controls.Add(Me.cboTips)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTits)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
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
        Me.Controls.Add(Me.firstTit)
        Me.Controls.Add(Me.lastTit)
        Me.Controls.Add(Me.previousTit)
        Me.Controls.Add(Me.newTit)
        Me.Controls.Add(Me.delTit)
        Me.Controls.Add(Me.nextTit)
        Me.Controls.Add(Me.numTitInTits)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(977, 387)
        Me.Name = "mEncrypted"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Cifrados"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.myGroupBox.ResumeLayout(False)
        Me.myGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
