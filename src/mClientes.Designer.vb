Partial Class mClientes
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mClientes))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.abrirDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.btnPastPic = New System.Windows.Forms.ToolStripButton()
        Me.bAtualizarRec = New System.Windows.Forms.ToolStripButton()
        Me.bSchSubstituir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnUndo = New System.Windows.Forms.ToolStripButton()
        Me.btnRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.allFontes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.estiloTacaPonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.estiloOnda = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.corTexto = New System.Windows.Forms.ToolStripMenuItem()
        Me.corDestaque = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.cboFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.cboFontSize = New System.Windows.Forms.ToolStripComboBox()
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
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextPast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextSelAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextTit = New System.Windows.Forms.TextBox()
        Me.numTip = New System.Windows.Forms.Label()
        Me.firstTip = New System.Windows.Forms.Button()
        Me.lastTip = New System.Windows.Forms.Button()
        Me.previousTip = New System.Windows.Forms.Button()
        Me.newTip = New System.Windows.Forms.Button()
        Me.delTip = New System.Windows.Forms.Button()
        Me.nextTip = New System.Windows.Forms.Button()
        Me.numTitInTits = New System.Windows.Forms.Label()
        Me.firstTit = New System.Windows.Forms.Button()
        Me.lastTit = New System.Windows.Forms.Button()
        Me.previousTit = New System.Windows.Forms.Button()
        Me.newTit = New System.Windows.Forms.Button()
        Me.delTit = New System.Windows.Forms.Button()
        Me.nextTit = New System.Windows.Forms.Button()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.UpTips = New System.Windows.Forms.Button()
        Me.downTips = New System.Windows.Forms.Button()
        Me.cboTips = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTits = New System.Windows.Forms.ComboBox()
        Me.mnuContextPics = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Print_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxCopyPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxPastPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxAmpliarPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxSavePic = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxInsertPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxDelPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.picFic = New System.Windows.Forms.PictureBox()
        Me.PrintImagens = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.recNumber = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.totTips = New System.Windows.Forms.TextBox()
        Me.t8 = New System.Windows.Forms.TabPage()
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
        Me.rulerDoc = New caSharp.TextRuler()
        Me.rtfDoc = New caSharp.ExtendedRichTextBox()
        Me.t7 = New System.Windows.Forms.TabPage()
        Me.t7DataAtividade = New System.Windows.Forms.DateTimePicker()
        Me.Rtf42 = New caSharp.ExtendedRichTextBox()
        Me.Rtf41 = New caSharp.ExtendedRichTextBox()
        Me.Rtf40 = New caSharp.ExtendedRichTextBox()
        Me.Rtf39 = New caSharp.ExtendedRichTextBox()
        Me.Rtf38 = New caSharp.ExtendedRichTextBox()
        Me.Rtf37 = New caSharp.ExtendedRichTextBox()
        Me.t7CAE = New System.Windows.Forms.TextBox()
        Me.t7numEmpregados = New System.Windows.Forms.TextBox()
        Me.t7AreaAtividade = New System.Windows.Forms.TextBox()
        Me.t7capitalSocial = New System.Windows.Forms.TextBox()
        Me.lbl42 = New System.Windows.Forms.Label()
        Me.lbl41 = New System.Windows.Forms.Label()
        Me.lbl40 = New System.Windows.Forms.Label()
        Me.lbl39 = New System.Windows.Forms.Label()
        Me.lbl38 = New System.Windows.Forms.Label()
        Me.lbl37 = New System.Windows.Forms.Label()
        Me.lblCAE = New System.Windows.Forms.Label()
        Me.lblNbrEmpregados = New System.Windows.Forms.Label()
        Me.lblAreaAtividade = New System.Windows.Forms.Label()
        Me.lblcapitalSocial = New System.Windows.Forms.Label()
        Me.lblInicioAtividade = New System.Windows.Forms.Label()
        Me.t6 = New System.Windows.Forms.TabPage()
        Me.Rtf36 = New caSharp.ExtendedRichTextBox()
        Me.Rtf35 = New caSharp.ExtendedRichTextBox()
        Me.Rtf34 = New caSharp.ExtendedRichTextBox()
        Me.Rtf33 = New caSharp.ExtendedRichTextBox()
        Me.Rtf32 = New caSharp.ExtendedRichTextBox()
        Me.Rtf31 = New caSharp.ExtendedRichTextBox()
        Me.Rtf30 = New caSharp.ExtendedRichTextBox()
        Me.lbl36 = New System.Windows.Forms.Label()
        Me.lbl35 = New System.Windows.Forms.Label()
        Me.lbl34 = New System.Windows.Forms.Label()
        Me.lbl32 = New System.Windows.Forms.Label()
        Me.lbl31 = New System.Windows.Forms.Label()
        Me.lbl33 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.t5 = New System.Windows.Forms.TabPage()
        Me.Rtf29 = New caSharp.ExtendedRichTextBox()
        Me.Rtf28 = New caSharp.ExtendedRichTextBox()
        Me.Rtf27 = New caSharp.ExtendedRichTextBox()
        Me.Rtf26 = New caSharp.ExtendedRichTextBox()
        Me.Rtf25 = New caSharp.ExtendedRichTextBox()
        Me.Rtf24 = New caSharp.ExtendedRichTextBox()
        Me.Rtf23 = New caSharp.ExtendedRichTextBox()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.lbl27 = New System.Windows.Forms.Label()
        Me.lbl26 = New System.Windows.Forms.Label()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.t4 = New System.Windows.Forms.TabPage()
        Me.Rtf22 = New caSharp.ExtendedRichTextBox()
        Me.Rtf21 = New caSharp.ExtendedRichTextBox()
        Me.Rtf20 = New caSharp.ExtendedRichTextBox()
        Me.Rtf19 = New caSharp.ExtendedRichTextBox()
        Me.Rtf18 = New caSharp.ExtendedRichTextBox()
        Me.Rtf17 = New caSharp.ExtendedRichTextBox()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.t3 = New System.Windows.Forms.TabPage()
        Me.Rtf16 = New caSharp.ExtendedRichTextBox()
        Me.Rtf15 = New caSharp.ExtendedRichTextBox()
        Me.Rtf14 = New caSharp.ExtendedRichTextBox()
        Me.Rtf13 = New caSharp.ExtendedRichTextBox()
        Me.t3Mentores = New System.Windows.Forms.TextBox()
        Me.BoxOldEmpresas = New System.Windows.Forms.GroupBox()
        Me.Rtf12 = New caSharp.ExtendedRichTextBox()
        Me.Rtf11 = New caSharp.ExtendedRichTextBox()
        Me.t3LastEmpresaMorada = New System.Windows.Forms.TextBox()
        Me.t3LastEmpresaNome = New System.Windows.Forms.TextBox()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lblLastEmpresaMorada = New System.Windows.Forms.Label()
        Me.lblLastEmpresaNome = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.t3EmpresaMorada = New System.Windows.Forms.TextBox()
        Me.lblOldEmpresaMorada = New System.Windows.Forms.Label()
        Me.t3EmpresaNome = New System.Windows.Forms.TextBox()
        Me.lblOldEmpresaNome = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.eMentores = New System.Windows.Forms.Label()
        Me.t2 = New System.Windows.Forms.TabPage()
        Me.Rtf10 = New caSharp.ExtendedRichTextBox()
        Me.Rtf9 = New caSharp.ExtendedRichTextBox()
        Me.BoxConjuge = New System.Windows.Forms.GroupBox()
        Me.t2NasceMulher = New System.Windows.Forms.DateTimePicker()
        Me.lblMulherNasce = New System.Windows.Forms.Label()
        Me.t2NivelMulher = New System.Windows.Forms.TextBox()
        Me.lblMulherNivel = New System.Windows.Forms.Label()
        Me.t2NomeMulher = New System.Windows.Forms.TextBox()
        Me.lblMulherNome = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.TabPage()
        Me.t1NomeRespo = New System.Windows.Forms.TextBox()
        Me.t1EstadoCivil = New System.Windows.Forms.TextBox()
        Me.t1Telef = New System.Windows.Forms.TextBox()
        Me.t1Mora = New System.Windows.Forms.TextBox()
        Me.t1Cargo = New System.Windows.Forms.TextBox()
        Me.Rtf8 = New caSharp.ExtendedRichTextBox()
        Me.Rtf7 = New caSharp.ExtendedRichTextBox()
        Me.Rtf6 = New caSharp.ExtendedRichTextBox()
        Me.Rtf5 = New caSharp.ExtendedRichTextBox()
        Me.t1Peso = New System.Windows.Forms.TextBox()
        Me.Rtf4 = New caSharp.ExtendedRichTextBox()
        Me.Rtf3 = New caSharp.ExtendedRichTextBox()
        Me.t1Altura = New System.Windows.Forms.TextBox()
        Me.t1Mail = New System.Windows.Forms.TextBox()
        Me.t1Site = New System.Windows.Forms.TextBox()
        Me.t1LocNasce = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblEstadoCivil = New System.Windows.Forms.Label()
        Me.bT1Mail = New System.Windows.Forms.Button()
        Me.bT1Site = New System.Windows.Forms.Button()
        Me.lblResideTelef = New System.Windows.Forms.Label()
        Me.lblKg = New System.Windows.Forms.Label()
        Me.lblMetros = New System.Windows.Forms.Label()
        Me.t1DataNasce = New System.Windows.Forms.DateTimePicker()
        Me.t1DataForma = New System.Windows.Forms.DateTimePicker()
        Me.lblEmpresaMora = New System.Windows.Forms.Label()
        Me.lblCargoAtual = New System.Windows.Forms.Label()
        Me.lblPeso = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lblAltura = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.eDataFormatura = New System.Windows.Forms.Label()
        Me.lblFaculdade = New System.Windows.Forms.Label()
        Me.lblLocalidade = New System.Windows.Forms.Label()
        Me.lblNivelEscolar = New System.Windows.Forms.Label()
        Me.lblNascimento = New System.Windows.Forms.Label()
        Me.t0 = New System.Windows.Forms.TabPage()
        Me.bT0Mail = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.Rtf2 = New caSharp.ExtendedRichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.picCli = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bT0Site = New System.Windows.Forms.Button()
        Me.t0Descricao = New System.Windows.Forms.TextBox()
        Me.Rtf1 = New caSharp.ExtendedRichTextBox()
        Me.t0Site = New System.Windows.Forms.TextBox()
        Me.t0Morada = New System.Windows.Forms.TextBox()
        Me.t0Mail = New System.Windows.Forms.TextBox()
        Me.t0Pais = New System.Windows.Forms.TextBox()
        Me.t0Cidade = New System.Windows.Forms.TextBox()
        Me.lbEmpresaSite = New System.Windows.Forms.Label()
        Me.GroupTelef = New System.Windows.Forms.GroupBox()
        Me.t0Comercial = New System.Windows.Forms.TextBox()
        Me.lblTelefComercial = New System.Windows.Forms.Label()
        Me.t0Movel = New System.Windows.Forms.TextBox()
        Me.lblCelFone = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lblReside = New System.Windows.Forms.Label()
        Me.lblRegiaoPais = New System.Windows.Forms.Label()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.tabCliente = New System.Windows.Forms.TabControl()
        Me.ToolStrip.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.mnuContextPics.SuspendLayout()
        CType(Me.picFic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.t8.SuspendLayout()
        Me.myGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.t7.SuspendLayout()
        Me.t6.SuspendLayout()
        Me.t5.SuspendLayout()
        Me.t4.SuspendLayout()
        Me.t3.SuspendLayout()
        Me.BoxOldEmpresas.SuspendLayout()
        Me.t2.SuspendLayout()
        Me.BoxConjuge.SuspendLayout()
        Me.t1.SuspendLayout()
        Me.t0.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.picCli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTelef.SuspendLayout()
        Me.tabCliente.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.OpenToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton3, Me.bEditarDocs, Me.ToolStripSeparator17, Me.mnuInsert, Me.ToolStripSeparator7, Me.mnuEditSelectAll, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnPastPic, Me.bAtualizarRec, Me.bSchSubstituir, Me.ToolStripSeparator18, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator4, Me.allFontes, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnStrikeThrough, Me.ToolStripSeparator11, Me.bAlignLeft, Me.bAlignCenter, Me.bAlignRight, Me.bJustify, Me.ToolStripSeparator12, Me.btnNumberedList, Me.btnBulletedList, Me.ToolStripSeparator13, Me.sortTips, Me.sortTits, Me.cboFontName, Me.cboFontSize})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1025, 25)
        Me.ToolStrip.TabIndex = 247
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(23, 22)
        Me.btnNew.ToolTipText = "Editar prévio / novo Texto previamente"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.ToolTipText = "Abrir um ficheiro"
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
        Me.PrintToolStripButton.ToolTipText = "Imprimir Notas Finais"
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
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirDataBase, Me.ToolStripSeparator9, Me.txtPath})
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(357, 6)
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
        Me.mnuInsert.ToolTipText = "Inserir Data/horas em Notas Finais"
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
        'allFontes
        '
        Me.allFontes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.allFontes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFont, Me.ToolStripMenuItem4, Me.ToolStripSeparator10, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.allFontes.Image = CType(resources.GetObject("allFontes.Image"), System.Drawing.Image)
        Me.allFontes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.allFontes.Name = "allFontes"
        Me.allFontes.Size = New System.Drawing.Size(29, 22)
        Me.allFontes.ToolTipText = "Cores e Estilos"
        '
        'mnuFont
        '
        Me.mnuFont.Image = CType(resources.GetObject("mnuFont.Image"), System.Drawing.Image)
        Me.mnuFont.Name = "mnuFont"
        Me.mnuFont.Size = New System.Drawing.Size(190, 22)
        Me.mnuFont.Text = "Fonte do Texto"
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
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(187, 6)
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
        Me.ToolStripDropDownButton1.ToolTipText = "quebra automaticamente palavra para o início " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da próxima linha" &
    " quando necessário em Notas Finais"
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
        Me.cboFontName.Visible = False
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
        Me.cboFontSize.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(328, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 338
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totTime
        '
        Me.totTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTime.AutoSize = True
        Me.totTime.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTime.Location = New System.Drawing.Point(531, 68)
        Me.totTime.Name = "totTime"
        Me.totTime.Size = New System.Drawing.Size(19, 13)
        Me.totTime.TabIndex = 337
        Me.totTime.Text = "0s"
        '
        'atrasSch
        '
        Me.atrasSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.atrasSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atrasSch.Image = CType(resources.GetObject("atrasSch.Image"), System.Drawing.Image)
        Me.atrasSch.Location = New System.Drawing.Point(481, 62)
        Me.atrasSch.Name = "atrasSch"
        Me.atrasSch.Size = New System.Drawing.Size(25, 25)
        Me.atrasSch.TabIndex = 15
        Me.atrasSch.UseVisualStyleBackColor = True
        '
        'frenteSch
        '
        Me.frenteSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frenteSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frenteSch.Image = CType(resources.GetObject("frenteSch.Image"), System.Drawing.Image)
        Me.frenteSch.Location = New System.Drawing.Point(506, 62)
        Me.frenteSch.Name = "frenteSch"
        Me.frenteSch.Size = New System.Drawing.Size(25, 25)
        Me.frenteSch.TabIndex = 16
        Me.frenteSch.UseVisualStyleBackColor = True
        '
        'totTits
        '
        Me.totTits.AutoSize = True
        Me.totTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTits.Location = New System.Drawing.Point(243, 67)
        Me.totTits.Name = "totTits"
        Me.totTits.Size = New System.Drawing.Size(28, 15)
        Me.totTits.TabIndex = 334
        Me.totTits.Text = "tot"
        '
        'txProcurar
        '
        Me.txProcurar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txProcurar.DropDownWidth = 210
        Me.txProcurar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProcurar.FormattingEnabled = True
        Me.txProcurar.Location = New System.Drawing.Point(448, 63)
        Me.txProcurar.Name = "txProcurar"
        Me.txProcurar.Size = New System.Drawing.Size(33, 23)
        Me.txProcurar.TabIndex = 0
        '
        'cboSch
        '
        Me.cboSch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSch.DropDownWidth = 210
        Me.cboSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSch.FormattingEnabled = True
        Me.cboSch.Items.AddRange(New Object() {"Tipo - Cliente", "Nome - Cliente", "Descrição", "Móvel - Cliente", "Tel. Comercial - Cliente", "Cidade", "País/Estado", "Mail", "Site/Sítio", "Financeiro", "N.º de empregados", "Notas Finais", "Data", "Nome Responsável ", "Nasce responsável", "Estado Civil", "Cargo", "Data Formatura", "Telefones responsável", "Nome Cônjuge", "Nasce Cônjuge", "Início Atividade", "Área de atividade", "Capital Social", "N.º de empregados", "Registro"})
        Me.cboSch.Location = New System.Drawing.Point(353, 63)
        Me.cboSch.Name = "cboSch"
        Me.cboSch.Size = New System.Drawing.Size(95, 23)
        Me.cboSch.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(747, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 15)
        Me.Label2.TabIndex = 332
        Me.Label2.Text = "Tipo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 15)
        Me.Label1.TabIndex = 331
        Me.Label1.Text = "Nome:"
        '
        'TextTip
        '
        Me.TextTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTip.ContextMenuStrip = Me.mnuContext
        Me.TextTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTip.Location = New System.Drawing.Point(789, 32)
        Me.TextTip.MaxLength = 64
        Me.TextTip.Name = "TextTip"
        Me.TextTip.Size = New System.Drawing.Size(224, 23)
        Me.TextTip.TabIndex = 2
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
        'TextTit
        '
        Me.TextTit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextTit.ContextMenuStrip = Me.mnuContext
        Me.TextTit.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTit.Location = New System.Drawing.Point(67, 32)
        Me.TextTit.MaxLength = 63
        Me.TextTit.Name = "TextTit"
        Me.TextTit.Size = New System.Drawing.Size(652, 23)
        Me.TextTit.TabIndex = 1
        '
        'numTip
        '
        Me.numTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTip.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTip.Location = New System.Drawing.Point(814, 63)
        Me.numTip.Name = "numTip"
        Me.numTip.Size = New System.Drawing.Size(35, 23)
        Me.numTip.TabIndex = 330
        Me.numTip.Text = "000"
        Me.numTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTip
        '
        Me.firstTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.firstTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTip.Image = CType(resources.GetObject("firstTip.Image"), System.Drawing.Image)
        Me.firstTip.Location = New System.Drawing.Point(764, 62)
        Me.firstTip.Name = "firstTip"
        Me.firstTip.Size = New System.Drawing.Size(25, 25)
        Me.firstTip.TabIndex = 9
        Me.firstTip.UseVisualStyleBackColor = True
        '
        'lastTip
        '
        Me.lastTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lastTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTip.Image = CType(resources.GetObject("lastTip.Image"), System.Drawing.Image)
        Me.lastTip.Location = New System.Drawing.Point(874, 62)
        Me.lastTip.Name = "lastTip"
        Me.lastTip.Size = New System.Drawing.Size(25, 25)
        Me.lastTip.TabIndex = 12
        Me.lastTip.UseVisualStyleBackColor = True
        '
        'previousTip
        '
        Me.previousTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.previousTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTip.Image = CType(resources.GetObject("previousTip.Image"), System.Drawing.Image)
        Me.previousTip.Location = New System.Drawing.Point(789, 62)
        Me.previousTip.Name = "previousTip"
        Me.previousTip.Size = New System.Drawing.Size(25, 25)
        Me.previousTip.TabIndex = 10
        Me.previousTip.UseVisualStyleBackColor = True
        '
        'newTip
        '
        Me.newTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.newTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTip.Image = CType(resources.GetObject("newTip.Image"), System.Drawing.Image)
        Me.newTip.Location = New System.Drawing.Point(899, 62)
        Me.newTip.Name = "newTip"
        Me.newTip.Size = New System.Drawing.Size(25, 25)
        Me.newTip.TabIndex = 13
        Me.newTip.UseVisualStyleBackColor = True
        '
        'delTip
        '
        Me.delTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.delTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTip.Image = CType(resources.GetObject("delTip.Image"), System.Drawing.Image)
        Me.delTip.Location = New System.Drawing.Point(924, 62)
        Me.delTip.Name = "delTip"
        Me.delTip.Size = New System.Drawing.Size(25, 25)
        Me.delTip.TabIndex = 14
        Me.delTip.UseVisualStyleBackColor = True
        '
        'nextTip
        '
        Me.nextTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nextTip.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTip.Image = CType(resources.GetObject("nextTip.Image"), System.Drawing.Image)
        Me.nextTip.Location = New System.Drawing.Point(849, 62)
        Me.nextTip.Name = "nextTip"
        Me.nextTip.Size = New System.Drawing.Size(25, 25)
        Me.nextTip.TabIndex = 11
        Me.nextTip.UseVisualStyleBackColor = True
        '
        'numTitInTits
        '
        Me.numTitInTits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTitInTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTitInTits.Location = New System.Drawing.Point(93, 63)
        Me.numTitInTits.Name = "numTitInTits"
        Me.numTitInTits.Size = New System.Drawing.Size(50, 23)
        Me.numTitInTits.TabIndex = 323
        Me.numTitInTits.Text = "00000"
        Me.numTitInTits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(43, 62)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 3
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(168, 62)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 6
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(68, 62)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 4
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(193, 62)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 7
        Me.newTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(218, 62)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 8
        Me.delTit.UseVisualStyleBackColor = True
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(143, 62)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 5
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'UpTits
        '
        Me.UpTits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
