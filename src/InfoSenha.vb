''' <summary>
''' Password prompt that compares the typed text with strArg(0). Load presets strRet(0) to
''' "CANCELADO", and a match sets "OK" and closes. A mismatch warns and keeps the form open for
''' another try.
''' </summary>
Public Class InfoSenha

    Private Sub InfoSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = FrmConfia.Icon

        If LeString("CorFundo") <> "" Then
            ' Same RRRGGGBBB layout, so "000064128" gives R 0, G 64, B 128.
            Dim R As Integer = Val(Mid(LeString("CorFundo"), 1, 3))
            Dim G As Integer = Val(Mid(LeString("CorFundo"), 4, 3))
            Dim B As Integer = Val(Mid(LeString("CorFundo"), 7, 3))
            BackColor = Color.FromArgb(R, G, B)
        End If

        strRet(0) = "CANCELADO"

    End Sub

    Private Sub BtnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancelar.Click
        strRet(0) = "CANCELADO"
        Close()
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        If TxtSenha.Text = strArg(0) Then
            strRet(0) = "OK"
            Close()
        Else
            MsgBox("Senha incorreta!", MsgBoxStyle.Critical)
            TxtSenha.Focus()
        End If

    End Sub

    Private Sub InfoSenha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character code 13, equal to Keys.Enter) moves focus as Tab would, and Handled
        ' stops further processing of the key.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

End Class
