''' <summary>
''' Edits the company's single record, the Empresa row whose Sequencia is 1. On load the form takes
''' the shared icon and the saved background colour, then copies that row's five text fields into
''' the boxes. Salvar writes the same five boxes back to that row with an UPDATE. Nothing here
''' inserts the row, so if it is absent the form warns on load and an UPDATE matches no row.
''' </summary>
Public Class Empresa

    Dim StrSQL As String

    Private Sub Empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon

        If LeString("CorFundo") <> "" Then
            ' CorFundo is read as three 3-character slices: "064128255" gives red 64, green 128
            ' and blue 255, and Val turns a slice with no digits into 0.
            Dim vRed As Integer = CInt(Val(Mid(LeString("CorFundo"), 1, 3)))
            Dim vGreen As Integer = CInt(Val(Mid(LeString("CorFundo"), 4, 3)))
            Dim vBlue As Integer = CInt(Val(Mid(LeString("CorFundo"), 7, 3)))
            Me.BackColor = Color.FromArgb(vRed, vGreen, vBlue)
        End If

        EditaCampos()
    End Sub

    ''' <summary>
    ''' The company is the Empresa row with Sequencia = 1. Registro and Aux hold the licence and
    ''' are never read or written here.
    ''' </summary>
    Private Sub EditaCampos()
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Empresa Where Sequencia = 1;", Conexao)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        If DtTabela.Rows.Count = 0 Then
            MsgBox("Registro não encontrado!", vbCritical)
        Else
            ' CStr throws on a DBNull column, so all five fields must hold a value in the row.
            TxtNome.Text = CStr(DtTabela.Rows(0)("NomeFantasia"))
            TxtEndereco.Text = CStr(DtTabela.Rows(0)("Endereco"))
            TxtCidade.Text = CStr(DtTabela.Rows(0)("Cidade"))
            TxtUF.Text = CStr(DtTabela.Rows(0)("UF"))
            TxtFone.Text = CStr(DtTabela.Rows(0)("Fone"))
        End If
        FechaConexao()
    End Sub

    Private Sub SalvaRegistro()
        Dim Conexao = AbreConexao()
        ' The ? markers bind by position, so the AddWithValue calls must follow the SET list, with
        ' Sequencia fixed in the text; the parameter names are only labels.
        StrSQL = "UPDATE Empresa SET NomeFantasia = ?,Endereco = ?,Cidade = ?,UF = ?,Fone = ? WHERE Sequencia = 1;"
        Dim Cmd = New OleDb.OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@NomeFantasia", TxtNome.Text)
        Cmd.Parameters.AddWithValue("@Endereco", TxtEndereco.Text)
        Cmd.Parameters.AddWithValue("@Cidade", TxtCidade.Text)
        Cmd.Parameters.AddWithValue("@UF", TxtUF.Text)
        Cmd.Parameters.AddWithValue("@Fone", TxtFone.Text)
        Cmd.ExecuteNonQuery()
        FechaConexao()
    End Sub

    Private Sub BtnSalvar_Click(sender As Object, e As EventArgs) Handles BtnSalvar.Click
        ' Only the name is required; the address, city, state and phone may be saved blank.
        If TxtNome.Text = "" Then
            MsgBox("Os dados da empresa estão incompletos!", vbExclamation)
            Exit Sub
        End If
        SalvaRegistro()
        MsgBox("Registro salvo com sucesso!", vbInformation)
    End Sub

    Private Sub BtnSair_Click(sender As Object, e As EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub Empresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' KeyPreview lets the form turn Enter into Tab, so Enter moves through the fields.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            ' Marking the key handled keeps the Enter character from reaching the focused control
            ' after the Tab is sent.
            e.Handled = True
        End If
    End Sub

    Private Sub TxtUF_LostFocus(sender As Object, e As EventArgs) Handles TxtUF.LostFocus
        ' Clicking Salvar moves focus first, so "mg" typed in the box is already "MG" when the
        ' click saves it.
        TxtUF.Text = UCase(TxtUF.Text)
    End Sub

End Class
