' Partial form code that fills the accounts grid and the creditor/debtor, plan, payment and bank
' fields from lookups, and opens the modal selection dialogs that feed them. The credit/debit
' option drives most choices: it sets the financial sector for the grid query, picks revenue or
' expense plans, and decides which plan table the plan dialog uses. Each dialog opener writes a
' shared identifier before calling ShowDialog and then moves focus back to the field that dialog
' serves. Every routine traps its own exceptions and passes them to GravaErroGeral, so a failed
' lookup never reaches the caller.
Imports DevExpress.XtraGrid.Columns
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Abre a consulta de cada tipo de cadastros"

    ''' <summary>
    ''' Loads the accounts of one day, since DataConta is passed as both the start and the end of
    ''' the range. Input that IsDate rejects, including an empty string, leaves the grid untouched.
    ''' </summary>
    Private Sub CarregaInformacoesContaGrid(ByVal DataConta As String)
        Try

            If IsDate(DataConta) Then
                ' A new cls_financeiro_contas is created on every call, so no filter state carries
                ' over from an earlier load.
                Financeiro = Nothing
                Financeiro = New cls_financeiro_contas
                Financeiro.DadosGerais.IdLojaCadastro = Idloja
                ' The credit option sets the CREDITO sector and anything else sets DEBITO, so the
                ' query always runs with one of the two.
                If optCreditoContas.Checked Then
                    Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                Else
                    Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                End If

                'Se a lista estiver sendo mantida
                If btnManterLista.Checked = True And grdViewContas.RowCount > 0 Then
                    ' With the keep-list toggle checked and rows already present, results are
                    ' merged into the grid instead of replacing it. An empty grid falls through to
                    ' the plain reload below.
                    Dim dttDadosContas As New DataTable
                    Dim Linha As Integer
                    Linha = 0

                    dttDadosContas = Financeiro.CarregaInformacoesGrid(Financeiro.ObterSituacaoContaPelaDescricao(cmbOpcaoConta.Text), Financeiro.ObterDataBasePelaDescricao(cmbDataBase.Text), DataConta, DataConta)
                    ' Merge by "Nº Ctrl": with grid rows 10 and 11 and query rows 11 and 12, only
                    ' 12 is appended. Row 10 stays even if the new query no longer returns it.
                    For Ctr As Integer = 0 To dttDadosContas.Rows.Count - 1
                        ' blnPodeGravar turns True when the control number is already in the grid,
                        ' so a row is added only while it stays False.
                        Dim blnPodeGravar As Boolean = False
                        'Aqui iremos procurar para ver se já existe o cadastro em nossa lista
                        For LinhaGrd As Integer = 0 To grdViewContas.RowCount - 1
                            ' Both sides are compared as strings, so the values must match in text
                            ' form.
                            If grdViewContas.GetRowCellValue(LinhaGrd, "Nº Ctrl").ToString = dttDadosContas.Rows(Ctr).Item("Nº Ctrl").ToString Then
                                blnPodeGravar = True
                                Exit For
                            End If
                        Next LinhaGrd
                        ' This runs once per returned row, giving a linear scan of the grid for
                        ' each query row.
                        If blnPodeGravar = False Then
                            'Agora iremos criar uma nova linha
                            grdViewContas.AddNewRow()
                            ' AddNewRow focuses the row it creates, so FocusedRowHandle is that
                            ' new row's handle for the SetRowCellValue calls below.
                            Linha = grdViewContas.FocusedRowHandle

                            ' New rows start unchecked. Every other column is copied as text from
                            ' the query row with the same column name.
                            grdViewContas.SetRowCellValue(Linha, "Check", "0")
                            grdViewContas.SetRowCellValue(Linha, "Status", dttDadosContas.Rows(Ctr).Item("Status").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Nº Ctrl", dttDadosContas.Rows(Ctr).Item("Nº Ctrl").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Fantasia", dttDadosContas.Rows(Ctr).Item("Fantasia").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Razão", dttDadosContas.Rows(Ctr).Item("Razão").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Valor Bruto", dttDadosContas.Rows(Ctr).Item("Valor Bruto").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Desconto", dttDadosContas.Rows(Ctr).Item("Desconto").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Acréscimo", dttDadosContas.Rows(Ctr).Item("Acréscimo").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Líquido", dttDadosContas.Rows(Ctr).Item("Líquido").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Vencimento", dttDadosContas.Rows(Ctr).Item("Vencimento").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Emissão", dttDadosContas.Rows(Ctr).Item("Emissão").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Nº Documento", dttDadosContas.Rows(Ctr).Item("Nº Documento").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Código Barras", dttDadosContas.Rows(Ctr).Item("Código Barras").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Lançamento", dttDadosContas.Rows(Ctr).Item("Lançamento").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Operador", dttDadosContas.Rows(Ctr).Item("Operador").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Observação", dttDadosContas.Rows(Ctr).Item("Observação").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Código Banco", dttDadosContas.Rows(Ctr).Item("Código Banco").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Banco", dttDadosContas.Rows(Ctr).Item("Banco").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Forma Pagamento", dttDadosContas.Rows(Ctr).Item("Forma Pagamento").ToString)
                            grdViewContas.SetRowCellValue(Linha, "Espécie", dttDadosContas.Rows(Ctr).Item("Espécie").ToString)
                            ' Commits the new row before the next iteration adds another one.
                            grdViewContas.UpdateCurrentRow()
                        End If
                    Next Ctr
                Else
                    ' Without merging, the query result becomes the whole data source, and any
                    ' rows or checks already in the grid are discarded.
                    grdControlContas.DataSource = Financeiro.CarregaInformacoesGrid(Financeiro.ObterSituacaoContaPelaDescricao(cmbOpcaoConta.Text), Financeiro.ObterDataBasePelaDescricao(cmbDataBase.Text), DataConta, DataConta)
                End If


                ' Runs after either path so the column widths fit the merged or reloaded data.
                grdViewContas.BestFitColumns()
            End If

        Catch ex As Exception
            ' Errors are logged and swallowed, leaving the grid as far as it got.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The caller identifier is assigned before ShowDialog, and focus returns to the
    ''' creditor/debtor code field after the modal dialog closes.
    ''' </summary>
    Private Sub AbreConsultaCadastro()
        Try
            FormConsultaPadrao = "FINANCEIRO LANCAMENTO DE CONTAS"
            frm_consulta_padrao.ShowDialog()
            txtCodigoCredorDevedor.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "Consulta Dados Cadastro Selecionado"
    ''' <summary>
    ''' Fills the name, corporate name and four plan fields for the typed code. The lookup source
    ''' depends on txtSetorCadastro, and the credit option decides which plans apply.
    ''' </summary>
    Private Sub ConsultaDadosCadastro()
        Try
            ' A non-numeric code, including an empty one, only clears the six display fields.
            If IsNumeric(txtCodigoCredorDevedor.Text) Then
                Dim DtbFuncoes As New DataTable
                Dim blnDadosEncontrados As Boolean
                Select Case txtSetorCadastro
                    Case SetorCadastro.FORNECEDOR
                        'Efetua a consulta do fornecedores cadastrados no banco de dados
                        DtbFuncoes = Fornecedor.ConsultaFornecedorCampoTabelaEspecifica("CODIGO", txtCodigoCredorDevedor.Text)
                        If DtbFuncoes.Rows.Count > 0 Then
                            'Em primeiro lugar iremos preencher as informações com o retorno que veio da função
                            lblFantasia.Text = DtbFuncoes.Rows(0)("fantasia")
                            lblRazao.Text = DtbFuncoes.Rows(0)("razao")
                            txtPlano1.Text = DtbFuncoes.Rows(0)("plano1")
                            lblPlano2.Text = DtbFuncoes.Rows(0)("plano2")
                            lblPlano3.Text = DtbFuncoes.Rows(0)("plano3")
                            lblPlano4.Text = DtbFuncoes.Rows(0)("plano4")
                        Else
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            txtPlano1.Text = ""
                            lblPlano2.Text = ""
                            lblPlano3.Text = ""
                            lblPlano4.Text = ""
                        End If
                    ' Clients carry both revenue and expense plans. The credit option picks the
                    ' revenue set and debit picks the expense set.
                    Case SetorCadastro.CLIENTES
                        clientes.idLojaCadastro = Idloja
                        clientes.Codigo = txtCodigoCredorDevedor.Text
                        blnDadosEncontrados = clientes.CarregaInformacoesClientes(False)
                        If blnDadosEncontrados = True Then
                            'Em primeiro lugar iremos preencher as informações com o retorno que veio da função
                            lblFantasia.Text = clientes.NomeFantasia
                            lblRazao.Text = clientes.RazaoEmpresa
                            ' IIf evaluates both branches before choosing, so both plan properties
                            ' are read whichever option is checked.
                            txtPlano1.Text = IIf(optCreditoContas.Checked, clientes.Plano1Receitas, clientes.Plano1Despesas)
                            lblPlano2.Text = IIf(optCreditoContas.Checked, clientes.Plano2Receitas, clientes.Plano2Despesas)
                            lblPlano3.Text = IIf(optCreditoContas.Checked, clientes.Plano3Receitas, clientes.Plano3Despesas)
                            lblPlano4.Text = IIf(optCreditoContas.Checked, clientes.Plano4Receitas, clientes.Plano4Despesas)
                        Else
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            txtPlano1.Text = ""
                            lblPlano2.Text = ""
                            lblPlano3.Text = ""
                            lblPlano4.Text = ""
                        End If
                    ' Employees only have expense plans, so in credit mode the plan fields are set
                    ' to empty even when the employee is found.
                    Case SetorCadastro.FUNCIONARIOS
                        funcionarios.IdLojaCadastro = Idloja
                        funcionarios.CodigoOperador = txtCodigoCredorDevedor.Text
                        blnDadosEncontrados = funcionarios.CarregaInformacoesVeriavel
                        If blnDadosEncontrados = True Then
                            'Em primeiro lugar iremos preencher as informações com o retorno que veio da função
                            lblFantasia.Text = funcionarios.NomeOperador
                            ' For employees, the corporate name field shows the surname.
                            lblRazao.Text = funcionarios.Sobrenome
                            txtPlano1.Text = IIf(optCreditoContas.Checked, "", funcionarios.Plano1Despesa)
                            lblPlano2.Text = IIf(optCreditoContas.Checked, "", funcionarios.Plano2Despesa)
                            lblPlano3.Text = IIf(optCreditoContas.Checked, "", funcionarios.Plano3Despesa)
                            lblPlano4.Text = IIf(optCreditoContas.Checked, "", funcionarios.Plano4Despesa)
                        Else
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            txtPlano1.Text = ""
                            lblPlano2.Text = ""
                            lblPlano3.Text = ""
                            lblPlano4.Text = ""
                        End If
                    ' A payment form fills plans only in credit mode and also fills the payment,
                    ' bank, discount and receiving-days fields.
                    Case SetorCadastro.FORMA_RECEBIMENTO
                        recebimento.IdLojaCadastro = Idloja
                        recebimento.IdFormaRecebimento = txtCodigoCredorDevedor.Text
                        blnDadosEncontrados = recebimento.CarregaVariaveisFormaRecebimento(False)
                        If blnDadosEncontrados = True Then
                            'Em primeiro lugar iremos preencher as informações com o retorno que veio da função
                            lblFantasia.Text = recebimento.DescricaoFormaRecebimento
                            lblRazao.Text = recebimento.TipoFormaRecebimento
                            txtPlano1.Text = IIf(optCreditoContas.Checked, recebimento.Plano1, "")
                            lblPlano2.Text = IIf(optCreditoContas.Checked, recebimento.Plano2, "")
                            lblPlano3.Text = IIf(optCreditoContas.Checked, recebimento.Plano3, "")
                            lblPlano4.Text = IIf(optCreditoContas.Checked, recebimento.Plano4, "")
                            txtFormaPagamento.Text = recebimento.DescricaoFormaRecebimento
                            lblTipoFormaPagamento.Text = recebimento.TipoFormaRecebimento
                            txtCodigoBanco.Text = recebimento.IdBanco
                            lblDescricaoBanco.Text = recebimento.Banco
                            txtDescontoPorcentagem.Text = recebimento.TaxaDesconto
                            txtDiasRecebimento.Text = recebimento.DiasRecebimentos

                            ' CalculaDiaVencimento runs only after those fields have been filled
                            ' from the payment form.
                            CalculaDiaVencimento()
                        Else
                            ' When nothing is found, bank and days are cleared, but the payment
                            ' form, its type and the discount keep their previous values.
                            lblFantasia.Text = ""
                            lblRazao.Text = ""
                            txtPlano1.Text = ""
                            lblPlano2.Text = ""
                            lblPlano3.Text = ""
                            lblPlano4.Text = ""
                            txtCodigoBanco.Text = ""
                            lblDescricaoBanco.Text = ""
                            txtDiasRecebimento.Text = ""
                        End If
                    ' Any other sector leaves every field as it was.
                    Case Else
                        Exit Sub
                End Select
            Else
                lblFantasia.Text = ""
                lblRazao.Text = ""
                txtPlano1.Text = ""
                lblPlano2.Text = ""
                lblPlano3.Text = ""
                lblPlano4.Text = ""
            End If
        Catch ex As Exception
            ' This handler passes Nothing instead of the exception object, so only the error
            ' number and description are logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The plan table name depends on the credit option: gw_planoreceita for credit and
    ''' gw_planodespesa for debit. It is set before the dialog opens.
    ''' </summary>
    Private Sub AbreConsultaPlanoConta()
        Try
            If optCreditoContas.Checked = True Then
                FormChamadaPlanoConta = "gw_planoreceita"
            Else
                FormChamadaPlanoConta = "gw_planodespesa"
            End If
            FormSelecionaPlanoConta = "FINANCEIRO LANCAMENTO DE CONTAS"
            frm_seleciona_plano_conta.ShowDialog()
            ' The shared plan-table variable is cleared once the dialog closes, so the value is
            ' not left behind for later uses. Focus then returns to the first plan field.
            FormChamadaPlanoConta = ""
            txtPlano1.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Looks up the bank for the typed code and refreshes its name and, for boleto payments, the
    ''' wallet list.
    ''' </summary>
    Sub ConsultaBancoCadastrado()
        Try

            If IsNumeric(txtCodigoBanco.Text) Then
                ' The wallet list and bank name are cleared before the lookup, so a failed
                ' ConsultaBanco leaves no data from the previous bank behind.
                cmbCarteiraBoleto.Text = ""
                cmbCarteiraBoleto.Properties.Items.Clear()
                lblDescricaoBanco.Text = ""
                Banco.CodigoBancoInterno = txtCodigoBanco.Text
                Banco.IdLojaCadastro = Idloja
                Banco.ConsultaBanco()
                ' The name is read from Banco after ConsultaBanco, so the code and store must be
                ' set first, as done above.
                lblDescricaoBanco.Text = Banco.NomeInstituicao

                ' Wallets load only when the payment type label holds exactly "BOLETO", the value
                ' the payment-form lookup copies into it.
                If lblTipoFormaPagamento.Text = "BOLETO" Then
                    Banco.CarregaCarteirasCadastradas(cmbCarteiraBoleto)
                End If
            Else
                ' A non-numeric or empty bank code clears the name and the wallet list.
                lblDescricaoBanco.Text = ""
                cmbCarteiraBoleto.Properties.Items.Clear()
                cmbCarteiraBoleto.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the bank selection dialog under its caller identifier, then returns focus to the bank
    ''' code field.
    ''' </summary>
    Sub AbreFormBanco()
        Try
            FormularioSolicitadoPadrao = "FINANCEIRO LANCAMENTO DE CONTA"
            frm_selecao_banco.ShowDialog()
            txtCodigoBanco.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
