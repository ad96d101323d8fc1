Imports System.Drawing.Printing

''' <summary>
''' All state is shared, so only one report can be laid out at a time. Inicia must run inside each
''' PrintPage handler before any member that draws.
''' </summary>
Public Class XRel

    'Este programa fornece várias funções que ajudam na montagem de relatórios
    'a serem impressos. O mesmo foi desenvolvido com espírito choupanense, ou seja, à moda antiga usada lá
    'no Sul de Minas. ;0)

    '*****************************************************************
    'Dimensão das áreas para impressão em folha A4, em 100 dpi:
    '820 pixels de Largura x 1100 pixels de Altura
    '*****************************************************************
    Public Shared LarguraPagina As Integer = 820  'Largura total da área imprimível
    Public Shared AlturaPagina As Integer = 1100  'Altura total da área imprimível
    Public Shared MargemEsq As Integer = 6        'Local do início da margem esquerda
    Public Shared MargemDir As Integer = 820      'Local do início da margem direita

    Public Shared SenderX As Object
    Public Shared ex As Printing.PrintPageEventArgs

    ''' <summary>
    ''' Despite the name, this is the vertical position in pixels. Add draws at it and NovaLinha
    ''' adds AlturaLinha to it.
    ''' </summary>
    Public Shared LinhaAtual As Long = 0  'Número da linha atual

    Public Shared AlturaLinha As Integer = 10  'Altura padrão de uma linha, em pixels

    ''' <summary>
    ''' Indexes run 0 to 50, so DefCol and the Add calls of one line can use at most 51 columns.
    ''' </summary>
    Public Shared CompCol(50) As Integer  'Comprimento de cada coluna em pixels
    Public Shared AlignCol(50) As String  'Alinhamento de cada coluna

    Public Shared ColunaAtual As Integer = 0  'Número da coluna atual

    Public Shared PosCol As Integer = MargemEsq  'Posição atual da coluna, em pixels a partir da margem esquerda

    Public Shared NomeFonte As String = "Tahoma"  'Nome da fonte usada para imprimir.
    Public Shared TamFonte As Integer = 10        'Tamanho da fonte usada para imprimir:
    Public Shared Negrito As Boolean = False      'Fonte em negrito
    '******************************************************************************************************

    '******************************************************************************************************
    'Assim funciona:
    'Antes de mais nada, inicie informando o sender e o (e) para que o XRel possa passar 
    '   informações necessárias para a impressão.
    'Depois, defina a largura e a quantidade de colunas a serem impressas usando a Sub DefCol.
    'O conteúdo que vai pra essas colunas será adicionado via sub Add
    'Ao final, use a sub NovaLinha para ir para a próxima linha e zera o contador de colunas
    'Se você quiser imprimir uma imagem, use: XRel.Inicia(sender, e) e insira a seguinte linha no relatório
    '***************************************************************************************************

    Public Shared Sub Inicia(ByVal sender As Object, e As PrintPageEventArgs)
        ' Only the vertical position is reset. Column state stays as the last NovaLinha left it.
        SenderX = sender
        ex = e
        LinhaAtual = 0
    End Sub

    Public Shared Sub IniciaImpressora(PrintDoc As PrintDocument)

        ' An empty value or "PADRÃO" leaves the document on the default printer.
        If LeString("ImpRel") <> "" And Not LeString("ImpRel") = "PADRÃO" Then
            PrintDoc.PrinterSettings.PrinterName = LeString("ImpRel")
        End If

    End Sub

    Public Shared Sub ImprimeImagem(ByVal Caminho As String, Linha As Integer,
                                        Alinhamento As String)

        Dim Foto As System.Drawing.Image = Image.FromFile(Caminho)

        Dim Coluna As Integer

        Dim Larg As Integer = Foto.Width

        ' Example: a 200-pixel image centred starts at (820 - 200) / 2 = 310. Any other alignment
        ' text leaves it at 0.
        If UCase(Alinhamento) = "CEN" Then Coluna = (LarguraPagina - Larg) / 2
        If UCase(Alinhamento) = "ESQ" Then Coluna = MargemEsq
        If UCase(Alinhamento) = "DIR" Then Coluna = (MargemDir - Larg)


        ' An image that does not fit is not drawn here, so the caller has to print it again on the
        ' next page.
        If (LinhaAtual + Foto.Height) > ex.MarginBounds.Bottom Then
            ex.HasMorePages = True
            LinhaAtual = 0
        Else
            ex.Graphics.DrawImage(Foto, Coluna, Linha)
            LinhaAtual = LinhaAtual + Foto.Height
        End If
        Foto.Dispose()

    End Sub


    '*****************************************************************************************************************************************************
    '*****************************************************************************************************************************************************

    'Define a largura de uma coluna em pixels
    Public Shared Sub DefCol(ByVal Col As Integer, ByVal Comprimento As Integer, ByVal Alinhamento As String)

        CompCol(Col) = Comprimento
        AlignCol(Col) = Alinhamento

    End Sub

    'Imprime uma string na posição da coluna atual, conforme a informação do alinhamento
    Public Shared Sub Add(ByVal Texto As String)

        'Define objeto fonte
        Dim Fonte As New Font(NomeFonte, TamFonte)
        Dim FonteNegrito As New Font(NomeFonte, TamFonte, FontStyle.Bold)
        Dim StringSize As SizeF
        If Not Negrito Then
            StringSize = ex.Graphics.MeasureString(Texto, Fonte)
        Else
            StringSize = ex.Graphics.MeasureString(Texto, FonteNegrito)
        End If
        Dim Largura As Single = StringSize.Width
        Dim Ajuste As Integer = 0 'Calcula a diferença para ajuste
        ' Example: text 40 wide in a 100-pixel column shifts 30 when centred and 60 when
        ' right-aligned. Text wider than the column shifts left of it.
        If UCase(AlignCol(ColunaAtual)) = "CEN" Then Ajuste = (CompCol(ColunaAtual) - Largura) / 2
        If UCase(AlignCol(ColunaAtual)) = "DIR" Then Ajuste = CompCol(ColunaAtual) - Largura

        Dim Posicao As New System.Drawing.PointF
        Posicao.X = PosCol + Ajuste  'Posição no eixo x em pixels
        Posicao.Y = LinhaAtual    'Posição no eixo y em pixels

        'Escreve a string na posição correspondente da coluna atual do papel
        If Not Negrito Then
            ex.Graphics.DrawString(Texto, Fonte, System.Drawing.Brushes.Black, Posicao)
        Else
            ex.Graphics.DrawString(Texto, FonteNegrito, System.Drawing.Brushes.Black, Posicao)
        End If

        'Avança a posição da coluna
        PosCol = PosCol + CompCol(ColunaAtual)

        'Avança o número da coluna
        ColunaAtual = ColunaAtual + 1
        Fonte.Dispose()
        FonteNegrito.Dispose()

    End Sub

    Public Shared Sub NovaLinha(Optional ByVal Traco As Boolean = False)

        If Not Traco Then
            LinhaAtual = LinhaAtual + AlturaLinha
        Else
            ' With the default height of 10, the rule sits 5 pixels down and the line advances 10
            ' in all.
            Dim V As Integer = AlturaLinha / 2
            LinhaAtual = LinhaAtual + V
            Dim Caneta As New Pen(Color.Black)
            ex.Graphics.DrawLine(Caneta, MargemEsq, LinhaAtual, MargemDir, LinhaAtual)
            Caneta.Dispose()
            LinhaAtual = LinhaAtual + V
        End If

        ' The next line starts back at column 0 and the left margin.
        ColunaAtual = 0
        PosCol = MargemEsq

    End Sub

    'Chame uma nova página sempre que quiser (em construção!!!)
    Public Shared Function NovaPagina() As Boolean

        LinhaAtual = 0
        ex.HasMorePages = True

    End Function

    'Necessário chamar isto após terminar de usar a classe!!
    Public Shared Sub Finaliza()
        ' Call this on the final page so that a page request from ImprimeImagem or NovaPagina does
        ' not print an extra page.
        ex.HasMorePages = False
    End Sub

End Class
