' Stand-in for the Access OLE DB provider (Microsoft.ACE.OLEDB.12.0), which can't be had here, and
' Mono's System.Data.OleDb is not implemented. Declared in System.Data.OleDb, so the compiler takes
' these classes in place of System.Data's. Only the members that the program calls: the SQL is
' handed to SQLite (Mono.Data.Sqlite) on the file that Data Source names, with the Access
' behaviour that the callers rely on.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Banco As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim Arquivo As String = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            ' Access refuses a database file that does not exist; SQLite would create an empty one.
            Banco = New SqliteConnection("Data Source=" & Arquivo & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Banco.State
            End Get
        End Property

        Public Sub Open()
            Banco.Open()
        End Sub

        Public Sub Close()
            Banco.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        ' As in Access, "?" markers bind by position: the names are ignored.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Valores.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Conexao As OleDbConnection
        Private ReadOnly Texto As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Texto = cmdText
            Conexao = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using Cmd As SqliteCommand = CriaComando()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        ' Access SQL in SQLite's words: "Delete * From" and #MM/DD/YYYY# date literals, stored dates
        ' being 'yyyy-MM-dd HH:mm:ss' text.
        Friend Function CriaComando() As SqliteCommand
            Dim Sql As String = Regex.Replace(Texto, "Delete\s+\*\s+From", "Delete From", RegexOptions.IgnoreCase)
            Sql = Regex.Replace(Sql, "#(\d{1,2})/(\d{1,2})/(\d{4})#", Function(M) String.Format("'{0}-{1:00}-{2:00} 00:00:00'", M.Groups(3).Value, CInt(M.Groups(1).Value), CInt(M.Groups(2).Value)))
            Dim Cmd As New SqliteCommand(Sql, Conexao.Banco)
            Dim Tipos As Dictionary(Of String, String) = TiposDasColunas(Sql)
            Dim Colunas As List(Of String) = ColunasDosParametros(Sql)
            For I As Integer = 0 To Parameters.Valores.Count - 1
                Dim Tipo As String = Nothing
                If I < Colunas.Count Then Tipos.TryGetValue(Colunas(I), Tipo)
                Cmd.Parameters.Add(New SqliteParameter With {.Value = Converte(Parameters.Valores(I), Tipo)})
            Next
            Return Cmd
        End Function

        ' Text given for a date or number column is read with the current culture, as Access reads
        ' it with the Windows locale.
        Private Shared Function Converte(ByVal Valor As Object, ByVal Tipo As String) As Object
            If Not TypeOf Valor Is String Then Return Valor
            Select Case Tipo
                Case "DATETIME" : Return CDate(Valor)
                Case "INTEGER", "DOUBLE", "CURRENCY" : Return CDbl(Valor)
            End Select
            Return Valor
        End Function

        ' The declared type of each column of the table that the statement names.
        Private Function TiposDasColunas(ByVal Sql As String) As Dictionary(Of String, String)
            Dim Tipos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim Tabela As String = Regex.Match(Sql, "(?:INTO|UPDATE|FROM)\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Using Info As New SqliteCommand("PRAGMA table_info(" & Tabela & ");", Conexao.Banco), Leitor As SqliteDataReader = Info.ExecuteReader()
                While Leitor.Read()
                    Tipos(Leitor.GetString(1)) = Leitor.GetString(2).ToUpperInvariant()
                End While
            End Using
            Return Tipos
        End Function

        ' The column that each "?" stands for: its place in an INSERT's lists, or the column that it
        ' is compared with or assigned to.
        Private Shared Function ColunasDosParametros(ByVal Sql As String) As List(Of String)
            Dim Colunas As New List(Of String)
            Dim Ins As Match = Regex.Match(Sql, "INSERT\s+INTO\s+\w+\s*\(([^)]*)\)\s*VALUES\s*\(([^)]*)\)", RegexOptions.IgnoreCase)
            If Ins.Success Then
                Dim Nomes() As String = Ins.Groups(1).Value.Split(","c), Valores() As String = Ins.Groups(2).Value.Split(","c)
                For I As Integer = 0 To Valores.Length - 1
                    If Valores(I).Trim() = "?" Then Colunas.Add(Nomes(I).Trim())
                Next
            Else
                For Each M As Match In Regex.Matches(Sql, "(?:(\w+)\s*[<>=]{1,2}\s*)?\?")
                    Colunas.Add(M.Groups(1).Value)
                Next
            End If
            Return Colunas
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' Like OLE DB's adapter, Fill opens a closed connection and closes it after; an open one is
        ' left open.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim Fechada As Boolean = SelectCommand.Conexao.State = ConnectionState.Closed
            If Fechada Then SelectCommand.Conexao.Open()
            Try
                Using Cmd As SqliteCommand = SelectCommand.CriaComando(), Adaptador As New SqliteDataAdapter(Cmd)
                    Return Adaptador.Fill(dataTable)
                End Using
            Finally
                If Fechada Then SelectCommand.Conexao.Close()
            End Try
        End Function
    End Class

End Namespace
