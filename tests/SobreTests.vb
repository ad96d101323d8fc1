''' <summary>Ajuda > Sobre and Ajuda > Manual de instruções (the manual at the program's path).</summary>
Public Class SobreTests
    Inherits Tela

    <Fact>
    Sub SobreMostraAVersaoNaCorDeFundoEManualELinksVaoParaODesktop()
        ' The value is read back in three-digit parts, 010, 120 and 230, matching the color
        ' asserted below.
        SalvaString("CorFundo", "010120230")
        ' The desktop's opener, as this test's own: it notes what it is handed.
        Dim Pedidos = Path.Combine(Pasta, "pedidos.txt")
        ' The script appends its first argument as one line, so each open request can be counted
        ' and compared.
        File.WriteAllText(Path.Combine(Pasta, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Pedidos & """" & vbLf)
        Shell("chmod +x """ & Path.Combine(Pasta, "xdg-open") & """", AppWinStyle.Hide, True, 5000)
        ' On Unix this name is not rooted, so it is a file in the current folder, Pasta. The
        ' expected request below joins it the same way.
        File.WriteAllText("C:\Confia\ManualConfia.pdf", "")
        Dim Caminho = Environment.GetEnvironmentVariable("PATH")
        ' Putting Pasta first makes the program find the script before the system's xdg-open.
        Environment.SetEnvironmentVariable("PATH", Pasta & ":" & Caminho)
        Dim Versao As String = Nothing, Fundo As Color
        Try
            NaTela(Sub()
                       Dim F = Principal()
                       F.MenuSobre.PerformClick()
                       F.MenuManual.PerformClick()
                   End Sub,
                   Sub(S As Sobre)
                       Versao = S.LblVersao.Text
                       Fundo = S.BackColor
                       Aciona(S.LblZenrorio)
                       For Each Link In {S.LblSuporte1, S.LblSuporte2}
                           GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
                       Next
                       Clica(S.BtnOK)
                   End Sub)
        Finally
            ' PATH is restored even when NaTela throws.
            Environment.SetEnvironmentVariable("PATH", Caminho)
        End Try
        Assert.Equal("Versão 1.0.01", Versao)
        Assert.Equal(Color.FromArgb(10, 120, 230).ToArgb(), Fundo.ToArgb())
        Dim Esperados = {"https://www.zenrorio.example", "mailto:suporte@zenrorio.example", "mailto:atendimento@zenrorio.example", Path.Combine(Pasta, "C:\Confia\ManualConfia.pdf")}
        ' The opener runs apart from the program, so this waits up to 50 × 100 ms = 5 s for all
        ' four requests.
        For Tentativa = 1 To 50
            If File.Exists(Pedidos) AndAlso File.ReadAllLines(Pedidos).Length = 4 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Sorting both sides makes the check independent of the order in which the openers finish.
        Assert.Equal(Esperados.OrderBy(Function(T) T), File.ReadAllLines(Pedidos).OrderBy(Function(T) T))
    End Sub

End Class
