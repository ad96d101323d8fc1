Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>
''' Relatórios > Ficha do cliente na impressora, printed through the printer stand-in
''' (stubs/cups-pdf.sh): its queues PDF, the default, and PDF2 write each job as a PDF under
''' $HOME/PDF and $HOME/PDF2, read back here with pdftotext.
''' </summary>
Public Class ImpressaoTests
    Inherits Tela

    Private Shared ReadOnly Inicio As Date = Date.Today.AddDays(-30), Fim As Date = Date.Today

    ''' <summary>
    ''' Opening balance 70,00; in the period a sale, a payment and a sale on its last day; a sale
    ''' after it and one of another customer.
    ''' </summary>
    Private Sub Movimentos()
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        Movimento("E", Inicio.AddDays(-10), "00001", "ANTES", 100)
        Movimento("P", Inicio.AddDays(-5), "00001", "PAGO ANTES", 30)
        Movimento("E", Inicio.AddDays(4), "00001", "FEIJAO", 50)
        Movimento("P", Inicio.AddDays(9), "00001", "PIX", 20)
        Movimento("E", Fim, "00001", "CAFE", 15.5)
        Movimento("E", Fim.AddDays(1), "00001", "DEPOIS", 999)
        Movimento("E", Inicio.AddDays(14), "00002", "OUTRO CLIENTE", 777)
    End Sub

    Private Shared Function D(ByVal Data As Date) As String
        Return Data.ToString("dd/MM/yyyy")
    End Function

    <Fact>
    Sub AFichaImpressaTemOSaldoEOsMovimentosDoPeriodoComoATela()
        Movimentos()
        SalvaString("TipoImp", "02")
        Dim NaTelaDoVideo As List(Of String) = Nothing
        Dim Antes = Pdfs("PDF")
        NaTela(Sub()
                   Recarrega()
                   Dim F = Principal()
                   F.MenuFichaImp.PerformClick()
                   F.MenuFichaCliente.PerformClick()
               End Sub,
               Periodo(Inicio, Fim), Escolhe("00001"), Periodo(Inicio, Fim),
               Sub(F As FichaCliente)
                   Digita(F.TxtCodigo, "1", F.GrdLst)
                   NaTelaDoVideo = Sem(F.GrdLst.Items.Cast(Of ListViewItem).Select(Function(I) String.Concat(I.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text))))
                   F.Close()
               End Sub)
        Dim Impressas = Linhas(EsperaPdf("PDF", Antes))
        Assert.Equal(Sem({"FICHA DO CLIENTE", "00001 - ANA", "Período: " & D(Inicio) & " a " & D(Fim), "Pag.: 001",
                          "TRANSAÇÃO DATA QUANT. DESCRIÇÃO VALOR R$ SALDO DEVEDOR R$",
                          "SALDO ANTERIOR 70,00",
                          "LANÇAMENTO " & D(Inicio.AddDays(4)) & " 1,00 FEIJAO 50,00 (+) 120,00",
                          "PAGAMENTO " & D(Inicio.AddDays(9)) & " 1,00 PIX 20,00 (-) 100,00",
                          "LANÇAMENTO " & D(Fim) & " 1,00 CAFE 15,50 (+) 115,50"}), Impressas)
        Assert.Equal(Impressas.Skip(5), NaTelaDoVideo)
    End Sub

    <Fact>
    Sub OCupomTemOCabecalhoDaEmpresaEOsSaldos()
        Movimentos()
        Dim Antes = Pdfs("PDF")
        NaTela(Sub()
                   Recarrega()
                   Dim F = Principal()
                   F.MenuCadEmp.PerformClick()
                   F.MenuFichaImp.PerformClick()
               End Sub,
               SalvaEmpresa(),
               Botao(DialogResult.OK), Periodo(Inicio, Fim), Escolhe("00001"))
        Assert.Equal(Sem({"MERCEARIA BOA VISTA", "RUA DIREITA, 10 - LAVRAS (MG)", "FONE: (35) 3821-0000",
                          "CLIENTE: 00001 - ANA", "Período: " & D(Inicio) & " a " & D(Fim),
                          "QUANT. DESCRIÇÃO", "L/P DATA VALOR R$ SALDO DEV. R$",
                          "SALDO ANTERIOR: 70,00",
                          "1,00 FEIJAO", "L " & D(Inicio.AddDays(4)) & " 50,00 (+) 120,00",
                          "1,00 PIX", "P " & D(Inicio.AddDays(9)) & " 20,00 (-) 100,00",
                          "1,00 CAFE", "L " & D(Fim) & " 15,50 (+) 115,50",
                          "SALDO DEVEDOR: 115,50"}), Linhas(EsperaPdf("PDF", Antes)))
    End Sub

    ''' <summary>
    ''' 64 rows fill a page: 80 rows print on two pages, each row once, and the second page carries
    ''' on the running balance; 64 rows print on one page.
    ''' </summary>
    <Fact>
    Sub UmaFichaDeDuasPaginasImprimeCadaLinhaUmaVezComOSaldoSeguindo()
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        Movimento("E", Inicio.AddDays(-1), "00001", "ANTES", 100)
        Dim Esperadas As New List(Of String), Saldos As New List(Of Double)
        Dim Saldo As Double = 100
        For I = 1 To 80
            Dim Venda = I Mod 3 <> 0
            Movimento(If(Venda, "E", "P"), Inicio, "00001", "ITEM " & I.ToString("000"), I)
            Saldo += If(Venda, I, -I)
            Saldos.Add(Saldo)
            Esperadas.Add(String.Format("{0}{1}1,00ITEM{2:000}{3:N2}{4}{5:N2}", If(Venda, "LANÇAMENTO", "PAGAMENTO"), D(Inicio), I, I, If(Venda, "(+)", "(-)"), Saldo))
            If I <= 64 Then Movimento("E", Inicio, "00002", "ITEM " & I.ToString("000"), 1)
        Next
        Dim Texto = Imprime("00001", "FICHACLIENTE", "PDF")
        Dim Paginas = Texto.TrimEnd(vbFormFeed(0)).Split(vbFormFeed(0))
        Assert.Equal(2, Paginas.Length)
        Assert.Equal(Esperadas, Registros(Texto))
        Assert.Contains("SALDOANTERIOR" & Saldos(63).ToString("N2"), Linhas(Paginas(1)))
        Texto = Imprime("00002", "FICHACLIENTE", "PDF")
        Assert.Equal(64, Registros(Texto).Count)
        Assert.Single(Texto.TrimEnd(vbFormFeed(0)).Split(vbFormFeed(0)))
    End Sub

    <Fact>
    Sub SemMovimentoNoPeriodoAFichaEOCupomDizemNenhumRegistro()
        Movimentos()
        Cliente("00003", "CAIO")
        Assert.Empty(Linhas(Imprime("00003", "FICHACLIENTE", "PDF", Botao(DialogResult.OK))))
        ' The cupom's header is drawn before the query.
        Assert.Equal(Sem({"", "- ()", "FONE:", "CLIENTE: 00003 - CAIO", "Período: " & D(Inicio) & " a " & D(Fim),
                          "QUANT. DESCRIÇÃO", "L/P DATA VALOR R$ SALDO DEV. R$"}).Where(Function(L) L <> ""), Linhas(Imprime("00003", "CUPOM", "PDF", Botao(DialogResult.OK))))
        Assert.Equal({"Nenhum registro encontrado!", "Nenhum registro encontrado!"}, Mensagens)
    End Sub

    <Fact>
    Sub AImpressoraEscolhidaNasConfiguracoesRecebeAFicha()
        Movimentos()
        Dim NoPadrao = Pdfs("PDF"), Antes = Pdfs("PDF2")
        NaTela(Sub()
                   Recarrega()
                   Dim F = Principal()
                   F.MenuConfig.PerformClick()
                   F.MenuFichaImp.PerformClick()
               End Sub,
               Sub(C As Configuracoes)
                   C.TxtImpRel.Text = "PDF2"
                   C.TxtTipoImp.Text = C.TxtTipoImp.Items(1)
                   Clica(C.BtnSalvar)
               End Sub,
               Periodo(Inicio, Fim), Escolhe("00001"))
        Assert.Contains("LANÇAMENTO" & D(Fim) & "1,00CAFE15,50(+)115,50", Linhas(EsperaPdf("PDF2", Antes)))
        Assert.Equal(NoPadrao, Pdfs("PDF"))
    End Sub

    ''' <summary>
    ''' Mono keeps a printer's paper after its first document and gives later ones A4; reading the
    ''' installed printers, as Configurações does, reloads the queue's own.
    ''' </summary>
    Private Shared Sub Recarrega()
        Dim Impressoras = PrinterSettings.InstalledPrinters
    End Sub

    ''' <summary>Prints a report of the customer for the period, as FrmConfia does once they are chosen.</summary>
    Private Function Imprime(ByVal Codigo As String, ByVal Relatorio As String, ByVal Fila As String, ParamArray Replicas() As Action(Of Form)) As String
        Dim Antes = Pdfs(Fila)
        StrRet(0) = Codigo
        StrRet(1) = Sql("SELECT Nome FROM Clientes WHERE Codigo = ?", Codigo).Rows(0)(0)
        DateRet(0) = Inicio
        DateRet(1) = Fim
        NaTela(Sub()
                   Recarrega()
                   ImpDoc(Relatorio)
               End Sub, Replicas)
        Return EsperaPdf(Fila, Antes)
    End Function

    Private Shared Function Pdfs(ByVal Fila As String) As String()
        Dim Pasta = Path.Combine(Environment.GetEnvironmentVariable("HOME"), Fila)
        Return If(Directory.Exists(Pasta), Directory.GetFiles(Pasta, "*.pdf"), {})
    End Function

    ''' <summary>
    ''' The text of the one job that the queue has written since Antes. cups-pdf writes the file
    ''' while the job runs, so the job must also have left the queue. Pages end with a form feed.
    ''' </summary>
    Private Function EsperaPdf(ByVal Fila As String, ByVal Antes As String()) As String
        For Tentativa = 1 To 300
            Dim Novos = Pdfs(Fila).Except(Antes).ToList()
            If Novos.Count > 0 AndAlso Comando("lpstat -o " & Fila) = "" Then
                Assert.Single(Novos)
                Return Comando("pdftotext -layout -enc UTF-8 '" & Novos(0) & "' -")
            End If
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("Nenhum PDF na fila " & Fila)
    End Function

    ''' <summary>
    ''' The lines without blanks: pdftotext leaves none between columns whose texts touch.
    ''' </summary>
    Private Shared Function Linhas(ByVal Texto As String) As List(Of String)
        Return Sem(Texto.Split({vbLf(0), vbFormFeed(0)})).Where(Function(L) L <> "").ToList()
    End Function

    Private Shared Function Sem(ByVal Textos As IEnumerable(Of String)) As List(Of String)
        Return Textos.Select(Function(T) Regex.Replace(T, "\s+", "")).ToList()
    End Function

    Private Shared Function Registros(ByVal Texto As String) As List(Of String)
        Return Linhas(Texto).Where(Function(L) L.StartsWith("LANÇAMENTO") OrElse L.StartsWith("PAGAMENTO")).ToList()
    End Function

End Class
