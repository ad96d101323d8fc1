' Holds the program's fixed paths and shared globals, a small name/value record format kept in one
' string, and date formatting helpers. Each entry is written as "#!name#@value#$"; RegStr adds or
' replaces an entry and LeRegStr reads one back. SalvaString and LeString keep that string in the
' config file and cache it in StrReg, so a read after a save sees the new text without rereading
' the file.
Imports System.Data.OleDb

Module Principal

    Public Const PathDB = "C:\Confia\Confia.mdb"
    Public Const CaminhoCfg As String = "C:\Confia\Confia.cfg"

    Public CorInicial, CorFinal As Long

    Public Versao = "Versão 1.0.01"

    ''' <summary>
    ''' StrReg caches the config file text, and LeString rereads the file only while it is empty.
    ''' </summary>
    Public StrRet(5), StrReg As String
    Public DateRet(2) As Date
    Public StrArg(5) As String
    Public DateRef(2) As Date

    Public NumID As Double

    Public Sub RegStr(ByRef Reg As String, ByVal Nome As String, ByVal S As String)
        Dim P, PF As Integer
        Dim Str As String
        P = InStr(Reg, "#!" & Nome & "#@")
        If P = 0 Then
            Reg = Reg + "#!" & Nome & "#@" & S & "#$"
        Else
            ' Replacing keeps the text up to and including "#!", rewrites the entry, then appends
            ' what followed its "#$". For "#!a#@1#$#!b#@2#$" with a set to 9: P=1, PF=6, result
            ' "#!a#@9#$#!b#@2#$".
            PF = InStr(P, Reg, "#$")
            Str = Mid(Reg, PF + 2)
            Reg = Mid(Reg, 1, P + 1)
            Reg = Reg + Nome & "#@" & S & "#$" & Str
        End If
    End Sub

    Public Function LeRegStr(ByVal Reg As String, ByVal Nome As String) As String
        Dim P, PI As Integer

        ' An absent name returns "", the same as a stored empty value. The "#@" after the name keeps
        ' a longer name that starts with it from being taken for it.
        P = InStr(Reg, "#!" & Nome & "#@")
        If P = 0 Then
            Return ""
        End If
        PI = InStr(P, Reg, "#@")
        ' The length is the "#$" position minus PI minus 2. For "#!a#@9#$", PI=4 and "#$" is at 7,
        ' giving one character, "9".
        LeRegStr = Mid(Reg, PI + 2, InStr(PI, Reg, "#$") - PI - 2)
    End Function

    ' Salva string no arquivo de configuração
    Public Sub SalvaString(ByVal Nome As String, ByVal S As String)

        StrReg = ""
        If My.Computer.FileSystem.FileExists(CaminhoCfg) Then
            StrReg = My.Computer.FileSystem.ReadAllText(CaminhoCfg)
        End If
        ' Rereading the file first keeps the entries already on disk.
        RegStr(StrReg, Nome, S)
        My.Computer.FileSystem.WriteAllText(CaminhoCfg, StrReg, False)

    End Sub

    ' Lê Reg do arquivo de configuração
    Public Function LeString(ByVal Nome As String) As String

        If StrReg = "" Then
            If My.Computer.FileSystem.FileExists(CaminhoCfg) Then
                StrReg = My.Computer.FileSystem.ReadAllText(CaminhoCfg)
            End If
        End If
        Return LeRegStr(StrReg, Nome)

    End Function

    ' Retorna "#MM/DD/YYYY#" a partir de uma data
    Public Function ConvData(ByVal D As Date, Optional ByVal Separador As String = "/") As String
        Dim DD As String
        ' The day is the first two characters of the short date text, so this gives the day only
        ' where that format begins with a two-digit day.
        DD = Mid(FormatDateTime(D, DateFormat.ShortDate), 1, 2)
        ConvData = "#" & Format(Month(D), "00") & Separador & DD & Separador & Format(Year(D), "0000") & "#"
    End Function

    ' Retorna "DD/MM/YYYY" a partir de um formato aaaammdd
    Public Function InvData(ByVal DataInv As String)
        ' Characters 7-8, 5-6 and 1-4 give day, month and year.
        Return Mid(DataInv, 7, 2) & "/" & Mid(DataInv, 5, 2) & "/" & Mid(DataInv, 1, 4)
    End Function

    Public Function SoData(ByVal D As Date, Optional ByVal Separador As String = "/") As String
        Dim DD As String
        DD = Mid(FormatDateTime(D, DateFormat.ShortDate), 1, 2)
        SoData = DD & Separador & Format(Month(D), "00") & Separador & Format(Year(D), "0000")
    End Function

    Public Function SoDataInv(ByVal D As Date)
        Dim DD As String
        DD = Mid(FormatDateTime(D, DateFormat.ShortDate), 1, 2)
        ' Builds the yyyymmdd form that InvData reads back.
        SoDataInv = Format(Year(D), "0000") & Format(Month(D), "00") & DD
    End Function

End Module
