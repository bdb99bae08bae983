Partial Class mExp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mExp))
        Dim CharStyle4 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing3 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle3 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.abrirDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.salvarComprimindo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtPath = New System.Windows.Forms.ToolStripTextBox()
        Me.bEditarDocs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbDateTimeFormats = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtCustom = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.btnCut = New System.Windows.Forms.ToolStripButton()
        Me.btnCopy = New System.Windows.Forms.ToolStripButton()
        Me.btnPaste = New System.Windows.Forms.ToolStripButton()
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
        Me.Desfragmentar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.noRemoverRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.yesRemoveRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTits = New System.Windows.Forms.ComboBox()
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
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextSelAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.rulerDoc = New caSharp.TextRuler()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.totTime = New System.Windows.Forms.Label()
        Me.atrasSch = New System.Windows.Forms.Button()
        Me.frenteSch = New System.Windows.Forms.Button()
        Me.totTips = New System.Windows.Forms.Label()
        Me.txProcurar = New System.Windows.Forms.ComboBox()
        Me.cboSch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextTit = New System.Windows.Forms.TextBox()
        Me.numTip = New System.Windows.Forms.Label()
        Me.firstTit = New System.Windows.Forms.Button()
        Me.lastTit = New System.Windows.Forms.Button()
        Me.previousTit = New System.Windows.Forms.Button()
        Me.newTit = New System.Windows.Forms.Button()
        Me.delTit = New System.Windows.Forms.Button()
        Me.nextTit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.recNumber = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.myGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.OpenToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton3, Me.bEditarDocs, Me.ToolStripSeparator17, Me.mnuInsert, Me.ToolStripSeparator7, Me.mnuEditSelectAll, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.bAtualizarRec, Me.bSchSubstituir, Me.ToolStripSeparator18, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator4, Me.cboFontName, Me.cboFontSize, Me.ToolStripSeparator15, Me.allFontes, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnStrikeThrough, Me.ToolStripSeparator11, Me.bAlignLeft, Me.bAlignCenter, Me.bAlignRight, Me.bJustify, Me.ToolStripSeparator12, Me.btnNumberedList, Me.btnBulletedList, Me.ToolStripSeparator13, Me.sortTips, Me.Desfragmentar})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(808, 25)
        Me.ToolStrip.TabIndex = 247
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
        Me.PrintToolStripButton.ToolTipText = "Imprimir expressão"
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
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirDataBase, Me.salvarComprimindo, Me.ToolStripSeparator10, Me.txtPath})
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
        'salvarComprimindo
        '
        Me.salvarComprimindo.Name = "salvarComprimindo"
        Me.salvarComprimindo.Size = New System.Drawing.Size(360, 22)
        Me.salvarComprimindo.Text = "Salvar expressão..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(357, 6)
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
        Me.bEditarDocs.ToolTipText = "editar expressão em prévios"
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
        Me.mnuInsertDateTime.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbDateTimeFormats, Me.ToolStripSeparator8, Me.txtCustom})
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(257, 6)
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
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
        Me.btnStrikeThrough.Size = New System.Drawing.Size(23, 20)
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
        Me.bAlignLeft.Size = New System.Drawing.Size(23, 20)
        Me.bAlignLeft.ToolTipText = "Alinhar à esquerda"
        '
        'bAlignCenter
        '
        Me.bAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignCenter.Image = CType(resources.GetObject("bAlignCenter.Image"), System.Drawing.Image)
        Me.bAlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAlignCenter.Name = "bAlignCenter"
        Me.bAlignCenter.Size = New System.Drawing.Size(23, 20)
        Me.bAlignCenter.ToolTipText = "Alinhar centro"
        '
        'bAlignRight
        '
        Me.bAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAlignRight.Image = CType(resources.GetObject("bAlignRight.Image"), System.Drawing.Image)
        Me.bAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAlignRight.Name = "bAlignRight"
        Me.bAlignRight.Size = New System.Drawing.Size(23, 20)
        Me.bAlignRight.ToolTipText = "Alinhar à direita"
        '
        'bJustify
        '
        Me.bJustify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bJustify.Image = CType(resources.GetObject("bJustify.Image"), System.Drawing.Image)
        Me.bJustify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bJustify.Name = "bJustify"
        Me.bJustify.Size = New System.Drawing.Size(23, 20)
        Me.bJustify.ToolTipText = "distribuir o texto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uniformemente entre" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as margen" & _
    "s."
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
        Me.btnNumberedList.Size = New System.Drawing.Size(23, 20)
        Me.btnNumberedList.ToolTipText = "Numeração"
        '
        'btnBulletedList
        '
        Me.btnBulletedList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBulletedList.Image = CType(resources.GetObject("btnBulletedList.Image"), System.Drawing.Image)
        Me.btnBulletedList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBulletedList.Name = "btnBulletedList"
        Me.btnBulletedList.Size = New System.Drawing.Size(23, 20)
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
        Me.sortTips.Size = New System.Drawing.Size(23, 20)
        Me.sortTips.Text = "Ordenar Expressões ascendentemente (A->Z)"
        '
        'Desfragmentar
        '
        Me.Desfragmentar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Desfragmentar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.noRemoverRec, Me.yesRemoveRec})
        Me.Desfragmentar.Image = CType(resources.GetObject("Desfragmentar.Image"), System.Drawing.Image)
        Me.Desfragmentar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Desfragmentar.Name = "Desfragmentar"
        Me.Desfragmentar.Size = New System.Drawing.Size(29, 20)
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
        'UpTits
        '
        Me.UpTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(648, 262)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 13
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(673, 262)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 14
        Me.downTits.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 374
        Me.Label5.Text = "Título:"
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
        Me.cboTits.Location = New System.Drawing.Point(69, 263)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(579, 23)
        Me.cboTits.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.myGroupBox)
        Me.Panel1.Controls.Add(Me.rtfDoc)
        Me.Panel1.Controls.Add(Me.rulerDoc)
        Me.Panel1.Location = New System.Drawing.Point(13, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 167)
        Me.Panel1.TabIndex = 373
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
        Me.myGroupBox.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myGroupBox.Location = New System.Drawing.Point(400, 23)
        Me.myGroupBox.Name = "myGroupBox"
        Me.myGroupBox.Size = New System.Drawing.Size(365, 137)
        Me.myGroupBox.TabIndex = 16
        Me.myGroupBox.TabStop = False
        Me.myGroupBox.Visible = False
        '
        'contarMatch
        '
        Me.contarMatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contarMatch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contarMatch.Location = New System.Drawing.Point(263, 92)
        Me.contarMatch.Name = "contarMatch"
        Me.contarMatch.Size = New System.Drawing.Size(95, 23)
        Me.contarMatch.TabIndex = 6
        Me.contarMatch.Text = "Ocorrência(s)"
        Me.contarMatch.UseVisualStyleBackColor = True
        '
        'substituirTudo
        '
        Me.substituirTudo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.substituirTudo.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituirTudo.Location = New System.Drawing.Point(263, 65)
        Me.substituirTudo.Name = "substituirTudo"
        Me.substituirTudo.Size = New System.Drawing.Size(96, 23)
        Me.substituirTudo.TabIndex = 5
        Me.substituirTudo.Text = "Alterar tudo"
        Me.substituirTudo.UseVisualStyleBackColor = True
        '
        'Substituir
        '
        Me.Substituir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Substituir.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Substituir.Location = New System.Drawing.Point(263, 38)
        Me.Substituir.Name = "Substituir"
        Me.Substituir.Size = New System.Drawing.Size(95, 23)
        Me.Substituir.TabIndex = 4
        Me.Substituir.Text = "Alterar"
        Me.Substituir.UseVisualStyleBackColor = True
        '
        'Adiante
        '
        Me.Adiante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adiante.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adiante.Location = New System.Drawing.Point(263, 11)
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
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(64, 69)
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
        Me.yesPalavraInteira.TabIndex = 7
        Me.yesPalavraInteira.Text = "Palavra inteira"
        Me.yesPalavraInteira.UseVisualStyleBackColor = True
        '
        'yesDiferenciar
        '
        Me.yesDiferenciar.AutoSize = True
        Me.yesDiferenciar.Location = New System.Drawing.Point(18, 22)
        Me.yesDiferenciar.Name = "yesDiferenciar"
        Me.yesDiferenciar.Size = New System.Drawing.Size(152, 17)
        Me.yesDiferenciar.TabIndex = 6
        Me.yesDiferenciar.Text = "Diferenciar 'A' - 'a'"
        Me.yesDiferenciar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Substituir por:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.cboTxtSubstitui.Size = New System.Drawing.Size(148, 21)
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
        Me.cboTxtEncontrar.Size = New System.Drawing.Size(148, 21)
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
        CharStyle4.Bold = False
        CharStyle4.Italic = False
        CharStyle4.Link = False
        CharStyle4.Strikeout = False
        CharStyle4.Underline = False
        Me.rtfDoc.SelectionCharStyle = CharStyle4
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing3.ExactSpacing = 0
        ParaLineSpacing3.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.[Single]
        Me.rtfDoc.SelectionLineSpacing = ParaLineSpacing3
        ParaListStyle3.BulletCharCode = CType(0, Short)
        ParaListStyle3.NumberingStart = CType(0, Short)
        ParaListStyle3.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.RightParenthesis
        ParaListStyle3.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = ParaListStyle3
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.None
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(784, 147)
        Me.rtfDoc.TabIndex = 2
        Me.rtfDoc.Text = ""
        '
        'mnuContext
        '
        Me.mnuContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextUndo, Me.mnuContextRedo, Me.ToolStripMenuItem8, Me.mnuContextCut, Me.mnuContextCopy, Me.mnuContextPast, Me.ToolStripSeparator19, Me.mnuContextSelAllText})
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
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(197, 6)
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
        Me.rulerDoc.Size = New System.Drawing.Size(784, 20)
        Me.rulerDoc.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(492, 58)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 367
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totTime
        '
        Me.totTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTime.AutoSize = True
        Me.totTime.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTime.Location = New System.Drawing.Point(713, 63)
        Me.totTime.Name = "totTime"
        Me.totTime.Size = New System.Drawing.Size(21, 15)
        Me.totTime.TabIndex = 366
        Me.totTime.Text = "0s"
        '
        'atrasSch
        '
        Me.atrasSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.atrasSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atrasSch.Image = CType(resources.GetObject("atrasSch.Image"), System.Drawing.Image)
        Me.atrasSch.Location = New System.Drawing.Point(663, 58)
        Me.atrasSch.Name = "atrasSch"
        Me.atrasSch.Size = New System.Drawing.Size(25, 25)
        Me.atrasSch.TabIndex = 10
        Me.atrasSch.UseVisualStyleBackColor = True
        '
        'frenteSch
        '
        Me.frenteSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frenteSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frenteSch.Image = CType(resources.GetObject("frenteSch.Image"), System.Drawing.Image)
        Me.frenteSch.Location = New System.Drawing.Point(688, 58)
        Me.frenteSch.Name = "frenteSch"
        Me.frenteSch.Size = New System.Drawing.Size(25, 25)
        Me.frenteSch.TabIndex = 11
        Me.frenteSch.UseVisualStyleBackColor = True
        '
        'totTips
        '
        Me.totTips.AutoSize = True
        Me.totTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTips.Location = New System.Drawing.Point(265, 63)
        Me.totTips.Name = "totTips"
        Me.totTips.Size = New System.Drawing.Size(28, 15)
        Me.totTips.TabIndex = 363
        Me.totTips.Text = "tot"
        '
        'txProcurar
        '
        Me.txProcurar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txProcurar.DropDownWidth = 221
        Me.txProcurar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProcurar.FormattingEnabled = True
        Me.txProcurar.Location = New System.Drawing.Point(611, 59)
        Me.txProcurar.Name = "txProcurar"
        Me.txProcurar.Size = New System.Drawing.Size(52, 23)
        Me.txProcurar.TabIndex = 0
        '
        'cboSch
        '
        Me.cboSch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSch.DropDownWidth = 100
        Me.cboSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSch.FormattingEnabled = True
        Me.cboSch.Items.AddRange(New Object() {"Expressão", "Texto", "Data", "Registro"})
        Me.cboSch.Location = New System.Drawing.Point(517, 59)
        Me.cboSch.Name = "cboSch"
        Me.cboSch.Size = New System.Drawing.Size(94, 23)
        Me.cboSch.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 15)
        Me.Label1.TabIndex = 361
        Me.Label1.Text = "Expressão:"
        '
        'TextTit
        '
        Me.TextTit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTit.ContextMenuStrip = Me.mnuContext
        Me.TextTit.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTit.Location = New System.Drawing.Point(90, 31)
        Me.TextTit.MaxLength = 129
        Me.TextTit.Name = "TextTit"
        Me.TextTit.Size = New System.Drawing.Size(707, 23)
        Me.TextTit.TabIndex = 1
        '
        'numTip
        '
        Me.numTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTip.Location = New System.Drawing.Point(115, 59)
        Me.numTip.Name = "numTip"
        Me.numTip.Size = New System.Drawing.Size(50, 23)
        Me.numTip.TabIndex = 360
        Me.numTip.Text = "00000"
        Me.numTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(65, 58)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 3
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(190, 58)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 6
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(90, 58)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 4
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(215, 58)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 7
        Me.newTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(240, 58)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 8
        Me.delTit.UseVisualStyleBackColor = True
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(165, 58)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 5
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'recNumber
        '
        Me.recNumber.BackColor = System.Drawing.SystemColors.Window
        Me.recNumber.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recNumber.Location = New System.Drawing.Point(380, 59)
        Me.recNumber.MaxLength = 10
        Me.recNumber.Name = "recNumber"
        Me.recNumber.ReadOnly = True
        Me.recNumber.Size = New System.Drawing.Size(79, 23)
        Me.recNumber.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(345, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 375
        Me.Label9.Text = "Reg:"
        '
        'mExp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 296)
        Me.Controls.Add(Me.recNumber)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTits)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.totTime)
        Me.Controls.Add(Me.atrasSch)
        Me.Controls.Add(Me.frenteSch)
        Me.Controls.Add(Me.totTips)
        Me.Controls.Add(Me.txProcurar)
        Me.Controls.Add(Me.cboSch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextTit)
        Me.Controls.Add(Me.numTip)
        Me.Controls.Add(Me.firstTit)
        Me.Controls.Add(Me.lastTit)
        Me.Controls.Add(Me.previousTit)
        Me.Controls.Add(Me.newTit)
        Me.Controls.Add(Me.delTit)
        Me.Controls.Add(Me.nextTit)
        Me.Controls.Add(Me.ToolStrip)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(824, 335)
        Me.Name = "mExp"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Expressões"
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
