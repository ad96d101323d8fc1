<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfia))
        Me.LblConfig = New System.Windows.Forms.Label()
        Me.LblContasCliente = New System.Windows.Forms.Label()
        Me.LblRelContas = New System.Windows.Forms.Label()
        Me.LblContasVencidas = New System.Windows.Forms.Label()
        Me.LblPagamentos = New System.Windows.Forms.Label()
        Me.LblLancamentos = New System.Windows.Forms.Label()
        Me.LblCadCli = New System.Windows.Forms.Label()
        Me.MenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.MenuArquivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadastros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadEmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadCli = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCadPro = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMovimentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLancamentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPagamentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRelatorios = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFichaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFichaImp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuContasVencidas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAjuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRegistrar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGeraChave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSobre = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicConfig = New System.Windows.Forms.PictureBox()
        Me.PicContasCliente = New System.Windows.Forms.PictureBox()
        Me.PicRelContas = New System.Windows.Forms.PictureBox()
        Me.PicContasVencidas = New System.Windows.Forms.PictureBox()
        Me.PicPagamentos = New System.Windows.Forms.PictureBox()
        Me.PicLancamentos = New System.Windows.Forms.PictureBox()
        Me.PicCadCli = New System.Windows.Forms.PictureBox()
        Me.LblCadPro = New System.Windows.Forms.Label()
        Me.PicCadPro = New System.Windows.Forms.PictureBox()
        Me.MenuPrincipal.SuspendLayout()
        CType(Me.PicConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicContasCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRelContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicContasVencidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCadCli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCadPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblConfig
        '
        Me.LblConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblConfig.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblConfig.Location = New System.Drawing.Point(150, 391)
        Me.LblConfig.Name = "LblConfig"
        Me.LblConfig.Size = New System.Drawing.Size(100, 37)
        Me.LblConfig.TabIndex = 44
        Me.LblConfig.Text = "Configurações gerais"
        Me.LblConfig.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblContasCliente
        '
        Me.LblContasCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblContasCliente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContasCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblContasCliente.Location = New System.Drawing.Point(137, 102)
        Me.LblContasCliente.Name = "LblContasCliente"
        Me.LblContasCliente.Size = New System.Drawing.Size(125, 37)
        Me.LblContasCliente.TabIndex = 42
        Me.LblContasCliente.Text = "Ficha do cliente no vídeo"
        Me.LblContasCliente.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRelContas
        '
        Me.LblRelContas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblRelContas.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRelContas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblRelContas.Location = New System.Drawing.Point(137, 196)
        Me.LblRelContas.Name = "LblRelContas"
        Me.LblRelContas.Size = New System.Drawing.Size(125, 37)
        Me.LblRelContas.TabIndex = 40
        Me.LblRelContas.Text = "Ficha do cliente na impressora"
        Me.LblRelContas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblContasVencidas
        '
        Me.LblContasVencidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblContasVencidas.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContasVencidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblContasVencidas.Location = New System.Drawing.Point(142, 291)
        Me.LblContasVencidas.Name = "LblContasVencidas"
        Me.LblContasVencidas.Size = New System.Drawing.Size(117, 37)
        Me.LblContasVencidas.TabIndex = 38
        Me.LblContasVencidas.Text = "Contas vencidas no período"
        Me.LblContasVencidas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPagamentos
        '
        Me.LblPagamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPagamentos.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagamentos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblPagamentos.Location = New System.Drawing.Point(18, 391)
        Me.LblPagamentos.Name = "LblPagamentos"
        Me.LblPagamentos.Size = New System.Drawing.Size(97, 23)
        Me.LblPagamentos.TabIndex = 34
        Me.LblPagamentos.Text = "Pagamentos"
        Me.LblPagamentos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblLancamentos
        '
        Me.LblLancamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblLancamentos.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLancamentos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblLancamentos.Location = New System.Drawing.Point(18, 291)
        Me.LblLancamentos.Name = "LblLancamentos"
        Me.LblLancamentos.Size = New System.Drawing.Size(97, 23)
        Me.LblLancamentos.TabIndex = 32
        Me.LblLancamentos.Text = "Lançamentos"
        Me.LblLancamentos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCadCli
        '
        Me.LblCadCli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblCadCli.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCadCli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblCadCli.Location = New System.Drawing.Point(21, 104)
        Me.LblCadCli.Name = "LblCadCli"
        Me.LblCadCli.Size = New System.Drawing.Size(88, 37)
        Me.LblCadCli.TabIndex = 30
        Me.LblCadCli.Text = "Cadastro de clientes"
        Me.LblCadCli.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuArquivo, Me.MenuCadastros, Me.MenuMovimentos, Me.MenuRelatorios, Me.MenuAjuda})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.Size = New System.Drawing.Size(812, 24)
        Me.MenuPrincipal.TabIndex = 45
        Me.MenuPrincipal.Text = "Menu Principal"
        '
        'MenuArquivo
        '
        Me.MenuArquivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConfig, Me.MenuSair})
        Me.MenuArquivo.Name = "MenuArquivo"
        Me.MenuArquivo.Size = New System.Drawing.Size(61, 20)
        Me.MenuArquivo.Text = "Arquivo"
        '
        'MenuConfig
        '
        Me.MenuConfig.Name = "MenuConfig"
        Me.MenuConfig.Size = New System.Drawing.Size(185, 22)
        Me.MenuConfig.Text = "Configurações gerais"
        '
        'MenuSair
        '
        Me.MenuSair.Name = "MenuSair"
        Me.MenuSair.Size = New System.Drawing.Size(185, 22)
        Me.MenuSair.Text = "Sair"
        '
        'MenuCadastros
        '
        Me.MenuCadastros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCadEmp, Me.MenuCadCli, Me.MenuCadPro})
        Me.MenuCadastros.Name = "MenuCadastros"
        Me.MenuCadastros.Size = New System.Drawing.Size(71, 20)
        Me.MenuCadastros.Text = "Cadastros"
        '
        'MenuCadEmp
        '
        Me.MenuCadEmp.Name = "MenuCadEmp"
        Me.MenuCadEmp.Size = New System.Drawing.Size(242, 22)
        Me.MenuCadEmp.Text = "Cadastro da empresa"
        '
        'MenuCadCli
        '
        Me.MenuCadCli.Name = "MenuCadCli"
        Me.MenuCadCli.Size = New System.Drawing.Size(242, 22)
        Me.MenuCadCli.Text = "Cadastro de clientes"
        '
        'MenuCadPro
        '
        Me.MenuCadPro.Name = "MenuCadPro"
        Me.MenuCadPro.Size = New System.Drawing.Size(242, 22)
        Me.MenuCadPro.Text = "Cadastro de produtos e serviços"
        '
        'MenuMovimentos
        '
        Me.MenuMovimentos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuLancamentos, Me.MenuPagamentos})
        Me.MenuMovimentos.Name = "MenuMovimentos"
        Me.MenuMovimentos.Size = New System.Drawing.Size(86, 20)
        Me.MenuMovimentos.Text = "Movimentos"
        '
        'MenuLancamentos
        '
        Me.MenuLancamentos.Name = "MenuLancamentos"
        Me.MenuLancamentos.Size = New System.Drawing.Size(145, 22)
        Me.MenuLancamentos.Text = "Lançamentos"
        '
        'MenuPagamentos
        '
        Me.MenuPagamentos.Name = "MenuPagamentos"
        Me.MenuPagamentos.Size = New System.Drawing.Size(145, 22)
        Me.MenuPagamentos.Text = "Pagamentos"
        '
        'MenuRelatorios
        '
        Me.MenuRelatorios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFichaCliente, Me.MenuFichaImp, Me.MenuContasVencidas})
        Me.MenuRelatorios.Name = "MenuRelatorios"
        Me.MenuRelatorios.Size = New System.Drawing.Size(71, 20)
        Me.MenuRelatorios.Text = "Relatórios"
        '
        'MenuFichaCliente
        '
        Me.MenuFichaCliente.Name = "MenuFichaCliente"
        Me.MenuFichaCliente.Size = New System.Drawing.Size(234, 22)
        Me.MenuFichaCliente.Text = "Ficha do cliente no vídeo"
        '
        'MenuFichaImp
        '
        Me.MenuFichaImp.Name = "MenuFichaImp"
        Me.MenuFichaImp.Size = New System.Drawing.Size(234, 22)
        Me.MenuFichaImp.Text = "Ficha do cliente na impressora"
        '
        'MenuContasVencidas
        '
        Me.MenuContasVencidas.Name = "MenuContasVencidas"
        Me.MenuContasVencidas.Size = New System.Drawing.Size(234, 22)
        Me.MenuContasVencidas.Text = "Contas vencidas no período"
        '
        'MenuAjuda
        '
        Me.MenuAjuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRegistrar, Me.MenuManual, Me.MenuGeraChave, Me.MenuSobre})
        Me.MenuAjuda.Name = "MenuAjuda"
        Me.MenuAjuda.Size = New System.Drawing.Size(50, 20)
        Me.MenuAjuda.Text = "Ajuda"
        '
        'MenuRegistrar
        '
        Me.MenuRegistrar.Name = "MenuRegistrar"
        Me.MenuRegistrar.Size = New System.Drawing.Size(187, 22)
        Me.MenuRegistrar.Text = "Registrar o Confia"
        '
        'MenuManual
        '
        Me.MenuManual.Name = "MenuManual"
        Me.MenuManual.Size = New System.Drawing.Size(187, 22)
        Me.MenuManual.Text = "Manual de instruções"
        '
        'MenuGeraChave
        '
        Me.MenuGeraChave.Name = "MenuGeraChave"
        Me.MenuGeraChave.Size = New System.Drawing.Size(187, 22)
        Me.MenuGeraChave.Text = "Gera Chave"
        Me.MenuGeraChave.Visible = False
        '
        'MenuSobre
        '
        Me.MenuSobre.Name = "MenuSobre"
        Me.MenuSobre.Size = New System.Drawing.Size(187, 22)
        Me.MenuSobre.Text = "Sobre"
        '
        'PicConfig
        '
        Me.PicConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicConfig.Image = My.Resources.Resources.Confia09
        Me.PicConfig.Location = New System.Drawing.Point(165, 334)
        Me.PicConfig.Name = "PicConfig"
        Me.PicConfig.Size = New System.Drawing.Size(67, 55)
        Me.PicConfig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicConfig.TabIndex = 43
        Me.PicConfig.TabStop = False
        '
        'PicContasCliente
        '
        Me.PicContasCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicContasCliente.Image = My.Resources.Resources.Confia07
        Me.PicContasCliente.Location = New System.Drawing.Point(165, 47)
        Me.PicContasCliente.Name = "PicContasCliente"
        Me.PicContasCliente.Size = New System.Drawing.Size(67, 55)
        Me.PicContasCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicContasCliente.TabIndex = 41
        Me.PicContasCliente.TabStop = False
        '
        'PicRelContas
        '
        Me.PicRelContas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicRelContas.Image = My.Resources.Resources.Confia06
        Me.PicRelContas.Location = New System.Drawing.Point(165, 142)
        Me.PicRelContas.Name = "PicRelContas"
        Me.PicRelContas.Size = New System.Drawing.Size(67, 55)
        Me.PicRelContas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicRelContas.TabIndex = 39
        Me.PicRelContas.TabStop = False
        '
        'PicContasVencidas
        '
        Me.PicContasVencidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicContasVencidas.Image = My.Resources.Resources.Confia05
        Me.PicContasVencidas.Location = New System.Drawing.Point(165, 240)
        Me.PicContasVencidas.Name = "PicContasVencidas"
        Me.PicContasVencidas.Size = New System.Drawing.Size(67, 55)
        Me.PicContasVencidas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicContasVencidas.TabIndex = 37
        Me.PicContasVencidas.TabStop = False
        '
        'PicPagamentos
        '
        Me.PicPagamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicPagamentos.Image = My.Resources.Resources.Confia03
        Me.PicPagamentos.Location = New System.Drawing.Point(31, 334)
        Me.PicPagamentos.Name = "PicPagamentos"
        Me.PicPagamentos.Size = New System.Drawing.Size(67, 55)
        Me.PicPagamentos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicPagamentos.TabIndex = 33
        Me.PicPagamentos.TabStop = False
        '
        'PicLancamentos
        '
        Me.PicLancamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLancamentos.Image = My.Resources.Resources.Confia02
        Me.PicLancamentos.Location = New System.Drawing.Point(31, 236)
        Me.PicLancamentos.Name = "PicLancamentos"
        Me.PicLancamentos.Size = New System.Drawing.Size(67, 55)
        Me.PicLancamentos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLancamentos.TabIndex = 31
        Me.PicLancamentos.TabStop = False
        '
        'PicCadCli
        '
        Me.PicCadCli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCadCli.Image = My.Resources.Resources.Confia01
        Me.PicCadCli.Location = New System.Drawing.Point(31, 49)
        Me.PicCadCli.Name = "PicCadCli"
        Me.PicCadCli.Size = New System.Drawing.Size(67, 55)
        Me.PicCadCli.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicCadCli.TabIndex = 29
        Me.PicCadCli.TabStop = False
        '
        'LblCadPro
        '
        Me.LblCadPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblCadPro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCadPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblCadPro.Location = New System.Drawing.Point(22, 197)
        Me.LblCadPro.Name = "LblCadPro"
        Me.LblCadPro.Size = New System.Drawing.Size(88, 37)
        Me.LblCadPro.TabIndex = 28
        Me.LblCadPro.Text = "Cadastro de produtos"
        Me.LblCadPro.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PicCadPro
        '
        Me.PicCadPro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCadPro.Image = My.Resources.Resources.Confia10
        Me.PicCadPro.Location = New System.Drawing.Point(31, 145)
        Me.PicCadPro.Name = "PicCadPro"
        Me.PicCadPro.Size = New System.Drawing.Size(67, 55)
        Me.PicCadPro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicCadPro.TabIndex = 27
        Me.PicCadPro.TabStop = False
        '
        'FrmConfia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(812, 454)
        Me.Controls.Add(Me.LblConfig)
        Me.Controls.Add(Me.PicConfig)
        Me.Controls.Add(Me.LblContasCliente)
        Me.Controls.Add(Me.PicContasCliente)
        Me.Controls.Add(Me.LblRelContas)
        Me.Controls.Add(Me.PicRelContas)
        Me.Controls.Add(Me.LblContasVencidas)
        Me.Controls.Add(Me.PicContasVencidas)
        Me.Controls.Add(Me.LblPagamentos)
        Me.Controls.Add(Me.PicPagamentos)
        Me.Controls.Add(Me.LblLancamentos)
        Me.Controls.Add(Me.PicLancamentos)
        Me.Controls.Add(Me.LblCadCli)
        Me.Controls.Add(Me.PicCadCli)
        Me.Controls.Add(Me.LblCadPro)
        Me.Controls.Add(Me.PicCadPro)
        Me.Controls.Add(Me.MenuPrincipal)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuPrincipal
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmConfia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confia - Controle de Fiados"
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        CType(Me.PicConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicContasCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRelContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicContasVencidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCadCli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCadPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblConfig As System.Windows.Forms.Label
    Friend WithEvents PicConfig As System.Windows.Forms.PictureBox
    Friend WithEvents LblContasCliente As System.Windows.Forms.Label
    Friend WithEvents PicContasCliente As System.Windows.Forms.PictureBox
    Friend WithEvents LblRelContas As System.Windows.Forms.Label
    Friend WithEvents PicRelContas As System.Windows.Forms.PictureBox
    Friend WithEvents LblContasVencidas As System.Windows.Forms.Label
    Friend WithEvents PicContasVencidas As System.Windows.Forms.PictureBox
    Friend WithEvents LblPagamentos As System.Windows.Forms.Label
    Friend WithEvents PicPagamentos As System.Windows.Forms.PictureBox
    Friend WithEvents LblLancamentos As System.Windows.Forms.Label
    Friend WithEvents PicLancamentos As System.Windows.Forms.PictureBox
    Friend WithEvents LblCadCli As System.Windows.Forms.Label
    Friend WithEvents PicCadCli As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPrincipal As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuArquivo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCadastros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCadEmp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCadCli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMovimentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLancamentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPagamentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRelatorios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFichaCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFichaImp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuContasVencidas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAjuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRegistrar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSobre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGeraChave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblCadPro As System.Windows.Forms.Label
    Friend WithEvents PicCadPro As System.Windows.Forms.PictureBox
    Friend WithEvents MenuCadPro As System.Windows.Forms.ToolStripMenuItem

End Class
