Imports DevExpress.XtraPivotGrid

''' <summary>
''' The store's income statement (cls_rpt_financeiro_dre.GeraDre) for months of a year: its lines down, in their
''' order (Contador), the months across (ContaMes), the value and the share of gross revenue in each cell.
''' </summary>
Public Class frm_financeiro_dre
    Dim utilitarios As New cls_utilitarios
    Dim dre As New cls_rpt_financeiro_dre

    Public Sub NovoForm()
        Try
            cboAno.Properties.Items.Clear()
            dre.IdLojaCadastro = Idloja
            For Each linha As DataRow In dre.CarregaAnosVendasEmpresa(utilitarios).Rows
                cboAno.Properties.Items.Add(linha("ano").ToString)
            Next
            If Not cboAno.Properties.Items.Contains(Date.Today.Year.ToString) Then cboAno.Properties.Items.Insert(0, Date.Today.Year.ToString)
            cboAno.Text = Date.Today.Year.ToString
            cboMesInicial.SelectedIndex = Date.Today.Month - 1
            cboMesFinal.SelectedIndex = Date.Today.Month - 1
            cboDetalhePlano.SelectedIndex = SelecaoPlanoContaDre.PLANO2
            CriaCamposDre()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CriaCamposDre()
        pgcDre.Fields.Clear()
        Dim descricao As New PivotGridField("Descrição", PivotArea.RowArea) With {.Caption = "Descrição"}
        Dim mes As New PivotGridField("Mês", PivotArea.ColumnArea) With {.Caption = "Mês"}
        Dim valor As New PivotGridField("Valor", PivotArea.DataArea) With {.Caption = "Valor"}
        Dim percentual As New PivotGridField("%", PivotArea.DataArea) With {.Caption = "%"}
        valor.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        valor.CellFormat.FormatString = "{0:n2}"
        percentual.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        percentual.CellFormat.FormatString = "{0:p2}"
        pgcDre.Fields.AddRange(New PivotGridField() {descricao, mes, valor, percentual})
        pgcDre.OptionsView.ShowColumnGrandTotals = False
        pgcDre.OptionsView.ShowRowGrandTotals = False
    End Sub

    ''' <summary>
    ''' Builds the statement for the months chosen; what GeraDre found amiss (products without a purchase price) is shown after.
    ''' </summary>
    Public Sub GeraDre()
        Try
            If Not IsNumeric(cboAno.Text) Or cboMesInicial.SelectedIndex < 0 Or cboMesFinal.SelectedIndex < 0 Then
                MsgBox("Necessário informar o período,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If cboMesFinal.SelectedIndex < cboMesInicial.SelectedIndex Then
                MsgBox("Mês final anterior ao mês inicial,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            dre = New cls_rpt_financeiro_dre With {.IdLojaCadastro = Idloja, .AnoDre = CInt(cboAno.Text), .MesInicial = (cboMesInicial.SelectedIndex + 1).ToString,
                .MesFinal = cboMesFinal.SelectedIndex + 1, .ContasCompensadas = chkContasCompensadas.Checked, .IgnorarEstoque = chkIgnorarEstoque.Checked, .OcorrenciaDre = ""}
            Dim selecao As SelecaoPlanoContaDre = CType(Math.Max(0, cboDetalhePlano.SelectedIndex), SelecaoPlanoContaDre)
            dre.SelecaoPlanoContaImpostoSobreVenda = selecao
            dre.SelecaoPlanoContaDespesaComTaxas = selecao
            dre.SelecaoPlanoContaDespesasAdministrativa = selecao
            dre.SelecaoPlanoContaDespesasVariaveis = selecao
            dre.SelecaoPlanoContaCustoFixo = selecao
            dre.SelecaoPlanoContaVendaBens = selecao
            dre.SelecaoPlanoContaCustoVendaBens = selecao
            dre.SelecaoPlanoContaInvestimentos = selecao
            dre.SelecaoPlanoContaImpostoRenda = selecao
            dre.SelecaoPlanoContaDistribuicaoLucro = selecao
            Me.Enabled = False
            utilitarios.BarraProgressoInicializa(Me)
            Try
                pgcDre.DataSource = dre.GeraDre(utilitarios)
                pgcDre.BestFit()
            Finally
                utilitarios.BarraProgressoFecha()
                Me.Enabled = True
            End Try
            If dre.OcorrenciaDre <> "" Then MsgBox(dre.OcorrenciaDre, MsgBoxStyle.Exclamation, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Imprimir()
        If pgcDre.DataSource Is Nothing Then Exit Sub
        FormataImpressaoRelatorio(pgcDre, "DRE - Demonstração do Resultado do Exercício", cboMesInicial.Text & " a " & cboMesFinal.Text & " de " & cboAno.Text, True)
    End Sub

    ''' <summary>
    ''' Lines keep the statement's order (Contador) and months the calendar's (ContaMes), not the alphabet's.
    ''' </summary>
    Private Sub pgcDre_CustomFieldSort(sender As Object, e As PivotGridCustomFieldSortEventArgs) Handles pgcDre.CustomFieldSort
        Dim coluna As String = If(e.Field.FieldName = "Descrição", "Contador", If(e.Field.FieldName = "Mês", "ContaMes", ""))
        If coluna = "" Then Exit Sub
        e.Result = Comparer(Of Double).Default.Compare(CDbl(e.GetListSourceColumnValue(e.ListSourceRowIndex1, coluna)), CDbl(e.GetListSourceColumnValue(e.ListSourceRowIndex2, coluna)))
        e.Handled = True
    End Sub

    Private Sub frm_financeiro_dre_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub frm_financeiro_dre_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then GeraDre()
        If e.KeyCode = Keys.F7 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GeraDre()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub
End Class
