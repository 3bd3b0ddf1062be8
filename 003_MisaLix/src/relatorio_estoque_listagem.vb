Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The layout the stock and purchase listings share: logo, company, title and print date on top, one
''' table row per data row with the columns given (field and caption), version and page below. The
''' listings built on it add their own parameters and labels.
''' </summary>
Public Class relatorio_estoque_listagem
    Inherits XtraReport

    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents BottomMargin As New BottomMarginBand
    Friend WithEvents PageHeader As New PageHeaderBand
    Friend WithEvents Detail As New DetailBand
    Friend WithEvents ReportFooter As New ReportFooterBand
    Friend WithEvents picLogo As New XRPictureBox
    Friend WithEvents lblTitulo As New XRLabel
    Friend WithEvents txtVersao As New XRLabel
    Friend WithEvents Empresa As New Parameter

    Private linhaCabecalho As Single = 70

    Public Sub New()
        Me.New("", New String() {}, New String() {})
    End Sub

    ''' <summary>
    ''' campos are the data columns shown, legendas their captions, in the same order.
    ''' </summary>
    Public Sub New(ByVal titulo As String, ByVal campos() As String, ByVal legendas() As String)
        Empresa.Name = "Empresa"
        Empresa.Visible = False
        Parameters.Add(Empresa)
        TopMargin.HeightF = 30
        BottomMargin.HeightF = 30
        picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0, 0)
        picLogo.SizeF = New SizeF(120, 60)
        picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Dim lblEmpresa As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(130, 0), .SizeF = New SizeF(500, 20)}
        lblEmpresa.DataBindings.Add(New XRBinding(Empresa, "Text", ""))
        lblTitulo.LocationFloat = New DevExpress.Utils.PointFloat(130, 22)
        lblTitulo.SizeF = New SizeF(500, 20)
        lblTitulo.Font = New Font("Arial", 11, FontStyle.Bold)
        lblTitulo.Text = titulo
        Dim lblData As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(130, 44), .SizeF = New SizeF(300, 18), .Text = "Data Impressão: " & Date.Now}
        PageHeader.Controls.AddRange(New XRControl() {picLogo, lblEmpresa, lblTitulo, lblData})

        Dim cabecalho As New XRTableRow, linha As New XRTableRow
        For i As Integer = 0 To campos.Length - 1
            cabecalho.Cells.Add(New XRTableCell With {.Text = legendas(i), .Font = New Font("Arial", 8, FontStyle.Bold)})
            Dim celula As New XRTableCell With {.Font = New Font("Arial", 8)}
            celula.DataBindings.Add(New XRBinding("Text", Nothing, campos(i)))
            linha.Cells.Add(celula)
        Next
        Dim tabelaCabecalho As New XRTable With {.LocationFloat = New DevExpress.Utils.PointFloat(0, linhaCabecalho), .SizeF = New SizeF(750, 18)}
        tabelaCabecalho.Rows.Add(cabecalho)
        PageHeader.Controls.Add(tabelaCabecalho)
        PageHeader.HeightF = linhaCabecalho + 20
        Dim tabelaLinha As New XRTable With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 0), .SizeF = New SizeF(750, 16)}
        tabelaLinha.Rows.Add(linha)
        Detail.Controls.Add(tabelaLinha)
        Detail.HeightF = 18

        txtVersao.LocationFloat = New DevExpress.Utils.PointFloat(0, 4)
        txtVersao.SizeF = New SizeF(400, 16)
        ReportFooter.Controls.Add(txtVersao)
        ReportFooter.HeightF = 24
        Bands.AddRange(New Band() {TopMargin, PageHeader, Detail, ReportFooter, BottomMargin})
    End Sub

    ''' <summary>
    ''' Adds a heading line "legenda: value" for a parameter; returns the label for callers that hide it.
    ''' </summary>
    Protected Function CriaParametro(ByVal parametro As Parameter, ByVal nome As String, ByVal legenda As String) As XRLabel
        parametro.Name = nome
        parametro.Visible = False
        Parameters.Add(parametro)
        Dim lbl As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(450, linhaCabecalho - 66), .SizeF = New SizeF(300, 16)}
        lbl.DataBindings.Add(New XRBinding(parametro, "Text", legenda & ": {0}"))
        PageHeader.Controls.Add(lbl)
        linhaCabecalho += 16
        For Each c As XRControl In PageHeader.Controls
            If TypeOf c Is XRTable Then c.LocationFloat = New DevExpress.Utils.PointFloat(0, linhaCabecalho)
        Next
        PageHeader.HeightF = linhaCabecalho + 20
        Return lbl
    End Function

    ''' <summary>
    ''' The codes of the stores ticked in a store grid ("Check" = "1", "Código"); none ticked gives -1, which no store has.
    ''' </summary>
    Friend Shared Function LojasMarcadas(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of Object)
        Dim lojas As New List(Of Object)
        For i As Integer = 0 To grid.RowCount - 1
            If Convert.ToString(grid.GetRowCellValue(i, "Check")) = "1" Then lojas.Add(grid.GetRowCellValue(i, "Código"))
        Next
        If lojas.Count = 0 Then lojas.Add(-1)
        Return lojas
    End Function

    ''' <summary>
    ''' "@pN,@pN+1,..." for quantidade query parameters starting at primeiro.
    ''' </summary>
    Friend Shared Function ParametrosIn(ByVal primeiro As Integer, ByVal quantidade As Integer) As String
        Return String.Join(",", Enumerable.Range(primeiro, quantidade).Select(Function(i) "@p" & i))
    End Function

End Class
