Partial Class mContatos
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mContatos))
        Dim CharStyle3 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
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
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtPath = New System.Windows.Forms.ToolStripTextBox()
        Me.bEditarDocs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbDateTimeFormats = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtCustom = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.btnCut = New System.Windows.Forms.ToolStripButton()
        Me.btnCopy = New System.Windows.Forms.ToolStripButton()
        Me.btnPaste = New System.Windows.Forms.ToolStripButton()
        Me.btnPastPic = New System.Windows.Forms.ToolStripButton()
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
        Me.Desfragmentar = New System.Windows.Forms.ToolStripButton()
        Me.mnuContextPics = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Print_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxCopyPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxPastPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxAmpliarPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxSavePic = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxInsertPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxDelPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextPast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextSelAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cxAddress = New System.Windows.Forms.TextBox()
        Me.PrintImagens = New System.Drawing.Printing.PrintDocument()
        Me.recNumber = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.UpTips = New System.Windows.Forms.Button()
        Me.downTips = New System.Windows.Forms.Button()
        Me.cboTips = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboTits = New System.Windows.Forms.ComboBox()
        Me.SplitFichas = New System.Windows.Forms.SplitContainer()
        Me.picFic = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabDados = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.LinkLabel()
        Me.listaCodigoPais = New System.Windows.Forms.ComboBox()
        Me.cxTeleMovel = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cxCountry = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cxPostalCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cxStateProvince = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cxCity = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cxCompanyName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cxSite = New System.Windows.Forms.TextBox()
        Me.cxMail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cxDataNasce = New System.Windows.Forms.TextBox()
        Me.cxProfissao = New System.Windows.Forms.TextBox()
        Me.TabObs = New System.Windows.Forms.TabPage()
        Me.myGroupBox = New System.Windows.Forms.GroupBox()
        Me.contarMatch = New System.Windows.Forms.Button()
        Me.substituirTudo = New System.Windows.Forms.Button()
        Me.Substituir = New System.Windows.Forms.Button()
        Me.Adiante = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.yesPalavraInteira = New System.Windows.Forms.CheckBox()
        Me.yesDiferenciar = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboTxtSubstitui = New System.Windows.Forms.ComboBox()
        Me.cboTxtEncontrar = New System.Windows.Forms.ComboBox()
        Me.rtfDoc = New caSharp.ExtendedRichTextBox()
        Me.rulerDoc = New caSharp.TextRuler()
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
        Me.totTips = New System.Windows.Forms.TextBox()
        Me.ToolStrip.SuspendLayout()
        Me.mnuContextPics.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        CType(Me.SplitFichas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitFichas.Panel1.SuspendLayout()
        Me.SplitFichas.Panel2.SuspendLayout()
        Me.SplitFichas.SuspendLayout()
        CType(Me.picFic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabDados.SuspendLayout()
        Me.TabObs.SuspendLayout()
        Me.myGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.OpenToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton3, Me.bEditarDocs, Me.ToolStripSeparator17, Me.mnuInsert, Me.ToolStripSeparator10, Me.mnuEditSelectAll, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnPastPic, Me.bAtualizarRec, Me.bSchSubstituir, Me.ToolStripSeparator18, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator4, Me.cboFontName, Me.cboFontSize, Me.ToolStripSeparator15, Me.allFontes, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnStrikeThrough, Me.ToolStripSeparator11, Me.bAlignLeft, Me.bAlignCenter, Me.bAlignRight, Me.bJustify, Me.ToolStripSeparator12, Me.btnNumberedList, Me.btnBulletedList, Me.ToolStripSeparator13, Me.sortTips, Me.sortTits, Me.Desfragmentar})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(925, 25)
        Me.ToolStrip.TabIndex = 276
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
        Me.PrintToolStripButton.ToolTipText = "Imprimir Observações"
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
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirDataBase, Me.ToolStripSeparator14, Me.txtPath})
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
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(357, 6)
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
        Me.bEditarDocs.ToolTipText = "editar registro"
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
        'btnPastPic
        '
        Me.btnPastPic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPastPic.Image = My.Resources.Resources.Camera_icon
        Me.btnPastPic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPastPic.Name = "btnPastPic"
        Me.btnPastPic.Size = New System.Drawing.Size(23, 22)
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
        Me.bJustify.Size = New System.Drawing.Size(23, 20)
        Me.bJustify.ToolTipText = "distribuir o texto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uniformemente e" &
    "ntre" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as margens."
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
        Me.sortTips.Text = "Ordenar Tipos ascendentemente (A->Z)"
        '
        'sortTits
        '
        Me.sortTits.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sortTits.Image = My.Resources.Resources.sort_Tits
        Me.sortTits.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.sortTits.Name = "sortTits"
        Me.sortTits.Size = New System.Drawing.Size(23, 20)
        Me.sortTits.Text = "Ordenar nomes ascendentemente (A->Z)"
        '
        'Desfragmentar
        '
        Me.Desfragmentar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Desfragmentar.Image = CType(resources.GetObject("Desfragmentar.Image"), System.Drawing.Image)
        Me.Desfragmentar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Desfragmentar.Name = "Desfragmentar"
        Me.Desfragmentar.Size = New System.Drawing.Size(23, 20)
        Me.Desfragmentar.Text = "Desfragmentar"
        '
        'mnuContextPics
        '
        Me.mnuContextPics.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_Img, Me.contxCopyPic, Me.contxPastPic, Me.ToolStripSeparator9, Me.contxAmpliarPic, Me.ToolStripSeparator7, Me.contxSavePic, Me.contxInsertPic, Me.ToolStripSeparator16, Me.contxDelPic})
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(160, 6)
        '
        'contxAmpliarPic
        '
        Me.contxAmpliarPic.Name = "contxAmpliarPic"
        Me.contxAmpliarPic.Size = New System.Drawing.Size(163, 22)
        Me.contxAmpliarPic.Text = "Ampliar imagem"
        Me.contxAmpliarPic.ToolTipText = "Click na Imagem"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(160, 6)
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
        'cxAddress
        '
        Me.cxAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxAddress.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxAddress.Location = New System.Drawing.Point(90, 149)
        Me.cxAddress.MaxLength = 255
        Me.cxAddress.Multiline = True
        Me.cxAddress.Name = "cxAddress"
        Me.cxAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cxAddress.Size = New System.Drawing.Size(478, 11)
        Me.cxAddress.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cxAddress, "Endereço: (local aonde se encontra)")
        '
        'PrintImagens
        '
        '
        'recNumber
        '
        Me.recNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recNumber.BackColor = System.Drawing.SystemColors.Window
        Me.recNumber.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recNumber.Location = New System.Drawing.Point(610, 58)
        Me.recNumber.MaxLength = 10
        Me.recNumber.Name = "recNumber"
        Me.recNumber.ReadOnly = True
        Me.recNumber.Size = New System.Drawing.Size(53, 23)
        Me.recNumber.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(575, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 15)
        Me.Label16.TabIndex = 304
        Me.Label16.Text = "Reg:"
        '
        'UpTits
        '
        Me.UpTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(529, 297)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 21
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(554, 297)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 22
        Me.downTits.UseVisualStyleBackColor = True
        '
        'UpTips
        '
        Me.UpTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTips.Image = CType(resources.GetObject("UpTips.Image"), System.Drawing.Image)
        Me.UpTips.Location = New System.Drawing.Point(865, 297)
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
        Me.downTips.Location = New System.Drawing.Point(890, 297)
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
        Me.cboTips.Location = New System.Drawing.Point(646, 298)
        Me.cboTips.Name = "cboTips"
        Me.cboTips.Size = New System.Drawing.Size(219, 23)
        Me.cboTips.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(604, 302)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 15)
        Me.Label14.TabIndex = 309
        Me.Label14.Text = "Tipo:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 302)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 15)
        Me.Label15.TabIndex = 305
        Me.Label15.Text = "Nome:"
        '
        'cboTits
        '
        Me.cboTits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTits.DropDownWidth = 497
        Me.cboTits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTits.FormattingEnabled = True
        Me.cboTits.Location = New System.Drawing.Point(54, 298)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(475, 23)
        Me.cboTits.TabIndex = 20
        '
        'SplitFichas
        '
        Me.SplitFichas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitFichas.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitFichas.Location = New System.Drawing.Point(11, 91)
        Me.SplitFichas.Name = "SplitFichas"
        '
        'SplitFichas.Panel1
        '
        Me.SplitFichas.Panel1.Controls.Add(Me.picFic)
        '
        'SplitFichas.Panel2
        '
        Me.SplitFichas.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitFichas.Size = New System.Drawing.Size(905, 199)
        Me.SplitFichas.SplitterDistance = 298
        Me.SplitFichas.TabIndex = 313
        '
        'picFic
        '
        Me.picFic.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.picFic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFic.ContextMenuStrip = Me.mnuContextPics
        Me.picFic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFic.ErrorImage = Nothing
        Me.picFic.InitialImage = Nothing
        Me.picFic.Location = New System.Drawing.Point(0, 0)
        Me.picFic.Name = "picFic"
        Me.picFic.Size = New System.Drawing.Size(298, 199)
        Me.picFic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFic.TabIndex = 1
        Me.picFic.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabDados)
        Me.TabControl1.Controls.Add(Me.TabObs)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(603, 199)
        Me.TabControl1.TabIndex = 3
        '
        'TabDados
        '
        Me.TabDados.BackColor = System.Drawing.SystemColors.Control
        Me.TabDados.Controls.Add(Me.Label6)
        Me.TabDados.Controls.Add(Me.Label5)
        Me.TabDados.Controls.Add(Me.listaCodigoPais)
        Me.TabDados.Controls.Add(Me.cxTeleMovel)
        Me.TabDados.Controls.Add(Me.Label13)
        Me.TabDados.Controls.Add(Me.cxCountry)
        Me.TabDados.Controls.Add(Me.Label12)
        Me.TabDados.Controls.Add(Me.cxPostalCode)
        Me.TabDados.Controls.Add(Me.Label11)
        Me.TabDados.Controls.Add(Me.cxStateProvince)
        Me.TabDados.Controls.Add(Me.Label10)
        Me.TabDados.Controls.Add(Me.cxCity)
        Me.TabDados.Controls.Add(Me.Label9)
        Me.TabDados.Controls.Add(Me.cxAddress)
        Me.TabDados.Controls.Add(Me.Label8)
        Me.TabDados.Controls.Add(Me.cxCompanyName)
        Me.TabDados.Controls.Add(Me.Label7)
        Me.TabDados.Controls.Add(Me.cxSite)
        Me.TabDados.Controls.Add(Me.cxMail)
        Me.TabDados.Controls.Add(Me.Label4)
        Me.TabDados.Controls.Add(Me.Label3)
        Me.TabDados.Controls.Add(Me.cxDataNasce)
        Me.TabDados.Controls.Add(Me.cxProfissao)
        Me.TabDados.Location = New System.Drawing.Point(4, 27)
        Me.TabDados.Name = "TabDados"
        Me.TabDados.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDados.Size = New System.Drawing.Size(595, 168)
        Me.TabDados.TabIndex = 0
        Me.TabDados.Text = "Dados"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(46, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 15)
        Me.Label6.TabIndex = 22
        Me.Label6.TabStop = True
        Me.Label6.Text = "Site:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 21
        Me.Label5.TabStop = True
        Me.Label5.Text = "e-Mail:"
        '
        'listaCodigoPais
        '
        Me.listaCodigoPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listaCodigoPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listaCodigoPais.DropDownWidth = 300
        Me.listaCodigoPais.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaCodigoPais.FormattingEnabled = True
        Me.listaCodigoPais.Items.AddRange(New Object() {"Zona 1", "+1 Anguila - América Central", "+1 Antígua e Barbuda - América Central", "+1 Bahamas - América Central", "+1 Barbados - América Central", "+1 Bermudas - América Central", "+1 Canadá - América do Norte", "+1 Dominica - América Central", "+1 Estados Unidos - América do Norte", "+1 Granada - América Central", "+1 Guam - Oceania", "+1 Ilhas Caimã - América Central", "+1 Ilhas Marianas do Norte - Oceania", "+1 Ilhas Virgens Americanas - América Central", "+1 Ilhas Virgens Britânicas - América Central", "+1 Jamaica - América Central", "+1 Monserrate - América Central", "+1 Porto Rico - América Central", "+1 República Dominicana - América Central", "+1 Samoa Americana - Oceania", "+1 Santa Lúcia - América Central", "+1 São Cristóvão e Neves - América Central", "+1 São Martinho - América Central", "+1 São Vicente e Granadinas - América Central", "+1 Trindade e Tobago - América Central", "+1 Turcas e Caicos - América Central", "Zona 2", "+20 Egipto - África/Ásia", "+211 Sudão do Sul - África", "+212 Marrocos - África", "+212 Saara Ocidental - África", "+213 Argélia - África", "+216 Tunísia - África", "+218 Líbia - África", "+220 Gâmbia - África", "+221 Senegal - África", "+222 Mauritânia - África", "+223 Mali - África", "+224 Guiné - África", "+225 Costa do Marfim - África", "+226 Burquina Fasso - África", "+227 Níger - África", "+228 Togo - África", "+229 Benim - África", "+230 Maurícia - África", "+231 Libéria - África", "+232 Serra Leoa - África", "+233 Gana - África", "+234 Nigéria - África", "+235 Chade - África", "+236 República Centro-Africana - África", "+237 Camarões - África", "+238 Cabo Verde - África", "+239 São Tomé e Príncipe - África", "+240 Guiné Equatorial - África", "+241 Gabão - África", "+242 Congo-Brazavile - África", "+243 Congo-Quinxassa - África", "+244 Angola - África", "+245 Guiné-Bissau - África", "+246 Território Britânico ", "     do Oceano Índico - África", "+247 Ascensão - África (Ascension Island)", "+248 Seicheles - África", "+249 Sudão - África", "+250 Ruanda - África", "+251 Etiópia - África", "+252 Somália - África", "+253 Djibuti - África", "+254 Quênia - África", "+255 Tanzânia - África", "+256 Uganda - África", "+257 Burundi - África", "+258 Moçambique - África", "+260 Zâmbia - África", "+261 Madagascar - África", "+262 Maiote - África", "+262 Reunião - África", "+263 Zimbábue - África", "+264 Namíbia - África", "+265 Maláui - África", "+266 Lesoto - África", "+267 Botsuana - África", "+268 Essuatíni - África", "+269 Comores - África", "+27 - África do Sul - África", "+290 Santa Helena - África", "+290 Tristão da Cunha - África", "+291 Eritreia - África", "+297 Aruba - América Central", "+298 Ilhas Féroe - Europa", "+299 Groenlândia - América do Norte", "Zona 3", "+30 Grécia - Europa", "+31 Países Baixos - Europa", "+32 Bélgica - Europa", "+33 França - Europa", "+34 Espanha - Europa", "+350 Gibraltar - Europa", "+351 Portugal - Europa", "+352 Luxemburgo - Europa", "+353 Irlanda - Europa", "+354 Islândia - Europa", "+355 Albânia - Europa", "+356 Malta - Europa", "+357 Chipre - Europa", "+358 Finlândia - Europa", "+359 Bulgária - Europa", "+36 Hungria - Europa", "+370 Lituânia - Europa", "+371 Letônia - Europa", "+372 Estónia - Europa", "+373 Moldávia - Europa", "+374 Armênia - Ásia", "+375 Bielorrússia - Europa", "+376 Andorra - Europa", "+377 Mônaco - Europa", "+378 São Marinho - Europa", "+379 Vaticano - Europa", "+380 Ucrânia - Europa", "+381 Sérvia - Europa", "+382 Montenegro - Europa", "+383 Kosovo - Europa", "+385 Croácia - Europa", "+386 Eslovénia - Europa", "+387 Bósnia e Herzegovina - Europa", "+389 Macedônia do Norte - Europa", "+39 Itália - Europa", "Zona 4", "+40 Romênia - Europa", "+41 Suíça - Europa", "+420 Tchéquia - Europa", "+421 Eslováquia - Europa", "+423 Liechtenstein - Europa", "+43 Áustria - Europa", "+44 Reino Unido - Europa", "+45 Dinamarca - Europa", "+46 Suécia - Europa", "+47 Noruega - Europa", "+48 Polônia - Europa", "+49 Alemanha - Europa", "Zona 5", "+500 Ilhas Malvinas - América do Sul", "+500 Ilhas Geórgia do Sul ", "     e Sandwich do Sul - América do Sul", "+501 Belize - América Central", "+502 Guatemala - América Central", "+503 El Salvador - América Central", "+504 Honduras - América Central", "+505 Nicarágua - América Central", "+506 Costa Rica - América Central", "+507 Panamá - América Central", "+508 São Pedro e Miquelão - América do Norte", "+509 Haiti - América Central", "+51 Peru - América do Sul", "+52 México - América do Norte", "+53 Cuba - América Central", "+54 Argentina - América do Sul", "+55 Brasil - América do Sul", "+56 Chile - América do Sul", "+57 Colômbia - América do Sul", "+58 Venezuela - América do Sul", "+590 Guadalupe - América Central", "+590 São Bartolomeu - América Central", "+590 São Martinho - América Central", "+591 Bolívia - América do Sul", "+592 Guiana - América do Sul", "+593 Equador - América do Sul", "+594 Guiana Francesa - América do Sul", "+595 Paraguai - América do Sul", "+596 Martinica - América Central", "+597 Suriname - América do Sul", "+598 Uruguai - América do Sul", "+599 Bonaire - América Central", "+599 Curaçao - América Central", "+599 Saba - América Central", "+599 Santo Eustáquio - América Central", "Zona 6", "+60 Malásia - Ásia", "+61 Austrália - Oceania", "+61 Ilha Christmas - Oceania", "+61 Ilhas Cocos - Oceania", "+62 Indonésia - Ásia/Oceania", "+63 Filipinas - Ásia", "+64 Nova Zelândia - Oceania", "+64 Ilhas Pitcairn - Oceania", "+65 Singapura - Ásia", "+66 Tailândia - Ásia", "+670 Timor-Leste - Ásia", "+672 Ilha Norfolque - Oceania", "+672 Território Antártico ", "     Australiano - Oceania", "+673 Brunei - Ásia", "+674 Nauru - Oceania", "+675 Papua-Nova Guiné - Oceania", "+676 Tonga - Oceania", "+677 Ilhas Salomão - Oceania", "+678 Vanuatu - Oceania", "+679 Fiji - Oceania", "+680 Palau - Oceania", "+681 Wallis e Futuna - Oceania", "+682 Ilhas Cook - Oceania", "+683 Niue - Oceania", "+685 Samoa - Oceania", "+686 Quiribáti - Oceania", "+687 Nova Caledônia - Oceania", "+688 Tuvalu - Oceania", "+689 Polinésia Francesa - Oceania", "+690 Toquelau - Oceania", "+691 Estados Federados ", "     da Micronésia - Oceania", "+692 Ilhas Marshall - Oceania", "Zona 7", "+7 Cazaquistão - Ásia", "+7 Rússia - Europa/Ásia", "Zona 8", "+81 Japão - Ásia", "+82 Coreia do Sul - Ásia", "+84 Vietnã - Ásia", "+850 Coreia do Norte - Ásia", "+852 Hong Kong - Ásia", "+853 Macau - Ásia", "+855 Camboja - Ásia", "+856 Laos - Ásia", "+86 China - Ásia", "+880 Bangladexe - Ásia", "+886 Taiwan - Ásia", "Zona 9", "+90 Turquia - Ásia/Europa", "+91 Índia - Ásia", "+92 Paquistão - Ásia", "+93 Afeganistão - Ásia", "+94 Seri Lanca - Ásia", "+95 Mianmar - Ásia", "+960 Maldivas - Ásia", "+961 Líbano - Ásia", "+962 Jordânia - Ásia", "+963 Síria - Ásia", "+964 Iraque - Ásia", "+965 Kuwait - Ásia", "+966 Arábia Saudita - Ásia", "+967 Iêmen - Ásia", "+968 Omã - Ásia", "+970 Palestina - Ásia", "+971 Emirados Árabes Unidos - Ásia", "+972 Israel - Ásia", "+973 Barém - Ásia", "+974 Catar - Ásia", "+975 Butão - Ásia", "+976 Mongólia - Ásia", "+977 Nepal - Ásia", "+98 Irã - Ásia", "+992 Tajiquistão - Ásia", "+993 Turcomenistão - Ásia", "+994 Azerbaijão - Ásia", "+995 Geórgia - Ásia", "+996 Quirguistão - Ásia", "+998 Uzbequistão - Ásia"})
        Me.listaCodigoPais.Location = New System.Drawing.Point(407, 121)
        Me.listaCodigoPais.Name = "listaCodigoPais"
        Me.listaCodigoPais.Size = New System.Drawing.Size(161, 23)
        Me.listaCodigoPais.TabIndex = 10
        '
        'cxTeleMovel
        '
        Me.cxTeleMovel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxTeleMovel.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxTeleMovel.Location = New System.Drawing.Point(312, 121)
        Me.cxTeleMovel.MaxLength = 30
        Me.cxTeleMovel.Name = "cxTeleMovel"
        Me.cxTeleMovel.Size = New System.Drawing.Size(95, 23)
        Me.cxTeleMovel.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(262, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 15)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Móvel:"
        '
        'cxCountry
        '
        Me.cxCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxCountry.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxCountry.Location = New System.Drawing.Point(407, 8)
        Me.cxCountry.MaxLength = 50
        Me.cxCountry.Name = "cxCountry"
        Me.cxCountry.Size = New System.Drawing.Size(161, 23)
        Me.cxCountry.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(365, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "País:"
        '
        'cxPostalCode
        '
        Me.cxPostalCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxPostalCode.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxPostalCode.Location = New System.Drawing.Point(407, 93)
        Me.cxPostalCode.MaxLength = 20
        Me.cxPostalCode.Name = "cxPostalCode"
        Me.cxPostalCode.Size = New System.Drawing.Size(161, 23)
        Me.cxPostalCode.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(302, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 15)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Código Postal:"
        '
        'cxStateProvince
        '
        Me.cxStateProvince.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxStateProvince.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxStateProvince.Location = New System.Drawing.Point(407, 37)
        Me.cxStateProvince.MaxLength = 20
        Me.cxStateProvince.Name = "cxStateProvince"
        Me.cxStateProvince.Size = New System.Drawing.Size(161, 23)
        Me.cxStateProvince.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(281, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 15)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Estado/Província:"
        '
        'cxCity
        '
        Me.cxCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxCity.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxCity.Location = New System.Drawing.Point(407, 65)
        Me.cxCity.MaxLength = 50
        Me.cxCity.Name = "cxCity"
        Me.cxCity.Size = New System.Drawing.Size(161, 23)
        Me.cxCity.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(351, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Cidade:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Endereço:"
        '
        'cxCompanyName
        '
        Me.cxCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxCompanyName.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxCompanyName.Location = New System.Drawing.Point(90, 37)
        Me.cxCompanyName.MaxLength = 50
        Me.cxCompanyName.Name = "cxCompanyName"
        Me.cxCompanyName.Size = New System.Drawing.Size(160, 23)
        Me.cxCompanyName.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(25, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Empresa:"
        '
        'cxSite
        '
        Me.cxSite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxSite.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxSite.Location = New System.Drawing.Point(90, 121)
        Me.cxSite.MaxLength = 50
        Me.cxSite.Name = "cxSite"
        Me.cxSite.Size = New System.Drawing.Size(160, 23)
        Me.cxSite.TabIndex = 4
        '
        'cxMail
        '
        Me.cxMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxMail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxMail.Location = New System.Drawing.Point(90, 93)
        Me.cxMail.MaxLength = 50
        Me.cxMail.Name = "cxMail"
        Me.cxMail.Size = New System.Drawing.Size(160, 23)
        Me.cxMail.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Profissão:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nascimento:"
        '
        'cxDataNasce
        '
        Me.cxDataNasce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxDataNasce.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxDataNasce.Location = New System.Drawing.Point(90, 65)
        Me.cxDataNasce.MaxLength = 16
        Me.cxDataNasce.Name = "cxDataNasce"
        Me.cxDataNasce.Size = New System.Drawing.Size(160, 23)
        Me.cxDataNasce.TabIndex = 2
        '
        'cxProfissao
        '
        Me.cxProfissao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cxProfissao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxProfissao.Location = New System.Drawing.Point(90, 8)
        Me.cxProfissao.MaxLength = 50
        Me.cxProfissao.Name = "cxProfissao"
        Me.cxProfissao.Size = New System.Drawing.Size(160, 23)
        Me.cxProfissao.TabIndex = 0
        '
        'TabObs
        '
        Me.TabObs.Controls.Add(Me.myGroupBox)
        Me.TabObs.Controls.Add(Me.rtfDoc)
        Me.TabObs.Controls.Add(Me.rulerDoc)
        Me.TabObs.Location = New System.Drawing.Point(4, 27)
        Me.TabObs.Name = "TabObs"
        Me.TabObs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabObs.Size = New System.Drawing.Size(609, 191)
        Me.TabObs.TabIndex = 1
        Me.TabObs.Text = "Observações"
        Me.TabObs.UseVisualStyleBackColor = True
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
        Me.myGroupBox.Location = New System.Drawing.Point(236, 27)
        Me.myGroupBox.Name = "myGroupBox"
        Me.myGroupBox.Size = New System.Drawing.Size(351, 137)
        Me.myGroupBox.TabIndex = 2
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
        Me.GroupBox1.Location = New System.Drawing.Point(55, 67)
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
        'rtfDoc
        '
        Me.rtfDoc.AcceptsTab = True
        Me.rtfDoc.ContextMenuStrip = Me.mnuContext
        Me.rtfDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfDoc.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfDoc.Location = New System.Drawing.Point(3, 23)
        Me.rtfDoc.Name = "rtfDoc"
        Me.rtfDoc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        CharStyle3.Bold = False
        CharStyle3.Italic = False
        CharStyle3.Link = False
        CharStyle3.Strikeout = False
        CharStyle3.Underline = False
        Me.rtfDoc.SelectionCharStyle = CharStyle3
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing3.ExactSpacing = 0
        ParaLineSpacing3.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Double
        Me.rtfDoc.SelectionLineSpacing = ParaLineSpacing3
        ParaListStyle3.BulletCharCode = CType(0, Short)
        ParaListStyle3.NumberingStart = CType(0, Short)
        ParaListStyle3.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.None
        ParaListStyle3.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = ParaListStyle3
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.None
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(603, 165)
        Me.rtfDoc.TabIndex = 0
        Me.rtfDoc.Text = ""
        '
        'rulerDoc
        '
        Me.rulerDoc.BackColor = System.Drawing.Color.Transparent
        Me.rulerDoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.rulerDoc.Font = New System.Drawing.Font("Arial", 7.25!)
        Me.rulerDoc.LeftHangingIndent = 19
        Me.rulerDoc.LeftIndent = 19
        Me.rulerDoc.Location = New System.Drawing.Point(3, 3)
        Me.rulerDoc.Name = "rulerDoc"
        Me.rulerDoc.RightIndent = 14
        Me.rulerDoc.Size = New System.Drawing.Size(603, 20)
        Me.rulerDoc.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(316, 57)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 302
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totTime
        '
        Me.totTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTime.AutoSize = True
        Me.totTime.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTime.Location = New System.Drawing.Point(522, 62)
        Me.totTime.Name = "totTime"
        Me.totTime.Size = New System.Drawing.Size(21, 15)
        Me.totTime.TabIndex = 303
        Me.totTime.Text = "0s"
        '
        'atrasSch
        '
        Me.atrasSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.atrasSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atrasSch.Image = CType(resources.GetObject("atrasSch.Image"), System.Drawing.Image)
        Me.atrasSch.Location = New System.Drawing.Point(472, 57)
        Me.atrasSch.Name = "atrasSch"
        Me.atrasSch.Size = New System.Drawing.Size(25, 25)
        Me.atrasSch.TabIndex = 17
        Me.atrasSch.UseVisualStyleBackColor = True
        '
        'frenteSch
        '
        Me.frenteSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frenteSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frenteSch.Image = CType(resources.GetObject("frenteSch.Image"), System.Drawing.Image)
        Me.frenteSch.Location = New System.Drawing.Point(497, 57)
        Me.frenteSch.Name = "frenteSch"
        Me.frenteSch.Size = New System.Drawing.Size(25, 25)
        Me.frenteSch.TabIndex = 18
        Me.frenteSch.UseVisualStyleBackColor = True
        '
        'totTits
        '
        Me.totTits.AutoSize = True
        Me.totTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTits.Location = New System.Drawing.Point(232, 62)
        Me.totTits.Name = "totTits"
        Me.totTits.Size = New System.Drawing.Size(28, 15)
        Me.totTits.TabIndex = 301
        Me.totTits.Text = "tot"
        '
        'txProcurar
        '
        Me.txProcurar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txProcurar.DropDownWidth = 210
        Me.txProcurar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProcurar.FormattingEnabled = True
        Me.txProcurar.Location = New System.Drawing.Point(435, 58)
        Me.txProcurar.Name = "txProcurar"
        Me.txProcurar.Size = New System.Drawing.Size(37, 23)
        Me.txProcurar.TabIndex = 0
        '
        'cboSch
        '
        Me.cboSch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSch.DropDownWidth = 100
        Me.cboSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSch.FormattingEnabled = True
        Me.cboSch.Items.AddRange(New Object() {"Tipo", "Nome", "Observações", "Data", "Registro", "Nascimento", "Profissão", "Companhia", "Endereço", "Cidade", "Estado", "País", "Móvel"})
        Me.cboSch.Location = New System.Drawing.Point(341, 58)
        Me.cboSch.Name = "cboSch"
        Me.cboSch.Size = New System.Drawing.Size(94, 23)
        Me.cboSch.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(666, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 15)
        Me.Label2.TabIndex = 300
        Me.Label2.Text = "Tipo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 15)
        Me.Label1.TabIndex = 299
        Me.Label1.Text = "Nome:"
        '
        'TextTip
        '
        Me.TextTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTip.Location = New System.Drawing.Point(708, 29)
        Me.TextTip.MaxLength = 50
        Me.TextTip.Name = "TextTip"
        Me.TextTip.Size = New System.Drawing.Size(201, 23)
        Me.TextTip.TabIndex = 2
        '
        'TextTit
        '
        Me.TextTit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTit.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTit.Location = New System.Drawing.Point(54, 29)
        Me.TextTit.MaxLength = 50
        Me.TextTit.Name = "TextTit"
        Me.TextTit.Size = New System.Drawing.Size(609, 23)
        Me.TextTit.TabIndex = 1
        '
        'numTip
        '
        Me.numTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTip.Location = New System.Drawing.Point(732, 58)
        Me.numTip.Name = "numTip"
        Me.numTip.Size = New System.Drawing.Size(35, 23)
        Me.numTip.TabIndex = 293
        Me.numTip.Text = "000"
        Me.numTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTip
        '
        Me.firstTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.firstTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTip.Image = CType(resources.GetObject("firstTip.Image"), System.Drawing.Image)
        Me.firstTip.Location = New System.Drawing.Point(682, 57)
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
        Me.lastTip.Location = New System.Drawing.Point(792, 57)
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
        Me.previousTip.Location = New System.Drawing.Point(707, 57)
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
        Me.newTip.Location = New System.Drawing.Point(817, 57)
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
        Me.delTip.Location = New System.Drawing.Point(842, 57)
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
        Me.nextTip.Location = New System.Drawing.Point(767, 57)
        Me.nextTip.Name = "nextTip"
        Me.nextTip.Size = New System.Drawing.Size(25, 25)
        Me.nextTip.TabIndex = 12
        Me.nextTip.UseVisualStyleBackColor = True
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(32, 57)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 4
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(157, 57)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 7
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(57, 57)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 5
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(182, 57)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 8
        Me.newTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(207, 57)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 9
        Me.delTit.UseVisualStyleBackColor = True
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(132, 57)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 6
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'numTitInTits
        '
        Me.numTitInTits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTitInTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTitInTits.Location = New System.Drawing.Point(82, 58)
        Me.numTitInTits.Name = "numTitInTits"
        Me.numTitInTits.Size = New System.Drawing.Size(50, 23)
        Me.numTitInTits.TabIndex = 282
        Me.numTitInTits.Text = "00000"
        Me.numTitInTits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totTips
        '
        Me.totTips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTips.BackColor = System.Drawing.SystemColors.Control
        Me.totTips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.totTips.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTips.Location = New System.Drawing.Point(870, 61)
        Me.totTips.MaxLength = 10
        Me.totTips.Name = "totTips"
        Me.totTips.ReadOnly = True
        Me.totTips.Size = New System.Drawing.Size(48, 16)
        Me.totTips.TabIndex = 381
        '
        'mContatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 331)
        Me.Controls.Add(Me.totTips)
        Me.Controls.Add(Me.recNumber)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.UpTips)
        Me.Controls.Add(Me.downTips)
        Me.Controls.Add(Me.cboTips)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboTits)
        Me.Controls.Add(Me.SplitFichas)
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
        Me.Controls.Add(Me.ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(941, 370)
        Me.Name = "mContatos"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Contatos pessoais do Administrador"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.mnuContextPics.ResumeLayout(False)
        Me.mnuContext.ResumeLayout(False)
        Me.SplitFichas.Panel1.ResumeLayout(False)
        Me.SplitFichas.Panel2.ResumeLayout(False)
        CType(Me.SplitFichas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitFichas.ResumeLayout(False)
        CType(Me.picFic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabDados.ResumeLayout(False)
        Me.TabDados.PerformLayout()
        Me.TabObs.ResumeLayout(False)
        Me.myGroupBox.ResumeLayout(False)
        Me.myGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
