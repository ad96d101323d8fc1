''' <summary>
''' Shows a start and end date taken from DateRef(0) and DateRef(1) and reports the outcome in
''' StrRet(0). Only the OK button copies the picked dates into DateRet and sets "OK", so callers
''' should read DateRet only after seeing "OK".
''' </summary>
Public Class InfoPeriodo

    Private Sub InfoPeriodo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If LeString("CorFundo") <> "" Then
            ' CorFundo packs the colour as three-digit fields RRRGGGBBB, so "255128000" gives R
            ' 255, G 128, B 0.
            Dim R As Integer = Val(Mid(LeString("CorFundo"), 1, 3))
            Dim G As Integer = Val(Mid(LeString("CorFundo"), 4, 3))
            Dim B As Integer = Val(Mid(LeString("CorFundo"), 7, 3))
            BackColor = Color.FromArgb(R, G, B)
        End If

        TxtDataInicial.Value = DateRef(0)
        TxtDataFinal.Value = DateRef(1)
        ' Closing the window any way but OK, the title bar's button too, cancels the period.
        StrRet(0) = "CANCELADO"
    End Sub

    Private Sub BtnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancelar.Click
        StrRet(0) = "CANCELADO"
        Close()
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        DateRet(0) = TxtDataInicial.Value
        DateRet(1) = TxtDataFinal.Value
        StrRet(0) = "OK"
        Close()
    End Sub

End Class
