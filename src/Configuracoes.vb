''' <summary>
''' Form for choosing the report printer, printer type and a background color, restoring them on
''' load and storing them on save through LeString and SalvaString. Load fills both combo boxes,
''' then restores saved values, and BC holds the color that Save writes. BC changes only through
''' load, the color dialog and the reset button. Cancel closes without writing anything.
''' </summary>
Public Class Configuracoes
    Public BC As Color, Vermelho As Integer, Verde As Integer, Azul As Integer, StrCor As String
    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Imp As String, Printer As Printing.PrinterSettings.StringCollection
        Printer = Printing.PrinterSettings.InstalledPrinters
        Me.Icon = FrmConfia.Icon
        TxtImpRel.Text = "PADRÃO"
        TxtImpRel.Items.Add("PADRÃO")
        ' An empty or "01" setting both select thermal, so thermal is the default.
        If LeString("TipoImp") = "" Or LeString("TipoImp") = "01" Then
            TxtTipoImp.Text = "01 - IMPRESSORA TÉRMICA"
        Else
            TxtTipoImp.Text = "02 - IMPRESSORA JATO DE TINTA/LASER"
        End If
        TxtTipoImp.Items.Add("01 - IMPRESSORA TÉRMICA")
        TxtTipoImp.Items.Add("02 - IMPRESSORA JATO DE TINTA/LASER")
        For Each Imp In Printer
            TxtImpRel.Items.Add(Imp)
        Next Imp
        ' The saved color is restored only when a printer setting exists; Save always writes both
        ' together.
        If LeString("ImpRel") <> "" Then
            TxtImpRel.Text = LeString("ImpRel")
            StrCor = LeString("CorFundo")
            ' Mid is 1-based, so "215215251" gives red 215, green 215 and blue 251.
            Vermelho = Mid(StrCor, 1, 3)
            Verde = Mid(StrCor, 4, 3)
            Azul = Mid(StrCor, 7, 3)
            PicCor.BackColor = Color.FromArgb(Vermelho, Verde, Azul)
        End If
        ' If nothing was saved, BC takes the picture box's current color, so Save stores what is
        ' shown.
        BC = PicCor.BackColor
    End Sub

    Private Sub Config_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter acts like Tab, and marking it handled stops the default key processing.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnSelCor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelCor.Click
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            PicCor.BackColor = ColorDialog.Color
            BC = PicCor.BackColor
        End If
    End Sub

    Private Sub BtnRedefinir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRedefinir.Click
        PicCor.BackColor = Color.FromArgb(215, 215, 251)
        BC = PicCor.BackColor
    End Sub

    Private Sub BtnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalvar.Click
        Vermelho = BC.R
        Verde = BC.G
        Azul = BC.B
        ' Each component is padded to three digits, e.g. 5 becomes "005", giving the fixed
        ' nine-character layout that load slices.
        StrCor = Format(Vermelho, "000") & Format(Verde, "000") & Format(Azul, "000")
        SalvaString("ImpRel", TxtImpRel.Text)
        SalvaString("CorFundo", StrCor)
        ' Only the "01" or "02" prefix is stored, matching the check on load.
        SalvaString("TipoImp", Mid(TxtTipoImp.Text, 1, 2))
        Me.Close()
    End Sub
End Class
