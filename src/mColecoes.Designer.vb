Partial Class mColecoes
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mColecoes))
        Dim CharStyle1 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.abrirDataBase = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.btnPastPicFrente = New System.Windows.Forms.ToolStripButton()
        Me.btnPastPicVerso = New System.Windows.Forms.ToolStripButton()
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.totTime = New System.Windows.Forms.Label()
        Me.atrasSch = New System.Windows.Forms.Button()
        Me.frenteSch = New System.Windows.Forms.Button()
        Me.txProcurar = New System.Windows.Forms.ComboBox()
        Me.cboSch = New System.Windows.Forms.ComboBox()
        Me.UpTits = New System.Windows.Forms.Button()
        Me.downTits = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTits = New System.Windows.Forms.ComboBox()
        Me.tabAcervo = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboPais = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboSitio = New System.Windows.Forms.ComboBox()
        Me.txTaxa = New System.Windows.Forms.TextBox()
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextPast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextSelAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPrecoFacial = New System.Windows.Forms.TextBox()
        Me.txtPrecoNaPraca = New System.Windows.Forms.TextBox()
        Me.txtTotalCustoUnidades = New System.Windows.Forms.TextBox()
        Me.txtPrecoUni = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumUni = New System.Windows.Forms.TextBox()
        Me.txtId = New System.Windows.Forms.TextBox()
        Me.txtDataTema = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.eValorFacial = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.eEstado = New System.Windows.Forms.Label()
        Me.eEditor = New System.Windows.Forms.Label()
        Me.eAutor = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtQtdTotalAqui = New System.Windows.Forms.TextBox()
        Me.txtCustosTotaisColecao = New System.Windows.Forms.TextBox()
        Me.lblQtdsAdquiridas_CustoFinal = New System.Windows.Forms.Label()
        Me.lblQtdsAdquiridas_NbrFinal = New System.Windows.Forms.Label()
        Me.txTitulo = New System.Windows.Forms.TextBox()
        Me.txtDataAqui = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.eColuna = New System.Windows.Forms.Label()
        Me.eLinha = New System.Windows.Forms.Label()
        Me.ePrateleira = New System.Windows.Forms.Label()
        Me.cboColuna = New System.Windows.Forms.ComboBox()
        Me.cboPrateleira = New System.Windows.Forms.ComboBox()
        Me.cboEstante = New System.Windows.Forms.ComboBox()
        Me.chkCarimbo = New System.Windows.Forms.CheckBox()
        Me.lblQtdsAdquiridas_Custo = New System.Windows.Forms.Label()
        Me.lblPrecoUnidade = New System.Windows.Forms.Label()
        Me.lblQtdsUnidades = New System.Windows.Forms.Label()
        Me.lblAnoDoArt = New System.Windows.Forms.Label()
        Me.cboTemaColecao = New System.Windows.Forms.ComboBox()
        Me.eTemas = New System.Windows.Forms.Label()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.txtEditor = New System.Windows.Forms.TextBox()
        Me.txtAutor = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.picVerso = New System.Windows.Forms.PictureBox()
        Me.mnuContextPicsVerso = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Print_ImgVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxCopyPicVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxPastPicVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxAmpliarPicVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxSavePicVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxInsertPicVerso = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxDelPicverso = New System.Windows.Forms.ToolStripMenuItem()
        Me.picFrente = New System.Windows.Forms.PictureBox()
        Me.mnuContextPicsFrente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Print_ImgFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxCopyPicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxPastPicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxAmpliarPicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxSavePicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.contxInsertPicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.contxDelPicFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.myGroupBox = New System.Windows.Forms.GroupBox()
        Me.contarMatch = New System.Windows.Forms.Button()
        Me.substituirTudo = New System.Windows.Forms.Button()
        Me.Substituir = New System.Windows.Forms.Button()
        Me.Adiante = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.yesPalavraInteira = New System.Windows.Forms.CheckBox()
        Me.yesDiferenciar = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTxtSubstitui = New System.Windows.Forms.ComboBox()
        Me.cboTxtEncontrar = New System.Windows.Forms.ComboBox()
        Me.rtfDoc = New caSharp.ExtendedRichTextBox()
        Me.rulerDoc = New caSharp.TextRuler()
        Me.nextTit = New System.Windows.Forms.Button()
        Me.delTit = New System.Windows.Forms.Button()
        Me.newTit = New System.Windows.Forms.Button()
        Me.previousTit = New System.Windows.Forms.Button()
        Me.lastTit = New System.Windows.Forms.Button()
        Me.firstTit = New System.Windows.Forms.Button()
        Me.numTitInTits = New System.Windows.Forms.Label()
        Me.totTits = New System.Windows.Forms.Label()
        Me.showOneAcervo = New System.Windows.Forms.ComboBox()
        Me.PrintImagens = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AddItensCbos = New System.Windows.Forms.ComboBox()
        Me.ToolStrip.SuspendLayout()
        Me.tabAcervo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.picVerso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContextPicsVerso.SuspendLayout()
        CType(Me.picFrente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContextPicsFrente.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.myGroupBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.OpenToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton3, Me.bEditarDocs, Me.ToolStripSeparator17, Me.mnuInsert, Me.ToolStripSeparator7, Me.mnuEditSelectAll, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnPastPicFrente, Me.btnPastPicVerso, Me.bAtualizarRec, Me.bSchSubstituir, Me.ToolStripSeparator18, Me.btnUndo, Me.btnRedo, Me.ToolStripSeparator4, Me.cboFontName, Me.cboFontSize, Me.ToolStripSeparator15, Me.allFontes, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.btnBold, Me.btnUnderline, Me.btnItalic, Me.btnStrikeThrough, Me.ToolStripSeparator11, Me.bAlignLeft, Me.bAlignCenter, Me.bAlignRight, Me.bJustify, Me.ToolStripSeparator12, Me.btnNumberedList, Me.btnBulletedList, Me.ToolStripSeparator13, Me.sortTips, Me.Desfragmentar})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1027, 25)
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
        Me.PrintToolStripButton.ToolTipText = "Imprimir Observações/Notas"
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
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirDataBase, Me.ToolStripSeparator10, Me.txtPath})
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
        Me.bEditarDocs.ToolTipText = "editar Observações/Notas em Prévios"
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
        'btnPastPicFrente
        '
        Me.btnPastPicFrente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPastPicFrente.Image = My.Resources.Resources.Camera_icon
        Me.btnPastPicFrente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPastPicFrente.Name = "btnPastPicFrente"
        Me.btnPastPicFrente.Size = New System.Drawing.Size(23, 22)
        Me.btnPastPicFrente.ToolTipText = "Colar imagem frente"
        '
        'btnPastPicVerso
        '
        Me.btnPastPicVerso.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPastPicVerso.Image = My.Resources.Resources.Camera_icon
        Me.btnPastPicVerso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPastPicVerso.Name = "btnPastPicVerso"
        Me.btnPastPicVerso.Size = New System.Drawing.Size(23, 22)
        Me.btnPastPicVerso.ToolTipText = "Colar imagem verso"
        '
        'bAtualizarRec
        '
        Me.bAtualizarRec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bAtualizarRec.Image = My.Resources.Resources.saveAtualizar
        Me.bAtualizarRec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAtualizarRec.Name = "bAtualizarRec"
        Me.bAtualizarRec.Size = New System.Drawing.Size(23, 22)
        Me.bAtualizarRec.ToolTipText = "salvar e atualizar tudo"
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
        Me.sortTips.Size = New System.Drawing.Size(23, 20)
        Me.sortTips.Text = "Ordenar Títulos ascendentemente (A->Z)"
        '
        'Desfragmentar
        '
        Me.Desfragmentar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Desfragmentar.Image = CType(resources.GetObject("Desfragmentar.Image"), System.Drawing.Image)
        Me.Desfragmentar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Desfragmentar.Name = "Desfragmentar"
        Me.Desfragmentar.Size = New System.Drawing.Size(29, 20)
        Me.Desfragmentar.ToolTipText = "Desfragmentar"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(349, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 338
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totTime
        '
        Me.totTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totTime.AutoSize = True
        Me.totTime.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTime.Location = New System.Drawing.Point(749, 81)
        Me.totTime.Name = "totTime"
        Me.totTime.Size = New System.Drawing.Size(21, 15)
        Me.totTime.TabIndex = 337
        Me.totTime.Text = "0s"
        '
        'atrasSch
        '
        Me.atrasSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.atrasSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atrasSch.Image = CType(resources.GetObject("atrasSch.Image"), System.Drawing.Image)
        Me.atrasSch.Location = New System.Drawing.Point(699, 76)
        Me.atrasSch.Name = "atrasSch"
        Me.atrasSch.Size = New System.Drawing.Size(25, 25)
        Me.atrasSch.TabIndex = 10
        Me.atrasSch.UseVisualStyleBackColor = True
        '
        'frenteSch
        '
        Me.frenteSch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frenteSch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frenteSch.Image = CType(resources.GetObject("frenteSch.Image"), System.Drawing.Image)
        Me.frenteSch.Location = New System.Drawing.Point(724, 76)
        Me.frenteSch.Name = "frenteSch"
        Me.frenteSch.Size = New System.Drawing.Size(25, 25)
        Me.frenteSch.TabIndex = 11
        Me.frenteSch.UseVisualStyleBackColor = True
        '
        'txProcurar
        '
        Me.txProcurar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txProcurar.DropDownWidth = 223
        Me.txProcurar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProcurar.FormattingEnabled = True
        Me.txProcurar.Location = New System.Drawing.Point(537, 77)
        Me.txProcurar.Name = "txProcurar"
        Me.txProcurar.Size = New System.Drawing.Size(162, 23)
        Me.txProcurar.TabIndex = 0
        '
        'cboSch
        '
        Me.cboSch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSch.DropDownWidth = 228
        Me.cboSch.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSch.FormattingEnabled = True
        Me.cboSch.Items.AddRange(New Object() {"Título", "Autor/Região", "Editor/Produtor/Edição/Série", "Id/Registro", "Observações", "Data"})
        Me.cboSch.Location = New System.Drawing.Point(374, 77)
        Me.cboSch.Name = "cboSch"
        Me.cboSch.Size = New System.Drawing.Size(163, 23)
        Me.cboSch.TabIndex = 9
        '
        'UpTits
        '
        Me.UpTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpTits.Image = CType(resources.GetObject("UpTits.Image"), System.Drawing.Image)
        Me.UpTits.Location = New System.Drawing.Point(737, 441)
        Me.UpTits.Name = "UpTits"
        Me.UpTits.Size = New System.Drawing.Size(25, 25)
        Me.UpTits.TabIndex = 14
        Me.UpTits.UseVisualStyleBackColor = True
        '
        'downTits
        '
        Me.downTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downTits.Image = CType(resources.GetObject("downTits.Image"), System.Drawing.Image)
        Me.downTits.Location = New System.Drawing.Point(762, 441)
        Me.downTits.Name = "downTits"
        Me.downTits.Size = New System.Drawing.Size(25, 25)
        Me.downTits.TabIndex = 15
        Me.downTits.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 446)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 348
        Me.Label5.Text = "Título:"
        '
        'cboTits
        '
        Me.cboTits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTits.DropDownWidth = 572
        Me.cboTits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTits.FormattingEnabled = True
        Me.cboTits.Location = New System.Drawing.Point(67, 442)
        Me.cboTits.Name = "cboTits"
        Me.cboTits.Size = New System.Drawing.Size(670, 23)
        Me.cboTits.TabIndex = 13
        '
        'tabAcervo
        '
        Me.tabAcervo.Controls.Add(Me.TabPage1)
        Me.tabAcervo.Controls.Add(Me.TabPage2)
        Me.tabAcervo.Controls.Add(Me.TabPage3)
        Me.tabAcervo.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAcervo.Location = New System.Drawing.Point(16, 108)
        Me.tabAcervo.Name = "tabAcervo"
        Me.tabAcervo.SelectedIndex = 0
        Me.tabAcervo.Size = New System.Drawing.Size(991, 324)
        Me.tabAcervo.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.txTaxa)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtPrecoFacial)
        Me.TabPage1.Controls.Add(Me.txtPrecoNaPraca)
        Me.TabPage1.Controls.Add(Me.txtTotalCustoUnidades)
        Me.TabPage1.Controls.Add(Me.txtPrecoUni)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtNumUni)
        Me.TabPage1.Controls.Add(Me.txtId)
        Me.TabPage1.Controls.Add(Me.txtDataTema)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.eValorFacial)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.eEstado)
        Me.TabPage1.Controls.Add(Me.eEditor)
        Me.TabPage1.Controls.Add(Me.eAutor)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.txTitulo)
        Me.TabPage1.Controls.Add(Me.txtDataAqui)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.chkCarimbo)
        Me.TabPage1.Controls.Add(Me.lblQtdsAdquiridas_Custo)
        Me.TabPage1.Controls.Add(Me.lblPrecoUnidade)
        Me.TabPage1.Controls.Add(Me.lblQtdsUnidades)
        Me.TabPage1.Controls.Add(Me.lblAnoDoArt)
        Me.TabPage1.Controls.Add(Me.cboTemaColecao)
        Me.TabPage1.Controls.Add(Me.eTemas)
        Me.TabPage1.Controls.Add(Me.cboEstado)
        Me.TabPage1.Controls.Add(Me.txtEditor)
        Me.TabPage1.Controls.Add(Me.txtAutor)
        Me.TabPage1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(983, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Coleção/Biblioteca"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.cboPais)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.cboSitio)
        Me.GroupBox4.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(544, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(408, 114)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Localização do Título:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(67, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 15)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "País:"
        '
        'cboPais
        '
        Me.cboPais.BackColor = System.Drawing.Color.OldLace
        Me.cboPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPais.DropDownWidth = 270
        Me.cboPais.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboPais.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPais.FormattingEnabled = True
        Me.cboPais.Location = New System.Drawing.Point(109, 32)
        Me.cboPais.MaxLength = 33
        Me.cboPais.Name = "cboPais"
        Me.cboPais.Size = New System.Drawing.Size(274, 23)
        Me.cboPais.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 15)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "Lugar/Sítio:"
        '
        'cboSitio
        '
        Me.cboSitio.BackColor = System.Drawing.Color.OldLace
        Me.cboSitio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSitio.DropDownWidth = 270
        Me.cboSitio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSitio.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSitio.FormattingEnabled = True
        Me.cboSitio.Location = New System.Drawing.Point(109, 57)
        Me.cboSitio.MaxLength = 33
        Me.cboSitio.Name = "cboSitio"
        Me.cboSitio.Size = New System.Drawing.Size(274, 23)
        Me.cboSitio.TabIndex = 1
        '
        'txTaxa
        '
        Me.txTaxa.BackColor = System.Drawing.SystemColors.Window
        Me.txTaxa.ContextMenuStrip = Me.mnuContext
        Me.txTaxa.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTaxa.Location = New System.Drawing.Point(85, 204)
        Me.txTaxa.MaxLength = 23
        Me.txTaxa.Name = "txTaxa"
        Me.txTaxa.Size = New System.Drawing.Size(36, 23)
        Me.txTaxa.TabIndex = 12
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Taxa [%]:"
        '
        'txtPrecoFacial
        '
        Me.txtPrecoFacial.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrecoFacial.ContextMenuStrip = Me.mnuContext
        Me.txtPrecoFacial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoFacial.Location = New System.Drawing.Point(372, 204)
        Me.txtPrecoFacial.MaxLength = 108
        Me.txtPrecoFacial.Name = "txtPrecoFacial"
        Me.txtPrecoFacial.Size = New System.Drawing.Size(131, 23)
        Me.txtPrecoFacial.TabIndex = 14
        '
        'txtPrecoNaPraca
        '
        Me.txtPrecoNaPraca.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrecoNaPraca.ContextMenuStrip = Me.mnuContext
        Me.txtPrecoNaPraca.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoNaPraca.Location = New System.Drawing.Point(372, 175)
        Me.txtPrecoNaPraca.MaxLength = 108
        Me.txtPrecoNaPraca.Name = "txtPrecoNaPraca"
        Me.txtPrecoNaPraca.Size = New System.Drawing.Size(131, 23)
        Me.txtPrecoNaPraca.TabIndex = 11
        '
        'txtTotalCustoUnidades
        '
        Me.txtTotalCustoUnidades.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotalCustoUnidades.ContextMenuStrip = Me.mnuContext
        Me.txtTotalCustoUnidades.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCustoUnidades.Location = New System.Drawing.Point(190, 204)
        Me.txtTotalCustoUnidades.MaxLength = 108
        Me.txtTotalCustoUnidades.Name = "txtTotalCustoUnidades"
        Me.txtTotalCustoUnidades.ReadOnly = True
        Me.txtTotalCustoUnidades.Size = New System.Drawing.Size(86, 23)
        Me.txtTotalCustoUnidades.TabIndex = 13
        '
        'txtPrecoUni
        '
        Me.txtPrecoUni.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrecoUni.ContextMenuStrip = Me.mnuContext
        Me.txtPrecoUni.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoUni.Location = New System.Drawing.Point(190, 175)
        Me.txtPrecoUni.MaxLength = 108
        Me.txtPrecoUni.Name = "txtPrecoUni"
        Me.txtPrecoUni.Size = New System.Drawing.Size(86, 23)
        Me.txtPrecoUni.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Título:"
        '
        'txtNumUni
        '
        Me.txtNumUni.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumUni.ContextMenuStrip = Me.mnuContext
        Me.txtNumUni.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumUni.Location = New System.Drawing.Point(85, 175)
        Me.txtNumUni.MaxLength = 23
        Me.txtNumUni.Name = "txtNumUni"
        Me.txtNumUni.Size = New System.Drawing.Size(36, 23)
        Me.txtNumUni.TabIndex = 9
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.SystemColors.Window
        Me.txtId.ContextMenuStrip = Me.mnuContext
        Me.txtId.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(85, 6)
        Me.txtId.MaxLength = 12
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(186, 23)
        Me.txtId.TabIndex = 0
        '
        'txtDataTema
        '
        Me.txtDataTema.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataTema.ContextMenuStrip = Me.mnuContext
        Me.txtDataTema.CustomFormat = "dd/MM/yyyy "
        Me.txtDataTema.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataTema.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataTema.Location = New System.Drawing.Point(372, 146)
        Me.txtDataTema.Name = "txtDataTema"
        Me.txtDataTema.Size = New System.Drawing.Size(131, 23)
        Me.txtDataTema.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 15)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Data:"
        '
        'eValorFacial
        '
        Me.eValorFacial.AutoSize = True
        Me.eValorFacial.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eValorFacial.Location = New System.Drawing.Point(295, 208)
        Me.eValorFacial.Name = "eValorFacial"
        Me.eValorFacial.Size = New System.Drawing.Size(77, 15)
        Me.eValorFacial.TabIndex = 74
        Me.eValorFacial.Text = "V. Facial:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(288, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 15)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "V. Mercado:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 15)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Cod. ID:"
        '
        'eEstado
        '
        Me.eEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.eEstado.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eEstado.Location = New System.Drawing.Point(295, 122)
        Me.eEstado.Name = "eEstado"
        Me.eEstado.Size = New System.Drawing.Size(77, 14)
        Me.eEstado.TabIndex = 65
        Me.eEstado.Text = "Categoria:"
        '
        'eEditor
        '
        Me.eEditor.AutoSize = True
        Me.eEditor.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eEditor.Location = New System.Drawing.Point(5, 122)
        Me.eEditor.Name = "eEditor"
        Me.eEditor.Size = New System.Drawing.Size(77, 15)
        Me.eEditor.TabIndex = 64
        Me.eEditor.Text = "Editor(a):"
        '
        'eAutor
        '
        Me.eAutor.AutoSize = True
        Me.eAutor.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eAutor.Location = New System.Drawing.Point(5, 93)
        Me.eAutor.Name = "eAutor"
        Me.eAutor.Size = New System.Drawing.Size(77, 15)
        Me.eAutor.TabIndex = 63
        Me.eAutor.Text = "    Autor:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(187, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 15)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "(Aquisição)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtQtdTotalAqui)
        Me.GroupBox2.Controls.Add(Me.txtCustosTotaisColecao)
        Me.GroupBox2.Controls.Add(Me.lblQtdsAdquiridas_CustoFinal)
        Me.GroupBox2.Controls.Add(Me.lblQtdsAdquiridas_NbrFinal)
        Me.GroupBox2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(18, 236)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(495, 55)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totais:"
        '
        'txtQtdTotalAqui
        '
        Me.txtQtdTotalAqui.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtdTotalAqui.ContextMenuStrip = Me.mnuContext
        Me.txtQtdTotalAqui.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdTotalAqui.Location = New System.Drawing.Point(354, 19)
        Me.txtQtdTotalAqui.MaxLength = 108
        Me.txtQtdTotalAqui.Name = "txtQtdTotalAqui"
        Me.txtQtdTotalAqui.ReadOnly = True
        Me.txtQtdTotalAqui.Size = New System.Drawing.Size(131, 23)
        Me.txtQtdTotalAqui.TabIndex = 1
        Me.txtQtdTotalAqui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCustosTotaisColecao
        '
        Me.txtCustosTotaisColecao.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustosTotaisColecao.ContextMenuStrip = Me.mnuContext
        Me.txtCustosTotaisColecao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustosTotaisColecao.Location = New System.Drawing.Point(64, 21)
        Me.txtCustosTotaisColecao.MaxLength = 108
        Me.txtCustosTotaisColecao.Name = "txtCustosTotaisColecao"
        Me.txtCustosTotaisColecao.ReadOnly = True
        Me.txtCustosTotaisColecao.Size = New System.Drawing.Size(194, 23)
        Me.txtCustosTotaisColecao.TabIndex = 0
        Me.txtCustosTotaisColecao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQtdsAdquiridas_CustoFinal
        '
        Me.lblQtdsAdquiridas_CustoFinal.AutoSize = True
        Me.lblQtdsAdquiridas_CustoFinal.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdsAdquiridas_CustoFinal.Location = New System.Drawing.Point(8, 25)
        Me.lblQtdsAdquiridas_CustoFinal.Name = "lblQtdsAdquiridas_CustoFinal"
        Me.lblQtdsAdquiridas_CustoFinal.Size = New System.Drawing.Size(56, 15)
        Me.lblQtdsAdquiridas_CustoFinal.TabIndex = 2
        Me.lblQtdsAdquiridas_CustoFinal.Text = "Custos:"
        '
        'lblQtdsAdquiridas_NbrFinal
        '
        Me.lblQtdsAdquiridas_NbrFinal.AutoSize = True
        Me.lblQtdsAdquiridas_NbrFinal.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdsAdquiridas_NbrFinal.Location = New System.Drawing.Point(264, 25)
        Me.lblQtdsAdquiridas_NbrFinal.Name = "lblQtdsAdquiridas_NbrFinal"
        Me.lblQtdsAdquiridas_NbrFinal.Size = New System.Drawing.Size(91, 15)
        Me.lblQtdsAdquiridas_NbrFinal.TabIndex = 3
        Me.lblQtdsAdquiridas_NbrFinal.Text = "Quantidades:"
        '
        'txTitulo
        '
        Me.txTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txTitulo.ContextMenuStrip = Me.mnuContext
        Me.txTitulo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTitulo.Location = New System.Drawing.Point(85, 34)
        Me.txTitulo.MaxLength = 33
        Me.txTitulo.Name = "txTitulo"
        Me.txTitulo.Size = New System.Drawing.Size(418, 23)
        Me.txTitulo.TabIndex = 1
        '
        'txtDataAqui
        '
        Me.txtDataAqui.ContextMenuStrip = Me.mnuContext
        Me.txtDataAqui.CustomFormat = "dd/MM/yyyy "
        Me.txtDataAqui.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAqui.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataAqui.Location = New System.Drawing.Point(85, 62)
        Me.txtDataAqui.Name = "txtDataAqui"
        Me.txtDataAqui.Size = New System.Drawing.Size(100, 23)
        Me.txtDataAqui.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.eColuna)
        Me.GroupBox1.Controls.Add(Me.eLinha)
        Me.GroupBox1.Controls.Add(Me.ePrateleira)
        Me.GroupBox1.Controls.Add(Me.cboColuna)
        Me.GroupBox1.Controls.Add(Me.cboPrateleira)
        Me.GroupBox1.Controls.Add(Me.cboEstante)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(544, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 138)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Da Organização das Coleções:"
        '
        'eColuna
        '
        Me.eColuna.AutoSize = True
        Me.eColuna.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eColuna.Location = New System.Drawing.Point(53, 94)
        Me.eColuna.Name = "eColuna"
        Me.eColuna.Size = New System.Drawing.Size(56, 15)
        Me.eColuna.TabIndex = 5
        Me.eColuna.Text = "Coluna:"
        '
        'eLinha
        '
        Me.eLinha.AutoSize = True
        Me.eLinha.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eLinha.Location = New System.Drawing.Point(25, 67)
        Me.eLinha.Name = "eLinha"
        Me.eLinha.Size = New System.Drawing.Size(84, 15)
        Me.eLinha.TabIndex = 4
        Me.eLinha.Text = "Prateleira:"
        '
        'ePrateleira
        '
        Me.ePrateleira.AutoSize = True
        Me.ePrateleira.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ePrateleira.Location = New System.Drawing.Point(46, 38)
        Me.ePrateleira.Name = "ePrateleira"
        Me.ePrateleira.Size = New System.Drawing.Size(63, 15)
        Me.ePrateleira.TabIndex = 3
        Me.ePrateleira.Text = "Estante:"
        '
        'cboColuna
        '
        Me.cboColuna.BackColor = System.Drawing.Color.OldLace
        Me.cboColuna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColuna.DropDownWidth = 270
        Me.cboColuna.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboColuna.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColuna.FormattingEnabled = True
        Me.cboColuna.Location = New System.Drawing.Point(109, 90)
        Me.cboColuna.MaxLength = 33
        Me.cboColuna.Name = "cboColuna"
        Me.cboColuna.Size = New System.Drawing.Size(274, 23)
        Me.cboColuna.TabIndex = 2
        '
        'cboPrateleira
        '
        Me.cboPrateleira.BackColor = System.Drawing.Color.OldLace
        Me.cboPrateleira.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrateleira.DropDownWidth = 270
        Me.cboPrateleira.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboPrateleira.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPrateleira.FormattingEnabled = True
        Me.cboPrateleira.Location = New System.Drawing.Point(109, 63)
        Me.cboPrateleira.MaxLength = 33
        Me.cboPrateleira.Name = "cboPrateleira"
        Me.cboPrateleira.Size = New System.Drawing.Size(274, 23)
        Me.cboPrateleira.TabIndex = 1
        '
        'cboEstante
        '
        Me.cboEstante.BackColor = System.Drawing.Color.OldLace
        Me.cboEstante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstante.DropDownWidth = 270
        Me.cboEstante.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboEstante.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstante.FormattingEnabled = True
        Me.cboEstante.Location = New System.Drawing.Point(109, 34)
        Me.cboEstante.MaxLength = 33
        Me.cboEstante.Name = "cboEstante"
        Me.cboEstante.Size = New System.Drawing.Size(274, 23)
        Me.cboEstante.TabIndex = 0
        '
        'chkCarimbo
        '
        Me.chkCarimbo.AutoSize = True
        Me.chkCarimbo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCarimbo.Location = New System.Drawing.Point(360, 64)
        Me.chkCarimbo.Name = "chkCarimbo"
        Me.chkCarimbo.Size = New System.Drawing.Size(75, 19)
        Me.chkCarimbo.TabIndex = 3
        Me.chkCarimbo.Text = "Carimbo"
        Me.chkCarimbo.UseVisualStyleBackColor = True
        '
        'lblQtdsAdquiridas_Custo
        '
        Me.lblQtdsAdquiridas_Custo.AutoSize = True
        Me.lblQtdsAdquiridas_Custo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdsAdquiridas_Custo.Location = New System.Drawing.Point(141, 208)
        Me.lblQtdsAdquiridas_Custo.Name = "lblQtdsAdquiridas_Custo"
        Me.lblQtdsAdquiridas_Custo.Size = New System.Drawing.Size(49, 15)
        Me.lblQtdsAdquiridas_Custo.TabIndex = 73
        Me.lblQtdsAdquiridas_Custo.Text = "Custo:"
        '
        'lblPrecoUnidade
        '
        Me.lblPrecoUnidade.AutoSize = True
        Me.lblPrecoUnidade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoUnidade.Location = New System.Drawing.Point(141, 179)
        Me.lblPrecoUnidade.Name = "lblPrecoUnidade"
        Me.lblPrecoUnidade.Size = New System.Drawing.Size(49, 15)
        Me.lblPrecoUnidade.TabIndex = 71
        Me.lblPrecoUnidade.Text = "Preço:"
        '
        'lblQtdsUnidades
        '
        Me.lblQtdsUnidades.AutoSize = True
        Me.lblQtdsUnidades.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdsUnidades.Location = New System.Drawing.Point(12, 179)
        Me.lblQtdsUnidades.Name = "lblQtdsUnidades"
        Me.lblQtdsUnidades.Size = New System.Drawing.Size(70, 15)
        Me.lblQtdsUnidades.TabIndex = 70
        Me.lblQtdsUnidades.Text = "Unidades:"
        '
        'lblAnoDoArt
        '
        Me.lblAnoDoArt.AutoSize = True
        Me.lblAnoDoArt.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnoDoArt.Location = New System.Drawing.Point(337, 150)
        Me.lblAnoDoArt.Name = "lblAnoDoArt"
        Me.lblAnoDoArt.Size = New System.Drawing.Size(35, 15)
        Me.lblAnoDoArt.TabIndex = 69
        Me.lblAnoDoArt.Text = "Ano:"
        '
        'cboTemaColecao
        '
        Me.cboTemaColecao.BackColor = System.Drawing.Color.OldLace
        Me.cboTemaColecao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTemaColecao.DropDownWidth = 270
        Me.cboTemaColecao.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTemaColecao.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTemaColecao.FormattingEnabled = True
        Me.cboTemaColecao.Location = New System.Drawing.Point(85, 146)
        Me.cboTemaColecao.MaxLength = 33
        Me.cboTemaColecao.Name = "cboTemaColecao"
        Me.cboTemaColecao.Size = New System.Drawing.Size(171, 23)
        Me.cboTemaColecao.TabIndex = 7
        '
        'eTemas
        '
        Me.eTemas.AutoSize = True
        Me.eTemas.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eTemas.Location = New System.Drawing.Point(5, 149)
        Me.eTemas.Name = "eTemas"
        Me.eTemas.Size = New System.Drawing.Size(77, 15)
        Me.eTemas.TabIndex = 67
        Me.eTemas.Text = "  Coleção:"
        '
        'cboEstado
        '
        Me.cboEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEstado.BackColor = System.Drawing.Color.OldLace
        Me.cboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstado.DropDownWidth = 270
        Me.cboEstado.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboEstado.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Location = New System.Drawing.Point(372, 118)
        Me.cboEstado.MaxLength = 33
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(132, 23)
        Me.cboEstado.TabIndex = 6
        '
        'txtEditor
        '
        Me.txtEditor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEditor.ContextMenuStrip = Me.mnuContext
        Me.txtEditor.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEditor.Location = New System.Drawing.Point(85, 118)
        Me.txtEditor.MaxLength = 23
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.Size = New System.Drawing.Size(168, 23)
        Me.txtEditor.TabIndex = 5
        '
        'txtAutor
        '
        Me.txtAutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutor.ContextMenuStrip = Me.mnuContext
        Me.txtAutor.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutor.Location = New System.Drawing.Point(85, 90)
        Me.txtAutor.MaxLength = 23
        Me.txtAutor.Name = "txtAutor"
        Me.txtAutor.Size = New System.Drawing.Size(418, 23)
        Me.txtAutor.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.picVerso)
        Me.TabPage2.Controls.Add(Me.picFrente)
        Me.TabPage2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(983, 293)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Imagens Frente/Verso"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'picVerso
        '
        Me.picVerso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picVerso.ContextMenuStrip = Me.mnuContextPicsVerso
        Me.picVerso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picVerso.ErrorImage = Nothing
        Me.picVerso.InitialImage = Nothing
        Me.picVerso.Location = New System.Drawing.Point(495, 6)
        Me.picVerso.Name = "picVerso"
        Me.picVerso.Size = New System.Drawing.Size(480, 282)
        Me.picVerso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picVerso.TabIndex = 373
        Me.picVerso.TabStop = False
        '
        'mnuContextPicsVerso
        '
        Me.mnuContextPicsVerso.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_ImgVerso, Me.contxCopyPicVerso, Me.contxPastPicVerso, Me.ToolStripSeparator9, Me.contxAmpliarPicVerso, Me.ToolStripSeparator20, Me.contxSavePicVerso, Me.contxInsertPicVerso, Me.ToolStripSeparator21, Me.contxDelPicverso})
        Me.mnuContextPicsVerso.Name = "ContextMenuStrip1"
        Me.mnuContextPicsVerso.Size = New System.Drawing.Size(164, 176)
        '
        'Print_ImgVerso
        '
        Me.Print_ImgVerso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_ImgVerso.Name = "Print_ImgVerso"
        Me.Print_ImgVerso.Size = New System.Drawing.Size(163, 22)
        Me.Print_ImgVerso.Text = "Imprimir"
        '
        'contxCopyPicVerso
        '
        Me.contxCopyPicVerso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxCopyPicVerso.Name = "contxCopyPicVerso"
        Me.contxCopyPicVerso.Size = New System.Drawing.Size(163, 22)
        Me.contxCopyPicVerso.Text = "Copiar imagem"
        '
        'contxPastPicVerso
        '
        Me.contxPastPicVerso.Image = My.Resources.Resources.Camera_icon
        Me.contxPastPicVerso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxPastPicVerso.Name = "contxPastPicVerso"
        Me.contxPastPicVerso.Size = New System.Drawing.Size(163, 22)
        Me.contxPastPicVerso.Text = "Colar imagem"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(160, 6)
        '
        'contxAmpliarPicVerso
        '
        Me.contxAmpliarPicVerso.Name = "contxAmpliarPicVerso"
        Me.contxAmpliarPicVerso.Size = New System.Drawing.Size(163, 22)
        Me.contxAmpliarPicVerso.Text = "Ampliar imagem"
        Me.contxAmpliarPicVerso.ToolTipText = "Click na Imagem"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(160, 6)
        '
        'contxSavePicVerso
        '
        Me.contxSavePicVerso.Name = "contxSavePicVerso"
        Me.contxSavePicVerso.Size = New System.Drawing.Size(163, 22)
        Me.contxSavePicVerso.Text = "Salvar imagem"
        '
        'contxInsertPicVerso
        '
        Me.contxInsertPicVerso.Name = "contxInsertPicVerso"
        Me.contxInsertPicVerso.Size = New System.Drawing.Size(163, 22)
        Me.contxInsertPicVerso.Text = "Inserir imagem"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(160, 6)
        '
        'contxDelPicverso
        '
        Me.contxDelPicverso.Name = "contxDelPicverso"
        Me.contxDelPicverso.Size = New System.Drawing.Size(163, 22)
        Me.contxDelPicverso.Text = "Apagar Imagem"
        '
        'picFrente
        '
        Me.picFrente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFrente.ContextMenuStrip = Me.mnuContextPicsFrente
        Me.picFrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFrente.ErrorImage = Nothing
        Me.picFrente.InitialImage = Nothing
        Me.picFrente.Location = New System.Drawing.Point(8, 6)
        Me.picFrente.Name = "picFrente"
        Me.picFrente.Size = New System.Drawing.Size(480, 282)
        Me.picFrente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFrente.TabIndex = 372
        Me.picFrente.TabStop = False
        '
        'mnuContextPicsFrente
        '
        Me.mnuContextPicsFrente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_ImgFrente, Me.contxCopyPicFrente, Me.contxPastPicFrente, Me.ToolStripSeparator5, Me.contxAmpliarPicFrente, Me.ToolStripSeparator14, Me.contxSavePicFrente, Me.contxInsertPicFrente, Me.ToolStripSeparator16, Me.contxDelPicFrente})
        Me.mnuContextPicsFrente.Name = "ContextMenuStrip1"
        Me.mnuContextPicsFrente.Size = New System.Drawing.Size(164, 176)
        '
        'Print_ImgFrente
        '
        Me.Print_ImgFrente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_ImgFrente.Name = "Print_ImgFrente"
        Me.Print_ImgFrente.Size = New System.Drawing.Size(163, 22)
        Me.Print_ImgFrente.Text = "Imprimir"
        '
        'contxCopyPicFrente
        '
        Me.contxCopyPicFrente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxCopyPicFrente.Name = "contxCopyPicFrente"
        Me.contxCopyPicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxCopyPicFrente.Text = "Copiar imagem"
        '
        'contxPastPicFrente
        '
        Me.contxPastPicFrente.Image = My.Resources.Resources.Camera_icon
        Me.contxPastPicFrente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.contxPastPicFrente.Name = "contxPastPicFrente"
        Me.contxPastPicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxPastPicFrente.Text = "Colar imagem"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(160, 6)
        '
        'contxAmpliarPicFrente
        '
        Me.contxAmpliarPicFrente.Name = "contxAmpliarPicFrente"
        Me.contxAmpliarPicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxAmpliarPicFrente.Text = "Ampliar imagem"
        Me.contxAmpliarPicFrente.ToolTipText = "Click na Imagem"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(160, 6)
        '
        'contxSavePicFrente
        '
        Me.contxSavePicFrente.Name = "contxSavePicFrente"
        Me.contxSavePicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxSavePicFrente.Text = "Salvar imagem"
        '
        'contxInsertPicFrente
        '
        Me.contxInsertPicFrente.Name = "contxInsertPicFrente"
        Me.contxInsertPicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxInsertPicFrente.Text = "Inserir imagem"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(160, 6)
        '
        'contxDelPicFrente
        '
        Me.contxDelPicFrente.Name = "contxDelPicFrente"
        Me.contxDelPicFrente.Size = New System.Drawing.Size(163, 22)
        Me.contxDelPicFrente.Text = "Apagar Imagem"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(983, 293)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Observações/Notas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.myGroupBox)
        Me.Panel1.Controls.Add(Me.rtfDoc)
        Me.Panel1.Controls.Add(Me.rulerDoc)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 281)
        Me.Panel1.TabIndex = 374
        '
        'myGroupBox
        '
        Me.myGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.myGroupBox.Controls.Add(Me.contarMatch)
        Me.myGroupBox.Controls.Add(Me.substituirTudo)
        Me.myGroupBox.Controls.Add(Me.Substituir)
        Me.myGroupBox.Controls.Add(Me.Adiante)
        Me.myGroupBox.Controls.Add(Me.GroupBox3)
        Me.myGroupBox.Controls.Add(Me.Label1)
        Me.myGroupBox.Controls.Add(Me.Label2)
        Me.myGroupBox.Controls.Add(Me.cboTxtSubstitui)
        Me.myGroupBox.Controls.Add(Me.cboTxtEncontrar)
        Me.myGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.myGroupBox.Location = New System.Drawing.Point(583, 23)
        Me.myGroupBox.Name = "myGroupBox"
        Me.myGroupBox.Size = New System.Drawing.Size(372, 137)
        Me.myGroupBox.TabIndex = 2
        Me.myGroupBox.TabStop = False
        Me.myGroupBox.Visible = False
        '
        'contarMatch
        '
        Me.contarMatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contarMatch.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contarMatch.Location = New System.Drawing.Point(272, 92)
        Me.contarMatch.Name = "contarMatch"
        Me.contarMatch.Size = New System.Drawing.Size(93, 23)
        Me.contarMatch.TabIndex = 6
        Me.contarMatch.Text = "Ocorrência(s)"
        Me.contarMatch.UseVisualStyleBackColor = True
        '
        'substituirTudo
        '
        Me.substituirTudo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.substituirTudo.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituirTudo.Location = New System.Drawing.Point(272, 65)
        Me.substituirTudo.Name = "substituirTudo"
        Me.substituirTudo.Size = New System.Drawing.Size(94, 23)
        Me.substituirTudo.TabIndex = 5
        Me.substituirTudo.Text = "Alterar tudo"
        Me.substituirTudo.UseVisualStyleBackColor = True
        '
        'Substituir
        '
        Me.Substituir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Substituir.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Substituir.Location = New System.Drawing.Point(272, 38)
        Me.Substituir.Name = "Substituir"
        Me.Substituir.Size = New System.Drawing.Size(93, 23)
        Me.Substituir.TabIndex = 4
        Me.Substituir.Text = "Alterar"
        Me.Substituir.UseVisualStyleBackColor = True
        '
        'Adiante
        '
        Me.Adiante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adiante.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adiante.Location = New System.Drawing.Point(272, 11)
        Me.Adiante.Name = "Adiante"
        Me.Adiante.Size = New System.Drawing.Size(93, 23)
        Me.Adiante.TabIndex = 3
        Me.Adiante.Text = "Seguinte"
        Me.Adiante.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.yesPalavraInteira)
        Me.GroupBox3.Controls.Add(Me.yesDiferenciar)
        Me.GroupBox3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(66, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(187, 65)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Opções da pesquisa:"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Substituir por:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Encontrar:"
        '
        'cboTxtSubstitui
        '
        Me.cboTxtSubstitui.BackColor = System.Drawing.SystemColors.Window
        Me.cboTxtSubstitui.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTxtSubstitui.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTxtSubstitui.FormattingEnabled = True
        Me.cboTxtSubstitui.Location = New System.Drawing.Point(109, 38)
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
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.rtfDoc.SelectionCharStyle = CharStyle1
        Me.rtfDoc.SelectionFont2 = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Double
        Me.rtfDoc.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = CType(0, Short)
        ParaListStyle1.NumberingStart = CType(0, Short)
        ParaListStyle1.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Period
        ParaListStyle1.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtfDoc.SelectionListType = ParaListStyle1
        Me.rtfDoc.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Absolute
        Me.rtfDoc.SelectionSpaceAfter = 0
        Me.rtfDoc.SelectionSpaceBefore = 0
        Me.rtfDoc.Size = New System.Drawing.Size(974, 261)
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
        Me.rulerDoc.Location = New System.Drawing.Point(0, 0)
        Me.rulerDoc.Name = "rulerDoc"
        Me.rulerDoc.RightIndent = 14
        Me.rulerDoc.Size = New System.Drawing.Size(974, 20)
        Me.rulerDoc.TabIndex = 1
        '
        'nextTit
        '
        Me.nextTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextTit.Image = CType(resources.GetObject("nextTit.Image"), System.Drawing.Image)
        Me.nextTit.Location = New System.Drawing.Point(122, 76)
        Me.nextTit.Name = "nextTit"
        Me.nextTit.Size = New System.Drawing.Size(25, 25)
        Me.nextTit.TabIndex = 4
        Me.nextTit.UseVisualStyleBackColor = True
        '
        'delTit
        '
        Me.delTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTit.Image = CType(resources.GetObject("delTit.Image"), System.Drawing.Image)
        Me.delTit.Location = New System.Drawing.Point(197, 76)
        Me.delTit.Name = "delTit"
        Me.delTit.Size = New System.Drawing.Size(25, 25)
        Me.delTit.TabIndex = 7
        Me.delTit.UseVisualStyleBackColor = True
        '
        'newTit
        '
        Me.newTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newTit.Image = CType(resources.GetObject("newTit.Image"), System.Drawing.Image)
        Me.newTit.Location = New System.Drawing.Point(172, 76)
        Me.newTit.Name = "newTit"
        Me.newTit.Size = New System.Drawing.Size(25, 25)
        Me.newTit.TabIndex = 6
        Me.newTit.UseVisualStyleBackColor = True
        '
        'previousTit
        '
        Me.previousTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previousTit.Image = CType(resources.GetObject("previousTit.Image"), System.Drawing.Image)
        Me.previousTit.Location = New System.Drawing.Point(47, 76)
        Me.previousTit.Name = "previousTit"
        Me.previousTit.Size = New System.Drawing.Size(25, 25)
        Me.previousTit.TabIndex = 3
        Me.previousTit.UseVisualStyleBackColor = True
        '
        'lastTit
        '
        Me.lastTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastTit.Image = CType(resources.GetObject("lastTit.Image"), System.Drawing.Image)
        Me.lastTit.Location = New System.Drawing.Point(147, 76)
        Me.lastTit.Name = "lastTit"
        Me.lastTit.Size = New System.Drawing.Size(25, 25)
        Me.lastTit.TabIndex = 5
        Me.lastTit.UseVisualStyleBackColor = True
        '
        'firstTit
        '
        Me.firstTit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstTit.Image = CType(resources.GetObject("firstTit.Image"), System.Drawing.Image)
        Me.firstTit.Location = New System.Drawing.Point(22, 76)
        Me.firstTit.Name = "firstTit"
        Me.firstTit.Size = New System.Drawing.Size(25, 25)
        Me.firstTit.TabIndex = 2
        Me.firstTit.UseVisualStyleBackColor = True
        '
        'numTitInTits
        '
        Me.numTitInTits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numTitInTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTitInTits.Location = New System.Drawing.Point(72, 77)
        Me.numTitInTits.Name = "numTitInTits"
        Me.numTitInTits.Size = New System.Drawing.Size(50, 23)
        Me.numTitInTits.TabIndex = 323
        Me.numTitInTits.Text = "00000"
        Me.numTitInTits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totTits
        '
        Me.totTits.AutoSize = True
        Me.totTits.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totTits.Location = New System.Drawing.Point(222, 81)
        Me.totTits.Name = "totTits"
        Me.totTits.Size = New System.Drawing.Size(28, 15)
        Me.totTits.TabIndex = 334
        Me.totTits.Text = "tot"
        '
        'showOneAcervo
        '
        Me.showOneAcervo.BackColor = System.Drawing.SystemColors.Window
        Me.showOneAcervo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.showOneAcervo.DropDownWidth = 147
        Me.showOneAcervo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.showOneAcervo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showOneAcervo.FormattingEnabled = True
        Me.showOneAcervo.Items.AddRange(New Object() {"Bebidas", "Filatelia", "Livros", "Modelismo", "DVD's Músicas", "Numismática", "Diversos"})
        Me.showOneAcervo.Location = New System.Drawing.Point(172, 45)
        Me.showOneAcervo.Name = "showOneAcervo"
        Me.showOneAcervo.Size = New System.Drawing.Size(150, 23)
        Me.showOneAcervo.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 18)
        Me.Label6.TabIndex = 352
        Me.Label6.Text = "Selecionar Coleção:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(423, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 37)
        Me.Label9.TabIndex = 354
        Me.Label9.Text = "      Adições e Alterações:"
        '
        'AddItensCbos
        '
        Me.AddItensCbos.BackColor = System.Drawing.SystemColors.Window
        Me.AddItensCbos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AddItensCbos.DropDownWidth = 258
        Me.AddItensCbos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AddItensCbos.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddItensCbos.FormattingEnabled = True
        Me.AddItensCbos.IntegralHeight = False
        Me.AddItensCbos.Items.AddRange(New Object() {"Adições: Caixas de Combinação", "Alterar Nome da Coleção"})
        Me.AddItensCbos.Location = New System.Drawing.Point(537, 45)
        Me.AddItensCbos.Name = "AddItensCbos"
        Me.AddItensCbos.Size = New System.Drawing.Size(212, 23)
        Me.AddItensCbos.TabIndex = 8
        '
        'mColecoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 478)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.AddItensCbos)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.showOneAcervo)
        Me.Controls.Add(Me.tabAcervo)
        Me.Controls.Add(Me.UpTits)
        Me.Controls.Add(Me.downTits)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTits)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.totTime)
        Me.Controls.Add(Me.atrasSch)
        Me.Controls.Add(Me.frenteSch)
        Me.Controls.Add(Me.totTits)
        Me.Controls.Add(Me.txProcurar)
        Me.Controls.Add(Me.cboSch)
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
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1043, 517)
        Me.MinimumSize = New System.Drawing.Size(1043, 517)
        Me.Name = "mColecoes"
        Me.Text = "Coleções - Bibliotecas"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.tabAcervo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.picVerso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextPicsVerso.ResumeLayout(False)
        CType(Me.picFrente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextPicsFrente.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.myGroupBox.ResumeLayout(False)
        Me.myGroupBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
