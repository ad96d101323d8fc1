<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeraChave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeraChave))
        Me.LblNome = New System.Windows.Forms.Label
        Me.TxtNome = New System.Windows.Forms.TextBox
        Me.BtnGerarChave = New System.Windows.Forms.Button
        Me.TxtChave = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtDataRef = New System.Windows.Forms.DateTimePicker
        Me.BtnTestar = New System.Windows.Forms.Button
        Me.BtnSair = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblNome
        '
        Me.LblNome.AutoSize = True
        Me.LblNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNome.Location = New System.Drawing.Point(22, 42)
        Me.LblNome.Name = "LblNome"
        Me.LblNome.Size = New System.Drawing.Size(152, 16)
        Me.LblNome.TabIndex = 37
        Me.LblNome.Text = "Nome para gerar a chave"
        Me.LblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNome
        '
        Me.TxtNome.AcceptsReturn = True
        Me.TxtNome.AcceptsTab = True
        Me.TxtNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNome.Location = New System.Drawing.Point(23, 63)
        Me.TxtNome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtNome.MaxLength = 70
        Me.TxtNome.Name = "TxtNome"
        Me.TxtNome.Size = New System.Drawing.Size(600, 22)
        Me.TxtNome.TabIndex = 0
        Me.TxtNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnGerarChave
        '
        Me.BtnGerarChave.Location = New System.Drawing.Point(268, 102)
        Me.BtnGerarChave.Name = "BtnGerarChave"
        Me.BtnGerarChave.Size = New System.Drawing.Size(125, 43)
        Me.BtnGerarChave.TabIndex = 2
        Me.BtnGerarChave.Text = "Gerar chave!"
        Me.BtnGerarChave.UseVisualStyleBackColor = True
        '
        'TxtChave
        '
        Me.TxtChave.AcceptsReturn = True
        Me.TxtChave.AcceptsTab = True
        Me.TxtChave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChave.Location = New System.Drawing.Point(27, 162)
        Me.TxtChave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtChave.MaxLength = 70
        Me.TxtChave.Name = "TxtChave"
        Me.TxtChave.Size = New System.Drawing.Size(600, 22)
        Me.TxtChave.TabIndex = 3
        Me.TxtChave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Chave de registro"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Data de referência"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDataRef
        '
        Me.TxtDataRef.Location = New System.Drawing.Point(27, 111)
        Me.TxtDataRef.Name = "TxtDataRef"
        Me.TxtDataRef.Size = New System.Drawing.Size(211, 20)
        Me.TxtDataRef.TabIndex = 1
        '
        'BtnTestar
        '
        Me.BtnTestar.Location = New System.Drawing.Point(267, 201)
        Me.BtnTestar.Name = "BtnTestar"
        Me.BtnTestar.Size = New System.Drawing.Size(125, 43)
        Me.BtnTestar.TabIndex = 4
        Me.BtnTestar.Text = "Testar chave"
        Me.BtnTestar.UseVisualStyleBackColor = True
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Image = CType(resources.GetObject("BtnSair.Image"), System.Drawing.Image)
        Me.BtnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSair.Location = New System.Drawing.Point(522, 238)
        Me.BtnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 5
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'GeraChave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(648, 284)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnTestar)
        Me.Controls.Add(Me.TxtDataRef)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtChave)
        Me.Controls.Add(Me.BtnGerarChave)
        Me.Controls.Add(Me.LblNome)
        Me.Controls.Add(Me.TxtNome)
        Me.KeyPreview = True
        Me.Name = "GeraChave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GeraChave"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNome As System.Windows.Forms.Label
    Friend WithEvents TxtNome As System.Windows.Forms.TextBox
    Friend WithEvents BtnGerarChave As System.Windows.Forms.Button
    Friend WithEvents TxtChave As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDataRef As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnTestar As System.Windows.Forms.Button
    Friend WithEvents BtnSair As System.Windows.Forms.Button
End Class
