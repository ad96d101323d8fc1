''' <summary>Ajuda > Registrar o Confia, and Ajuda > Gera Chave (hidden in the menu).</summary>
Public Class RegistroTests
    Inherits Tela

    <Fact>
    Sub UmaChaveQueFalhaNoCrcERecusadaEUmaQuePassaEGravadaAtiva()
        ' Its date has passed: the key is stored, and the next start would refuse it.
        Dim Vencida = CriaChave("TESTE", Date.Today.AddDays(-1), 1)
        NaTela(Sub() Principal().MenuRegistrar.PerformClick(),
               Sub(R As Registro)
                   ' Changing the first character makes the key fail the CRC check, so this first
                   ' click shows "Chave inválida!" and stores nothing.
                   R.TxtChave.Text = "A" & Mid(Vencida, 2)
                   Clica(R.BtnRegistrar)
                   R.TxtChave.Text = Vencida
                   ' The unchanged key passes the CRC check even though its date is yesterday, so
                   ' this second click stores it.
                   Clica(R.BtnRegistrar)
               End Sub,
               Botao(DialogResult.OK), Botao(DialogResult.OK))
        ' The two OK replies answer these two message boxes, in the order they open.
        Assert.Equal({"Chave inválida!", "Registro efetuado com sucesso!"}, Mensagens)
        Dim Empresa = Sql("SELECT Registro, Aux FROM Empresa").Rows(0)
        Assert.Equal(Vencida, Empresa("Registro"))
        ' Registro keeps the key exactly as typed, and Aux holds the encrypted "ATIVA" mark.
        Assert.Equal(Crypt("ATIVA"), Empresa("Aux"))
    End Sub

    <Fact>
    Sub GeraChavePedeASenhaEOTesteLeDeVoltaOQueAChaveGuarda()
        NaTela(Sub()
                   Dim F = Principal()
                   ' The designer hides the menu item; its handler is what it starts.
                   GetType(FrmConfia).GetMethod("MenuGeraChave_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {F, EventArgs.Empty})
               End Sub,
               Sub(S As InfoSenha)
                   ' A wrong password first brings up "Senha incorreta!", which the OK reply after
                   ' this window answers.
                   S.TxtSenha.Text = "ERRADA"
                   Clica(S.BtnOK)
                   S.TxtSenha.Text = "<SENHA>"
                   Clica(S.BtnOK)
               End Sub,
               Botao(DialogResult.OK),
               Sub(G As GeraChave)
                   G.TxtNome.Text = "MARIA DA SILVA"
                   Clica(G.BtnGerarChave)
                   Assert.True(TestaCRC(G.TxtChave.Text))
                   ' Testar shows the key's contents in a message box, checked below as
                   ' Mensagens(1).
                   Clica(G.BtnTestar)
                   ' Closing the window here lets the menu handler return, so the body ends.
                   G.Close()
               End Sub,
               Botao(DialogResult.OK))
        Assert.Equal("Senha incorreta!", Mensagens(0))
        ' The key the screen makes is dated 100 years from today, with one licence.
        Assert.Equal("Nome de registro: MARIA DA SILVA" & vbCrLf &
                     "Data de referência: " & Date.Today.AddYears(100).ToString("dd/MM/yyyy") & vbCrLf &
                     "Número de licenças: 1" & vbCrLf & "Teste de CRC: True", Mensagens(1))
        ' The row still holds the 15-day provisional key from the constructor's first start, so
        ' generating and testing a key stores nothing.
        Assert.Equal(CriaChave("PROVISORIA", Date.Today.AddDays(15), 1), Sql("SELECT Registro FROM Empresa").Rows(0)(0))
    End Sub

End Class
