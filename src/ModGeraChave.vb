Module ModGeraChave
    Public RetChave As String

    Function CriaChave(ByVal S As String, ByVal DataRef As DateTime, ByVal Licencas As Integer) As String
        Dim S1, S2, S3, S4, S5, S6, S7 As String
        Dim V, I, Valor As Integer
        Licencas = Licencas * -1
        S6 = Chr(74 + Licencas)
        S2 = ""
        S5 = ""
        S1 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789Ç@ÁÀÃÉÊÍÓÔÕÚ- &.%'"
        If Len(S) <= 5 Then
            S2 = "JGSLIQTFPNWODXCYBRUKEVMHZA465372801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "CJGEADFIHB"
        End If
        If Len(S) > 5 And Len(S) < 9 Then
            S2 = "RZWODGSLIXCYFUKEJQTVMHPNB372A465801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "BJGDFCAIEH"
        End If
        If Len(S) >= 9 And Len(S) < 13 Then
            S2 = "A46537QTFUMHSLIRZPNWODXJGKEVCYB2801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "HBCFGEAIJD"
        End If
        If Len(S) >= 13 And Len(S) < 17 Then
            S2 = "XCYLIQTFWBRZAJUKEVODGSMHPN728014653ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "FBJGCAIEHD"
        End If
        If Len(S) >= 17 And Len(S) < 21 Then
            S2 = "NWODXCYLIQTVBRZA46FUKEJGSMHP5301728ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "DEIBJGCAHF"
        End If
        If Len(S) >= 21 And Len(S) < 25 Then
            S2 = "Y801JGSLIBRZA465372DXCQTFUKEVMHPNWOÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "HBCADFIJGE"
        End If
        If Len(S) >= 25 And Len(S) < 29 Then
            S2 = "EVJDXCYGSMHPBRZALIQTFUKNWO462805371ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "CAGEHBDFIJ"
        End If
        If Len(S) >= 29 And Len(S) < 32 Then
            S2 = "KERJGSZA4653QTFUXCYLODBIVMHPNW72801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "FIBADEHJGC"
        End If
        If Len(S) >= 32 And Len(S) < 35 Then
            S2 = "FU465LOJGSPNW728DKERZAQTXCYBIVMH301ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "IBCJGFADEH"
        End If
        If Len(S) >= 35 And Len(S) < 38 Then
            S2 = "3JGSLODHPNQXCYBIKERZWVMA465TFU72801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "CAJGDEHFIB"
        End If
        If Len(S) >= 38 Then
            S2 = "U53XVMHPCYBJGKERZA46SLOD801QTFINW72ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            S5 = "CFIBJAGDEH"
        End If

        Valor = Len(S)

        For I = 1 To Valor
            V = InStr(S1, Mid(S, I, 1))
            If V = 0 Then V = 1
            Mid(S, I, 1) = Mid(S2, V, 1)
        Next
        S3 = "0123456789"
        S4 = SoDataInv(DataRef)
        Valor = Len(S4)
        For I = 1 To Valor
            V = InStr(S3, Mid(S4, I, 1))
            Mid(S4, I, 1) = Mid(S5, V, 1)
        Next
        S7 = S6 + S4 + S
        V = ValorCRC(S7)
        S7 = CriaCRC(V) + S7
        Return S7
    End Function
    Public Function LeChave(ByVal S As String) As String
        Dim S1, S2 As String
        Dim V, I, Valor As Integer

        S2 = ""
        RetChave = ""
        S1 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789Ç@ÁÀÃÉÊÍÓÔÕÚ- &.%'"
        If Len(S) <= 5 Then
            S2 = "JGSLIQTFPNWODXCYBRUKEVMHZA465372801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "CJGEADFIHB"
        End If
        If Len(S) > 5 And Len(S) < 9 Then
            S2 = "RZWODGSLIXCYFUKEJQTVMHPNB372A465801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "BJGDFCAIEH"
        End If
        If Len(S) >= 9 And Len(S) < 13 Then
            S2 = "A46537QTFUMHSLIRZPNWODXJGKEVCYB2801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "HBCFGEAIJD"
        End If
        If Len(S) >= 13 And Len(S) < 17 Then
            S2 = "XCYLIQTFWBRZAJUKEVODGSMHPN728014653ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "FBJGCAIEHD"
        End If
        If Len(S) >= 17 And Len(S) < 21 Then
            S2 = "NWODXCYLIQTVBRZA46FUKEJGSMHP5301728ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "DEIBJGCAHF"
        End If
        If Len(S) >= 21 And Len(S) < 25 Then
            S2 = "Y801JGSLIBRZA465372DXCQTFUKEVMHPNWOÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "HBCADFIJGE"
        End If
        If Len(S) >= 25 And Len(S) < 29 Then
            S2 = "EVJDXCYGSMHPBRZALIQTFUKNWO462805371ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "CAGEHBDFIJ"
        End If
        If Len(S) >= 29 And Len(S) < 32 Then
            S2 = "KERJGSZA4653QTFUXCYLODBIVMHPNW72801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "FIBADEHJGC"
        End If
        If Len(S) >= 32 And Len(S) < 35 Then
            S2 = "FU465LOJGSPNW728DKERZAQTXCYBIVMH301ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "IBCJGFADEH"
        End If
        If Len(S) >= 35 And Len(S) < 38 Then
            S2 = "3JGSLODHPNQXCYBIKERZWVMA465TFU72801ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "CAJGDEHFIB"
        End If
        If Len(S) >= 38 Then
            S2 = "U53XVMHPCYBJGKERZA46SLOD801QTFINW72ÇÓÃÉÔÀ.ÕÁÊ-ÚÍ@9$& +"
            RetChave = "CFIBJAGDEH"
        End If
        Valor = Len(S)

        For I = 1 To Valor
            V = InStr(S2, Mid(S, I, 1))
            If V = 0 Then V = 1
            Mid(S, I, 1) = Mid(S1, V, 1)
        Next

        Return S
    End Function
    Public Function LeDataReg(ByVal S As String) As String
        On Error GoTo Err1
        Dim S4 As String
        Dim V, I, Valor As Integer
        S4 = "0123456789"
        Valor = Len(S)

        For I = 1 To Valor
            V = InStr(RetChave, Mid(S, I, 1))
            Mid(S, I, 1) = Mid(S4, V, 1)
        Next

        Return S
