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

    ' The paths that reach End end the process too, so the program runs as its own process in the
    ' test's folder and xdotool answers its windows as the user does.

    <Fact>
    Sub UmaChaveVencidaEMarcadaExpiradaAbreORegistroETermina()
        Sql("UPDATE Empresa SET Registro = ?, Aux = ? WHERE Sequencia = 1", CriaChave("TESTE", Date.Today.AddDays(-1), 1), Crypt("ATIVA"))
        Assert.True(InicioAParte(), "O programa não terminou")
        Assert.Equal(Crypt("EXPIRADA"), Sql("SELECT Aux FROM Empresa").Rows(0)(0))
    End Sub

    <Fact>
    Sub OutroAuxDizQueOBancoFoiVioladoAbreORegistroETermina()
        NaTela(Sub() Principal().Close())
        Sql("UPDATE Empresa SET Aux = ? WHERE Sequencia = 1", Crypt("OUTRA"))
        Assert.True(InicioAParte(), "O programa não terminou")
        Assert.Equal(Crypt("OUTRA"), Sql("SELECT Aux FROM Empresa").Rows(0)(0))
    End Sub

    <Fact>
    Sub ArquivoSairTerminaOPrograma()
        Assert.True(Roteiro("W=$(xdotool search --sync --onlyvisible --name '^Menu Principal$' | head -1); sleep 1; " &
                            "xdotool mousemove --window $W 25 12 click 1; sleep 1; xdotool mousemove --window $W 61 56 click 1"), "O programa não terminou")
    End Sub

    ''' <summary>A click on the message's OK, then on Registro's Cancelar.</summary>
    Private Function InicioAParte() As Boolean
        Return Roteiro("Clica() { sleep 1; xdotool mousemove --window $(xdotool search --sync --onlyvisible --name ""$1"" | head -1) 5 5 click 1; }; " &
                       "Clica '^OK$'; Clica 'Cancelar$'")
    End Function

    ''' <summary>Starts the program and runs the shell's Passos beside it; true when the program has ended.</summary>
    Private Function Roteiro(ByVal Passos As String) As Boolean
        Return Comando("mono '" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfiaForm.exe") & "' &" & vbLf & Passos & vbLf & "wait") IsNot Nothing
    End Function

End Class
