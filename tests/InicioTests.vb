''' <summary>The start and the licence check (FrmConfia.Protecao).</summary>
Public Class InicioTests
    Inherits Tela

    Public Sub New()
        MyBase.New(PrimeiroInicio:=False)
    End Sub

    <Fact>
    Sub OPrimeiroInicioGravaAChaveProvisoriaEAbreAJanelaPrincipal()
        Dim Menus As String() = Nothing, Botoes As Integer
        NaTela(Sub() GetType(FrmConfia).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
               Sub(F As FrmConfia)
                   Menus = F.MenuPrincipal.Items.Cast(Of ToolStripItem).Select(Function(I) I.Text).ToArray()
                   Botoes = F.Controls.OfType(Of PictureBox).Count(Function(P) P.Visible AndAlso P.Image IsNot Nothing)
                   F.Close()
               End Sub)
        Assert.Equal({"Arquivo", "Cadastros", "Movimentos", "Relatórios", "Ajuda"}, Menus)
        Assert.Equal(8, Botoes)
        Dim Empresa = Sql("SELECT Registro, Aux FROM Empresa WHERE Sequencia = 1").Rows(0)
        Assert.Equal(CriaChave("PROVISORIA", Date.Today.AddDays(15), 1), Empresa("Registro"))
        Assert.Equal(Crypt("ATIVA"), Empresa("Aux"))
    End Sub

    <Fact>
    Sub UmInicioDentroDoPeriodoProvisorioAbreDeNovo()
        NaTela(Sub()
                   Principal().Close()
                   ConexaoDB.FechaConexao()
                   Assert.True(Principal().Visible)
               End Sub)
        Assert.Empty(Mensagens)
        Assert.Equal(Crypt("ATIVA"), Sql("SELECT Aux FROM Empresa").Rows(0)(0))
    End Sub

End Class
