Partial Class mClientes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mClientes))
        Dim CharStyle39 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing175 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle82 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle40 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing176 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle83 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle41 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing177 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle84 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle42 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing178 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle85 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle43 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing179 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle86 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle44 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing180 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle87 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle45 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing181 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle88 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle46 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing182 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle89 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle47 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing183 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle90 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle48 As caSharp.ExtendedRichTextBox.CharStyle = New caSharp.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing184 As caSharp.ExtendedRichTextBox.ParaLineSpacing = New caSharp.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle91 As caSharp.ExtendedRichTextBox.ParaListStyle = New caSharp.ExtendedRichTextBox.ParaListStyle()
        '
        't3LastEmpresaNome
        '
        Me.t3LastEmpresaNome.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3LastEmpresaNome.Location = New System.Drawing.Point(63, 178)
        Me.t3LastEmpresaNome.MaxLength = 23
        Me.t3LastEmpresaNome.Name = "t3LastEmpresaNome"
        Me.t3LastEmpresaNome.Size = New System.Drawing.Size(406, 23)
        Me.t3LastEmpresaNome.TabIndex = 3
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(10, 234)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(112, 14)
        Me.lbl12.TabIndex = 11
        Me.lbl12.Text = "Cargos e datas:"
        '
        'lblLastEmpresaMorada
        '
        Me.lblLastEmpresaMorada.AutoSize = True
        Me.lblLastEmpresaMorada.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastEmpresaMorada.Location = New System.Drawing.Point(7, 211)
        Me.lblLastEmpresaMorada.Name = "lblLastEmpresaMorada"
        Me.lblLastEmpresaMorada.Size = New System.Drawing.Size(56, 14)
        Me.lblLastEmpresaMorada.TabIndex = 10
        Me.lblLastEmpresaMorada.Text = "Morada:"
        '
        'lblLastEmpresaNome
        '
        Me.lblLastEmpresaNome.AutoSize = True
        Me.lblLastEmpresaNome.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastEmpresaNome.Location = New System.Drawing.Point(21, 182)
        Me.lblLastEmpresaNome.Name = "lblLastEmpresaNome"
        Me.lblLastEmpresaNome.Size = New System.Drawing.Size(42, 14)
        Me.lblLastEmpresaNome.TabIndex = 9
        Me.lblLastEmpresaNome.Text = "Nome:"
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(6, 81)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(112, 15)
        Me.lbl11.TabIndex = 8
        Me.lbl11.Text = "Cargos e datas:"
        '
        't3EmpresaMorada
        '
        Me.t3EmpresaMorada.ContextMenuStrip = Me.mnuContext
        Me.t3EmpresaMorada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3EmpresaMorada.Location = New System.Drawing.Point(62, 58)
        Me.t3EmpresaMorada.MaxLength = 33
        Me.t3EmpresaMorada.Name = "t3EmpresaMorada"
        Me.t3EmpresaMorada.Size = New System.Drawing.Size(407, 23)
        Me.t3EmpresaMorada.TabIndex = 1
        '
        'lblOldEmpresaMorada
        '
        Me.lblOldEmpresaMorada.AutoSize = True
        Me.lblOldEmpresaMorada.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldEmpresaMorada.Location = New System.Drawing.Point(6, 62)
        Me.lblOldEmpresaMorada.Name = "lblOldEmpresaMorada"
        Me.lblOldEmpresaMorada.Size = New System.Drawing.Size(56, 15)
        Me.lblOldEmpresaMorada.TabIndex = 7
        Me.lblOldEmpresaMorada.Text = "Morada:"
        '
        't3EmpresaNome
        '
        Me.t3EmpresaNome.ContextMenuStrip = Me.mnuContext
        Me.t3EmpresaNome.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3EmpresaNome.Location = New System.Drawing.Point(62, 29)
        Me.t3EmpresaNome.MaxLength = 23
        Me.t3EmpresaNome.Name = "t3EmpresaNome"
        Me.t3EmpresaNome.Size = New System.Drawing.Size(407, 23)
        Me.t3EmpresaNome.TabIndex = 0
        '
        'lblOldEmpresaNome
        '
        Me.lblOldEmpresaNome.AutoSize = True
        Me.lblOldEmpresaNome.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldEmpresaNome.Location = New System.Drawing.Point(20, 32)
        Me.lblOldEmpresaNome.Name = "lblOldEmpresaNome"
        Me.lblOldEmpresaNome.Size = New System.Drawing.Size(42, 15)
        Me.lblOldEmpresaNome.TabIndex = 6
        Me.lblOldEmpresaNome.Text = "Nome:"
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.Location = New System.Drawing.Point(503, 247)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(413, 28)
        Me.lbl16.TabIndex = 21
        Me.lbl16.Text = "Preocupações de momento: bem-estar da empresa ou o seu?..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Qual o seu objectivo co" &
    "mercial de curto prazo?..."
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.Location = New System.Drawing.Point(503, 178)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(441, 14)
        Me.lbl15.TabIndex = 20
        Me.lbl15.Text = "Que tipo relacionamento/atitudes em relação à sua empresa?... "
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.Location = New System.Drawing.Point(503, 111)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(441, 14)
        Me.lbl14.TabIndex = 19
        Me.lbl14.Text = "Quem na nossa empresa conhece o cliente? Avaliação da ligação?"
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(503, 32)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(406, 14)
        Me.lbl13.TabIndex = 18
        Me.lbl13.Text = "Associações profissionais/comerciais: cargos e títulos..."
        '
        'eMentores
        '
        Me.eMentores.AutoSize = True
        Me.eMentores.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eMentores.Location = New System.Drawing.Point(503, 12)
        Me.eMentores.Name = "eMentores"
        Me.eMentores.Size = New System.Drawing.Size(84, 14)
        Me.eMentores.TabIndex = 17
        Me.eMentores.Text = "Mentore(s):"
        '
        't2
        '
        Me.t2.Controls.Add(Me.Rtf10)
        Me.t2.Controls.Add(Me.Rtf9)
        Me.t2.Controls.Add(Me.BoxConjuge)
        Me.t2.Controls.Add(Me.lbl10)
        Me.t2.Controls.Add(Me.lbl9)
        Me.t2.Location = New System.Drawing.Point(4, 27)
        Me.t2.Name = "t2"
        Me.t2.Padding = New System.Windows.Forms.Padding(3)
        Me.t2.Size = New System.Drawing.Size(996, 340)
        Me.t2.TabIndex = 2
        Me.t2.Text = "Família"
        Me.t2.UseVisualStyleBackColor = True
        '
        'Rtf10
        '
        Me.Rtf10.AcceptsTab = True
        Me.Rtf10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf10.ContextMenuStrip = Me.mnuContext
        Me.Rtf10.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf10.Location = New System.Drawing.Point(506, 30)
        Me.Rtf10.Name = "Rtf10"
        Me.Rtf10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle39.Bold = False
        CharStyle39.Italic = False
        CharStyle39.Link = False
        CharStyle39.Strikeout = False
        CharStyle39.Underline = False
        Me.Rtf10.SelectionCharStyle = CharStyle39
        Me.Rtf10.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing175.ExactSpacing = 0
        ParaLineSpacing175.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf10.SelectionLineSpacing = ParaLineSpacing175
        ParaListStyle82.BulletCharCode = CType(0, Short)
        ParaListStyle82.NumberingStart = CType(0, Short)
        ParaListStyle82.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle82.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf10.SelectionListType = ParaListStyle82
        Me.Rtf10.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf10.SelectionSpaceAfter = 0
        Me.Rtf10.SelectionSpaceBefore = 0
        Me.Rtf10.Size = New System.Drawing.Size(480, 299)
        Me.Rtf10.TabIndex = 2
        Me.Rtf10.Text = ""
        '
        'Rtf9
        '
        Me.Rtf9.AcceptsTab = True
        Me.Rtf9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.Rtf9.ContextMenuStrip = Me.mnuContext
        Me.Rtf9.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf9.Location = New System.Drawing.Point(11, 143)
        Me.Rtf9.Name = "Rtf9"
        Me.Rtf9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle40.Bold = False
        CharStyle40.Italic = False
        CharStyle40.Link = False
        CharStyle40.Strikeout = False
        CharStyle40.Underline = False
        Me.Rtf9.SelectionCharStyle = CharStyle40
        Me.Rtf9.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing176.ExactSpacing = 0
        ParaLineSpacing176.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf9.SelectionLineSpacing = ParaLineSpacing176
        ParaListStyle83.BulletCharCode = CType(0, Short)
        ParaListStyle83.NumberingStart = CType(0, Short)
        ParaListStyle83.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle83.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf9.SelectionListType = ParaListStyle83
        Me.Rtf9.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf9.SelectionSpaceAfter = 0
        Me.Rtf9.SelectionSpaceBefore = 0
        Me.Rtf9.Size = New System.Drawing.Size(480, 186)
        Me.Rtf9.TabIndex = 1
        Me.Rtf9.Text = ""
        '
        'BoxConjuge
        '
        Me.BoxConjuge.Controls.Add(Me.t2NasceMulher)
        Me.BoxConjuge.Controls.Add(Me.lblMulherNasce)
        Me.BoxConjuge.Controls.Add(Me.t2NivelMulher)
        Me.BoxConjuge.Controls.Add(Me.lblMulherNivel)
        Me.BoxConjuge.Controls.Add(Me.t2NomeMulher)
        Me.BoxConjuge.Controls.Add(Me.lblMulherNome)
        Me.BoxConjuge.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxConjuge.Location = New System.Drawing.Point(11, 12)
        Me.BoxConjuge.Name = "BoxConjuge"
        Me.BoxConjuge.Size = New System.Drawing.Size(480, 110)
        Me.BoxConjuge.TabIndex = 0
        Me.BoxConjuge.TabStop = False
        Me.BoxConjuge.Text = "Cônjuge"
        '
        't2NasceMulher
        '
        Me.t2NasceMulher.ContextMenuStrip = Me.mnuContext
        Me.t2NasceMulher.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.t2NasceMulher.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2NasceMulher.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.t2NasceMulher.Location = New System.Drawing.Point(116, 77)
        Me.t2NasceMulher.Name = "t2NasceMulher"
        Me.t2NasceMulher.Size = New System.Drawing.Size(164, 23)
        Me.t2NasceMulher.TabIndex = 2
        Me.t2NasceMulher.Value = New Date(2019, 7, 6, 23, 10, 28, 0)
        '
        'lblMulherNasce
        '
        Me.lblMulherNasce.AutoSize = True
        Me.lblMulherNasce.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulherNasce.Location = New System.Drawing.Point(33, 81)
        Me.lblMulherNasce.Name = "lblMulherNasce"
        Me.lblMulherNasce.Size = New System.Drawing.Size(84, 14)
        Me.lblMulherNasce.TabIndex = 6
        Me.lblMulherNasce.Text = "Nascimento:"
        '
        't2NivelMulher
        '
        Me.t2NivelMulher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t2NivelMulher.ContextMenuStrip = Me.mnuContext
        Me.t2NivelMulher.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2NivelMulher.Location = New System.Drawing.Point(117, 48)
        Me.t2NivelMulher.MaxLength = 33
        Me.t2NivelMulher.Name = "t2NivelMulher"
        Me.t2NivelMulher.Size = New System.Drawing.Size(347, 23)
        Me.t2NivelMulher.TabIndex = 1
        '
        'lblMulherNivel
        '
        Me.lblMulherNivel.AutoSize = True
        Me.lblMulherNivel.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulherNivel.Location = New System.Drawing.Point(12, 51)
        Me.lblMulherNivel.Name = "lblMulherNivel"
        Me.lblMulherNivel.Size = New System.Drawing.Size(105, 14)
        Me.lblMulherNivel.TabIndex = 5
        Me.lblMulherNivel.Text = "Nível escolar:"
        '
        't2NomeMulher
        '
        Me.t2NomeMulher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t2NomeMulher.ContextMenuStrip = Me.mnuContext
        Me.t2NomeMulher.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2NomeMulher.Location = New System.Drawing.Point(116, 19)
        Me.t2NomeMulher.MaxLength = 63
        Me.t2NomeMulher.Name = "t2NomeMulher"
        Me.t2NomeMulher.Size = New System.Drawing.Size(348, 23)
        Me.t2NomeMulher.TabIndex = 0
        '
        'lblMulherNome
        '
        Me.lblMulherNome.AutoSize = True
        Me.lblMulherNome.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulherNome.Location = New System.Drawing.Point(75, 21)
        Me.lblMulherNome.Name = "lblMulherNome"
        Me.lblMulherNome.Size = New System.Drawing.Size(42, 14)
        Me.lblMulherNome.TabIndex = 4
        Me.lblMulherNome.Text = "Nome:"
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(497, 12)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(322, 15)
        Me.lbl10.TabIndex = 17
        Me.lbl10.Text = "Interesses/atividades/filiações do cônjuge..."
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.Location = New System.Drawing.Point(11, 125)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(329, 15)
        Me.lbl9.TabIndex = 16
        Me.lbl9.Text = "Os filhos/nível escolar/interesses/custódia..."
        '
        't1
        '
        Me.t1.Controls.Add(Me.t1NomeRespo)
        Me.t1.Controls.Add(Me.t1EstadoCivil)
        Me.t1.Controls.Add(Me.t1Telef)
        Me.t1.Controls.Add(Me.t1Mora)
        Me.t1.Controls.Add(Me.t1Cargo)
        Me.t1.Controls.Add(Me.Rtf8)
        Me.t1.Controls.Add(Me.Rtf7)
        Me.t1.Controls.Add(Me.Rtf6)
        Me.t1.Controls.Add(Me.Rtf5)
        Me.t1.Controls.Add(Me.t1Peso)
        Me.t1.Controls.Add(Me.Rtf4)
        Me.t1.Controls.Add(Me.Rtf3)
        Me.t1.Controls.Add(Me.t1Altura)
        Me.t1.Controls.Add(Me.t1Mail)
        Me.t1.Controls.Add(Me.t1Site)
        Me.t1.Controls.Add(Me.t1LocNasce)
        Me.t1.Controls.Add(Me.Label7)
        Me.t1.Controls.Add(Me.lblEstadoCivil)
        Me.t1.Controls.Add(Me.bT1Mail)
        Me.t1.Controls.Add(Me.bT1Site)
        Me.t1.Controls.Add(Me.lblResideTelef)
        Me.t1.Controls.Add(Me.lblKg)
        Me.t1.Controls.Add(Me.lblMetros)
        Me.t1.Controls.Add(Me.t1DataNasce)
        Me.t1.Controls.Add(Me.t1DataForma)
        Me.t1.Controls.Add(Me.lblEmpresaMora)
        Me.t1.Controls.Add(Me.lblCargoAtual)
        Me.t1.Controls.Add(Me.lblPeso)
        Me.t1.Controls.Add(Me.lbl8)
        Me.t1.Controls.Add(Me.lbl7)
        Me.t1.Controls.Add(Me.lblAltura)
        Me.t1.Controls.Add(Me.lbl6)
        Me.t1.Controls.Add(Me.lbl5)
        Me.t1.Controls.Add(Me.lbl4)
        Me.t1.Controls.Add(Me.lbl3)
        Me.t1.Controls.Add(Me.eDataFormatura)
        Me.t1.Controls.Add(Me.lblFaculdade)
        Me.t1.Controls.Add(Me.lblLocalidade)
        Me.t1.Controls.Add(Me.lblNivelEscolar)
        Me.t1.Controls.Add(Me.lblNascimento)
        Me.t1.Location = New System.Drawing.Point(4, 27)
        Me.t1.Name = "t1"
        Me.t1.Padding = New System.Windows.Forms.Padding(3)
        Me.t1.Size = New System.Drawing.Size(996, 340)
        Me.t1.TabIndex = 1
        Me.t1.Text = "Do Responsável"
        Me.t1.UseVisualStyleBackColor = True
        '
        't1NomeRespo
        '
        Me.t1NomeRespo.ContextMenuStrip = Me.mnuContext
        Me.t1NomeRespo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1NomeRespo.Location = New System.Drawing.Point(79, 12)
        Me.t1NomeRespo.MaxLength = 63
        Me.t1NomeRespo.Name = "t1NomeRespo"
        Me.t1NomeRespo.Size = New System.Drawing.Size(386, 23)
        Me.t1NomeRespo.TabIndex = 0
        '
        't1EstadoCivil
        '
        Me.t1EstadoCivil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1EstadoCivil.ContextMenuStrip = Me.mnuContext
        Me.t1EstadoCivil.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1EstadoCivil.Location = New System.Drawing.Point(800, 12)
        Me.t1EstadoCivil.MaxLength = 16
        Me.t1EstadoCivil.Name = "t1EstadoCivil"
        Me.t1EstadoCivil.Size = New System.Drawing.Size(185, 23)
        Me.t1EstadoCivil.TabIndex = 11
        '
        't1Telef
        '
        Me.t1Telef.ContextMenuStrip = Me.mnuContext
        Me.t1Telef.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Telef.Location = New System.Drawing.Point(79, 40)
        Me.t1Telef.MaxLength = 33
        Me.t1Telef.Name = "t1Telef"
        Me.t1Telef.Size = New System.Drawing.Size(123, 23)
        Me.t1Telef.TabIndex = 1
        '
        't1Mora
        '
        Me.t1Mora.ContextMenuStrip = Me.mnuContext
        Me.t1Mora.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Mora.Location = New System.Drawing.Point(264, 40)
        Me.t1Mora.MaxLength = 23
        Me.t1Mora.Name = "t1Mora"
        Me.t1Mora.Size = New System.Drawing.Size(201, 23)
        Me.t1Mora.TabIndex = 2
        '
        't1Cargo
        '
        Me.t1Cargo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1Cargo.ContextMenuStrip = Me.mnuContext
        Me.t1Cargo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Cargo.Location = New System.Drawing.Point(800, 40)
        Me.t1Cargo.MaxLength = 33
        Me.t1Cargo.Name = "t1Cargo"
        Me.t1Cargo.Size = New System.Drawing.Size(185, 23)
        Me.t1Cargo.TabIndex = 12
        '
        'Rtf8
        '
        Me.Rtf8.AcceptsTab = True
        Me.Rtf8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf8.ContextMenuStrip = Me.mnuContext
        Me.Rtf8.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf8.Location = New System.Drawing.Point(506, 282)
        Me.Rtf8.Name = "Rtf8"
        Me.Rtf8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle41.Bold = False
        CharStyle41.Italic = False
        CharStyle41.Link = False
        CharStyle41.Strikeout = False
        CharStyle41.Underline = False
        Me.Rtf8.SelectionCharStyle = CharStyle41
        Me.Rtf8.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing177.ExactSpacing = 0
        ParaLineSpacing177.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf8.SelectionLineSpacing = ParaLineSpacing177
        ParaListStyle84.BulletCharCode = CType(0, Short)
        ParaListStyle84.NumberingStart = CType(0, Short)
        ParaListStyle84.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle84.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf8.SelectionListType = ParaListStyle84
        Me.Rtf8.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf8.SelectionSpaceAfter = 0
        Me.Rtf8.SelectionSpaceBefore = 0
        Me.Rtf8.Size = New System.Drawing.Size(480, 47)
        Me.Rtf8.TabIndex = 19
        Me.Rtf8.Text = ""
        '
        'Rtf7
        '
        Me.Rtf7.AcceptsTab = True
        Me.Rtf7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf7.ContextMenuStrip = Me.mnuContext
        Me.Rtf7.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf7.Location = New System.Drawing.Point(505, 203)
        Me.Rtf7.Name = "Rtf7"
        Me.Rtf7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle42.Bold = False
        CharStyle42.Italic = False
        CharStyle42.Link = False
        CharStyle42.Strikeout = False
        CharStyle42.Underline = False
        Me.Rtf7.SelectionCharStyle = CharStyle42
        Me.Rtf7.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing178.ExactSpacing = 0
        ParaLineSpacing178.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf7.SelectionLineSpacing = ParaLineSpacing178
        ParaListStyle85.BulletCharCode = CType(0, Short)
        ParaListStyle85.NumberingStart = CType(0, Short)
        ParaListStyle85.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle85.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf7.SelectionListType = ParaListStyle85
        Me.Rtf7.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf7.SelectionSpaceAfter = 0
        Me.Rtf7.SelectionSpaceBefore = 0
        Me.Rtf7.Size = New System.Drawing.Size(480, 59)
        Me.Rtf7.TabIndex = 18
        Me.Rtf7.Text = ""
        '
        'Rtf6
        '
        Me.Rtf6.AcceptsTab = True
        Me.Rtf6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rtf6.ContextMenuStrip = Me.mnuContext
        Me.Rtf6.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf6.Location = New System.Drawing.Point(506, 120)
        Me.Rtf6.Name = "Rtf6"
        Me.Rtf6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle43.Bold = False
        CharStyle43.Italic = False
        CharStyle43.Link = False
        CharStyle43.Strikeout = False
        CharStyle43.Underline = False
        Me.Rtf6.SelectionCharStyle = CharStyle43
        Me.Rtf6.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing179.ExactSpacing = 0
        ParaLineSpacing179.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf6.SelectionLineSpacing = ParaLineSpacing179
        ParaListStyle86.BulletCharCode = CType(0, Short)
        ParaListStyle86.NumberingStart = CType(0, Short)
        ParaListStyle86.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle86.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf6.SelectionListType = ParaListStyle86
        Me.Rtf6.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf6.SelectionSpaceAfter = 0
        Me.Rtf6.SelectionSpaceBefore = 0
        Me.Rtf6.Size = New System.Drawing.Size(480, 61)
        Me.Rtf6.TabIndex = 17
        Me.Rtf6.Text = ""
        '
        'Rtf5
        '
        Me.Rtf5.AcceptsTab = True
        Me.Rtf5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Rtf5.ContextMenuStrip = Me.mnuContext
        Me.Rtf5.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf5.Location = New System.Drawing.Point(11, 282)
        Me.Rtf5.Name = "Rtf5"
        Me.Rtf5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle44.Bold = False
        CharStyle44.Italic = False
        CharStyle44.Link = False
        CharStyle44.Strikeout = False
        CharStyle44.Underline = False
        Me.Rtf5.SelectionCharStyle = CharStyle44
        Me.Rtf5.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing180.ExactSpacing = 0
        ParaLineSpacing180.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf5.SelectionLineSpacing = ParaLineSpacing180
        ParaListStyle87.BulletCharCode = CType(0, Short)
        ParaListStyle87.NumberingStart = CType(0, Short)
        ParaListStyle87.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle87.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf5.SelectionListType = ParaListStyle87
        Me.Rtf5.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf5.SelectionSpaceAfter = 0
        Me.Rtf5.SelectionSpaceBefore = 0
        Me.Rtf5.Size = New System.Drawing.Size(480, 47)
        Me.Rtf5.TabIndex = 16
        Me.Rtf5.Text = ""
        '
        't1Peso
        '
        Me.t1Peso.ContextMenuStrip = Me.mnuContext
        Me.t1Peso.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Peso.Location = New System.Drawing.Point(202, 68)
        Me.t1Peso.MaxLength = 6
        Me.t1Peso.Name = "t1Peso"
        Me.t1Peso.Size = New System.Drawing.Size(43, 23)
        Me.t1Peso.TabIndex = 4
        Me.t1Peso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Rtf4
        '
        Me.Rtf4.AcceptsTab = True
        Me.Rtf4.ContextMenuStrip = Me.mnuContext
        Me.Rtf4.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf4.Location = New System.Drawing.Point(11, 216)
        Me.Rtf4.Name = "Rtf4"
        Me.Rtf4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle45.Bold = False
        CharStyle45.Italic = False
        CharStyle45.Link = False
        CharStyle45.Strikeout = False
        CharStyle45.Underline = False
        Me.Rtf4.SelectionCharStyle = CharStyle45
        Me.Rtf4.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing181.ExactSpacing = 0
        ParaLineSpacing181.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf4.SelectionLineSpacing = ParaLineSpacing181
        ParaListStyle88.BulletCharCode = CType(0, Short)
        ParaListStyle88.NumberingStart = CType(0, Short)
        ParaListStyle88.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle88.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf4.SelectionListType = ParaListStyle88
        Me.Rtf4.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf4.SelectionSpaceAfter = 0
        Me.Rtf4.SelectionSpaceBefore = 0
        Me.Rtf4.Size = New System.Drawing.Size(480, 46)
        Me.Rtf4.TabIndex = 15
        Me.Rtf4.Text = ""
        '
        'Rtf3
        '
        Me.Rtf3.AcceptsTab = True
        Me.Rtf3.ContextMenuStrip = Me.mnuContext
        Me.Rtf3.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf3.Location = New System.Drawing.Point(11, 120)
        Me.Rtf3.Name = "Rtf3"
        Me.Rtf3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle46.Bold = False
        CharStyle46.Italic = False
        CharStyle46.Link = False
        CharStyle46.Strikeout = False
        CharStyle46.Underline = False
        Me.Rtf3.SelectionCharStyle = CharStyle46
        Me.Rtf3.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing182.ExactSpacing = 0
        ParaLineSpacing182.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf3.SelectionLineSpacing = ParaLineSpacing182
        ParaListStyle89.BulletCharCode = CType(0, Short)
        ParaListStyle89.NumberingStart = CType(0, Short)
        ParaListStyle89.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle89.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf3.SelectionListType = ParaListStyle89
        Me.Rtf3.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf3.SelectionSpaceAfter = 0
        Me.Rtf3.SelectionSpaceBefore = 0
        Me.Rtf3.Size = New System.Drawing.Size(480, 61)
        Me.Rtf3.TabIndex = 14
        Me.Rtf3.Text = ""
        '
        't1Altura
        '
        Me.t1Altura.ContextMenuStrip = Me.mnuContext
        Me.t1Altura.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Altura.Location = New System.Drawing.Point(79, 68)
        Me.t1Altura.MaxLength = 6
        Me.t1Altura.Name = "t1Altura"
        Me.t1Altura.Size = New System.Drawing.Size(48, 23)
        Me.t1Altura.TabIndex = 3
        Me.t1Altura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        't1Mail
        '
        Me.t1Mail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1Mail.ContextMenuStrip = Me.mnuContext
        Me.t1Mail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Mail.Location = New System.Drawing.Point(521, 12)
        Me.t1Mail.MaxLength = 63
        Me.t1Mail.Name = "t1Mail"
        Me.t1Mail.Size = New System.Drawing.Size(157, 23)
        Me.t1Mail.TabIndex = 7
        '
        't1Site
        '
        Me.t1Site.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1Site.ContextMenuStrip = Me.mnuContext
        Me.t1Site.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1Site.Location = New System.Drawing.Point(521, 40)
        Me.t1Site.MaxLength = 63
        Me.t1Site.Name = "t1Site"
        Me.t1Site.Size = New System.Drawing.Size(157, 23)
        Me.t1Site.TabIndex = 8
        '
        't1LocNasce
        '
        Me.t1LocNasce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1LocNasce.ContextMenuStrip = Me.mnuContext
        Me.t1LocNasce.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1LocNasce.Location = New System.Drawing.Point(521, 68)
        Me.t1LocNasce.MaxLength = 23
        Me.t1LocNasce.Name = "t1LocNasce"
        Me.t1LocNasce.Size = New System.Drawing.Size(182, 23)
        Me.t1LocNasce.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(37, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 14)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Nome:"
        '
        'lblEstadoCivil
        '
        Me.lblEstadoCivil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEstadoCivil.AutoSize = True
        Me.lblEstadoCivil.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoCivil.Location = New System.Drawing.Point(702, 16)
        Me.lblEstadoCivil.Name = "lblEstadoCivil"
        Me.lblEstadoCivil.Size = New System.Drawing.Size(98, 15)
        Me.lblEstadoCivil.TabIndex = 72
        Me.lblEstadoCivil.Text = "Estado civil:"
        '
        'bT1Mail
        '
        Me.bT1Mail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT1Mail.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bT1Mail.Image = CType(resources.GetObject("bT1Mail.Image"), System.Drawing.Image)
        Me.bT1Mail.Location = New System.Drawing.Point(678, 11)
        Me.bT1Mail.Name = "bT1Mail"
        Me.bT1Mail.Size = New System.Drawing.Size(25, 25)
        Me.bT1Mail.TabIndex = 9
        Me.bT1Mail.UseVisualStyleBackColor = True
        '
        'bT1Site
        '
        Me.bT1Site.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT1Site.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bT1Site.Image = CType(resources.GetObject("bT1Site.Image"), System.Drawing.Image)
        Me.bT1Site.Location = New System.Drawing.Point(678, 39)
        Me.bT1Site.Name = "bT1Site"
        Me.bT1Site.Size = New System.Drawing.Size(25, 25)
        Me.bT1Site.TabIndex = 10
        Me.bT1Site.UseVisualStyleBackColor = True
        '
        'lblResideTelef
        '
        Me.lblResideTelef.AutoSize = True
        Me.lblResideTelef.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResideTelef.Location = New System.Drawing.Point(2, 44)
        Me.lblResideTelef.Name = "lblResideTelef"
        Me.lblResideTelef.Size = New System.Drawing.Size(77, 15)
        Me.lblResideTelef.TabIndex = 56
        Me.lblResideTelef.Text = "Telefones:"
        '
        'lblKg
        '
        Me.lblKg.AutoSize = True
        Me.lblKg.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKg.Location = New System.Drawing.Point(245, 72)
        Me.lblKg.Name = "lblKg"
        Me.lblKg.Size = New System.Drawing.Size(28, 15)
        Me.lblKg.TabIndex = 62
        Me.lblKg.Text = "Kg."
        '
        'lblMetros
        '
        Me.lblMetros.AutoSize = True
        Me.lblMetros.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMetros.Location = New System.Drawing.Point(131, 72)
        Me.lblMetros.Name = "lblMetros"
        Me.lblMetros.Size = New System.Drawing.Size(21, 15)
        Me.lblMetros.TabIndex = 60
        Me.lblMetros.Text = "m."
        '
        't1DataNasce
        '
        Me.t1DataNasce.ContextMenuStrip = Me.mnuContext
        Me.t1DataNasce.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.t1DataNasce.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1DataNasce.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.t1DataNasce.Location = New System.Drawing.Point(361, 68)
        Me.t1DataNasce.Name = "t1DataNasce"
        Me.t1DataNasce.Size = New System.Drawing.Size(107, 23)
        Me.t1DataNasce.TabIndex = 5
        Me.t1DataNasce.Value = New Date(2019, 7, 6, 23, 10, 18, 0)
        '
        't1DataForma
        '
        Me.t1DataForma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1DataForma.ContextMenuStrip = Me.mnuContext
        Me.t1DataForma.CustomFormat = "dd/MM/yyyy"
        Me.t1DataForma.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1DataForma.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.t1DataForma.Location = New System.Drawing.Point(872, 68)
        Me.t1DataForma.Name = "t1DataForma"
        Me.t1DataForma.Size = New System.Drawing.Size(113, 23)
        Me.t1DataForma.TabIndex = 13
        Me.t1DataForma.Value = New Date(2019, 7, 6, 23, 10, 9, 0)
        '
        'lblEmpresaMora
        '
        Me.lblEmpresaMora.AutoSize = True
        Me.lblEmpresaMora.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresaMora.Location = New System.Drawing.Point(205, 44)
        Me.lblEmpresaMora.Name = "lblEmpresaMora"
        Me.lblEmpresaMora.Size = New System.Drawing.Size(56, 15)
        Me.lblEmpresaMora.TabIndex = 57
        Me.lblEmpresaMora.Text = "Morada:"
        '
        'lblCargoAtual
        '
        Me.lblCargoAtual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCargoAtual.AutoSize = True
        Me.lblCargoAtual.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargoAtual.Location = New System.Drawing.Point(751, 44)
        Me.lblCargoAtual.Name = "lblCargoAtual"
        Me.lblCargoAtual.Size = New System.Drawing.Size(49, 15)
        Me.lblCargoAtual.TabIndex = 53
        Me.lblCargoAtual.Text = "Cargo:"
        '
        'lblPeso
        '
        Me.lblPeso.AutoSize = True
        Me.lblPeso.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeso.Location = New System.Drawing.Point(160, 72)
        Me.lblPeso.Name = "lblPeso"
        Me.lblPeso.Size = New System.Drawing.Size(42, 15)
        Me.lblPeso.TabIndex = 61
        Me.lblPeso.Text = "Peso:"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(503, 265)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(441, 15)
        Me.lbl8.TabIndex = 70
        Me.lbl8.Text = "Serviço militar/patente alcançada/atitudes por ter prestado..."
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(503, 185)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(441, 15)
        Me.lbl7.TabIndex = 69
        Me.lbl7.Text = "Se não cursou faculdade: é sensível a isso? Que fez em vez?..."
        '
        'lblAltura
        '
        Me.lblAltura.AutoSize = True
        Me.lblAltura.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltura.Location = New System.Drawing.Point(23, 72)
        Me.lblAltura.Name = "lblAltura"
        Me.lblAltura.Size = New System.Drawing.Size(56, 15)
        Me.lblAltura.TabIndex = 59
        Me.lblAltura.Text = "Altura:"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(503, 101)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(469, 15)
        Me.lbl6.TabIndex = 68
        Me.lbl6.Text = "Nível escolar: Diplomas/Títulos recebidos/cursos de pós-graduação:"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(11, 265)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(406, 15)
        Me.lbl5.TabIndex = 67
        Me.lbl5.Text = "Símbolos de status no escritório/Cargos anteriores/datas:"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(11, 183)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(287, 30)
        Me.lbl4.TabIndex = 66
        Me.lbl4.Text = "Associação estudantil e desportos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atividades estudanti" &
    "s extracurriculares:"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(11, 102)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(329, 15)
        Me.lbl3.TabIndex = 64
        Me.lbl3.Text = "Características/condições físicas/handicap... "
        '
        'eDataFormatura
        '
        Me.eDataFormatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.eDataFormatura.AutoSize = True
        Me.eDataFormatura.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDataFormatura.Location = New System.Drawing.Point(760, 72)
        Me.eDataFormatura.Name = "eDataFormatura"
        Me.eDataFormatura.Size = New System.Drawing.Size(112, 15)
        Me.eDataFormatura.TabIndex = 65
        Me.eDataFormatura.Text = "Data formatura:"
        '
        'lblFaculdade
        '
        Me.lblFaculdade.AutoSize = True
        Me.lblFaculdade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaculdade.Location = New System.Drawing.Point(465, 16)
        Me.lblFaculdade.Name = "lblFaculdade"
        Me.lblFaculdade.Size = New System.Drawing.Size(56, 15)
        Me.lblFaculdade.TabIndex = 58
        Me.lblFaculdade.Text = "E-Mail:"
        '
        'lblLocalidade
        '
        Me.lblLocalidade.AutoSize = True
        Me.lblLocalidade.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidade.Location = New System.Drawing.Point(472, 72)
        Me.lblLocalidade.Name = "lblLocalidade"
        Me.lblLocalidade.Size = New System.Drawing.Size(49, 15)
        Me.lblLocalidade.TabIndex = 55
        Me.lblLocalidade.Text = "Local:"
        '
        'lblNivelEscolar
        '
        Me.lblNivelEscolar.AutoSize = True
        Me.lblNivelEscolar.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNivelEscolar.Location = New System.Drawing.Point(465, 44)
        Me.lblNivelEscolar.Name = "lblNivelEscolar"
        Me.lblNivelEscolar.Size = New System.Drawing.Size(56, 15)
        Me.lblNivelEscolar.TabIndex = 63
        Me.lblNivelEscolar.Text = "'Site':"
        '
        'lblNascimento
        '
        Me.lblNascimento.AutoSize = True
        Me.lblNascimento.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNascimento.Location = New System.Drawing.Point(277, 72)
        Me.lblNascimento.Name = "lblNascimento"
        Me.lblNascimento.Size = New System.Drawing.Size(84, 15)
        Me.lblNascimento.TabIndex = 54
        Me.lblNascimento.Text = "Nascimento:"
        '
        't0
        '
        Me.t0.Controls.Add(Me.bT0Mail)
        Me.t0.Controls.Add(Me.TabControl2)
        Me.t0.Controls.Add(Me.Label4)
        Me.t0.Controls.Add(Me.Label3)
        Me.t0.Controls.Add(Me.bT0Site)
        Me.t0.Controls.Add(Me.t0Descricao)
        Me.t0.Controls.Add(Me.Rtf1)
        Me.t0.Controls.Add(Me.t0Site)
        Me.t0.Controls.Add(Me.t0Morada)
        Me.t0.Controls.Add(Me.t0Mail)
        Me.t0.Controls.Add(Me.t0Pais)
        Me.t0.Controls.Add(Me.t0Cidade)
        Me.t0.Controls.Add(Me.lbEmpresaSite)
        Me.t0.Controls.Add(Me.GroupTelef)
        Me.t0.Controls.Add(Me.lbl1)
        Me.t0.Controls.Add(Me.lblReside)
        Me.t0.Controls.Add(Me.lblRegiaoPais)
        Me.t0.Controls.Add(Me.lblCidade)
        Me.t0.Location = New System.Drawing.Point(4, 27)
        Me.t0.Name = "t0"
        Me.t0.Padding = New System.Windows.Forms.Padding(3)
        Me.t0.Size = New System.Drawing.Size(996, 340)
        Me.t0.TabIndex = 0
        Me.t0.Text = "Da Empresa"
        Me.t0.UseVisualStyleBackColor = True
        '
        'bT0Mail
        '
        Me.bT0Mail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT0Mail.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bT0Mail.Image = CType(resources.GetObject("bT0Mail.Image"), System.Drawing.Image)
        Me.bT0Mail.Location = New System.Drawing.Point(324, 177)
        Me.bT0Mail.Name = "bT0Mail"
        Me.bT0Mail.Size = New System.Drawing.Size(25, 25)
        Me.bT0Mail.TabIndex = 6
        Me.bT0Mail.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(364, 12)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(621, 317)
        Me.TabControl2.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbl2)
        Me.TabPage3.Controls.Add(Me.Rtf2)
        Me.TabPage3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(613, 289)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Empresa Atual  "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lbl2
        '
        Me.lbl2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(8, 9)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(246, 78)
        Me.lbl2.TabIndex = 134
        Me.lbl2.Text = "Financeiro: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " - Saúde Financeira  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " &
    "- Informações Contabilísticas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " - Relatório Concorrência " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " - Serviço de Inv" &
    "estigação "
        '
        'Rtf2
        '
        Me.Rtf2.AcceptsTab = True
        Me.Rtf2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rtf2.ContextMenuStrip = Me.mnuContext
        Me.Rtf2.Font = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtf2.Location = New System.Drawing.Point(11, 90)
        Me.Rtf2.Name = "Rtf2"
        Me.Rtf2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        CharStyle47.Bold = False
        CharStyle47.Italic = False
        CharStyle47.Link = False
        CharStyle47.Strikeout = False
        CharStyle47.Underline = False
        Me.Rtf2.SelectionCharStyle = CharStyle47
        Me.Rtf2.SelectionFont2 = New System.Drawing.Font("Consolas", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        ParaLineSpacing183.ExactSpacing = 0
        ParaLineSpacing183.SpacingStyle = caSharp.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.OneAndHalf
        Me.Rtf2.SelectionLineSpacing = ParaLineSpacing183
        ParaListStyle90.BulletCharCode = CType(0, Short)
        ParaListStyle90.NumberingStart = CType(0, Short)
        ParaListStyle90.Style = caSharp.ExtendedRichTextBox.ParaListStyle.ListStyle.Simple
        ParaListStyle90.Type = caSharp.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Rtf2.SelectionListType = ParaListStyle90
        Me.Rtf2.SelectionOffsetType = caSharp.ExtendedRichTextBox.OffsetType.Right
        Me.Rtf2.SelectionSpaceAfter = 0
        Me.Rtf2.SelectionSpaceBefore = 0
        Me.Rtf2.Size = New System.Drawing.Size(589, 186)
        Me.Rtf2.TabIndex = 0
        Me.Rtf2.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.picCli)
        Me.TabPage4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(613, 287)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "LogoTipo"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'picCli
        '
        Me.picCli.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.picCli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCli.ContextMenuStrip = Me.mnuContextPics
        Me.picCli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCli.ErrorImage = Nothing
        Me.picCli.InitialImage = Nothing
        Me.picCli.Location = New System.Drawing.Point(3, 3)
        Me.picCli.Name = "picCli"
        Me.picCli.Size = New System.Drawing.Size(607, 281)
        Me.picCli.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCli.TabIndex = 128
        Me.picCli.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "eMail:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 15)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Descrição:"
        '
        'bT0Site
        '
        Me.bT0Site.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bT0Site.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bT0Site.Image = CType(resources.GetObject("bT0Site.Image"), System.Drawing.Image)
    End Sub

End Class
