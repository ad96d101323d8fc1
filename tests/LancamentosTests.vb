''' <summary>Movimentos > Lançamentos: a customer's sales.</summary>
Public Class LancamentosTests
    Inherits Tela

    <Fact>
    Sub VendasSaoIncluidasAlteradasEExcluidas()
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        ' Price 24,50, used when the product is picked below.
        Produto("00001", "ARROZ", 24.5)
        NaTela(Sub() Principal().MenuLancamentos.PerformClick(),
               Sub(L As Lancamentos)
                   ' Digita types the code and moves focus to BtnNovo. Leaving the box looks up
                   ' the customer.
                   Digita(L.TxtCodigo, "1", L.BtnNovo)
                   Assert.Equal("ANA", L.LblNome.Text)
                   Clica(L.BtnNovo)
                   L.TxtDescricao.Text = "PÃO"
                   ' A lone separator left in a number box is no number, and stores 0.
                   L.TxtValor.Valor = 3
                   ' Only a separator is typed, which replaces the earlier 3.
                   Digita(L.TxtValor.TxtNumber, ",", L.TxtDescricao)
                   Assert.Equal(0.0, L.TxtValor.Valor)
                   L.TxtValor.Valor = 6.5
                   Clica(L.BtnIncluir)
                   ' A code typed after a sale of another customer stays the one typed.
                   Digita(L.TxtCodigo, "2", L.BtnNovo)
                   Assert.Equal("00002", L.TxtCodigo.Text)
                   Assert.Equal("BIA", L.LblNome.Text)
                   Clica(L.BtnNovo)
                   L.TxtQuantidade.Valor = 2
                   ' The product picker is answered by the first Escolhe("00001"). With quantity
                   ' 2, the value becomes 2 × 24,50 = 49,00.
                   Aciona(L.BtnProdutos)
                   Assert.Equal("ARROZ", L.TxtDescricao.Text)
                   Assert.Equal(49.0, L.TxtValor.Valor)
                   Clica(L.BtnIncluir)
                   ' The customer picker is answered by the second Escolhe("00001"), so ANA is
                   ' loaded again.
                   Aciona(L.BtnLocalizar)
                   Assert.Equal("ANA", L.LblNome.Text)
                   Clica(L.BtnNovo)
                   L.TxtDescricao.Text = "LEITE"
                   L.TxtValor.Valor = 4
                   Clica(L.BtnIncluir)
                   ' Row 0 is PÃO. Its value becomes 7 when saved.
                   Seleciona(L.GrdLst, 0)
                   L.TxtValor.Valor = 7
                   Clica(L.BtnSalvar)
                   Seleciona(L.GrdLst, 2)
                   ' The deletion is confirmed by Botao(DialogResult.Yes). Only PÃO and ARROZ
                   ' remain afterwards, so LEITE was the row removed.
                   Clica(L.BtnExcluir)
                   L.Close()
               End Sub,
               Escolhe("00001"), Escolhe("00001"), Botao(DialogResult.Yes))
        ' Ordered by Sequencia, so the rows come in the order they were included.
        Dim Linhas = Sql("SELECT Natureza, DataVenda, Cliente, NomeCliente, Quantidade, Descricao, Valor, Controle FROM Confia ORDER BY Sequencia").Rows
        Assert.Equal({"E", Date.Today, "00001", "ANA", 1.0, "PÃO", 7D, "N"}, Linhas(0).ItemArray)
        Assert.Equal({"E", Date.Today, "00002", "BIA", 2.0, "ARROZ", 49D, "N"}, Linhas(1).ItemArray)
        Assert.Equal(2, Linhas.Count)
        ' Values written as text are dates and numbers to the balance.
        Assert.Equal(49.0, SaldoAnterior("00002", Date.Today.AddDays(1)))
        Assert.Equal(0.0, SaldoAnterior("00002", Date.Today))
    End Sub

    <Fact>
    Sub SemCodigoClienteDesconhecidoOuSemDescricaoNadaEIncluido()
        Cliente("00001", "ANA")
        ' An earlier sale is listed, and the list loads its customer as the focus leaves the code.
        Movimento("E", Date.Today, "00001", "PÃO", 6.5)
        NaTela(Sub() Principal().MenuLancamentos.PerformClick(),
               Sub(L As Lancamentos)
                   ' An empty code, then Novo. This is the case that raises the missing-code
                   ' message.
                   Digita(L.TxtCodigo, "", L.BtnNovo)
                   Clica(L.BtnNovo)
                   Digita(L.TxtCodigo, "9", L.BtnNovo)
                   ' An unknown code shows this label. Including a sale for it adds no row and
                   ' shows no message.
                   Assert.Equal("CLIENTE NÃO CADASTRADO", L.LblNome.Text)
                   Clica(L.BtnNovo)
                   L.TxtDescricao.Text = "PÃO"
                   L.TxtValor.Valor = 6.5
                   Clica(L.BtnIncluir)
                   ' Novo clicked while the focus is still in the code box.
                   Foca(L.TxtCodigo)
                   L.TxtCodigo.Text = "9"
                   ' PerformClick runs Novo without taking focus from the code box, so the lookup
                   ' has not run.
                   L.BtnNovo.PerformClick()
                   L.TxtDescricao.Text = "LEITE"
                   Clica(L.BtnIncluir)
                   Digita(L.TxtCodigo, "1", L.BtnNovo)
                   Clica(L.BtnNovo)
                   ' ANA is loaded but there is no description. This raises the second message.
                   Clica(L.BtnIncluir)
                   L.Close()
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.OK))
        ' Two messages in total, one per Botao(DialogResult.OK) handler. The unknown-code attempts
        ' add none.
        Assert.Equal({"Informe o código do cliente!", "Informe a descrição do lançamento!"}, Mensagens)
        ' Only the seeded sale remains.
        Assert.Equal(1, Sql("SELECT * FROM Confia").Rows.Count)
    End Sub

End Class
