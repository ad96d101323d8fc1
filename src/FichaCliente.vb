Imports System.Data.OleDb

''' <summary>
''' The customer's ledger on screen: the same lines as the printed ficha (Relatorios).
''' </summary>
Public Class FichaCliente

    ''' <summary>
    ''' The running balance: it starts at the balance before the period and each listed entry adds
    ''' to it or subtracts from it, so the last grid row shows the balance at DateRet(1).
    ''' </summary>
    Dim Saldo As Double
    ''' <summary>
    ''' The current row's value text with its sign marker, rebuilt for every row.
    ''' </summary>
    Dim StrAux As String

    Private Sub FichaCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Vermelho As Integer
        Dim Verde As Integer
        Dim Azul As Integer

        Me.Icon = FrmConfia.Icon
        If LeString("CorFundo") <> "" Then
            Vermelho = Val(Mid(LeString("CorFundo"), 1, 3))
            Verde = Val(Mid(LeString("CorFundo"), 4, 3))
            Azul = Val(Mid(LeString("CorFundo"), 7, 3))
            Me.BackColor = Color.FromArgb(Vermelho, Verde, Azul)
        End If

        ' Six columns, and every item below adds its subitems in this same order.
        GrdLst.View = View.Details
        GrdLst.Columns.Add("TRANSAÇÃO", 100, HorizontalAlignment.Left)
        GrdLst.Columns.Add("DATA", 80, HorizontalAlignment.Center)
        GrdLst.Columns.Add("QUANT.", 60, HorizontalAlignment.Right)
        GrdLst.Columns.Add("DESCRIÇÃO", 300, HorizontalAlignment.Left)
        GrdLst.Columns.Add("VALOR R$", 130, HorizontalAlignment.Right)
        GrdLst.Columns.Add("SALDO DEVEDOR R$", 130, HorizontalAlignment.Right)

        ' The label and ListaRegistros read the same DateRet pair, so the period must be set
        ' before this form opens.
        LblPeriodo.Text = "Período: " + SoData(DateRet(0), "/") + " a " + SoData(DateRet(1), "/")
    End Sub

    Private Sub TxtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.LostFocus
        ' Pads the code to five digits: "7" becomes "00007", and text with no digits becomes
        ' "00000". The query then compares Cliente with this padded text.
        TxtCodigo.Text = Val(TxtCodigo.Text).ToString("00000")
        ' The listing is rebuilt each time the box loses focus, even when the code is unchanged.
        ListaRegistros()
    End Sub

    Private Sub BtnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLocalizar.Click
        Dim ListarCliente As New ListaClientes
        ListarCliente.ShowDialog(Me)
        ListarCliente.Dispose()
        ' An empty code means the picker closed with no choice, and the current listing stays.
        If StrRet(0) = "" Then Exit Sub
        TxtCodigo.Text = Val(StrRet(0)).ToString("00000")
        ListaRegistros()
    End Sub

    ''' <summary>
    ''' The opening balance at DateRet(0), then each entry of the period with the balance after it,
    ''' as RotinaFichaCliente prints them.
    ''' </summary>
    Private Sub ListaRegistros()
        LblNome.Text = NomeCliente(TxtCodigo.Text)

        Dim Cn As OleDbConnection = AbreConexao()
        ' Both ends of the period are inclusive. Entries are ordered by date and then Sequencia,
        ' so entries on the same day keep their insertion order in the running balance.
        Dim Da As New OleDbDataAdapter("Select * From Confia Where Cliente = ? And DataVenda >= ? And DataVenda <= ? ORDER BY DataVenda,Sequencia;", Cn)
        Da.SelectCommand.Parameters.AddWithValue("@Cliente", TxtCodigo.Text)
        Da.SelectCommand.Parameters.AddWithValue("@DataInicial", DateRet(0))
        Da.SelectCommand.Parameters.AddWithValue("@DataFinal", DateRet(1))
        Dim Dt As New DataTable
        Da.Fill(Dt)

        ' Worked example: an opening 100.00, then an "E" entry of 50.00 shows 150.00, and a
        ' payment of 30.00 shows 120.00.
        Saldo = SaldoAnterior(TxtCodigo.Text, DateRet(0))
        GrdLst.Items.Clear()
        ' In the opening row the label sits in the VALOR column and the balance in SALDO DEVEDOR,
        ' leaving the first four columns blank.
        Dim ItemSaldo As New ListViewItem("")
        ItemSaldo.SubItems.Add("")
        ItemSaldo.SubItems.Add("")
        ItemSaldo.SubItems.Add("")
        ItemSaldo.SubItems.Add("SALDO ANTERIOR")
        ItemSaldo.SubItems.Add(Format(Saldo, "Standard"))
        GrdLst.Items.Add(ItemSaldo)

        For Each DR As DataRow In Dt.Rows
            Dim ItemLista As New ListViewItem()
            ' Any Natureza other than "E" is a payment and is subtracted.
            If DR.Item("Natureza") = "E" Then
                ItemLista.Text = "LANÇAMENTO"
                ' "Standard" gives two decimals with the current culture's separators, so 1234.5
                ' shows as "1,234.50 (+)" under an English locale.
                StrAux = Format(DR.Item("Valor"), "Standard") + " (+)"
                Saldo = Saldo + DR.Item("Valor")
            Else
                ItemLista.Text = "PAGAMENTO"
                StrAux = Format(DR.Item("Valor"), "Standard") + " (-)"
                Saldo = Saldo - DR.Item("Valor")
            End If
            ItemLista.SubItems.Add(SoData(DR.Item("DataVenda"), "/"))
            ItemLista.SubItems.Add(Format(DR.Item("Quantidade"), "Standard"))
            ItemLista.SubItems.Add(DR.Item("Descricao").ToString)
            ItemLista.SubItems.Add(StrAux)
            ItemLista.SubItems.Add(Format(Saldo, "Standard"))
            GrdLst.Items.Add(ItemLista)
        Next
        ' The connection is closed only after the rows have been read into Dt, so the loop needs
        ' no open connection.
        FechaConexao()
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub FichaCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' KeyPreview lets the form turn Enter into Tab, which leaves the code box and lists.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

End Class
