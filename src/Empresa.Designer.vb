<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Empresa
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
        Me.LblTitulo = New System.Windows.Forms.Label
        Me.LblNome = New System.Windows.Forms.Label
        Me.TxtNome = New System.Windows.Forms.TextBox
        Me.LblEndereco = New System.Windows.Forms.Label
        Me.TxtEndereco = New System.Windows.Forms.TextBox
        Me.LblCidade = New System.Windows.Forms.Label
        Me.TxtCidade = New System.Windows.Forms.TextBox
        Me.LblUF = New System.Windows.Forms.Label
        Me.TxtUF = New System.Windows.Forms.ComboBox
        Me.LblFone = New System.Windows.Forms.Label
        Me.TxtFone = New System.Windows.Forms.TextBox
        Me.BtnSalvar = New System.Windows.Forms.Button
        Me.BtnSair = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(15, 15)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(207, 24)
        Me.LblTitulo.TabIndex = 13
        Me.LblTitulo.Text = "Cadastro da empresa"
        '
        'LblNome
        '
        Me.LblNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNome.Location = New System.Drawing.Point(12, 60)
        Me.LblNome.Name = "LblNome"
        Me.LblNome.Size = New System.Drawing.Size(200, 16)
        Me.LblNome.TabIndex = 7
        Me.LblNome.Text = "Nome fantasia"
        '
        'TxtNome
        '
        Me.TxtNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNome.Location = New System.Drawing.Point(15, 80)
        Me.TxtNome.MaxLength = 70
        Me.TxtNome.Name = "TxtNome"
        Me.TxtNome.Size = New System.Drawing.Size(581, 22)
        Me.TxtNome.TabIndex = 0
        '
        'LblEndereco
        '
        Me.LblEndereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEndereco.Location = New System.Drawing.Point(12, 110)
        Me.LblEndereco.Name = "LblEndereco"
        Me.LblEndereco.Size = New System.Drawing.Size(200, 16)
        Me.LblEndereco.TabIndex = 8
        Me.LblEndereco.Text = "Endereço"
        '
        'TxtEndereco
        '
        Me.TxtEndereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEndereco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEndereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEndereco.Location = New System.Drawing.Point(15, 130)
        Me.TxtEndereco.MaxLength = 70
        Me.TxtEndereco.Name = "TxtEndereco"
        Me.TxtEndereco.Size = New System.Drawing.Size(581, 22)
        Me.TxtEndereco.TabIndex = 1
        '
        'LblCidade
        '
        Me.LblCidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCidade.Location = New System.Drawing.Point(12, 160)
        Me.LblCidade.Name = "LblCidade"
        Me.LblCidade.Size = New System.Drawing.Size(200, 16)
        Me.LblCidade.TabIndex = 9
        Me.LblCidade.Text = "Cidade"
        '
        'TxtCidade
        '
        Me.TxtCidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCidade.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCidade.Location = New System.Drawing.Point(15, 180)
        Me.TxtCidade.MaxLength = 50
        Me.TxtCidade.Name = "TxtCidade"
        Me.TxtCidade.Size = New System.Drawing.Size(400, 22)
        Me.TxtCidade.TabIndex = 2
        '
        'LblUF
        '
        Me.LblUF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUF.Location = New System.Drawing.Point(418, 160)
        Me.LblUF.Name = "LblUF"
        Me.LblUF.Size = New System.Drawing.Size(50, 16)
        Me.LblUF.TabIndex = 10
        Me.LblUF.Text = "UF"
        '
        'TxtUF
        '
        Me.TxtUF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUF.FormattingEnabled = True
        Me.TxtUF.Items.AddRange(New Object() {"AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR", "RJ", "RN", "RO", "RR", "RS", "SC", "SE", "SP", "TO"})
        Me.TxtUF.Location = New System.Drawing.Point(421, 179)
        Me.TxtUF.Name = "TxtUF"
        Me.TxtUF.Size = New System.Drawing.Size(51, 24)
        Me.TxtUF.TabIndex = 3
        '
        'LblFone
        '
        Me.LblFone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFone.Location = New System.Drawing.Point(12, 210)
        Me.LblFone.Name = "LblFone"
        Me.LblFone.Size = New System.Drawing.Size(200, 16)
        Me.LblFone.TabIndex = 11
        Me.LblFone.Text = "Fones"
        '
        'TxtFone
        '
        Me.TxtFone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFone.Location = New System.Drawing.Point(15, 230)
        Me.TxtFone.MaxLength = 50
        Me.TxtFone.Name = "TxtFone"
        Me.TxtFone.Size = New System.Drawing.Size(343, 22)
        Me.TxtFone.TabIndex = 4
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Location = New System.Drawing.Point(372, 270)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(109, 34)
        Me.BtnSalvar.TabIndex = 5
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Location = New System.Drawing.Point(487, 270)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 6
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'Empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(611, 319)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.TxtFone)
        Me.Controls.Add(Me.LblFone)
        Me.Controls.Add(Me.TxtUF)
        Me.Controls.Add(Me.LblUF)
        Me.Controls.Add(Me.TxtCidade)
        Me.Controls.Add(Me.LblCidade)
        Me.Controls.Add(Me.TxtEndereco)
        Me.Controls.Add(Me.LblEndereco)
        Me.Controls.Add(Me.TxtNome)
        Me.Controls.Add(Me.LblNome)
        Me.Controls.Add(Me.LblTitulo)
        Me.KeyPreview = True
        Me.Name = "Empresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro da empresa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents LblNome As System.Windows.Forms.Label
    Friend WithEvents TxtNome As System.Windows.Forms.TextBox
    Friend WithEvents LblEndereco As System.Windows.Forms.Label
    Friend WithEvents TxtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents LblCidade As System.Windows.Forms.Label
    Friend WithEvents TxtCidade As System.Windows.Forms.TextBox
    Friend WithEvents LblUF As System.Windows.Forms.Label
    Friend WithEvents TxtUF As System.Windows.Forms.ComboBox
    Friend WithEvents LblFone As System.Windows.Forms.Label
    Friend WithEvents TxtFone As System.Windows.Forms.TextBox
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents BtnSair As System.Windows.Forms.Button
End Class
