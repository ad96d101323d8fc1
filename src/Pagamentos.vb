Imports System.Data.OleDb

Public Class Pagamentos
    ''' <summary>
    ''' Holds the last statement built. Each routine overwrites it before using it, so no value
    ''' carries over between calls.
    ''' </summary>
    Private StrSQL As String

    Private Sub Pagamentos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon
        If LeString("CorFundo") <> "" Then
            Dim Red As Integer = CInt(Val(Mid(LeString("CorFundo"), 1, 3)))
            Dim Green As Integer = CInt(Val(Mid(LeString("CorFundo"), 4, 3)))
            Dim Blue As Integer = CInt(Val(Mid(LeString("CorFundo"), 7, 3)))
            Me.BackColor = Color.FromArgb(Red, Green, Blue)
        End If
        GrdLst.View = View.Details
        ' The Seq column must stay first: GrdLst_SelectedIndexChanged reads the Sequencia from
        ' SubItems(0).
        GrdLst.Columns.Add("Seq", 50, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Cliente", 60, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Nome do cliente", 200, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Data", 80, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Descrição", 270, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Valor R$", 100, HorizontalAlignment.Right)
        ' LimpaCampos runs first, so Incluir, Salvar and Excluir all start disabled until Novo is
        ' clicked or a row is selected.
        LimpaCampos()
        ListaRegistros()
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub TxtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.GotFocus
        ' SelectAll lets typing replace the code. LimpaCampos clears LblSequencia and disables
        ' Salvar and Excluir, so a loaded payment can no longer be saved or deleted once the code
        ' box is entered again.
        TxtCodigo.SelectAll()
        LimpaCampos()
    End Sub

    Private Sub TxtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.LostFocus
        ' Pads the code to five digits, so "7" becomes "00007", and shows the customer's name.
        TxtCodigo.Text = Val(TxtCodigo.Text).ToString("00000")
        LblNome.Text = NomeCliente(TxtCodigo.Text)
    End Sub

    Private Sub BtnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.Click
        Dim ListarCliente As New ListaClientes
        ListarCliente.ShowDialog(Me)
        ListarCliente.Dispose()
        ' Empty means the picker closed with no choice, and the form is left unchanged.
        If StrRet(0) = "" Then Exit Sub
        TxtCodigo.Text = Val(StrRet(0)).ToString("00000")
        ' The name comes from the picker's StrRet(1), so no second lookup is made.
        LblNome.Text = StrRet(1)
        BtnNovo.Focus()
    End Sub

    Private Sub BtnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNovo.Click
        ' Val gives 0 for both "" and "00000", so either one is refused.
        If Val(TxtCodigo.Text) = 0 Then
            MsgBox("Informe o código do cliente!", MsgBoxStyle.Exclamation)
            TxtCodigo.Focus()
            Exit Sub
        End If
        LimpaCampos()
        TxtDescricao.Focus()
        ' LimpaCampos has just disabled Incluir. Enabling it here is the only path to an
        ' insertion.
        BtnIncluir.Enabled = True
    End Sub

    Private Sub LimpaCampos()
        LblSequencia.Text = ""
        TxtDescricao.Text = ""
        TxtValor.Valor = 0.0
        BtnIncluir.Enabled = False
        BtnSalvar.Enabled = False
        BtnExcluir.Enabled = False
    End Sub

    ''' <summary>
    ''' A payment is a Confia row of Natureza 'P', dated today, that SaldoAnterior and the ficha
    ''' subtract from the customer's balance.
    ''' </summary>
    Private Sub IncluiRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        StrSQL = "INSERT INTO Confia(Natureza, DataVenda, DataRef, Cliente, NomeCliente, Quantidade, Descricao, Valor, Controle) VALUES (?,?,?,?,?,?,?,?,?);"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Natureza", "P")
        ' Both dates are today with the time cut off by .Date, so the payment falls inside a ficha
        ' period that ends today under its <= comparison.
        Cmd.Parameters.AddWithValue("@DataVenda", Date.Now.Date)
        Cmd.Parameters.AddWithValue("@DataRef", Date.Now.Date)
        ' Cliente is stored as the padded text in the box, the same form FichaCliente compares
        ' against.
        Cmd.Parameters.AddWithValue("@Cliente", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@NomeCliente", LblNome.Text)
        ' A payment always counts as a quantity of 1.
        Cmd.Parameters.AddWithValue("@Quantidade", 1)
        Cmd.Parameters.AddWithValue("@Descricao", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("@Valor", TxtValor.Valor)
        Cmd.Parameters.AddWithValue("@Controle", "N")
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ' The list is read again so the new row appears with the Sequencia the database assigned.
        ListaRegistros()
    End Sub

    Private Sub ListaRegistros()
        Dim Conexao As OleDbConnection = AbreConexao()
        ' Only rows of Natureza "P" are listed, in Sequencia (insertion) order.
        Dim Adaptador As New OleDbDataAdapter("Select * From Confia Where Natureza = ? Order by Sequencia;", Conexao)
        Adaptador.SelectCommand.Parameters.AddWithValue("@Natureza", "P")
        Dim DtTblPagamento As New DataTable
        Adaptador.Fill(DtTblPagamento)
        GrdLst.Items.Clear()
        For Each Lendo As DataRow In DtTblPagamento.Rows
            Dim Lista As New ListViewItem
            ' The Sequencia is shown padded, as "00005". EditaRegistro and the UPDATE and DELETE
            ' read it back with Val, which gives 5.
            Lista.Text = Format(Lendo("Sequencia"), "00000")
            Lista.SubItems.Add(Lendo("Cliente").ToString)
            Lista.SubItems.Add(Lendo("NomeCliente").ToString)
            Lista.SubItems.Add(SoData(Lendo("DataVenda"), "/"))
            Lista.SubItems.Add(Lendo("Descricao").ToString)
            Lista.SubItems.Add(Format(Lendo("Valor"), "Standard"))
            GrdLst.Items.Add(Lista)
        Next
        FechaConexao()
    End Sub

    Private Sub EditaRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        Dim Adaptador As New OleDbDataAdapter("Select * From Confia Where Sequencia = ?;", Conexao)
        ' An empty LblSequencia gives 0, which matches no row, so the "not found" message appears.
        Adaptador.SelectCommand.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Dim DtTblPagamento As New DataTable
        Adaptador.Fill(DtTblPagamento)
        If DtTblPagamento.Rows.Count = 0 Then
            MsgBox("Registro não encontrado!", MsgBoxStyle.Critical)
        Else
            ' CStr throws on a DBNull column, so Cliente, NomeCliente and Descricao must be filled
            ' in the row.
            TxtCodigo.Text = CStr(DtTblPagamento.Rows(0)("Cliente"))
            LblNome.Text = CStr(DtTblPagamento.Rows(0)("NomeCliente"))
            TxtDescricao.Text = CStr(DtTblPagamento.Rows(0)("Descricao"))
            TxtValor.Valor = CDbl(DtTblPagamento.Rows(0)("Valor"))
            ' A loaded row can be changed or deleted, but Incluir is disabled so it cannot be
            ' inserted again as a copy.
            BtnIncluir.Enabled = False
            BtnSalvar.Enabled = True
            BtnExcluir.Enabled = True
        End If
        FechaConexao()
    End Sub

    Private Sub SalvaRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        ' DataVenda is not in the SET list, so an edited payment keeps its original date and stays
        ' in the same ficha period.
        StrSQL = "UPDATE Confia SET Cliente = ?,NomeCliente = ?,Descricao = ?,Valor = ? WHERE Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Cliente", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@NomeCliente", LblNome.Text)
        Cmd.Parameters.AddWithValue("@Descricao", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("@Valor", TxtValor.Valor)
        ' Sequencia is added last to match the last ? in the WHERE clause, since the markers bind
        ' by position.
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    Private Sub ExcluiRegistro()
        ' The connection is opened before the question is asked, so both the No path and the
        ' delete path close it.
        Dim Conexao As OleDbConnection = AbreConexao()
        ' DefaultButton2 makes "No" the default, so pressing Enter does not delete.
        Dim ExcluirItem As MsgBoxResult = MsgBox("Tem certeza que deseja excluir este item?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ExcluirItem = MsgBoxResult.No Then
            FechaConexao()
            Exit Sub
        End If
        ' "Delete * From" is the Access form of DELETE FROM.
        StrSQL = "Delete * From Confia Where Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    Private Sub Pagamentos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' KeyPreview is on, so Enter anywhere on the form moves to the next field.
        If Asc(e.KeyChar) = Keys.Enter Then SendKeys.Send("{TAB}") : e.Handled = True
    End Sub

    Private Sub BtnIncluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnIncluir.Click
        If Val(TxtCodigo.Text) = 0 Then
            MsgBox("Informe o código do cliente!", MsgBoxStyle.Exclamation)
            TxtCodigo.Focus()
            Exit Sub
        End If
        ' The name is looked up again at the moment of inclusion, so the stored NomeCliente
        ' matches the code being saved.
        LblNome.Text = NomeCliente(TxtCodigo.Text)
        ' The lookup's text is compared exactly with this sentinel, and on a match the inclusion
        ' stops.
        If LblNome.Text = "CLIENTE NÃO CADASTRADO" Then
            TxtCodigo.Focus()
            Exit Sub
        End If
        If TxtDescricao.Text = "" Then
            MsgBox("Informe a descrição do pagamento!", MsgBoxStyle.Exclamation)
            TxtDescricao.Focus()
            Exit Sub
        End If

        ' IncluiRegistro has already refreshed the list. LimpaCampos then clears the entry fields
        ' and disables Incluir until the next Novo.
        IncluiRegistro()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub BtnSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSalvar.Click
        ' Salvar is enabled only after a row is loaded. The lookup repeats so that a code changed
        ' before saving stores its own name.
        LblNome.Text = NomeCliente(TxtCodigo.Text)
        If LblNome.Text = "CLIENTE NÃO CADASTRADO" Then
            TxtCodigo.Focus()
            Exit Sub
        End If

        SalvaRegistro()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub BtnExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExcluir.Click
        ' The form is cleared even when the deletion is declined, so a declined row must be
        ' selected again to be edited.
        ExcluiRegistro()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub GrdLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdLst.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and then there is no row to load.
        If GrdLst.SelectedItems.Count = 0 Then Exit Sub
        ' The padded Sequencia from the Seq column becomes LblSequencia, which EditaRegistro and
        ' the later UPDATE and DELETE use.
        LblSequencia.Text = GrdLst.SelectedItems.Item(0).SubItems(0).Text
        EditaRegistro()
    End Sub

End Class
