''' <summary>
''' A modal picker that lists every customer in code order and hands the chosen row back to its
''' caller through the shared StrRet array. Callers open it with ShowDialog, dispose it, and then
''' read StrRet. Double-click, OK and Enter while the list has focus all go through Escolhe. Sair
''' closes without writing anything.
''' </summary>
Public Class ListaClientes

    Private Sub ListaClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = FrmConfia.Icon

        If LeString("CorFundo") <> "" Then
            Dim R As Integer = Val(Mid(LeString("CorFundo"), 1, 3))
            Dim G As Integer = Val(Mid(LeString("CorFundo"), 4, 3))
            Dim B As Integer = Val(Mid(LeString("CorFundo"), 7, 3))
            Me.BackColor = Color.FromArgb(R, G, B)
        End If

        ' Preset so that closing with no choice leaves the callers an empty code.
        StrRet(0) = ""

        GrdLst.View = View.Details
        GrdLst.Columns.Add("Cód.", 60, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Nome", 300, HorizontalAlignment.Left)
        GrdLst.Columns.Add("Cidade", 180, HorizontalAlignment.Left)

        ListaRegistros()
    End Sub

    Private Sub ListaRegistros()
        Dim Conexao = AbreConexao()
        Dim AbreTabela = New OleDb.OleDbDataAdapter("Select * From Clientes Order by Codigo;", Conexao)
        Dim DtTabela = New DataTable
        AbreTabela.Fill(DtTabela)
        GrdLst.Items.Clear()
        For Each LinhaTb As DataRow In DtTabela.Rows
            ' The code is shown as stored. Both callers shown pass it through
            ' Val(...).ToString("00000"), so a stored "7" reaches them as "00007".
            Dim Linha As New ListViewItem(LinhaTb("Codigo").ToString)
            Linha.SubItems.Add(LinhaTb("Nome").ToString)
            ' City and state are joined with a hyphen, as "LAVRAS-MG". A DBNull converts to empty
            ' text, so a missing state gives "LAVRAS-".
            Linha.SubItems.Add(LinhaTb("Cidade").ToString + "-" + LinhaTb("UF").ToString)
            GrdLst.Items.Add(Linha)
        Next
        FechaConexao()
    End Sub

    ''' <summary>
    ''' The selected row's code and name go back in StrRet(0) and StrRet(1).
    ''' </summary>
    Private Sub Escolhe()
        ' With no row selected the picker stays open and StrRet is left as it was.
        If GrdLst.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(0) is the item's own text, the code column; SubItems(1) is the name.
        StrRet(0) = GrdLst.SelectedItems(0).SubItems(0).Text
        StrRet(1) = GrdLst.SelectedItems(0).SubItems(1).Text
        Me.Close()
    End Sub

    Private Sub GrdLst_DoubleClick(sender As Object, e As EventArgs) Handles GrdLst.DoubleClick
        Escolhe()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Escolhe()
    End Sub

    Private Sub BtnSair_Click(sender As Object, e As EventArgs) Handles BtnSair.Click
        Me.Close()
    End Sub

    Private Sub ListaClientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter on the list chooses the selected row; elsewhere it moves to the next field.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' With the list focused, Enter chooses the row. A choice with no row selected keeps
            ' the picker open, and the key is still consumed.
            If GrdLst.Focused Then Escolhe() Else SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

End Class
