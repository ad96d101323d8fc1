<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sobre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sobre))
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblVersao = New System.Windows.Forms.Label()
        Me.LblZenrorio = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblSuporte1 = New System.Windows.Forms.LinkLabel()
        Me.LblSuporte2 = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PicRelContas = New System.Windows.Forms.PictureBox()
        CType(Me.PicRelContas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOK.Location = New System.Drawing.Point(191, 272)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(109, 34)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(134, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 19)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "CONFIA - Controle de Fiados"
        '
        'LblVersao
        '
        Me.LblVersao.AutoSize = True
        Me.LblVersao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersao.Location = New System.Drawing.Point(201, 47)
        Me.LblVersao.Name = "LblVersao"
        Me.LblVersao.Size = New System.Drawing.Size(84, 15)
        Me.LblVersao.TabIndex = 8
        Me.LblVersao.Text = "Versão 1.0.00"
        '
        'LblZenrorio
        '
        Me.LblZenrorio.AutoSize = True
        Me.LblZenrorio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblZenrorio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZenrorio.Location = New System.Drawing.Point(189, 68)
        Me.LblZenrorio.Name = "LblZenrorio"
        Me.LblZenrorio.Size = New System.Drawing.Size(106, 15)
        Me.LblZenrorio.TabIndex = 9
        Me.LblZenrorio.Text = "© 2025 Zenrorio"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(132, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(231, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Sistema para controle de vendas a prazo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(190, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "E-mails do suporte"
        '
        'LblSuporte1
        '
        Me.LblSuporte1.AutoSize = True
        Me.LblSuporte1.Location = New System.Drawing.Point(185, 162)
        Me.LblSuporte1.Name = "LblSuporte1"
        Me.LblSuporte1.Size = New System.Drawing.Size(119, 13)
        Me.LblSuporte1.TabIndex = 12
        Me.LblSuporte1.TabStop = True
        Me.LblSuporte1.Text = "suporte@zenrorio.example"
        Me.LblSuporte1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSuporte2
        '
        Me.LblSuporte2.AutoSize = True
        Me.LblSuporte2.Location = New System.Drawing.Point(186, 185)
        Me.LblSuporte2.Name = "LblSuporte2"
        Me.LblSuporte2.Size = New System.Drawing.Size(115, 13)
        Me.LblSuporte2.TabIndex = 13
        Me.LblSuporte2.TabStop = True
        Me.LblSuporte2.Text = "atendimento@zenrorio.example"
        Me.LblSuporte2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(41, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(415, 35)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Proibida a reprodução, cópia ou venda deste programa de computador por meios não " & _
    "autorizados pelo autor."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicRelContas
        '
        Me.PicRelContas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicRelContas.Image = My.Resources.Resources.Confia06
        Me.PicRelContas.Location = New System.Drawing.Point(25, 15)
        Me.PicRelContas.Name = "PicRelContas"
        Me.PicRelContas.Size = New System.Drawing.Size(67, 55)
        Me.PicRelContas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicRelContas.TabIndex = 40
        Me.PicRelContas.TabStop = False
        '
        'Sobre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(491, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.PicRelContas)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblSuporte2)
        Me.Controls.Add(Me.LblSuporte1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblZenrorio)
        Me.Controls.Add(Me.LblVersao)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnOK)
        Me.KeyPreview = True
        Me.Name = "Sobre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sobre o Confia - Controle de Fiados"
        CType(Me.PicRelContas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblVersao As System.Windows.Forms.Label
    Friend WithEvents LblZenrorio As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblSuporte1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LblSuporte2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PicRelContas As System.Windows.Forms.PictureBox
End Class
