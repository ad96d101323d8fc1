' Main menu form: on load it applies the saved background colour, wires hover highlighting for
' eight menu tiles, and runs the registration check against the Empresa table before the user can
' work. The check either writes a 15-day provisional key, lets the session continue, or marks the
' key expired and ends the process after the registration dialog closes. Most menu items open a
' modal dialog and dispose it, and each tile's picture and label clicks forward to the matching
' menu handler. Period reports first set the shared DateRef defaults, show InfoPeriodo, and stop
' when StrRet(0) comes back as "CANCELADO".
Imports System.Data.OleDb
Public Class FrmConfia
    ''' <summary>
    ''' Tile pictures and labels are kept in arrays so they can share hover handlers and be
    ''' recoloured together after the settings change.
    ''' </summary>
    Dim PictureBoxArray() As PictureBox
    Dim LabelArray() As Label
    Dim ChaveRegistro, ChaveProvisoria, StrSQL, DataLimite, DataHoje, NomeRegistro As String
    ''' <summary>
    ''' Current background channels, read by the MouseLeave handlers to restore a tile's colour
    ''' after the hover highlight.
    ''' </summary>
    Dim R, G, B As Integer

    Private Sub Confia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CorFundo holds nine digits, three per channel; for example "200150100" gives R=200,
        ' G=150, B=100. Val turns non-numeric text into 0, and a channel above 255 makes
        ' Color.FromArgb throw.
        If LeString("CorFundo") <> "" Then   '===============================Leio opção cor de fundo=====================================
            R = Val(Mid(LeString("CorFundo"), 1, 3))                       'Pega primeiros 3 algarismos para Vermelho
            G = Val(Mid(LeString("CorFundo"), 4, 3))                       'Pega os 3 algarismos do meio para o Verde
            B = Val(Mid(LeString("CorFundo"), 7, 3))                       'Pega os 3 algarismos finais para Azul
            Me.BackColor = Color.FromArgb(R, G, B)
        End If
        '===============================Configura PictureBox e Labels para selecionar botão=========================================
        ReDim PictureBoxArray(7)
        ' Index i in both arrays must refer to the same tile. ReDim(7) creates eight slots, 0 to
        ' 7, and MenuConfig_Click's loop relies on that count.
        ReDim LabelArray(7)
        PictureBoxArray(0) = PicCadPro
        PictureBoxArray(1) = PicCadCli
        PictureBoxArray(2) = PicLancamentos
        PictureBoxArray(3) = PicPagamentos
        PictureBoxArray(4) = PicContasCliente
        PictureBoxArray(5) = PicRelContas
        PictureBoxArray(6) = PicContasVencidas
        PictureBoxArray(7) = PicConfig

        LabelArray(0) = LblCadPro
        LabelArray(1) = LblCadCli
        LabelArray(2) = LblLancamentos
        LabelArray(3) = LblPagamentos
        LabelArray(4) = LblContasCliente
        LabelArray(5) = LblRelContas
        LabelArray(6) = LblContasVencidas
        LabelArray(7) = LblConfig

        ' Handlers are attached at runtime rather than with Handles, so four methods serve all
        ' sixteen controls and tell them apart through sender.
        For Each PictureBox As PictureBox In PictureBoxArray
            AddHandler PictureBox.MouseEnter, AddressOf PictureBox_MouseEnter
            AddHandler PictureBox.MouseLeave, AddressOf PictureBox_MouseLeave
        Next PictureBox
        For Each Label As Label In LabelArray
            AddHandler Label.MouseEnter, AddressOf Label_MouseEnter
            AddHandler Label.MouseLeave, AddressOf Label_MouseLeave
        Next Label
        '==============================Verifica se foi feito o registro e se é permanente=============================================
        Protecao()
    End Sub

    ''' <summary>
    ''' Decides from the Empresa row whether the program may run. An unregistered copy gets a
    ''' provisional key and the method returns. Otherwise the key's embedded date and check value
    ''' and the encrypted Aux status are validated, and a failed check ends the application.
    ''' </summary>
    Private Sub Protecao()
        Dim Conn As OleDbConnection = AbreConexao()
        Dim Data As New OleDbDataAdapter("Select * From Empresa;", Conn)
        Dim DataT As New DataTable
        Dim Linha As DataRow
        ' Empresa must hold at least one row; with an empty table the row indexing below throws.
        Data.Fill(DataT)
        Linha = DataT.Rows(DataT.Rows.Count - 1)

        'Verifica se foi feito o registro definitivo
        ChaveRegistro = DataT.Rows(0).Item("Registro")
        ' A stored "0" means no key has been written yet. In that case, and only when TestaConfia
        ' also returns False, a provisional key is saved and the remaining checks are skipped for
        ' this session.
        If ChaveRegistro = "0" And TestaConfia() = False Then       'registro automático
            GravaChaveProvisoria()
            FechaConexao()
            Return
        End If
        'Se não for provisória, verifica se esta ativa ou excedeu o prazo
        Data.Fill(DataT)
        ' The stored key is split by position: characters 5 to 12 carry the limit date and
        ' everything from character 13 holds the registration data.
        NomeRegistro = LeChave(Mid(DataT.Rows(0).Item("Registro"), 13))  'Tira os dados da Chave que estão na tabela
        DataLimite = LeDataReg(Mid(DataT.Rows(0).Item("Registro"), 5, 8))  'Tira os dados da Chave que estão na tabela
        DataHoje = SoDataInv(Date.Now.Date)
        ' The dates are compared as strings, so both sides must share the same fixed-width format
        ' for the ordering to hold. Because Or does not short-circuit, all three conditions are
        ' evaluated every time.
        If DataHoje >= DataLimite Or TestaCRC(DataT.Rows(0).Item("Registro")) = False Or Crypt(DataT.Rows(0).Item("Aux")) = "EXPIRADA" Then
            ' The status is written as EXPIRADA before the dialog is shown, so later runs fail
            ' this check even if the date or key would otherwise pass.
            GravaExp()
            MsgBox("Será necessário registrar o Confia para continuar utilizando o sistema!", MsgBoxStyle.Exclamation)
            Dim FrmRegistro As New Registro
            FrmRegistro.ShowDialog(Me)
            End
        End If
        ' Aux must decrypt to one of the two known states. Any other value is treated as a
        ' tampered database, and the process ends once the registration dialog closes.
        If Crypt(DataT.Rows(0).Item("Aux")) <> "ATIVA" And Crypt(DataT.Rows(0).Item("Aux")) <> "EXPIRADA" Then
            MsgBox("Banco de dados violado! Efetue um novo registro para corrigir.", MsgBoxStyle.Critical)
            Dim FrmRegistro As New Registro
            FrmRegistro.ShowDialog(Me)
            End
        End If
        FechaConexao()

    End Sub

    ''' <summary>
    ''' Writes a key valid for 15 days from today and marks the status ATIVA in the same UPDATE.
    ''' </summary>
    Private Sub GravaChaveProvisoria()
        Dim Conn As OleDbConnection = AbreConexao()
        'Chave Provisoria valida por 15 dias
        ChaveProvisoria = CriaChave("PROVISORIA", DateAdd(DateInterval.Day, 15, Date.Now.Date), 1)
        StrSQL = "UPDATE Empresa SET " & "Registro = ?,Aux = ? WHERE Sequencia = 1;"
        Dim Command As OleDbCommand = New OleDbCommand(StrSQL, Conn)
        ' OleDb matches parameters to the ? placeholders by position, not by name, so these calls
        ' must stay in the same order as the SQL.
        Command.Parameters.AddWithValue("@Registro", ChaveProvisoria)
        Command.Parameters.AddWithValue("@Aux", Crypt("ATIVA"))
        Command.ExecuteNonQuery()
        FechaConexao()
    End Sub

    ''' <summary>
    ''' Changes only the status column and leaves the stored key as it is.
    ''' </summary>
    Private Sub GravaExp()
        Dim Conn As OleDbConnection = AbreConexao()
        StrSQL = "UPDATE Empresa SET " & "Aux = ? WHERE Sequencia = 1;"
        Dim Command As OleDbCommand = New OleDbCommand(StrSQL, Conn)
        Command.Parameters.AddWithValue("@Aux", Crypt("EXPIRADA"))
        Command.ExecuteNonQuery()
        FechaConexao()
    End Sub

    Private Sub PictureBox_MouseEnter(sender As Object, e As EventArgs)
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        pb.BackColor = Color.FromArgb(150, 185, 215)
    End Sub
    ''' <summary>
    ''' LeString is read again on every leave, so a colour cleared in Configuracoes falls back to
    ''' the default light blue without reloading the form.
    ''' </summary>
    Private Sub PictureBox_MouseLeave(sender As Object, e As EventArgs)
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        If LeString("CorFundo") <> "" Then
            pb.BackColor = Color.FromArgb(R, G, B)
        Else
            pb.BackColor = Color.FromArgb(215, 215, 251)
        End If

    End Sub
    Private Sub Label_MouseEnter(sender As Object, e As EventArgs)
        Dim lb As Label = DirectCast(sender, Label)
        lb.BackColor = Color.FromArgb(150, 185, 215)
    End Sub
    Private Sub Label_MouseLeave(sender As Object, e As EventArgs)
        Dim lb As Label = DirectCast(sender, Label)
        If LeString("CorFundo") <> "" Then
            lb.BackColor = Color.FromArgb(R, G, B)
        Else
            lb.BackColor = Color.FromArgb(215, 215, 251)
        End If
    End Sub
    Private Sub MenuSair_Click(sender As Object, e As EventArgs) Handles MenuSair.Click
        ' Closing the form alone would not stop the process, so End then terminates the whole
        ' application.
        Me.Close()
        End
    End Sub

    Private Sub MenuCadEmp_Click(sender As Object, e As EventArgs) Handles MenuCadEmp.Click
        Dim FrmEmp As New Empresa
        FrmEmp.ShowDialog(Me)
        FrmEmp.Dispose()
    End Sub

    Private Sub MenuCadCli_Click(sender As Object, e As EventArgs) Handles MenuCadCli.Click
        Dim FrmClientes As New Clientes
        FrmClientes.ShowDialog(Me)
        FrmClientes.Dispose()
    End Sub

    Private Sub PicCadCli_Click(sender As Object, e As EventArgs) Handles PicCadCli.Click
        MenuCadCli_Click(sender, e)
    End Sub

    Private Sub LblCadCli_Click(sender As Object, e As EventArgs) Handles LblCadCli.Click
        MenuCadCli_Click(sender, e)
    End Sub

    Private Sub MenuLancamentos_Click(sender As Object, e As EventArgs) Handles MenuLancamentos.Click
        Dim FrmLanc As New Lancamentos
        FrmLanc.ShowDialog(Me)
        FrmLanc.Dispose()
    End Sub

    Private Sub PicLancamentos_Click(sender As Object, e As EventArgs) Handles PicLancamentos.Click
        MenuLancamentos_Click(sender, e)
    End Sub

    Private Sub LblLancamentos_Click(sender As Object, e As EventArgs) Handles LblLancamentos.Click
        MenuLancamentos_Click(sender, e)
    End Sub

    Private Sub MenuPagamentos_Click(sender As Object, e As EventArgs) Handles MenuPagamentos.Click
        Dim FrmPag As New Pagamentos
        FrmPag.ShowDialog(Me)
        FrmPag.Dispose()
    End Sub

    Private Sub PicPagamentos_Click(sender As Object, e As EventArgs) Handles PicPagamentos.Click
        MenuPagamentos_Click(sender, e)
    End Sub

    Private Sub LblPagamentos_Click(sender As Object, e As EventArgs) Handles LblPagamentos.Click
        MenuPagamentos_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The shared DateRef values are the defaults shown by InfoPeriodo. Here the range runs from
    ''' today to one month ahead, which looks forward to upcoming due dates.
    ''' </summary>
    Private Sub MenuContasVencidas_Click(sender As Object, e As EventArgs) Handles MenuContasVencidas.Click
        Dim FrmPeriodo As New InfoPeriodo
        DateRef(0) = Date.Now.Date
        DateRef(1) = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        FrmPeriodo.ShowDialog(Me)
        FrmPeriodo.Dispose()
        ' InfoPeriodo signals a cancel through the shared StrRet(0), and in that case the report
        ' form is never opened.
        If StrRet(0) = "CANCELADO" Then Return
        Dim FrmVencidos As New ContasVencidas
        FrmVencidos.ShowDialog(Me)
        FrmVencidos.Dispose()

    End Sub

    Private Sub PicContasVencidas_Click(sender As Object, e As EventArgs) Handles PicContasVencidas.Click
        MenuContasVencidas_Click(sender, e)
    End Sub

    Private Sub LblContasVencidas_Click(sender As Object, e As EventArgs) Handles LblContasVencidas.Click
        MenuContasVencidas_Click(sender, e)
    End Sub

    Private Sub MenuFichaCliente_Click(sender As Object, e As EventArgs) Handles MenuFichaCliente.Click
        Dim FrmPeriodo As New InfoPeriodo
        ' The client statement defaults to the past month, from one month ago up to today.
        DateRef(0) = DateAdd(DateInterval.Month, -1, Date.Now.Date)
        DateRef(1) = Date.Now.Date
        FrmPeriodo.ShowDialog(Me)
        FrmPeriodo.Dispose()
        If StrRet(0) = "CANCELADO" Then Return
        Dim FrmContasCliente As New FichaCliente
        FrmContasCliente.ShowDialog(Me)
        FrmContasCliente.Dispose()

    End Sub

    Private Sub PicContasCliente_Click(sender As Object, e As EventArgs) Handles PicContasCliente.Click
        MenuFichaCliente_Click(sender, e)
    End Sub

    Private Sub LblContasCliente_Click(sender As Object, e As EventArgs) Handles LblContasCliente.Click
        MenuFichaCliente_Click(sender, e)
    End Sub

    Private Sub MenuFichaImp_Click(sender As Object, e As EventArgs) Handles MenuFichaImp.Click
        Dim FrmPeriodo As New InfoPeriodo
        DateRef(0) = DateAdd(DateInterval.Month, -1, Date.Now.Date)
        DateRef(1) = Date.Now.Date
        FrmPeriodo.ShowDialog(Me)
        FrmPeriodo.Dispose()
        If StrRet(0) = "CANCELADO" Then Return
        Dim FrmLista As New ListaClientes
        FrmLista.ShowDialog(Me)
        FrmLista.Dispose()
        ' An empty or "01" TipoImp setting prints in receipt format, and any other value prints
        ' the full client sheet. Printing follows the list dialog without checking how that dialog
        ' closed.
        If LeString("TipoImp") = "" Or LeString("TipoImp") = "01" Then
            ImpDoc("CUPOM")
        Else
            ImpDoc("FICHACLIENTE")
        End If

    End Sub

    Private Sub PicRelContas_Click(sender As Object, e As EventArgs) Handles PicRelContas.Click
        MenuFichaImp_Click(sender, e)
    End Sub

    Private Sub LblRelContas_Click(sender As Object, e As EventArgs) Handles LblRelContas.Click
        MenuFichaImp_Click(sender, e)
    End Sub

    Private Sub MenuGeraChave_Click(sender As Object, e As EventArgs) Handles MenuGeraChave.Click
        Dim FrmInfoSenha As New InfoSenha
        ' StrArg(0) tells InfoSenha which prompt to show, and StrRet(0) reports whether the
        ' password step was cancelled before the key generator opens.
        StrArg(0) = "<SENHA>"
        FrmInfoSenha.ShowDialog(Me)
        If StrRet(0) = "CANCELADO" Then
            Return
        End If
        Dim FrmChave As New GeraChave
        FrmChave.ShowDialog(Me)
    End Sub

    Private Sub MenuRegistrar_Click(sender As Object, e As EventArgs) Handles MenuRegistrar.Click
        Dim FrmRegistro As New Registro
        FrmRegistro.ShowDialog(Me)
        FrmRegistro.Dispose()
    End Sub

    Private Sub MenuManual_Click(sender As Object, e As EventArgs) Handles MenuManual.Click
        ' Process.Start opens the PDF with the associated viewer and throws if the file is missing
        ' at this fixed path.
        Process.Start("C:\Confia\ManualConfia.pdf")
    End Sub

    Private Sub MenuSobre_Click(sender As Object, e As EventArgs) Handles MenuSobre.Click
        Dim FrmSobre As New Sobre
        FrmSobre.ShowDialog(Me)
        FrmSobre.Dispose()
    End Sub

    Private Sub MenuConfig_Click(sender As Object, e As EventArgs) Handles MenuConfig.Click
        Dim FrmConfig As New Configuracoes
        FrmConfig.ShowDialog(Me)
        FrmConfig.Dispose()
        ' The colour is read again because the settings dialog may have changed it. The tiles are
        ' repainted here as well, since their colour is otherwise refreshed only on mouse leave.
        If LeString("CorFundo") <> "" Then                             '===============================Leio opção cor de fundo=====================================
            R = Val(Mid(LeString("CorFundo"), 1, 3))                       'Pega primeiros 3 algarismos para Vermelho
            G = Val(Mid(LeString("CorFundo"), 4, 3))                       'Pega os 3 algarismos do meio para o Verde
            B = Val(Mid(LeString("CorFundo"), 7, 3))                       'Pega os 3 algarismos finais para Azul
            Me.BackColor = Color.FromArgb(R, G, B)
            For I = 0 To 7
                PictureBoxArray(I).BackColor = Color.FromArgb(R, G, B)
                LabelArray(I).BackColor = Color.FromArgb(R, G, B)
            Next
        End If
    End Sub

    Private Sub PicConfig_Click(sender As Object, e As EventArgs) Handles PicConfig.Click
        MenuConfig_Click(sender, e)
    End Sub

    Private Sub LblConfig_Click(sender As Object, e As EventArgs) Handles LblConfig.Click
        MenuConfig_Click(sender, e)
    End Sub

    Private Sub MenuCadPro_Click(sender As Object, e As EventArgs) Handles MenuCadPro.Click
        Dim FrmProdutos As New Produtos
        FrmProdutos.ShowDialog(Me)
        FrmProdutos.Dispose()
    End Sub

    Private Sub PicCadPro_Click(sender As Object, e As EventArgs) Handles PicCadPro.Click
        MenuCadPro_Click(sender, e)
    End Sub

    Private Sub LblCadPro_Click(sender As Object, e As EventArgs) Handles LblCadPro.Click
        MenuCadPro_Click(sender, e)
    End Sub
End Class
