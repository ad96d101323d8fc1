Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

' One program, one working folder and one set of windows: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a folder of its own, where the program finds a new database made from
''' Confia.sql and no configuration file, on the one thread that owns the program's windows. Each
''' window that the program opens is answered, in order, by the next reply that the test gives.
''' </summary>
Public MustInherit Class Tela

    Private Shared ReadOnly Fila As New BlockingCollection(Of Action)
    Private Shared ReadOnly Linha As Thread = IniciaLinha()

    Protected Const Banco As String = "C:\Confia\Confia.mdb"
    Protected ReadOnly Pasta As String
    ''' <summary>The text of each message box, in order.</summary>
    Protected ReadOnly Mensagens As New List(Of String)
    Private ReadOnly Respostas As New Queue(Of Action(Of Form))
    Private ReadOnly Vistas As New HashSet(Of Form)
    Private Falha As Exception

    Private Shared Function IniciaLinha() As Thread
        Dim T As New Thread(Sub()
                                For Each Tarefa As Action In Fila.GetConsumingEnumerable()
                                    Tarefa()
                                Next
                            End Sub)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        Return T
    End Function

    ''' <summary>
    ''' A new database, and unless told otherwise the program's first start on it, which begins the
    ''' provisional period that the test then runs in.
    ''' </summary>
    Protected Sub New(Optional ByVal PrimeiroInicio As Boolean = True)
        Pasta = Path.Combine(Path.GetTempPath(), "confia-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        Directory.SetCurrentDirectory(Pasta)
        ConexaoDB.FechaConexao()
        StrReg = ""
        Sql(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Confia.sql")))
        If PrimeiroInicio Then NaTela(Sub() Principal().Close())
    End Sub

    ''' <summary>Runs SQL on the test's database, as this test's own setup or check.</summary>
    Protected Function Sql(ByVal Texto As String, ParamArray Valores() As Object) As DataTable
        Using Cn As New SqliteConnection("Data Source=" & Path.Combine(Pasta, Banco)), Cmd As New SqliteCommand(Texto, Cn)
            For Each Valor In Valores
                Cmd.Parameters.Add(New SqliteParameter With {.Value = Valor})
            Next
            Dim Tabela As New DataTable
            Cn.Open()
            Tabela.Load(Cmd.ExecuteReader())
            Return Tabela
        End Using
    End Function

    ''' <summary>
    ''' Runs Corpo on the windows' thread. Every window that opens meanwhile gets the next reply;
    ''' a window with no reply left, a reply left unused or a reply that fails fails the test.
    ''' </summary>
    Protected Sub NaTela(ByVal Corpo As Action, ParamArray Replicas() As Action(Of Form))
        For Each R In Replicas
            Respostas.Enqueue(R)
        Next
        Dim Erro As Exception = Nothing
        Using Feito As New ManualResetEventSlim
            Fila.Add(Sub()
                         ' The tick only posts the watch, so that a reply that opens a window of
                         ' its own leaves the timer free to answer that window too.
                         Dim Ancora As New Control
                         Ancora.CreateControl()
                         Dim Relogio As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler Relogio.Tick, Sub() Ancora.BeginInvoke(New MethodInvoker(AddressOf Vigia))
                         Relogio.Start()
                         ' An exception that the program leaves to the message loop fails the test.
                         Dim Excecao As New ThreadExceptionEventHandler(Sub(o, ev) Erro = If(Erro, ev.Exception))
                         AddHandler Application.ThreadException, Excecao
                         Try
                             Corpo()
                         Catch ex As Exception
                             Erro = ex
                         Finally
                             RemoveHandler Application.ThreadException, Excecao
                             Relogio.Dispose()
                             Ancora.Dispose()
                             For Each F In Application.OpenForms.Cast(Of Form).ToList()
                                 F.Close()
                             Next
                             ' Mono's finalizer of a form left undisposed fails once its fonts are gone.
                             For Each F In Vistas
                                 F.Dispose()
                             Next
                             Feito.Set()
                         End Try
                     End Sub)
            Feito.Wait()
        End Using
        If Erro IsNot Nothing Then ExceptionDispatchInfo.Capture(Erro).Throw()
        If Falha IsNot Nothing Then ExceptionDispatchInfo.Capture(Falha).Throw()
        Assert.True(Respostas.Count = 0, "Janela esperada que não abriu; mensagens: " & String.Join(" | ", Mensagens))
    End Sub

    Private Sub Vigia()
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If Not F.Visible OrElse Not Vistas.Add(F) Then Continue For
            Dim Texto = TryCast(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(F), String)
            If Texto IsNot Nothing Then Mensagens.Add(Texto)
            Try
                If Respostas.Count = 0 Then Throw New Exception("Janela sem resposta: " & If(Texto, F.Text))
                Respostas.Dequeue()(F)
            Catch ex As Exception
                If Falha Is Nothing Then Falha = ex
                F.Close()
            End Try
        Next
    End Sub

    ''' <summary>A reply that presses a message box's button.</summary>
    Protected Shared Function Botao(ByVal Resultado As DialogResult) As Action(Of Form)
        Return Sub(F) F.DialogResult = Resultado
    End Function

    ''' <summary>A reply that answers InfoPeriodo with a period.</summary>
    Protected Shared Function Periodo(ByVal Inicio As Date, ByVal Fim As Date) As Action(Of Form)
        Return Sub(P As InfoPeriodo)
                   P.TxtDataInicial.Value = Inicio
                   P.TxtDataFinal.Value = Fim
                   P.BtnOk.PerformClick()
               End Sub
    End Function

    ''' <summary>A reply that fills Cadastro da empresa with a shop's data and saves it.</summary>
    Protected Shared Function SalvaEmpresa() As Action(Of Form)
        Return Sub(E As Empresa)
                   E.TxtNome.Text = "MERCEARIA BOA VISTA"
                   E.TxtEndereco.Text = "RUA DIREITA, 10"
                   E.TxtCidade.Text = "LAVRAS"
                   E.TxtUF.Text = "MG"
                   E.TxtFone.Text = "(35) 3821-0000"
                   Clica(E.BtnSalvar)
                   E.Close()
               End Sub
    End Function

    ''' <summary>A reply that chooses the row of a picker (ListaClientes, ListaProd) whose code is given.</summary>
    Protected Shared Function Escolhe(ByVal Codigo As String) As Action(Of Form)
        Return Sub(F)
                   Dim Lista As ListView = F.Controls("GrdLst")
                   Lista.Items.Cast(Of ListViewItem).Single(Function(I) I.Text = Codigo).Selected = True
                   CType(F.Controls("BtnOK"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Moves the focus as the user's Tab or click does, so that the focus events run.</summary>
    Protected Shared Sub Foca(ByVal Controle As Control)
        Controle.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>Types into a box and moves on, as the user's Tab does, so that the focus events run.</summary>
    Protected Shared Sub Digita(ByVal Caixa As Control, ByVal Texto As String, ByVal Proximo As Control)
        Foca(Caixa)
        Caixa.Text = Texto
        Foca(Proximo)
    End Sub

    Protected Shared Sub Clica(ByVal Botao As Button)
        Botao.Focus()
        Botao.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A click on a control that is not a button, such as the pictures used as buttons.</summary>
    Protected Shared Sub Aciona(ByVal Controle As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Controle, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A click on a row of a list: it alone is selected.</summary>
    Protected Shared Sub Seleciona(ByVal Lista As ListView, ByVal Indice As Integer)
        Lista.SelectedItems.Clear()
        Lista.Items(Indice).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Runs a shell script in the test's folder; its output, or Nothing when it has not ended in a minute.</summary>
    Protected Function Comando(ByVal Roteiro As String) As String
        Dim Arquivo = Path.Combine(Pasta, "roteiro.sh"), Saida = Path.Combine(Pasta, "saida.txt")
        File.WriteAllText(Arquivo, "{" & vbLf & Roteiro & vbLf & "} > '" & Saida & "'" & vbLf)
        If Shell("sh " & Arquivo, AppWinStyle.Hide, True, 60000) <> 0 Then Return Nothing
        Return File.ReadAllText(Saida)
    End Function

    Protected Sub Cliente(ByVal Codigo As String, ByVal Nome As String)
        Sql("INSERT INTO Clientes(Codigo, Nome, Sexo, Contato, Endereco, Bairro, Cidade, UF, CEP, CPF, Inscricao, Fone, Nasc, Info) VALUES (?, ?, 'M', '', '', '', 'LAVRAS', 'MG', '', '', '', '', ?, '')", Codigo, Nome, Date.Today)
    End Sub

    Protected Sub Produto(ByVal Codigo As String, ByVal Descricao As String, ByVal Preco As Double)
        Sql("INSERT INTO Produtos(Codigo, Descricao, Unidade, PrecoCompra, PrecoVenda) VALUES (?, ?, 'UN', 0, ?)", Codigo, Descricao, Preco)
    End Sub

    ''' <summary>A Confia row: a sale (Natureza E) or a payment (P), dated at midnight as the program dates them.</summary>
    Protected Sub Movimento(ByVal Natureza As String, ByVal Data As Date, ByVal Codigo As String, ByVal Descricao As String, ByVal Valor As Double, Optional ByVal Controle As String = "N")
        Sql("INSERT INTO Confia(Natureza, DataVenda, DataRef, Cliente, NomeCliente, Quantidade, Descricao, Valor, Controle) VALUES (?, ?, ?, ?, (SELECT Nome FROM Clientes WHERE Codigo = ?), 1, ?, ?, ?)", Natureza, Data, Data, Codigo, Codigo, Descricao, Valor, Controle)
    End Sub

    ''' <summary>Shows the main window as the start does: its Load runs the licence check.</summary>
    Protected Function Principal() As FrmConfia
        Dim F = ConfiaForm.My.MyProject.Forms.FrmConfia
        Vistas.Add(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

End Class
