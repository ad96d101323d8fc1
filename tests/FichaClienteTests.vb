''' <summary>Relatórios > Ficha do cliente no vídeo.</summary>
Public Class FichaClienteTests
    Inherits Tela

    <Fact>
    Sub MostraOSaldoAnteriorEOsMovimentosDoPeriodoComOSaldoApósCada()
        Dim Hoje = Date.Today
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        ' Before the period the balance is 100 − 30 = 70,00. That is the SALDO ANTERIOR row.
        Movimento("E", Hoje.AddDays(-40), "00001", "ANTES", 100)
        Movimento("P", Hoje.AddDays(-35), "00001", "PAGO ANTES", 30)
        Movimento("E", Hoje.AddDays(-5), "00001", "ARROZ", 24.5)
        Movimento("P", Hoje.AddDays(-2), "00001", "PIX", 50)
        Movimento("E", Hoje, "00001", "HOJE", 10)
        ' Tomorrow is after the period's end, so it is absent from the rows.
        Movimento("E", Hoje.AddDays(1), "00001", "DEPOIS", 7)
        ' Dated one day before the period starts, this becomes BIA's whole opening balance of
        ' 99,00.
        Movimento("E", Hoje.AddDays(-31), "00002", "SO ANTES", 99)
        Dim TextoPeriodo As String = Nothing, Nome As String = Nothing
        Dim Ana As String(,) = Nothing, Bia As String(,) = Nothing
        NaTela(Sub() Principal().MenuFichaCliente.PerformClick(),
               Periodo(Hoje.AddDays(-30), Hoje),
               Sub(F As FichaCliente)
                   TextoPeriodo = F.LblPeriodo.Text
                   ' Typing "1" and moving focus to the list loads customer 00001, shown as ANA.
                   Digita(F.TxtCodigo, "1", F.GrdLst)
                   Nome = F.LblNome.Text
                   Ana = Linhas(F.GrdLst)
                   ' The picker that Localizar opens is answered by Escolhe("00002"), which loads
                   ' BIA's ficha.
                   Clica(F.BtnLocalizar)
                   Bia = Linhas(F.GrdLst)
                   F.Close()
               End Sub,
               Escolhe("00002"))
        Assert.Equal("Período: " & Hoje.AddDays(-30).ToString("dd/MM/yyyy") & " a " & Hoje.ToString("dd/MM/yyyy"), TextoPeriodo)
        Assert.Equal("ANA", Nome)
        ' Running balance: 70 + 24,50 = 94,50, then 94,50 − 50 = 44,50, then 44,50 + 10 = 54,50.
        Assert.Equal({
            {"", "", "", "", "SALDO ANTERIOR", "70,00"},
            {"LANÇAMENTO", Hoje.AddDays(-5).ToString("dd/MM/yyyy"), "1,00", "ARROZ", "24,50 (+)", "94,50"},
            {"PAGAMENTO", Hoje.AddDays(-2).ToString("dd/MM/yyyy"), "1,00", "PIX", "50,00 (-)", "44,50"},
            {"LANÇAMENTO", Hoje.ToString("dd/MM/yyyy"), "1,00", "HOJE", "10,00 (+)", "54,50"}}, Ana)
        ' A customer with no rows in the period: the opening balance alone.
        Assert.Equal({{"", "", "", "", "SALDO ANTERIOR", "99,00"}}, Bia)
    End Sub

    Private Shared Function Linhas(ByVal Lista As ListView) As String(,)
        ' Six columns. Every row must have at least six subitems, or SubItems(J) throws.
        Dim Tabela(Lista.Items.Count - 1, 5) As String
        For I = 0 To Lista.Items.Count - 1
            For J = 0 To 5
                Tabela(I, J) = Lista.Items(I).SubItems(J).Text
            Next
        Next
        Return Tabela
    End Function

End Class
