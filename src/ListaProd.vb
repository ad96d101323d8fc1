Public Class ListaProd

    Private Sub ListaProd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        GrdLst.Columns.Add("Código", 70, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Descrição", 300, HorizontalAlignment.Left)
        GrdLst.Columns.Add("UN", 40, HorizontalAlignment.Center)
        GrdLst.Columns.Add("Preço venda R$", 130, HorizontalAlignment.Right)

        ListaRegistros()
    End Sub

    Private Sub ListaRegistros()
        Dim Cn = AbreConexao()
        Dim Da = New OleDb.OleDbDataAdapter("Select * From Produtos Order by Codigo;", Cn)
        Dim Dt = New DataTable
        Da.Fill(Dt)
        GrdLst.Items.Clear()
        For Each Dr As DataRow In Dt.Rows
            Dim Lin As New ListViewItem(Dr("Codigo").ToString)
            Lin.SubItems.Add(Dr("Descricao").ToString)
            Lin.SubItems.Add(Dr("Unidade").ToString)
            Lin.SubItems.Add(Format(CDbl(Dr("PrecoVenda")), "Standard"))
            GrdLst.Items.Add(Lin)
        Next
        FechaConexao()
    End Sub

    ''' <summary>
    ''' The selected row's code, description and sale price go back in StrRet(0), StrRet(2) and
    ''' StrRet(3); the price is text that CDbl reads back.
    ''' </summary>
    Private Sub Escolhe()
        If GrdLst.SelectedItems.Count = 0 Then Exit Sub
        StrRet(0) = GrdLst.SelectedItems(0).SubItems(0).Text
        StrRet(2) = GrdLst.SelectedItems(0).SubItems(1).Text
        StrRet(3) = GrdLst.SelectedItems(0).SubItems(3).Text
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

    Private Sub ListaProd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter on the list chooses the selected row; elsewhere it moves to the next field.
        If Asc(e.KeyChar) = Keys.Enter Then
            If GrdLst.Focused Then Escolhe() Else SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

End Class
