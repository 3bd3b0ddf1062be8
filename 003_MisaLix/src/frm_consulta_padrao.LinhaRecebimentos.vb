' Lets the user pick a row in a lookup grid and hands the chosen code back to whichever form the
' FormConsultaPadrao string names. LinhaSelecionada reads the focused row and, for each caller,
' may set a sector enum from cboSetorPesquisa before writing the row's code into a field on a
' My.Forms default instance, calling Voltar before or after that write. CarregaRecebimentos fills
' the same grid with payment-method rows when the sector combo shows RECEBIMENTOS. The KeyDown
' handler maps function keys and Escape to the form's actions, and every method here reports
' errors through GravaErroGeral instead of throwing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DECLARAÇÕES"


    ''' <summary>
    ''' Sends the focused row back to the calling form. The grid must hold a "Código" column for
    ''' most callers and a "Cnpj" column for the product-supplier caller; a missing column throws
    ''' and is logged by the Catch.
    ''' </summary>
    Private Sub LinhaSelecionada()

        Try
            ' With an empty grid nothing is selected, so the whole dispatch is skipped and the
            ' lookup stays as it is.
            If grdViewConsultaPadrao.RowCount > 0 Then
                ' GetFocusedDataRow can return Nothing when no data row has focus, hence the
                ' second check.
                Dim Seleciona As DataRow = grdViewConsultaPadrao.GetFocusedDataRow
                If Not IsNothing(Seleciona) Then
                    ' Matching is by exact string, so a caller name with no Case here does nothing
                    ' and Voltar is not called.
                    Select Case FormConsultaPadrao

                        Case "FINANCEIRO CONCILIACAO CAIXA"
                            Dim Setor As String = cboSetorPesquisa.Text
                            ' The sector comes from the combo's visible text. If it matches none
                            ' of these cases, CadastroSetorCredor keeps whatever value it had
                            ' before, but the code below is still written. This caller has no
                            ' RECEBIMENTOS case.
                            Select Case Setor
                                Case "FORNECEDORES"
                                    My.Forms.frm_financeiro_concilia_caixa.CadastroSetorCredor = SetorCadastro.FORNECEDORES
                                Case "CLIENTES"
                                    My.Forms.frm_financeiro_concilia_caixa.CadastroSetorCredor = SetorCadastro.CLIENTES
                                Case "FUNCIONARIOS"
                                    My.Forms.frm_financeiro_concilia_caixa.CadastroSetorCredor = SetorCadastro.FUNCIONARIOS
                            End Select
                            ' ToString turns the cell into text; a Double code of 12 from
                            ' CarregaRecebimentos becomes "12".
                            My.Forms.frm_financeiro_concilia_caixa.IdFormaRecebimento = Seleciona("Código").ToString
                            ' Here Voltar runs after the values are written. In most cases further
                            ' down it runs first.
                            Voltar()

                        Case "ORCAMENTO LANCAMENTO DE CONTAS"
                            Dim Setor As String = cboSetorPesquisa.Text
                            Select Case Setor

                                Case "FORNECEDORES"
                                    My.Forms.frm_orcamento_receita_despesa.SetorCadastroConta = SetorCadastro.FORNECEDORES
                                Case "CLIENTES"
                                    My.Forms.frm_orcamento_receita_despesa.SetorCadastroConta = SetorCadastro.CLIENTES
                                Case "FUNCIONARIOS"
                                    My.Forms.frm_orcamento_receita_despesa.SetorCadastroConta = SetorCadastro.FUNCIONARIOS
                                Case "RECEBIMENTOS"
                                    My.Forms.frm_orcamento_receita_despesa.SetorCadastroConta = SetorCadastro.RECEBIMENTOS
                            End Select
                            My.Forms.frm_orcamento_receita_despesa.txtCodigoCredorDevedor.Text = Seleciona("Código").ToString
                            Voltar()

                        Case "FINANCEIRO LANCAMENTO DE CONTAS"
                            Dim Setor As String = cboSetorPesquisa.Text
                            Select Case Setor

                                Case "FORNECEDORES"
                                    ' txtSetorCadastro is assigned a SetorCadastro value here, not
                                    ' text.
                                    My.Forms.frm_financeiro_contas.txtSetorCadastro = SetorCadastro.FORNECEDORES
                                Case "CLIENTES"
                                    My.Forms.frm_financeiro_contas.txtSetorCadastro = SetorCadastro.CLIENTES
                                Case "FUNCIONARIOS"
                                    My.Forms.frm_financeiro_contas.txtSetorCadastro = SetorCadastro.FUNCIONARIOS
                                Case "RECEBIMENTOS"
                                    My.Forms.frm_financeiro_contas.txtSetorCadastro = SetorCadastro.RECEBIMENTOS
                            End Select
                            My.Forms.frm_financeiro_contas.txtCodigoCredorDevedor.Text = Seleciona("Código").ToString
                            Voltar()

                        Case "COMPRAS ENTRADA NOTA FORNECEDOR"
                            ' From here on, most callers call Voltar first and then write the code
                            ' into the target form's text box.
                            Voltar()
                            My.Forms.frm_compras_entrada_nota.txtCodigoFornecedor.Text = Seleciona("Código").ToString

                        Case "COMPRAS ENTRADA NOTA PRODUTO"
                            Voltar()
                            My.Forms.frm_compras_entrada_nota.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PROCURA DE PRODUTOS TABELA DE PREÇO"
                            Voltar()
                            My.Forms.frm_produto_tabela_preco.txtCodigo.Text = Seleciona("Código").ToString
                            ' Select moves focus to the filled code box on the target form.
                            Call My.Forms.frm_produto_tabela_preco.txtCodigo.Select()

                        Case "BILHETERIA COBRANCA"
                            Voltar()
                            My.Forms.frm_bilheteiro_cobranca.txtcodigo.Text = Seleciona("Código").ToString
                            Call My.Forms.frm_bilheteiro_cobranca.txtcodigo.Select()

                        Case "OPERADOR INVENTARIO"
                            Voltar()
                            My.Forms.frm_inventario.txtCodigoOperador.Text = Seleciona("Código").ToString
                            Call My.Forms.frm_inventario.txtCodigoOperador.Select()

                        Case "PRODUTO INVENTARIO"
                            Voltar()
                            My.Forms.frm_inventario.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "INVENTARIO MONTA LISTA"
                            ' This caller does not call Voltar. Rows are handed over by
                            ' CarregaItensSelecionadoLista instead of a single code.
                            Call CarregaItensSelecionadoLista()

                        Case "PRODUTO COTACAO COMPRAS"

                            Dim DupProduto As Boolean
                            ' If VerificaProdutosSelecionados returns True, the list path is taken
                            ' and the lookup is not closed. Otherwise the single focused code goes
                            ' to the quotation form.
                            DupProduto = VerificaProdutosSelecionados()
                            If DupProduto = True Then
                                Call CarregaItensSelecionadoLista()
                            Else
                                Voltar()
                                My.Forms.frm_cotacao_compras.txtCodigoProdutoFornecedor.Text = Seleciona("Código").ToString
                            End If

                        Case "PRODUTO ESTOQUE"
                            Voltar()
                            My.Forms.frm_ficha_tecnica.txtCodigoProdutoFicha.Text = Seleciona("Código").ToString

                        Case "PRODUTO ESTOQUE INSUMO"
                            Voltar()
                            My.Forms.frm_ficha_tecnica.txtCodigoProdutoInsumo.Text = Seleciona("Código").ToString

                        Case "OPERADOR REQUISICAO"
                            Voltar()

                            My.Forms.frm_requisicao_mercadoria.txtCodigoOperador.Text = Seleciona("Código").ToString

                        Case "PRODUTO REQUISICAO"
                            Voltar()
                            My.Forms.frm_requisicao_mercadoria.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PRODUTO PRODUCAO"
                            Voltar()
                            My.Forms.frm_producao.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PRODUTO TRANSFERENCIA"
                            Voltar()
                            My.Forms.frm_transferencia_estoque.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PRODUTO SOLICITACAO"
                            Voltar()
                            My.Forms.frm_estoque_solicitacao_mercadoria.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PRODUTO FICHA KARDEX"
                            Voltar()
                            My.Forms.frm_ficha_kardex.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "PRODUTO SOLICITACAO COMPRAS"
                            Voltar()
                            My.Forms.frm_solicitacao_compras.txtCodigoProduto.Text = Seleciona("Código").ToString

                        Case "FORNECEDOR COTACAO COMPRAS"
                            Voltar()
                            ' This writes into the same text box as the "PRODUTO COTACAO COMPRAS"
                            ' single-row path.
                            My.Forms.frm_cotacao_compras.txtCodigoProdutoFornecedor.Text = Seleciona("Código").ToString

                        Case "CADASTRO DE PRODUTO FORNECEDOR"
                            ' This caller reads "Cnpj" instead of "Código" and writes it before
                            ' calling Voltar.
                            My.Forms.frm_cadastro_produto_venda.txtCnpjFornecedor.Text = Seleciona("Cnpj").ToString
                            Voltar()

                        Case "PRODUTO SOLICITACAO TRANSFERENCIA"
                            Voltar()
                            My.Forms.frm_solicitacao_transferencia_estoque.txtCodigoProduto.Text = Seleciona("Código").ToString

                    End Select


                End If
            End If

        Catch ex As Exception
            ' Nothing is passed as the exception here, unlike CarregaRecebimentos, which passes
            ' ex.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds the grid's data source with payment methods, but only while the sector combo reads
    ''' "RECEBIMENTOS". For any other text the grid is left untouched.
    ''' </summary>
    Public Sub CarregaRecebimentos()

        Dim dtConsulta As DataTable
        Dim Itens As DataTable
        Dim Linha As Integer

        Try
            If cboSetorPesquisa.Text = "RECEBIMENTOS" Then
                dtConsulta = New DataTable
                Itens = New DataTable
                ' The store id must be set on recebimento before CarregaInformacaoGrid, which is
                ' called below.
                recebimento.IdLojaCadastro = Idloja
                ' Código, Dias and Taxa % are typed Double, so Rows.Add converts the source
                ' values. A value that cannot be converted throws, and the Catch logs it.
                dtConsulta.Columns.Add("Código", GetType(Double))
                dtConsulta.Columns.Add("Espécie", GetType(String))
                dtConsulta.Columns.Add("Tipo", GetType(String))
                dtConsulta.Columns.Add("Dias", GetType(Double))
                dtConsulta.Columns.Add("Taxa %", GetType(Double))
                Operadores.IdLojaCadastro = Idloja
                Itens = recebimento.CarregaInformacaoGrid()
                ' With no rows, the grid is still bound below to the empty table, so it shows only
                ' the column headers.
                If Itens.Rows.Count > 0 Then
                    For Linha = 0 To Itens.Rows.Count - 1
                        ' The values are positional and must follow the column order above: id
                        ' goes to Código, Descrição to Espécie, Tipo to Tipo, Dias to Dias and
                        ' Desconto% to Taxa %.
                        dtConsulta.Rows.Add(Itens.Rows(Linha).Item("id"), _
                                            Itens.Rows(Linha).Item("Descrição"), _
                                            Itens.Rows(Linha).Item("Tipo"), _
                                            Itens.Rows(Linha).Item("Dias"), _
                                            Itens.Rows(Linha).Item("Desconto%"))
                    Next
                End If
                ' The new table replaces any earlier data source of the grid.
                grdControlConsultaPadrao.DataSource = dtConsulta
                ' Columns are fitted after binding so that widths follow the loaded contents.
                grdViewConsultaPadrao.BestFitColumns()
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

#End Region

#Region "CONTROLES FORMULARIO"

    'TECLAS DE ATALHO DO FORMULARIO
    Private Sub frm_consulta_padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' F5 confirms without checking any button state.
            If e.KeyCode = Keys.F5 Then
                Call Confirmar()
            End If
            If e.KeyCode = Keys.F6 Then
                ' F6, F7 and F3 act only while the matching button is enabled, so the keys follow
                ' the same rules as clicking.
                If btnTodos.Enabled = True Then
                    Call Todos()
                End If
            End If
            If e.KeyCode = Keys.F7 Then
                If btnDesmarcar.Enabled = True Then
                    Call Desmarcar()
                End If
            End If
            If e.KeyCode = Keys.F3 Then
                If btnLimpar.Enabled = True Then
                    Call Limpar()
                End If
            End If

            ' Escape calls Voltar, the same call used after a selection.
            If e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If
        Catch ex As Exception
            ' Key errors are logged and swallowed, so one failing shortcut does not close the
            ' form.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

End Class
