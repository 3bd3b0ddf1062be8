Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' Base of the reports written for MisaLix whose screens no part held: ribbon with Gerar (F5),
''' Imprimir (F7), Expandir, Contrair and Voltar (Esc); the operator's stores to tick, and the period
''' when the report asks for one; the result grid, grouped by the report's column. Each report says
''' what it reads.
''' </summary>
Public Class frm_relatorio_padrao
    Inherits XtraForm

    Friend WithEvents RibbonControl1 As New Ribbon.RibbonControl
    Friend WithEvents btnGerar As New BarButtonItem With {.Caption = "Gerar (F5)", .Name = "btnGerar"}
    Friend WithEvents btnImprimir As New BarButtonItem With {.Caption = "Imprimir (F7)", .Name = "btnImprimir"}
    Friend WithEvents btnExpandir As New BarButtonItem With {.Caption = "Expandir", .Name = "btnExpandir"}
    Friend WithEvents btnContrair As New BarButtonItem With {.Caption = "Contrair", .Name = "btnContrair"}
    Friend WithEvents btnVoltar As New BarButtonItem With {.Caption = "Voltar (Esc)", .Name = "btnVoltar"}
    Friend grdControlEmpresa As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Left, .Width = 260}
    Friend grdViewEmpresa As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend grdControlRelatorio As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
    Friend grdViewRelatorio As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend dtpInicial As New DateEdit With {.Width = 100}
    Friend dtpFinal As New DateEdit With {.Width = 100}
    Protected pnlFiltro As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(6)}
    ''' <summary>Column the result is grouped by ("" for none).</summary>
    Protected ColunaGrupo As String = ""
    ''' <summary>Columns shown as money, with their sum at the foot.</summary>
    Protected ColunasMoeda As String() = {}
    Private ReadOnly usaPeriodo As Boolean

    Public Sub New()
        Me.New("", True)
    End Sub

    Public Sub New(ByVal titulo As String, ByVal usaPeriodo As Boolean)
        Text = titulo
        Me.usaPeriodo = usaPeriodo
        Dim pagina As New Ribbon.RibbonPage With {.Text = titulo}
        Dim grupo As New Ribbon.RibbonPageGroup With {.Text = "Relatório", .ShowCaptionButton = False}
        For Each botao As BarItem In {btnGerar, btnImprimir, btnExpandir, btnContrair, btnVoltar}
            RibbonControl1.Items.Add(botao)
            grupo.ItemLinks.Add(botao)
        Next
        pagina.Groups.Add(grupo)
        RibbonControl1.Pages.Add(pagina)
        For Each par In {New With {.Grid = grdControlEmpresa, .View = grdViewEmpresa}, New With {.Grid = grdControlRelatorio, .View = grdViewRelatorio}}
            par.Grid.MainView = par.View
            par.View.GridControl = par.Grid
        Next
        grdViewRelatorio.OptionsBehavior.Editable = False
        ' The columns keep the width BestFitColumns gives them and the grid scrolls sideways, as in the designer's reports.
        grdViewRelatorio.OptionsView.ColumnAutoWidth = False
        If usaPeriodo Then AdicionaFiltro("Data Inicial", dtpInicial) : AdicionaFiltro("Data Final", dtpFinal)
        Controls.Add(grdControlRelatorio)
        Controls.Add(grdControlEmpresa)
        Controls.Add(pnlFiltro)
        Controls.Add(RibbonControl1)
        KeyPreview = True
        Size = New Size(1000, 600)
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub AdicionaFiltro(ByVal titulo As String, ByVal controle As Control)
        Dim quadro As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        quadro.Controls.Add(New LabelControl With {.Text = titulo})
        quadro.Controls.Add(controle)
        pnlFiltro.Controls.Add(quadro)
    End Sub

    ''' <summary>What the report shows for the ticked stores and the period.</summary>
    Protected Overridable Function Consulta() As DataTable
        Return New DataTable
    End Function

    Protected Overridable Sub Imprimir()
        If grdViewRelatorio.RowCount > 0 Then FormataImpressaoRelatorio(grdControlRelatorio, Text, Periodo, True, "", grdViewEmpresa)
    End Sub

    Protected ReadOnly Property Inicio As Date
        Get
            Return CDate(dtpInicial.EditValue).Date
        End Get
    End Property

    Protected ReadOnly Property Fim As Date
        Get
            Return CDate(dtpFinal.EditValue).Date
        End Get
    End Property

    Protected ReadOnly Property Periodo As String
        Get
            Return If(IsDate(dtpInicial.EditValue), dtpInicial.Text & " a " & dtpFinal.Text, "")
        End Get
    End Property

    Protected Function LojasMarcadas() As List(Of Object)
        Dim lojas As New List(Of Object)
        For i As Integer = 0 To grdViewEmpresa.RowCount - 1
            If Convert.ToString(grdViewEmpresa.GetRowCellValue(i, "Check")) = "1" Then lojas.Add(grdViewEmpresa.GetRowCellValue(i, "Id"))
        Next
        Return lojas
    End Function

    ''' <summary>
    ''' Runs a query whose "{lojas}" stands for the list of the ticked stores ("in (...)", after the
    ''' store column), their codes going in as parameters after the values given.
    ''' </summary>
    Protected Function ConsultaLojas(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim lista As New List(Of Object)(valores)
        Dim marcas As New List(Of String)
        For Each loja As Object In LojasMarcadas()
            lista.Add(loja)
            marcas.Add("@p" & lista.Count - 1)
        Next
        Return ConsultaMysqlParametros(sql.Replace("{lojas}", "in (" & String.Join(",", marcas) & ")"), lista.ToArray)
    End Function

    Public Sub Gerar()
        Try
            ' Moving focus off the stores grid ends any tick still being edited there, so the ticks
            ' read below are the ones shown.
            grdControlRelatorio.Focus()
            If LojasMarcadas.Count = 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            If usaPeriodo AndAlso (Not IsDate(dtpInicial.EditValue) OrElse Not IsDate(dtpFinal.EditValue) OrElse Inicio > Fim) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            grdControlRelatorio.DataSource = Nothing
            grdViewRelatorio.Columns.Clear()
            grdControlRelatorio.DataSource = Consulta()
            For Each coluna As String In ColunasMoeda
                With grdViewRelatorio.Columns(coluna)
                    .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    .DisplayFormat.FormatString = "{0:c2}"
                    .SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")
                End With
            Next
            grdViewRelatorio.OptionsView.ShowFooter = ColunasMoeda.Length > 0
            If ColunaGrupo <> "" Then grdViewRelatorio.Columns(ColunaGrupo).GroupIndex = 0 : grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_relatorio_padrao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
            dtpFinal.EditValue = Date.Now.Date
            grdControlEmpresa.DataSource = New cls_utilitarios().CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            grdViewEmpresa.Columns("Check").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0", .ValueGrayed = ""}
            grdViewEmpresa.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_relatorio_padrao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.F7 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub
    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
    Private Sub btnExpandir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewRelatorio.ExpandAllGroups()
    End Sub
    Private Sub btnContrair_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewRelatorio.CollapseAllGroups()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub
End Class
