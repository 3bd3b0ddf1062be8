Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

''' <summary>
''' The layout the finance and quotation listings share: a title (none in a subreport) over the column
''' captions, one row per data row with the fields given, the sums of the fields asked for below. A field
''' may name its format after "|": "liquido|n2" (money), "data_vencimento|d" (date).
''' </summary>
Public Class relatorio_financeiro_listagem
    Inherits XtraReport

    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents ReportHeader As New ReportHeaderBand
    Friend WithEvents Detail As New DetailBand
    Friend WithEvents ReportFooter As New ReportFooterBand
    Friend WithEvents BottomMargin As New BottomMarginBand
    Friend WithEvents lblTitulo As New XRLabel
    Protected ReadOnly Largura As Single
    Private ReadOnly nomes As New List(Of String)

    Public Sub New()
        Me.New("", New String() {}, New String() {})
    End Sub

    Public Sub New(ByVal titulo As String, ByVal campos() As String, ByVal legendas() As String, Optional ByVal totais() As String = Nothing, Optional ByVal largura As Single = 750)
        Me.Largura = largura
        Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        TopMargin.HeightF = 20
        BottomMargin.HeightF = 20
        Dim topo As Single = 0
        If titulo <> "" Then
            lblTitulo.Text = titulo
            lblTitulo.Font = New Font("Arial", 10, FontStyle.Bold)
            lblTitulo.LocationFloat = New PointFloat(0, 0)
            lblTitulo.SizeF = New SizeF(largura, 20)
            ReportHeader.Controls.Add(lblTitulo)
            topo = 22
        End If
        Dim cabecalho As New XRTableRow, linha As New XRTableRow
        For i As Integer = 0 To campos.Length - 1
            Dim partes() As String = campos(i).Split("|"c)
            nomes.Add(partes(0))
            cabecalho.Cells.Add(New XRTableCell With {.Text = legendas(i), .Font = New Font("Arial", 8, FontStyle.Bold)})
            linha.Cells.Add(Celula(partes(0), If(partes.Length > 1, Formato(partes(1)), ""), False))
        Next
        If campos.Length > 0 Then ReportHeader.Controls.Add(Tabela(cabecalho, topo))
        ReportHeader.HeightF = topo + If(campos.Length > 0, 18, 0)
        If campos.Length > 0 Then Detail.Controls.Add(Tabela(linha, 0))
        Detail.HeightF = 16
        If totais IsNot Nothing Then ReportFooter.Controls.Add(Tabela(LinhaTotais(totais, False), 2))
        ReportFooter.HeightF = If(totais Is Nothing, 0, 20)
        Bands.AddRange(New Band() {TopMargin, ReportHeader, Detail, ReportFooter, BottomMargin})
    End Sub

    Private Shared Function Formato(ByVal codigo As String) As String
        Select Case codigo
            Case "n2" : Return "{0:n2}"
            Case "d" : Return "{0:dd/MM/yyyy}"
            Case Else : Return "{0:" & codigo & "}"
        End Select
    End Function

    ''' <summary>
    ''' A cell bound to campo; a summed cell adds up the whole report's (or, in a group footer, the group's) values.
    ''' </summary>
    Protected Shared Function Celula(ByVal campo As String, ByVal formato As String, ByVal soma As Boolean, Optional ByVal porGrupo As Boolean = False) As XRTableCell
        Dim c As New XRTableCell With {.Font = New Font("Arial", 8, If(soma, FontStyle.Bold, FontStyle.Regular))}
        c.DataBindings.Add(New XRBinding("Text", Nothing, campo, formato))
        If soma Then c.Summary = New XRSummary(If(porGrupo, SummaryRunning.Group, SummaryRunning.Report), SummaryFunc.Sum, formato)
        Return c
    End Function

    ''' <summary>
    ''' A row under the columns holding the sums of the fields in totais.
    ''' </summary>
    Private Function LinhaTotais(ByVal somados() As String, ByVal porGrupo As Boolean) As XRTableRow
        Dim linha As New XRTableRow
        For Each nome As String In nomes
            linha.Cells.Add(If(somados.Contains(nome), Celula(nome, "{0:n2}", True, porGrupo), New XRTableCell))
        Next
        Return linha
    End Function

    ''' <summary>
    ''' A group of the rows by campo, headed by "legenda: value", its sums of totais at its foot (returned in rodape).
    ''' </summary>
    Protected Function Agrupa(ByVal campo As String, ByVal legenda As String, ByVal somados() As String, ByRef rodape As GroupFooterBand) As GroupHeaderBand
        Dim cabecalho As New GroupHeaderBand With {.HeightF = 18}
        cabecalho.GroupFields.Add(New GroupField(campo, XRColumnSortOrder.Ascending))
        Dim titulo As New XRLabel With {.Font = New Font("Arial", 8, FontStyle.Bold), .LocationFloat = New PointFloat(0, 1), .SizeF = New SizeF(Largura, 16)}
        titulo.DataBindings.Add(New XRBinding("Text", Nothing, campo, legenda & ": {0}"))
        cabecalho.Controls.Add(titulo)
        rodape = New GroupFooterBand With {.HeightF = 18}
        rodape.Controls.Add(Tabela(LinhaTotais(somados, True), 1))
        Bands.AddRange(New Band() {cabecalho, rodape})
        Return cabecalho
    End Function

    Protected Function Tabela(ByVal linha As XRTableRow, ByVal topo As Single) As XRTable
        Dim t As New XRTable With {.LocationFloat = New PointFloat(0, topo), .SizeF = New SizeF(Largura, 16)}
        t.Rows.Add(linha)
        Return t
    End Function

    ''' <summary>
    ''' A "legenda" caption and, beside it, a label bound to nomeCampo (or left for the caller's text when it is empty).
    ''' </summary>
    Protected Function Campo(ByVal faixa As Band, ByVal legenda As String, ByVal nomeCampo As String, ByVal x As Single, ByVal y As Single, Optional ByVal formato As String = "") As XRLabel
        faixa.Controls.Add(New XRLabel With {.Text = legenda, .Font = New Font("Arial", 8, FontStyle.Bold), .LocationFloat = New PointFloat(x, y), .SizeF = New SizeF(120, 16)})
        Dim valor As New XRLabel With {.Font = New Font("Arial", 8), .LocationFloat = New PointFloat(x + 122, y), .SizeF = New SizeF(240, 16)}
        If nomeCampo <> "" Then valor.DataBindings.Add(New XRBinding("Text", Nothing, nomeCampo, formato))
        faixa.Controls.Add(valor)
        Return valor
    End Function

End Class
