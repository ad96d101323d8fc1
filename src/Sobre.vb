''' <summary>
''' About dialog that shows the program version, borrows the main form's icon, tints its background
''' from a saved setting and hands its labels' web and mail targets to the shell. OK simply closes
''' it.
''' </summary>
Public Class Sobre

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.Close()

    End Sub

    Private Sub Sobre_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        LblVersao.Text = Versao
        Me.Icon = FrmConfia.Icon

        Dim R, G, B As Integer

        ' The setting holds three 3-digit fields, so "255128000" gives R=255, G=128, B=0. An empty
        ' setting keeps the designer color.
        If LeString("CorFundo") <> "" Then
            R = Val(Mid(LeString("CorFundo"), 1, 3))
            G = Val(Mid(LeString("CorFundo"), 4, 3))
            B = Val(Mid(LeString("CorFundo"), 7, 3))
            Me.BackColor = Color.FromArgb(R, G, B)
        End If

    End Sub

    Private Sub LblZenrorio_Click(sender As Object, e As EventArgs) Handles LblZenrorio.Click
        System.Diagnostics.Process.Start("https://www.zenrorio.example")
    End Sub

    Private Sub LblSuporte1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblSuporte1.LinkClicked
        ' A mailto target opens the user's default mail client.
        System.Diagnostics.Process.Start("mailto:suporte@zenrorio.example")
    End Sub

    Private Sub LblSuporte2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblSuporte2.LinkClicked
        System.Diagnostics.Process.Start("mailto:atendimento@zenrorio.example")
    End Sub

End Class
