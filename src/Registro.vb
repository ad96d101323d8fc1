Imports System.Data.OleDb

Public Class Registro
    Dim StrSQL As String

    'Click no botão Registrar
    Private Sub BtnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click
        Dim Conexao As OleDbConnection
        Dim Cmd As OleDbCommand

        'Abre conexão com o banco
        Conexao = ConexaoDB.AbreConexao

        'Verifica CRC
        If TestaCRC(TxtChave.Text) = False Then
            MsgBox("Chave inválida!", MsgBoxStyle.Critical)
            TxtChave.Focus()
            Exit Sub
        End If

        'Grava a chave de registro
        StrSQL = "UPDATE Empresa SET Registro = ?,Aux = '" + Crypt("ATIVA") + "' WHERE Sequencia = 1;"
        Cmd = New OleDbCommand(StrSQL, Conexao)
        ' TxtChave has upper-case CharacterCasing, so the stored key is in upper case.
        Cmd.Parameters.AddWithValue("?", TxtChave.Text)
        ' Only the row with Sequencia = 1 is updated. If no such row exists nothing changes, and
        ' the success message still appears.
        Cmd.ExecuteNonQuery()

        'Desconecta da base
        ConexaoDB.FechaConexao()

        MsgBox("Registro efetuado com sucesso!", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    'Click no botão Cancelar
    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    'Load do formulário
    Private Sub Registro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Vermelho, Verde, Azul As Integer

        'Define o Ícone para o formulário
        Me.Icon = FrmConfia.Icon

        'Rotina que traz a cor de fundo para o formulário
        If LeString("CorFundo") <> "" Then
            ' CorFundo holds three-digit channels, e.g. "255128000" gives red 255, green 128, blue
            ' 0. A non-numeric part reads as 0.
            Vermelho = Val(Mid(LeString("CorFundo"), 1, 3))
            Verde = Val(Mid(LeString("CorFundo"), 4, 3))
            Azul = Val(Mid(LeString("CorFundo"), 7, 3))
            Me.BackColor = Color.FromArgb(Vermelho, Verde, Azul)
        End If
    End Sub

End Class
