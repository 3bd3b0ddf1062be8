Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' The layout the stock reports by period share: the stores the operator may see (ticked ones
''' go in the report), the period (or only the final date), an option list, and the result grid;
''' F5 generates, F7 prints, Esc leaves. Each report gives its title, options and data.
''' </summary>
Public Class frm_relatorio_estoque_periodo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RibbonControl1 As New DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGerar As New DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As New DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As New DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlEmpresa As New DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As New GridView
    Friend WithEvents grdControlRelatorio As New DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorio As New GridView
    Friend WithEvents dtpInicial As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFinal As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboOpcao As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblInicial As New DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFinal As New DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOpcao As New DevExpress.XtraEditors.LabelControl

    Protected ReadOnly Titulo As String
    Private ReadOnly opcoes() As String
    Private ReadOnly usaDataInicial As Boolean
    Private utilitarios As New cls_utilitarios

    Public Sub New()
        Me.New("Relatório", True, New String() {})
    End Sub

    Protected Sub New(ByVal titulo As String, ByVal usaDataInicial As Boolean, ByVal opcoes() As String, Optional ByVal legendaOpcao As String = "Opção")
        Me.Titulo = titulo
        Me.opcoes = opcoes
        Me.usaDataInicial = usaDataInicial
        Text = titulo
        Size = New Size(1100, 650)
        KeyPreview = True

        Dim pagina As New DevExpress.XtraBars.Ribbon.RibbonPage With {.Text = "Operações"}
        Dim grupo As New DevExpress.XtraBars.Ribbon.RibbonPageGroup With {.Text = titulo, .ShowCaptionButton = False}
        btnGerar.Caption = "Gerar (F5)" : btnGerar.Id = 1
        btnImprimir.Caption = "Imprimir (F7)" : btnImprimir.Id = 2
        btnVoltar.Caption = "Voltar (Esc)" : btnVoltar.Id = 3
        RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnGerar, btnImprimir, btnVoltar})
        grupo.ItemLinks.Add(btnGerar) : grupo.ItemLinks.Add(btnImprimir) : grupo.ItemLinks.Add(btnVoltar)
        pagina.Groups.Add(grupo)
        RibbonControl1.Pages.Add(pagina)
        RibbonControl1.Dock = DockStyle.Top

        Dim filtros As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        lblInicial.Text = "De" : lblInicial.Location = New Point(8, 10)
        dtpInicial.Location = New Point(30, 6) : dtpInicial.Size = New Size(110, 20)
        lblFinal.Text = IIf(usaDataInicial, "Até", "Data") : lblFinal.Location = New Point(150, 10)
        dtpFinal.Location = New Point(180, 6) : dtpFinal.Size = New Size(110, 20)
        lblOpcao.Text = legendaOpcao : lblOpcao.Location = New Point(305, 10)
        cboOpcao.Location = New Point(380, 6) : cboOpcao.Size = New Size(220, 20)
        cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        filtros.Controls.AddRange(New Control() {lblInicial, dtpInicial, lblFinal, dtpFinal, lblOpcao, cboOpcao})
        lblInicial.Visible = usaDataInicial
        dtpInicial.Visible = usaDataInicial
        lblOpcao.Visible = opcoes.Length > 0
        cboOpcao.Visible = opcoes.Length > 0

        For Each par In New Object()() {New Object() {grdControlEmpresa, grdViewEmpresa}, New Object() {grdControlRelatorio, grdViewRelatorio}}
            Dim grade As DevExpress.XtraGrid.GridControl = par(0)
            Dim vista As GridView = par(1)
            grade.MainView = vista
            grade.ViewCollection.Add(vista)
            vista.GridControl = grade
            vista.OptionsView.ShowGroupPanel = False
        Next
        grdControlEmpresa.Dock = DockStyle.Left
        grdControlEmpresa.Width = 260
        grdControlRelatorio.Dock = DockStyle.Fill
        grdViewRelatorio.OptionsBehavior.Editable = False
        grdViewRelatorio.OptionsView.ShowFooter = True
        Controls.Add(grdControlRelatorio)
        Controls.Add(grdControlEmpresa)
        Controls.Add(filtros)
        Controls.Add(RibbonControl1)
    End Sub

    ''' <summary>
    ''' The report's rows for the stores ticked, the period and the option chosen.
    ''' </summary>
    Protected Overridable Function CarregaRelatorio(ByVal lojas As List(Of Object), ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal opcao As String) As DataTable
        Return New DataTable
    End Function

    ''' <summary>
    ''' The codes of the stores ticked.
    ''' </summary>
    Protected Function LojasSelecionadas() As List(Of Object)
        Dim lojas As New List(Of Object)
        For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
            If Convert.ToString(grdViewEmpresa.GetRowCellValue(i, "Check")) = "1" Then lojas.Add(grdViewEmpresa.GetRowCellValue(i, "Id"))
        Next
        Return lojas
    End Function

    ''' <summary>
    ''' "idloja in (@pN,...)" with the stores given as parameters starting at primeiro.
    ''' </summary>
    Protected Shared Function FiltroLojas(ByVal campo As String, ByVal lojas As List(Of Object), ByVal primeiro As Integer) As String
        Return campo & " in (" & relatorio_estoque_listagem.ParametrosIn(primeiro, lojas.Count) & ")"
    End Function

    ''' <summary>
    ''' Checks the stores and the period, then fills the grid.
    ''' </summary>
    Public Function Gerar() As Boolean
        Try
            grdControlRelatorio.DataSource = Nothing
            Dim lojas As List(Of Object) = LojasSelecionadas()
            If lojas.Count = 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            If (usaDataInicial AndAlso Not IsDate(dtpInicial.EditValue)) OrElse Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Data inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            Dim inicio As Date = IIf(usaDataInicial, CDate(dtpInicial.EditValue).Date, CDate(dtpFinal.EditValue).Date)
            Dim fim As Date = CDate(dtpFinal.EditValue).Date
            If inicio > fim Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            grdViewRelatorio.Columns.Clear()
            grdControlRelatorio.DataSource = CarregaRelatorio(lojas, inicio, fim, cboOpcao.Text)
            grdViewRelatorio.PopulateColumns()
            grdViewRelatorio.BestFitColumns()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    Public Sub Imprimir()
        Try
            If grdViewRelatorio.RowCount <= 0 Then
                MsgBox("Gere o relatório antes de imprimir.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim periodo As String = IIf(usaDataInicial, "Período: " & dtpInicial.Text & " a " & dtpFinal.Text, "Data: " & dtpFinal.Text)
            FormataImpressaoRelatorio(grdControlRelatorio, Titulo, periodo & IIf(cboOpcao.Visible, " - " & cboOpcao.Text, ""), True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_relatorio_estoque_periodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, True, "Check", DevExpress.Utils.FormatType.None, True, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", DevExpress.Utils.FormatType.Numeric)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia")
            grdViewEmpresa.Columns("Check").ColumnEdit = New RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0", .ValueGrayed = ""}
            grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
            dtpFinal.EditValue = Date.Now.Date
            cboOpcao.Properties.Items.Clear()
            For Each opcao As String In opcoes
                cboOpcao.Properties.Items.Add(opcao)
            Next
            If opcoes.Length > 0 Then cboOpcao.SelectedIndex = 0
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_relatorio_estoque_periodo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.F7 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub

End Class
