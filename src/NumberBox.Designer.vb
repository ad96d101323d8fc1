<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumberBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TxtNumber = New System.Windows.Forms.TextBox()
        Me.PicCursor = New System.Windows.Forms.PictureBox()
        Me.LblNumber = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNumber
        '
        Me.TxtNumber.Location = New System.Drawing.Point(303, 2)
        Me.TxtNumber.Name = "TxtNumber"
        Me.TxtNumber.Size = New System.Drawing.Size(193, 20)
        Me.TxtNumber.TabIndex = 6
        Me.TxtNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PicCursor
        '
        Me.PicCursor.BackColor = System.Drawing.SystemColors.ControlText
        Me.PicCursor.Location = New System.Drawing.Point(185, 5)
        Me.PicCursor.Name = "PicCursor"
        Me.PicCursor.Size = New System.Drawing.Size(2, 15)
        Me.PicCursor.TabIndex = 5
        Me.PicCursor.TabStop = False
        Me.PicCursor.Visible = False
        '
        'LblNumber
        '
        Me.LblNumber.BackColor = System.Drawing.SystemColors.HighlightText
        Me.LblNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumber.Location = New System.Drawing.Point(0, 0)
        Me.LblNumber.Name = "LblNumber"
        Me.LblNumber.Size = New System.Drawing.Size(190, 25)
        Me.LblNumber.TabIndex = 4
        Me.LblNumber.Text = "0,00"
        Me.LblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumberBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PicCursor)
        Me.Controls.Add(Me.LblNumber)
        Me.Controls.Add(Me.TxtNumber)
        Me.Name = "NumberBox"
        Me.Size = New System.Drawing.Size(499, 25)
        CType(Me.PicCursor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNumber As System.Windows.Forms.TextBox
    Friend WithEvents PicCursor As System.Windows.Forms.PictureBox
    Friend WithEvents LblNumber As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
