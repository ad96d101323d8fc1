''' <summary>Relatórios > Contas vencidas no período.</summary>
Public Class ContasVencidasTests
    Inherits Tela

    <Fact>
    Sub ListaAsVendasEmAbertoDoPeriodoEBaixaAsMarcadas()
        Dim Hoje = Date.Today
        Cliente("00001", "ANA")
        Cliente("00002", "BIA")
        ' The period starts today, so this sale on its first day is listed. The sales three days
        ' before and forty days after fall outside it.
        Movimento("E", Hoje, "00002", "NO PRIMEIRO DIA", 20)
        Movimento("E", Hoje.AddDays(5), "00001", "NO PERIODO", 10)
        Movimento("E", Hoje.AddDays(-3), "00001", "ANTES", 1)
        Movimento("E", Hoje.AddDays(40), "00001", "DEPOIS", 2)
        ' Controle "S" marks the sale as already settled, so it is not listed even though it falls
        ' inside the period.
        Movimento("E", Hoje.AddDays(10), "00001", "JA BAIXADA", 4, "S")
        ' A payment inside the period that the list leaves out.
        Movimento("P", Hoje.AddDays(2), "00001", "PAGAMENTO", 8)
        Dim Lista As String()() = Nothing, Depois As String()() = Nothing
        NaTela(Sub()
                   Dim F = Principal()
                   F.MenuLancamentos.PerformClick()
                   ' The handlers are matched in order to the windows as they open. This first
                   ' list is answered by the InfoPeriodo Ok handler, and the second click's period
                   ' window is the one closed by P.Close().
                   F.MenuContasVencidas.PerformClick()
                   ' The period window closed by its title bar opens no list.
                   F.MenuContasVencidas.PerformClick()
               End Sub,
               Sub(L As Lancamentos)
                   ' Due on the period's last day, picked in the calendar at the time of day.
                   L.TxtCodigo.Text = "00001"
                   Clica(L.BtnNovo)
                   ' One month from now, with the current time of day. It must still count as
                   ' inside the period's last day.
                   L.TxtDataVenc.Value = Date.Now.AddMonths(1)
                   L.TxtDescricao.Text = "NO ULTIMO DIA"
                   L.TxtValor.Valor = 5
                   Clica(L.BtnIncluir)
                   L.Close()
               End Sub,
               Sub(P As InfoPeriodo) Clica(P.BtnOk),
               Sub(C As ContasVencidas)
                   ' The rows are captured before anything is settled.
                   Lista = Linhas(C.GrdLst)
                   ' A second click on a row's sequence and typing another: the ticked row is still the one settled.
                   Foca(C.GrdLst)
                   ' The label edit on row 1 is given row 0's sequence. Focus then moves away,
                   ' which ends the edit.
                   C.GrdLst.Items(1).BeginEdit()
                   C.ActiveControl.Text = Lista(0)(0)
                   Foca(C.BtnBaixar)
                   ' Row 1 is "NO PERIODO". Settling is confirmed by the Botao(DialogResult.Yes)
                   ' handler.
                   C.GrdLst.Items(1).Checked = True
                   Clica(C.BtnBaixar)
                   Depois = Linhas(C.GrdLst)
                   C.Close()
               End Sub,
               Botao(DialogResult.Yes),
               Sub(P As InfoPeriodo) P.Close())
        ' The three sales come in date order. The blank separator row has no fourth subitem, so
        ' ElementAtOrDefault gives Nothing for it. The total row comes last.
        Assert.Equal({"NO PRIMEIRO DIA", "NO PERIODO", "NO ULTIMO DIA", Nothing, "TOTAL DE CONTAS VENCIDAS NO PERÍODO"}, Lista.Select(Function(L) L.ElementAtOrDefault(3)))
        ' Skip(1) drops the sequence column. The Where then drops the description, leaving date,
        ' customer and value.
        Assert.Equal({Hoje.AddDays(5).ToString("dd/MM/yyyy"), "00001 - ANA", "10,00"}, Lista(1).Skip(1).Where(Function(T, I) I <> 2))
        ' 20 + 10 + 5 = 35,00.
        Assert.Equal("35,00", Lista(4)(4))
        Assert.Equal({"NO PRIMEIRO DIA", "NO ULTIMO DIA"}, Depois.Take(2).Select(Function(L) L(3)))
        ' With the 10,00 sale settled, 20 + 5 = 25,00 remains.
        Assert.Equal("25,00", Depois(3)(4))
        Assert.Equal("S", Sql("SELECT Controle FROM Confia WHERE Descricao = 'NO PERIODO'").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Turns each list row into the texts of its subitems, in column order.
    ''' </summary>
    Private Shared Function Linhas(ByVal Lista As ListView) As String()()
        Return Lista.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text).ToArray()).ToArray()
    End Function

End Class
