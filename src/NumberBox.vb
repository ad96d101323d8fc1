''' <summary>
''' A number entry control that shows its value in a formatted label and takes keystrokes in a text
''' box placed just past its right edge. Clicking the label focuses that text box. Focus loads the
''' stored value into it, sizes fonts and starts a timer that mirrors the typed text into the label
''' and blinks a cursor picture. Losing focus stops the timer and parses the text into Valor, whose
''' setter reformats the label.
''' </summary>
Public Class NumberBox

    ''' <summary>
    ''' Count of timer ticks, kept across focus sessions; the cursor flips only on multiples of 5.
    ''' </summary>
    Private Revesa As Integer
    Private Numero As Double

    Public Event GanhouFoco(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub NumberBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The label covers the whole control, and the text box starts at x = Width + 1, outside
        ' the painted area.
        Me.LblNumber.Size = New Size(Me.Width, Me.Height)
        Me.TxtNumber.Location = New Point(Me.Width + 1, 0)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Shows the typed text with the "Standard" format, so 1234.5 appears with a thousands
        ' separator and two decimals.
        Me.LblNumber.Text = Format$(Me.TxtNumber.Text, "Standard")

        If (Me.TxtNumber.Text = "") Then
            Me.LblNumber.Text = Format$(0, "Standard")
        End If

        ' Ticks 0, 5, 10 and so on toggle the cursor, so it blinks once every five ticks.
        If Revesa Mod 5 = 0 Then
            If PicCursor.Visible Then
                PicCursor.Visible = False
            Else
                PicCursor.Visible = True
            End If
        End If
        Revesa += 1

    End Sub

    Property Valor As Double

        Get

            Return Me.Numero

        End Get

        Set(ByVal value As Double)

            Me.Numero = value
            Me.LblNumber.Text = Format$(Me.Numero, "Standard")

        End Set

    End Property

    Private Sub TxtNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumber.GotFocus

        RaiseEvent GanhouFoco(Me, e)

        Me.Timer1.Enabled = True
        Me.TxtNumber.Text = Valor
        DefineFonte()

    End Sub

    Private Sub LblNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblNumber.Click

        Me.TxtNumber.Focus()

    End Sub

    Private Sub TxtNumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumber.KeyPress

        ' Only single characters are filtered, so text such as "1.2.3" can still be typed.
        If Char.IsControl(e.KeyChar) = False AndAlso _
           Char.IsDigit(e.KeyChar) = False AndAlso _
           e.KeyChar <> "." AndAlso _
           e.KeyChar <> "," Then
            e.Handled = True
        End If

    End Sub

    Private Sub TxtNumber_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumber.LostFocus

        Me.Timer1.Enabled = False
        Me.PicCursor.Visible = False
        ' Leaving the box empty, or with text that is no number such as a lone separator, stores 0.
        If Not IsNumeric(Me.TxtNumber.Text) Then
            Me.Valor = 0
        Else
            Me.Valor = CDbl(Me.TxtNumber.Text)
        End If

    End Sub

    Private Sub NumberBox_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        DefineFonte()

    End Sub

    ''' <summary>
    ''' Font and cursor size follow the label height: up to 30 gives 10 pt, 31 to 50 gives 18 pt, 51
    ''' to 70 gives 36 pt, and above 70 gives 50 pt. The cursor sits 5 px from the right edge, so a
    ''' height of 40 puts its top at 40 / 2 - 15 = 5. The text box is reloaded from Valor, so a
    ''' resize during editing drops typed text that is not yet stored.
    ''' </summary>
    Private Sub DefineFonte()

        Me.LblNumber.Size = New Size(Me.Width, Me.Height)
        Me.TxtNumber.Text = Valor
        If Me.LblNumber.Height <= 30 Then
            Me.LblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
            Me.PicCursor.Size = New Size(2, 15)
            Me.PicCursor.Location = New Point(Me.Width - 5, Me.LblNumber.Height / 2 - 8)
        ElseIf Me.LblNumber.Height > 30 And Me.LblNumber.Height <= 50 Then
            Me.LblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
            Me.PicCursor.Size = New Size(3, 25)
            Me.PicCursor.Location = New Point(Me.Width - 5, Me.LblNumber.Height / 2 - 15)
        ElseIf Me.LblNumber.Height > 50 And Me.LblNumber.Height <= 70 Then
            Me.LblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular)
            Me.PicCursor.Size = New Size(3, 40)
            Me.PicCursor.Location = New Point(Me.Width - 5, Me.LblNumber.Height / 2 - 20)
        ElseIf Me.LblNumber.Height > 70 Then
            Me.LblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular)
            Me.PicCursor.Size = New Size(3, 60)
            Me.PicCursor.Location = New Point(Me.Width - 5, Me.LblNumber.Height / 2 - 30)
        End If

    End Sub

End Class
