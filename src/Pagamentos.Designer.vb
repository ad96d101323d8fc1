<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pagamentos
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
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.TxtCodigo = New System.Windows.Forms.TextBox
        Me.BtnLocalizar = New System.Windows.Forms.Button
        Me.LblNome = New System.Windows.Forms.Label
        Me.BtnNovo = New System.Windows.Forms.Button
        Me.LblSeq = New System.Windows.Forms.Label
        Me.LblSequencia = New System.Windows.Forms.Label
        Me.LblDescricao = New System.Windows.Forms.Label
        Me.TxtDescricao = New System.Windows.Forms.TextBox
        Me.LblValor = New System.Windows.Forms.Label
        Me.TxtValor = New ConfiaForm.NumberBox
        Me.BtnIncluir = New System.Windows.Forms.Button
        Me.BtnSalvar = New System.Windows.Forms.Button
        Me.BtnExcluir = New System.Windows.Forms.Button
        Me.BtnSair = New System.Windows.Forms.Button
        Me.GrdLst = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(15, 15)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(120, 24)
        Me.LblTitulo.TabIndex = 50
        Me.LblTitulo.Text = "Pagamentos"
        '
        'LblCodigo
        '
        Me.LblCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.Location = New System.Drawing.Point(16, 60)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(108, 16)
        Me.LblCodigo.TabIndex = 51
        Me.LblCodigo.Text = "Código do cliente"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCodigo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(16, 80)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(102, 23)
        Me.TxtCodigo.TabIndex = 0
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnLocalizar
        '
        Me.BtnLocalizar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLocalizar.Location = New System.Drawing.Point(124, 77)
        Me.BtnLocalizar.Name = "BtnLocalizar"
        Me.BtnLocalizar.Size = New System.Drawing.Size(90, 29)
        Me.BtnLocalizar.TabIndex = 1
        Me.BtnLocalizar.Text = "Localizar"
        Me.BtnLocalizar.UseVisualStyleBackColor = True
        '
        'LblNome
        '
        Me.LblNome.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblNome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNome.ForeColor = System.Drawing.Color.White
        Me.LblNome.Location = New System.Drawing.Point(220, 82)
        Me.LblNome.Name = "LblNome"
        Me.LblNome.Size = New System.Drawing.Size(390, 18)
        Me.LblNome.TabIndex = 52
        Me.LblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnNovo
        '
        Me.BtnNovo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNovo.Location = New System.Drawing.Point(16, 115)
        Me.BtnNovo.Name = "BtnNovo"
        Me.BtnNovo.Size = New System.Drawing.Size(132, 34)
        Me.BtnNovo.TabIndex = 2
        Me.BtnNovo.Text = "Novo pagamento"
        Me.BtnNovo.UseVisualStyleBackColor = True
        '
        'LblSeq
        '
        Me.LblSeq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeq.Location = New System.Drawing.Point(620, 60)
        Me.LblSeq.Name = "LblSeq"
        Me.LblSeq.Size = New System.Drawing.Size(94, 16)
        Me.LblSeq.TabIndex = 53
        Me.LblSeq.Text = "Sequência"
        '
        'LblSequencia
        '
        Me.LblSequencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblSequencia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSequencia.ForeColor = System.Drawing.Color.White
        Me.LblSequencia.Location = New System.Drawing.Point(620, 82)
        Me.LblSequencia.Name = "LblSequencia"
        Me.LblSequencia.Size = New System.Drawing.Size(94, 18)
        Me.LblSequencia.TabIndex = 54
        Me.LblSequencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescricao
        '
        Me.LblDescricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescricao.Location = New System.Drawing.Point(16, 160)
        Me.LblDescricao.Name = "LblDescricao"
        Me.LblDescricao.Size = New System.Drawing.Size(202, 16)
        Me.LblDescricao.TabIndex = 55
        Me.LblDescricao.Text = "Descrição do pagamento"
        '
        'TxtDescricao
        '
        Me.TxtDescricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescricao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescricao.Location = New System.Drawing.Point(16, 180)
        Me.TxtDescricao.MaxLength = 100
        Me.TxtDescricao.Name = "TxtDescricao"
        Me.TxtDescricao.Size = New System.Drawing.Size(651, 22)
        Me.TxtDescricao.TabIndex = 3
        '
        'LblValor
        '
        Me.LblValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValor.Location = New System.Drawing.Point(16, 212)
        Me.LblValor.Name = "LblValor"
        Me.LblValor.Size = New System.Drawing.Size(72, 16)
        Me.LblValor.TabIndex = 56
        Me.LblValor.Text = "Valor R$"
        '
        'TxtValor
        '
        Me.TxtValor.Location = New System.Drawing.Point(16, 232)
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.Size = New System.Drawing.Size(162, 24)
        Me.TxtValor.TabIndex = 4
        Me.TxtValor.Valor = 0
        '
        'BtnIncluir
        '
        Me.BtnIncluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncluir.Location = New System.Drawing.Point(230, 228)
        Me.BtnIncluir.Name = "BtnIncluir"
        Me.BtnIncluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnIncluir.TabIndex = 5
        Me.BtnIncluir.Text = "Incluir"
        Me.BtnIncluir.UseVisualStyleBackColor = True
        '
        'BtnSalvar
        '
        Me.BtnSalvar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalvar.Location = New System.Drawing.Point(345, 228)
        Me.BtnSalvar.Name = "BtnSalvar"
        Me.BtnSalvar.Size = New System.Drawing.Size(109, 34)
        Me.BtnSalvar.TabIndex = 6
        Me.BtnSalvar.Text = "Salvar"
        Me.BtnSalvar.UseVisualStyleBackColor = True
        '
        'BtnExcluir
        '
        Me.BtnExcluir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcluir.Location = New System.Drawing.Point(460, 228)
        Me.BtnExcluir.Name = "BtnExcluir"
        Me.BtnExcluir.Size = New System.Drawing.Size(109, 34)
        Me.BtnExcluir.TabIndex = 7
        Me.BtnExcluir.Text = "Excluir"
        Me.BtnExcluir.UseVisualStyleBackColor = True
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Location = New System.Drawing.Point(575, 228)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 8
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'GrdLst
        '
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.HideSelection = False
        Me.GrdLst.Location = New System.Drawing.Point(16, 275)
        Me.GrdLst.MultiSelect = False
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(783, 199)
        Me.GrdLst.TabIndex = 9
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'Pagamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(816, 490)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.BtnLocalizar)
        Me.Controls.Add(Me.LblNome)
        Me.Controls.Add(Me.BtnNovo)
        Me.Controls.Add(Me.LblSeq)
        Me.Controls.Add(Me.LblSequencia)
        Me.Controls.Add(Me.LblDescricao)
        Me.Controls.Add(Me.TxtDescricao)
        Me.Controls.Add(Me.LblValor)
        Me.Controls.Add(Me.TxtValor)
        Me.Controls.Add(Me.BtnIncluir)
        Me.Controls.Add(Me.BtnSalvar)
        Me.Controls.Add(Me.BtnExcluir)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.GrdLst)
        Me.KeyPreview = True
        Me.Name = "Pagamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamentos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents BtnLocalizar As System.Windows.Forms.Button
    Friend WithEvents LblNome As System.Windows.Forms.Label
    Friend WithEvents BtnNovo As System.Windows.Forms.Button
    Friend WithEvents LblSeq As System.Windows.Forms.Label
    Friend WithEvents LblSequencia As System.Windows.Forms.Label
    Friend WithEvents LblDescricao As System.Windows.Forms.Label
    Friend WithEvents TxtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents LblValor As System.Windows.Forms.Label
    Friend WithEvents TxtValor As NumberBox
    Friend WithEvents BtnIncluir As System.Windows.Forms.Button
    Friend WithEvents BtnSalvar As System.Windows.Forms.Button
    Friend WithEvents BtnExcluir As System.Windows.Forms.Button
    Friend WithEvents BtnSair As System.Windows.Forms.Button
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
End Class
