''' <summary>
''' A Windows Forms screen that keeps the rows of the Clientes table through OleDb: it lists them
''' all in GrdLst, loads one into the text boxes, and inserts, updates or deletes it. Each query
''' opens its own connection with AbreConexao and closes it with FechaConexao, and each write ends
''' with ListaRegistros so the grid shows the table again. A code is looked up by TestaCodigo when
''' focus reaches OptFisica or TxtNome, or when a row is chosen in the grid or in ListaClientes, and
''' that lookup decides which of Incluir, Salvar and Excluir are enabled. Updates and deletes find
''' the row by the Sequencia shown in LblSequencia, not by the code.
''' </summary>
Public Class Clientes

    ''' <summary>
    ''' While True, the form's KeyPress handler turns Enter into a Tab; it is False only while
    ''' TxtInfo has focus, so Enter can be typed there.
    ''' </summary>
    Dim AtivaSendKeys As Boolean
    ''' <summary>
    ''' SQL text of the last write, shared by IncluiRegistro, SalvaRegistro and ExcluiRegistro.
    ''' </summary>
    Dim StrSQL As String
    ' The code that TestaCodigo last looked up.
    Dim CodigoTestado As String

    Private Sub Clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Ícone
        Me.Icon = FrmConfia.Icon

        'cor de fundo do Formulário
        If LeString("CorFundo") <> "" Then
            ' CorFundo is read as nine characters, three digits per channel: "070130180" gives red
            ' 70, green 130, blue 180. Val turns a missing or non-numeric slice into 0, and
            ' Color.FromArgb throws if a channel is above 255.
            Dim vRed As Integer = CInt(Val(Mid(LeString("CorFundo"), 1, 3)))
            Dim vGreen As Integer = CInt(Val(Mid(LeString("CorFundo"), 4, 3)))
            Dim vBlue As Integer = CInt(Val(Mid(LeString("CorFundo"), 7, 3)))
            Me.BackColor = Color.FromArgb(vRed, vGreen, vBlue)
        End If

        OptFisica.Checked = True
        AtivaSendKeys = True

        GrdLst.View = View.Details
        GrdLst.Columns.Add("Seq", 40, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Cód.", 50, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Nome", 230, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Cidade", 150, HorizontalAlignment.Left)

        ' Fills the grid once the columns above exist, since ListaRegistros adds items with three
        ' sub-items that need them.
        ListaRegistros()

    End Sub

    Private Sub BtnNovo_Click(sender As Object, e As EventArgs) Handles BtnNovo.Click
        ' The code is cleared and then replaced by the next free code, which VerificaCodigo
        ' proposes.
        TxtCodigo.Text = ""
        LimpaCampos()
        VerificaCodigo()
        TxtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Reads every row ordered by Codigo and proposes the last code plus one, padded to five
    ''' digits: a last code of "00041" gives "00042", and an empty table gives "00001".
    ''' Integer.Parse throws if the last Codigo is not a plain integer.
    ''' </summary>
    Private Sub VerificaCodigo()
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Clientes Order by Codigo;", Conexao)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        If DtTabela.Rows.Count = 0 Then
            TxtCodigo.Text = "00001"
        Else
            Dim LinhaTb = DtTabela.Rows(DtTabela.Rows.Count - 1)
            TxtCodigo.Text = (Integer.Parse(CStr(LinhaTb.Item("Codigo"))) + 1).ToString("00000")
        End If
        FechaConexao()
    End Sub

    ''' <summary>
    ''' TxtCodigo is left as it is. Emptying LblSequencia marks the form as holding no loaded
    ''' record, which the GotFocus checks on OptFisica and TxtNome test.
    ''' </summary>
    Private Sub LimpaCampos()
        LblSequencia.Text = ""
        OptFisica.Checked = True
        TxtNome.Text = ""
        TxtSexo.Text = "M"
        TxtContato.Text = ""
        TxtEndereco.Text = ""
        TxtBairro.Text = ""
        TxtCidade.Text = ""
        TxtUF.Text = ""
        TxtCEP.Text = ""
        TxtCPF.Text = ""
        TxtInscricao.Text = ""
        TxtFone.Text = ""
        TxtInfo.Text = ""
    End Sub

    Private Sub Clientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Asc of the Enter character is 13, the value of Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter And AtivaSendKeys Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub TxtInfo_GotFocus(sender As Object, e As EventArgs) Handles TxtInfo.GotFocus
        AtivaSendKeys = False
    End Sub

    Private Sub TxtInfo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtInfo.KeyPress
        ' TxtInfo accepts Tab, so focus is moved to BtnIncluir by hand and the Tab is not typed.
        If Asc(e.KeyChar) = Keys.Tab Then
            BtnIncluir.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub TxtInfo_LostFocus(sender As Object, e As EventArgs) Handles TxtInfo.LostFocus
        AtivaSendKeys = True
    End Sub

    Private Sub BtnSair_Click(sender As Object, e As EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub OptFisica_GotFocus(sender As Object, e As EventArgs) Handles OptFisica.GotFocus
        ' Val pads the typed code so it matches the stored form: "42" becomes "00042", "12ab"
        ' becomes "00012" and text with no leading digits becomes "00000".
        TxtCodigo.Text = Val(TxtCodigo.Text).ToString("00000")
        ' The customer already on the form is not read again, so the edits made to it stay.
        If LblSequencia.Text <> "" And TxtCodigo.Text = CodigoTestado Then Exit Sub
        TestaCodigo()
    End Sub

    ''' <summary>
    ''' The code is stored in CodigoTestado before the query so the focus handlers can skip a repeat
    ''' lookup of the same record. When no row is found the fields are not cleared, so what was
    ''' typed can be included as a new customer.
    ''' </summary>
    Private Sub TestaCodigo()
        CodigoTestado = TxtCodigo.Text
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Clientes Where Codigo = ?;", Conexao)
        AbreTabela.SelectCommand.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        If DtTabela.Rows.Count = 0 Then
            BtnIncluir.Enabled = True
            BtnSalvar.Enabled = False
            BtnExcluir.Enabled = False
        Else
            BtnIncluir.Enabled = False
            BtnSalvar.Enabled = True
            BtnExcluir.Enabled = True
            LimpaCampos()
            EditaCampos()
        End If
        FechaConexao()
    End Sub

    ''' <summary>
    ''' Runs the same query as TestaCodigo and copies the first row into the fields. CStr throws on
    ''' a column that holds DBNull, so each copied column needs a value.
    ''' </summary>
    Private Sub EditaCampos()
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Clientes Where Codigo = ?;", Conexao)
        AbreTabela.SelectCommand.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        If DtTabela.Rows.Count = 0 Then
            MsgBox("Registro não encontrado!", vbCritical)
        Else
            ' Sequencia is shown padded to five digits; SalvaRegistro and ExcluiRegistro turn it
            ' back into a number with Val.
            LblSequencia.Text = Format(DtTabela.Rows(0)("Sequencia"), "00000")
            TxtCodigo.Text = CStr(DtTabela.Rows(0)("Codigo"))
            TxtNome.Text = CStr(DtTabela.Rows(0)("Nome"))
            TxtSexo.Text = CStr(DtTabela.Rows(0)("Sexo"))
            TxtContato.Text = CStr(DtTabela.Rows(0)("Contato"))
            TxtEndereco.Text = CStr(DtTabela.Rows(0)("Endereco"))
            TxtBairro.Text = CStr(DtTabela.Rows(0)("Bairro"))
            TxtCidade.Text = CStr(DtTabela.Rows(0)("Cidade"))
            TxtUF.Text = CStr(DtTabela.Rows(0)("UF"))
            TxtCEP.Text = CStr(DtTabela.Rows(0)("CEP"))
            TxtCPF.Text = CStr(DtTabela.Rows(0)("CPF"))
            TxtInscricao.Text = CStr(DtTabela.Rows(0)("Inscricao"))
            TxtFone.Text = CStr(DtTabela.Rows(0)("Fone"))
            TxtInfo.Text = CStr(DtTabela.Rows(0)("Info"))
            FechaConexao()
        End If
    End Sub

    ''' <summary>
    ''' OleDb binds "?" markers by position, not by name, so the AddWithValue calls must follow the
    ''' column list exactly. Nasc gets today's date as text in the current culture.
    ''' </summary>
    Private Sub IncluiRegistro()
        Dim Conexao = AbreConexao()
        Dim Data As String
        Data = CStr(Date.Now.Date)
        StrSQL = "INSERT INTO Clientes(Codigo, Nome, Sexo, Contato, Endereco, Bairro, Cidade, UF, CEP, CPF, Inscricao, Fone, Nasc, Info) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?);"
        Dim Cmd = New OleDb.OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@Nome", TxtNome.Text)
        Cmd.Parameters.AddWithValue("@Sexo", TxtSexo.Text)
        Cmd.Parameters.AddWithValue("@Contato", TxtContato.Text)
        Cmd.Parameters.AddWithValue("@Endereco", TxtEndereco.Text)
        Cmd.Parameters.AddWithValue("@Bairro", TxtBairro.Text)
        Cmd.Parameters.AddWithValue("@Cidade", TxtCidade.Text)
        Cmd.Parameters.AddWithValue("@UF", TxtUF.Text)
        Cmd.Parameters.AddWithValue("@CEP", TxtCEP.Text)
        Cmd.Parameters.AddWithValue("@CPF", TxtCPF.Text)
        Cmd.Parameters.AddWithValue("@Inscricao", TxtInscricao.Text)
        Cmd.Parameters.AddWithValue("@Fone", TxtFone.Text)
        Cmd.Parameters.AddWithValue("@Nasc", Data)
        Cmd.Parameters.AddWithValue("@Info", TxtInfo.Text)
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    ''' <summary>
    ''' The grid is cleared before filling, so each call shows exactly the rows now in the table.
    ''' </summary>
    Private Sub ListaRegistros()
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Clientes Order by Codigo;", Conexao)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        GrdLst.Items.Clear()
        If DtTabela.Rows.Count = 0 Then
            ' An empty table still closes the connection before leaving.
            FechaConexao()
            Exit Sub
        End If
        Dim Linha As ListViewItem
        Dim LinhaTb As DataRow
        For Each LinhaTb In DtTabela.Rows
            Linha = New ListViewItem
            ' The first column holds Sequencia; GrdLst_SelectedIndexChanged reads it back from
            ' SubItems(0), which is the item's own text.
            Linha.Text = Format(LinhaTb("Sequencia"), "00000")
            Linha.SubItems.Add(LinhaTb("Codigo").ToString)
            Linha.SubItems.Add(LinhaTb("Nome").ToString)
            ' City and state share one column, as in "Campinas-SP".
            Linha.SubItems.Add(LinhaTb("Cidade").ToString + "-" + LinhaTb("UF").ToString)
            GrdLst.Items.Add(Linha)
        Next
        FechaConexao()
    End Sub

    Private Sub TxtNome_GotFocus(sender As Object, e As EventArgs) Handles TxtNome.GotFocus
        TxtCodigo.Text = Val(TxtCodigo.Text).ToString("00000")
        ' The customer already on the form is not read again, so the edits made to it stay.
        If LblSequencia.Text <> "" And TxtCodigo.Text = CodigoTestado Then Exit Sub
        TestaCodigo()
    End Sub

    ''' <summary>
    ''' Needs a numeric code and a name; VerificaCodigo then replaces the typed code with the last
    ''' code plus one, so the inserted code is the next free one whatever was typed.
    ''' </summary>
    Private Sub BtnIncluir_Click(sender As Object, e As EventArgs) Handles BtnIncluir.Click
        If Not IsNumeric(TxtCodigo.Text) Or TxtNome.Text = "" Then
            MsgBox("Os dados do cliente estão incompletos!", vbExclamation)
            Exit Sub
        End If
        VerificaCodigo()
        IncluiRegistro()
        LimpaCampos()
        TxtCodigo.Text = ""
        BtnNovo.Focus()
    End Sub

    ''' <summary>
    ''' An empty code keeps focus in TxtCodigo until one is typed.
    ''' </summary>
    Private Sub TxtCodigo_LostFocus(sender As Object, e As EventArgs) Handles TxtCodigo.LostFocus
        If TxtCodigo.Text = "" Then
            MsgBox("Informe o código do cliente!", vbExclamation)
            TxtCodigo.Focus()
        Else

        End If
    End Sub

    Private Sub BtnSalvar_Click(sender As Object, e As EventArgs) Handles BtnSalvar.Click
        If Not IsNumeric(TxtCodigo.Text) Or TxtNome.Text = "" Then
            MsgBox("Os dados do cliente estão incompletos!", vbExclamation)
            Exit Sub
        End If
        SalvaRegistro()
        LimpaCampos()
        TxtCodigo.Text = ""
        BtnNovo.Focus()
        MsgBox("Registro salvo com sucesso!", vbInformation)
    End Sub

    ''' <summary>
    ''' The row is matched by Sequencia, so Codigo itself can be changed here. Sequencia's parameter
    ''' is added last because its marker is the last one, in the WHERE clause: "00007" in
    ''' LblSequencia becomes 7.
    ''' </summary>
    Private Sub SalvaRegistro()
        Dim Conexao = AbreConexao()
        Dim Data As String
        Data = CStr(Date.Now.Date)
        StrSQL = "UPDATE Clientes SET Codigo = ?" &
            ",Nome = ?" &
            ",Sexo = ?" &
            ",Contato = ?" &
            ",Endereco = ?" &
            ",Bairro = ?" &
            ",Cidade = ?" &
            ",UF = ?" &
            ",CEP = ?" &
            ",CPF = ?" &
            ",Inscricao = ?" &
            ",Fone = ?" &
            ",Nasc = ?" &
            ",Info = ?" &
            " WHERE Sequencia = ?;"
        Dim Cmd = New OleDb.OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
        Cmd.Parameters.AddWithValue("@Nome", TxtNome.Text)
        Cmd.Parameters.AddWithValue("@Sexo", TxtSexo.Text)
        Cmd.Parameters.AddWithValue("@Contato", TxtContato.Text)
        Cmd.Parameters.AddWithValue("@Endereco", TxtEndereco.Text)
        Cmd.Parameters.AddWithValue("@Bairro", TxtBairro.Text)
        Cmd.Parameters.AddWithValue("@Cidade", TxtCidade.Text)
        Cmd.Parameters.AddWithValue("@UF", TxtUF.Text)
        Cmd.Parameters.AddWithValue("@CEP", TxtCEP.Text)
        Cmd.Parameters.AddWithValue("@CPF", TxtCPF.Text)
        Cmd.Parameters.AddWithValue("@Inscricao", TxtInscricao.Text)
        Cmd.Parameters.AddWithValue("@Fone", TxtFone.Text)
        Cmd.Parameters.AddWithValue("@Nasc", Data)
        Cmd.Parameters.AddWithValue("@Info", TxtInfo.Text)
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        FechaConexao()
        ListaRegistros()
    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button; No closes the connection and leaves with the
    ''' table unchanged.
    ''' </summary>
    Private Sub ExcluiRegistro()
        Dim Conexao = AbreConexao()
        Dim ExcluirSN As MsgBoxResult
        ExcluirSN = MsgBox("Tem certeza que deseja excluir este item?", vbQuestion + vbDefaultButton2 + vbYesNo)
        If ExcluirSN = vbNo Then
            FechaConexao()
            Exit Sub
        End If
        StrSQL = "Delete * From Clientes Where Sequencia = ?;"
        Dim Cmd = New OleDb.OleDbCommand(StrSQL, Conexao)
        Cmd.Parameters.AddWithValue("@Sequencia", Val(LblSequencia.Text))
        Cmd.ExecuteNonQuery()
        ListaRegistros()
    End Sub

    ''' <summary>
    ''' The form is cleared and the code emptied whichever answer was given in ExcluiRegistro.
    ''' </summary>
    Private Sub BtnExcluir_Click(sender As Object, e As EventArgs) Handles BtnExcluir.Click
        ExcluiRegistro()
        LimpaCampos()
        TxtCodigo.Text = ""
        BtnNovo.Focus()
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared, which the Else branch
    ''' ignores. A chosen row sets Sequencia and code, and TestaCodigo then reloads the record and
    ''' sets the buttons.
    ''' </summary>
    Private Sub GrdLst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GrdLst.SelectedIndexChanged
        If GrdLst.SelectedItems.Count > 0 Then
            LblSequencia.Text = GrdLst.SelectedItems(0).SubItems(0).Text
            TxtCodigo.Text = GrdLst.SelectedItems(0).SubItems(1).Text
        Else
            Exit Sub
        End If
        TestaCodigo()
    End Sub

    ''' <summary>
    ''' ListaClientes is shown as a modal dialog; StrRet(0) is read after it closes, and a non-empty
    ''' value is padded like a typed code and looked up.
    ''' </summary>
    Private Sub BtnLocalizar_Click(sender As Object, e As EventArgs) Handles BtnLocalizar.Click
        Dim FrmListaCli = New ListaClientes
        FrmListaCli.ShowDialog(Me)
        FrmListaCli.Dispose()
        If StrRet(0) <> "" Then
            TxtCodigo.Text = Val(StrRet(0)).ToString("00000")
            TestaCodigo()
        End If
    End Sub

    Private Sub TxtUF_LostFocus(sender As Object, e As EventArgs) Handles TxtUF.LostFocus
        ' State codes are stored in upper case, as in "sp" becoming "SP".
        TxtUF.Text = UCase(TxtUF.Text)
    End Sub

    Private Sub TxtNome_TextChanged(sender As Object, e As EventArgs) Handles TxtNome.TextChanged

    End Sub

    Private Sub BtnLocalizar_MouseEnter(sender As Object, e As EventArgs) Handles BtnLocalizar.MouseEnter
        ' The button is lit while the mouse is over it and set back when it leaves.
        BtnLocalizar.BackColor = Color.FromArgb(150, 185, 215)
    End Sub

    Private Sub BtnLocalizar_MouseLeave(sender As Object, e As EventArgs) Handles BtnLocalizar.MouseLeave
        BtnLocalizar.BackColor = Color.FromArgb(215, 215, 251)
    End Sub

End Class
