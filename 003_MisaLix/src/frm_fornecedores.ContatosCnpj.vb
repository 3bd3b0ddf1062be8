' Maintains a supplier record and its contacts on the supplier form. Supplier data flows from the
' shared cadastroFornecedor object into the editors, and contact rows flow from cadastroContato
' into a grid that is built once with fixed column names. Both objects keep state between calls,
' so their identifying properties (CodigoFornecedor, IdSetorCadastro, Setor, IdLojaCadastro) must
' be set before their load or restore methods run. ConsultaUtilizacaoCodigoCNPJ checks
' gw_fornecedores for a duplicate CNPJ or an existing code before saving. It signals refusal only
' by setting GravacaoOK to False and leaving early, and never sets it to True itself. Most methods
' catch errors and pass Err.Number and Err.Description to GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient


Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Restores a deleted supplier chosen in the history grid. Nothing happens when the grid is
    ''' empty, nothing is focused, or the focused row lacks a code or name. After confirmation, the
    ''' same code is assigned to both cadastroFornecedor and cadastroContato before each
    ''' VoltaExcluido call, so the supplier and its contacts are restored together.
    ''' </summary>
    Private Sub VoltaExcluido()
        Try
            If grdViewHistorico.RowCount > 0 Then
                Dim row As DataRow
                row = grdViewHistorico.GetFocusedDataRow()
                If IsNothing(row) = False Then
                    ' A DBNull cell turns into an empty string through ToString, so a row with a
                    ' null code or name is skipped here rather than raising an error.
                    If row.Item("Código").ToString() <> "" And row.Item("Razão").ToString() <> "" Then
                        If MsgBox("Você confirma voltar o Fornecedor : '" & row.Item("Razão").ToString & "' excluido ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                            ' The generic restore for the stored record runs first. The
                            ' object-level restores follow only after their identifiers and the
                            ' Fornecedores sector are set on the lines below, and Novo runs last.
                            FornecedoresVoltaExcluir(row.Item("Código").ToString, "Cadastro Fornecedores")
                            cadastroFornecedor.CodigoFornecedor = row.Item("Código").ToString
                            cadastroContato.IdSetorCadastro = row.Item("Código").ToString
                            cadastroContato.Setor = SetorCadastroContatos.Fornecedores
                            cadastroFornecedor.VoltaExcluido()
                            cadastroContato.VoltaExcluido()
                            Novo()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub BotaoExcluirFornecedor()
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the contacts grid for one supplier. DataSource is cleared first so the grid drops
    ''' the previous supplier's rows. Store, sector and supplier id must be on cadastroContato
    ''' before CarregaInformacoesContato(True) builds the table.
    ''' </summary>
    Private Sub CarregaInformacoesGridContato(codigoFornecedor As Double, descricaoSetor As String)
        Try
            grdControlContatosFornecedores.DataSource = Nothing
            cadastroContato.IdLojaCadastro = idloja
            cadastroContato.Setor = SetorCadastroContatos.Fornecedores
            cadastroContato.IdSetorCadastro = codigoFornecedor
            grdControlContatosFornecedores.DataSource = cadastroContato.CarregaInformacoesContato(True)
            ' Columns are best-fitted first and auto width is then switched off, so the fitted
            ' widths stay as they are instead of being stretched to the view's width.
            grdViewContatosFornecedores.BestFitColumns()
            grdViewContatosFornecedores.OptionsView.ColumnAutoWidth = False
            grdViewContatosFornecedores.OptionsView.ShowAutoFilterRow = True
            grdViewContatosFornecedores.OptionsView.RowAutoHeight = True
            grdViewContatosFornecedores.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the contact grid's columns. Columns.Clear runs first so that calling this again does
    ''' not add duplicates. The field names given here must match the table from
    ''' CarregaInformacoesContato and the names read back in CarregainformacoesContato.
    ''' </summary>
    Private Sub CriaEstruturaGridContatosFornecedores()
        Try
            grdViewContatosFornecedores.Columns.Clear()

            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "id", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim edTextoComEnter As New RepositoryItemMemoEdit
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Cargo Empresa", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Ddd", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Telefone", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Ramal", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Email", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim edTextoComEnter2 As New RepositoryItemMemoEdit
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Rede Social", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim edTextoComEnter3 As New RepositoryItemMemoEdit
            ' Excluir is the only column created with FormatType.Custom and a True flag in the
            ' next argument. Its cell editor is then replaced by the button editor built below.
            CriaColunaGridGeral(grdViewContatosFornecedores, grdControlContatosFornecedores, False, "Excluir", FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The first button of a new RepositoryItemButtonEdit is restyled. Disabling the text
            ' editor means a click in the cell can only fire ButtonClick, which is routed to
            ' btnExcluirContato_ButtonClick.
            Dim btnExcluir As New RepositoryItemButtonEdit
            btnExcluir.Buttons(0).Kind = ButtonPredefines.Right
            btnExcluir.TextEditStyle = TextEditStyles.DisableTextEditor

            AddHandler btnExcluir.ButtonClick, AddressOf btnExcluirContato_ButtonClick

            grdViewContatosFornecedores.Columns("Excluir").ColumnEdit = btnExcluir
            ' VisibleIndex 0 moves the delete button to the leftmost position, even though its
            ' column was added last.
            grdViewContatosFornecedores.Columns("Excluir").VisibleIndex = 0

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one supplier by code and copies each property into its editor. CodigoFornecedor has to
    ''' be set before CarregaInformacoesFornecedores. Writing the loaded code back into txtCodigo
    ''' makes that field numeric, so a later ConsultaUtilizacaoCodigoCNPJ treats the form as editing
    ''' an existing supplier.
    ''' </summary>
    Public Sub CarregaInformacoesFornecedores(codigoFornecedores As Double)
        Try
            cadastroFornecedor.CodigoFornecedor = codigoFornecedores
            cadastroFornecedor.CarregaInformacoesFornecedores()
            txtCodigoBanco.Text = cadastroFornecedor.CodigoBanco
            lblNomeBanco.Text = cadastroFornecedor.NomeBanco
            txtCodigo.Text = cadastroFornecedor.CodigoFornecedor
            cboTipo.Text = cadastroFornecedor.Tipo
            txtNome.Text = cadastroFornecedor.Nome
            txtSobreNomeRazaoSocial.Text = cadastroFornecedor.RazaoSocial
            txtDDD.Text = cadastroFornecedor.DDD
            txtTelefone.Text = cadastroFornecedor.Telefone
            cboRamoAtividade.Text = cadastroFornecedor.RamoAtividade
            txtSite.Text = cadastroFornecedor.Site
            txtEmail.Text = cadastroFornecedor.Email
            chkDesabilitado.Checked = cadastroFornecedor.Desabilitado
            txtCEP.Text = cadastroFornecedor.CEP
            txtEndereco.Text = cadastroFornecedor.Endereco
            txtNumero.Text = cadastroFornecedor.Numero
            txtComplemento.Text = cadastroFornecedor.Complemento
            txtReferencia.Text = cadastroFornecedor.Referencia
            txtBairro.Text = cadastroFornecedor.Bairro
            txtCidade.Text = cadastroFornecedor.Cidade
            cboEstado.Text = cadastroFornecedor.Estado
            txtCodigoMunicipio.Text = cadastroFornecedor.CodigoMunicipio
            txtObservacao.Text = cadastroFornecedor.Observacao
            txtCPFCNPJ.Text = cadastroFornecedor.CnpjCpf
            ' Maps IndicadorIE "1", "2" and "9" to combo indexes 0, 1 and 2. Any other value
            ' leaves cboIndicadorIE at its current index, which may still hold the previously
            ' shown supplier's choice.
            Select Case cadastroFornecedor.IndicadorIE
                Case "1"
                    cboIndicadorIE.SelectedIndex = 0
                Case "2"
                    cboIndicadorIE.SelectedIndex = 1
                Case "9"
                    cboIndicadorIE.SelectedIndex = 2
            End Select
            txtInscricaoEstadual.Text = cadastroFornecedor.InscricaoEstadual
            txtInscricaoMunicipal.Text = cadastroFornecedor.InscricaoMunicipal
            txtInscricaoEstadualSubsTributaria.Text = cadastroFornecedor.InscricaoEstadualSubsTributaria
            txtDataAbertura.Text = cadastroFornecedor.DataAbertura
            txtAtividadeEconomicaPrincipal.Text = cadastroFornecedor.AtividadeEconomicaPrincipal
            txtCodigoAtividadeSecundaria.Text = cadastroFornecedor.CodigoAtividadeSecundaria
            txtCodigoNaturezaJuridica.Text = cadastroFornecedor.CodigoNaturezaJuridica
            txtefr.Text = cadastroFornecedor.efr
            txtSituacaoCadastral.Text = cadastroFornecedor.SituacaoCadastral
            txtDataSituacaoCadastral.Text = cadastroFornecedor.DataSituacaoCadastral
            txtMotivoSituacaoCadastral.Text = cadastroFornecedor.MotivoSituacaoCadastral
            txtDataSituacaoEspecial.Text = cadastroFornecedor.DataSituacaoEspecial
            txtSituacaoEspecial.Text = cadastroFornecedor.SituacaoEspecial
            txtPlano1Despesas.Text = cadastroFornecedor.Plano1Despesas
            txtPlano2Despesas.Text = cadastroFornecedor.Plano2Despesas
            txtPlano3Despesas.Text = cadastroFornecedor.Plano3Despesas
            txtPlano4Despesas.Text = cadastroFornecedor.Plano4Despesas
            txtPlano1Receitas.Text = cadastroFornecedor.Plano1Receitas
            txtPlano2Receitas.Text = cadastroFornecedor.Plano2Receitas
            txtPlano3Receitas.Text = cadastroFornecedor.Plano3Receitas
            txtPlano4Receitas.Text = cadastroFornecedor.Plano4Receitas
            txtDiasPagamento.Text = cadastroFornecedor.DiasPagamento
            txtPrazoEntrega.Text = cadastroFornecedor.PrazoEntrega
            txtValorMinimoEntrega.Text = cadastroFornecedor.ValorMinimoEntrega
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form, asking first when data has been typed. Because And binds tighter than Or,
    ''' the trailing And-group only holds when every field is filled, a case the Or terms already
    ''' cover. In practice, one non-empty field or a selected contact type is enough to trigger the
    ''' prompt.
    ''' </summary>
    Private Sub Voltar()
        Try
            If txtNome.Text <> "" Or txtSobreNomeRazaoSocial.Text <> "" Or txtCEP.Text <> "" Or txtCPFCNPJ.Text <> "" _
            Or txtNomeContato.Text <> "" Or cboTipoContato.SelectedIndex >= 0 Or txtNome.Text <> "" And txtSobreNomeRazaoSocial.Text <> "" And txtCEP.Text <> "" And txtCPFCNPJ.Text <> "" _
            And txtNomeContato.Text <> "" And cboTipoContato.SelectedIndex >= 0 Then
                If MsgBox("Deseja realmente fechar o formulário de Fornecedor ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The global FormConsultaCnpj marker is set only while the modal CNPJ lookup dialog is open
    ''' and is cleared as soon as ShowDialog returns.
    ''' </summary>
    Private Sub consultaCNPJ()
        Try
            FormConsultaCnpj = "FORNECEDORES"
            frm_consulta_cnpj.ShowDialog()
            FormConsultaCnpj = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Expands every master row of the given view. BeginUpdate and EndUpdate wrap the loop so the
    ''' view repaints once, and Finally guarantees EndUpdate even if an expansion throws. Loop
    ''' indexes 0 to DataRowCount-1 are used as data row handles; with zero rows the loop does not
    ''' run. There is no Catch, so errors reach the caller.
    ''' </summary>
    Public Sub ExpandirTodasLinhas(View As DevExpress.XtraGrid.Views.Grid.GridView)
        View.BeginUpdate()
        Try
            Dim CountRow As Integer = View.DataRowCount
            For i As Integer = 0 To CountRow - 1
                Call View.SetMasterRowExpanded(i, True)
            Next i
        Finally
            View.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Checks for duplicates before saving, choosing a path by which fields are numeric. With a
    ''' numeric CNPJ and a blank code (a new supplier), any non-deleted supplier in the same store
    ''' with that CNPJ is offered for loading. With a numeric CNPJ and a numeric code (editing),
    ''' only other codes are searched; for example, code 15 being edited while code 20 holds the
    ''' same CNPJ is blocked. Without a numeric CNPJ, only the code's existence is checked.
    ''' VindodoContato True skips the confirmation prompts but not the duplicate checks.
    ''' </summary>
    Private Sub ConsultaUtilizacaoCodigoCNPJ(VindodoContato As Boolean)
        Try
            Dim dtFornecedores As New DataTable
            If IsNumeric(txtCPFCNPJ.Text) = True Then
                If IsNumeric(txtCodigo.Text) = False Then
                    ' Store id and CNPJ pass through MySqlHelper.EscapeString before being placed
                    ' inside quoted SQL literals.
                    dtFornecedores = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(idloja) & "' AND cnpj = '" & MySqlHelper.EscapeString(txtCPFCNPJ.Text) & "'")
                    If dtFornecedores.Rows.Count > 0 Then
                        If MsgBox("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & dtFornecedores.Rows(0).Item("Razao") & ", deseja carregar as informações ?", vbYesNo + vbQuestion + vbDefaultButton2) = vbYes Then
                            ' The codigo cell is passed to a Double parameter, relying on implicit
                            ' conversion. Loading fills txtCodigo, so the next check follows the
                            ' editing path.
                            CarregaInformacoesFornecedores(dtFornecedores.Rows(0).Item("codigo"))
                            txtNome.Focus()
                        Else
                            txtCPFCNPJ.Text = ""
                            txtCPFCNPJ.Focus()
                            GravacaoOK = False
                            Exit Sub
                        End If
                    End If
                Else
                    ' codigo <> current code excludes the supplier being edited, so keeping its
                    ' own CNPJ is not reported as a duplicate.
                    dtFornecedores = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(idloja) & "' AND codigo <> '" & MySqlHelper.EscapeString(txtCodigo.Text) & "' and cnpj = '" & MySqlHelper.EscapeString(txtCPFCNPJ.Text) & "'")
                    If dtFornecedores.Rows.Count = 0 Then
                        If VindodoContato = False Then
                            If MsgBox("Alterar o Cadastro desse fornecedor ?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbNo Then
                                txtCPFCNPJ.Focus()
                                GravacaoOK = False
                                Exit Sub
                            End If
                        End If
                    Else
                        MsgBox("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & dtFornecedores.Rows(0).Item("Razao") & "", vbInformation, "Gw")
                        txtCPFCNPJ.Text = ""
                        txtCPFCNPJ.Focus()
                        GravacaoOK = False
                        Exit Sub
                    End If
                End If
            Else
                If IsNumeric(txtCodigo.Text) = True Then
                    ' Without a usable CNPJ, this lookup only decides whether to ask about
                    ' updating an existing record; no uniqueness check runs.
                    dtFornecedores = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(idloja) & "' AND codigo = '" & MySqlHelper.EscapeString(txtCodigo.Text) & "'")
                    If dtFornecedores.Rows.Count <> 0 Then
                        If VindodoContato = False Then
                            If MsgBox("Alterar o Cadastro desse fornecedor ?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbNo Then
                                txtCPFCNPJ.Focus()
                                GravacaoOK = False
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
            dtFornecedores = Nothing
        Catch ex As Exception
            ' Only an exception whose message equals this one fixed duplicate-supplier text is
            ' shown to the user and clears the CNPJ. Every other exception is only logged.
            If ex.Message = "Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: CARREFOUR COMERCIO E INDUSTRIA LTDA." Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                txtCPFCNPJ.Text = ""
                txtCPFCNPJ.Focus()
                GravacaoOK = False
            Else
                GravaErroGeral(Err.Number, Err.Description, Nothing)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Print options are set so printed or exported output includes all detail views and groups.
    ''' Then every master row is expanded on screen.
    ''' </summary>
    Private Sub ExpandirGridFornecedor()
        Try
            grdViewFornecedores.OptionsPrint.ExpandAllDetails = True
            grdViewFornecedores.OptionsPrint.ExpandAllGroups = True
            ExpandirTodasLinhas(grdViewFornecedores)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Turns off detail expansion for printing and collapses all on-screen details.
    ''' ExpandAllGroups, set in ExpandirGridFornecedor, is left as it was.
    ''' </summary>
    Private Sub ContrairGridFornecedor()
        Try
            grdViewFornecedores.OptionsPrint.ExpandAllDetails = False
            grdViewFornecedores.CollapseAllDetails()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused contact row into the contact editors, including its id in txtIdContato.
    ''' The auto filter row is enabled on this grid, and when focus sits on it or on another
    ''' non-data row, GetFocusedDataRow returns Nothing and the editors are left unchanged.
    ''' </summary>
    Private Sub CarregainformacoesContato()
        Try
            If grdViewContatosFornecedores.RowCount > 0 Then
                Dim row As DataRow
                row = grdViewContatosFornecedores.GetFocusedDataRow()
                If IsNothing(row) = False Then
                    txtIdContato.Text = row.Item("id").ToString()
                    txtNomeContato.Text = row.Item("Nome").ToString()
                    cboTipoContato.Text = row.Item("Cargo Empresa").ToString()
                    txtDDContato.Text = row.Item("Ddd").ToString()
                    txtTelefoneContato.Text = row.Item("Telefone").ToString()
                    txtRamalContato.Text = row.Item("Ramal").ToString()
                    txtEmailContato.Text = row.Item("Email").ToString()
                    txtRedeSocialContato.Text = row.Item("Rede Social").ToString()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the contact-type dialog only for operators with the cadastro_tipo_contato permission.
    ''' The combo is reloaded after the modal dialog closes so newly added types appear. Denied
    ''' users get a message and no dialog.
    ''' </summary>
    Private Sub TipoContatoFornecedor()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_contato") = True Then
                FormCadastraEtiqueta = "FORM_TIPO_CONTATO"
                frm_tipo_contato.ShowDialog()
                CarregaTipoContatoCombo(cboTipoContato)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same permission, marker, modal dialog and combo-reload order as
    ''' TipoContatoFornecedor, but uses the cadastro_setor_contato permission and the sector dialog
    ''' and refreshes cboSetor.
    ''' </summary>
    Private Sub SetorContato()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_setor_contato") = True Then
                FormCadastraEtiqueta = "FORM_SETOR_CONTATO"
                frm_setores_contato.ShowDialog()
                CarregaSetorCombo(cboSetor)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
