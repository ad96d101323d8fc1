''' <summary>
''' Form that builds a key from the typed name and a date one hundred years ahead, and decodes a
''' typed key into a message box.
''' </summary>
Public Class GeraChave

    Private Sub GeraChave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon
    End Sub

    Private Sub BtnGerarChave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGerarChave.Click
        TxtChave.Text = CriaChave(TxtNome.Text, DateAdd(DateInterval.Year, 100, Date.Now.Date), 1)
    End Sub

    Private Sub BtnTestar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTestar.Click
        ' Character 4 holds the licence count as 74 minus its code, so 73 gives 1. Characters 5 to
        ' 12 hold the date and the rest holds the name.
        Dim LocComp As Integer = 74 - Asc(Mid(TxtChave.Text, 4, 1))
        Dim MsgChave As String
        MsgChave = "Nome de registro: " & LeChave(Mid(TxtChave.Text, 13)) & vbCrLf & _
                        "Data de referência: " & InvData(LeDataReg(Mid(TxtChave.Text, 5, 8))) & vbCrLf & _
                        "Número de licenças: " & LocComp & vbCrLf & _
                        "Teste de CRC: " & TestaCRC(TxtChave.Text)
        MsgBox(MsgChave)
    End Sub

    Private Sub GeraChave_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab and moves focus to the next control. Marking the key handled stops its
        ' default processing.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub
End Class
