''' <summary>Arquivo > Configurações gerais: printer, printer type and background colour.</summary>
Public Class ConfiguracoesTests
    Inherits Tela

    ''' <summary>
    ''' The colour picked in the dialog. Its components 10, 120 and 230 are written zero-padded to
    ''' three digits each, which gives the "010120230" checked in CorFundo below.
    ''' </summary>
    Private Shared ReadOnly Cor As Color = Color.FromArgb(10, 120, 230)

    <Fact>
    Sub AsEscolhasSaoSalvasAplicadasEMantidasAposReiniciar()
        NaTela(Sub() Principal().MenuConfig.PerformClick(),
               Sub(C As Configuracoes)
                   C.TxtImpRel.Text = "PDF"
                   ' Items(1) is the second printer type. It is stored as "02" and read back as
                   ' "02 - IMPRESSORA JATO DE TINTA/LASER".
                   C.TxtTipoImp.Text = C.TxtTipoImp.Items(1)
                   Clica(C.BtnSelCor)
                   Clica(C.BtnSalvar)
               End Sub,
               Sub(F)
                   ' This handler answers the colour dialog that BtnSelCor opens. It sets the
                   ' colour on the open Configuracoes form's ColorDialog before returning OK, so
                   ' the form finds that colour when the dialog closes.
                   CType(Application.OpenForms("Configuracoes"), Configuracoes).ColorDialog.Color = Cor
                   F.DialogResult = DialogResult.OK
               End Sub)
        ' The file is read from disk, so the assertions check what Salvar wrote and not what the
        ' form holds in memory.
        Dim Arquivo = File.ReadAllText("C:\Confia\Confia.cfg")
        Assert.Equal("PDF", LeRegStr(Arquivo, "ImpRel"))
        Assert.Equal("02", LeRegStr(Arquivo, "TipoImp"))
        Assert.Equal("010120230", LeRegStr(Arquivo, "CorFundo"))

        ' A new start reads the file again, for the main window, its buttons and every form.
        StrReg = ""
        ' Collects four backgrounds: the main window, its PicCadCli button, the Configurações
        ' preview and the form opened by MenuCadCli. Each must match Cor.
        Dim Fundos As New List(Of Color)
        NaTela(Sub()
                   Dim F = Principal()
                   Fundos.Add(F.BackColor)
                   Fundos.Add(F.PicCadCli.BackColor)
                   F.MenuConfig.PerformClick()
                   F.MenuCadCli.PerformClick()
               End Sub,
               Sub(C As Configuracoes)
                   Assert.Equal("PDF", C.TxtImpRel.Text)
                   Assert.Equal("02 - IMPRESSORA JATO DE TINTA/LASER", C.TxtTipoImp.Text)
                   Fundos.Add(C.PicCor.BackColor)
                   C.Close()
               End Sub,
               Sub(F)
                   Fundos.Add(F.BackColor)
                   F.Close()
               End Sub)
        ' ToArgb compares only the colour values.
        Assert.All(Fundos, Sub(Fundo) Assert.Equal(Cor.ToArgb(), Fundo.ToArgb()))
    End Sub

    <Fact>
    Sub CancelarNaoSalvaERedefinirVoltaACorPadrao()
        ' A non-default colour is seeded so that Redefinir has something to reset.
        SalvaString("CorFundo", "010120230")
        SalvaString("ImpRel", "PADRÃO")
        NaTela(Sub()
                   Dim F = Principal()
                   F.MenuConfig.PerformClick()
                   ' The first opening runs Redefinir and then Cancelar, so the stored colour must
                   ' still be the seeded one.
                   Assert.Equal("010120230", LeString("CorFundo"))
                   F.MenuConfig.PerformClick()
                   ' The second opening runs Redefinir and then Salvar. That gives the default
                   ' 215, 215, 251, stored as "215215251".
                   Assert.Equal(Color.FromArgb(215, 215, 251).ToArgb(), F.BackColor.ToArgb())
               End Sub,
               Sub(C As Configuracoes)
                   Clica(C.BtnRedefinir)
                   Clica(C.BtnCancelar)
               End Sub,
               Sub(C As Configuracoes)
                   Clica(C.BtnRedefinir)
                   Clica(C.BtnSalvar)
               End Sub)
        Assert.Equal("215215251", LeRegStr(File.ReadAllText("C:\Confia\Confia.cfg"), "CorFundo"))
    End Sub

    <Fact>
    Sub UmNomeQueComecaOutroJaGuardadoTemEntradaPropria()
        ' Each entry has the form "#!" name "#@" value "#$".
        Dim Reg = "#!CorFundo#@010120230#$"
        ' "Cor" is a prefix of "CorFundo". It must get a new entry appended, not a value written
        ' inside the existing one.
        RegStr(Reg, "Cor", "1")
        Assert.Equal("#!CorFundo#@010120230#$#!Cor#@1#$", Reg)
        Assert.Equal("1", LeRegStr(Reg, "Cor"))
    End Sub

End Class
