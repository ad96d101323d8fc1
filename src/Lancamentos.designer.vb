<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lancamentos
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lancamentos))
        Me.TxtDescricao = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblSequencia = New System.Windows.Forms.Label
        Me.LblSeq = New System.Windows.Forms.Label
        Me.TxtDataVenc = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblNome = New System.Windows.Forms.Label
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.TxtCodigo = New System.Windows.Forms.TextBox
        Me.LblTitulo = New System.Windows.Forms.Label
        Me.LblValor = New System.Windows.Forms.Label
        Me.GrdLst = New System.Windows.Forms.ListView
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnLocalizar = New System.Windows.Forms.PictureBox
        Me.BtnProdutos = New System.Windows.Forms.PictureBox
        Me.BtnSair = New System.Windows.Forms.Button
        Me.BtnExcluir = New System.Windows.Forms.Button
        Me.BtnSalvar = New System.Windows.Forms.Button
        Me.BtnIncluir = New System.Windows.Forms.Button
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.BtnNovo = New System.Windows.Forms.Button
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BarraDir = New System.Windows.Forms.PictureBox
        Me.BarraCen = New System.Windows.Forms.PictureBox
        Me.BarraEsq = New System.Windows.Forms.PictureBox
        Me.PicLancamentos = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtQuantidade = New ConfiaForm.NumberBox
        Me.TxtValor = New ConfiaForm.NumberBox
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDescricao
        '
        Me.TxtDescricao.AcceptsReturn = True
        Me.TxtDescricao.AcceptsTab = True
        Me.TxtDescricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescricao.Location = New System.Drawing.Point(148, 231)
        Me.TxtDescricao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDescricao.MaxLength = 100
        Me.TxtDescricao.Name = "TxtDescricao"
        Me.TxtDescricao.Size = New System.Drawing.Size(651, 22)
        Me.TxtDescricao.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(145, 211)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 16)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Descrição do produto ou serviço"
        '
        'LblSequencia
        '
        Me.LblSequencia.AutoSize = True
        Me.LblSequencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblSequencia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSequencia.ForeColor = System.Drawing.Color.White
        Me.LblSequencia.Location = New System.Drawing.Point(440, 175)
        Me.LblSequencia.Name = "LblSequencia"
        Me.LblSequencia.Size = New System.Drawing.Size(0, 18)
        Me.LblSequencia.TabIndex = 98
        Me.LblSequencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSeq
        '
        Me.LblSeq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeq.Location = New System.Drawing.Point(414, 144)
        Me.LblSeq.Name = "LblSeq"
        Me.LblSeq.Size = New System.Drawing.Size(94, 26)
        Me.LblSeq.TabIndex = 97
        Me.LblSeq.Text = "Sequência"
        Me.LblSeq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDataVenc
        '
        Me.TxtDataVenc.Location = New System.Drawing.Point(180, 177)
        Me.TxtDataVenc.Name = "TxtDataVenc"
        Me.TxtDataVenc.Size = New System.Drawing.Size(211, 20)
        Me.TxtDataVenc.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(177, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 16)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "Data de vencimento"
        '
        'LblNome
        '
        Me.LblNome.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblNome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNome.ForeColor = System.Drawing.Color.White
        Me.LblNome.Location = New System.Drawing.Point(185, 105)
        Me.LblNome.Name = "LblNome"
        Me.LblNome.Size = New System.Drawing.Size(466, 18)
        Me.LblNome.TabIndex = 82
        Me.LblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodigo
        '
        Me.LblCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.Location = New System.Drawing.Point(16, 83)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(108, 16)
        Me.LblCodigo.TabIndex = 78
        Me.LblCodigo.Text = "Código do cliente"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = True
        Me.TxtCodigo.AcceptsTab = True
        Me.TxtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCodigo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(16, 103)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(102, 23)
        Me.TxtCodigo.TabIndex = 0
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(81, 30)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(137, 24)
        Me.LblTitulo.TabIndex = 76
        Me.LblTitulo.Text = "Lançamentos"
        '
        'LblValor
        '
        Me.LblValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValor.Location = New System.Drawing.Point(16, 256)
        Me.LblValor.Name = "LblValor"
        Me.LblValor.Size = New System.Drawing.Size(72, 16)
        Me.LblValor.TabIndex = 101
        Me.LblValor.Text = "Valor R$"
        '
        'GrdLst
        '
        Me.GrdLst.AllowColumnReorder = True
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.LabelEdit = True
        Me.GrdLst.Location = New System.Drawing.Point(16, 309)
        Me.GrdLst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(783, 199)
        Me.GrdLst.TabIndex = 9
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 700
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        '
        'BtnLocalizar
        '
        Me.BtnLocalizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLocalizar.Image = CType(resources.GetObject("BtnLocalizar.Image"), System.Drawing.Image)
        Me.BtnLocalizar.Location = New System.Drawing.Point(123, 97)
        Me.BtnLocalizar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnLocalizar.Name = "BtnLocalizar"
        Me.BtnLocalizar.Size = New System.Drawing.Size(49, 36)
        Me.BtnLocalizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BtnLocalizar.TabIndex = 90
        Me.BtnLocalizar.TabStop = False
        Me.ToolTip.SetToolTip(Me.BtnLocalizar, "Localizar cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'BtnProdutos
        '
        Me.BtnProdutos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnProdutos.Image = CType(resources.GetObject("BtnProdutos.Image"), System.Drawing.Image)
        Me.BtnProdutos.Location = New System.Drawing.Point(342, 207)
        Me.BtnProdutos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnProdutos.Name = "BtnProdutos"
        Me.BtnProdutos.Size = New System.Drawing.Size(20, 20)
        Me.BtnProdutos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BtnProdutos.TabIndex = 102
        Me.BtnProdutos.TabStop = False
        Me.ToolTip.SetToolTip(Me.BtnProdutos, "Localizar produto (F1)")
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Image = CType(resources.GetObject("BtnSair.Image"), System.Drawing.Image)
        Me.BtnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSair.Location = New System.Drawing.Point(690, 267)
        Me.BtnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 8
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'BtnExcluir
        '
        Me.BtnExcluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcluir.Image = CType(resources.GetObject("BtnExcluir.Image"), System.Drawing.Image)
        Me.BtnExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExcluir.Location = New System.Drawing.Point(442, 267)
        Me.BtnExcluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExcluir.Name = "BtnExcluir"
        Me.BtnExcluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnExcluir.TabIndex = 7
        Me.BtnExcluir.Text = "Excluir"
        Me.BtnExcluir.UseVisualStyleBackColor = True
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Image = CType(resources.GetObject("BtnSalvar.Image"), System.Drawing.Image)
        Me.BtnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalvar.Location = New System.Drawing.Point(324, 267)
        Me.BtnSalvar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(109, 34)
        Me.BtnSalvar.TabIndex = 6
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'BtnIncluir
        '
        Me.BtnIncluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncluir.Image = CType(resources.GetObject("BtnIncluir.Image"), System.Drawing.Image)
        Me.BtnIncluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIncluir.Location = New System.Drawing.Point(206, 267)
        Me.BtnIncluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnIncluir.Name = "BtnIncluir"
        Me.BtnIncluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnIncluir.TabIndex = 5
        Me.BtnIncluir.Text = "Incluir"
        Me.BtnIncluir.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(491, 169)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 39)
        Me.PictureBox8.TabIndex = 96
        Me.PictureBox8.TabStop = False
        '
        'BtnNovo
        '
        Me.BtnNovo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNovo.Image = CType(resources.GetObject("BtnNovo.Image"), System.Drawing.Image)
        Me.BtnNovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNovo.Location = New System.Drawing.Point(16, 152)
        Me.BtnNovo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNovo.Name = "BtnNovo"
        Me.BtnNovo.Size = New System.Drawing.Size(132, 45)
        Me.BtnNovo.TabIndex = 1
        Me.BtnNovo.Text = "Novo"
        Me.BtnNovo.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(591, 100)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(55, 39)
        Me.PictureBox7.TabIndex = 89
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(535, 100)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox6.TabIndex = 88
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(479, 100)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox5.TabIndex = 87
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(421, 100)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox4.TabIndex = 86
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(363, 100)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox3.TabIndex = 85
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(306, 100)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox2.TabIndex = 84
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(250, 100)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox1.TabIndex = 83
        Me.PictureBox1.TabStop = False
        '
        'BarraDir
        '
        Me.BarraDir.Image = CType(resources.GetObject("BarraDir.Image"), System.Drawing.Image)
        Me.BarraDir.Location = New System.Drawing.Point(642, 100)
        Me.BarraDir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraDir.Name = "BarraDir"
        Me.BarraDir.Size = New System.Drawing.Size(16, 39)
        Me.BarraDir.TabIndex = 81
        Me.BarraDir.TabStop = False
        '
        'BarraCen
        '
        Me.BarraCen.Image = CType(resources.GetObject("BarraCen.Image"), System.Drawing.Image)
        Me.BarraCen.Location = New System.Drawing.Point(194, 100)
        Me.BarraCen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraCen.Name = "BarraCen"
        Me.BarraCen.Size = New System.Drawing.Size(77, 39)
        Me.BarraCen.TabIndex = 80
        Me.BarraCen.TabStop = False
        '
        'BarraEsq
        '
        Me.BarraEsq.Image = CType(resources.GetObject("BarraEsq.Image"), System.Drawing.Image)
        Me.BarraEsq.Location = New System.Drawing.Point(180, 100)
        Me.BarraEsq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraEsq.Name = "BarraEsq"
        Me.BarraEsq.Size = New System.Drawing.Size(16, 39)
        Me.BarraEsq.TabIndex = 79
        Me.BarraEsq.TabStop = False
        '
        'PicLancamentos
        '
        Me.PicLancamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLancamentos.Image = My.Resources.Resources.Confia02
        Me.PicLancamentos.Location = New System.Drawing.Point(16, 15)
        Me.PicLancamentos.Name = "PicLancamentos"
        Me.PicLancamentos.Size = New System.Drawing.Size(70, 55)
        Me.PicLancamentos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLancamentos.TabIndex = 75
        Me.PicLancamentos.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(431, 169)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(77, 39)
        Me.PictureBox9.TabIndex = 95
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(417, 169)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 39)
        Me.PictureBox10.TabIndex = 94
        Me.PictureBox10.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Quantidade"
        '
        'TxtQuantidade
        '
        Me.TxtQuantidade.Location = New System.Drawing.Point(16, 231)
        Me.TxtQuantidade.Name = "TxtQuantidade"
        Me.TxtQuantidade.Size = New System.Drawing.Size(126, 22)
        Me.TxtQuantidade.TabIndex = 3
        Me.TxtQuantidade.Valor = 1
        '
        'TxtValor
        '
        Me.TxtValor.Location = New System.Drawing.Point(16, 275)
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.Size = New System.Drawing.Size(162, 24)
        Me.TxtValor.TabIndex = 4
        Me.TxtValor.Valor = 0
        '
        'Lancamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(816, 521)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtQuantidade)
        Me.Controls.Add(Me.BtnProdutos)
        Me.Controls.Add(Me.GrdLst)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnExcluir)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.BtnIncluir)
        Me.Controls.Add(Me.LblValor)
        Me.Controls.Add(Me.TxtValor)
        Me.Controls.Add(Me.TxtDescricao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblSequencia)
        Me.Controls.Add(Me.LblSeq)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.TxtDataVenc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnNovo)
        Me.Controls.Add(Me.BtnLocalizar)
        Me.Controls.Add(Me.LblNome)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BarraDir)
        Me.Controls.Add(Me.BarraCen)
        Me.Controls.Add(Me.BarraEsq)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.PicLancamentos)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.KeyPreview = True
        Me.Name = "Lancamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lancamentos"
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblSequencia As System.Windows.Forms.Label
    Friend WithEvents LblSeq As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtDataVenc As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNovo As System.Windows.Forms.Button
    Friend WithEvents BtnLocalizar As System.Windows.Forms.PictureBox
    Friend WithEvents LblNome As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BarraDir As System.Windows.Forms.PictureBox
    Friend WithEvents BarraCen As System.Windows.Forms.PictureBox
    Friend WithEvents BarraEsq As System.Windows.Forms.PictureBox
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents PicLancamentos As System.Windows.Forms.PictureBox
    Friend WithEvents TxtValor As NumberBox
    Friend WithEvents LblValor As System.Windows.Forms.Label
    Friend WithEvents BtnSair As System.Windows.Forms.Button
    Friend WithEvents BtnExcluir As System.Windows.Forms.Button
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents BtnIncluir As System.Windows.Forms.Button
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents BtnProdutos As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtQuantidade As NumberBox
End Class
