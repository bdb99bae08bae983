<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfgImageInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cfgImageInfo))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblImageCreatedOn = New System.Windows.Forms.Label()
        Me.lblImageSize = New System.Windows.Forms.Label()
        Me.lblImageDimension = New System.Windows.Forms.Label()
        Me.lblImageLocation = New System.Windows.Forms.Label()
        Me.lblImageExtension = New System.Windows.Forms.Label()
        Me.lblImageName = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(181, 197)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 27)
        Me.btnOK.TabIndex = 25
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblImageCreatedOn
        '
        Me.lblImageCreatedOn.AutoSize = True
        Me.lblImageCreatedOn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageCreatedOn.Location = New System.Drawing.Point(91, 148)
        Me.lblImageCreatedOn.Name = "lblImageCreatedOn"
        Me.lblImageCreatedOn.Size = New System.Drawing.Size(11, 13)
        Me.lblImageCreatedOn.TabIndex = 24
        Me.lblImageCreatedOn.Text = "-"
        '
        'lblImageSize
        '
        Me.lblImageSize.AutoSize = True
        Me.lblImageSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageSize.Location = New System.Drawing.Point(91, 122)
        Me.lblImageSize.Name = "lblImageSize"
        Me.lblImageSize.Size = New System.Drawing.Size(11, 13)
        Me.lblImageSize.TabIndex = 23
        Me.lblImageSize.Text = "-"
        '
        'lblImageDimension
        '
        Me.lblImageDimension.AutoSize = True
        Me.lblImageDimension.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageDimension.Location = New System.Drawing.Point(91, 96)
        Me.lblImageDimension.Name = "lblImageDimension"
        Me.lblImageDimension.Size = New System.Drawing.Size(11, 13)
        Me.lblImageDimension.TabIndex = 22
        Me.lblImageDimension.Text = "-"
        '
        'lblImageLocation
        '
        Me.lblImageLocation.AutoSize = True
        Me.lblImageLocation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageLocation.Location = New System.Drawing.Point(91, 70)
        Me.lblImageLocation.Name = "lblImageLocation"
        Me.lblImageLocation.Size = New System.Drawing.Size(11, 13)
        Me.lblImageLocation.TabIndex = 21
        Me.lblImageLocation.Text = "-"
        '
        'lblImageExtension
        '
        Me.lblImageExtension.AutoSize = True
        Me.lblImageExtension.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageExtension.Location = New System.Drawing.Point(91, 44)
        Me.lblImageExtension.Name = "lblImageExtension"
        Me.lblImageExtension.Size = New System.Drawing.Size(11, 13)
        Me.lblImageExtension.TabIndex = 20
        Me.lblImageExtension.Text = "-"
        '
        'lblImageName
        '
        Me.lblImageName.AutoSize = True
        Me.lblImageName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageName.Location = New System.Drawing.Point(91, 18)
        Me.lblImageName.Name = "lblImageName"
        Me.lblImageName.Size = New System.Drawing.Size(11, 13)
        Me.lblImageName.TabIndex = 19
        Me.lblImageName.Text = "-"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(26, 148)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(77, 15)
        Me.label6.TabIndex = 18
        Me.label6.Text = "Criada em:"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(40, 122)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(63, 15)
        Me.label5.TabIndex = 17
        Me.label5.Text = "Tamanho:"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(33, 96)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(70, 15)
        Me.label4.TabIndex = 16
        Me.label4.Text = "Dimensão:"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(12, 70)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(91, 15)
        Me.label3.TabIndex = 15
        Me.label3.Text = "Localização:"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(33, 44)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(70, 15)
        Me.label2.TabIndex = 14
        Me.label2.Text = "Extensão:"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(61, 18)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(42, 15)
        Me.label1.TabIndex = 13
        Me.label1.Text = "Nome:"
        '
        'cfgImageInfo
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(307, 236)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblImageCreatedOn)
        Me.Controls.Add(Me.lblImageSize)
        Me.Controls.Add(Me.lblImageDimension)
        Me.Controls.Add(Me.lblImageLocation)
        Me.Controls.Add(Me.lblImageExtension)
        Me.Controls.Add(Me.lblImageName)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cfgImageInfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informação da Imagem"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnOK As Button
    Private WithEvents lblImageCreatedOn As Label
    Private WithEvents lblImageSize As Label
    Private WithEvents lblImageDimension As Label
    Private WithEvents lblImageLocation As Label
    Private WithEvents lblImageExtension As Label
    Private WithEvents lblImageName As Label
    Private WithEvents label6 As Label
    Private WithEvents label5 As Label
    Private WithEvents label4 As Label
    Private WithEvents label3 As Label
    Private WithEvents label2 As Label
    Private WithEvents label1 As Label
End Class
