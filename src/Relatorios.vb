Imports System.Drawing.Printing
Imports System.Data.OleDb

''' <summary>
''' Module-level state is shared by every PrintPage call of the current print job.
''' </summary>
Module Relatorios
    'Declaração das variáveis
    Dim Pagina As Integer
    ''' <summary>
    ''' Index of the next row to print. It stays between PrintPage calls so that each page resumes
    ''' after the last row printed.
    ''' </summary>
    Dim ContReg As Long
    ''' <summary>
    ''' Running balance: the earlier balance plus sales minus payments, row by row.
    ''' </summary>
    Dim Saldo As Double
    Dim StrAux As String

    'Rotina responsável pela impressão do tipo de relatório
    Public Sub ImpDoc(ByVal StrRel As String)
        ' The two checks are independent. Any other value prints nothing.
        If StrRel = "FICHACLIENTE" Then ImprimeFichaCliente()
        If StrRel = "CUPOM" Then ImprimeCupom()
    End Sub

    'Rotina de impressão da Ficha do Cliente
    Public Sub ImprimeFichaCliente()
        Dim Imp As New PrintDocument
        XRel.IniciaImpressora(Imp)
        ' Reset before each job. TituloFichaCliente prints it and then increments it.
        Pagina = 1

        'Variável de controle do número de registros que serão impressos
        ContReg = 0

        'Adiciona a rotina à impressora
        AddHandler Imp.PrintPage, AddressOf RotinaFichaCliente

        'Imprime o documento
        Imp.Print()
    End Sub

    'Rotina de impressão da Ficha do Cliente
    Public Sub RotinaFichaCliente(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' PrintPage handler, called once per page. The query runs again on every page.
        Dim Da_Ficha As OleDbDataAdapter
        Dim Tab_Ficha As DataTable

        'Abre conexão com o banco de dados
        Dim Conexao As OleDbConnection = ConexaoDB.AbreConexao

        'Cria o objeto DataAdapter para consulta
        Da_Ficha = New OleDbDataAdapter("Select * From Confia Where Cliente = ? And DataVenda >= " + ConvData(DateRet(0), "/") + " And DataVenda <= " + ConvData(DateRet(1), "/") + " ORDER BY DataVenda,Sequencia;", Conexao)
        ' The single positional ? receives the client code. Nothing is sent as an empty string.
        Da_Ficha.SelectCommand.Parameters.AddWithValue("?", If(StrRet(0), ""))

        'Preenche o DataTable com o resultado da consulta
        Tab_Ficha = New DataTable
        ' ORDER BY DataVenda, Sequencia keeps row positions the same on every page, so ContReg
        ' points to the same row each time.
        Da_Ficha.Fill(Tab_Ficha)

        'Verifica se existe lançamentos na tabela
        If Tab_Ficha.Rows.Count = 0 Then
            ' Returns before XRel.Inicia, so nothing is drawn on this page.
            MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Critical)
            ConexaoDB.FechaConexao()
            Exit Sub
        End If

        'Rotina de impressão
        XRel.Inicia(sender, e)
        ' The column widths set in TituloFichaCliente add up to 815 (75+70+50+400+100+120), which
        ' fits in 820.
        XRel.LarguraPagina = 820
        XRel.MargemDir = 820

        'Imprime o cabeçalho
        TituloFichaCliente()

        'Imprime o corpo do relatório
        ImprimeFichaCliente(Tab_Ficha)
    End Sub

    'Imprime a Ficha do Cliente
    Private Sub ImprimeFichaCliente(ByVal Tab_Ficha As DataTable)
        XRel.TamFonte = 8
        XRel.Negrito = False
        XRel.AlturaLinha = 14

        'Executa a função SaldoAnterior para trazer o saldo no dia anterior ao período solicitado
        ' Later pages carry on the running balance of the page before.
        If ContReg = 0 Then Saldo = SaldoAnterior(StrRet(0), DateRet(0))

        'Imprime o saldo anterior
        XRel.Add("")
        XRel.Add("")
        XRel.Add("")
        XRel.Add("")
        ' The four empty cells skip columns 0 to 3, so the label falls under VALOR R$ and the
        ' amount under SALDO DEVEDOR R$.
        XRel.Add("SALDO ANTERIOR")
        XRel.Add(Format(Saldo, "Standard"))

        XRel.NovaLinha(False)

        'Loop que alimenta os dados nas colunas
        While ContReg < Tab_Ficha.Rows.Count
            ' Any Natureza other than "E" is treated as a payment and subtracted.
            With Tab_Ficha.Rows(ContReg)

                'Verifica se o registro é de natureza E ou P
                If .Item("Natureza") = "E" Then
                    XRel.Add("LANÇAMENTO")
                    StrAux = Format(.Item("Valor"), "Standard") + " (+)"

                    'Adiciona o valor total no saldo
                    Saldo = Saldo + .Item("Valor")
                Else
                    XRel.Add("PAGAMENTO")
                    StrAux = Format(.Item("Valor"), "Standard") + " (-)"

                    'Subtrai o valor total no saldo
                    Saldo = Saldo - .Item("Valor")
                End If

                XRel.Add(.Item("DataVenda"))
                XRel.Add(Format(.Item("Quantidade"), "Standard"))
                XRel.Add(.Item("Descricao"))
                XRel.Add(StrAux)
                ' Example: earlier balance 100.00, then a sale of 30.00 gives 130.00, then a
                ' payment of 50.00 gives 80.00.
                XRel.Add(Format(Saldo, "Standard"))
                XRel.NovaLinha(False)
            End With

            'Incrementa a variável de controle
            ContReg = ContReg + 1

            'Verifica se chegou ao final da página e executa rotina de quebra de página
            If XRel.LinhaAtual > XRel.AlturaPagina AndAlso ContReg < Tab_Ficha.Rows.Count Then
                ' ContReg was already advanced, so the next PrintPage call starts with the
                ' following row and opens a new connection.
                XRel.NovaPagina()

                'Fecha conexão com o banco de dados
                ConexaoDB.FechaConexao()

                'Sai da rotina de impressão
                Exit Sub
            End If
        End While
        ' Reached only after every row has been printed.
        XRel.Finaliza()

        'Fecha conexão com o banco de dados
        ConexaoDB.FechaConexao()
    End Sub

    'Imprime o título da Ficha
    Private Sub TituloFichaCliente()
        ' Called on every page, so each page repeats the title, client, period and page number.
        XRel.Negrito = True
        XRel.TamFonte = 8
        XRel.AlturaLinha = 12

        'Define um título para o relatório
        XRel.LinhaAtual = 70
        ' Column 0 spans the whole page, so centred text is centred on the page.
        XRel.CompCol(0) = XRel.LarguraPagina
        XRel.AlignCol(0) = "CEN"
        XRel.TamFonte = 10
        XRel.Negrito = True
        XRel.Add("FICHA DO CLIENTE")
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)

        'Imprime o cliente
        XRel.Add(StrRet(0) + " - " + StrRet(1))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)

        'Imprime o período do relatório
        XRel.Add("Período: " + CStr(DateRet(0)) + " a " + CStr(DateRet(1)))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)

        'Imprime o número da página
        XRel.TamFonte = 8
        XRel.Negrito = False
        XRel.AlignCol(0) = "DIR"
        ' Page 7 prints as "007".
        XRel.Add("Pag.: " + Format(Pagina, "000"))

        'Incrementa a página
        Pagina += 1
        XRel.NovaLinha(False)
        XRel.NovaLinha(True)

        XRel.DefCol(0, 75, "ESQ")
        XRel.DefCol(1, 70, "CEN")
        XRel.DefCol(2, 50, "DIR")
        XRel.DefCol(3, 400, "ESQ")
        XRel.DefCol(4, 100, "DIR")
        XRel.DefCol(5, 120, "DIR")
        XRel.Add("TRANSAÇÃO")
        XRel.Add("DATA")
        XRel.Add("QUANT.")
        XRel.Add("DESCRIÇÃO")
        XRel.Add("VALOR R$")
        XRel.Add("SALDO DEVEDOR R$")
        XRel.NovaLinha(False)
        XRel.NovaLinha(True)

        'Pula de linha, caso uma fique em branco no total das páginas para que fiquem na mesma altura
        XRel.NovaLinha(False)
    End Sub

    'Rotina de impressão do Cupom
    Public Sub ImprimeCupom()
        ' RotinaCupom has no page break. All rows are drawn in a single PrintPage call.
        Dim Imp As New PrintDocument

        'Adiciona a rotina à impressora
        AddHandler Imp.PrintPage, AddressOf RotinaCupom

        'Imprime o documento
        Imp.Print()
    End Sub

    'Rotina de impressão do Cupom
    Public Sub RotinaCupom(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The header is drawn before the query, so it is already on the slip when no rows are
        ' found.
        Dim Da_Ficha As OleDbDataAdapter
        Dim Conexao As OleDbConnection
        Dim Tab_Ficha As DataTable

        'Rotina de impressão
        XRel.Inicia(sender, e)
        ' Both layouts in the loop add up to 280: 50+230, and 30+50+100+100.
        XRel.LarguraPagina = 280
        XRel.MargemDir = 280

        'Imprime o cabeçalho
        CabecalhoCupom()

        'Abre conexão com o banco de dados
        Conexao = ConexaoDB.AbreConexao

        'Cria o objeto DataAdapter para consulta
        Da_Ficha = New OleDbDataAdapter("Select * From Confia Where Cliente = ? And DataVenda >= " + ConvData(DateRet(0), "/") + " And DataVenda <= " + ConvData(DateRet(1), "/") + " ORDER BY DataVenda,Sequencia;", Conexao)
        Da_Ficha.SelectCommand.Parameters.AddWithValue("?", If(StrRet(0), ""))

        'Preenche o DataTable com o resultado da consulta
        Tab_Ficha = New DataTable
        Da_Ficha.Fill(Tab_Ficha)

        'Verifica se existe lançamentos na tabela
        If Tab_Ficha.Rows.Count = 0 Then
            MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Critical)
            ConexaoDB.FechaConexao()
            Exit Sub
        End If

        XRel.TamFonte = 7
        XRel.Negrito = False
        XRel.AlturaLinha = 10

        'Executa a função SaldoAnterior para trazer o saldo no dia anterior ao período solicitado
        Saldo = SaldoAnterior(StrRet(0), DateRet(0))

        'Imprime o saldo anterior
        XRel.DefCol(0, 280, "DIR")
        ' Column 0 spans the full 280 width, right-aligned.
        XRel.Add("SALDO ANTERIOR: " + Format(Saldo, "Standard"))
        XRel.NovaLinha(False)

        'Loop que alimenta os dados nas colunas
        For Each LinhaRel As DataRow In Tab_Ficha.Rows
            ' Each row takes two lines. The second line redefines the columns, so the first line's
            ' columns are set again for every row.
            XRel.DefCol(0, 50, "DIR")
            XRel.DefCol(1, 230, "ESQ")
            XRel.Add(Format(LinhaRel("Quantidade"), "Standard"))
            XRel.Add(LinhaRel("Descricao"))

            XRel.NovaLinha(False)
            XRel.DefCol(0, 30, "CEN")
            XRel.DefCol(1, 50, "CEN")
            XRel.DefCol(2, 100, "DIR")
            XRel.DefCol(3, 100, "DIR")

            'Verifica se o registro é de natureza E ou P
            If LinhaRel("Natureza") = "E" Then
                XRel.Add("L") 'Lançamento
                StrAux = Format(LinhaRel("Valor"), "Standard") + " (+)"

                'Adiciona o valor total no saldo
                Saldo = Saldo + LinhaRel("Valor")
            Else
                XRel.Add("P") 'Pagamento
                StrAux = Format(LinhaRel("Valor"), "Standard") + " (-)"

                'Subtrai o valor total no saldo
                Saldo = Saldo - LinhaRel("Valor")
            End If

            XRel.Add(LinhaRel("DataVenda"))
            XRel.Add(StrAux)
            XRel.Add(Format(Saldo, "Standard"))
            XRel.NovaLinha(False)
        Next

        'Coluna do rodapé
        XRel.CompCol(0) = XRel.LarguraPagina
        XRel.AlignCol(0) = "DIR"
        XRel.Negrito = True
        XRel.NovaLinha(True)
        ' The balance after the last row.
        XRel.Add("SALDO DEVEDOR: " + Format(Saldo, "Standard"))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)
        ConexaoDB.FechaConexao()
    End Sub

    'Imprime o cabeçalho
    Public Sub CabecalhoCupom()
        ' Empresa must hold at least one row. Only the first row is read.
        Dim Conexao As OleDbConnection
        Dim Da_Empresa As OleDbDataAdapter
        Dim Tab_Empresa As DataTable

        'Abre conexão com o banco de dados
        Conexao = ConexaoDB.AbreConexao

        'Cria o objeto DataAdapter para preenchimento da tabela de empresa
        Da_Empresa = New OleDbDataAdapter("Select * From Empresa;", Conexao)

        'Preenche o DataTable com o resultado da consulta
        Tab_Empresa = New DataTable
        Da_Empresa.Fill(Tab_Empresa)

        XRel.TamFonte = 7
        XRel.AlturaLinha = 8

        'Imprime o cabeçalho do relatório
        XRel.CompCol(0) = XRel.LarguraPagina
        XRel.AlignCol(0) = "CEN"
        XRel.Negrito = True
        XRel.Add(Tab_Empresa.Rows(0).Item("NomeFantasia"))
        XRel.NovaLinha(False)
        XRel.Add(Tab_Empresa.Rows(0).Item("Endereco") & " - " & Tab_Empresa.Rows(0).Item("Cidade") & " (" & Tab_Empresa.Rows(0).Item("UF") & ")")
        XRel.NovaLinha(False)
        XRel.Add("FONE: " & Tab_Empresa.Rows(0).Item("Fone"))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)
        ' Closed before RotinaCupom opens its own connection for the query.
        ConexaoDB.FechaConexao()

        'Imprime o cliente
        XRel.Add("CLIENTE: " + StrRet(0) + " - " + StrRet(1))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)

        'Imprime o período do relatório
        XRel.Add("Período: " + CStr(DateRet(0)) + " a " + CStr(DateRet(1)))
        XRel.NovaLinha(False)
        XRel.NovaLinha(False)
        XRel.NovaLinha(True)

        XRel.TamFonte = 7
        XRel.AlturaLinha = 8

        ' These header columns match the two-line row layout in RotinaCupom.
        XRel.DefCol(0, 50, "DIR")
        XRel.DefCol(1, 230, "ESQ")
        XRel.Add("QUANT.")
        XRel.Add("DESCRIÇÃO")
        XRel.NovaLinha(False)
        XRel.NovaLinha(True)

        XRel.DefCol(0, 30, "CEN")
        XRel.DefCol(1, 50, "CEN")
        XRel.DefCol(2, 100, "DIR")
        XRel.DefCol(3, 100, "DIR")
        XRel.Add("L/P")
        XRel.Add("DATA")
        XRel.Add("VALOR R$")
        XRel.Add("SALDO DEV. R$")
        XRel.NovaLinha(False)
        XRel.NovaLinha(True)
        XRel.Negrito = False
    End Sub
End Module
