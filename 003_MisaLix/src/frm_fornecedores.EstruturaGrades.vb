' Resets the supplier form's editors, fills its combo boxes and builds the column layouts of the
' supplier list grid and the change history grid. LimparCampos returns every input to an empty or
' default state and calls LimparContato for the contact entry fields. CarregaCombos sets the store
' id on cadastroFornecedor before any of its loaders run. The two grid routines clear the existing
' columns and then add each one through CriaColunaGridGeral, so they can be run again without
' duplicating columns. Every routine catches any exception and hands Err.Number and
' Err.Description to GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears the form in groups of identification, address, tax registration, contacts, accounting
    ''' plans, delivery terms and search. The steps run in order inside one Try, so an exception on
    ''' any assignment leaves every later field uncleared.
    ''' </summary>
    Private Sub LimparCampos()
        Try
            txtCodigo.Text = ""
            cboTipo.SelectedIndex = 0
            txtNome.Text = ""
            txtSobreNomeRazaoSocial.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            cboRamoAtividade.SelectedIndex = 0
            txtSite.Text = ""
            txtEmail.Text = ""
            chkDesabilitado.Checked = False

            txtCEP.Text = ""
            txtEndereco.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            txtReferencia.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            cboEstado.SelectedIndex = 0
            txtCodigoMunicipio.Text = ""
            txtObservacao.Text = ""

            txtCPFCNPJ.Text = ""
            cboIndicadorIE.SelectedIndex = 0
            ' Blanking Text right after selecting index 0 leaves the indicator combo showing no
            ' text instead of the first item's caption.
            cboIndicadorIE.Text = ""
            txtInscricaoEstadual.Text = ""
            txtInscricaoMunicipal.Text = ""
            txtInscricaoEstadualSubsTributaria.Text = ""
            txtDataAbertura.Text = ""
            txtAtividadeEconomicaPrincipal.Text = ""
            txtCodigoAtividadeSecundaria.Text = ""
            txtCodigoNaturezaJuridica.Text = ""
            txtefr.Text = ""
            txtDataSituacaoCadastral.Text = ""
            txtSituacaoCadastral.Text = ""
            txtMotivoSituacaoCadastral.Text = ""
            txtDataSituacaoEspecial.Text = ""
            txtSituacaoEspecial.Text = ""

            ' LimparContato clears the contact entry editors, and dropping the data source empties
            ' the contacts grid, so no rows from the previously shown supplier remain.
            LimparContato()
            grdControlContatosFornecedores.DataSource = Nothing

            txtPlano1Despesas.Text = ""
            txtPlano2Despesas.Text = ""
            txtPlano3Despesas.Text = ""
            txtPlano4Despesas.Text = ""
            txtPlano1Receitas.Text = ""
            txtPlano2Receitas.Text = ""
            txtPlano3Receitas.Text = ""
            txtPlano4Receitas.Text = ""

            ' These numeric fields reset to zero rather than empty. VB converts the Integer 0 and
            ' the Double 0.0 implicitly to the string "0", so all three boxes show "0".
            txtDiasPagamento.Text = 0
            txtPrazoEntrega.Text = 0
            txtValorMinimoEntrega.Text = 0.0

            ' Resetting the search option and search word means that clearing the form also
            ' discards the current search criteria.
            cboOpcao.SelectedIndex = 0
            txtPalavraPesquisa.Text = ""
        Catch ex As Exception
            ' The error is only recorded; the caller carries on with whatever fields were already
            ' cleared.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills each combo box through cadastroFornecedor and sets the initial selection of the fiscal
    ''' type and sector combos.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            ' The store id is assigned first so that it is already set on cadastroFornecedor when
            ' the loader calls below run.
            cadastroFornecedor.IdLojaCadastro = Idloja
            cadastroFornecedor.carregaTipoFiscal(cboTipo)
            ' Only the fiscal type combo is given a selection after loading; the other loaded
            ' combos keep whatever selection their loader leaves.
            cboTipo.SelectedIndex = 0

            cadastroFornecedor.carregaIndicadorIE(cboIndicadorIE)
            cadastroFornecedor.carregaRamo(cboRamoAtividade)
            cadastroFornecedor.carregaEstadoCombo(cboEstado)
            cadastroFornecedor.carregaOpcoesProcuraCadastroCombo(cboOpcao)
            cadastroFornecedor.CarregaTipoContatoCombo(cboTipoContato)
            ' cboSetor has no loader call here, so selecting index 0 depends on the items it
            ' already holds.
            cboSetor.SelectedIndex = 0
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the supplier list grid with eleven columns, from the code through to the delete
    ''' column.
    ''' </summary>
    Private Sub CriaEstruturaGridFornecedores()
        Try
            ' Removing the old columns first keeps repeated calls from adding a second copy of
            ' every column.
            grdViewFornecedores.Columns.Clear()

            ' Código is the only column in this grid that passes True as the third argument. It
            ' also differs from the text columns in several later flags, whose meaning is set by
            ' CriaColunaGridGeral.
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Tipo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Nome/Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Sobrenome/Razão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Ramo Atividade", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "DDD Tel.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Tel. Fixo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "E-mail", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Site da Empresa", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Desativado", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Excluir is the only column in either grid built with FormatType.Custom and True in
            ' the fourth argument.
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the history grid with six columns and attaches a memo editor to four of them.
    ''' </summary>
    Private Sub CriaEstruturaGridHistorico()
        Try
            grdViewHistorico.Columns.Clear()

            ' Unlike the supplier grid, Código here passes False in the third argument and the
            ' same trailing flags as the text columns.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Each memo editor is attached by looking the column up by the name just passed to
            ' CriaColunaGridGeral. The lookup must follow the column's creation and use exactly
            ' the same name, or the assignment fails and the catch skips every remaining column.
            Dim meNomeUnidade2 As New RepositoryItemMemoEdit
            ' The memo editor lets the cell hold multi-line text.
            grdViewHistorico.Columns("Fantasia").ColumnEdit = meNomeUnidade2

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Razão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Dim meNomeUnidade21 As New RepositoryItemMemoEdit
            grdViewHistorico.Columns("Razão").ColumnEdit = meNomeUnidade21

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Dim meNomeUnidade1 As New RepositoryItemMemoEdit
            ' The date column also gets a memo editor, so its value is shown through a text editor
            ' rather than a date editor.
            grdViewHistorico.Columns("Data Atualização").ColumnEdit = meNomeUnidade1

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Dim meNomeUnidade22 As New RepositoryItemMemoEdit
            grdViewHistorico.Columns("Operador").ColumnEdit = meNomeUnidade22

            ' CNPJ is added last and keeps the default editor, with no memo editor attached.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "CNPJ", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
