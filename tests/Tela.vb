Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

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

    Protected Sub New()
        Pasta = Path.Combine(Path.GetTempPath(), "confia-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        Directory.SetCurrentDirectory(Pasta)
        ConexaoDB.FechaConexao()
        StrReg = ""
        Sql(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Confia.sql")))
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
                         Dim Relogio As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler Relogio.Tick, AddressOf Vigia
                         Relogio.Start()
                         Try
                             Corpo()
                         Catch ex As Exception
                             Erro = ex
                         Finally
                             Relogio.Dispose()
                             For Each F In Application.OpenForms.Cast(Of Form).ToList()
                                 F.Close()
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

    Private Sub Vigia(ByVal sender As Object, ByVal e As EventArgs)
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

    ''' <summary>Shows the main window as the start does: its Load runs the licence check.</summary>
    Protected Function Principal() As FrmConfia
        Dim F = ConfiaForm.My.MyProject.Forms.FrmConfia
        Vistas.Add(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

End Class