Err1:
        Return ""

    End Function
    Public Function CriaCRC(ByVal V As Integer) As String
        Dim S1, S2 As String
        S1 = "AWBJ7CDYF54GHZ1E3IQKL8UM0NOPRSTVX269AWBJ7CDYF54GHZ1E3IQKL8UM0NOPRSTVX269"
        S2 = Mid(S1, Int((V Mod 256) / 7) + 1, 1)
        S2 = S2 + Mid(S1, Int(V / 256) + 1, 1)
        S2 = S2 + Mid(S1, Int((V * 2.753395 Mod 256) / 7) + 1, 1)
        Return S2
    End Function
    Public Function TestaCRC(ByVal S As String) As Boolean
        Dim V As Integer
        V = ValorCRC(Mid(S, 4))
        If CriaCRC(V) <> Mid(S, 1, 3) Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function RetCrc(ByVal S As String) As String
        Dim V As Integer
        Dim S1, S2 As String
        V = ValorCRC(S)
        S1 = "AWBJ7CDYF54GHZ1E3IQKL8UM0NOPRSTVX269AWBJ7CDYF54GHZ1E3IQKL8UM0NOPRSTVX269"
        S2 = Mid(S1, Int((V Mod 256) / 7) + 1, 1)
        S2 = S2 + Mid(S1, Int(V / 256) + 1, 1)
        S2 = S2 + Mid(S1, Int((V * 2.75 Mod 256) / 7) + 1, 1)
        Return S2
    End Function
    Public Function ValorCRC(ByVal S As String) As Integer
        Dim I, V As Integer
        V = 0
        For I = 1 To Len(S)
            V = V + Asc(Mid(S, I, 1))
        Next
        Return V
    End Function


End Module
