''' <summary>
''' Database and string helpers. Each query function opens a connection with AbreConexao, fills a
''' DataTable through an OleDbDataAdapter, and calls FechaConexao before it returns. TestaConfia and
''' SaldoAnterior read Confia, NomeCliente reads Clientes, and Crypt touches no data.
''' </summary>
Module Funcoes
    Function TestaConfia() As Boolean
        'CONTAGEM DE NÚMERO DE LINHAS NA TABELA CONFIA
        Dim ConfiaCmd As OleDb.OleDbDataAdapter
        Dim ConfiaDataSet As DataTable
        Dim Con As OleDb.OleDbConnection = AbreConexao()
        ConfiaCmd = New OleDb.OleDbDataAdapter("Select * From Confia;", Con)
        ConfiaDataSet = New DataTable
        ConfiaCmd.Fill(ConfiaDataSet)

        If ConfiaDataSet.Rows.Count = 0 Then
            TestaConfia = False
        Else
            TestaConfia = True
        End If
        FechaConexao()
    End Function
    Function SaldoAnterior(ByVal CodCliente As String, ByVal DataInicial As Date) As Double
        'CÓDIGO PARA O SALDO INICIAL
        Dim ConfiaCmd As OleDb.OleDbDataAdapter
        Dim ConfiaDataSet As DataTable
        Dim Con As OleDb.OleDbConnection = AbreConexao()
        ' Sorting by DataVenda then Sequencia lets the loop below stop at the first row dated on
        ' or after DataInicial.
        ConfiaCmd = New OleDb.OleDbDataAdapter("Select * From Confia Where Cliente = ? ORDER BY DataVenda,Sequencia;", Con)
        ' A Nothing code is sent as an empty string, so the query still runs.
        ConfiaCmd.SelectCommand.Parameters.AddWithValue("?", If(CodCliente, String.Empty))
        ConfiaDataSet = New DataTable
        ConfiaCmd.Fill(ConfiaDataSet)

        If ConfiaDataSet.Rows.Count = 0 Then
            SaldoAnterior = 0
            FechaConexao()
        Else
            Dim SaldoLocal As Double
            Dim icont As Integer
            Dim LinhaDados As DataRow
            SaldoLocal = 0
            ' Rows dated before DataInicial are summed with a sign set by Natureza: entries E 100
            ' and then 30 of any other nature give a balance of 70, and an empty result gives 0.
            For icont = 0 To ConfiaDataSet.Rows.Count - 1
                LinhaDados = ConfiaDataSet.Rows(icont)
                If LinhaDados.Item("DataVenda") >= DataInicial Then Exit For
                If LinhaDados.Item("Natureza") = "E" Then
                    SaldoLocal = SaldoLocal + LinhaDados.Item("Valor")
                Else
                    SaldoLocal = SaldoLocal - LinhaDados.Item("Valor")
                End If
            Next
            FechaConexao()
            Return SaldoLocal
        End If
    End Function
    ''' <summary>
    ''' The name of the customer with this code, or "CLIENTE NÃO CADASTRADO", which Lançamentos and Pagamentos refuse.
    ''' </summary>
    Function NomeCliente(ByVal Codigo As String) As String
        Dim Adaptador As New OleDb.OleDbDataAdapter("Select * From Clientes Where Codigo = ?;", AbreConexao())
        ' OleDb binds parameters by position, so this name need not match the ? placeholder.
        Adaptador.SelectCommand.Parameters.AddWithValue("@Codigo", Codigo)
        Dim DtTblCliente As New DataTable
        Adaptador.Fill(DtTblCliente)
        FechaConexao()
        If DtTblCliente.Rows.Count = 0 Then Return "CLIENTE NÃO CADASTRADO"
        Return CStr(DtTblCliente.Rows(0)("Nome"))
    End Function
    Public Function Crypt(ByVal S As String) As String
        Dim i As Long
        Dim B1 As Byte
        Dim B2 As Byte

        ' Each character's code is replaced by its bitwise complement within a byte, so 65 becomes
        ' 190, and calling Crypt twice returns the original text.
        For i = 1 To Len(S)
            B1 = Asc(Mid$(S, i, 1))
            B2 = Not B1
            Mid$(S, i, 1) = Chr(B2)
        Next

        Return S
    End Function
End Module
