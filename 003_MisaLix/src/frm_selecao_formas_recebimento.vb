' A selection dialog lists payment methods, each with a description, type, days, discount
' percentage and bank, in a DevExpress grid, and copies the chosen row into the calling form named
' by the shared value FormularioSolicitadoPadrao. On load it clears the public result fields,
' builds twelve grid columns and then binds the rows from cls_cadastro_formas_recebimento. The
' Select button, a double-click, Enter in the grid and F5 all lead to
' CarregaInformacaoFormularioSolicitado, which reads the focused row, writes into the caller's
' default form instance and closes the dialog. Exceptions are logged through GravaErroGeral rather
' than raised.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports GwDllEstoque.ClsRelacionamento

Public Class frm_selecao_formas_recebimento

    ''' <summary>
    ''' Data class that supplies the grid rows; one instance lives as long as the form, and each
    ''' load sets its store id before it is queried.
    ''' </summary>
    Dim FormaPagamento As New cls_cadastro_formas_recebimento
    ''' <summary>The description and type of the method chosen, for a caller that opened its own instance.</summary>
    Public descricaoForma As String = ""
    ''' <summary>
    ''' Both result fields are cleared on every Load and are set only when a focused row exists, so
    ''' they stay "" if the dialog is closed without a choice.
    ''' </summary>
    Public tipoForma As String = ""

    ''' <summary>
    ''' Single closing path, shared by Escape, the Back button and the end of a successful
    ''' selection.
    ''' </summary>
    Sub Voltar()
        Me.Close()
    End Sub

    Sub CriaEstruturaGrid()
        Try

            ' Column field names here must match the DataRow keys read in
            ' CarregaInformacaoFormularioSolicitado ("id", "Descrição", "Tipo" and so on), so
            ' renaming one breaks the copy into the caller.
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, True, "id", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Tipo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Dias", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Desconto%", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Dia Depósito", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "id Banco", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Banco", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Plano1", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Plano2", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Plano3", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRecebimento, grdControlRecebimento, False, "Plano4", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' At this point no data is bound yet, so the fit uses headers only;
            ' CarregaInformacaoGrid fits again once rows exist.
            grdViewRecebimento.BestFitColumns()

        Catch ex As Exception
            ' Logs both the legacy Err values and the exception object; the form stays open with
            ' whatever columns were created.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaInformacaoGrid()

        Try

            ' The shared Idloja is copied before loading so the data class works with the current
            ' store id.
            FormaPagamento.IdLojaCadastro = Idloja
            grdControlRecebimento.DataSource = FormaPagamento.CarregaInformacaoGrid
            grdViewRecebimento.BestFitColumns()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Sub CarregaInformacaoFormularioSolicitado()
        Try

            ' Empty grid: nothing is copied, the dialog stays open and the result fields remain
            ' "".
            If grdViewRecebimento.RowCount <= 0 Then
                Exit Sub
            End If

            Dim linha As DataRow

            ' GetFocusedDataRow returns Nothing when the focused grid row has no DataRow behind
            ' it, such as a group row; the check below then exits without closing.
            linha = grdViewRecebimento.GetFocusedDataRow

            If IsNothing(linha) Then
                Exit Sub
            End If

            ' The result fields are filled before the Select Case, so they hold the choice
            ' whichever caller is targeted, including none.
            descricaoForma = linha("Descrição").ToString
            tipoForma = linha("Tipo").ToString

            ' A value matching no case copies nothing into any form but still closes the dialog,
            ' leaving only descricaoForma and tipoForma as output.
            Select Case FormularioSolicitadoPadrao

                Case "ORCAMENTO LANCAMENTO CONTAS"

                    ' These assignments target the forms' default instances, so a caller opened as
                    ' a separate New instance does not see them.
                    frm_orcamento_receita_despesa.txtFormaPagamento.Text = linha("Descrição").ToString
                    frm_orcamento_receita_despesa.lblEspecie.Text = linha("Tipo").ToString

                Case "FINANCEIRO CONCILIACAO FATURAMENTO"

                    ' Both conciliation callers receive only the row's id, while the other callers
                    ' receive display text.
                    frm_financeiro_faturamento.IdFormaRecebimento = linha("id").ToString

                Case "FINANCEIRO LANCAMENTO CONTAS BAIXA"
                    frm_financeiro_contas_baixa.txtFormaPagamento.Text = linha("Descrição").ToString
                    frm_financeiro_contas_baixa.lblEspecie.Text = linha("Tipo").ToString

                Case "FINANCEIRO CONCILIACAO LANCAMENTO CONTAS"
                    frm_financeiro_concilia_caixa.IdFormaRecebimento = linha("id").ToString

                Case "FINANCEIRO LANCAMENTO CONTAS"

                    ' For a row with Dias 30 and Desconto% 2, the text boxes receive "30" and "2"
                    ' as plain text, and the bank id and name are copied alongside.
                    frm_financeiro_contas.txtFormaPagamento.Text = linha("Descrição").ToString
                    frm_financeiro_contas.lblTipoFormaPagamento.Text = linha("Tipo").ToString
                    frm_financeiro_contas.txtDiasRecebimento.Text = linha("Dias").ToString
                    frm_financeiro_contas.txtDescontoPorcentagem.Text = linha("Desconto%").ToString
                    frm_financeiro_contas.txtCodigoBanco.Text = linha("id Banco").ToString
                    frm_financeiro_contas.lblDescricaoBanco.Text = linha("Banco").ToString

            End Select

            ' Reached only after the copy succeeds; an exception above skips it and the dialog
            ' stays open.
            Voltar()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_selecao_formas_recebimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Escape closes without selecting; F5 selects the focused row exactly like the Select
        ' button.
        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If

        If e.KeyCode = Keys.F5 Then
            CarregaInformacaoFormularioSolicitado()
        End If

    End Sub

    Private Sub frm_selecao_formas_recebimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        descricaoForma = ""
        tipoForma = ""
        ' Columns must exist before the DataSource is bound in CarregaInformacaoGrid.
        CriaEstruturaGrid()
        CarregaInformacaoGrid()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnSelecionar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSelecionar.ItemClick
        CarregaInformacaoFormularioSolicitado()
    End Sub

    Private Sub grdControlRecebimento_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRecebimento.DoubleClick
        CarregaInformacaoFormularioSolicitado()
    End Sub

    Private Sub grdControlRecebimento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRecebimento.KeyDown

        ' Enter inside the grid selects the focused row, the same path as a double-click.
        If e.KeyCode = Keys.Enter Then
            CarregaInformacaoFormularioSolicitado()
        End If

    End Sub
End Class
