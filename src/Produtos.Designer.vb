<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Produtos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Produtos))
        Me.GrdLst = New System.Windows.Forms.ListView()
        Me.LblPrecoVenda = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblUnidade = New System.Windows.Forms.Label()
        Me.TxtUnidade = New System.Windows.Forms.ComboBox()
        Me.LblDescricao = New System.Windows.Forms.Label()
        Me.TxtDescricao = New System.Windows.Forms.TextBox()
        Me.LblSequencia = New System.Windows.Forms.Label()
        Me.LblSeq = New System.Windows.Forms.Label()
        Me.LblCodigo = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.BtnSair = New System.Windows.Forms.Button()
        Me.BtnIncluir = New System.Windows.Forms.Button()
        Me.BtnExcluir = New System.Windows.Forms.Button()
        Me.BtnSalvar = New System.Windows.Forms.Button()
        Me.BarraDir = New System.Windows.Forms.PictureBox()
        Me.BarraCen = New System.Windows.Forms.PictureBox()
        Me.BarraEsq = New System.Windows.Forms.PictureBox()
        Me.BtnLocalizar = New System.Windows.Forms.PictureBox()
        Me.BtnNovo = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtPrecoVenda = New ConfiaForm.NumberBox()
        Me.TxtPrecoCompra = New ConfiaForm.NumberBox()
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdLst
        '
        Me.GrdLst.AllowColumnReorder = True
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.LabelEdit = True
        Me.GrdLst.Location = New System.Drawing.Point(29, 331)
        Me.GrdLst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(835, 205)
        Me.GrdLst.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.GrdLst.TabIndex = 11
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'LblPrecoVenda
        '
        Me.LblPrecoVenda.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecoVenda.Location = New System.Drawing.Point(438, 209)
        Me.LblPrecoVenda.Name = "LblPrecoVenda"
        Me.LblPrecoVenda.Size = New System.Drawing.Size(197, 26)
        Me.LblPrecoVenda.TabIndex = 51
        Me.LblPrecoVenda.Text = "Preco de venda R$"
        Me.LblPrecoVenda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(205, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 26)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Preço de compra R$"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUnidade
        '
        Me.LblUnidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnidade.Location = New System.Drawing.Point(29, 208)
        Me.LblUnidade.Name = "LblUnidade"
        Me.LblUnidade.Size = New System.Drawing.Size(82, 26)
        Me.LblUnidade.TabIndex = 49
        Me.LblUnidade.Text = "Unidade"
        Me.LblUnidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUnidade
        '
        Me.TxtUnidade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TxtUnidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnidade.FormattingEnabled = True
        Me.TxtUnidade.Location = New System.Drawing.Point(32, 235)
        Me.TxtUnidade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtUnidade.Name = "TxtUnidade"
        Me.TxtUnidade.Size = New System.Drawing.Size(117, 26)
        Me.TxtUnidade.TabIndex = 4
        '
        'LblDescricao
        '
        Me.LblDescricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescricao.Location = New System.Drawing.Point(28, 140)
        Me.LblDescricao.Name = "LblDescricao"
        Me.LblDescricao.Size = New System.Drawing.Size(82, 26)
        Me.LblDescricao.TabIndex = 48
        Me.LblDescricao.Text = "Descrição"
        Me.LblDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescricao
        '
        Me.TxtDescricao.AcceptsReturn = True
        Me.TxtDescricao.AcceptsTab = True
        Me.TxtDescricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescricao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescricao.Location = New System.Drawing.Point(32, 170)
        Me.TxtDescricao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDescricao.MaxLength = 100
        Me.TxtDescricao.Name = "TxtDescricao"
        Me.TxtDescricao.Size = New System.Drawing.Size(831, 26)
        Me.TxtDescricao.TabIndex = 3
        '
        'LblSequencia
        '
        Me.LblSequencia.AutoSize = True
        Me.LblSequencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblSequencia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSequencia.ForeColor = System.Drawing.Color.White
        Me.LblSequencia.Location = New System.Drawing.Point(580, 98)
        Me.LblSequencia.Name = "LblSequencia"
        Me.LblSequencia.Size = New System.Drawing.Size(48, 18)
        Me.LblSequencia.TabIndex = 47
        Me.LblSequencia.Text = "00000"
        Me.LblSequencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSeq
        '
        Me.LblSeq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeq.Location = New System.Drawing.Point(554, 65)
        Me.LblSeq.Name = "LblSeq"
        Me.LblSeq.Size = New System.Drawing.Size(103, 26)
        Me.LblSeq.TabIndex = 46
        Me.LblSeq.Text = "Sequência"
        Me.LblSeq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCodigo
        '
        Me.LblCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.Location = New System.Drawing.Point(233, 70)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(128, 26)
        Me.LblCodigo.TabIndex = 37
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = True
        Me.TxtCodigo.AcceptsTab = True
        Me.TxtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCodigo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(233, 96)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(128, 26)
        Me.TxtCodigo.TabIndex = 1
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(116, 33)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(323, 24)
        Me.LblTitulo.TabIndex = 33
        Me.LblTitulo.Text = "Cadastro de Produtos e Serviços"
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Image = CType(resources.GetObject("BtnSair.Image"), System.Drawing.Image)
        Me.BtnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSair.Location = New System.Drawing.Point(703, 278)
        Me.BtnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(161, 34)
        Me.BtnSair.TabIndex = 10
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'BtnIncluir
        '
        Me.BtnIncluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncluir.Image = CType(resources.GetObject("BtnIncluir.Image"), System.Drawing.Image)
        Me.BtnIncluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIncluir.Location = New System.Drawing.Point(32, 278)
        Me.BtnIncluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnIncluir.Name = "BtnIncluir"
        Me.BtnIncluir.Size = New System.Drawing.Size(161, 34)
        Me.BtnIncluir.TabIndex = 7
        Me.BtnIncluir.Text = "Incluir"
        Me.BtnIncluir.UseVisualStyleBackColor = True
        '
        'BtnExcluir
        '
        Me.BtnExcluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcluir.Image = CType(resources.GetObject("BtnExcluir.Image"), System.Drawing.Image)
        Me.BtnExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExcluir.Location = New System.Drawing.Point(417, 278)
        Me.BtnExcluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExcluir.Name = "BtnExcluir"
        Me.BtnExcluir.Size = New System.Drawing.Size(161, 34)
        Me.BtnExcluir.TabIndex = 9
        Me.BtnExcluir.Text = "Excluir"
        Me.BtnExcluir.UseVisualStyleBackColor = True
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Image = CType(resources.GetObject("BtnSalvar.Image"), System.Drawing.Image)
        Me.BtnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalvar.Location = New System.Drawing.Point(224, 278)
        Me.BtnSalvar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(161, 34)
        Me.BtnSalvar.TabIndex = 8
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'BarraDir
        '
        Me.BarraDir.Image = CType(resources.GetObject("BarraDir.Image"), System.Drawing.Image)
        Me.BarraDir.Location = New System.Drawing.Point(631, 92)
        Me.BarraDir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraDir.Name = "BarraDir"
        Me.BarraDir.Size = New System.Drawing.Size(16, 39)
        Me.BarraDir.TabIndex = 45
        Me.BarraDir.TabStop = False
        '
        'BarraCen
        '
        Me.BarraCen.Image = CType(resources.GetObject("BarraCen.Image"), System.Drawing.Image)
        Me.BarraCen.Location = New System.Drawing.Point(571, 92)
        Me.BarraCen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraCen.Name = "BarraCen"
        Me.BarraCen.Size = New System.Drawing.Size(77, 39)
        Me.BarraCen.TabIndex = 44
        Me.BarraCen.TabStop = False
        '
        'BarraEsq
        '
        Me.BarraEsq.Image = CType(resources.GetObject("BarraEsq.Image"), System.Drawing.Image)
        Me.BarraEsq.Location = New System.Drawing.Point(557, 92)
        Me.BarraEsq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraEsq.Name = "BarraEsq"
        Me.BarraEsq.Size = New System.Drawing.Size(16, 39)
        Me.BarraEsq.TabIndex = 43
        Me.BarraEsq.TabStop = False
        '
        'BtnLocalizar
        '
        Me.BtnLocalizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLocalizar.Image = CType(resources.GetObject("BtnLocalizar.Image"), System.Drawing.Image)
        Me.BtnLocalizar.Location = New System.Drawing.Point(170, 92)
        Me.BtnLocalizar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnLocalizar.Name = "BtnLocalizar"
        Me.BtnLocalizar.Size = New System.Drawing.Size(49, 36)
        Me.BtnLocalizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BtnLocalizar.TabIndex = 36
        Me.BtnLocalizar.TabStop = False
        '
        'BtnNovo
        '
        Me.BtnNovo.Image = CType(resources.GetObject("BtnNovo.Image"), System.Drawing.Image)
        Me.BtnNovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNovo.Location = New System.Drawing.Point(29, 86)
        Me.BtnNovo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNovo.Name = "BtnNovo"
        Me.BtnNovo.Size = New System.Drawing.Size(132, 45)
        Me.BtnNovo.TabIndex = 0
        Me.BtnNovo.Text = "Novo"
        Me.BtnNovo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(29, 21)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(92, 46)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'TxtPrecoVenda
        '
        Me.TxtPrecoVenda.Location = New System.Drawing.Point(449, 237)
        Me.TxtPrecoVenda.Name = "TxtPrecoVenda"
        Me.TxtPrecoVenda.Size = New System.Drawing.Size(177, 24)
        Me.TxtPrecoVenda.TabIndex = 6
        Me.TxtPrecoVenda.Valor = 0.0R
        '
        'TxtPrecoCompra
        '
        Me.TxtPrecoCompra.Location = New System.Drawing.Point(214, 236)
        Me.TxtPrecoCompra.Name = "TxtPrecoCompra"
        Me.TxtPrecoCompra.Size = New System.Drawing.Size(177, 24)
        Me.TxtPrecoCompra.TabIndex = 5
        Me.TxtPrecoCompra.Valor = 0.0R
        '
        'Produtos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(881, 547)
        Me.Controls.Add(Me.TxtPrecoVenda)
        Me.Controls.Add(Me.TxtPrecoCompra)
        Me.Controls.Add(Me.GrdLst)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnIncluir)
        Me.Controls.Add(Me.BtnExcluir)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.LblPrecoVenda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblUnidade)
        Me.Controls.Add(Me.TxtUnidade)
        Me.Controls.Add(Me.LblDescricao)
        Me.Controls.Add(Me.TxtDescricao)
        Me.Controls.Add(Me.LblSequencia)
        Me.Controls.Add(Me.LblSeq)
        Me.Controls.Add(Me.BarraDir)
        Me.Controls.Add(Me.BarraCen)
        Me.Controls.Add(Me.BarraEsq)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.BtnLocalizar)
        Me.Controls.Add(Me.BtnNovo)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.PictureBox1)
        Me.KeyPreview = True
        Me.Name = "Produtos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confia - Controle de Fiados"
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
    Friend WithEvents BtnSair As System.Windows.Forms.Button
    Friend WithEvents BtnIncluir As System.Windows.Forms.Button
    Friend WithEvents BtnExcluir As System.Windows.Forms.Button
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents LblPrecoVenda As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblUnidade As System.Windows.Forms.Label
    Friend WithEvents TxtUnidade As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescricao As System.Windows.Forms.Label
    Friend WithEvents TxtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents LblSequencia As System.Windows.Forms.Label
    Friend WithEvents LblSeq As System.Windows.Forms.Label
    Friend WithEvents BarraDir As System.Windows.Forms.PictureBox
    Friend WithEvents BarraCen As System.Windows.Forms.PictureBox
    Friend WithEvents BarraEsq As System.Windows.Forms.PictureBox
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents BtnLocalizar As System.Windows.Forms.PictureBox
    Friend WithEvents BtnNovo As System.Windows.Forms.Button
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtPrecoCompra As NumberBox
    Friend WithEvents TxtPrecoVenda As NumberBox
End Class
