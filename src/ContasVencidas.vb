' Lists the Confia entries with Natureza 'E' and Controle 'N' whose DataRef falls between
' DateRet(0) and DateRet(1), and lets the user mark checked entries as settled. On load the form
' applies the saved background colour, builds the grid columns and calls ListaRegistros. The
' Baixar button runs BaixaRegistro for each checked entry, one update per entry, then calls
' ListaRegistros again so settled entries drop out of the grid.
Imports System.Data.OleDb
Imports System.Data

Public Class ContasVencidas

    Dim StrSQL As String
    ''' <summary>
    ''' Sum of Valor for the rows currently listed. It is reset only when the query returns rows.
    ''' </summary>
    Dim Total As Double
    '---------------------------------------------------------------------------------------------------------
    '--- EVENTOS LOAD
    '---------------------------------------------------------------------------------------------------------
    Private Sub ContasVencidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Vermelho As Integer
        Dim Verde As Integer
        Dim Azul As Integer

        Me.Icon = FrmConfia.Icon
        '--------------------------------
        '--- Cor do fundo do formulário
        '--------------------------------
        If LeString("CorFundo") <> "" Then
            ' CorFundo holds nine digits, three per channel. For example, "255128000" gives red
            ' 255, green 128 and blue 0. A piece that isn't a number gives 0.
            Vermelho = Val(Mid(LeString("CorFundo"), 1, 3))
            Verde = Val(Mid(LeString("CorFundo"), 4, 3))
            Azul = Val(Mid(LeString("CorFundo"), 7, 3))

            Me.BackColor = Color.FromArgb(Vermelho, Verde, Azul)
        End If
        '------------------------------------------------------------------------------------
        '--- Para a criação de colunas deve-se mudar para modo Details a propriedade View
        '------------------------------------------------------------------------------------
        GrdLst.View = View.Details
        ' The column order must match the order of items in ListaRegistros: Text first, then the
        ' four subitems.
        GrdLst.Columns.Add("Seq", 60, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Data Venc.", 80, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Cliente", 200, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Descrição", 370, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Valor R$", 110, HorizontalAlignment.Right)

        LblPeriodo.Text = "Período: " + SoData(DateRet(0), "/") + " a " + SoData(DateRet(1), "/")

        ListaRegistros()
    End Sub
    '---------------------------------------------------------------------------------------------------------
    '--- LISTA AS CONTAS VENCIDAS
    '---------------------------------------------------------------------------------------------------------
    Private Sub ListaRegistros()
        Dim Cn As OleDbConnection = AbreConexao()
        ' Both date bounds are inclusive. Rows come sorted by date, then by sequence.
        Dim Da As New OleDbDataAdapter("Select * From Confia Where DataRef >= " + ConvData(DateRet(0), "/") + " AND " + _
                                       "DataRef <= " + ConvData(DateRet(1), "/") + " AND Natureza = 'E' AND Controle = 'N' " + _
                                       "ORDER BY DataRef,Sequencia;", Cn)
        Dim Dt As New DataTable
        Dim DR As DataRow
        Dim ItemLista As ListViewItem
        Dim ItemTotal As ListViewItem
        Dim ItemBranco As ListViewItem
        Da.Fill(Dt)
        ' The grid is cleared before the empty check, so a period with no rows, such as after
        ' every entry is settled, shows an empty grid.
        GrdLst.Items.Clear()
        If Dt.Rows.Count = 0 Then
            '--- Não existem registros no período
            FechaConexao()
            Exit Sub
        End If

        Total = 0

        For Each DR In Dt.Rows
            ItemLista = New ListViewItem()
            ' The sequence is padded to five digits, so 42 becomes "00042". BtnBaixar_Click reads
            ' this text back as the key.
            ItemLista.Text = Format(DR.Item("Sequencia"), "00000")
            ItemLista.SubItems.Add(SoData(DR.Item("DataRef"), "/"))
            ItemLista.SubItems.Add(DR.Item("Cliente").ToString + " - " + DR.Item("NomeCliente").ToString)
            ItemLista.SubItems.Add(DR.Item("Descricao").ToString)
            ItemLista.SubItems.Add(Format(DR.Item("Valor"), "Standard"))
            GrdLst.Items.Add(ItemLista)
            Total += DR.Item("Valor")
        Next
        ' The blank row and the total row have an empty first column, so BtnBaixar_Click skips
        ' them even if checked.
        ItemBranco = New ListViewItem()
        ItemBranco.Text = ""
        GrdLst.Items.Add(ItemBranco)

        ItemTotal = New ListViewItem()
        ItemTotal.Text = ""
        ItemTotal.SubItems.Add("")
        ItemTotal.SubItems.Add("")
        ItemTotal.ForeColor = Color.Blue
        ' The label sits under Descrição and the amount under Valor R$.
        ItemTotal.SubItems.Add("TOTAL DE CONTAS VENCIDAS NO PERÍODO")
        ItemTotal.SubItems.Add(Format(Total, "Standard"))
        GrdLst.Items.Add(ItemTotal)
        FechaConexao()
    End Sub

    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub BtnBaixar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBaixar.Click
        Dim Seq As String
        Dim ItemLista As ListViewItem

        If MsgBox("Tem certeza que deseja baixar os itens selecionados?", vbQuestion + vbYesNo) = vbNo Then Exit Sub

        For Each ItemLista In GrdLst.Items
            Seq = ItemLista.SubItems(0).Text
            ' Only checked rows with a sequence are updated.
            If Seq <> "" And ItemLista.Checked Then
                BaixaRegistro(Seq)
            End If
        Next
        ListaRegistros()
    End Sub

    Private Sub BaixaRegistro(ByVal Sequencia As String)
        Dim Cn As OleDbConnection = AbreConexao()
        ' Setting Controle to 'S' takes the entry out of the listing query's filter.
        StrSQL = "UPDATE Confia SET Controle = 'S' WHERE Sequencia = ?;"
        Dim Cm As New OleDbCommand(StrSQL, Cn)
        Cm.Parameters.AddWithValue("?", Sequencia)
        Cm.ExecuteNonQuery()
        FechaConexao()
    End Sub
End Class
