<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Configuracoes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuracoes))
        Me.PicConfig = New System.Windows.Forms.PictureBox()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnSalvar = New System.Windows.Forms.Button()
        Me.GroupCor = New System.Windows.Forms.GroupBox()
        Me.BtnRedefinir = New System.Windows.Forms.Button()
        Me.BtnSelCor = New System.Windows.Forms.Button()
        Me.LblCor = New System.Windows.Forms.Label()
        Me.PicCor = New System.Windows.Forms.PictureBox()
        Me.LblImpRel = New System.Windows.Forms.Label()
        Me.TxtImpRel = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtTipoImp = New System.Windows.Forms.ComboBox()
        CType(Me.PicConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCor.SuspendLayout()
        CType(Me.PicCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicConfig
        '
        Me.PicConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicConfig.Image = Global.ConfiaForm.My.Resources.Resources.Confia09
        Me.PicConfig.Location = New System.Drawing.Point(23, 20)
        Me.PicConfig.Name = "PicConfig"
        Me.PicConfig.Size = New System.Drawing.Size(43, 40)
        Me.PicConfig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicConfig.TabIndex = 44
        Me.PicConfig.TabStop = False
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(69, 31)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(212, 24)
        Me.LblTitulo.TabIndex = 45
        Me.LblTitulo.Text = "Configurações gerais"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.Image = CType(resources.GetObject("BtnCancelar.Image"), System.Drawing.Image)
        Me.BtnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancelar.Location = New System.Drawing.Point(331, 308)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(138, 34)
        Me.BtnCancelar.TabIndex = 5
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Image = CType(resources.GetObject("BtnSalvar.Image"), System.Drawing.Image)
        Me.BtnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalvar.Location = New System.Drawing.Point(89, 308)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(138, 34)
        Me.BtnSalvar.TabIndex = 4
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'GroupCor
        '
        Me.GroupCor.Controls.Add(Me.BtnRedefinir)
        Me.GroupCor.Controls.Add(Me.BtnSelCor)
        Me.GroupCor.Controls.Add(Me.LblCor)
        Me.GroupCor.Controls.Add(Me.PicCor)
        Me.GroupCor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCor.Location = New System.Drawing.Point(74, 192)
        Me.GroupCor.Name = "GroupCor"
        Me.GroupCor.Size = New System.Drawing.Size(352, 85)
        Me.GroupCor.TabIndex = 50
        Me.GroupCor.TabStop = False
        Me.GroupCor.Text = "Cor de fundo das janelas"
        '
        'BtnRedefinir
        '
        Me.BtnRedefinir.Location = New System.Drawing.Point(228, 34)
        Me.BtnRedefinir.Name = "BtnRedefinir"
        Me.BtnRedefinir.Size = New System.Drawing.Size(104, 27)
        Me.BtnRedefinir.TabIndex = 3
        Me.BtnRedefinir.Text = "Redefinir"
        Me.BtnRedefinir.UseVisualStyleBackColor = True
        '
        'BtnSelCor
        '
        Me.BtnSelCor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelCor.Location = New System.Drawing.Point(162, 30)
        Me.BtnSelCor.Name = "BtnSelCor"
        Me.BtnSelCor.Size = New System.Drawing.Size(50, 32)
        Me.BtnSelCor.TabIndex = 2
        Me.BtnSelCor.Text = "..."
        Me.BtnSelCor.UseVisualStyleBackColor = True
        '
        'LblCor
        '
        Me.LblCor.AutoSize = True
        Me.LblCor.Location = New System.Drawing.Point(63, 37)
        Me.LblCor.Name = "LblCor"
        Me.LblCor.Size = New System.Drawing.Size(81, 16)
        Me.LblCor.TabIndex = 1
        Me.LblCor.Text = "Cor de fundo"
        '
        'PicCor
        '
        Me.PicCor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicCor.Location = New System.Drawing.Point(15, 30)
        Me.PicCor.Name = "PicCor"
        Me.PicCor.Size = New System.Drawing.Size(37, 32)
        Me.PicCor.TabIndex = 0
        Me.PicCor.TabStop = False
        '
        'LblImpRel
        '
        Me.LblImpRel.AutoSize = True
        Me.LblImpRel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpRel.Location = New System.Drawing.Point(71, 81)
        Me.LblImpRel.Name = "LblImpRel"
        Me.LblImpRel.Size = New System.Drawing.Size(198, 16)
        Me.LblImpRel.TabIndex = 49
        Me.LblImpRel.Text = "Definir impressora para relatórios"
        '
        'TxtImpRel
        '
        Me.TxtImpRel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TxtImpRel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpRel.FormattingEnabled = True
        Me.TxtImpRel.Location = New System.Drawing.Point(74, 100)
        Me.TxtImpRel.Name = "TxtImpRel"
        Me.TxtImpRel.Size = New System.Drawing.Size(438, 24)
        Me.TxtImpRel.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Tipo da impressora"
        '
        'TxtTipoImp
        '
        Me.TxtTipoImp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TxtTipoImp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoImp.FormattingEnabled = True
        Me.TxtTipoImp.Location = New System.Drawing.Point(74, 155)
        Me.TxtTipoImp.Name = "TxtTipoImp"
        Me.TxtTipoImp.Size = New System.Drawing.Size(287, 24)
        Me.TxtTipoImp.TabIndex = 1
        '
        'Configuracoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(557, 365)
        Me.Controls.Add(Me.TxtTipoImp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.GroupCor)
        Me.Controls.Add(Me.LblImpRel)
        Me.Controls.Add(Me.TxtImpRel)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.PicConfig)
        Me.KeyPreview = True
        Me.Name = "Configuracoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuracoes gerais"
        CType(Me.PicConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCor.ResumeLayout(False)
        Me.GroupCor.PerformLayout()
        CType(Me.PicCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicConfig As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents GroupCor As System.Windows.Forms.GroupBox
    Friend WithEvents BtnRedefinir As System.Windows.Forms.Button
    Friend WithEvents BtnSelCor As System.Windows.Forms.Button
    Friend WithEvents LblCor As System.Windows.Forms.Label
    Friend WithEvents PicCor As System.Windows.Forms.PictureBox
    Friend WithEvents LblImpRel As System.Windows.Forms.Label
    Friend WithEvents TxtImpRel As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtTipoImp As System.Windows.Forms.ComboBox
End Class
