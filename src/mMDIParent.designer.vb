<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mMDIParent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mMDIParent))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuJanela = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.imgFundo = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.network_interface = New System.Windows.Forms.ToolStripMenuItem()
        Me.infoHD = New System.Windows.Forms.ToolStripMenuItem()
        Me.numSNCPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tolSelectSearch = New System.Windows.Forms.ToolStripSplitButton()
        Me.yahooSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.you_tube = New System.Windows.Forms.ToolStripMenuItem()
        Me.wikipedia = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Ilustrados = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Clientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Conc = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Abr = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Exp = New System.Windows.Forms.ToolStripMenuItem()
        Me.modulo_Colec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MóduloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBoxModulos = New System.Windows.Forms.ToolStripComboBox()
        Me.Datalabel = New System.Windows.Forms.ToolStripMenuItem()
        Me.dataRec = New System.Windows.Forms.ToolStripTextBox()
        Me.txtModulo = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.myEstatistica = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIconMDI = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.WindowsMenu, Me.HelpMenu, Me.tolSelectSearch, Me.MóduloToolStripMenuItem, Me.ComboBoxModulos, Me.Datalabel, Me.dataRec, Me.txtModulo})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1298, 27)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(61, 23)
        Me.FileMenu.Text = "&Arquivo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(90, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Sai&r"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarToolStripMenuItem, Me.MenuJanela})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(48, 23)
        Me.ViewMenu.Text = "E&xibir"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StatusBarToolStripMenuItem.Text = "Barra de &Status"
        '
        'MenuJanela
        '
        Me.MenuJanela.Checked = True
        Me.MenuJanela.CheckOnClick = True
        Me.MenuJanela.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuJanela.Name = "MenuJanela"
        Me.MenuJanela.Size = New System.Drawing.Size(152, 22)
        Me.MenuJanela.Text = "Menu Inicial"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ToolStripSeparator2, Me.imgFundo})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(56, 23)
        Me.WindowsMenu.Text = "&Janelas"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascata"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CloseAllToolStripMenuItem.Text = "Fechar &todas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(168, 6)
        '
        'imgFundo
        '
        Me.imgFundo.Name = "imgFundo"
        Me.imgFundo.Size = New System.Drawing.Size(171, 22)
        Me.imgFundo.Text = "Imagem de Fundo"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.network_interface, Me.infoHD, Me.numSNCPU, Me.ToolStripSeparator1, Me.ContentsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(50, 23)
        Me.HelpMenu.Text = "&Ajuda"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem1.Text = "Memória RAM"
        '
        'network_interface
        '
        Me.network_interface.Name = "network_interface"
        Me.network_interface.Size = New System.Drawing.Size(220, 22)
        Me.network_interface.Text = "Network Interface (on-Line)"
        '
        'infoHD
        '
        Me.infoHD.Name = "infoHD"
        Me.infoHD.Size = New System.Drawing.Size(220, 22)
        Me.infoHD.Text = "Info HD instalação"
        '
        'numSNCPU
        '
        Me.numSNCPU.Name = "numSNCPU"
        Me.numSNCPU.Size = New System.Drawing.Size(220, 22)
        Me.numSNCPU.Text = "Info Serie/CPU"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ContentsToolStripMenuItem.Text = "&Conteúdo"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AboutToolStripMenuItem.Text = "&Sobre ..."
        '
        'tolSelectSearch
        '
        Me.tolSelectSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.yahooSearch, Me.you_tube, Me.wikipedia, Me.modulo_Ilustrados, Me.modulo_Clientes, Me.modulo_Conc, Me.modulo_Abr, Me.modulo_Exp, Me.modulo_Colec})
        Me.tolSelectSearch.Image = CType(resources.GetObject("tolSelectSearch.Image"), System.Drawing.Image)
        Me.tolSelectSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tolSelectSearch.Name = "tolSelectSearch"
        Me.tolSelectSearch.Size = New System.Drawing.Size(115, 20)
        Me.tolSelectSearch.Text = "Módulo Inicial"
        Me.tolSelectSearch.ToolTipText = "módulo inicial"
        '
        'yahooSearch
        '
        Me.yahooSearch.Name = "yahooSearch"
        Me.yahooSearch.Size = New System.Drawing.Size(145, 22)
        Me.yahooSearch.Text = "Contatos"
        '
        'you_tube
        '
        Me.you_tube.Name = "you_tube"
        Me.you_tube.Size = New System.Drawing.Size(145, 22)
        Me.you_tube.Text = "Documentos"
        '
        'wikipedia
        '
        Me.wikipedia.Name = "wikipedia"
        Me.wikipedia.Size = New System.Drawing.Size(145, 22)
        Me.wikipedia.Text = "Cifrados"
        '
        'modulo_Ilustrados
        '
        Me.modulo_Ilustrados.Name = "modulo_Ilustrados"
        Me.modulo_Ilustrados.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Ilustrados.Text = "Ilustrados"
        '
        'modulo_Clientes
        '
        Me.modulo_Clientes.Name = "modulo_Clientes"
        Me.modulo_Clientes.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Clientes.Text = "Clientes"
        '
        'modulo_Conc
        '
        Me.modulo_Conc.Name = "modulo_Conc"
        Me.modulo_Conc.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Conc.Text = "Concorrentes"
        '
        'modulo_Abr
        '
        Me.modulo_Abr.Name = "modulo_Abr"
        Me.modulo_Abr.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Abr.Text = "Abreviaturas"
        '
        'modulo_Exp
        '
        Me.modulo_Exp.Name = "modulo_Exp"
        Me.modulo_Exp.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Exp.Text = "Expressões"
        '
        'modulo_Colec
        '
        Me.modulo_Colec.Name = "modulo_Colec"
        Me.modulo_Colec.Size = New System.Drawing.Size(145, 22)
        Me.modulo_Colec.Text = "Coleções"
        '
        'MóduloToolStripMenuItem
        '
        Me.MóduloToolStripMenuItem.Name = "MóduloToolStripMenuItem"
        Me.MóduloToolStripMenuItem.Size = New System.Drawing.Size(117, 23)
        Me.MóduloToolStripMenuItem.Text = "Selecione Módulo:"
        '
        'ComboBoxModulos
        '
        Me.ComboBoxModulos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModulos.DropDownWidth = 151
        Me.ComboBoxModulos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxModulos.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModulos.Items.AddRange(New Object() {"Contatos", "Documentos", "Cifrados", "Ilustrados", "Licença ", "Alterar Senha/Utilizador", "Clientes", "Concorrentes", "Abreviaturas", "Expressões", "Coleções"})
        Me.ComboBoxModulos.Name = "ComboBoxModulos"
        Me.ComboBoxModulos.Size = New System.Drawing.Size(121, 23)
        '
        'Datalabel
        '
        Me.Datalabel.Name = "Datalabel"
        Me.Datalabel.Size = New System.Drawing.Size(89, 23)
        Me.Datalabel.Text = "Data registro:"
        Me.Datalabel.Visible = False
        '
        'dataRec
        '
        Me.dataRec.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataRec.MaxLength = 16
        Me.dataRec.Name = "dataRec"
        Me.dataRec.ReadOnly = True
        Me.dataRec.Size = New System.Drawing.Size(120, 23)
        Me.dataRec.Visible = False
        '
        'txtModulo
        '
        Me.txtModulo.BackColor = System.Drawing.Color.SlateBlue
        Me.txtModulo.ForeColor = System.Drawing.Color.Gold
        Me.txtModulo.MaxLength = 32
        Me.txtModulo.Name = "txtModulo"
        Me.txtModulo.ReadOnly = True
        Me.txtModulo.Size = New System.Drawing.Size(123, 23)
        Me.txtModulo.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.myEstatistica})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 637)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1298, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'myEstatistica
        '
        Me.myEstatistica.Name = "myEstatistica"
        Me.myEstatistica.Size = New System.Drawing.Size(39, 17)
        Me.myEstatistica.Text = "Status"
        '
        'NotifyIconMDI
        '
        Me.NotifyIconMDI.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIconMDI.Icon = CType(resources.GetObject("NotifyIconMDI.Icon"), System.Drawing.Icon)
        Me.NotifyIconMDI.Text = "DalvoVex (click)"
        Me.NotifyIconMDI.Visible = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(522, 345)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 133)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'mMDIParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1298, 659)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "mMDIParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalvoVex"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents myEstatistica As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MóduloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Datalabel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dataRec As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ComboBoxModulos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents NotifyIconMDI As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents network_interface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents infoHD As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tolSelectSearch As System.Windows.Forms.ToolStripSplitButton
    Private WithEvents yahooSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents you_tube As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents wikipedia As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents modulo_Ilustrados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents numSNCPU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modulo_Clientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modulo_Conc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modulo_Abr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modulo_Exp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modulo_Colec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents txtModulo As ToolStripTextBox
    Friend WithEvents ViewMenu As ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuJanela As ToolStripMenuItem
    Friend WithEvents WindowsMenu As ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents imgFundo As ToolStripMenuItem
End Class
