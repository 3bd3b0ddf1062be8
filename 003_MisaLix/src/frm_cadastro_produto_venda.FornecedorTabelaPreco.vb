' Implements several tabs of the product registration form: check-box business rules, combo
' subgroups, revenue and expense cost centres, supplier references, price tables, scale export and
' sale/purchase units. Most actions follow one path: validate the tab's controls, copy values onto
' the shared Produto, Fornecedor or TabelaPreco object, call its method, then reload the tab's
' grid. Save actions go through GravarProduto(False), and the grid or list is reloaded only when
' that call returns True. Dialogs learn who opened them from shared variables such as
' FormChamadaPlanoConta and FormConsultaPadrao, which must be set before ShowDialog. Each method
' catches its own exceptions and passes them to GravaErroGeral.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.Localization.Data
Imports DevExpress.XtraPivotGrid
Imports NTwain.Values
Imports DevExpress.Utils.Menu
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TABULAÇÃO REGRA DE NEGÓCIO"
    ''' <summary>
    ''' Any split-pizza size option forces the main pizza option on and then applies the pizza
    ''' rules, so a half, third or quarter option cannot stay checked while the product is not a
    ''' pizza.
    ''' </summary>
    Private Sub RegraNegocioOpcaoTamanho()
        Try
            ' Or evaluates all three operands; any one checked box is enough to enter.
            If chkPizzaMeio.Checked = True Or chkPizzaTerco.Checked = True Or chkPizzaQuarto.Checked = True Then
                chkPizza.Checked = True
                RegraNegocioChkPizza()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub RegraNegocioCombo()
        Try
            ' A combo product excludes every pizza, crust, border and assembly option, so all of
            ' them are cleared together. Unchecking combo restores nothing.
            If chkCombo.Checked = True Then
                chkMontagem.Checked = False
                chkPizza.Checked = False
                chkPizzaMeio.Checked = False
                chkPizzaTerco.Checked = False
                chkPizzaQuarto.Checked = False
                chkFina.Checked = False
                chkMedia.Checked = False
                chkGrossa.Checked = False
                chkBorda.Checked = False
                chkMontado.Checked = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "TABULAÇÃO TABELA COMBO"
    ''' <summary>
    ''' SubGrupoPrincipal selects which combo list is saved: True validates the principal subgroup
    ''' and its item quantity, False validates an optional subgroup under the principal shown in
    ''' txtSubGrupoPrincipal. Any failed check shows a message, focuses the offending control and
    ''' leaves without saving.
    ''' </summary>
    Private Sub GravaCombo(ByVal SubGrupoPrincipal As Boolean)
        Try
            Select Case SubGrupoPrincipal
                Case True

                    If cmbComboSubGrupoPrincipal.Text = "" Then
                        MsgBox("Necessário informar o subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        cmbComboSubGrupoPrincipal.Focus() : Exit Sub
                    End If
                    ' IsNumeric runs before CDbl so text such as "abc" is rejected with a message
                    ' instead of raising a conversion error.
                    If IsNumeric(txtComboQtd.Text) = False Then
                        MsgBox("Necessário informar a quantidade de itens no subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtComboQtd.Focus() : Exit Sub
                    End If
                    ' The quantity must be strictly positive: "0" or "-1" is rejected, while "2"
                    ' passes.
                    If CDbl(txtComboQtd.Text) <= 0 Then
                        MsgBox("Necessário informar a quantidade de itens no subgrupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtComboQtd.Focus() : Exit Sub
                    End If
                Case False
                    ' txtSubGrupoPrincipal is filled from the focused row of the principal grid by
                    ' PreecheSubGrupoPrincipalCampoTexto, so a principal row must be chosen before
                    ' an optional subgroup can be saved.
                    If txtSubGrupoPrincipal.Text = "" Then
                        MsgBox("Necessário informar o subgrupo principal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtSubGrupoPrincipal.Focus() : Exit Sub
                    End If
                    If cmbComboSubGrupoOpcional.Text = "" Then
                        MsgBox("Necessário informar o subgrupo opcional,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        cmbComboSubGrupoOpcional.Focus() : Exit Sub
                    End If
            End Select
            ' Only after a successful save is the matching list reloaded and its input cleared, so
            ' a failed save keeps the user's entry on screen.
            If GravarProduto(False) = True Then
                Select Case SubGrupoPrincipal
                    Case True
                        CarregaListaComboSubGrupoPrincipal(True)
                        cmbComboSubGrupoPrincipal.Text = "" : cmbComboSubGrupoPrincipal.Focus()
                    Case False
                        CarregaListaComboSubGrupoPrincipal(False)
                        cmbComboSubGrupoOpcional.Text = "" : cmbComboSubGrupoOpcional.Focus()
                End Select

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the SubGrupo column of the focused principal row into txtSubGrupoPrincipal; that text
    ''' box is the key used later when saving or deleting optional subgroups.
    ''' </summary>
    Private Sub PreecheSubGrupoPrincipalCampoTexto()
        Try
            If grdViewComboSubGrupoPrincipal.RowCount > 0 Then
                Dim _Row As DataRow
                ' GetFocusedDataRow can return Nothing when no data row has focus, hence the check
                ' that follows.
                _Row = grdViewComboSubGrupoPrincipal.GetFocusedDataRow
                If IsNothing(_Row) = False Then
                    txtSubGrupoPrincipal.Text = _Row("SubGrupo").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes either a principal subgroup (True) or an optional one (False), after a Yes/No prompt
    ''' whose default button is No.
    ''' </summary>
    Private Sub ExcluirComboSubgrupoPrincipal(ByVal SubGrupoPrincipal As Boolean)
        Try
            Select Case SubGrupoPrincipal
                Case True
                    If grdViewComboSubGrupoPrincipal.RowCount > 0 Then
                        Dim _Row As DataRow
                        _Row = grdViewComboSubGrupoPrincipal.GetFocusedDataRow
                        If IsNothing(_Row) = False Then
                            If MsgBox("Você confirma a exclusão deste subgrupo: " + _Row("SubGrupo").ToString, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                                Produto.CodigoProduto = txtCodigo.Text
                                Produto.IdLojaCadastro = mdllicenca.Idloja
                                Produto.ComboSubGrupoPrincipal = _Row("SubGrupo").ToString
                                ' ExcluirCombo(True) receives only the product, store and
                                ' principal subgroup name.
                                If Produto.ExcluirCombo(True) = True Then
                                    txtSubGrupoPrincipal.Text = ""
                                    CarregaListaComboSubGrupoPrincipal(True)
                                    ' After a principal subgroup is removed, its text box is
                                    ' cleared and the optional grid is emptied, so the optional
                                    ' grid does not show rows under a principal that is gone.
                                    grdControlComboSubGrupoOpcional.DataSource = Nothing
                                End If
                            End If
                        End If
                    End If
                Case False
                    If grdViewComboSubgrupoOpcional.RowCount > 0 Then
                        Dim _Row As DataRow
                        _Row = grdViewComboSubgrupoOpcional.GetFocusedDataRow
                        If IsNothing(_Row) = False Then
                            If MsgBox("Você confirma a exclusão deste subgrupo: " + _Row("SubGrupo").ToString, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                                Produto.CodigoProduto = txtCodigo.Text
                                Produto.IdLojaCadastro = mdllicenca.Idloja
                                ' An optional subgroup is identified by the principal in the text
                                ' box plus the optional name from the focused row, so both must be
                                ' set before ExcluirCombo(False).
                                Produto.ComboSubGrupoPrincipal = txtSubGrupoPrincipal.Text
                                Produto.ComboSubGrupoOpcional = _Row("SubGrupo").ToString
                                If Produto.ExcluirCombo(False) = True Then CarregaListaComboSubGrupoPrincipal(False)
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "TABULAÇÃO CENTRO DE CUSTO RECEITA E DESPESA"
    ''' <summary>
    ''' The plan-of-accounts dialog reads FormChamadaPlanoConta and FormSelecionaPlanoConta, so both
    ''' are set before ShowDialog. Receita True chooses the revenue plan, False the expense plan.
    ''' </summary>
    Private Sub AbreFormPlanoConta(ByVal Receita As Boolean)
        Try
            FormChamadaPlanoConta = ""
            If Receita = True Then
                FormChamadaPlanoConta = "gw_planoreceita"
                FormSelecionaPlanoConta = "CADASTRO PRODUTO CENTRO CUSTO RECEITA"
            Else
                FormChamadaPlanoConta = "gw_planodespesa"
                FormSelecionaPlanoConta = "CADASTRO PRODUTO CENTRO CUSTO DESPESA"
            End If
            frm_seleciona_plano_conta.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears all four account-level boxes of either the revenue or the expense cost centre, then
    ''' returns focus to the first level for new input.
    ''' </summary>
    Private Sub LimpaCentroCusto(ByVal Receita As Boolean)
        Try
            Select Case Receita
                Case True
                    txtReceitaPlano1.Text = ""
                    txtReceitaPlano2.Text = ""
                    txtReceitaPlano3.Text = ""
                    txtReceitaPlano4.Text = ""
                    txtReceitaPlano1.Focus()
                Case False
                    txtDespesasPlano1.Text = ""
                    txtDespesasPlano2.Text = ""
                    txtDespesasPlano3.Text = ""
                    txtDespesasPlano4.Text = ""
                    txtDespesasPlano1.Focus()
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region
#Region "REFERENCIA FORNECEDOR"
    ''' <summary>
    ''' Looks up the supplier by CNPJ/CPF and shows its company name.
    ''' </summary>
    Private Sub ConsultaFornecedor()
        Try
            ' Text that is not numeric, for example text containing a slash, returns without a
            ' message. Numeric text that fails ValidacaoCPFCNPJ clears both fields and warns.
            If IsNumeric(txtCnpjFornecedor.Text) = False Then Exit Sub
            If ValidacaoCPFCNPJ(txtCnpjFornecedor.Text) = True Then
                Fornecedor.IdLojaCadastro = mdllicenca.Idloja
                Fornecedor.CnpjCpf = txtCnpjFornecedor.Text
                Fornecedor.ConsultaFornecedor()
                ' RazaoSocial is read after ConsultaFornecedor has run for this store and
                ' document.
                txtRazaoSocial.Text = Fornecedor.RazaoSocial
            Else
                MsgBox("Dados informados inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCnpjFornecedor.Text = ""
                txtRazaoSocial.Text = ""
                txtCnpjFornecedor.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Saves a supplier reference for the product. The document must be numeric and valid, a
    ''' company name must have been found, the factor must be a number above zero, and the reference
    ''' code must not be blank after trimming.
    ''' </summary>
    Private Sub GravarReferenciaFornecedor()
        Try
            If IsNumeric(txtCnpjFornecedor.Text) = False Then Exit Sub
            If ValidacaoCPFCNPJ(txtCnpjFornecedor.Text) = False Then
                MsgBox("Cnpj / Cpf informado inválido!", MsgBoxStyle.Critical, "Gw")
                txtCnpjFornecedor.Focus() : Exit Sub
            End If
            If txtRazaoSocial.Text = "" Then
                MsgBox("Necessário informar o fornecedor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCnpjFornecedor.Focus() : Exit Sub
            End If
            If IsNumeric(txtFatorFornecedor.Text) = False Then
                MsgBox("Necessário informar o fator do produto deste fornecedor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFatorFornecedor.Focus() : Exit Sub
            End If
            If CDbl(txtFatorFornecedor.Text) <= 0 Then
                MsgBox("Necessário informar o fator do produto deste fornecedor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFatorFornecedor.Focus() : Exit Sub
            End If
            ' Trimming both sides means a code of only spaces counts as empty.
            If RTrim(LTrim(txtCodigoReferenciaFornecedor.Text)) = "" Then
                MsgBox("Necessário informar o código de referência do fornecedor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' Assignments to Produto are in their own Try so a failure there, such as the factor
            ' text not converting, shows its message and stops before GravarProduto runs.
            Try
                Produto.IdLojaCadastro = mdllicenca.Idloja
                Produto.CnpjFornecedorReferencia = txtCnpjFornecedor.Text
                Produto.CodigoReferenciaFornecedor = txtCodigoReferenciaFornecedor.Text
                Produto.FatorReferenciaFornecedor = txtFatorFornecedor.Text
            Catch EX As Exception
                MsgBox(EX.Message, MsgBoxStyle.Critical, "Gw") : Exit Sub
            End Try
            ' On success the list is reloaded and all four inputs are cleared, so the next
            ' supplier can be typed from the CNPJ box.
            If GravarProduto(False) = True Then
                CarregaListaReferenciaFornecedor()
                txtCodigoReferenciaFornecedor.Text = ""
                txtRazaoSocial.Text = ""
                txtCnpjFornecedor.Text = ""
                txtFatorFornecedor.Text = ""
                txtCnpjFornecedor.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the product's supplier references for the current store and product code to the
    ''' supplier grid. BestFitColumns runs after binding so the column widths fit the new rows.
    ''' </summary>
    Private Sub CarregaListaReferenciaFornecedor()
        Try
            Produto.IdLojaCadastro = mdllicenca.Idloja
            Produto.CodigoProduto = txtCodigo.Text
            grdControlFornecedor.DataSource = Produto.CarregaListaReferenciaFornecedor
            grdViewFornecedor.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused supplier reference. The row's Cnpj and Código Referência columns, with
    ''' the product code, identify the record, so those column names must match the table returned
    ''' by CarregaListaReferenciaFornecedor.
    ''' </summary>
    Private Sub ExcluirReferenciaFornecedor()
        Try
            If grdViewFornecedor.RowCount > 0 Then
                Dim oRow As DataRow
                oRow = grdViewFornecedor.GetFocusedDataRow
                If IsNothing(oRow) = False Then
                    If MsgBox("Você deseja realmente excluir este código de referência: " + oRow("Código Referência").ToString, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                        Produto.IdLojaCadastro = mdllicenca.Idloja
                        Produto.CnpjFornecedorReferencia = oRow("Cnpj").ToString
                        Produto.CodigoReferenciaFornecedor = oRow("Código Referência").ToString
                        Produto.CodigoProduto = txtCodigo.Text
                        ' The grid is reloaded whatever ExcluirReferenciaFornecedor returns.
                        Produto.ExcluirReferenciaFornecedor()
                        CarregaListaReferenciaFornecedor()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The shared search dialog uses FormConsultaPadrao to know which caller it serves. If the CNPJ
    ''' box holds a number once the dialog closes, the supplier lookup runs to fill the company
    ''' name.
    ''' </summary>
    Private Sub AbreConsultaFornecedor()
        Try
            FormConsultaPadrao = "CADASTRO DE PRODUTO FORNECEDOR"
            Call frm_consulta_padrao.ShowDialog()
            If IsNumeric(txtCnpjFornecedor.Text) = True Then ConsultaFornecedor()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "TABELA DE PREÇO"
    ''' <summary>
    ''' Both the sales and the e-commerce price-table lists are filled for the current store. A
    ''' blank item is then added to each so the user can choose none.
    ''' </summary>
    Private Sub CarregaComboTabelaPreco()
        Try
            TabelaPreco.IdLojaCadastro = mdllicenca.Idloja
            TabelaPreco.CarregaComboTabelaPreco(cmbTabelaPreco)
            TabelaPreco.CarregaComboTabelaPreco(cmbTabelaEcommerce)
            cmbTabelaPreco.Properties.Items.Add("") : cmbTabelaEcommerce.Properties.Items.Add("")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub GravarTabelaPreco()
        Try
            ' The blank entry added in CarregaComboTabelaPreco means no table, so nothing is
            ' saved.
            If cmbTabelaPreco.Text = "" Then Exit Sub
            If GravarProduto(False) = True Then
                CarregaListaTabelaPrecoGrid()
                cmbTabelaPreco.Text = "" : cmbTabelaPreco.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the price tables linked to this product and store to the grid, then fits the columns.
    ''' </summary>
    Private Sub CarregaListaTabelaPrecoGrid()
        Try
            Produto.IdLojaCadastro = mdllicenca.Idloja
            Produto.CodigoProduto = txtCodigo.Text
            grdControlTabelaPreco.DataSource = Produto.CarregaListaTabelaPreco
            grdViewTabelaPreco.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the price table named in the focused row's Tabela column after confirmation, reloads
    ''' the grid and returns focus to the table list.
    ''' </summary>
    Private Sub ExcluirTabelaPreco()
        Try
            If grdViewTabelaPreco.RowCount > 0 Then
                Dim oRow As DataRow
                oRow = grdViewTabelaPreco.GetFocusedDataRow
                If IsNothing(oRow) = False Then
                    If MsgBox("Você confirma a exclusão desta tabela: " + oRow("Tabela").ToString, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                        Produto.IdLojaCadastro = mdllicenca.Idloja
                        Produto.CodigoProduto = txtCodigo.Text
                        Produto.TabelaPreco = oRow("Tabela").ToString
                        Produto.ExcluirTabelaPreco()
                        CarregaListaTabelaPrecoGrid() : cmbTabelaPreco.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region
#Region "DOCUMENTO DE PRODUTO"

    ''' <summary>
    ''' Only sets FormPadraoDocumentos to identify this form as the caller; the try block holds no
    ''' other step.
    ''' </summary>
    Private Sub AbreFormDocumento()
        Try
            FormPadraoDocumentos = "CADASTRO DE PRODUTOS"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "BALANÇA"
    ''' <summary>
    ''' Export has two gates: the store must have at least one product enabled for the scale, as
    ''' reported by VerificaProdutoHabilitadoBalanca, and the user must confirm with a prompt that
    ''' defaults to No.
    ''' </summary>
    Private Sub ExportarDadosBalanca()
        Try
            ' IdLojaCadastro is set on the same line before the check, so the check runs for the
            ' current store.
            Produto.IdLojaCadastro = mdllicenca.Idloja : If Produto.VerificaProdutoHabilitadoBalanca = True Then

                If MsgBox("Você confirma a exportação dos dados?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                    ' The success message appears only when ExportarDadosBalanca returns True; any
                    ' other result ends without a message.
                    If Produto.ExportarDadosBalanca = True Then
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If
                End If
            Else
                MsgBox("Não tem nenhum produto habilitado para exportação da balança,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The department, label and recipe fields are editable only while the scale option is checked,
    ''' and this is reapplied whenever the rule runs.
    ''' </summary>
    Private Sub RegraNegocioBalanca()
        Try
            txtCodigoDepartamento.Enabled = chkBalanca.Checked
            txtCodigoEtiqueta.Enabled = chkBalanca.Checked
            txtReceita.Enabled = chkBalanca.Checked
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Reapplies the scale rule and the check-box rules together; RegraNegocioCheckBox receives
    ''' False.
    ''' </summary>
    Private Sub RegraNegocioGeral()
        Try
            RegraNegocioBalanca()
            RegraNegocioCheckBox(False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the unit registration form so a unit can be added without leaving the product form,
    ''' then reloads the product's unit list.
    ''' </summary>
    Private Sub AdicionarUnidadeVendaCompra()

        Try
            ' The operator's profile must grant cadastro_unidade; otherwise the form is not
            ' opened.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_unidade") = True Then
                ' Opening is skipped when a frm_cadunidade is already open, so ShowDialog is never
                ' called on a form that is already shown.
                If Application.OpenForms().OfType(Of frm_cadunidade)().Any() = False Then
                    ' The control box is hidden only while the dialog is modal and restored
                    ' afterwards, because the same default instance may be opened elsewhere later.
                    frm_cadunidade.ControlBox = False
                    frm_cadunidade.ShowDialog()
                    frm_cadunidade.ControlBox = True
                    CarregaUnidadeProduto()
                End If
            Else
                MsgBox("Acesso insuficiente, operação cancelada !", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
