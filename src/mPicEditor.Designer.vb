<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mPicEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mPicEditor))
        Me.Canvas1 = New caSharp.Canvas()
        Me.mnuContextPics = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Print_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.copy_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.arquivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.info_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Abrir_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvarComo = New System.Windows.Forms.ToolStripMenuItem()
        Me.cor_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.Filtro = New System.Windows.Forms.ToolStripMenuItem()
        Me.filtroVermelho = New System.Windows.Forms.ToolStripMenuItem()
        Me.filtroVerde = New System.Windows.Forms.ToolStripMenuItem()
        Me.filtroAzul = New System.Windows.Forms.ToolStripMenuItem()
        Me.gama_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.brilho_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.Contraste_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.EscalaZinza_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.InverterCor_Img = New System.Windows.Forms.ToolStripMenuItem()
        Me.Imagem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rodarInverter = New System.Windows.Forms.ToolStripMenuItem()
        Me.rodar_90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.rodar_180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.rodar_270 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InverterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.virarHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.virarVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicErro = New System.Windows.Forms.PictureBox()
        Me.PrintImagens = New System.Drawing.Printing.PrintDocument()
        Me.mnuContextPics.SuspendLayout()
        CType(Me.PicErro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Canvas1
        '
        Me.Canvas1.AutoScroll = True
        Me.Canvas1.AutoScrollMinSize = New System.Drawing.Size(400, 600)
        Me.Canvas1.CanvasBackColor = System.Drawing.Color.Transparent
        Me.Canvas1.CanvasImage = Nothing
        Me.Canvas1.CanvasSize = New System.Drawing.Size(400, 600)
        Me.Canvas1.ContextMenuStrip = Me.mnuContextPics
        Me.Canvas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Canvas1.ImageLocation = New System.Drawing.Point(0, 0)
        Me.Canvas1.IsBilinearInterpolation = False
        Me.Canvas1.Location = New System.Drawing.Point(0, 0)
        Me.Canvas1.Name = "Canvas1"
        Me.Canvas1.Size = New System.Drawing.Size(461, 181)
        Me.Canvas1.TabIndex = 3
        Me.Canvas1.ZoomFactor = 1.0!
        '
        'mnuContextPics
        '
        Me.mnuContextPics.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_Img, Me.copy_Img, Me.ToolStripSeparator1, Me.arquivo, Me.cor_Img, Me.Imagem})
        Me.mnuContextPics.Name = "ContextMenuStrip1"
        Me.mnuContextPics.Size = New System.Drawing.Size(121, 120)
        '
        'Print_Img
        '
        Me.Print_Img.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_Img.Name = "Print_Img"
        Me.Print_Img.Size = New System.Drawing.Size(120, 22)
        Me.Print_Img.Text = "Imprimir"
        '
        'copy_Img
        '
        Me.copy_Img.Name = "copy_Img"
        Me.copy_Img.Size = New System.Drawing.Size(120, 22)
        Me.copy_Img.Text = "Copiar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(117, 6)
        '
        'arquivo
        '
        Me.arquivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.info_Img, Me.ToolStripSeparator3, Me.Abrir_Img, Me.SalvarComo})
        Me.arquivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.arquivo.Name = "arquivo"
        Me.arquivo.Size = New System.Drawing.Size(120, 22)
        Me.arquivo.Text = "Arquivo"
        '
        'info_Img
        '
        Me.info_Img.Name = "info_Img"
        Me.info_Img.Size = New System.Drawing.Size(148, 22)
        Me.info_Img.Text = "Informações"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'Abrir_Img
        '
        Me.Abrir_Img.Name = "Abrir_Img"
        Me.Abrir_Img.Size = New System.Drawing.Size(148, 22)
        Me.Abrir_Img.Text = "Abrir..."
        '
        'SalvarComo
        '
        Me.SalvarComo.Name = "SalvarComo"
        Me.SalvarComo.Size = New System.Drawing.Size(148, 22)
        Me.SalvarComo.Text = "Salvar como..."
        '
        'cor_Img
        '
        Me.cor_Img.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Filtro, Me.gama_Img, Me.brilho_Img, Me.Contraste_Img, Me.EscalaZinza_Img, Me.InverterCor_Img})
        Me.cor_Img.Name = "cor_Img"
        Me.cor_Img.Size = New System.Drawing.Size(120, 22)
        Me.cor_Img.Text = "Cor"
        Me.cor_Img.ToolTipText = "pesquisar no Texto visível"
        '
        'Filtro
        '
        Me.Filtro.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.filtroVermelho, Me.filtroVerde, Me.filtroAzul})
        Me.Filtro.Name = "Filtro"
        Me.Filtro.Size = New System.Drawing.Size(138, 22)
        Me.Filtro.Text = "Filtro"
        '
        'filtroVermelho
        '
        Me.filtroVermelho.Name = "filtroVermelho"
        Me.filtroVermelho.Size = New System.Drawing.Size(124, 22)
        Me.filtroVermelho.Text = "Vermelho"
        '
        'filtroVerde
        '
        Me.filtroVerde.Name = "filtroVerde"
        Me.filtroVerde.Size = New System.Drawing.Size(124, 22)
        Me.filtroVerde.Text = "Verde"
        '
        'filtroAzul
        '
        Me.filtroAzul.Name = "filtroAzul"
        Me.filtroAzul.Size = New System.Drawing.Size(124, 22)
        Me.filtroAzul.Text = "Azul"
        '
        'gama_Img
        '
        Me.gama_Img.Name = "gama_Img"
        Me.gama_Img.Size = New System.Drawing.Size(138, 22)
        Me.gama_Img.Text = "Gama"
        '
        'brilho_Img
        '
        Me.brilho_Img.Name = "brilho_Img"
        Me.brilho_Img.Size = New System.Drawing.Size(138, 22)
        Me.brilho_Img.Text = "Brilho"
        '
        'Contraste_Img
        '
        Me.Contraste_Img.Name = "Contraste_Img"
        Me.Contraste_Img.Size = New System.Drawing.Size(138, 22)
        Me.Contraste_Img.Text = "Contraste"
        '
        'EscalaZinza_Img
        '
        Me.EscalaZinza_Img.Name = "EscalaZinza_Img"
        Me.EscalaZinza_Img.Size = New System.Drawing.Size(138, 22)
        Me.EscalaZinza_Img.Text = "Escala Cinza"
        '
        'InverterCor_Img
        '
        Me.InverterCor_Img.Name = "InverterCor_Img"
        Me.InverterCor_Img.Size = New System.Drawing.Size(138, 22)
        Me.InverterCor_Img.Text = "Inverter"
        '
        'Imagem
        '
        Me.Imagem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodarInverter, Me.InverterToolStripMenuItem})
        Me.Imagem.Name = "Imagem"
        Me.Imagem.Size = New System.Drawing.Size(120, 22)
        Me.Imagem.Text = "Imagem"
        '
        'rodarInverter
        '
        Me.rodarInverter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodar_90, Me.rodar_180, Me.rodar_270})
        Me.rodarInverter.Name = "rodarInverter"
        Me.rodarInverter.Size = New System.Drawing.Size(114, 22)
        Me.rodarInverter.Text = "Rodar "
        '
        'rodar_90
        '
        Me.rodar_90.Name = "rodar_90"
        Me.rodar_90.Size = New System.Drawing.Size(126, 22)
        Me.rodar_90.Text = "Rodar 90"
        '
        'rodar_180
        '
        Me.rodar_180.Name = "rodar_180"
        Me.rodar_180.Size = New System.Drawing.Size(126, 22)
        Me.rodar_180.Text = "Rodar 180"
        '
        'rodar_270
        '
        Me.rodar_270.Name = "rodar_270"
        Me.rodar_270.Size = New System.Drawing.Size(126, 22)
        Me.rodar_270.Text = "Rodar 270"
        '
        'InverterToolStripMenuItem
        '
        Me.InverterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.virarHorizontal, Me.virarVertical})
        Me.InverterToolStripMenuItem.Name = "InverterToolStripMenuItem"
        Me.InverterToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.InverterToolStripMenuItem.Text = "Inverter"
        '
        'virarHorizontal
        '
        Me.virarHorizontal.Name = "virarHorizontal"
        Me.virarHorizontal.Size = New System.Drawing.Size(156, 22)
        Me.virarHorizontal.Text = "Virar Horizontal"
        '
        'virarVertical
        '
        Me.virarVertical.Name = "virarVertical"
        Me.virarVertical.Size = New System.Drawing.Size(156, 22)
        Me.virarVertical.Text = "Virar Vertical"
        '
        'PicErro
        '
        Me.PicErro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicErro.ErrorImage = Nothing
        Me.PicErro.Image = CType(resources.GetObject("PicErro.Image"), System.Drawing.Image)
        Me.PicErro.InitialImage = Nothing
        Me.PicErro.Location = New System.Drawing.Point(322, 22)
        Me.PicErro.Name = "PicErro"
        Me.PicErro.Size = New System.Drawing.Size(100, 50)
        Me.PicErro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicErro.TabIndex = 6
        Me.PicErro.TabStop = False
        Me.PicErro.Visible = False
        '
        'mPicEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 181)
        Me.Controls.Add(Me.PicErro)
        Me.Controls.Add(Me.Canvas1)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(477, 220)
        Me.Name = "mPicEditor"
        Me.Text = "Editor Imagens"
        Me.mnuContextPics.ResumeLayout(False)
        CType(Me.PicErro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Canvas1 As caSharp.Canvas
    Friend WithEvents PicErro As System.Windows.Forms.PictureBox
    Friend WithEvents mnuContextPics As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Print_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents arquivo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cor_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Imagem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Abrir_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvarComo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Filtro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gama_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents brilho_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Contraste_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EscalaZinza_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverterCor_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodarInverter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents info_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents filtroVermelho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents filtroVerde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents filtroAzul As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodar_90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodar_180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodar_270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintImagens As System.Drawing.Printing.PrintDocument
    Friend WithEvents copy_Img As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents virarHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents virarVertical As System.Windows.Forms.ToolStripMenuItem

End Class
