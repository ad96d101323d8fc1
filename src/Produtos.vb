' Maintains the Produtos table through OleDb. A ListView lists every row ordered by Codigo, and a
' product is loaded by its code when a row is selected, when the search dialog returns, or when
' focus reaches the description. TestaCodigo decides whether that code exists: if not, only
' Incluir is enabled; if so, Salvar and Excluir are enabled and EditaCampos fills the fields.
' Inserts write the code, while updates and deletes match on the Sequencia held in LblSequencia,
' so a record must be loaded before saving or deleting.
Imports System.Data.OleDb
Public Class Produtos
    ''' <summary>
    ''' Shared SQL text, reassigned by the insert, update and delete routines just before each
    ''' command is built.
    ''' </summary>
    Dim StrSQL As String
    Private Sub Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon
        ' Starts the unit box on UN and offers a fixed set of units.
        TxtUnidade.Text = "UN" : TxtUnidade.Items.Add("UN") : TxtUnidade.Items.Add("KG") : TxtUnidade.Items.Add("GR") : TxtUnidade.Items.Add("LT") : TxtUnidade.Items.Add("M") : TxtUnidade.Items.Add("M2")
        LblSequencia.Text = "" : Dim R As Integer, V As Integer, A As Integer
        ' CorFundo holds three 3-digit channels: for example "240230200" gives R=240, V=230, A=200
        ' through Mid and Val.
        If LeString("CorFundo") <> "" Then R = CInt(Val(Mid(LeString("CorFundo"), 1, 3))) : V = CInt(Val(Mid(LeString("CorFundo"), 4, 3))) : A = CInt(Val(Mid(LeString("CorFundo"), 7, 3))) : Me.BackColor = Color.FromArgb(R, V, A)
        GrdLst.View = View.Details
        ' Column order must match the subitem order in ListaRegistros and the SubItems(0) and (1)
        ' reads in GrdLst_SelectedIndexChanged.
        GrdLst.Columns.Add("Seq", 50, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Código", 100, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Descrição", 350, HorizontalAlignment.Left)
        GrdLst.Columns.Add("UN", 35, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Preço compra R$", 135, HorizontalAlignment.Right)
        GrdLst.Columns.Add("Preço venda R$", 135, HorizontalAlignment.Right)
        ListaRegistros()
    End Sub

    '   Próximo controle com foco
    Private Sub Produtos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into Tab so that Return moves to the next control.
        If Asc(e.KeyChar) = Keys.Return Then System.Windows.Forms.SendKeys.Send("{TAB}") : e.Handled = True
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub BtnLocalizar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.MouseEnter
        ' Highlight while the mouse is over the button; MouseLeave restores the normal color.
        BtnLocalizar.BackColor = Color.FromArgb(150, 185, 215)
    End Sub
    Private Sub BtnLocalizar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.MouseLeave
        BtnLocalizar.BackColor = Color.FromArgb(215, 215, 251)
    End Sub

    Private Sub BtnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNovo.Click
        TxtCodigo.Text = ""
        LimpaCampos()
        ' Proposes the next free code before the user types the description.
        VerificaCodigo()
        TxtDescricao.Focus()
    End Sub
    Private Sub LimpaCampos()
        LblSequencia.Text = "" : TxtDescricao.Text = "" : TxtUnidade.Text = "UN" : TxtPrecoCompra.Valor = 0 : TxtPrecoVenda.Valor = 0
    End Sub

    Private Sub VerificaCodigo()
        ' Reads every product ordered by Codigo so that the last row carries the highest code.
        Dim Cn As OleDbConnection = AbreConexao(), Da As New OleDbDataAdapter("Select * From Produtos Order by Codigo;", Cn), Dt As New DataTable, Dr As DataRow
        Da.Fill(Dt)
        If Dt.Rows.Count = 0 Then
            ' An empty table starts numbering at 00001.
            TxtCodigo.Text = "00001"
        Else
            Dr = Dt.Rows(Dt.Rows.Count - 1)
            ' Last code plus one, padded to five digits: "00041" becomes "00042". Integer.Parse
            ' throws if the stored code is not numeric.
            TxtCodigo.Text = (Integer.Parse(CStr(Dr.Item("Codigo"))) + 1).ToString("00000")
        End If
        FechaConexao()
    End Sub

    Private Sub TxtDescricao_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescricao.GotFocus
        ' Normalizes a typed code (for example "42" becomes "00042"; non-numeric text becomes
        ' "00000") and then checks whether it exists.
        TxtCodigo.Text = Val(TxtCodigo.Text).ToString("00000") : TestaCodigo()
    End Sub

    Private Sub TestaCodigo()
        Dim Cn As OleDbConnection = AbreConexao(), Da As New OleDbDataAdapter("Select * From Produtos Where Codigo = ?;", Cn), Dt As New DataTable
        Da.SelectCommand.Parameters.AddWithValue("?", TxtCodigo.Text)
        Da.Fill(Dt)
        ' Found codes clear the fields and reload them from the database, so unsaved edits are
        ' replaced.
        If Dt.Rows.Count = 0 Then BtnIncluir.Enabled = True : BtnSalvar.Enabled = False : BtnExcluir.Enabled = False Else BtnIncluir.Enabled = False : BtnSalvar.Enabled = True : BtnExcluir.Enabled = True : LimpaCampos() : EditaCampos()
        FechaConexao()
    End Sub

    Private Sub EditaCampos()
        Dim Cn As OleDbConnection = AbreConexao(), Da As New OleDbDataAdapter("Select * From Produtos Where Codigo = ?;", Cn), Dt As New DataTable, Dr As DataRow
        Da.SelectCommand.Parameters.AddWithValue("?", TxtCodigo.Text)
        Da.Fill(Dt)
        ' No matching row leaves the fields as they were.
        If Dt.Rows.Count = 0 Then MsgBox("Registro não encontrado!", MsgBoxStyle.Critical) : Exit Sub
        Dr = Dt.Rows(0)
        ' Sequencia is shown padded; Salvar and Excluir read it back with Val as the row key.
        LblSequencia.Text = Format(Dr.Item("Sequencia"), "00000") : TxtCodigo.Text = CStr(Dr.Item("Codigo")) : TxtDescricao.Text = CStr(Dr.Item("Descricao"))
        TxtUnidade.Text = CStr(Dr.Item("Unidade")) : TxtPrecoCompra.Valor = CDbl(Dr.Item("PrecoCompra")) : TxtPrecoVenda.Valor = CDbl(Dr.Item("PrecoVenda"))
        FechaConexao()
    End Sub

    Private Sub BtnIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIncluir.Click
        ' Or evaluates every test. The purchase price may be zero, but the sale price may not.
        If Not IsNumeric(TxtCodigo.Text) Or TxtDescricao.Text = "" Or TxtUnidade.Text = "" Or TxtPrecoVenda.Valor = 0 Then MsgBox("Os dados do produto estão incompletos!", MsgBoxStyle.Exclamation) : Exit Sub
        ' Overwrites the typed code with the next free code, so the row is always inserted as last
        ' code plus one.
        VerificaCodigo()
        IncluiRegistro() : LimpaCampos() : TxtCodigo.Text = "" : BtnNovo.Focus()
    End Sub


    Private Sub IncluiRegistro()
        Dim Cn As OleDbConnection = AbreConexao()
        ' Sequencia is not supplied; ListaRegistros reads it back from the table.
        StrSQL = "INSERT INTO Produtos(Codigo, Descricao, Unidade, PrecoCompra, PrecoVenda) VALUES ("
        StrSQL = StrSQL & "?,?,?,?,?);"
        Dim Cmd As New OleDbCommand(StrSQL, Cn)
        ' OleDb parameters bind by position, so this order must follow the ? order in the
        ' statement.
        Cmd.Parameters.AddWithValue("?", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("?", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("?", TxtUnidade.Text)
        ' Prices are sent as text through CStr, which formats them with the current culture.
        Cmd.Parameters.AddWithValue("?", CStr(TxtPrecoCompra.Valor))
        Cmd.Parameters.AddWithValue("?", CStr(TxtPrecoVenda.Valor))
        Cmd.ExecuteNonQuery()
        FechaConexao() : ListaRegistros()
    End Sub

    Private Sub ListaRegistros()
        Dim Cn As OleDbConnection = AbreConexao(), Da As New OleDbDataAdapter("Select * From Produtos Order by Codigo;", Cn), Dt As New DataTable
        ' The grid is cleared before the empty check, so deleting the last product also empties
        ' the list.
        Da.Fill(Dt) : GrdLst.Items.Clear()
        If Dt.Rows.Count = 0 Then FechaConexao() : Exit Sub
        For Each Dr As DataRow In Dt.Rows
            ' Standard format shows two decimals with thousand separators, for example 1234.5 as
            ' 1,234.50 under an English culture.
            Dim Lin As New ListViewItem : Lin.Text = Format(Dr.Item("Sequencia"), "00000") : Lin.SubItems.Add(Dr.Item("Codigo").ToString) : Lin.SubItems.Add(Dr.Item("Descricao").ToString) : Lin.SubItems.Add(Dr.Item("Unidade").ToString) : Lin.SubItems.Add(Format(CDbl(Dr.Item("PrecoCompra")), "Standard")) : Lin.SubItems.Add(Format(CDbl(Dr.Item("PrecoVenda")), "Standard")) : GrdLst.Items.Add(Lin)
        Next
        If GrdLst.Items.Count > 0 Then
            ' Selecting the last row can raise SelectedIndexChanged, which loads that product into
            ' the fields.
            With GrdLst.Items(GrdLst.Items.Count - 1)
                .Selected = True : .EnsureVisible()
            End With
        End If
        FechaConexao()
    End Sub

    Private Sub TxtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.LostFocus
        ' Sends focus back until a code is entered.
        If TxtCodigo.Text = "" Then MsgBox("Informe o código do produto!", vbExclamation Or vbOKOnly) : TxtCodigo.Focus() : Exit Sub
    End Sub

    Private Sub BtnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalvar.Click
        If Not IsNumeric(TxtCodigo.Text) Or TxtDescricao.Text = "" Or TxtUnidade.Text = "" Or TxtPrecoVenda.Valor = 0 Then MsgBox("Os dados do produto estão incompletos!", MsgBoxStyle.Exclamation) : Exit Sub
        SalvaRegistro() : LimpaCampos() : TxtCodigo.Text = "" : BtnNovo.Focus() : MsgBox("Registro salvo com sucesso!", MsgBoxStyle.Information)
    End Sub


    Private Sub SalvaRegistro()
        Dim Cn As OleDbConnection = AbreConexao()
        ' Matching on Sequencia lets the code itself be changed. With nothing loaded, Val("")
        ' gives 0.
        StrSQL = "UPDATE Produtos SET Codigo = ?,Descricao = ?,Unidade = ?,PrecoCompra = ?,PrecoVenda = ? WHERE Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Cn)
        Cmd.Parameters.AddWithValue("?", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("?", TxtDescricao.Text)
        Cmd.Parameters.AddWithValue("?", TxtUnidade.Text)
        Cmd.Parameters.AddWithValue("?", CStr(TxtPrecoCompra.Valor))
        Cmd.Parameters.AddWithValue("?", CStr(TxtPrecoVenda.Valor))
        ' The key is bound last, to match the WHERE placeholder.
        Cmd.Parameters.AddWithValue("?", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery() : FechaConexao() : ListaRegistros()
    End Sub

    Private Sub BtnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcluir.Click
        ExcluiRegistro() : LimpaCampos() : TxtCodigo.Text = "" : BtnNovo.Focus()
    End Sub


    Private Sub ExcluiRegistro()
        Dim Cn As OleDbConnection = AbreConexao()
        ' DefaultButton2 makes No the default answer; answering No returns before anything is
        ' deleted.
        Dim Resp As MsgBoxResult = MsgBox("Tem certeza que deseja excluir este item?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or vbYesNo) : If Resp = vbNo Then FechaConexao() : Exit Sub
        ' Delete * From is Access syntax.
        StrSQL = "Delete * From Produtos Where Sequencia = ?;"
        Dim Cmd As New OleDbCommand(StrSQL, Cn)
        Cmd.Parameters.AddWithValue("?", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery() : ListaRegistros()
    End Sub

    Private Sub GrdLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdLst.SelectedIndexChanged
        ' SubItems(0) is the Seq column and SubItems(1) is Código. When the selection is empty,
        ' nothing is loaded.
        If GrdLst.SelectedItems.Count > 0 Then LblSequencia.Text = GrdLst.SelectedItems(0).SubItems(0).Text : TxtCodigo.Text = GrdLst.SelectedItems(0).SubItems(1).Text Else Exit Sub
        TestaCodigo()
    End Sub

    Private Sub BtnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.Click
        Dim P As New ListaProd : P.ShowDialog(Me)
        P.Dispose()
        ' A non-empty StrRet(0) after the dialog closes is taken as the chosen code and padded
        ' before lookup.
        If StrRet(0) <> "" Then TxtCodigo.Text = Val(StrRet(0)).ToString("00000") : TestaCodigo()
    End Sub

End Class
