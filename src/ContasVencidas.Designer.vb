<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContasVencidas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContasVencidas))
        Me.LblTitulo = New System.Windows.Forms.Label
        Me.PicLancamentos = New System.Windows.Forms.PictureBox
        Me.LblPeriodo = New System.Windows.Forms.Label
        Me.GrdLst = New System.Windows.Forms.ListView
        Me.BtnSair = New System.Windows.Forms.Button
        Me.BtnBaixar = New System.Windows.Forms.Button
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LblTitulo.Location = New System.Drawing.Point(80, 30)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(276, 24)
        Me.LblTitulo.TabIndex = 160
        Me.LblTitulo.Text = "Contas vencidas no período"
        '
        'PicLancamentos
        '
        Me.PicLancamentos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLancamentos.Image = My.Resources.Resources.Confia05
        Me.PicLancamentos.Location = New System.Drawing.Point(15, 13)
        Me.PicLancamentos.Name = "PicLancamentos"
        Me.PicLancamentos.Size = New System.Drawing.Size(70, 59)
        Me.PicLancamentos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLancamentos.TabIndex = 159
        Me.PicLancamentos.TabStop = False
        '
        'LblPeriodo
        '
        Me.LblPeriodo.AutoSize = True
        Me.LblPeriodo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodo.Location = New System.Drawing.Point(426, 77)
        Me.LblPeriodo.Name = "LblPeriodo"
        Me.LblPeriodo.Size = New System.Drawing.Size(212, 18)
        Me.LblPeriodo.TabIndex = 174
        Me.LblPeriodo.Text = "Período: 00/00/00 a 00/00/00"
        Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrdLst
        '
        Me.GrdLst.AllowColumnReorder = True
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.CheckBoxes = True
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.LabelEdit = False
        Me.GrdLst.Location = New System.Drawing.Point(15, 111)
        Me.GrdLst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(820, 335)
        Me.GrdLst.TabIndex = 2
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Image = CType(resources.GetObject("BtnSair.Image"), System.Drawing.Image)
        Me.BtnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSair.Location = New System.Drawing.Point(726, 69)
        Me.BtnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 32)
        Me.BtnSair.TabIndex = 0
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'BtnBaixar
        '
        Me.BtnBaixar.Location = New System.Drawing.Point(15, 78)
        Me.BtnBaixar.Name = "BtnBaixar"
        Me.BtnBaixar.Size = New System.Drawing.Size(167, 26)
        Me.BtnBaixar.TabIndex = 1
        Me.BtnBaixar.Text = "Baixar contas selecionadas"
        Me.BtnBaixar.UseVisualStyleBackColor = True
        '
        'ContasVencidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(847, 464)
        Me.Controls.Add(Me.BtnBaixar)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.GrdLst)
        Me.Controls.Add(Me.LblPeriodo)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.PicLancamentos)
        Me.KeyPreview = True
        Me.Name = "ContasVencidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contas vencidas no período"
        CType(Me.PicLancamentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents PicLancamentos As System.Windows.Forms.PictureBox
    Friend WithEvents LblPeriodo As System.Windows.Forms.Label
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
    Friend WithEvents BtnSair As System.Windows.Forms.Button
    Friend WithEvents BtnBaixar As System.Windows.Forms.Button
End Class
