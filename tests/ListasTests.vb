''' <summary>The pickers ListaClientes and ListaProd, from Localizar in Clientes and Produtos.</summary>
Public Class ListasTests
    Inherits Tela

    <Fact>
    Sub LocalizarCarregaOEscolhidoEFecharSemEscolhaNaoMudaNada()
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        Produto("00001", "ARROZ", 24.5)
        Produto("00002", "FEIJAO", 8)
        ' Kept so the Clientes handler can check the first picker was disposed after its choice.
        Dim Escolhida As ListaClientes = Nothing
        NaTela(Sub()
                   Dim F = Principal()
                   F.MenuCadCli.PerformClick()
                   F.MenuCadPro.PerformClick()
               End Sub,
               Sub(C As Clientes)
                   ' The first ListaClientes handler chooses 00002, which loads BIA.
                   Aciona(C.BtnLocalizar)
                   Assert.Equal("BIA", C.TxtNome.Text)
                   Assert.True(Escolhida.IsDisposed)
                   ' The second picker is closed by its BtnSair without a choice, so BIA stays
                   ' loaded.
                   Aciona(C.BtnLocalizar)
                   Assert.Equal("BIA", C.TxtNome.Text)
                   C.Close()
               End Sub,
               Sub(L As ListaClientes)
                   Escolhida = L
                   ' Escolhe returns a handler, which is called here directly on this picker.
                   Escolhe("00002")(L)
               End Sub,
               Sub(L As ListaClientes) Clica(L.BtnSair),
               Sub(P As Produtos)
                   ' The product picker is answered by the final Escolhe("00001").
                   Aciona(P.BtnLocalizar)
                   Assert.Equal("00001", P.TxtCodigo.Text)
                   Assert.Equal("ARROZ", P.TxtDescricao.Text)
                   P.Close()
               End Sub,
               Escolhe("00001"))
    End Sub

End Class
