' Turns a quotation whose items were separated by store into purchase orders, then removes the
' authorized source entries. FinalizaPedidoSeparado first checks that no grid row still has a
' pending quantity. For each separated store it creates one new quotation number and copies each
' separated product into it as a standalone line. It then stamps one order number per supplier
' onto those lines. The new numbers are collected in a pipe-separated string that drives, in this
' order, report printing, removal of the source entries and emailing. Both the print and email
' loops overwrite the shared Idloja, NomeFantasia and RazaoSocial and restore them from local
' copies afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_cotacao_compras_separacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each failed data call shows its message and leaves the method at once, so lines already
    ''' written for earlier stores or suppliers stay in place. Unexpected errors fall through to the
    ''' outer handler, which logs them through GravaErroGeral.
    ''' </summary>
    Private Sub FinalizaPedidoSeparado()
        Try
            Dim NumeroNotas, numeroPedido As String
            Dim Pos As Integer = 0
            NumeroNotas = ""
            numeroPedido = ""
            Dim DadosSeparacao As New DataTable
            Try
                ' The empty complemento loads every separated product of the quotation. Here it
                ' only serves to check that at least one exists.
                CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                CotacaoCompraSeparacao.complemento = ""
                DadosSeparacao = CotacaoCompraSeparacao.CarregaProdutosSeparados
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            If DadosSeparacao.Rows.Count <= 0 Then
                MsgBox("Não existem itens separados para geração desse pedido.", MsgBoxStyle.Critical, "Gw")
                ' Exits after a user-facing check re-enable the form before leaving; the exits
                ' taken on a failed data call do not.
                Me.Enabled = True
                Exit Sub
            End If
            ' Counts grid rows, not quantities: three products each with a pending quantity of 2
            ' give TotalNaoSeparado = 3. A row whose "Qtd. Pendente" is blank or not numeric is
            ' not counted.
            Dim TotalNaoSeparado As Double = 0
            For i As Integer = 0 To grdViewProdutosCotacoesAutorizadas.RowCount - 1
                If IsNumeric(grdViewProdutosCotacoesAutorizadas.GetRowCellValue(i, "Qtd. Pendente")) Then
                    If CDbl(grdViewProdutosCotacoesAutorizadas.GetRowCellValue(i, "Qtd. Pendente")) > 0 Then
                        TotalNaoSeparado += 1
                    End If
                End If
            Next

            If TotalNaoSeparado > 0 Then
                MsgBox("Existe " & TotalNaoSeparado & " produto(s) que não foram separado(s),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                Exit Sub
            End If
            If QuantidadeSolicitacaoMaiorCotacao Then
                ' DefaultButton2 makes No the default answer, so pressing Enter cancels and
                ' returns focus to the grid.
                If MsgBox("Existe produto(s) que estão com a quantidade a menor da solicitação. Deseja conituar a operação de geração de pedido ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    grdControlProdutosCotacoesAutorizadas.Focus()
                    Me.Enabled = True
                    Exit Sub
                End If
            End If

            ' The stock sector is taken from the first grid row only and applied to every line
            ' inserted below, so the grid must have at least one row here.
            Dim SetorEstoque As String = grdViewProdutosCotacoesAutorizadas.GetRowCellValue(0, "Setor Estoque")
            ' These authorization values live outside the loops. When the finalized-quotation
            ' lookup for a supplier returns no rows, they keep the values of the previous
            ' supplier, or these defaults for the first one.
            Dim autorizado As Integer = 0
            Dim codigoOperadorAutorizacao As Double = 0
            Dim NomeOperadorAutorizacao As String = ""
            Dim DataAutorizacao As DateTime = Date.Now
            Dim DadosSeparacaoEmpresa As New DataTable
            Dim DadosSeparacaoFornecedor As New DataTable
            Dim DadosSeparacaoProdutosEmpresaFornecedor As New DataTable
            Dim DadosSeparacaoAutorizacao As New DataTable
            Dim DadosFornecedor As New DataTable
            Try
                CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                ' complemento carries an SQL fragment for CarregaProdutosSeparados. Grouping by
                ' idloja_separada yields one row per store that received separated items.
                CotacaoCompraSeparacao.complemento = " GROUP BY idloja_separada"
                DadosSeparacaoEmpresa = CotacaoCompraSeparacao.CarregaProdutosSeparados
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try


            If DadosSeparacaoEmpresa.Rows.Count > 0 Then
                For c As Integer = 0 To DadosSeparacaoEmpresa.Rows.Count - 1
                    ' One new quotation number per store. Every product line for that store is
                    ' inserted under it, it is passed to AlteraPedidoGeradoSeparacao, and it is
                    ' collected in NumeroNotas.
                    Dim numeroPedidoEmpresa As String = GeraNumeroCotacaoCompra()

                    Try
                        CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                        ' Without a GROUP BY this returns every separated product row for the
                        ' store, and each row becomes one inserted line in the loop below.
                        CotacaoCompraSeparacao.complemento = " AND idloja_separada='" & DadosSeparacaoEmpresa.Rows(c)("idloja_separada") & "'"
                        DadosSeparacaoFornecedor = CotacaoCompraSeparacao.CarregaProdutosSeparados
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    If DadosSeparacaoFornecedor.Rows.Count > 0 Then
                        For f As Integer = 0 To DadosSeparacaoFornecedor.Rows.Count - 1
                            'consulta dados Cadastrais do fornecedor
                            Try
                                ' Loads the supplier's registration data; a row whose supplier
                                ' returns no registration rows is skipped and produces no line.
                                Fornecedores.CodigoFornecedor = DadosSeparacaoFornecedor.Rows(f)("codigo_fornecedor")
                                DadosFornecedor = Fornecedores.CarregaInformacoesListaDadosFornecedores
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                            If DadosFornecedor.Rows.Count > 0 Then
                                Dim DadosCotacoesFornecedores As New DataTable
                                Try
                                    ' The supplier's entry is read from the original quotation
                                    ' under the logged-in store Idloja, not under the separated
                                    ' store.
                                    CotacaoCompra.IdLojaCadastro = Idloja
                                    CotacaoCompra.numero_cotacao = vNumeroCotacao
                                    CotacaoCompra.complemento = ""
                                    DadosCotacoesFornecedores = CotacaoCompra.CarregaListaFornecedoresCotacao(CDbl(DadosSeparacaoFornecedor.Rows(f)("codigo_fornecedor")))
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try

                                If DadosCotacoesFornecedores.Rows.Count > 0 Then
                                    Dim FormaPagamento As String = DadosCotacoesFornecedores.Rows(0)("forma_pagamento")
                                End If

                                Dim DadosCotacoesFornecedoresFinalizados As New DataTable
                                Try
                                    CotacaoCompra.IdLojaCadastro = Idloja
                                    CotacaoCompra.numero_cotacao = vNumeroCotacao
                                    ' codigo_vencedor selects the original quotation's finalized,
                                    ' authorized entries for this supplier that have no order yet.
                                    ' The first returned row's authorization data is copied onto
                                    ' the new line.
                                    CotacaoCompra.codigo_vencedor = DadosSeparacaoFornecedor.Rows(f)("codigo_fornecedor")
                                    DadosCotacoesFornecedoresFinalizados = CotacaoCompra.CarregaCotacoesFinalizadasAutorizadasPedidoNaoGerado()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try
                                If DadosCotacoesFornecedoresFinalizados.Rows.Count > 0 Then
                                    autorizado = DadosCotacoesFornecedoresFinalizados.Rows(0)("autorizado")
                                    codigoOperadorAutorizacao = DadosCotacoesFornecedoresFinalizados.Rows(0)("codigo_operador_autorizacao")
                                    NomeOperadorAutorizacao = DadosCotacoesFornecedoresFinalizados.Rows(0)("nome_operador_autorizacao")
                                    DataAutorizacao = DadosCotacoesFornecedoresFinalizados.Rows(0)("data_autorizacao")
                                End If
                                Try
                                    ' From here numero_cotacao points at the new store quotation
                                    ' instead of the original. Any CotacaoCompra property not
                                    ' assigned in this block keeps the value left by earlier calls
                                    ' on the same object.
                                    CotacaoCompra.numero_cotacao = numeroPedidoEmpresa
                                    CotacaoCompra.numero_caixa = NumeroCaixa
                                    ' The line is recorded under the store it was separated for,
                                    ' not the store that opened the quotation.
                                    CotacaoCompra.IdLojaCadastro = DadosSeparacaoEmpresa.Rows(c)("idloja_separada")
                                    CotacaoCompra.datahora = ObterDataHoraPadraoMysql()
                                    CotacaoCompra.data_base = ObterDataAtualPadraoMysql()
                                    CotacaoCompra.codigo_operador = CodigoUsuarioAbertura
                                    CotacaoCompra.nome_operador = NomeUsuarioAbertura
                                    CotacaoCompra.codigo_produto = CDbl(DadosSeparacaoFornecedor.Rows(f)("codigo_produto"))
                                    CotacaoCompra.descricao_produto = DadosSeparacaoFornecedor.Rows(f)("Descricao")
                                    CotacaoCompra.grupo = ""
                                    CotacaoCompra.subgrupo = ""
                                    CotacaoCompra.und_compra = DadosSeparacaoFornecedor.Rows(f)("Und_Compra")
                                    CotacaoCompra.ult_preco = CDbl("0")
                                    CotacaoCompra.unitario = CDbl(DadosSeparacaoFornecedor.Rows(f)("unitario"))
                                    CotacaoCompra.qtd = CDbl(DadosSeparacaoFornecedor.Rows(f)("Qtd"))
                                    CotacaoCompra.total = CDbl(DadosSeparacaoFornecedor.Rows(f)("Total"))
                                    CotacaoCompra.codigo_fornecedor = CDbl(DadosSeparacaoFornecedor.Rows(f)("codigo_fornecedor"))
                                    CotacaoCompra.fantasia = DadosSeparacaoFornecedor.Rows(f)("Fantasia")
                                    CotacaoCompra.razao = DadosSeparacaoFornecedor.Rows(f)("razao")
                                    ' Telephone and email are read by column position 6 and 7.
                                    ' They therefore depend on the column order returned by
                                    ' CarregaInformacoesListaDadosFornecedores.
                                    CotacaoCompra.telefone = DadosFornecedor.Rows(0)(6)
                                    CotacaoCompra.contato = ""
                                    CotacaoCompra.email = DadosFornecedor.Rows(0)(7)
                                    CotacaoCompra.obs_estoque = txtObservacaoCotacaoAutorizada.Text
                                    CotacaoCompra.numero_cotacao_origem = vNumeroCotacao
                                    ' This reads row 0 only when the supplier list has rows. An
                                    ' empty supplier list leaves the payment method blank.
                                    CotacaoCompra.forma_pagamento = If(DadosCotacoesFornecedores.Rows.Count > 0, DadosCotacoesFornecedores.Rows(0)("forma_pagamento"), "")
                                    CotacaoCompra.setor_estoque = SetorEstoque
                                    CotacaoCompra.autorizado = autorizado
                                    CotacaoCompra.codigo_operador_autorizacao = codigoOperadorAutorizacao
                                    CotacaoCompra.nome_operador_autorizacao = NomeOperadorAutorizacao
                                    ' When no finalized entry was found, DataAutorizacao is still
                                    ' the moment the method started. It is sent as a
                                    ' MySQL-formatted date-time string.
                                    CotacaoCompra.data_autorizacao = FormataDataHoraMysql(DataAutorizacao)

                                    CotacaoCompra.codigo_vencedor = DadosSeparacaoFornecedor.Rows(f)("codigo_fornecedor")
                                    CotacaoCompra.fantasia_vencedor = DadosSeparacaoFornecedor.Rows(f)("Fantasia")

                                    CotacaoCompra.InserirCotacaoAvulso()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try
                            End If
                            DadosFornecedor = Nothing
                        Next

                    End If
                    DadosSeparacaoFornecedor = Nothing
                    Try
                        CotacaoCompraSeparacao.numero_cotacao = vNumeroCotacao
                        ' Grouping by codigo_fornecedor gives one row per supplier within this
                        ' store, so each supplier receives exactly one order number.
                        CotacaoCompraSeparacao.complemento = " AND idloja_separada='" & DadosSeparacaoEmpresa.Rows(c)("idloja_separada") & "' GROUP BY codigo_fornecedor"
                        DadosSeparacaoProdutosEmpresaFornecedor = CotacaoCompraSeparacao.CarregaProdutosSeparados
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    If DadosSeparacaoProdutosEmpresaFornecedor.Rows.Count > 0 Then
                        For t As Integer = 0 To DadosSeparacaoProdutosEmpresaFornecedor.Rows.Count - 1
                            ' Example: a store with items from two suppliers yields one quotation
                            ' number and two order numbers, both applied through
                            ' AlteraPedidoGeradoSeparacao with the store's quotation number.
                            Dim numeroPedidoFornecedor As String = CotacaoCompra.GeraNumeroPedidoCompra
                            Try
                                CotacaoCompra.autorizado = 1
                                CotacaoCompra.finalizado = 1
                                CotacaoCompra.pedido_gerado = 1
                                CotacaoCompra.codigo_operador = CodigoUsuarioAbertura
                                CotacaoCompra.nome_operador = NomeUsuarioAbertura
                                CotacaoCompra.numeroPedido = numeroPedidoFornecedor
                                CotacaoCompra.previsao = CDate(DadosSeparacaoProdutosEmpresaFornecedor.Rows(t)("previsao"))
                                ' Apostrophes are removed and spaces trimmed, and the row's own
                                ' Observacao wins unless it ends up empty. Example: " entregar
                                ' 'cedo' " becomes "entregar cedo", while a value of just "'"
                                ' becomes empty and falls back to the form's observation text. IIf
                                ' evaluates both branches before choosing.
                                CotacaoCompra.obs_estoque = IIf(Trim(Replace(DadosSeparacaoProdutosEmpresaFornecedor.Rows(t)("Observacao"), "'", "")) = "", Trim(Replace(txtObservacaoCotacaoAutorizada.Text, "'", "")), Trim(Replace(DadosSeparacaoProdutosEmpresaFornecedor.Rows(t)("Observacao"), "'", "")))
                                CotacaoCompra.numero_cotacao_base = vNumeroCotacao
                                CotacaoCompra.IdLojaCadastro = DadosSeparacaoEmpresa.Rows(c)("idloja_separada")
                                CotacaoCompra.codigo_fornecedor = DadosSeparacaoProdutosEmpresaFornecedor.Rows(t)("codigo_fornecedor")
                                ' An error here shows a message and stops the run before the
                                ' source entries are removed and the emails are sent.
                                CotacaoCompra.AlteraPedidoGeradoSeparacao(CDbl(numeroPedidoEmpresa))
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try

                        Next
                    End If
                    DadosSeparacaoProdutosEmpresaFornecedor = Nothing
                    ' Each store number is followed by a pipe, so "101|102|" later splits into
                    ' "101", "102" and an empty last element. The IsNumeric checks below skip that
                    ' empty element.
                    NumeroNotas &= numeroPedidoEmpresa & "|"
                Next
                DadosSeparacaoEmpresa = Nothing

                'variaveis de backup 

                Dim idlojabkp As String = Idloja
                ' The print loop overwrites these shared store fields for each order, and the
                ' copies taken here are written back after printing.
                Dim nomefantasiabkp As String = NomeFantasia
                Dim razaobkp As String = RazaoSocial

                'executa a impressao

                If Not NumeroNotas = "" Then
                    Dim vtstring() As String = Split(NumeroNotas, "|")

                    Dim i As Long
                    Dim DadosEmpresaCotacao As New DataTable
                    Dim DadosEmpresaSeparacao As New DataTable
                    For i = LBound(vtstring) To UBound(vtstring)
                        If IsNumeric(vtstring(i)) Then
                            Try
                                CotacaoCompra.numero_cotacao = vtstring(i)
                                ' Finds the store the new quotation was recorded under, so the
                                ' report carries that store's trade and company names.
                                DadosEmpresaCotacao = CotacaoCompra.ConsultaIdlojaCotacao()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                            If DadosEmpresaCotacao.Rows.Count > 0 Then
                                Idloja = DadosEmpresaCotacao.Rows(0)("Idloja")
                                Try
                                    CotacaoCompraSeparacao.idloja = Idloja
                                    DadosEmpresaSeparacao = CotacaoCompraSeparacao.ConsultaEmpresa()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try
                                If DadosEmpresaSeparacao.Rows.Count > 0 Then
                                    NomeFantasia = DadosEmpresaSeparacao.Rows(0)("fantasia")
                                    RazaoSocial = DadosEmpresaSeparacao.Rows(0)("razao")
                                End If
                            End If
                            DadosEmpresaSeparacao = Nothing
                            DadosEmpresaCotacao = Nothing
                            CotacaoCompra.IdLojaCadastro = Idloja
                            CotacaoCompra.numero_cotacao = vtstring(i)
                            ' If the store lookup returned no rows, Idloja and the names still
                            ' hold the previous iteration's values, or the original store's for
                            ' the first number.
                            CotacaoCompra.ImprimirRelatorioFinalizacaoCotacao(True)


                        End If
                    Next

                End If


                ' Restored before the cleanup so that CarregaCotacaoBase and ExcluiCotacaoSeparada
                ' run against the logged-in store again.
                RazaoSocial = razaobkp
                NomeFantasia = nomefantasiabkp
                Idloja = idlojabkp


                Dim CotacoesExcluir As New DataTable

                Try
                    CotacaoCompra.IdLojaCadastro = Idloja
                    CotacaoCompra.numero_cotacao = vNumeroCotacao
                    ' Loads the entries of the original quotation. Each row's supplier code is
                    ' then passed to ExcluiCotacaoSeparada together with the fragment "AND
                    ' autorizado = 1".
                    CotacoesExcluir = CotacaoCompra.CarregaCotacaoBase()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
                If CotacoesExcluir.Rows.Count > 0 Then
                    For c As Integer = 0 To CotacoesExcluir.Rows.Count - 1
                        Try
                            CotacaoCompra.IdLojaCadastro = Idloja
                            CotacaoCompra.numero_cotacao = vNumeroCotacao
                            ' complemento and the supplier code are set again on every pass
                            ' because the same shared object is reused for each row.
                            CotacaoCompra.complemento = "AND autorizado = 1"
                            CotacaoCompra.fornecedores.codigo_fornecedor = CotacoesExcluir.Rows(c)("codigo_fornecedor")
                            CotacaoCompra.ExcluiCotacaoSeparada()
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try

                    Next
                End If
                CotacoesExcluir = Nothing


                ' FormChamaEmailIdLoja is cleared before and after sending, so it holds a store id
                ' only while the email loop runs.
                FormChamaEmailIdLoja = ""
                'Variaveis de backup 
                idlojabkp = Idloja
                ' Fresh copies are taken because the email loop changes the same shared fields the
                ' print loop changed.
                nomefantasiabkp = NomeFantasia
                razaobkp = RazaoSocial
                'envia o email
                If Not NumeroNotas = "" Then
                    Dim vtstring() As String = Split(NumeroNotas, "|")

                    Dim i As Long
                    Dim DadosEmpresaCotacao As New DataTable
                    Dim DadosEmpresaSeparacao As New DataTable
                    For i = LBound(vtstring) To UBound(vtstring)
                        If IsNumeric(vtstring(i)) Then
                            Try
                                CotacaoCompra.numero_cotacao = vtstring(i)
                                DadosEmpresaCotacao = CotacaoCompra.ConsultaIdlojaCotacao()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                            If DadosEmpresaCotacao.Rows.Count > 0 Then
                                Idloja = DadosEmpresaCotacao.Rows(0)("Idloja")
                                Try
                                    CotacaoCompraSeparacao.idloja = Idloja
                                    DadosEmpresaSeparacao = CotacaoCompraSeparacao.ConsultaEmpresa()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try
                                If DadosEmpresaSeparacao.Rows.Count <> 0 Then
                                    NomeFantasia = DadosEmpresaSeparacao.Rows(0)("Fantasia")
                                    RazaoSocial = DadosEmpresaSeparacao.Rows(0)("razao")
                                End If
                            End If
                            DadosEmpresaSeparacao = Nothing
                            DadosEmpresaCotacao = Nothing
                            ' vNumeroCotacao is overwritten with each new number and is not
                            ' restored below, so afterwards it holds the last generated quotation
                            ' rather than the original.
                            vNumeroCotacao = vtstring(i)
                            FormChamaEmailCotacaoCompra = vNumeroCotacao
                            ' The email routine receives the original logged-in store through
                            ' FormChamaEmailIdLoja. Idloja and the names meanwhile point at the
                            ' store of the order being sent.
                            FormChamaEmailIdLoja = idlojabkp
                            ' The number of the order to send is handed over through
                            ' FormChamaEmailCotacaoCompra, set just above.
                            frm_cotacao_compras.GeraEnviarEmailPedidoFinalizado()
                        End If
                    Next

                End If

                RazaoSocial = razaobkp
                NomeFantasia = nomefantasiabkp
                Idloja = idlojabkp

                FormChamaEmailIdLoja = ""

                ' Clears the observation that served as fallback text for every order, then calls
                ' Voltar.
                txtObservacaoCotacaoAutorizada.Text = ""

                Voltar()
            Else
                DadosSeparacaoEmpresa = Nothing
                ' Reached when the per-store grouping returns no rows even though the first query
                ' found separated products; nothing has been written at this point.
                MsgBox("Não foi possível selecionar as empresas,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            ' Logs the error number and description from the Err object. No message box is shown
            ' on this path.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the observation and product entry fields and puts the company selector back on its
    ''' first item; any error is only logged.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtObservacaoCotacaoAutorizada.Text = ""
            cboEmpresa.SelectedIndex = 0
            txtCodigoProdutoLancamento.Text = ""
            txtDescricaoProdutoLancamento.Text = ""
            txtQtdPendenteProdutoLancamento.Text = ""
            txtUnidadeProdutoLancamento.Text = ""
            txtQuantidadeProdutoLancamento.Text = ""

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
