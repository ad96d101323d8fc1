<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListaProd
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
        Me.GrdLst = New System.Windows.Forms.ListView
        Me.BtnOK = New System.Windows.Forms.Button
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
        Me.LblTitulo.Size = New System.Drawing.Size(185, 24)
        Me.LblTitulo.TabIndex = 3
        Me.LblTitulo.Text = "Localizar produto"
        '
        'GrdLst
        '
        Me.GrdLst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GrdLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrdLst.FullRowSelect = True
        Me.GrdLst.GridLines = True
        Me.GrdLst.HideSelection = False
        Me.GrdLst.Location = New System.Drawing.Point(15, 50)
        Me.GrdLst.MultiSelect = False
        Me.GrdLst.Name = "GrdLst"
        Me.GrdLst.Size = New System.Drawing.Size(560, 300)
        Me.GrdLst.TabIndex = 0
        Me.GrdLst.UseCompatibleStateImageBehavior = False
        '
        'BtnOK
        '
        Me.BtnOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.Location = New System.Drawing.Point(351, 360)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(109, 34)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnSair
        '
        Me.BtnSair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSair.Location = New System.Drawing.Point(466, 360)
        Me.BtnSair.Name = "BtnSair"
        Me.BtnSair.Size = New System.Drawing.Size(109, 34)
        Me.BtnSair.TabIndex = 2
        Me.BtnSair.Text = "Sair"
        Me.BtnSair.UseVisualStyleBackColor = True
        '
        'ListaProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(590, 408)
        Me.Controls.Add(Me.BtnSair)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.GrdLst)
        Me.Controls.Add(Me.LblTitulo)
        Me.KeyPreview = True
        Me.Name = "ListaProd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Localizar produto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents GrdLst As System.Windows.Forms.ListView
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnSair As System.Windows.Forms.Button
End Class
