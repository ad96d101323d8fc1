''' <summary>Movimentos > Pagamentos: the Confia rows whose Natureza is not E.</summary>
Public Class PagamentosTests
    Inherits Tela

    <Fact>
    Sub UmPagamentoIncluidoBaixaOSaldoNaFichaENaoEntraNasContasVencidas()
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        ' A 100,00 sale from forty days ago. The payment is deducted from it.
        Movimento("E", Date.Today.AddDays(-40), "00001", "COMPRAS", 100)
        Dim Ficha As String() = Nothing, Vencidas As Integer = -1
        NaTela(Sub()
                   Dim F = Principal()
                   F.MenuPagamentos.PerformClick()
                   F.MenuFichaCliente.PerformClick()
                   F.MenuContasVencidas.PerformClick()
               End Sub,
               Sub(P As Pagamentos)
                   Digita(P.TxtCodigo, "1", P.BtnNovo)
                   Assert.Equal("ANA", P.LblNome.Text)
                   Clica(P.BtnNovo)
                   P.TxtDescricao.Text = "DINHEIRO"
                   P.TxtValor.Valor = 30
                   Clica(P.BtnIncluir)
                   ' The picker that Localizar opens is answered by Escolhe("00002"). PIX,
                   ' included after it, is deleted below as row 1, confirmed by
                   ' Botao(DialogResult.Yes).
                   Clica(P.BtnLocalizar)
                   Clica(P.BtnNovo)
                   P.TxtDescricao.Text = "PIX"
                   P.TxtValor.Valor = 5
                   Clica(P.BtnIncluir)
                   Seleciona(P.GrdLst, 0)
                   Assert.Equal("DINHEIRO", P.TxtDescricao.Text)
                   ' DINHEIRO goes from 30 to 40 when saved.
                   P.TxtValor.Valor = 40
                   Clica(P.BtnSalvar)
                   Seleciona(P.GrdLst, 1)
                   Clica(P.BtnExcluir)
                   Assert.Equal(1, P.GrdLst.Items.Count)
                   P.Close()
               End Sub,
               Escolhe("00002"), Botao(DialogResult.Yes),
               Sub(I As InfoPeriodo) Clica(I.BtnOk),
               Sub(F As FichaCliente)
                   ' Typing "1" and moving focus to BtnSair loads ANA's ficha.
                   Digita(F.TxtCodigo, "1", F.BtnSair)
                   ' Row 0 is the opening balance, so row 1 is the payment.
                   Ficha = F.GrdLst.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text).ToArray()
                   F.Close()
               End Sub,
               Sub(I As InfoPeriodo) Clica(I.BtnOk),
               Sub(C As ContasVencidas)
                   ' Must be 0: the payment does not appear among the accounts for the period
                   ' confirmed by Ok.
                   Vencidas = C.GrdLst.Items.Count
                   C.Close()
               End Sub)
        ' Single() also checks that exactly one payment row remains after the deletion.
        Dim Linha = Sql("SELECT Natureza, DataVenda, DataRef, Cliente, NomeCliente, Quantidade, Descricao, Valor, Controle FROM Confia WHERE Natureza = 'P'").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"P", Date.Today, Date.Today, "00001", "ANA", 1.0, "DINHEIRO", 40D, "N"}, Linha.ItemArray)
        ' 100 − 40 = 60,00.
        Assert.Equal(60.0, SaldoAnterior("00001", Date.Today.AddDays(1)))
        Assert.Equal({"PAGAMENTO", Date.Today.ToString("dd/MM/yyyy"), "1,00", "DINHEIRO", "40,00 (-)", "60,00"}, Ficha)
        Assert.Equal(0, Vencidas)
    End Sub

    <Fact>
    Sub SemCodigoClienteDesconhecidoOuSemDescricaoNadaEIncluido()
        Cliente("00001", "ANA")
        NaTela(Sub() Principal().MenuPagamentos.PerformClick(),
               Sub(P As Pagamentos)
                   Clica(P.BtnNovo)
                   ' The unknown code 9 leads to an Incluir that adds nothing and shows no
                   ' message.
                   Digita(P.TxtCodigo, "9", P.BtnNovo)
                   Assert.Equal("CLIENTE NÃO CADASTRADO", P.LblNome.Text)
                   Clica(P.BtnNovo)
                   P.TxtDescricao.Text = "PIX"
                   P.TxtValor.Valor = 5
                   Clica(P.BtnIncluir)
                   Digita(P.TxtCodigo, "1", P.BtnNovo)
                   Clica(P.BtnNovo)
                   ' ANA is loaded but there is no description. This raises the second message.
                   Clica(P.BtnIncluir)
                   P.Close()
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.OK))
        ' The first message comes from Incluir without a code. The Novo at the start shows none.
        Assert.Equal({"Informe o código do cliente!", "Informe a descrição do pagamento!"}, Mensagens)
        ' No payment of any kind was stored.
        Assert.Equal(0, Sql("SELECT * FROM Confia").Rows.Count)
    End Sub

End Class
