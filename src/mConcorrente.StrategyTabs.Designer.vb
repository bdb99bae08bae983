Partial Class mConcorrente
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim CharStyle29 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing29 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle29 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle30 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing30 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle30 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle31 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing31 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle31 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle32 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing32 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle32 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle34 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing34 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle34 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle35 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing35 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle35 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle36 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing36 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle36 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle37 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing37 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle37 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle38 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing38 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle38 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle39 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing39 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle39 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle40 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing40 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle40 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle41 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing41 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle41 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle42 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing42 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle42 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle43 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing43 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle43 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle44 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing44 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle44 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle45 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing45 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle45 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle46 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing46 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle46 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle47 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing47 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle47 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle48 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing48 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle48 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle49 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing49 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle49 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        '
        'lblFaturacaoAno
        '
        Me.lblFaturacaoAno.AutoSize = True
        Me.lblFaturacaoAno.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaturacaoAno.Location = New System.Drawing.Point(5, 12)
        Me.lblFaturacaoAno.Name = "lblFaturacaoAno"
        Me.lblFaturacaoAno.Size = New System.Drawing.Size(175, 15)
        Me.lblFaturacaoAno.TabIndex = 21
        Me.lblFaturacaoAno.Text = "Faturação do último ano:"
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(498, 168)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(441, 15)
        Me.lbl10.TabIndex = 27
        Me.lbl10.Text = "Situação financeira em geral (forte, satisfatória, abalada)..."
        '
        't3
        '
        Me.t3.Controls.Add(Me.Rtf12)
        Me.t3.Controls.Add(Me.Rtf11)
        Me.t3.Controls.Add(Me.lbl12)
        Me.t3.Controls.Add(Me.lbl11)
        Me.t3.Location = New System.Drawing.Point(4, 27)
        Me.t3.Name = "t3"
        Me.t3.Padding = New System.Windows.Forms.Padding(3)
        Me.t3.Size = New System.Drawing.Size(986, 341)
        Me.t3.TabIndex = 3
        Me.t3.Text = "Política de Preços"
        Me.t3.UseVisualStyleBackColor = True
        '
        'Rtf12
        '
        Me.Rtf12.AcceptsTab = True
        Me.Rtf12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf12.ContextMenuStrip = Me.mnuContext
        Me.Rtf12.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf12.Location = New System.Drawing.Point(498, 29)
        Me.Rtf12.Name = "Rtf12"
        Me.Rtf12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle29.Bold = False
        CharStyle29.Italic = False
        CharStyle29.Link = False
        CharStyle29.Strikeout = False
        CharStyle29.Underline = False
        Me.Rtf12.SelectionCharStyle = CharStyle29
        Me.Rtf12.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing29.ExactSpacing = 0
        ParaLineSpacing29.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf12.SelectionLineSpacing = ParaLineSpacing29
        ParaListStyle29.BulletCharCode = CType(0, Short)
        ParaListStyle29.NumberingStart = CType(0, Short)
        ParaListStyle29.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle29.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf12.SelectionListType = ParaListStyle29
        Me.Rtf12.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf12.SelectionSpaceAfter = 0
        Me.Rtf12.SelectionSpaceBefore = 0
        Me.Rtf12.Size = New System.Drawing.Size(476, 300)
        Me.Rtf12.TabIndex = 1
        Me.Rtf12.Text = ""
        '
        'Rtf11
        '
        Me.Rtf11.AcceptsTab = True
        Me.Rtf11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf11.ContextMenuStrip = Me.mnuContext
        Me.Rtf11.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf11.Location = New System.Drawing.Point(11, 29)
        Me.Rtf11.Name = "Rtf11"
        Me.Rtf11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle30.Bold = False
        CharStyle30.Italic = False
        CharStyle30.Link = False
        CharStyle30.Strikeout = False
        CharStyle30.Underline = False
        Me.Rtf11.SelectionCharStyle = CharStyle30
        Me.Rtf11.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing30.ExactSpacing = 0
        ParaLineSpacing30.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf11.SelectionLineSpacing = ParaLineSpacing30
        ParaListStyle30.BulletCharCode = CType(0, Short)
        ParaListStyle30.NumberingStart = CType(0, Short)
        ParaListStyle30.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle30.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf11.SelectionListType = ParaListStyle30
        Me.Rtf11.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf11.SelectionSpaceAfter = 0
        Me.Rtf11.SelectionSpaceBefore = 0
        Me.Rtf11.Size = New System.Drawing.Size(476, 300)
        Me.Rtf11.TabIndex = 0
        Me.Rtf11.Text = ""
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(497, 12)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(308, 15)
        Me.lbl12.TabIndex = 7
        Me.lbl12.Text = "Como é que reagem à concorrência de preços?"
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(8, 12)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(483, 15)
        Me.lbl11.TabIndex = 6
        Me.lbl11.Text = "Qual a política de preços? Elevada e poderosa?... Baixa e desonesta?"
        '
        't4
        '
        Me.t4.Controls.Add(Me.Rtf15)
        Me.t4.Controls.Add(Me.Rtf14)
        Me.t4.Controls.Add(Me.Rtf13)
        Me.t4.Controls.Add(Me.lbl15)
        Me.t4.Controls.Add(Me.lbl14)
        Me.t4.Controls.Add(Me.lbl13)
        Me.t4.Location = New System.Drawing.Point(4, 27)
        Me.t4.Name = "t4"
        Me.t4.Padding = New System.Windows.Forms.Padding(3)
        Me.t4.Size = New System.Drawing.Size(986, 341)
        Me.t4.TabIndex = 4
        Me.t4.Text = "Pessoal"
        Me.t4.UseVisualStyleBackColor = True
        '
        'Rtf15
        '
        Me.Rtf15.AcceptsTab = True
        Me.Rtf15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf15.ContextMenuStrip = Me.mnuContext
        Me.Rtf15.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf15.Location = New System.Drawing.Point(11, 262)
        Me.Rtf15.Name = "Rtf15"
        Me.Rtf15.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle31.Bold = False
        CharStyle31.Italic = False
        CharStyle31.Link = False
        CharStyle31.Strikeout = False
        CharStyle31.Underline = False
        Me.Rtf15.SelectionCharStyle = CharStyle31
        Me.Rtf15.SelectionFont2 = New System.Drawing.Font("Consolas", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing31.ExactSpacing = 0
        ParaLineSpacing31.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf15.SelectionLineSpacing = ParaLineSpacing31
        ParaListStyle31.BulletCharCode = CType(0, Short)
        ParaListStyle31.NumberingStart = CType(0, Short)
        ParaListStyle31.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle31.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf15.SelectionListType = ParaListStyle31
        Me.Rtf15.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf15.SelectionSpaceAfter = 0
        Me.Rtf15.SelectionSpaceBefore = 0
        Me.Rtf15.Size = New System.Drawing.Size(963, 67)
        Me.Rtf15.TabIndex = 2
        Me.Rtf15.Text = ""
        '
        'Rtf14
        '
        Me.Rtf14.AcceptsTab = True
        Me.Rtf14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf14.ContextMenuStrip = Me.mnuContext
        Me.Rtf14.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf14.Location = New System.Drawing.Point(11, 136)
        Me.Rtf14.Name = "Rtf14"
        Me.Rtf14.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle32.Bold = False
        CharStyle32.Italic = False
        CharStyle32.Link = False
        CharStyle32.Strikeout = False
        CharStyle32.Underline = False
        Me.Rtf14.SelectionCharStyle = CharStyle32
        Me.Rtf14.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing32.ExactSpacing = 0
        ParaLineSpacing32.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf14.SelectionLineSpacing = ParaLineSpacing32
        ParaListStyle32.BulletCharCode = CType(0, Short)
        ParaListStyle32.NumberingStart = CType(0, Short)
        ParaListStyle32.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle32.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf14.SelectionListType = ParaListStyle32
        Me.Rtf14.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf14.SelectionSpaceAfter = 0
        Me.Rtf14.SelectionSpaceBefore = 0
        Me.Rtf14.Size = New System.Drawing.Size(963, 107)
        Me.Rtf14.TabIndex = 1
        Me.Rtf14.Text = ""
        '
        'Rtf13
        '
        Me.Rtf13.AcceptsTab = True
        Me.Rtf13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf13.ContextMenuStrip = Me.mnuContext
        Me.Rtf13.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf13.Location = New System.Drawing.Point(11, 29)
        Me.Rtf13.Name = "Rtf13"
        Me.Rtf13.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle34.Bold = False
        CharStyle34.Italic = False
        CharStyle34.Link = False
        CharStyle34.Strikeout = False
        CharStyle34.Underline = False
        Me.Rtf13.SelectionCharStyle = CharStyle34
        Me.Rtf13.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing34.ExactSpacing = 0
        ParaLineSpacing34.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf13.SelectionLineSpacing = ParaLineSpacing34
        ParaListStyle34.BulletCharCode = CType(0, Short)
        ParaListStyle34.NumberingStart = CType(0, Short)
        ParaListStyle34.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle34.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf13.SelectionListType = ParaListStyle34
        Me.Rtf13.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf13.SelectionSpaceAfter = 0
        Me.Rtf13.SelectionSpaceBefore = 0
        Me.Rtf13.Size = New System.Drawing.Size(963, 85)
        Me.Rtf13.TabIndex = 0
        Me.Rtf13.Text = ""
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.Location = New System.Drawing.Point(11, 246)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(357, 15)
        Me.lbl15.TabIndex = 11
        Me.lbl15.Text = "Qual é a reputação do concorrente como empregador?"
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.Location = New System.Drawing.Point(11, 117)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(581, 15)
        Me.lbl14.TabIndex = 10
        Me.lbl14.Text = "Quais são os 2-3 jogadores mais importantes na firma e quais são as suas posições" &
    "?"
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(11, 12)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(371, 15)
        Me.lbl13.TabIndex = 9
        Me.lbl13.Text = "Sindicalizados: (em caso positivo) qual o sindicato?"
        '
        't5
        '
        Me.t5.Controls.Add(Me.Rtf20)
        Me.t5.Controls.Add(Me.Rtf19)
        Me.t5.Controls.Add(Me.Rtf18)
        Me.t5.Controls.Add(Me.Rtf17)
        Me.t5.Controls.Add(Me.Rtf16)
        Me.t5.Controls.Add(Me.lbl18)
        Me.t5.Controls.Add(Me.lbl20)
        Me.t5.Controls.Add(Me.lbl19)
        Me.t5.Controls.Add(Me.lbl17)
        Me.t5.Controls.Add(Me.lbl16)
        Me.t5.Location = New System.Drawing.Point(4, 27)
        Me.t5.Name = "t5"
        Me.t5.Padding = New System.Windows.Forms.Padding(3)
        Me.t5.Size = New System.Drawing.Size(986, 341)
        Me.t5.TabIndex = 5
        Me.t5.Text = "Posicionamento"
        Me.t5.UseVisualStyleBackColor = True
        '
        'Rtf20
        '
        Me.Rtf20.AcceptsTab = True
        Me.Rtf20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf20.ContextMenuStrip = Me.mnuContext
        Me.Rtf20.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf20.Location = New System.Drawing.Point(498, 246)
        Me.Rtf20.Name = "Rtf20"
        Me.Rtf20.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle35.Bold = False
        CharStyle35.Italic = False
        CharStyle35.Link = False
        CharStyle35.Strikeout = False
        CharStyle35.Underline = False
        Me.Rtf20.SelectionCharStyle = CharStyle35
        Me.Rtf20.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing35.ExactSpacing = 0
        ParaLineSpacing35.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf20.SelectionLineSpacing = ParaLineSpacing35
        ParaListStyle35.BulletCharCode = CType(0, Short)
        ParaListStyle35.NumberingStart = CType(0, Short)
        ParaListStyle35.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle35.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf20.SelectionListType = ParaListStyle35
        Me.Rtf20.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf20.SelectionSpaceAfter = 0
        Me.Rtf20.SelectionSpaceBefore = 0
        Me.Rtf20.Size = New System.Drawing.Size(476, 83)
        Me.Rtf20.TabIndex = 4
        Me.Rtf20.Text = ""
        '
        'Rtf19
        '
        Me.Rtf19.AcceptsTab = True
        Me.Rtf19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf19.ContextMenuStrip = Me.mnuContext
        Me.Rtf19.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf19.Location = New System.Drawing.Point(498, 140)
        Me.Rtf19.Name = "Rtf19"
        Me.Rtf19.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle36.Bold = False
        CharStyle36.Italic = False
        CharStyle36.Link = False
        CharStyle36.Strikeout = False
        CharStyle36.Underline = False
        Me.Rtf19.SelectionCharStyle = CharStyle36
        Me.Rtf19.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing36.ExactSpacing = 0
        ParaLineSpacing36.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf19.SelectionLineSpacing = ParaLineSpacing36
        ParaListStyle36.BulletCharCode = CType(0, Short)
        ParaListStyle36.NumberingStart = CType(0, Short)
        ParaListStyle36.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle36.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf19.SelectionListType = ParaListStyle36
        Me.Rtf19.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf19.SelectionSpaceAfter = 0
        Me.Rtf19.SelectionSpaceBefore = 0
        Me.Rtf19.Size = New System.Drawing.Size(476, 87)
        Me.Rtf19.TabIndex = 3
        Me.Rtf19.Text = ""
        '
        'Rtf18
        '
        Me.Rtf18.AcceptsTab = True
        Me.Rtf18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf18.ContextMenuStrip = Me.mnuContext
        Me.Rtf18.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf18.Location = New System.Drawing.Point(498, 28)
        Me.Rtf18.Name = "Rtf18"
        Me.Rtf18.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle37.Bold = False
        CharStyle37.Italic = False
        CharStyle37.Link = False
        CharStyle37.Strikeout = False
        CharStyle37.Underline = False
        Me.Rtf18.SelectionCharStyle = CharStyle37
        Me.Rtf18.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing37.ExactSpacing = 0
        ParaLineSpacing37.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf18.SelectionLineSpacing = ParaLineSpacing37
        ParaListStyle37.BulletCharCode = CType(0, Short)
        ParaListStyle37.NumberingStart = CType(0, Short)
        ParaListStyle37.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle37.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf18.SelectionListType = ParaListStyle37
        Me.Rtf18.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf18.SelectionSpaceAfter = 0
        Me.Rtf18.SelectionSpaceBefore = 0
        Me.Rtf18.Size = New System.Drawing.Size(476, 93)
        Me.Rtf18.TabIndex = 2
        Me.Rtf18.Text = ""
        '
        'Rtf17
        '
        Me.Rtf17.AcceptsTab = True
        Me.Rtf17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf17.ContextMenuStrip = Me.mnuContext
        Me.Rtf17.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf17.Location = New System.Drawing.Point(11, 175)
        Me.Rtf17.Name = "Rtf17"
        Me.Rtf17.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle38.Bold = False
        CharStyle38.Italic = False
        CharStyle38.Link = False
        CharStyle38.Strikeout = False
        CharStyle38.Underline = False
        Me.Rtf17.SelectionCharStyle = CharStyle38
        Me.Rtf17.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing38.ExactSpacing = 0
        ParaLineSpacing38.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf17.SelectionLineSpacing = ParaLineSpacing38
        ParaListStyle38.BulletCharCode = CType(0, Short)
        ParaListStyle38.NumberingStart = CType(0, Short)
        ParaListStyle38.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle38.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf17.SelectionListType = ParaListStyle38
        Me.Rtf17.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf17.SelectionSpaceAfter = 0
        Me.Rtf17.SelectionSpaceBefore = 0
        Me.Rtf17.Size = New System.Drawing.Size(476, 154)
        Me.Rtf17.TabIndex = 1
        Me.Rtf17.Text = ""
        '
        'Rtf16
        '
        Me.Rtf16.AcceptsTab = True
        Me.Rtf16.ContextMenuStrip = Me.mnuContext
        Me.Rtf16.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf16.Location = New System.Drawing.Point(11, 28)
        Me.Rtf16.Name = "Rtf16"
        Me.Rtf16.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle39.Bold = False
        CharStyle39.Italic = False
        CharStyle39.Link = False
        CharStyle39.Strikeout = False
        CharStyle39.Underline = False
        Me.Rtf16.SelectionCharStyle = CharStyle39
        Me.Rtf16.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing39.ExactSpacing = 0
        ParaLineSpacing39.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf16.SelectionLineSpacing = ParaLineSpacing39
        ParaListStyle39.BulletCharCode = CType(0, Short)
        ParaListStyle39.NumberingStart = CType(0, Short)
        ParaListStyle39.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle39.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf16.SelectionListType = ParaListStyle39
        Me.Rtf16.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf16.SelectionSpaceAfter = 0
        Me.Rtf16.SelectionSpaceBefore = 0
        Me.Rtf16.Size = New System.Drawing.Size(476, 126)
        Me.Rtf16.TabIndex = 0
        Me.Rtf16.Text = ""
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.Location = New System.Drawing.Point(498, 12)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(329, 15)
        Me.lbl18.TabIndex = 17
        Me.lbl18.Text = "Qual é a estratégia a curto prazo desta firma?"
        '
        'lbl20
        '
        Me.lbl20.AutoSize = True
        Me.lbl20.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(498, 230)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(329, 15)
        Me.lbl20.TabIndex = 19
        Me.lbl20.Text = "Qual é a estratégia a longo prazo desta firma?"
        '
        'lbl19
        '
        Me.lbl19.AutoSize = True
        Me.lbl19.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.Location = New System.Drawing.Point(498, 124)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(329, 15)
        Me.lbl19.TabIndex = 18
        Me.lbl19.Text = "Qual é a estratégia a médio prazo desta firma?"
        '
        'lbl17
        '
        Me.lbl17.AutoSize = True
        Me.lbl17.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.Location = New System.Drawing.Point(11, 157)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(399, 15)
        Me.lbl17.TabIndex = 16
        Me.lbl17.Text = "Que produtos singulares (característicos) eles oferecem?"
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.Location = New System.Drawing.Point(11, 12)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(210, 15)
        Me.lbl16.TabIndex = 15
        Me.lbl16.Text = "Qual é o alvo do seu mercado?"
        '
        't6
        '
        Me.t6.Controls.Add(Me.Rtf23)
        Me.t6.Controls.Add(Me.Rtf22)
        Me.t6.Controls.Add(Me.Rtf21)
        Me.t6.Controls.Add(Me.lbl23)
        Me.t6.Controls.Add(Me.lbl22)
        Me.t6.Controls.Add(Me.lbl21)
        Me.t6.Location = New System.Drawing.Point(4, 27)
        Me.t6.Name = "t6"
        Me.t6.Padding = New System.Windows.Forms.Padding(3)
        Me.t6.Size = New System.Drawing.Size(986, 341)
        Me.t6.TabIndex = 6
        Me.t6.Text = "Planos"
        Me.t6.UseVisualStyleBackColor = True
        '
        'Rtf23
        '
        Me.Rtf23.AcceptsTab = True
        Me.Rtf23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf23.ContextMenuStrip = Me.mnuContext
        Me.Rtf23.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf23.Location = New System.Drawing.Point(11, 277)
        Me.Rtf23.Name = "Rtf23"
        Me.Rtf23.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle40.Bold = False
        CharStyle40.Italic = False
        CharStyle40.Link = False
        CharStyle40.Strikeout = False
        CharStyle40.Underline = False
        Me.Rtf23.SelectionCharStyle = CharStyle40
        Me.Rtf23.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing40.ExactSpacing = 0
        ParaLineSpacing40.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf23.SelectionLineSpacing = ParaLineSpacing40
        ParaListStyle40.BulletCharCode = CType(0, Short)
        ParaListStyle40.NumberingStart = CType(0, Short)
        ParaListStyle40.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle40.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf23.SelectionListType = ParaListStyle40
        Me.Rtf23.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf23.SelectionSpaceAfter = 0
        Me.Rtf23.SelectionSpaceBefore = 0
        Me.Rtf23.Size = New System.Drawing.Size(963, 52)
        Me.Rtf23.TabIndex = 2
        Me.Rtf23.Text = ""
        '
        'Rtf22
        '
        Me.Rtf22.AcceptsTab = True
        Me.Rtf22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf22.ContextMenuStrip = Me.mnuContext
        Me.Rtf22.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf22.Location = New System.Drawing.Point(11, 146)
        Me.Rtf22.Name = "Rtf22"
        Me.Rtf22.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle41.Bold = False
        CharStyle41.Italic = False
        CharStyle41.Link = False
        CharStyle41.Strikeout = False
        CharStyle41.Underline = False
        Me.Rtf22.SelectionCharStyle = CharStyle41
        Me.Rtf22.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing41.ExactSpacing = 0
        ParaLineSpacing41.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf22.SelectionLineSpacing = ParaLineSpacing41
        ParaListStyle41.BulletCharCode = CType(0, Short)
        ParaListStyle41.NumberingStart = CType(0, Short)
        ParaListStyle41.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle41.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf22.SelectionListType = ParaListStyle41
        Me.Rtf22.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf22.SelectionSpaceAfter = 0
        Me.Rtf22.SelectionSpaceBefore = 0
        Me.Rtf22.Size = New System.Drawing.Size(963, 112)
        Me.Rtf22.TabIndex = 1
        Me.Rtf22.Text = ""
        '
        'Rtf21
        '
        Me.Rtf21.AcceptsTab = True
        Me.Rtf21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf21.ContextMenuStrip = Me.mnuContext
        Me.Rtf21.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf21.Location = New System.Drawing.Point(11, 28)
        Me.Rtf21.Name = "Rtf21"
        Me.Rtf21.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle42.Bold = False
        CharStyle42.Italic = False
        CharStyle42.Link = False
        CharStyle42.Strikeout = False
        CharStyle42.Underline = False
        Me.Rtf21.SelectionCharStyle = CharStyle42
        Me.Rtf21.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing42.ExactSpacing = 0
        ParaLineSpacing42.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf21.SelectionLineSpacing = ParaLineSpacing42
        ParaListStyle42.BulletCharCode = CType(0, Short)
        ParaListStyle42.NumberingStart = CType(0, Short)
        ParaListStyle42.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle42.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf21.SelectionListType = ParaListStyle42
        Me.Rtf21.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf21.SelectionSpaceAfter = 0
        Me.Rtf21.SelectionSpaceBefore = 0
        Me.Rtf21.Size = New System.Drawing.Size(963, 99)
        Me.Rtf21.TabIndex = 0
        Me.Rtf21.Text = ""
        '
        'lbl23
        '
        Me.lbl23.AutoSize = True
        Me.lbl23.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.Location = New System.Drawing.Point(11, 261)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(385, 15)
        Me.lbl23.TabIndex = 11
        Me.lbl23.Text = "Há boatos de que pretendem desenvolver novos serviços?"
        '
        'lbl22
        '
        Me.lbl22.AutoSize = True
        Me.lbl22.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.Location = New System.Drawing.Point(11, 130)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(651, 15)
        Me.lbl22.TabIndex = 10
        Me.lbl22.Text = "Eles estão a planear uma aquisição de alguma firma ou pretendem fundir-se com out" &
    "ra empresa?"
        '
        'lbl21
        '
        Me.lbl21.AutoSize = True
        Me.lbl21.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.Location = New System.Drawing.Point(11, 12)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(371, 15)
        Me.lbl21.TabIndex = 9
        Me.lbl21.Text = "Eles querem manter a posição/crescer agressivamente?"
        '
        't7
        '
        Me.t7.Controls.Add(Me.Rtf33)
        Me.t7.Controls.Add(Me.Rtf27)
        Me.t7.Controls.Add(Me.Rtf25)
        Me.t7.Controls.Add(Me.Rtf29)
        Me.t7.Controls.Add(Me.Rtf28)
        Me.t7.Controls.Add(Me.Rtf26)
        Me.t7.Controls.Add(Me.Rtf24)
        Me.t7.Controls.Add(Me.lbl27)
        Me.t7.Controls.Add(Me.lbl25)
        Me.t7.Controls.Add(Me.lbl28)
        Me.t7.Controls.Add(Me.lbl33)
        Me.t7.Controls.Add(Me.BoxNoServico)
        Me.t7.Controls.Add(Me.lbl26)
        Me.t7.Controls.Add(Me.lbl24)
        Me.t7.Controls.Add(Me.lbl29)
        Me.t7.Location = New System.Drawing.Point(4, 27)
        Me.t7.Name = "t7"
        Me.t7.Padding = New System.Windows.Forms.Padding(3)
        Me.t7.Size = New System.Drawing.Size(986, 341)
        Me.t7.TabIndex = 7
        Me.t7.Text = "Desempenho como Fornecedor"
        Me.t7.UseVisualStyleBackColor = True
        '
        'Rtf33
        '
        Me.Rtf33.AcceptsTab = True
        Me.Rtf33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf33.ContextMenuStrip = Me.mnuContext
        Me.Rtf33.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf33.Location = New System.Drawing.Point(536, 251)
        Me.Rtf33.Name = "Rtf33"
        Me.Rtf33.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle43.Bold = False
        CharStyle43.Italic = False
        CharStyle43.Link = False
        CharStyle43.Strikeout = False
        CharStyle43.Underline = False
        Me.Rtf33.SelectionCharStyle = CharStyle43
        Me.Rtf33.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing43.ExactSpacing = 0
        ParaLineSpacing43.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf33.SelectionLineSpacing = ParaLineSpacing43
        ParaListStyle43.BulletCharCode = CType(0, Short)
        ParaListStyle43.NumberingStart = CType(0, Short)
        ParaListStyle43.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle43.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf33.SelectionListType = ParaListStyle43
        Me.Rtf33.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf33.SelectionSpaceAfter = 0
        Me.Rtf33.SelectionSpaceBefore = 0
        Me.Rtf33.Size = New System.Drawing.Size(438, 78)
        Me.Rtf33.TabIndex = 7
        Me.Rtf33.Text = ""
        '
        'Rtf27
        '
        Me.Rtf27.AcceptsTab = True
        Me.Rtf27.ContextMenuStrip = Me.mnuContext
        Me.Rtf27.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf27.Location = New System.Drawing.Point(265, 128)
        Me.Rtf27.Name = "Rtf27"
        Me.Rtf27.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle44.Bold = False
        CharStyle44.Italic = False
        CharStyle44.Link = False
        CharStyle44.Strikeout = False
        CharStyle44.Underline = False
        Me.Rtf27.SelectionCharStyle = CharStyle44
        Me.Rtf27.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing44.ExactSpacing = 0
        ParaLineSpacing44.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf27.SelectionLineSpacing = ParaLineSpacing44
        ParaListStyle44.BulletCharCode = CType(0, Short)
        ParaListStyle44.NumberingStart = CType(0, Short)
        ParaListStyle44.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle44.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf27.SelectionListType = ParaListStyle44
        Me.Rtf27.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf27.SelectionSpaceAfter = 0
        Me.Rtf27.SelectionSpaceBefore = 0
        Me.Rtf27.Size = New System.Drawing.Size(255, 53)
        Me.Rtf27.TabIndex = 3
        Me.Rtf27.Text = ""
        '
        'Rtf25
        '
        Me.Rtf25.AcceptsTab = True
        Me.Rtf25.ContextMenuStrip = Me.mnuContext
        Me.Rtf25.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf25.Location = New System.Drawing.Point(265, 30)
        Me.Rtf25.Name = "Rtf25"
        Me.Rtf25.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle45.Bold = False
        CharStyle45.Italic = False
        CharStyle45.Link = False
        CharStyle45.Strikeout = False
        CharStyle45.Underline = False
        Me.Rtf25.SelectionCharStyle = CharStyle45
        Me.Rtf25.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing45.ExactSpacing = 0
        ParaLineSpacing45.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf25.SelectionLineSpacing = ParaLineSpacing45
        ParaListStyle45.BulletCharCode = CType(0, Short)
        ParaListStyle45.NumberingStart = CType(0, Short)
        ParaListStyle45.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle45.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf25.SelectionListType = ParaListStyle45
        Me.Rtf25.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf25.SelectionSpaceAfter = 0
        Me.Rtf25.SelectionSpaceBefore = 0
        Me.Rtf25.Size = New System.Drawing.Size(255, 62)
        Me.Rtf25.TabIndex = 1
        Me.Rtf25.Text = ""
        '
        'Rtf29
        '
        Me.Rtf29.AcceptsTab = True
        Me.Rtf29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf29.ContextMenuStrip = Me.mnuContext
        Me.Rtf29.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf29.Location = New System.Drawing.Point(11, 309)
        Me.Rtf29.Name = "Rtf29"
        Me.Rtf29.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle46.Bold = False
        CharStyle46.Italic = False
        CharStyle46.Link = False
        CharStyle46.Strikeout = False
        CharStyle46.Underline = False
        Me.Rtf29.SelectionCharStyle = CharStyle46
        Me.Rtf29.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing46.ExactSpacing = 0
        ParaLineSpacing46.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf29.SelectionLineSpacing = ParaLineSpacing46
        ParaListStyle46.BulletCharCode = CType(0, Short)
        ParaListStyle46.NumberingStart = CType(0, Short)
        ParaListStyle46.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle46.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf29.SelectionListType = ParaListStyle46
        Me.Rtf29.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf29.SelectionSpaceAfter = 0
        Me.Rtf29.SelectionSpaceBefore = 0
        Me.Rtf29.Size = New System.Drawing.Size(508, 20)
        Me.Rtf29.TabIndex = 5
        Me.Rtf29.Text = ""
        '
        'Rtf28
        '
        Me.Rtf28.AcceptsTab = True
        Me.Rtf28.ContextMenuStrip = Me.mnuContext
        Me.Rtf28.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf28.Location = New System.Drawing.Point(11, 200)
        Me.Rtf28.Name = "Rtf28"
        Me.Rtf28.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle47.Bold = False
        CharStyle47.Italic = False
        CharStyle47.Link = False
        CharStyle47.Strikeout = False
        CharStyle47.Underline = False
        Me.Rtf28.SelectionCharStyle = CharStyle47
        Me.Rtf28.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing47.ExactSpacing = 0
        ParaLineSpacing47.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf28.SelectionLineSpacing = ParaLineSpacing47
        ParaListStyle47.BulletCharCode = CType(0, Short)
        ParaListStyle47.NumberingStart = CType(0, Short)
        ParaListStyle47.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle47.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf28.SelectionListType = ParaListStyle47
        Me.Rtf28.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf28.SelectionSpaceAfter = 0
        Me.Rtf28.SelectionSpaceBefore = 0
        Me.Rtf28.Size = New System.Drawing.Size(509, 73)
        Me.Rtf28.TabIndex = 4
        Me.Rtf28.Text = ""
        '
        'Rtf26
        '
        Me.Rtf26.AcceptsTab = True
        Me.Rtf26.ContextMenuStrip = Me.mnuContext
        Me.Rtf26.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf26.Location = New System.Drawing.Point(11, 128)
        Me.Rtf26.Name = "Rtf26"
        Me.Rtf26.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle48.Bold = False
        CharStyle48.Italic = False
        CharStyle48.Link = False
        CharStyle48.Strikeout = False
        CharStyle48.Underline = False
        Me.Rtf26.SelectionCharStyle = CharStyle48
        Me.Rtf26.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing48.ExactSpacing = 0
        ParaLineSpacing48.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf26.SelectionLineSpacing = ParaLineSpacing48
        ParaListStyle48.BulletCharCode = CType(0, Short)
        ParaListStyle48.NumberingStart = CType(0, Short)
        ParaListStyle48.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle48.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf26.SelectionListType = ParaListStyle48
        Me.Rtf26.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf26.SelectionSpaceAfter = 0
        Me.Rtf26.SelectionSpaceBefore = 0
        Me.Rtf26.Size = New System.Drawing.Size(245, 53)
        Me.Rtf26.TabIndex = 2
        Me.Rtf26.Text = ""
        '
        'Rtf24
        '
        Me.Rtf24.AcceptsTab = True
        Me.Rtf24.ContextMenuStrip = Me.mnuContext
        Me.Rtf24.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf24.Location = New System.Drawing.Point(11, 28)
        Me.Rtf24.Name = "Rtf24"
        Me.Rtf24.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle49.Bold = False
        CharStyle49.Italic = False
        CharStyle49.Link = False
        CharStyle49.Strikeout = False
        CharStyle49.Underline = False
        Me.Rtf24.SelectionCharStyle = CharStyle49
        Me.Rtf24.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing49.ExactSpacing = 0
        ParaLineSpacing49.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Space17
        Me.Rtf24.SelectionLineSpacing = ParaLineSpacing49
        ParaListStyle49.BulletCharCode = CType(0, Short)
        ParaListStyle49.NumberingStart = CType(0, Short)
        ParaListStyle49.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle49.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf24.SelectionListType = ParaListStyle49
        Me.Rtf24.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf24.SelectionSpaceAfter = 0
        Me.Rtf24.SelectionSpaceBefore = 0
        Me.Rtf24.Size = New System.Drawing.Size(245, 64)
        Me.Rtf24.TabIndex = 0
        Me.Rtf24.Text = ""
        '
        'lbl27
        '
        Me.lbl27.AutoSize = True
        Me.lbl27.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl27.Location = New System.Drawing.Point(262, 95)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.Size = New System.Drawing.Size(224, 30)
        Me.lbl27.TabIndex = 26
        Me.lbl27.Text = "Qual é a sua prática em relação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a entretenimento, presentes?..."
        '
        'lbl25
        '
        Me.lbl25.AutoSize = True
        Me.lbl25.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.Location = New System.Drawing.Point(262, 12)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(266, 15)
        Me.lbl25.TabIndex = 24
        Me.lbl25.Text = "Que clientes mais lamentariam perder?"
        '
        'lbl28
        '
        Me.lbl28.AutoSize = True
        Me.lbl28.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl28.Location = New System.Drawing.Point(11, 184)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(357, 15)
        Me.lbl28.TabIndex = 27
        Me.lbl28.Text = "Com que clientes têm eles o melhor relacionamento?"
        '
        'lbl33
        '
        Me.lbl33.AutoSize = True
        Me.lbl33.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl33.Location = New System.Drawing.Point(533, 233)
        Me.lbl33.Name = "lbl33"
        Me.lbl33.Size = New System.Drawing.Size(322, 15)
        Me.lbl33.TabIndex = 29
        Me.lbl33.Text = "Quais são os seus Advogados mais importantes?"
        '
        'BoxNoServico
        '
        Me.BoxNoServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or (CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))), System.Windows.Forms.AnchorStyles)
        Me.BoxNoServico.Controls.Add(Me.Rtf30)
        Me.BoxNoServico.Controls.Add(Me.Rtf31)
        Me.BoxNoServico.Controls.Add(Me.Rtf32)
        Me.BoxNoServico.Controls.Add(Me.lbl32)
        Me.BoxNoServico.Controls.Add(Me.lbl31)
        Me.BoxNoServico.Controls.Add(Me.lbl30)
        Me.BoxNoServico.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxNoServico.Location = New System.Drawing.Point(536, 12)
        Me.BoxNoServico.Name = "BoxNoServico"
        Me.BoxNoServico.Size = New System.Drawing.Size(438, 220)
        Me.BoxNoServico.TabIndex = 6
        Me.BoxNoServico.TabStop = False
        Me.BoxNoServico.Text = "No serviço"
    End Sub

End Class
