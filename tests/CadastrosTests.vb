''' <summary>Cadastros > Cadastro de clientes and Cadastro de produtos.</summary>
Public Class CadastrosTests
    Inherits Tela

    <Fact>
    Sub ClientesSaoIncluidosAlteradosEExcluidos()
        NaTela(Sub() Principal().MenuCadCli.PerformClick(),
               Sub(C As Clientes)
                   Clica(C.BtnNovo)
                   ' On an empty table the first new code is "00001", and the next one is "00002".
                   Assert.Equal("00001", C.TxtCodigo.Text)
                   Foca(C.TxtNome)
                   C.TxtNome.Text = "ANA"
                   C.TxtCidade.Text = "LAVRAS"
                   Clica(C.BtnIncluir)
                   Clica(C.BtnNovo)
                   Assert.Equal("00002", C.TxtCodigo.Text)
                   Foca(C.TxtNome)
                   C.TxtNome.Text = "BIA"
                   Clica(C.BtnIncluir)
                   ' Selecting the first row loads ANA back into the fields.
                   Seleciona(C.GrdLst, 0)
                   Assert.Equal("ANA", C.TxtNome.Text)
                   ' Going back to the name keeps what was changed meanwhile.
                   C.TxtCidade.Text = "PERDÕES"
                   Foca(C.TxtNome)
                   C.TxtNome.Text = "ANA MARIA"
                   Clica(C.BtnSalvar)
                   Seleciona(C.GrdLst, 1)
                   Clica(C.BtnExcluir)
                   C.Close()
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.Yes))
        ' Only two messages are expected: the inclusions show none, and just the save and the
        ' delete question produce text.
        Assert.Equal({"Registro salvo com sucesso!", "Tem certeza que deseja excluir este item?"}, Mensagens)
        Dim Linhas = Sql("SELECT Codigo, Nome, Cidade FROM Clientes").Rows
        ' One row is left: BIA was deleted, and ANA kept both the changed city and the changed
        ' name.
        Assert.Equal({"00001", "ANA MARIA", "PERDÕES"}, Linhas.Cast(Of DataRow).Single().ItemArray)

        ' After a restart the form lists it again.
        ConexaoDB.FechaConexao()
        NaTela(Sub() Principal().MenuCadCli.PerformClick(),
               Sub(C As Clientes)
                   ' In the customer list the name is the third column, SubItems(2).
                   Assert.Equal("ANA MARIA", C.GrdLst.Items.Cast(Of ListViewItem).Single().SubItems(2).Text)
                   C.Close()
               End Sub)
    End Sub

    <Fact>
    Sub ClienteSemNomeERecusadoNovoSegueOMaiorCodigoENaoConfirmarNaoExclui()
        ' The codes leave a gap, so the expected "00008" shows that Novo follows the highest code
        ' (7 + 1) and does not use a row count, which would give "00003".
        Cliente("00001", "ANA")
        Cliente("00007", "BIA")
        NaTela(Sub() Principal().MenuCadCli.PerformClick(),
               Sub(C As Clientes)
                   Clica(C.BtnNovo)
                   Assert.Equal("00008", C.TxtCodigo.Text)
                   Foca(C.TxtNome)
                   ' The name is left empty, so Incluir is refused with the "incompletos" message.
                   Clica(C.BtnIncluir)
                   Seleciona(C.GrdLst, 0)
                   ' The delete question is answered No, so the selected row must survive.
                   Clica(C.BtnExcluir)
                   C.Close()
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.No))
        Assert.Equal({"Os dados do cliente estão incompletos!", "Tem certeza que deseja excluir este item?"}, Mensagens)
        ' Both rows are still there: the refused inclusion added none and the declined delete
        ' removed none.
        Assert.Equal(2, Sql("SELECT * FROM Clientes").Rows.Count)
    End Sub

    <Fact>
    Sub ProdutosSaoIncluidosAlteradosEExcluidos()
        NaTela(Sub() Principal().MenuCadPro.PerformClick(),
               Sub(P As Produtos)
                   Clica(P.BtnNovo)
                   Assert.Equal("00001", P.TxtCodigo.Text)
                   P.TxtDescricao.Text = "ARROZ 5KG"
                   P.TxtPrecoCompra.Valor = 18.9
                   P.TxtPrecoVenda.Valor = 24.5
                   Clica(P.BtnIncluir)
                   Clica(P.BtnNovo)
                   Assert.Equal("00002", P.TxtCodigo.Text)
                   P.TxtDescricao.Text = "FEIJÃO"
                   P.TxtUnidade.Text = "KG"
                   P.TxtPrecoVenda.Valor = 8
                   Clica(P.BtnIncluir)
                   Seleciona(P.GrdLst, 0)
                   Assert.Equal("ARROZ 5KG", P.TxtDescricao.Text)
                   ' Only the sale price is changed, so the saved row must keep the purchase price
                   ' of 18.9.
                   P.TxtPrecoVenda.Valor = 25.75
                   Clica(P.BtnSalvar)
                   Seleciona(P.GrdLst, 1)
                   Clica(P.BtnExcluir)
                   P.Close()
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.Yes))
        Dim Linha = Sql("SELECT Codigo, Descricao, Unidade, PrecoCompra, PrecoVenda FROM Produtos").Rows.Cast(Of DataRow).Single()
        ' The first product was included with no unit typed, and it is stored as "UN". The prices
        ' come back as Decimal, hence the D literals.
        Assert.Equal({"00001", "ARROZ 5KG", "UN", 18.9D, 25.75D}, Linha.ItemArray)
    End Sub

    <Fact>
    Sub ProdutoComPrecoDeVendaZeroERecusado()
        NaTela(Sub() Principal().MenuCadPro.PerformClick(),
               Sub(P As Produtos)
                   Clica(P.BtnNovo)
                   ' A purchase price is set, but the sale price stays 0, and that alone is
                   ' refused.
                   P.TxtDescricao.Text = "BRINDE"
                   P.TxtPrecoCompra.Valor = 3
                   Clica(P.BtnIncluir)
                   P.Close()
               End Sub,
               Botao(DialogResult.OK))
        Assert.Equal({"Os dados do produto estão incompletos!"}, Mensagens)
        ' The refused inclusion stored nothing.
        Assert.Equal(0, Sql("SELECT * FROM Produtos").Rows.Count)
    End Sub

End Class
