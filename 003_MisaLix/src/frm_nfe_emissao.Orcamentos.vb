' Lets the NF-e emission screen pull finalized quotes into a new invoice. CarregaListagemOrcamento
' checks the search filter, fills the quotes grid and then calls CarregaProdutosProcura to list
' the items of the focused quote. InserirOrcamentoNota takes the ticked quotes and checks that
' they share one customer. It then feeds each item through the form's own recipient and product
' loading and saving routines, and writes billing installments when only one quote was chosen. The
' shared form fields orcamento, utilitarios, Nfe and faturamento are created fresh in each call
' and set back to Nothing afterwards, so no method relies on state left by another.
Imports DevExpress.XtraNavBar
Imports MySql.Data.MySqlClient
Imports System.Math
Imports ACBrNFeLib


Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    ' criação do objeto

    Public Sub CadastroProdutoForm()
        ' Opening the product registration form needs the "cadastro_produto" permission for the
        ' logged-in operator's profile; without it the user only gets an error message.
        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_produto") = True Then


            ' If an instance of the product form is already open, it is only maximized; no second
            ' dialog is shown.
            If (From frm As frm_cadastro_produto_venda In Application.OpenForms.OfType(Of frm_cadastro_produto_venda)()).Any Then
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
            Else
                ' The title-bar buttons are hidden only while the form is shown modally, and
                ' restored once ShowDialog returns.
                frm_cadastro_produto_venda.ControlBox = False
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
                frm_cadastro_produto_venda.ShowDialog()
                frm_cadastro_produto_venda.ControlBox = True
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
            End If

        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
        End If
    End Sub
    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub CarregaGrupoFiscal()
        Try
            ' The combo is rebuilt from scratch. A blank first entry is added so that the field
            ' can be left without any fiscal group.
            cmbGrupoFiscal.Properties.Items.Clear()
            cmbGrupoFiscal.Properties.Items.Add("")

            ' The query is filtered by the licensed store and the NF-e document model; the
            ' "Categoria" column of each returned row becomes one combo item.
            grupoFiscal = New GrupoTributacao
            grupoFiscal.IdLojaCadastro = mdllicenca.Idloja
            grupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE

            Dim Dr As New DataTable

            Dr = grupoFiscal.CarregaDadosLista(True)


            For Indice = 0 To Dr.Rows.Count - 1

                cmbGrupoFiscal.Properties.Items.Add(Dr.Rows(Indice).Item("Categoria"))

            Next
            grupoFiscal = Nothing

        Catch ex As Exception
            ' Failures here are only logged through GravaErroGeral; the user sees no message from
            ' this method.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When loadForm is True, the combo and the criterion text are ignored and the search always
    ''' runs by "Data Competência" with the two date pickers.
    ''' </summary>
    Public Sub CarregaListagemOrcamento(Optional loadForm As Boolean = False)
        Try
            Try
                ' Dates are checked only while the date layout item is visible. For example, an
                ' initial date of 10/05 with a final date of 01/05 is rejected and focus returns
                ' to the initial picker.
                If Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    If IsDate(Me.dtpInicial.EditValue) = False Then
                        MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpInicial.Focus()
                        Exit Sub
                    End If
                    If IsDate(Me.dtpFinal.EditValue) = False Then
                        MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpFinal.Focus()
                        Exit Sub
                    End If
                    If CDate(Me.dtpInicial.EditValue) > CDate(Me.dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpInicial.Focus()
                        Exit Sub
                    End If

                End If

                ' A fresh utilities object is needed for the progress bar that is shown during the
                ' query.
                utilitarios = Nothing
                utilitarios = New cls_utilitarios

                orcamento = New cls_orcamento

                orcamento.IdLojaCadastro = mdllicenca.Idloja

                If loadForm Then
                    orcamento.OpcaoProcura = "Data Competência"
                    orcamento.DataInicial = Me.dtpInicial.EditValue
                    orcamento.DataFinal = Me.dtpFinal.EditValue
                Else
                    orcamento.OpcaoProcura = Me.cmbOpcaoProcura.Text
                    orcamento.CriterioProcura = Me.txtCriterioProcura.Text
                    ' Text searches need a non-empty criterion, "Nº Orçamento" needs a numeric
                    ' one, and the date options copy the picker values. "Data Competência e
                    ' Cliente" needs both the dates and a numeric customer code; any other option
                    ' passes with no check.
                    Select Case Me.cmbOpcaoProcura.Text
                        Case "Nº Série"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Nome Fantasia"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Razão Social"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Nº Orçamento"
                            If Not IsNumeric(Me.txtCriterioProcura.Text) Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Consultor"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Operador Financeiro"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                        Case "Data Operação"
                            ' If a picker holds no valid date, CDate throws and the inner Catch
                            ' shows the exception message.
                            orcamento.DataInicial = CDate(Me.dtpInicial.EditValue)
                            orcamento.DataFinal = CDate(Me.dtpFinal.EditValue)

                        Case "Data Competência"
                            orcamento.DataInicial = CDate(Me.dtpInicial.EditValue)
                            orcamento.DataFinal = CDate(Me.dtpFinal.EditValue)

                        Case "Data Faturado"
                            orcamento.DataInicial = CDate(Me.dtpInicial.EditValue)
                            orcamento.DataFinal = CDate(Me.dtpFinal.EditValue)

                        Case "Cpf/Cnpj"
                            If Me.txtCriterioProcura.Text = "" Then
                                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If


                        Case "Data Competência e Cliente"
                            orcamento.DataInicial = CDate(Me.dtpInicial.EditValue)
                            orcamento.DataFinal = CDate(Me.dtpFinal.EditValue)

                            If Not IsNumeric(Me.txtCriterioProcura.Text) Then
                                MsgBox("Código do cliente inválido!", MsgBoxStyle.Critical, "Gw")
                                Me.txtCriterioProcura.Focus()
                                Exit Sub
                            End If

                    End Select
                End If

                utilitarios.BarraProgressoInicializa(Me)
                utilitarios.BarraProgressoEditaValor(2, 1, "Consultando aguarde...")

                ' Only quotes in the FINANCEIRO_NFE situation are listed; the returned table is
                ' bound straight to the grid.
                Me.grdControlOrcamentos.DataSource = Me.orcamento.CarregaOrcamentoFinalizado(OrcamentoSituacao.FINANCEIRO_NFE)
                Me.grdViewOrcamentos.BestFitColumns()

                ' The shared quote object is cleared before CarregaProdutosProcura, which builds
                ' its own instance.
                orcamento = Nothing


                ' The items grid is refreshed for whichever row is focused in the newly loaded
                ' list.
                CarregaProdutosProcura()

                utilitarios.BarraProgressoFecha()
                utilitarios = Nothing

            Catch ex As Exception
                ' The progress bar may still be open when the query fails, so it is closed here
                ' before the error is shown; only errors outside this block reach the outer log
                ' handler.
                If utilitarios IsNot Nothing Then utilitarios.BarraProgressoFecha()
                utilitarios = Nothing
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaProdutosProcura()
        Dim DrProduto As DataRow

        Try
            ' The items grid is cleared first, so an empty quote list or a missing focused row
            ' leaves it blank instead of showing a stale quote.
            grdControlOrcamentosProduto.DataSource = Nothing

            If Me.grdViewOrcamentos.RowCount > 0 Then
                DrProduto = Me.grdViewOrcamentos.GetFocusedDataRow()

                If IsNothing(DrProduto) = False Then
                    Try
                        orcamento = Nothing

                        orcamento = New cls_orcamento

                        orcamento.IdLojaCadastro = mdllicenca.Idloja
                        ' The focused row's numero_orcamento selects which quote's items
                        ' CarregaProdutoLancamento returns.
                        orcamento.NumeroOrcamento = DrProduto("numero_orcamento").ToString()

                        Me.grdControlOrcamentosProduto.DataSource = Me.orcamento.CarregaProdutoLancamento

                        Me.grdViewOrcamentosProdutos.BestFitColumns()
                        orcamento = Nothing

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub InserirOrcamentoNota()
        Dim Item As Integer
        Dim LinhaGrid As Integer
        Dim lançamentoFinalizado As Boolean
        Dim numeroOrcamento As String
        Dim numeroOrcamentoCollection As String

        Try
            If Me.grdViewOrcamentos.RowCount > 0 Then
                ' A numeric control number means an invoice entry is already open on the form, so
                ' quotes cannot be merged into it.
                If IsNumeric(Me.lblNumeroControle.Text) Then
                    MsgBox("Existe um lançamento em aberto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                Item = 0
                lançamentoFinalizado = False
                numeroOrcamento = ""
                numeroOrcamentoCollection = ""
                Me.txtCriterioProcura.Focus()

                ' A row counts as selected when its "selecao" cell reads "1". Despite its name,
                ' numeroOrcamento keeps the customer code of the first selected row. Example:
                ' quotes 15 and 18, both for customer 7, give Item = 2 and the collection "15|18".
                ' If quote 18 belonged to customer 9, lançamentoFinalizado would become True and
                ' the insert would be refused.
                For x = 0 To Me.grdViewOrcamentos.RowCount - 1
                    If Me.grdViewOrcamentos.GetRowCellValue(x, "selecao").ToString() = "1" Then
                        If numeroOrcamento = "" Then
                            numeroOrcamento = Me.grdViewOrcamentos.GetRowCellValue(x, "codigo_cliente").ToString()
                        Else
                            If Not numeroOrcamento = Me.grdViewOrcamentos.GetRowCellValue(x, "codigo_cliente").ToString() Then
                                lançamentoFinalizado = True
                            End If
                        End If

                        Item += 1

                        If numeroOrcamentoCollection = "" Then
                            numeroOrcamentoCollection = Me.grdViewOrcamentos.GetRowCellValue(x, "numero_orcamento").ToString()
                        Else
                            numeroOrcamentoCollection = numeroOrcamentoCollection & "|" & Me.grdViewOrcamentos.GetRowCellValue(x, "numero_orcamento").ToString()
                        End If

                    End If
                Next

                If Item <= 0 Then
                    MsgBox("Necessário selecionar pelo menos 1 orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If lançamentoFinalizado = True Then
                    MsgBox("Foi realizado a seleção de clientes diferentes não é possível a emissão da nota, realize individualmente, operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                Try
                    If MsgBox("Você confirma a inserção deste(s) orçamento(s)?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo,
                              "Gw") = MsgBoxResult.Yes Then

                        Dim dt As New System.Data.DataTable

                        ' ObterDadosOrcamento gets the pipe-joined quote numbers and returns one
                        ' row per item. The customer code is read from the first row, so an empty
                        ' result throws here and ends in the inner Catch.
                        Nfe = Nothing
                        Nfe = New cls_nfe

                        Nfe.IdLojaCadastro = mdllicenca.Idloja
                        Nfe.NumeroOrcamento = numeroOrcamentoCollection
                        dt = Nfe.ObterDadosOrcamento()

                        ' The recipient is loaded the same way a user would enter it: the
                        ' "CLIENTES" register plus the code, then CarregaDestinatario. If that
                        ' fails, NovoForm resets the form and the insert stops.
                        Me.cmbCadastro.Text = "CLIENTES"
                        Me.txtCodigoDestinatario.Text = dt.Rows(0).Item("codigo_cliente")

                        If CarregaDestinatario() = False Then
                            NovoForm()
                            Exit Sub
                        End If

                        ' Each item row is entered through the product fields. Prices and
                        ' quantities are written after CarregaProduto, so GravaProduto stores the
                        ' quote's own values. Any failure resets the whole form and drops the
                        ' items already written.
                        For LinhaGrid = 0 To dt.Rows.Count - 1
                            Me.txtCodigoProduto.Text = dt.Rows(LinhaGrid).Item("codigo_produto")
                            If CarregaProduto() = False Then
                                NovoForm()
                                Exit Sub
                            End If
                            Me.txtValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(dt.Rows(LinhaGrid).Item("valor_unitario"))
                            Me.txtQtd.Text = dt.Rows(LinhaGrid).Item("qtd")


                            Me.txtAcrescimo.Text = FormataMoedaBrasil2CasasDecimais(dt.Rows(LinhaGrid).Item("acrescimo"))
                            Me.txtDesconto.Text = FormataMoedaBrasil2CasasDecimais(dt.Rows(LinhaGrid).Item("desconto"))
                            Me.lblValorIpi.Text = FormataMoedaBrasil2CasasDecimais(dt.Rows(LinhaGrid).Item("valor_ipi"))
                            ' A null serial number becomes an empty string.
                            Me.txtNumeroSerie.Text = CType(IIf(Not IsDBNull(dt.Rows(LinhaGrid).Item("numero_serie")), dt.Rows(LinhaGrid).Item("numero_serie"), ""), String)

                            If GravaProduto() = False Then
                                NovoForm()
                                Exit Sub
                            End If

                        Next

                        ' Installments are copied only when exactly one quote was selected. In
                        ' that case the collection holds a single number with no pipe, so CInt can
                        ' convert it; with several quotes no billing rows are created here.
                        If Item = 1 Then
                            Me.lblNumeroOrcamento.Text = numeroOrcamentoCollection

                            faturamento = Nothing
                            Nfe = New cls_nfe
                            faturamento = New cls_financeiro_faturamento

                            faturamento.IdLojaCadastro = mdllicenca.Idloja
                            faturamento.NumeroOrcamento = CInt(numeroOrcamentoCollection)
                            dt = faturamento.CarregaInformacaoGridFaturamento


                            ' Each installment row becomes one billing record, with "liquido" as
                            ' the amount and "vencimento" as the due date. The installment number
                            ' and entry id are left blank, and the record is tied to the current
                            ' control number and the emission date.
                            For x As Integer = 0 To dt.Rows.Count - 1
                                Nfe.Faturamento.IdLancamento = ""
                                Nfe.Faturamento.IdLojaCadastro = mdllicenca.Idloja
                                Nfe.Faturamento.NumeroControle = Me.lblNumeroControle.Text
                                Nfe.Faturamento.NumeroOrcamento = numeroOrcamentoCollection
                                Nfe.Faturamento.vDup = dt.Rows(x).Item("liquido")
                                Nfe.Faturamento.nDup = ""
                                Nfe.Faturamento.dVenc = dt.Rows(x).Item("vencimento")
                                Nfe.Faturamento.DataEmissao = CDate(Me.dtpEmissao.EditValue)

                                Nfe.Produto.IdLojaCadastro = mdllicenca.Idloja
                                Nfe.Produto.NumeroControle = Me.lblNumeroControle.Text
                                ' The calculation base is the product total of the current control
                                ' number, recomputed before each installment is saved.
                                Nfe.Faturamento.ValorBaseCalculo = Nfe.Produto.ObterTotalGeralOrcamento()
                                Nfe.Faturamento.GravaFaturamento()

                            Next

                        End If

                        ' The billing grid is reloaded before the form switches to the entry tab,
                        ' so the new installments can be seen there.
                        CarregaFaturaLancada()

                        Nfe = Nothing
                        dt = Nothing
                        Me.aba_Lancamento.Show()

                    End If
                Catch ex As Exception
                    ' Any error during the insert clears the partly built invoice through NovoForm
                    ' before the message is shown.
                    NovoForm()
                    Nfe = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try

            End If

        Catch ex As Exception
            ' Only errors outside the inner block, such as reading the grid, are logged here.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
