' A Windows form for entries in the Confia table that have Natureza 'E': it lists them in a grid,
' loads one into the edit fields when its row is selected, and inserts, updates or deletes it
' through positional OleDb commands. Which of the Incluir, Salvar and Excluir buttons is enabled
' acts as the form's mode. LimpaCampos turns all three off, Novo turns on Incluir, and selecting
' an existing row turns on Salvar and Excluir. Each write reopens the connection, runs its
' command, closes it and reloads the grid. The customer and product pickers hand back their choice
' through StrRet, which is read after each dialog closes.
Imports System.Data.OleDb

Public Class Lancamentos
    ''' <summary>
    ''' Holds the SQL text of the last insert, update or delete that was built.
    ''' </summary>
    Private StrSQL As String

    Private Sub Lancamentos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon
        ' The setting holds three fixed three-digit fields, so "255128000" gives Red 255, Green
        ' 128 and Blue 0. When the setting is empty, the designer's colour stays.
        If LeString("CorFundo") <> "" Then
            Dim Red As Integer = CInt(Val(Mid(LeString("CorFundo"), 1, 3)))
            Dim Green As Integer = CInt(Val(Mid(LeString("CorFundo"), 4, 3)))
            Dim Blue As Integer = CInt(Val(Mid(LeString("CorFundo"), 7, 3)))
            Me.BackColor = Color.FromArgb(Red, Green, Blue)
        End If
        BtnNovo.Text = "Novo" & vbNewLine & "          Lançamento"
        GrdLst.View = View.Details
        ' The column order here is the SubItems order that ListaRegistros fills and that
        ' GrdLst_SelectedIndexChanged reads back by index.
        GrdLst.Columns.Add("Seq", 40, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Cliente", 50, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Nome do cliente", 150, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Data venda", 80, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Data venc.", 80, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Quant.", 50, HorizontalAlignment.Right)
        GrdLst.Columns.Add("Descrição", 215, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Valor R$", 100, HorizontalAlignment.Right)
        ListaRegistros()
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub TxtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.GotFocus
        ' Every time the code box gets focus, the edit fields are cleared and all three action
        ' buttons are disabled.
        TxtCodigo.SelectAll()
        LimpaCampos()
    End Sub

    Private Sub BtnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNovo.Click
        ' A code of "00000" is what TxtCodigo_LostFocus writes for an empty or non-numeric entry.
        If TxtCodigo.Text = "00000" Then
            MsgBox("Informe o código do cliente!", MsgBoxStyle.Exclamation)
            TxtCodigo.Focus()
            Exit Sub
        End If
        LimpaCampos()
        TxtDataVenc.Focus()
        BtnIncluir.Enabled = True
        BtnSalvar.Enabled = False
        BtnExcluir.Enabled = False
    End Sub

    Private Sub BtnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.Click
        Dim ListarCliente As New ListaClientes
        ListarCliente.ShowDialog(Me)
        ListarCliente.Dispose()
        ' An empty first slot means no customer was picked, and the fields are then left as they
        ' were. Otherwise the first slot is reformatted as a code, so 42 becomes "00042", and the
        ' second slot is shown as the name.
        If StrRet(0) = "" Then
            Exit Sub
        Else
            TxtCodigo.Text = Val(StrRet(0)).ToString("00000")
            LblNome.Text = StrRet(1)
            ' Moving focus to Novo raises its GotFocus handler, which looks the name up again for
            ' the code.
            BtnNovo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns the edit fields to a blank entry with quantity 1 and value 0. With every action
    ''' button disabled, nothing can be written until Novo is pressed or a row is selected.
    ''' </summary>
    Private Sub LimpaCampos()
        LblSequencia.Text = ""
        TxtDescricao.Text = ""
        TxtQuantidade.Valor = 1.0
        TxtValor.Valor = 0.0
        BtnIncluir.Enabled = False
        BtnSalvar.Enabled = False
        BtnExcluir.Enabled = False
    End Sub

    Private Sub TestaCodigo()
        Dim Conexao As OleDbConnection = AbreConexao()
        Dim TestaCod As New OleDbDataAdapter("Select * From Confia Where Sequencia = ?;", Conexao)
        ' Val turns the padded text back into a number, so "00042" becomes 42.
        TestaCod.SelectCommand.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Dim DtTblLancamento As New DataTable
        TestaCod.Fill(DtTblLancamento)
        ' A missing row puts the form in insert mode. A found row enables Salvar and Excluir and
        ' fills the fields from the database.
        If DtTblLancamento.Rows.Count = 0 Then
            BtnIncluir.Enabled = True
            BtnSalvar.Enabled = False
            BtnExcluir.Enabled = False
        Else
            BtnIncluir.Enabled = False
            BtnSalvar.Enabled = True
            BtnExcluir.Enabled = True
            EditaRegistro()
        End If
        FechaConexao()
    End Sub

    Private Sub IncluiRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        Dim DataAtual As DateTime = DateTime.Now.Date
        StrSQL = "INSERT INTO Confia(Natureza, DataVenda, DataRef, Cliente, NomeCliente, Quantidade, Descricao, Valor, Controle) VALUES ("
        ' Natureza 'E' and Controle 'N' are fixed in the SQL. OleDb binds the ? markers by
        ' position only, so the AddWithValue calls below must stay in column order whatever names
        ' they carry.
        StrSQL = StrSQL & "'E',?,?,?,?,?,?,?,'N');"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        ' The sale date is always today's date, not a date taken from the form.
        Cmd.Parameters.AddWithValue("@DataVenda", CStr(DataAtual))
        Cmd.Parameters.AddWithValue("@DataRef", CStr(TxtDataVenc.Value.Date))
        Cmd.Parameters.AddWithValue("@Cliente", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@NomeCliente", LblNome.Text)
        Cmd.Parameters.AddWithValue("@Quantidade", CStr(TxtQuantidade.Valor))
        Cmd.Parameters.AddWithValue("@Descricao", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("@Valor", CStr(TxtValor.Valor))
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    Private Sub ListaRegistros()
        Dim Conexao As OleDbConnection = AbreConexao()
        ' Only rows with Natureza 'E' are listed, in Sequencia order, so the last grid row holds
        ' the highest sequence.
        Dim Adaptador As New OleDbDataAdapter("Select * From Confia Where Natureza = 'E' Order by Sequencia;", Conexao)
        Dim DtTblLancamento As New DataTable
        Adaptador.Fill(DtTblLancamento)
        GrdLst.Items.Clear()
        If DtTblLancamento.Rows.Count = 0 Then
            FechaConexao()
            Exit Sub
        Else
            For Each Lendo As DataRow In DtTblLancamento.Rows
                Dim Lista As New ListViewItem
                ' Padding the sequence to five digits, for example 7 as "00007", is what the
                ' selection handler copies back into LblSequencia.
                Lista.Text = Format(Lendo("Sequencia"), "00000")
                Lista.SubItems.Add(Lendo("Cliente").ToString)
                Lista.SubItems.Add(Lendo("NomeCliente").ToString)
                Lista.SubItems.Add(Lendo("DataVenda").ToString)
                Lista.SubItems.Add(Lendo("DataRef").ToString)
                ' The "Standard" format shows two decimals with grouping, so 1234.5 appears as
                ' "1,234.50" under an invariant culture.
                Lista.SubItems.Add(Format(Lendo("Quantidade"), "Standard"))
                Lista.SubItems.Add(Lendo("Descricao").ToString)
                Lista.SubItems.Add(Format(Lendo("Valor"), "Standard"))
                GrdLst.Items.Add(Lista)
            Next
            If GrdLst.Items.Count > 0 Then
                Dim UltimaLinha As Integer = GrdLst.Items.Count - 1
                ' Selecting the last row raises SelectedIndexChanged, which runs TestaCodigo and
                ' loads that entry into the edit fields.
                GrdLst.Items(UltimaLinha).Selected = True
                GrdLst.Items(UltimaLinha).EnsureVisible()
            End If
            FechaConexao()
        End If
    End Sub

    Private Sub EditaRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        Dim Adaptador As New OleDbDataAdapter("Select * From Confia Where Sequencia = ?;", Conexao)
        Adaptador.SelectCommand.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Dim DtTblLancamento As New DataTable
        Adaptador.Fill(DtTblLancamento)
        If DtTblLancamento.Rows.Count = 0 Then
            MsgBox("Registro não encontrado!", MsgBoxStyle.Critical)
        Else
            ' Each field is refilled from the first matching row, with the sequence padded as the
            ' grid pads it.
            LblSequencia.Text = Format(DtTblLancamento.Rows(0)("Sequencia"), "00000")
            TxtDataVenc.Value = CDate(DtTblLancamento.Rows(0)("DataRef"))
            TxtCodigo.Text = CStr(DtTblLancamento.Rows(0)("Cliente"))
            LblNome.Text = CStr(DtTblLancamento.Rows(0)("NomeCliente"))
            TxtQuantidade.Valor = CDbl(DtTblLancamento.Rows(0)("Quantidade"))
            TxtDescricao.Text = CStr(DtTblLancamento.Rows(0)("Descricao"))
            TxtValor.Valor = CDbl(DtTblLancamento.Rows(0)("Valor"))
            FechaConexao()
        End If
    End Sub

    Private Sub SalvaRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        Dim DataAtual As DateTime = DateTime.Now.Date
        ' As in the insert, DataVenda is overwritten with today's date, so saving an edit also
        ' resets the sale date. The Sequencia value for WHERE is added last because its ? comes
        ' last.
        StrSQL = "UPDATE Confia SET Natureza = 'E',DataVenda = ?,DataRef = ?,Cliente = ?,NomeCliente = ?,Quantidade = ?,Descricao = ?,Valor = ?,Controle = 'N' WHERE Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@DataVenda", CStr(DataAtual))
        Cmd.Parameters.AddWithValue("@DataRef", CStr(TxtDataVenc.Value.Date))
        Cmd.Parameters.AddWithValue("@Cliente", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@NomeCliente", LblNome.Text)
        Cmd.Parameters.AddWithValue("@Quantidade", CStr(TxtQuantidade.Valor))
        Cmd.Parameters.AddWithValue("@Descricao", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("@Valor", CStr(TxtValor.Valor))
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    Private Sub ExcluiRegistro()
        Dim Conexao As OleDbConnection = AbreConexao()
        ' DefaultButton2 makes No the default, so pressing Enter at the prompt does not delete.
        Dim ExcluirItem As MsgBoxResult = MsgBox("Tem certeza que deseja excluir este item?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ExcluirItem = MsgBoxResult.No Then FechaConexao() : Exit Sub
        ' The row is chosen only by the sequence currently shown in LblSequencia.
        StrSQL = "Delete * From Confia Where Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        ListaRegistros()
    End Sub

    Private Sub TxtDescricao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescricao.KeyPress
        ' Pressing Tab in the description box sends focus straight to the value field.
        If Asc(e.KeyChar) = Keys.Tab Then
            TxtValor.Focus()
        End If
    End Sub

    Private Sub Lancamentos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into a Tab so that the user moves from field to field. Setting Handled
        ' stops the Enter character itself from being processed.
        If Asc(e.KeyChar) = Keys.Enter Then SendKeys.Send("{TAB}") : e.Handled = True
    End Sub

    Private Sub BtnIncluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnIncluir.Click
        ' The name is looked up again for the code in the box, whatever order the focus events came in.
        ' This text must match the one written by EditaCliente, or an unknown customer will get
        ' through.
        EditaCliente()
        ' The name lookup sends focus back to the code box, so this step only needs to stop.
        If LblNome.Text = "CLIENTE NÃO CADASTRADO" Then
            TxtCodigo.Focus()
            Exit Sub
        End If
        If TxtCodigo.Text = "00000" Then
            MsgBox("Informe o código do cliente!", MsgBoxStyle.Exclamation)
            TxtCodigo.Focus()
            Exit Sub
        End If
        ' Quantity and value are not checked, so an entry with value 0 can be inserted.
        If TxtDescricao.Text = "" Then
            MsgBox("Informe a descrição do lançamento!", MsgBoxStyle.Exclamation)
            TxtDescricao.Focus()
            Exit Sub
        End If

        IncluiRegistro()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub BtnSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSalvar.Click
        ' A save re-checks only the customer. The description may be empty here, unlike in an
        ' insert.
        EditaCliente()
        If LblNome.Text = "CLIENTE NÃO CADASTRADO" Then
            TxtCodigo.Focus()
            Exit Sub
        End If

        SalvaRegistro()
        ListaRegistros()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub BtnExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExcluir.Click
        ' BtnExcluir_Click still reloads and clears the fields when the user answers No.
        ExcluiRegistro()
        ListaRegistros()
        LimpaCampos()
        BtnNovo.Focus()
    End Sub

    Private Sub EditaCliente()
        ' NomeCliente returns either the customer's name or the marker text that the Incluir and
        ' Salvar handlers compare against.
        LblNome.Text = NomeCliente(TxtCodigo.Text)
        If LblNome.Text = "CLIENTE NÃO CADASTRADO" Then TxtCodigo.Focus()
    End Sub

    Private Sub GrdLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdLst.SelectedIndexChanged
        ' Deselecting fires this event with nothing selected, and that case is ignored.
        If GrdLst.SelectedItems.Count > 0 Then
            ' SubItems(0) is the padded sequence and SubItems(1) is the customer code, as set up
            ' in Load and ListaRegistros.
            LblSequencia.Text = GrdLst.SelectedItems.Item(0).SubItems(0).Text
            TxtCodigo.Text = GrdLst.SelectedItems.Item(0).SubItems(1).Text
        Else
            Exit Sub
        End If
        TestaCodigo()
    End Sub

    Private Sub BtnLocalizar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLocalizar.MouseEnter
        BtnLocalizar.BackColor = Color.FromArgb(150, 185, 215)
    End Sub

    Private Sub BtnLocalizar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLocalizar.MouseLeave
        BtnLocalizar.BackColor = Color.FromArgb(215, 215, 251)
    End Sub

    Private Sub BtnProdutos_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProdutos.MouseEnter
        BtnProdutos.BackColor = Color.FromArgb(150, 185, 215)
    End Sub

    Private Sub BtnProdutos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProdutos.MouseLeave
        BtnProdutos.BackColor = Color.FromArgb(215, 215, 251)
    End Sub

    Private Sub ChamaListaProd()
        Dim ListarProduto As New ListaProd
        ListarProduto.ShowDialog(Me)
        ListarProduto.Dispose()
        If StrRet(0) = "" Then
            Exit Sub
        Else
            ' The third slot becomes the description. The fourth is taken as the unit price and
            ' multiplied by the current quantity, so a price of 12.50 with quantity 2 gives 25.00.
            ' A quantity should therefore be entered before the product is picked.
            TxtDescricao.Text = StrRet(2)
            TxtValor.Valor = CDbl(StrRet(3))
            TxtValor.Valor = TxtValor.Valor * TxtQuantidade.Valor
            TxtValor.Focus()
        End If
    End Sub

    Private Sub BtnProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProdutos.Click
        ChamaListaProd()
    End Sub

    Private Sub Lancamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F1 opens the product picker from any control, the same as BtnProdutos.
        If e.KeyCode = Keys.F1 Then ChamaListaProd()
    End Sub

    Private Sub BtnNovo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNovo.GotFocus
        ' Whenever Novo gets focus, the name label is refreshed for the code in the box.
        EditaCliente()
    End Sub

    Private Sub TxtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.LostFocus
        ' Any input is normalised to five digits, so "42" becomes "00042", and text that is not a
        ' number becomes "00000".
        Dim Codigo As String = Val(TxtCodigo.Text).ToString("00000")
        ' ListaRegistros loads the last entry, whose customer must not replace the code just typed.
        If Codigo <> "00000" Then ListaRegistros() : LimpaCampos()
        TxtCodigo.Text = Codigo
    End Sub

End Class
