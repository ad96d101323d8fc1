<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Clientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Clientes))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnLocalizar = New System.Windows.Forms.PictureBox()
        Me.LblSequencia = New System.Windows.Forms.Label()
        Me.LblSeq = New System.Windows.Forms.Label()
        Me.BarraDir = New System.Windows.Forms.PictureBox()
        Me.BarraCen = New System.Windows.Forms.PictureBox()
        Me.BarraEsq = New System.Windows.Forms.PictureBox()
        Me.GrdLst = New System.Windows.Forms.ListView()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.TxtContato = New System.Windows.Forms.TextBox()
        Me.LblContato = New System.Windows.Forms.Label()
        Me.TxtFone = New System.Windows.Forms.TextBox()
        Me.LblFone = New System.Windows.Forms.Label()
        Me.TxtInscricao = New System.Windows.Forms.TextBox()
        Me.LblInscricao = New System.Windows.Forms.Label()
        Me.TxtCPF = New System.Windows.Forms.TextBox()
        Me.LblCPF = New System.Windows.Forms.Label()
        Me.TxtCEP = New System.Windows.Forms.TextBox()
        Me.LblCEP = New System.Windows.Forms.Label()
        Me.TxtUF = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCidade = New System.Windows.Forms.TextBox()
        Me.LblCidade = New System.Windows.Forms.Label()
        Me.TxtBairro = New System.Windows.Forms.TextBox()
        Me.LblBairro = New System.Windows.Forms.Label()
        Me.TxtEndereco = New System.Windows.Forms.TextBox()
        Me.Endereco = New System.Windows.Forms.Label()
        Me.TxtSexo = New System.Windows.Forms.ComboBox()
        Me.LblSexo = New System.Windows.Forms.Label()
        Me.TxtNome = New System.Windows.Forms.TextBox()
        Me.LblNome = New System.Windows.Forms.Label()
        Me.GrpPessoa = New System.Windows.Forms.GroupBox()
        Me.OptJuridica = New System.Windows.Forms.RadioButton()
        Me.OptFisica = New System.Windows.Forms.RadioButton()
        Me.LblCodigo = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.BtnNovo = New System.Windows.Forms.Button()
        Me.PicCadCli = New System.Windows.Forms.PictureBox()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.TxtInfo = New System.Windows.Forms.TextBox()
        Me.BtnSair = New System.Windows.Forms.Button()
        Me.BtnExcluir = New System.Windows.Forms.Button()
        Me.BtnSalvar = New System.Windows.Forms.Button()
        Me.BtnIncluir = New System.Windows.Forms.Button()
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPessoa.SuspendLayout()
        CType(Me.PicCadCli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 700
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'BtnLocalizar
        '
        Me.BtnLocalizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLocalizar.Image = CType(resources.GetObject("BtnLocalizar.Image"), System.Drawing.Image)
        Me.BtnLocalizar.Location = New System.Drawing.Point(153, 97)
        Me.BtnLocalizar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnLocalizar.Name = "BtnLocalizar"
        Me.BtnLocalizar.Size = New System.Drawing.Size(49, 36)
        Me.BtnLocalizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BtnLocalizar.TabIndex = 68
        Me.BtnLocalizar.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BtnLocalizar, "Localizar cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblSequencia
        '
        Me.LblSequencia.AutoSize = True
        Me.LblSequencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblSequencia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSequencia.ForeColor = System.Drawing.Color.White
        Me.LblSequencia.Location = New System.Drawing.Point(659, 73)
        Me.LblSequencia.Name = "LblSequencia"
        Me.LblSequencia.Size = New System.Drawing.Size(48, 18)
        Me.LblSequencia.TabIndex = 88
        Me.LblSequencia.Text = "00000"
        Me.LblSequencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSeq
        '
        Me.LblSeq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeq.Location = New System.Drawing.Point(633, 40)
        Me.LblSeq.Name = "LblSeq"
        Me.LblSeq.Size = New System.Drawing.Size(103, 26)
        Me.LblSeq.TabIndex = 87
        Me.LblSeq.Text = "Sequência"
        Me.LblSeq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BarraDir
        '
        Me.BarraDir.Image = CType(resources.GetObject("BarraDir.Image"), System.Drawing.Image)
        Me.BarraDir.Location = New System.Drawing.Point(710, 67)
        Me.BarraDir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraDir.Name = "BarraDir"
        Me.BarraDir.Size = New System.Drawing.Size(16, 39)
        Me.BarraDir.TabIndex = 86
        Me.BarraDir.TabStop = False
        '
        'BarraCen
        '
        Me.BarraCen.Image = CType(resources.GetObject("BarraCen.Image"), System.Drawing.Image)
        Me.BarraCen.Location = New System.Drawing.Point(650, 67)
        Me.BarraCen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraCen.Name = "BarraCen"
        Me.BarraCen.Size = New System.Drawing.Size(77, 39)
        Me.BarraCen.TabIndex = 85
        Me.BarraCen.TabStop = False
        '
        'BarraEsq
        '
        Me.BarraEsq.Image = CType(resources.GetObject("BarraEsq.Image"), System.Drawing.Image)
        Me.BarraEsq.Location = New System.Drawing.Point(636, 67)
        Me.BarraEsq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarraEsq.Name = "BarraEsq"
        Me.BarraEsq.Size = New System.Drawing.Size(16, 39)
        Me.BarraEsq.TabIndex = 84
        Me.BarraEsq.TabStop = False
        '
        'GrdLst
        '
        Me.GrdLst.AllowColumnReorder = True
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.LabelEdit = True
        Me.GrdLst.Location = New System.Drawing.Point(15, 288)
        Me.GrdLst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(459, 133)
        Me.GrdLst.TabIndex = 83
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'LblInfo
        '
        Me.LblInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(480, 283)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(97, 16)
        Me.LblInfo.TabIndex = 82
        Me.LblInfo.Text = "Observações"
        '
        'TxtContato
        '
        Me.TxtContato.AcceptsReturn = True
        Me.TxtContato.AcceptsTab = True
        Me.TxtContato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContato.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtContato.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContato.Location = New System.Drawing.Point(664, 161)
        Me.TxtContato.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtContato.MaxLength = 50
        Me.TxtContato.Name = "TxtContato"
        Me.TxtContato.Size = New System.Drawing.Size(277, 22)
        Me.TxtContato.TabIndex = 6
        '
        'LblContato
        '
        Me.LblContato.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContato.Location = New System.Drawing.Point(661, 141)
        Me.LblContato.Name = "LblContato"
        Me.LblContato.Size = New System.Drawing.Size(143, 16)
        Me.LblContato.TabIndex = 81
        Me.LblContato.Text = "Pessoa para contato"
        '
        'TxtFone
        '
        Me.TxtFone.AcceptsReturn = True
        Me.TxtFone.AcceptsTab = True
        Me.TxtFone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFone.Location = New System.Drawing.Point(594, 258)
        Me.TxtFone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFone.MaxLength = 50
        Me.TxtFone.Name = "TxtFone"
        Me.TxtFone.Size = New System.Drawing.Size(343, 22)
        Me.TxtFone.TabIndex = 14
        '
        'LblFone
        '
        Me.LblFone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFone.Location = New System.Drawing.Point(591, 238)
        Me.LblFone.Name = "LblFone"
        Me.LblFone.Size = New System.Drawing.Size(176, 16)
        Me.LblFone.TabIndex = 80
        Me.LblFone.Text = "Fones"
        '
        'TxtInscricao
        '
        Me.TxtInscricao.AcceptsReturn = True
        Me.TxtInscricao.AcceptsTab = True
        Me.TxtInscricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInscricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInscricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInscricao.Location = New System.Drawing.Point(259, 258)
        Me.TxtInscricao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtInscricao.MaxLength = 50
        Me.TxtInscricao.Name = "TxtInscricao"
        Me.TxtInscricao.Size = New System.Drawing.Size(329, 22)
        Me.TxtInscricao.TabIndex = 13
        '
        'LblInscricao
        '
        Me.LblInscricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInscricao.Location = New System.Drawing.Point(256, 238)
        Me.LblInscricao.Name = "LblInscricao"
        Me.LblInscricao.Size = New System.Drawing.Size(176, 16)
        Me.LblInscricao.TabIndex = 79
        Me.LblInscricao.Text = "Inscrição Estadual/Municipal"
        '
        'TxtCPF
        '
        Me.TxtCPF.AcceptsReturn = True
        Me.TxtCPF.AcceptsTab = True
        Me.TxtCPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCPF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCPF.Location = New System.Drawing.Point(99, 258)
        Me.TxtCPF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCPF.MaxLength = 18
        Me.TxtCPF.Name = "TxtCPF"
        Me.TxtCPF.Size = New System.Drawing.Size(154, 22)
        Me.TxtCPF.TabIndex = 12
        '
        'LblCPF
        '
        Me.LblCPF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCPF.Location = New System.Drawing.Point(96, 238)
        Me.LblCPF.Name = "LblCPF"
        Me.LblCPF.Size = New System.Drawing.Size(73, 16)
        Me.LblCPF.TabIndex = 78
        Me.LblCPF.Text = "CPF/CNPJ"
        '
        'TxtCEP
        '
        Me.TxtCEP.AcceptsReturn = True
        Me.TxtCEP.AcceptsTab = True
        Me.TxtCEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCEP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCEP.Location = New System.Drawing.Point(15, 258)
        Me.TxtCEP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCEP.MaxLength = 11
        Me.TxtCEP.Name = "TxtCEP"
        Me.TxtCEP.Size = New System.Drawing.Size(77, 22)
        Me.TxtCEP.TabIndex = 11
        Me.TxtCEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblCEP
        '
        Me.LblCEP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCEP.Location = New System.Drawing.Point(12, 238)
        Me.LblCEP.Name = "LblCEP"
        Me.LblCEP.Size = New System.Drawing.Size(73, 16)
        Me.LblCEP.TabIndex = 77
        Me.LblCEP.Text = "CEP"
        Me.LblCEP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtUF
        '
        Me.TxtUF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUF.FormattingEnabled = True
        Me.TxtUF.Items.AddRange(New Object() {"AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR", "RJ", "RN", "RO", "RR", "RS", "SC", "SE", "SP", "TO"})
        Me.TxtUF.Location = New System.Drawing.Point(890, 207)
        Me.TxtUF.Name = "TxtUF"
        Me.TxtUF.Size = New System.Drawing.Size(51, 24)
        Me.TxtUF.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(890, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 16)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "UF"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtCidade
        '
        Me.TxtCidade.AcceptsReturn = True
        Me.TxtCidade.AcceptsTab = True
        Me.TxtCidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCidade.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCidade.Location = New System.Drawing.Point(664, 209)
        Me.TxtCidade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCidade.MaxLength = 35
        Me.TxtCidade.Name = "TxtCidade"
        Me.TxtCidade.Size = New System.Drawing.Size(220, 22)
        Me.TxtCidade.TabIndex = 9
        '
        'LblCidade
        '
        Me.LblCidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCidade.Location = New System.Drawing.Point(661, 189)
        Me.LblCidade.Name = "LblCidade"
        Me.LblCidade.Size = New System.Drawing.Size(73, 16)
        Me.LblCidade.TabIndex = 75
        Me.LblCidade.Text = "Cidade"
        '
        'TxtBairro
        '
        Me.TxtBairro.AcceptsReturn = True
        Me.TxtBairro.AcceptsTab = True
        Me.TxtBairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBairro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBairro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBairro.Location = New System.Drawing.Point(465, 209)
        Me.TxtBairro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBairro.MaxLength = 25
        Me.TxtBairro.Name = "TxtBairro"
        Me.TxtBairro.Size = New System.Drawing.Size(193, 22)
        Me.TxtBairro.TabIndex = 8
        '
        'LblBairro
        '
        Me.LblBairro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBairro.Location = New System.Drawing.Point(462, 189)
        Me.LblBairro.Name = "LblBairro"
        Me.LblBairro.Size = New System.Drawing.Size(73, 16)
        Me.LblBairro.TabIndex = 74
        Me.LblBairro.Text = "Bairro"
        '
        'TxtEndereco
        '
        Me.TxtEndereco.AcceptsReturn = True
        Me.TxtEndereco.AcceptsTab = True
        Me.TxtEndereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEndereco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEndereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEndereco.Location = New System.Drawing.Point(15, 209)
        Me.TxtEndereco.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEndereco.MaxLength = 35
        Me.TxtEndereco.Name = "TxtEndereco"
        Me.TxtEndereco.Size = New System.Drawing.Size(444, 22)
        Me.TxtEndereco.TabIndex = 7
        '
        'Endereco
        '
        Me.Endereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Endereco.Location = New System.Drawing.Point(12, 189)
        Me.Endereco.Name = "Endereco"
        Me.Endereco.Size = New System.Drawing.Size(73, 16)
        Me.Endereco.TabIndex = 73
        Me.Endereco.Text = "Endereço"
        '
        'TxtSexo
        '
        Me.TxtSexo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSexo.FormattingEnabled = True
        Me.TxtSexo.Items.AddRange(New Object() {"M", "F"})
        Me.TxtSexo.Location = New System.Drawing.Point(607, 159)
        Me.TxtSexo.Name = "TxtSexo"
        Me.TxtSexo.Size = New System.Drawing.Size(51, 24)
        Me.TxtSexo.TabIndex = 5
        Me.TxtSexo.Text = "M"
        '
        'LblSexo
        '
        Me.LblSexo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSexo.Location = New System.Drawing.Point(604, 140)
        Me.LblSexo.Name = "LblSexo"
        Me.LblSexo.Size = New System.Drawing.Size(54, 16)
        Me.LblSexo.TabIndex = 72
        Me.LblSexo.Text = "Sexo"
        '
        'TxtNome
        '
        Me.TxtNome.AcceptsReturn = True
        Me.TxtNome.AcceptsTab = True
        Me.TxtNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNome.Location = New System.Drawing.Point(15, 160)
        Me.TxtNome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtNome.MaxLength = 70
        Me.TxtNome.Name = "TxtNome"
        Me.TxtNome.Size = New System.Drawing.Size(581, 22)
        Me.TxtNome.TabIndex = 4
        '
        'LblNome
        '
        Me.LblNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNome.Location = New System.Drawing.Point(12, 140)
        Me.LblNome.Name = "LblNome"
        Me.LblNome.Size = New System.Drawing.Size(97, 16)
        Me.LblNome.TabIndex = 71
        Me.LblNome.Text = "Nome"
        '
        'GrpPessoa
        '
        Me.GrpPessoa.Controls.Add(Me.OptJuridica)
        Me.GrpPessoa.Controls.Add(Me.OptFisica)
        Me.GrpPessoa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPessoa.Location = New System.Drawing.Point(316, 88)
        Me.GrpPessoa.Name = "GrpPessoa"
        Me.GrpPessoa.Size = New System.Drawing.Size(161, 45)
        Me.GrpPessoa.TabIndex = 70
        Me.GrpPessoa.TabStop = False
        Me.GrpPessoa.Text = "Pessoa"
        '
        'OptJuridica
        '
        Me.OptJuridica.AutoSize = True
        Me.OptJuridica.Location = New System.Drawing.Point(83, 19)
        Me.OptJuridica.Name = "OptJuridica"
        Me.OptJuridica.Size = New System.Drawing.Size(70, 20)
        Me.OptJuridica.TabIndex = 3
        Me.OptJuridica.TabStop = True
        Me.OptJuridica.Text = "Jurídica"
        Me.OptJuridica.UseVisualStyleBackColor = True
        '
        'OptFisica
        '
        Me.OptFisica.AutoSize = True
        Me.OptFisica.Location = New System.Drawing.Point(13, 20)
        Me.OptFisica.Name = "OptFisica"
        Me.OptFisica.Size = New System.Drawing.Size(61, 20)
        Me.OptFisica.TabIndex = 2
        Me.OptFisica.TabStop = True
        Me.OptFisica.Text = "Física"
        Me.OptFisica.UseVisualStyleBackColor = True
        '
        'LblCodigo
        '
        Me.LblCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.Location = New System.Drawing.Point(208, 82)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(97, 25)
        Me.LblCodigo.TabIndex = 69
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = True
        Me.TxtCodigo.AcceptsTab = True
        Me.TxtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCodigo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(208, 107)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(97, 23)
        Me.TxtCodigo.TabIndex = 1
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnNovo
        '
        Me.BtnNovo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNovo.Image = CType(resources.GetObject("BtnNovo.Image"), System.Drawing.Image)
        Me.BtnNovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNovo.Location = New System.Drawing.Point(15, 91)
        Me.BtnNovo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNovo.Name = "BtnNovo"
        Me.BtnNovo.Size = New System.Drawing.Size(132, 45)
        Me.BtnNovo.TabIndex = 0
        Me.BtnNovo.Text = "Novo"
        Me.BtnNovo.UseVisualStyleBackColor = True
        '
        'PicCadCli
        '
        Me.PicCadCli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCadCli.Image = My.Resources.Resources.Confia01
        Me.PicCadCli.Location = New System.Drawing.Point(15, 15)
        Me.PicCadCli.Name = "PicCadCli"
        Me.PicCadCli.Size = New System.Drawing.Size(70, 55)
        Me.PicCadCli.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicCadCli.TabIndex = 65
        Me.PicCadCli.TabStop = False
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(81, 34)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(207, 24)
        Me.LblTitulo.TabIndex = 61
        Me.LblTitulo.Text = "Cadastro de Clientes"
        '
        'TxtInfo
        '
        Me.TxtInfo.AcceptsReturn = True
        Me.TxtInfo.AcceptsTab = True
        Me.TxtInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInfo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInfo.Location = New System.Drawing.Point(483, 303)
        Me.TxtInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtInfo.MaxLength = 50
        Me.TxtInfo.Multiline = True
        Me.TxtInfo.Name = "TxtInfo"
        Me.TxtInfo.Size = New System.Drawing.Size(454, 76)
        Me.TxtInfo.TabIndex = 15
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Image = CType(resources.GetObject("BtnSair.Image"), System.Drawing.Image)
        Me.BtnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSair.Location = New System.Drawing.Point(828, 389)
        Me.BtnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 19
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'BtnExcluir
        '
        Me.BtnExcluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcluir.Image = CType(resources.GetObject("BtnExcluir.Image"), System.Drawing.Image)
        Me.BtnExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExcluir.Location = New System.Drawing.Point(713, 389)
        Me.BtnExcluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExcluir.Name = "BtnExcluir"
        Me.BtnExcluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnExcluir.TabIndex = 18
        Me.BtnExcluir.Text = "Excluir"
        Me.BtnExcluir.UseVisualStyleBackColor = True
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Image = CType(resources.GetObject("BtnSalvar.Image"), System.Drawing.Image)
        Me.BtnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalvar.Location = New System.Drawing.Point(598, 389)
        Me.BtnSalvar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(109, 34)
        Me.BtnSalvar.TabIndex = 17
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'BtnIncluir
        '
        Me.BtnIncluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncluir.Image = CType(resources.GetObject("BtnIncluir.Image"), System.Drawing.Image)
        Me.BtnIncluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIncluir.Location = New System.Drawing.Point(483, 389)
        Me.BtnIncluir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnIncluir.Name = "BtnIncluir"
        Me.BtnIncluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnIncluir.TabIndex = 16
        Me.BtnIncluir.Text = "Incluir"
        Me.BtnIncluir.UseVisualStyleBackColor = True
        '
        'Clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(953, 436)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnExcluir)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.BtnIncluir)
        Me.Controls.Add(Me.TxtInfo)
        Me.Controls.Add(Me.LblSequencia)
        Me.Controls.Add(Me.LblSeq)
        Me.Controls.Add(Me.BarraDir)
        Me.Controls.Add(Me.BarraCen)
        Me.Controls.Add(Me.BarraEsq)
        Me.Controls.Add(Me.GrdLst)
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.TxtContato)
        Me.Controls.Add(Me.LblContato)
        Me.Controls.Add(Me.TxtFone)
        Me.Controls.Add(Me.LblFone)
        Me.Controls.Add(Me.TxtInscricao)
        Me.Controls.Add(Me.LblInscricao)
        Me.Controls.Add(Me.TxtCPF)
        Me.Controls.Add(Me.LblCPF)
        Me.Controls.Add(Me.TxtCEP)
        Me.Controls.Add(Me.LblCEP)
        Me.Controls.Add(Me.TxtUF)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCidade)
        Me.Controls.Add(Me.LblCidade)
        Me.Controls.Add(Me.TxtBairro)
        Me.Controls.Add(Me.LblBairro)
        Me.Controls.Add(Me.TxtEndereco)
        Me.Controls.Add(Me.Endereco)
        Me.Controls.Add(Me.TxtSexo)
        Me.Controls.Add(Me.LblSexo)
        Me.Controls.Add(Me.TxtNome)
        Me.Controls.Add(Me.LblNome)
        Me.Controls.Add(Me.GrpPessoa)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.BtnLocalizar)
        Me.Controls.Add(Me.BtnNovo)
        Me.Controls.Add(Me.PicCadCli)
        Me.Controls.Add(Me.LblTitulo)
        Me.KeyPreview = True
        Me.Name = "Clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de clientes"
        CType(Me.BtnLocalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarraEsq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPessoa.ResumeLayout(False)
        Me.GrpPessoa.PerformLayout()
        CType(Me.PicCadCli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LblSequencia As System.Windows.Forms.Label
    Friend WithEvents LblSeq As System.Windows.Forms.Label
    Friend WithEvents BarraDir As System.Windows.Forms.PictureBox
    Friend WithEvents BarraCen As System.Windows.Forms.PictureBox
    Friend WithEvents BarraEsq As System.Windows.Forms.PictureBox
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents TxtContato As System.Windows.Forms.TextBox
    Friend WithEvents LblContato As System.Windows.Forms.Label
    Friend WithEvents TxtFone As System.Windows.Forms.TextBox
    Friend WithEvents LblFone As System.Windows.Forms.Label
    Friend WithEvents TxtInscricao As System.Windows.Forms.TextBox
    Friend WithEvents LblInscricao As System.Windows.Forms.Label
    Friend WithEvents TxtCPF As System.Windows.Forms.TextBox
    Friend WithEvents LblCPF As System.Windows.Forms.Label
    Friend WithEvents TxtCEP As System.Windows.Forms.TextBox
    Friend WithEvents LblCEP As System.Windows.Forms.Label
    Friend WithEvents TxtUF As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCidade As System.Windows.Forms.TextBox
    Friend WithEvents LblCidade As System.Windows.Forms.Label
    Friend WithEvents TxtBairro As System.Windows.Forms.TextBox
    Friend WithEvents LblBairro As System.Windows.Forms.Label
    Friend WithEvents TxtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents Endereco As System.Windows.Forms.Label
    Friend WithEvents TxtSexo As System.Windows.Forms.ComboBox
    Friend WithEvents LblSexo As System.Windows.Forms.Label
    Friend WithEvents TxtNome As System.Windows.Forms.TextBox
    Friend WithEvents LblNome As System.Windows.Forms.Label
    Friend WithEvents GrpPessoa As System.Windows.Forms.GroupBox
    Friend WithEvents OptJuridica As System.Windows.Forms.RadioButton
    Friend WithEvents OptFisica As System.Windows.Forms.RadioButton
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents BtnLocalizar As System.Windows.Forms.PictureBox
    Friend WithEvents BtnNovo As System.Windows.Forms.Button
    Friend WithEvents PicCadCli As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents TxtInfo As System.Windows.Forms.TextBox
    Friend WithEvents BtnSair As System.Windows.Forms.Button
    Friend WithEvents BtnExcluir As System.Windows.Forms.Button
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents BtnIncluir As System.Windows.Forms.Button
End Class
