''' <summary>Cadastros > Cadastro da empresa: the Empresa row with Sequencia = 1.</summary>
Public Class EmpresaTests
    Inherits Tela

    <Fact>
    Sub OsDadosSalvosVoltamAposReiniciarEALicencaNaoMuda()
        ' The licence fields are captured first, to show that saving the company data leaves them
        ' unchanged.
        Dim Licenca = Sql("SELECT Registro, Aux FROM Empresa").Rows(0).ItemArray
        NaTela(Sub() Principal().MenuCadEmp.PerformClick(),
               SalvaEmpresa(),
               Botao(DialogResult.OK))
        ' Mensagens holds the texts of the message boxes shown. Botao(DialogResult.OK) answered
        ' this one.
        Assert.Equal({"Registro salvo com sucesso!"}, Mensagens)
        ' Closing the connection makes the next opening read the saved row from the database
        ' again.
        ConexaoDB.FechaConexao()
        Dim Lidos As String() = Nothing
        Dim Janela As Empresa = Nothing
        NaTela(Sub()
                   Principal().MenuCadEmp.PerformClick()
                   ' A window closed and left to Mono's finalizer ends the program.
                   Assert.True(Janela.IsDisposed)
               End Sub,
               Sub(E As Empresa)
                   ' The window is kept so that the next menu click can check it was disposed
                   ' after Close.
                   Janela = E
                   Lidos = {E.TxtNome.Text, E.TxtEndereco.Text, E.TxtCidade.Text, E.TxtUF.Text, E.TxtFone.Text}
                   E.Close()
               End Sub)
        Assert.Equal({"MERCEARIA BOA VISTA", "RUA DIREITA, 10", "LAVRAS", "MG", "(35) 3821-0000"}, Lidos)
        Assert.Equal(Licenca, Sql("SELECT Registro, Aux FROM Empresa").Rows(0).ItemArray)
    End Sub

    <Fact>
    Sub SemNomeNadaESalvo()
        NaTela(Sub() Principal().MenuCadEmp.PerformClick(),
               Sub(E As Empresa)
                   E.TxtCidade.Text = "LAVRAS"
                   Clica(E.BtnSalvar)
                   E.Close()
               End Sub,
               Botao(DialogResult.OK))
        Assert.Equal({"Os dados da empresa estão incompletos!"}, Mensagens)
        ' Without a name nothing is written, so the city stays empty.
        Assert.Equal("", Sql("SELECT Cidade FROM Empresa").Rows(0)(0))
    End Sub

End Class
