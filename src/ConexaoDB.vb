Imports System.Data.OleDb

Public Class ConexaoDB
    ''' <summary>
    ''' One connection is shared by every caller.
    ''' </summary>
    Private Shared connection As OleDbConnection

    ' The connectionString is composed from the ProviderString and the
    ' path to the database
    Private Shared connectionString As String = _
    "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & PathDB & ";" & _
    "Persist Security Info=False;"

    ' This function checks to see if there is already a connection established. If not then it creates
    ' a database connection and returns it.
    Public Shared Function AbreConexao() As OleDbConnection
        If connection Is Nothing Then
            connection = New OleDbConnection(connectionString)
        End If

        ' Only a Closed connection is reopened. An open one is returned as is.
        If connection.State = ConnectionState.Closed Then
            connection.Open()
        End If

        Return connection
    End Function

    ' This function checks to see if there is already a connection established. If so then it closes
    ' the connection down.
    Public Shared Sub FechaConexao()
        ' Closing affects every caller holding this connection. The object is kept so AbreConexao
        ' can reopen it.
        If (Not connection Is Nothing) AndAlso connection.State = ConnectionState.Open Then
            connection.Close()
        End If
    End Sub

End Class
