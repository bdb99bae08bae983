Partial Class mClientes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Rtf30.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing576 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing576.ExactSpacing = 0
        ParaLineSpacing576.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf30.SelectionLineSpacing = ParaLineSpacing576
        Dim ParaListStyle576 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle576.BulletCharCode = CType(0, Short)
        ParaListStyle576.NumberingStart = CType(0, Short)
        ParaListStyle576.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle576.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf30.SelectionListType = ParaListStyle576
        Rtf30.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf30.SelectionSpaceAfter = 0
        Rtf30.SelectionSpaceBefore = 0
        Rtf30.Size = New System.Drawing.Size(480, 90)
        Rtf30.TabIndex = 14
        Rtf30.Text = ""
        '
        'lbl36
        '
        lbl36.AutoSize = True
        lbl36.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl36.Location = New System.Drawing.Point(506, 297)
        lbl36.Name = "lbl36"
        lbl36.Size = New System.Drawing.Size(427, 15)
        lbl36.TabIndex = 27
        lbl36.Text = "Alguma obrigação em relação a si/à sua empresa/concorrentes?"
        '
        'lbl35
        '
        lbl35.AutoSize = True
        lbl35.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl35.Location = New System.Drawing.Point(506, 209)
        lbl35.Name = "lbl35"
        lbl35.Size = New System.Drawing.Size(385, 15)
        lbl35.TabIndex = 26
        lbl35.Text = "Principais problemas/questões na opinião do cliente..."
        '
        'lbl34
        '
        lbl34.AutoSize = True
        lbl34.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl34.Location = New System.Drawing.Point(506, 115)
        lbl34.Name = "lbl34"
        lbl34.Size = New System.Drawing.Size(448, 15)
        lbl34.TabIndex = 25
        lbl34.Text = "Peso das opiniões dos outros/voltado para si/altamente ético..."
        '
        'lbl32
        '
        lbl32.AutoSize = True
        lbl32.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl32.Location = New System.Drawing.Point(11, 264)
        lbl32.Name = "lbl32"
        lbl32.Size = New System.Drawing.Size(476, 15)
        lbl32.TabIndex = 23
        lbl32.Text = "Prioridades/conflitos da administração do cliente... Ajudar como?  "
        '
        'lbl31
        '
        lbl31.AutoSize = True
        lbl31.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl31.Location = New System.Drawing.Point(11, 139)
        lbl31.Name = "lbl31"
        lbl31.Size = New System.Drawing.Size(448, 15)
        lbl31.TabIndex = 22
        lbl31.Text = "Suas propostas implicam mudanças contrárias a hábitos/costumes?"
        '
        'lbl33
        '
        lbl33.AutoSize = True
        lbl33.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl33.Location = New System.Drawing.Point(506, 12)
        lbl33.Name = "lbl33"
        lbl33.Size = New System.Drawing.Size(378, 30)
        lbl33.TabIndex = 24
        lbl33.Text = "O seu concorrente tem respostas melhores que você às " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "perguntas apresentadas?... "
        '
        'lbl30
        '
        lbl30.AutoSize = True
        lbl30.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl30.Location = New System.Drawing.Point(11, 12)
        lbl30.Name = "lbl30"
        lbl30.Size = New System.Drawing.Size(378, 30)
        lbl30.TabIndex = 21
        lbl30.Text = "Que considerações morais ou éticas, estão envolvidas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "quando você trabalha com o/a cliente:"
        '
        't5
        '
        t5.Controls.Add(Rtf29)
        t5.Controls.Add(Rtf28)
        t5.Controls.Add(Rtf27)
        t5.Controls.Add(Rtf26)
        t5.Controls.Add(Rtf25)
        t5.Controls.Add(Rtf24)
        t5.Controls.Add(Rtf23)
        t5.Controls.Add(lbl29)
        t5.Controls.Add(lbl28)
        t5.Controls.Add(lbl27)
        t5.Controls.Add(lbl26)
        t5.Controls.Add(lbl25)
        t5.Controls.Add(lbl24)
        t5.Controls.Add(lbl23)
        t5.Location = New System.Drawing.Point(4, 27)
        t5.Name = "t5"
        t5.Padding = New System.Windows.Forms.Padding(3)
        t5.Size = New System.Drawing.Size(996, 340)
        t5.TabIndex = 5
        t5.Text = "Estilo de Vida"
        t5.UseVisualStyleBackColor = True
        '
        'Rtf29
        '
        Rtf29.AcceptsTab = True
        Rtf29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf29.ContextMenuStrip = mnuContext
        Rtf29.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf29.Location = New System.Drawing.Point(506, 260)
        Rtf29.Name = "Rtf29"
        Rtf29.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle576 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle576.Bold = False
        CharStyle576.Italic = False
        CharStyle576.Link = False
        CharStyle576.Strikeout = False
        CharStyle576.Underline = False
        Rtf29.SelectionCharStyle = CharStyle576
        Rtf29.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing577 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing577.ExactSpacing = 0
        ParaLineSpacing577.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf29.SelectionLineSpacing = ParaLineSpacing577
        Dim ParaListStyle577 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle577.BulletCharCode = CType(0, Short)
        ParaListStyle577.NumberingStart = CType(0, Short)
        ParaListStyle577.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle577.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf29.SelectionListType = ParaListStyle577
        Rtf29.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf29.SelectionSpaceAfter = 0
        Rtf29.SelectionSpaceBefore = 0
        Rtf29.Size = New System.Drawing.Size(480, 69)
        Rtf29.TabIndex = 6
        Rtf29.Text = ""
        '
        'Rtf28
        '
        Rtf28.AcceptsTab = True
        Rtf28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf28.ContextMenuStrip = mnuContext
        Rtf28.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf28.Location = New System.Drawing.Point(506, 143)
        Rtf28.Name = "Rtf28"
        Rtf28.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle577 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle577.Bold = False
        CharStyle577.Italic = False
        CharStyle577.Link = False
        CharStyle577.Strikeout = False
        CharStyle577.Underline = False
        Rtf28.SelectionCharStyle = CharStyle577
        Rtf28.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing578 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing578.ExactSpacing = 0
        ParaLineSpacing578.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf28.SelectionLineSpacing = ParaLineSpacing578
        Dim ParaListStyle578 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle578.BulletCharCode = CType(0, Short)
        ParaListStyle578.NumberingStart = CType(0, Short)
        ParaListStyle578.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle578.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf28.SelectionListType = ParaListStyle578
        Rtf28.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf28.SelectionSpaceAfter = 0
        Rtf28.SelectionSpaceBefore = 0
        Rtf28.Size = New System.Drawing.Size(480, 98)
        Rtf28.TabIndex = 5
        Rtf28.Text = ""
        '
        'Rtf27
        '
        Rtf27.AcceptsTab = True
        Rtf27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf27.ContextMenuStrip = mnuContext
        Rtf27.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf27.Location = New System.Drawing.Point(506, 28)
        Rtf27.Name = "Rtf27"
        Rtf27.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle578 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle578.Bold = False
        CharStyle578.Italic = False
        CharStyle578.Link = False
        CharStyle578.Strikeout = False
        CharStyle578.Underline = False
        Rtf27.SelectionCharStyle = CharStyle578
        Rtf27.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing579 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing579.ExactSpacing = 0
        ParaLineSpacing579.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf27.SelectionLineSpacing = ParaLineSpacing579
        Dim ParaListStyle579 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle579.BulletCharCode = CType(0, Short)
        ParaListStyle579.NumberingStart = CType(0, Short)
        ParaListStyle579.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle579.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf27.SelectionListType = ParaListStyle579
        Rtf27.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf27.SelectionSpaceAfter = 0
        Rtf27.SelectionSpaceBefore = 0
        Rtf27.Size = New System.Drawing.Size(480, 96)
        Rtf27.TabIndex = 4
        Rtf27.Text = ""
        '
        'Rtf26
        '
        Rtf26.AcceptsTab = True
        Rtf26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Rtf26.ContextMenuStrip = mnuContext
        Rtf26.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf26.Location = New System.Drawing.Point(12, 293)
        Rtf26.Name = "Rtf26"
        Rtf26.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle579 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle579.Bold = False
        CharStyle579.Italic = False
        CharStyle579.Link = False
        CharStyle579.Strikeout = False
        CharStyle579.Underline = False
        Rtf26.SelectionCharStyle = CharStyle579
        Rtf26.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing580 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing580.ExactSpacing = 0
        ParaLineSpacing580.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf26.SelectionLineSpacing = ParaLineSpacing580
        Dim ParaListStyle580 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle580.BulletCharCode = CType(0, Short)
        ParaListStyle580.NumberingStart = CType(0, Short)
        ParaListStyle580.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle580.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf26.SelectionListType = ParaListStyle580
        Rtf26.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf26.SelectionSpaceAfter = 0
        Rtf26.SelectionSpaceBefore = 0
        Rtf26.Size = New System.Drawing.Size(480, 36)
        Rtf26.TabIndex = 3
        Rtf26.Text = ""
        '
        'Rtf25
        '
        Rtf25.AcceptsTab = True
        Rtf25.ContextMenuStrip = mnuContext
        Rtf25.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf25.Location = New System.Drawing.Point(11, 200)
        Rtf25.Name = "Rtf25"
        Rtf25.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle580 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle580.Bold = False
        CharStyle580.Italic = False
        CharStyle580.Link = False
        CharStyle580.Strikeout = False
        CharStyle580.Underline = False
        Rtf25.SelectionCharStyle = CharStyle580
        Rtf25.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing581 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing581.ExactSpacing = 0
        ParaLineSpacing581.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf25.SelectionLineSpacing = ParaLineSpacing581
        Dim ParaListStyle581 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle581.BulletCharCode = CType(0, Short)
        ParaListStyle581.NumberingStart = CType(0, Short)
        ParaListStyle581.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle581.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf25.SelectionListType = ParaListStyle581
        Rtf25.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf25.SelectionSpaceAfter = 0
        Rtf25.SelectionSpaceBefore = 0
        Rtf25.Size = New System.Drawing.Size(480, 57)
        Rtf25.TabIndex = 2
        Rtf25.Text = ""
        '
        'Rtf24
        '
        Rtf24.AcceptsTab = True
        Rtf24.ContextMenuStrip = mnuContext
        Rtf24.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf24.Location = New System.Drawing.Point(11, 112)
        Rtf24.Name = "Rtf24"
        Rtf24.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle581 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle581.Bold = False
        CharStyle581.Italic = False
        CharStyle581.Link = False
        CharStyle581.Strikeout = False
        CharStyle581.Underline = False
        Rtf24.SelectionCharStyle = CharStyle581
        Rtf24.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing582 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing582.ExactSpacing = 0
        ParaLineSpacing582.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf24.SelectionLineSpacing = ParaLineSpacing582
        Dim ParaListStyle582 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle582.BulletCharCode = CType(0, Short)
        ParaListStyle582.NumberingStart = CType(0, Short)
        ParaListStyle582.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle582.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf24.SelectionListType = ParaListStyle582
        Rtf24.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf24.SelectionSpaceAfter = 0
        Rtf24.SelectionSpaceBefore = 0
        Rtf24.Size = New System.Drawing.Size(480, 67)
        Rtf24.TabIndex = 1
        Rtf24.Text = ""
        '
        'Rtf23
        '
        Rtf23.AcceptsTab = True
        Rtf23.ContextMenuStrip = mnuContext
        Rtf23.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf23.Location = New System.Drawing.Point(11, 28)
        Rtf23.Name = "Rtf23"
        Rtf23.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle582 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle582.Bold = False
        CharStyle582.Italic = False
        CharStyle582.Link = False
        CharStyle582.Strikeout = False
        CharStyle582.Underline = False
        Rtf23.SelectionCharStyle = CharStyle582
        Rtf23.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing583 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing583.ExactSpacing = 0
        ParaLineSpacing583.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf23.SelectionLineSpacing = ParaLineSpacing583
        Dim ParaListStyle583 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle583.BulletCharCode = CType(0, Short)
        ParaListStyle583.NumberingStart = CType(0, Short)
        ParaListStyle583.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle583.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf23.SelectionListType = ParaListStyle583
        Rtf23.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf23.SelectionSpaceAfter = 0
        Rtf23.SelectionSpaceBefore = 0
        Rtf23.Size = New System.Drawing.Size(480, 63)
        Rtf23.TabIndex = 0
        Rtf23.Text = ""
        '
        'lbl29
        '
        lbl29.AutoSize = True
        lbl29.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl29.Location = New System.Drawing.Point(506, 242)
        lbl29.Name = "lbl29"
        lbl29.Size = New System.Drawing.Size(406, 15)
        lbl29.TabIndex = 27
        lbl29.Text = "Seus adjetivos/pensamentos para descrever o/a cliente... "
        '
        'lbl28
        '
        lbl28.AutoSize = True
        lbl28.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl28.Location = New System.Drawing.Point(506, 125)
        lbl28.Name = "lbl28"
        lbl28.Size = New System.Drawing.Size(462, 15)
        lbl28.TabIndex = 26
        lbl28.Text = "Passatempos/interesses recreativos/leituras/hábitos das férias..."
        '
        'lbl27
        '
        lbl27.AutoSize = True
        lbl27.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl27.Location = New System.Drawing.Point(506, 12)
        lbl27.Name = "lbl27"
        lbl27.Size = New System.Drawing.Size(462, 15)
        lbl27.TabIndex = 25
        lbl27.Text = "Lugares/menus preferidos para comer/importância de pagar a conta:"
        '
        'lbl26
        '
        lbl26.AutoSize = True
        lbl26.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl26.Location = New System.Drawing.Point(11, 260)
        lbl26.Name = "lbl26"
        lbl26.Size = New System.Drawing.Size(413, 30)
        lbl26.TabIndex = 24
        lbl26.Text = "Quem parece ao cliente ansioso pra impressionar/como quer " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ele(a) ser visto por essas pessoa" &
    "s?..."
        '
        'lbl25
        '
        lbl25.AutoSize = True
        lbl25.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl25.Location = New System.Drawing.Point(9, 182)
        lbl25.Name = "lbl25"
        lbl25.Size = New System.Drawing.Size(392, 15)
        lbl25.TabIndex = 23
        lbl25.Text = "Hábitos: bebida e fumo. Reações/atitudes/sentimentos..."
        '
        'lbl24
        '
        lbl24.AutoSize = True
        lbl24.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl24.Location = New System.Drawing.Point(9, 94)
        lbl24.Name = "lbl24"
        lbl24.Size = New System.Drawing.Size(252, 15)
        lbl24.TabIndex = 22
        lbl24.Text = "Assuntos de que gosta conversar... "
        '
        'lbl23
        '
        lbl23.AutoSize = True
        lbl23.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl23.Location = New System.Drawing.Point(11, 12)
        lbl23.Name = "lbl23"
        lbl23.Size = New System.Drawing.Size(315, 15)
        lbl23.TabIndex = 21
        lbl23.Text = "Historial médico (actual condição de saúde):"
        '
        't4
        '
        t4.Controls.Add(Rtf22)
        t4.Controls.Add(Rtf21)
        t4.Controls.Add(Rtf20)
        t4.Controls.Add(Rtf19)
        t4.Controls.Add(Rtf18)
        t4.Controls.Add(Rtf17)
        t4.Controls.Add(lbl22)
        t4.Controls.Add(lbl21)
        t4.Controls.Add(lbl20)
        t4.Controls.Add(lbl19)
        t4.Controls.Add(lbl18)
        t4.Controls.Add(lbl17)
        t4.Location = New System.Drawing.Point(4, 27)
        t4.Name = "t4"
        t4.Padding = New System.Windows.Forms.Padding(3)
        t4.Size = New System.Drawing.Size(996, 340)
        t4.TabIndex = 4
        t4.Text = "Interesses Especiais"
        t4.UseVisualStyleBackColor = True
        '
        'Rtf22
        '
        Rtf22.AcceptsTab = True
        Rtf22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf22.ContextMenuStrip = mnuContext
        Rtf22.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf22.Location = New System.Drawing.Point(506, 259)
        Rtf22.Name = "Rtf22"
        Rtf22.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle583 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle583.Bold = False
        CharStyle583.Italic = False
        CharStyle583.Link = False
        CharStyle583.Strikeout = False
        CharStyle583.Underline = False
        Rtf22.SelectionCharStyle = CharStyle583
        Rtf22.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing584 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing584.ExactSpacing = 0
        ParaLineSpacing584.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf22.SelectionLineSpacing = ParaLineSpacing584
        Dim ParaListStyle584 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle584.BulletCharCode = CType(0, Short)
        ParaListStyle584.NumberingStart = CType(0, Short)
        ParaListStyle584.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle584.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf22.SelectionListType = ParaListStyle584
        Rtf22.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf22.SelectionSpaceAfter = 0
        Rtf22.SelectionSpaceBefore = 0
        Rtf22.Size = New System.Drawing.Size(480, 70)
        Rtf22.TabIndex = 5
        Rtf22.Text = ""
        '
        'Rtf21
        '
        Rtf21.AcceptsTab = True
        Rtf21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf21.ContextMenuStrip = mnuContext
        Rtf21.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf21.Location = New System.Drawing.Point(506, 148)
        Rtf21.Name = "Rtf21"
        Rtf21.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle584 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle584.Bold = False
        CharStyle584.Italic = False
        CharStyle584.Link = False
        CharStyle584.Strikeout = False
        CharStyle584.Underline = False
        Rtf21.SelectionCharStyle = CharStyle584
        Rtf21.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing585 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing585.ExactSpacing = 0
        ParaLineSpacing585.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf21.SelectionLineSpacing = ParaLineSpacing585
        Dim ParaListStyle585 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle585.BulletCharCode = CType(0, Short)
        ParaListStyle585.NumberingStart = CType(0, Short)
        ParaListStyle585.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle585.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf21.SelectionListType = ParaListStyle585
        Rtf21.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf21.SelectionSpaceAfter = 0
        Rtf21.SelectionSpaceBefore = 0
        Rtf21.Size = New System.Drawing.Size(480, 92)
        Rtf21.TabIndex = 4
        Rtf21.Text = ""
        '
        'Rtf20
        '
        Rtf20.AcceptsTab = True
        Rtf20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf20.ContextMenuStrip = mnuContext
        Rtf20.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf20.Location = New System.Drawing.Point(506, 30)
        Rtf20.Name = "Rtf20"
        Rtf20.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle585 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle585.Bold = False
        CharStyle585.Italic = False
        CharStyle585.Link = False
        CharStyle585.Strikeout = False
        CharStyle585.Underline = False
        Rtf20.SelectionCharStyle = CharStyle585
        Rtf20.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing586 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing586.ExactSpacing = 0
        ParaLineSpacing586.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf20.SelectionLineSpacing = ParaLineSpacing586
        Dim ParaListStyle586 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle586.BulletCharCode = CType(0, Short)
        ParaListStyle586.NumberingStart = CType(0, Short)
        ParaListStyle586.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle586.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf20.SelectionListType = ParaListStyle586
        Rtf20.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf20.SelectionSpaceAfter = 0
        Rtf20.SelectionSpaceBefore = 0
        Rtf20.Size = New System.Drawing.Size(480, 100)
        Rtf20.TabIndex = 3
        Rtf20.Text = ""
        '
        'Rtf19
        '
        Rtf19.AcceptsTab = True
        Rtf19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Rtf19.ContextMenuStrip = mnuContext
        Rtf19.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf19.Location = New System.Drawing.Point(11, 259)
        Rtf19.Name = "Rtf19"
        Rtf19.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle586 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle586.Bold = False
        CharStyle586.Italic = False
        CharStyle586.Link = False
        CharStyle586.Strikeout = False
        CharStyle586.Underline = False
        Rtf19.SelectionCharStyle = CharStyle586
        Rtf19.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing587 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing587.ExactSpacing = 0
        ParaLineSpacing587.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf19.SelectionLineSpacing = ParaLineSpacing587
        Dim ParaListStyle587 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle587.BulletCharCode = CType(0, Short)
        ParaListStyle587.NumberingStart = CType(0, Short)
        ParaListStyle587.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle587.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf19.SelectionListType = ParaListStyle587
        Rtf19.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf19.SelectionSpaceAfter = 0
        Rtf19.SelectionSpaceBefore = 0
        Rtf19.Size = New System.Drawing.Size(480, 70)
        Rtf19.TabIndex = 2
        Rtf19.Text = ""
        '
        'Rtf18
        '
        Rtf18.AcceptsTab = True
        Rtf18.ContextMenuStrip = mnuContext
        Rtf18.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf18.Location = New System.Drawing.Point(11, 148)
        Rtf18.Name = "Rtf18"
        Rtf18.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle587 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle587.Bold = False
        CharStyle587.Italic = False
        CharStyle587.Link = False
        CharStyle587.Strikeout = False
        CharStyle587.Underline = False
        Rtf18.SelectionCharStyle = CharStyle587
        Rtf18.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing588 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing588.ExactSpacing = 0
        ParaLineSpacing588.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf18.SelectionLineSpacing = ParaLineSpacing588
        Dim ParaListStyle588 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle588.BulletCharCode = CType(0, Short)
        ParaListStyle588.NumberingStart = CType(0, Short)
        ParaListStyle588.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle588.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf18.SelectionListType = ParaListStyle588
        Rtf18.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf18.SelectionSpaceAfter = 0
        Rtf18.SelectionSpaceBefore = 0
        Rtf18.Size = New System.Drawing.Size(480, 92)
        Rtf18.TabIndex = 1
        Rtf18.Text = ""
        '
        'Rtf17
        '
        Rtf17.AcceptsTab = True
        Rtf17.ContextMenuStrip = mnuContext
        Rtf17.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf17.Location = New System.Drawing.Point(11, 30)
        Rtf17.Name = "Rtf17"
        Rtf17.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle588 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle588.Bold = False
        CharStyle588.Italic = False
        CharStyle588.Link = False
        CharStyle588.Strikeout = False
        CharStyle588.Underline = False
        Rtf17.SelectionCharStyle = CharStyle588
        Rtf17.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing589 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing589.ExactSpacing = 0
        ParaLineSpacing589.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf17.SelectionLineSpacing = ParaLineSpacing589
        Dim ParaListStyle589 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle589.BulletCharCode = CType(0, Short)
        ParaListStyle589.NumberingStart = CType(0, Short)
        ParaListStyle589.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle589.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf17.SelectionListType = ParaListStyle589
        Rtf17.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf17.SelectionSpaceAfter = 0
        Rtf17.SelectionSpaceBefore = 0
        Rtf17.Size = New System.Drawing.Size(480, 99)
        Rtf17.TabIndex = 0
        Rtf17.Text = ""
        '
        'lbl22
        '
        lbl22.AutoSize = True
        lbl22.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl22.Location = New System.Drawing.Point(506, 243)
        lbl22.Name = "lbl22"
        lbl22.Size = New System.Drawing.Size(434, 15)
        lbl22.TabIndex = 23
        lbl22.Text = "De que assuntos tem sólidas opiniões (além da sua atividade)?"
        '
        'lbl21
        '
        lbl21.AutoSize = True
        lbl21.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl21.Location = New System.Drawing.Point(506, 132)
        lbl21.Name = "lbl21"
        lbl21.Size = New System.Drawing.Size(413, 15)
        lbl21.TabIndex = 22
        lbl21.Text = "Assuntos sensíveis/melindrosos/confidenciais: não tocar..."
        '
        'lbl20
        '
        lbl20.AutoSize = True
        lbl20.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl20.Location = New System.Drawing.Point(506, 12)
        lbl20.Name = "lbl20"
        lbl20.Size = New System.Drawing.Size(189, 15)
        lbl20.TabIndex = 21
        lbl20.Text = "Ativo na comunidade? Como?"
        '
        'lbl19
        '
        lbl19.AutoSize = True
        lbl19.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl19.Location = New System.Drawing.Point(9, 243)
        lbl19.Name = "lbl19"
        lbl19.Size = New System.Drawing.Size(287, 15)
        lbl19.TabIndex = 20
        lbl19.Text = "Avaliação religiosa/praticante ativo... "
        '
        'lbl18
        '
        lbl18.AutoSize = True
        lbl18.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl18.Location = New System.Drawing.Point(9, 132)
        lbl18.Name = "lbl18"
        lbl18.Size = New System.Drawing.Size(392, 15)
        lbl18.TabIndex = 19
        lbl18.Text = "Partido/militante ativo/importância para o cliente?    "
        '
        'lbl17
        '
        lbl17.AutoSize = True
        lbl17.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl17.Location = New System.Drawing.Point(9, 12)
        lbl17.Name = "lbl17"
        lbl17.Size = New System.Drawing.Size(385, 15)
        lbl17.TabIndex = 18
        lbl17.Text = "Pertença a clubes/associações/serviços comunitários..."
        '
        't3
        '
        t3.Controls.Add(Rtf16)
        t3.Controls.Add(Rtf15)
        t3.Controls.Add(Rtf14)
        t3.Controls.Add(Rtf13)
        t3.Controls.Add(t3Mentores)
        t3.Controls.Add(BoxOldEmpresas)
        t3.Controls.Add(lbl16)
        t3.Controls.Add(lbl15)
        t3.Controls.Add(lbl14)
        t3.Controls.Add(lbl13)
        t3.Controls.Add(eMentores)
        t3.Location = New System.Drawing.Point(4, 27)
        t3.Name = "t3"
        t3.Padding = New System.Windows.Forms.Padding(3)
        t3.Size = New System.Drawing.Size(996, 340)
        t3.TabIndex = 3
        t3.Text = "Experiência Professional"
        t3.UseVisualStyleBackColor = True
        '
        'Rtf16
        '
        Rtf16.AcceptsTab = True
        Rtf16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf16.ContextMenuStrip = mnuContext
        Rtf16.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf16.Location = New System.Drawing.Point(506, 278)
        Rtf16.Name = "Rtf16"
        Rtf16.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle589 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle589.Bold = False
        CharStyle589.Italic = False
        CharStyle589.Link = False
        CharStyle589.Strikeout = False
        CharStyle589.Underline = False
        Rtf16.SelectionCharStyle = CharStyle589
        Rtf16.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing590 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing590.ExactSpacing = 0
        ParaLineSpacing590.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf16.SelectionLineSpacing = ParaLineSpacing590
        Dim ParaListStyle590 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle590.BulletCharCode = CType(0, Short)
        ParaListStyle590.NumberingStart = CType(0, Short)
        ParaListStyle590.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle590.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf16.SelectionListType = ParaListStyle590
        Rtf16.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf16.SelectionSpaceAfter = 0
        Rtf16.SelectionSpaceBefore = 0
        Rtf16.Size = New System.Drawing.Size(480, 51)
        Rtf16.TabIndex = 10
        Rtf16.Text = ""
        '
        'Rtf15
        '
        Rtf15.AcceptsTab = True
        Rtf15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf15.ContextMenuStrip = mnuContext
        Rtf15.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf15.Location = New System.Drawing.Point(506, 195)
        Rtf15.Name = "Rtf15"
        Rtf15.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle590 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle590.Bold = False
        CharStyle590.Italic = False
        CharStyle590.Link = False
        CharStyle590.Strikeout = False
        CharStyle590.Underline = False
        Rtf15.SelectionCharStyle = CharStyle590
        Rtf15.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing591 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing591.ExactSpacing = 0
        ParaLineSpacing591.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf15.SelectionLineSpacing = ParaLineSpacing591
        Dim ParaListStyle591 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle591.BulletCharCode = CType(0, Short)
        ParaListStyle591.NumberingStart = CType(0, Short)
        ParaListStyle591.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle591.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf15.SelectionListType = ParaListStyle591
        Rtf15.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf15.SelectionSpaceAfter = 0
        Rtf15.SelectionSpaceBefore = 0
        Rtf15.Size = New System.Drawing.Size(480, 51)
        Rtf15.TabIndex = 9
        Rtf15.Text = ""
        '
        'Rtf14
        '
        Rtf14.AcceptsTab = True
        Rtf14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf14.ContextMenuStrip = mnuContext
        Rtf14.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf14.Location = New System.Drawing.Point(506, 124)
        Rtf14.Name = "Rtf14"
        Rtf14.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle591 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle591.Bold = False
        CharStyle591.Italic = False
        CharStyle591.Link = False
        CharStyle591.Strikeout = False
        CharStyle591.Underline = False
        Rtf14.SelectionCharStyle = CharStyle591
        Rtf14.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing592 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing592.ExactSpacing = 0
        ParaLineSpacing592.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf14.SelectionLineSpacing = ParaLineSpacing592
        Dim ParaListStyle592 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle592.BulletCharCode = CType(0, Short)
        ParaListStyle592.NumberingStart = CType(0, Short)
        ParaListStyle592.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle592.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf14.SelectionListType = ParaListStyle592
        Rtf14.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf14.SelectionSpaceAfter = 0
        Rtf14.SelectionSpaceBefore = 0
        Rtf14.Size = New System.Drawing.Size(480, 51)
        Rtf14.TabIndex = 8
        Rtf14.Text = ""
        '
        'Rtf13
        '
        Rtf13.AcceptsTab = True
        Rtf13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Rtf13.ContextMenuStrip = mnuContext
        Rtf13.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf13.Location = New System.Drawing.Point(506, 47)
        Rtf13.Name = "Rtf13"
        Rtf13.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle592 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle592.Bold = False
        CharStyle592.Italic = False
        CharStyle592.Link = False
        CharStyle592.Strikeout = False
        CharStyle592.Underline = False
        Rtf13.SelectionCharStyle = CharStyle592
        Rtf13.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing593 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing593.ExactSpacing = 0
        ParaLineSpacing593.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf13.SelectionLineSpacing = ParaLineSpacing593
        Dim ParaListStyle593 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle593.BulletCharCode = CType(0, Short)
        ParaListStyle593.NumberingStart = CType(0, Short)
        ParaListStyle593.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle593.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf13.SelectionListType = ParaListStyle593
        Rtf13.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf13.SelectionSpaceAfter = 0
        Rtf13.SelectionSpaceBefore = 0
        Rtf13.Size = New System.Drawing.Size(480, 57)
        Rtf13.TabIndex = 7
        Rtf13.Text = ""
        '
        't3Mentores
        '
        t3Mentores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        t3Mentores.ContextMenuStrip = mnuContext
        t3Mentores.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        t3Mentores.Location = New System.Drawing.Point(587, 8)
        t3Mentores.MaxLength = 129
        t3Mentores.Name = "t3Mentores"
        t3Mentores.Size = New System.Drawing.Size(399, 23)
        t3Mentores.TabIndex = 6
        '
        'BoxOldEmpresas
        '
        BoxOldEmpresas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        BoxOldEmpresas.Controls.Add(Rtf12)
        BoxOldEmpresas.Controls.Add(Rtf11)
        BoxOldEmpresas.Controls.Add(t3LastEmpresaMorada)
        BoxOldEmpresas.Controls.Add(t3LastEmpresaNome)
        BoxOldEmpresas.Controls.Add(lbl12)
        BoxOldEmpresas.Controls.Add(lblLastEmpresaMorada)
        BoxOldEmpresas.Controls.Add(lblLastEmpresaNome)
        BoxOldEmpresas.Controls.Add(lbl11)
        BoxOldEmpresas.Controls.Add(t3EmpresaMorada)
        BoxOldEmpresas.Controls.Add(lblOldEmpresaMorada)
        BoxOldEmpresas.Controls.Add(t3EmpresaNome)
        BoxOldEmpresas.Controls.Add(lblOldEmpresaNome)
        BoxOldEmpresas.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BoxOldEmpresas.Location = New System.Drawing.Point(11, 12)
        BoxOldEmpresas.Name = "BoxOldEmpresas"
        BoxOldEmpresas.Size = New System.Drawing.Size(480, 316)
        BoxOldEmpresas.TabIndex = 0
        BoxOldEmpresas.TabStop = False
        BoxOldEmpresas.Text = "Empresas anteriores:"
        '
        'Rtf12
        '
        Rtf12.AcceptsTab = True
        Rtf12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Rtf12.ContextMenuStrip = mnuContext
        Rtf12.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf12.Location = New System.Drawing.Point(9, 251)
        Rtf12.Name = "Rtf12"
        Rtf12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle593 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle593.Bold = False
        CharStyle593.Italic = False
        CharStyle593.Link = False
        CharStyle593.Strikeout = False
        CharStyle593.Underline = False
        Rtf12.SelectionCharStyle = CharStyle593
        Rtf12.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing594 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing594.ExactSpacing = 0
        ParaLineSpacing594.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf12.SelectionLineSpacing = ParaLineSpacing594
        Dim ParaListStyle594 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle594.BulletCharCode = CType(0, Short)
        ParaListStyle594.NumberingStart = CType(0, Short)
        ParaListStyle594.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle594.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf12.SelectionListType = ParaListStyle594
        Rtf12.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf12.SelectionSpaceAfter = 0
        Rtf12.SelectionSpaceBefore = 0
        Rtf12.Size = New System.Drawing.Size(460, 54)
        Rtf12.TabIndex = 5
        Rtf12.Text = ""
        '
        'Rtf11
        '
        Rtf11.AcceptsTab = True
        Rtf11.ContextMenuStrip = mnuContext
        Rtf11.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Rtf11.Location = New System.Drawing.Point(9, 98)
        Rtf11.Name = "Rtf11"
        Rtf11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Dim CharStyle594 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        CharStyle594.Bold = False
        CharStyle594.Italic = False
        CharStyle594.Link = False
        CharStyle594.Strikeout = False
        CharStyle594.Underline = False
        Rtf11.SelectionCharStyle = CharStyle594
        Rtf11.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        Dim ParaLineSpacing595 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        ParaLineSpacing595.ExactSpacing = 0
        ParaLineSpacing595.SpacingStyle = CType(6, caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle)
        Rtf11.SelectionLineSpacing = ParaLineSpacing595
        Dim ParaListStyle595 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        ParaListStyle595.BulletCharCode = CType(0, Short)
        ParaListStyle595.NumberingStart = CType(0, Short)
        ParaListStyle595.Style = CType(512, caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle)
        ParaListStyle595.Type = CType(0, caSharp.ExtendedRichTextBox.ParaListStyle.ListType)
        Rtf11.SelectionListType = ParaListStyle595
        Rtf11.SelectionOffsetType = CType(2, caSharp.ExtendedRichTextBox.OffsetType)
        Rtf11.SelectionSpaceAfter = 0
        Rtf11.SelectionSpaceBefore = 0
        Rtf11.Size = New System.Drawing.Size(460, 68)
        Rtf11.TabIndex = 2
        Rtf11.Text = ""
        '
        't3LastEmpresaMorada
        '
        t3LastEmpresaMorada.ContextMenuStrip = mnuContext
        t3LastEmpresaMorada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        t3LastEmpresaMorada.Location = New System.Drawing.Point(62, 207)
        t3LastEmpresaMorada.MaxLength = 33
        t3LastEmpresaMorada.Name = "t3LastEmpresaMorada"
        t3LastEmpresaMorada.Size = New System.Drawing.Size(407, 23)
        t3LastEmpresaMorada.TabIndex = 4
        '
        't3LastEmpresaNome
        '
        t3LastEmpresaNome.ContextMenuStrip = mnuContext

    End Sub

End Class
