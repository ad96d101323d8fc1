<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoPeriodo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoPeriodo))
        Me.TxtDataInicial = New System.Windows.Forms.DateTimePicker()
        Me.LblDataInicial = New System.Windows.Forms.Label()
        Me.TxtDataFinal = New System.Windows.Forms.DateTimePicker()
        Me.LblDataFinal = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtDataInicial
        '
        Me.TxtDataInicial.Location = New System.Drawing.Point(26, 37)
        Me.TxtDataInicial.Name = "TxtDataInicial"
        Me.TxtDataInicial.Size = New System.Drawing.Size(211, 20)
        Me.TxtDataInicial.TabIndex = 0
        '
        'LblDataInicial
        '
        Me.LblDataInicial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataInicial.Location = New System.Drawing.Point(23, 15)
        Me.LblDataInicial.Name = "LblDataInicial"
        Me.LblDataInicial.Size = New System.Drawing.Size(131, 16)
        Me.LblDataInicial.TabIndex = 94
        Me.LblDataInicial.Text = "Data inicial"
        '
        'TxtDataFinal
        '
        Me.TxtDataFinal.Location = New System.Drawing.Point(26, 93)
        Me.TxtDataFinal.Name = "TxtDataFinal"
        Me.TxtDataFinal.Size = New System.Drawing.Size(211, 20)
        Me.TxtDataFinal.TabIndex = 1
        '
        'LblDataFinal
        '
        Me.LblDataFinal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataFinal.Location = New System.Drawing.Point(23, 71)
        Me.LblDataFinal.Name = "LblDataFinal"
        Me.LblDataFinal.Size = New System.Drawing.Size(131, 16)
        Me.LblDataFinal.TabIndex = 96
        Me.LblDataFinal.Text = "Data final"
        '
        'BtnOk
        '
        Me.BtnOk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Image = CType(resources.GetObject("BtnOk.Image"), System.Drawing.Image)
        Me.BtnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOk.Location = New System.Drawing.Point(26, 133)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(91, 25)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.Image = CType(resources.GetObject("BtnCancelar.Image"), System.Drawing.Image)
        Me.BtnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancelar.Location = New System.Drawing.Point(146, 133)
        Me.BtnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(91, 25)
        Me.BtnCancelar.TabIndex = 3
        Me.BtnCancelar.Text = "    Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'InfoPeriodo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(264, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TxtDataFinal)
        Me.Controls.Add(Me.LblDataFinal)
        Me.Controls.Add(Me.TxtDataInicial)
        Me.Controls.Add(Me.LblDataInicial)
        Me.KeyPreview = True
        Me.Name = "InfoPeriodo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe o período"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtDataInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDataInicial As System.Windows.Forms.Label
    Friend WithEvents TxtDataFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDataFinal As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
End Class
