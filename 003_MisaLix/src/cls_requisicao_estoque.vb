Imports System.IO
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient

Public Class cls_requisicao_estoque

#Region "Nova estrutura"
    ''' <summary>
    ''' Classe que grava os dados gerais das requisições
    ''' </summary>
    ''' <remarks></remarks>
    Public DadosGerais As New cls_requisicao_estoque_dados_requisicao
    ''' <summary>
    ''' Holds the item being written: GravaProduto, GravaDadosGrid, gravarObservacao and
    ''' FinalizarRequisicao read its code, quantities and observation, so the caller fills it (or
    ''' GravaSolicitacao fills it row by row) before those calls. Together with DadosGerais it is
    ''' the input of the methods that filter lines by DadosGerais.IdLojaCadastro and
    ''' DadosGerais.NumeroRequisicao.
    ''' </summary>
    Public Produto As New cls_requisicao_estoque_produto

    ''' <summary>
    ''' Product register helper reused by several methods; its IdLojaCadastro is overwritten before
    ''' each lookup, sometimes with the session store and sometimes with a line's own store, so each
    ''' method sets it again rather than relying on a previous call.
    ''' </summary>
    Private produtoCadastro As New cls_produto_venda
    ''' <summary>
    ''' Shared stock helper. Its Produto, Data and DadosEstoque properties are set one by one before
    ''' each ObterQuantidadeProduto or GravaProdutoEstoqueNovo call, and a property not set in a
    ''' branch keeps whatever the previous line or method left there.
    ''' </summary>
    Private historicoEstoque As New cls_historico_estoque
    ''' <summary>
    ''' Used for RemoveApostrofo and CarregaDadosEmpresa; GravaProduto recreates it when it has been
    ''' set to Nothing.
    ''' </summary>
    Private utilitario As New cls_utilitarios
    ''' <summary>
    ''' Solicitation helper: GravaSolicitacao reads the lines to copy from it, FinalizarRequisicao
    ''' passes the linked number to BaixaSolicitacao and ExcluirRequisicaoRealizada passes it to
    ''' VoltaSolicitacao.
    ''' </summary>
    Private solicitacoes As New cls_estoque_solicitacao
    ''' <summary>
    ''' Turns a stock sector description into its code for the id_setororigem and id_setordestino
    ''' columns written by GravaProduto.
    ''' </summary>
    Private SetorEstoque As New cls_setor_estoque

    ''' <summary>
    ''' Runs the value through Convert.ToString and MySqlHelper.EscapeString so it can sit between
    ''' single quotes in the concatenated SQL of the methods below; quotes and backslashes inside
    ''' the value are escaped instead of ending the literal.
    ''' </summary>
    Private Shared Function EscapaTexto(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' Método que grava as observações do item lançado na requisição de mercadoria
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub gravarObservacao()
        ' Writes the same observation onto every non-deleted line of the requisition, because the
        ' observation is repeated on each product line rather than kept in a separate header row.
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET observacao = '" & EscapaTexto(Produto.ObsRequicao) & "' WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")
        Catch ex As Exception
            ' Failures are rethrown as a new exception carrying only the message, the same pattern
            ' used by the other methods, so callers see the database or conversion text but not
            ' the original exception type.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Método que imprime o relatório da requisição de mercadoria
    ''' </summary>
    ''' <param name="vNumeroRequisicao">Numero da requisição</param>
    ''' <param name="vLancamento">Verdadeiro se a requisição ainda está em lançamento</param>
    ''' <remarks>Lembrando que o datasource já está configurado a que se ter o cuidado ao mandar imprimir</remarks>
    Public Sub ImprimirRequisicaoMercadoria(vNumeroRequisicao As String, vLancamento As Boolean)
        ' Builds one report row per non-deleted line of the requisition and opens the preview.
        ' With vLancamento True the stock columns are computed from today's balance in the origin
        ' sector; with False they come from the snapshot columns that
        ' GravaQuantidadeEstoqueProdutoRequisicao saved during FinalizarRequisicao.
        Try
            Dim setor_consumo, tipo_operacao As String
            Dim vSetorOrigem, vSetorDestino As String

            Dim relOperacao As New relatorio_estoque_requisicao_finalizada
            Dim dtInformacoesProdutos, vDadosProduto As New DataTable

            Dim vDateTime, vDataBase As DateTime
            Dim vNomeOperadorSolicitante, vNomeOperador, vDescricaoProduto As String
            Dim vCodigoProduto As Double
            Dim vQtdTotalVenda As Double
            Dim vPrecoCompra As Double
            Dim vFatorCompra As Double

            Dim ValorTotal As Double
            Dim vSomaValorEstoqueAnteriorProduto As Double
            Dim vSomaValorEstoqueInformadoProduto As Double
            Dim vSomaValorEstoqueAtualProduto As Double
            Dim vSomaValorEstoqueTotalProduto As Double
            Dim Observacao As String
            Dim vDadosFechamento As New DataTable
            Dim vSubGrupo As String
            Dim vSaldoReposicao As Double
            Dim vSaldoAtual As Double
            Dim vQuantidadeSaldo As Double
            Dim vSaldoFator As Double

            'seta a primeira coluna
            vDadosFechamento.Columns.Add("numero_requisicao", GetType(Double))
            ' Column order matters: Rows.Add further down fills this table by position, so adding,
            ' removing or moving a column here must be matched in that call.
            vDadosFechamento.Columns.Add("datahora", GetType(DateTime))
            vDadosFechamento.Columns.Add("nome_operadorsolicitante", GetType(String))
            vDadosFechamento.Columns.Add("data_base", GetType(DateTime))
            vDadosFechamento.Columns.Add("nome_operador", GetType(String))
            vDadosFechamento.Columns.Add("codigo_produto", GetType(Double))
            vDadosFechamento.Columns.Add("descricao_produto", GetType(String))
            vDadosFechamento.Columns.Add("preco_compra", GetType(Double))
            vDadosFechamento.Columns.Add("fator_compra", GetType(Double))
            vDadosFechamento.Columns.Add("ValorUnitarioVenda", GetType(Double))
            vDadosFechamento.Columns.Add("estoque_fator_venda_anterior", GetType(Double))
            vDadosFechamento.Columns.Add("qtdinformada_fator_venda", GetType(Double))
            vDadosFechamento.Columns.Add("estoque_fator_venda_atual", GetType(Double))
            vDadosFechamento.Columns.Add("und_venda", GetType(String))
            vDadosFechamento.Columns.Add("ValorEstoque", GetType(Double))
            vDadosFechamento.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(Double))
            vDadosFechamento.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(Double))
            vDadosFechamento.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(Double))
            vDadosFechamento.Columns.Add("SomaValorEstoque", GetType(Double))
            vDadosFechamento.Columns.Add("observacao", GetType(String))

            ' Only the grand total accumulates across rows; the other three sums are reset to 0
            ' for each row and reach the report as 0.
            vSomaValorEstoqueTotalProduto = 0
            vSomaValorEstoqueInformadoProduto = 0
            vSomaValorEstoqueAnteriorProduto = 0
            vSomaValorEstoqueAtualProduto = 0

            ' The store comes from DadosGerais while the number comes from the parameter, so both
            ' must refer to the same requisition; with no matching line the table stays empty and
            ' the report opens without rows.
            dtInformacoesProdutos = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(vNumeroRequisicao) & "'")

            If dtInformacoesProdutos.Rows.Count > 0 Then
                For i As Integer = 0 To dtInformacoesProdutos.Rows.Count - 1
                    vDateTime = CDate(dtInformacoesProdutos.Rows(i).Item("datahora"))
                    vNomeOperadorSolicitante = CStr(dtInformacoesProdutos.Rows(i).Item("nome_operadorsolicitante"))
                    vDataBase = CDate(dtInformacoesProdutos.Rows(i).Item("data_base"))
                    vNomeOperador = CStr(dtInformacoesProdutos.Rows(i).Item("nome_operador"))
                    vCodigoProduto = CDbl(dtInformacoesProdutos.Rows(i).Item("codigo_produto"))
                    vDescricaoProduto = CStr(dtInformacoesProdutos.Rows(i).Item("Descricao_produto"))
                    vPrecoCompra = CDbl(dtInformacoesProdutos.Rows(i).Item("Preco_Compra"))
                    vFatorCompra = CDbl(dtInformacoesProdutos.Rows(i).Item("fator"))

                    ' The register lookup uses the session store Idloja rather than
                    ' DadosGerais.IdLojaCadastro. Rows(0) expects the product to exist; an empty
                    ' result raises an exception, which the Catch turns into an ArgumentException.
                    produtoCadastro.IdLojaCadastro = Idloja
                    vDadosProduto = produtoCadastro.PesquisaProduto(vCodigoProduto, False)

                    ' The sale unit name from the register is what the report shows in the
                    ' und_venda column.
                    vSubGrupo = CStr(vDadosProduto.Rows(0).Item("Und_Venda"))
                    vQtdTotalVenda = CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_total"))
                    ' Cost per sale unit: the purchase price stored on the line divided by the
                    ' line's fator. Example: Preco_Compra 24 and fator 12 give 2 per sale unit.
                    vSaldoReposicao = vPrecoCompra / vFatorCompra

                    ' While the requisition is still being entered, the values follow the same
                    ' formula GravaQuantidadeEstoqueProdutoRequisicao stores at finalization:
                    ' today's origin balance plus qtd_total for the 'anterior' column and the
                    ' balance alone for the 'atual' column. Example: balance 40 and qtd_total 5
                    ' give 45 and 40. When the balance cannot be read, both keep the previous
                    ' row's values (0 on the first row).
                    If vLancamento = True Then

                        historicoEstoque.Produto.CodigoProduto = vCodigoProduto
                        historicoEstoque.Produto.IdLojaCadastro = Idloja
                        historicoEstoque.Produto.SetorEstoque = CStr(dtInformacoesProdutos.Rows(i).Item("setor_origem"))

                        historicoEstoque.Data.DataEstoque = Date.Now.Date
                        If historicoEstoque.ObterQuantidadeProduto(True) = True Then
                            vSaldoAtual = historicoEstoque.Produto.QtdUndVenda + vQtdTotalVenda
                            vSaldoFator = historicoEstoque.Produto.QtdUndVenda
                        End If
                    Else

                        ' For a finalized requisition the stored snapshot is used:
                        ' qtd_estoquevenda is the origin balance read after the movements were
                        ' posted plus qtd_total, qtd_difestoquevenda is that balance alone.
                        vSaldoAtual = CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_estoquevenda"))
                        vSaldoFator = CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_difestoquevenda"))

                    End If
                    vQuantidadeSaldo = vQtdTotalVenda
                    ' Line value at cost: qtd_total times cost per sale unit. Example: 5 units at
                    ' 2 give 10, which is also added to the running grand total, so the last row
                    ' carries the total of the whole requisition.
                    ValorTotal = vQuantidadeSaldo * vSaldoReposicao

                    vSomaValorEstoqueAnteriorProduto = 0
                    vSomaValorEstoqueInformadoProduto = 0
                    vSomaValorEstoqueAtualProduto = 0
                    vSomaValorEstoqueTotalProduto += ValorTotal

                    ' Observation, sectors and operation type are overwritten on each pass, so the
                    ' report header below shows the values of the last line read.
                    Observacao = CStr(dtInformacoesProdutos.Rows(i).Item("observacao"))
                    vSetorOrigem = CStr(dtInformacoesProdutos.Rows(i).Item("setor_origem"))
                    vSetorDestino = CStr(dtInformacoesProdutos.Rows(i).Item("setor_destino"))
                    tipo_operacao = CStr(dtInformacoesProdutos.Rows(i).Item("tipo_Operacao"))

                    ' The consumption or loss sector is only read for lines that are not SAIDA;
                    ' after a SAIDA line it keeps the value an earlier line set.
                    If tipo_operacao <> "SAIDA" Then
                        setor_consumo = CStr(dtInformacoesProdutos.Rows(i).Item("setor_consumo"))
                    End If

                    ' Positional mapping: vSaldoReposicao fills ValorUnitarioVenda, vSaldoAtual
                    ' the 'anterior' stock column, qtd_total the informed column, vSaldoFator the
                    ' 'atual' column, ValorTotal the line value and the running grand total
                    ' SomaValorEstoque.
                    vDadosFechamento.Rows.Add(vNumeroRequisicao, vDateTime, vNomeOperadorSolicitante, vDataBase, vNomeOperador, _
                                              vCodigoProduto, vDescricaoProduto, vPrecoCompra, vFatorCompra, vSaldoReposicao, _
                                              vSaldoAtual, vQuantidadeSaldo, vSaldoFator, vSubGrupo, ValorTotal, vSomaValorEstoqueAnteriorProduto _
                                              , vSomaValorEstoqueInformadoProduto, vSomaValorEstoqueAtualProduto, vSomaValorEstoqueTotalProduto, Observacao)

                Next
            End If

            ' The report parameters take the last row's values: origin sector into
            ' RequisicaoSaidaPerca, destination into RequisicaoEntradaPerca and the operation type
            ' into SetorRequisicao.
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(relOperacao)
            relOperacao.DataSource = vDadosFechamento
            relOperacao.Empresa.Value = NomeFantasia
            relOperacao.RequisicaoSaidaPerca.Value = vSetorOrigem
            relOperacao.RequisicaoEntradaPerca.Value = vSetorDestino
            relOperacao.numeroRequisicao.Value = vNumeroRequisicao
            relOperacao.SetorRequisicao.Value = tipo_operacao
            ' The consumption/loss field starts hidden and is shown only for operations other than
            ' SAIDA, where the entry-stock field is hidden instead; FinalizarRequisicao posts no
            ' entry movement for those operations.
            relOperacao.lblSetorConsumoPerda.Visible = False
            relOperacao.SetorConsumoPerda.Visible = False

            If tipo_operacao <> "SAIDA" Then
                relOperacao.lblSetorConsumoPerda.Visible = True
                relOperacao.SetorConsumoPerda.Visible = True
                relOperacao.SetorConsumoPerda.Value = setor_consumo

                relOperacao.lblEstoqueEntrada.Visible = False
                relOperacao.txtEstoqueEntrada.Visible = False

            End If

            ' Both settings keep the preview from asking for parameter values, since every
            ' parameter was assigned above.
            printTool.AutoShowParametersPanel = False
            relOperacao.RequestParameters = False

            'nome e versao
            relOperacao.txtVersao.Text = NomeVersaoGw
            'logo
            If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                ' The store logo is cached under TempImg in the application folder and downloaded
                ' from the database server's web port only when the cached copy is missing; if the
                ' download reports failure, the bundled logo_gestor.png is used.
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    relOperacao.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    relOperacao.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                relOperacao.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If
            ' Opens the preview window; printing or exporting is left to that window, and the
            ' method returns nothing.
            relOperacao.ShowRibbonPreviewDialog()

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Método que retorna a requisição para o gerenciamento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RetornarRequisicaoRealizada()
        ' Only finalized lines not yet returned (finalizado = 1, retorno = 0) are updated. The
        ' current user is written both as the solicitant and as the returning operator, together
        ' with the return date, time and DadosGerais.motivo_retorno, on every line of the
        ' requisition.
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET retorno = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operadorsolicitante = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operadorsolicitante = '" & EscapaTexto(NomeUsuarioAbertura) & "', retorno = '" & EscapaTexto(DadosGerais.retorno) & "', motivo_retorno = '" & EscapaTexto(DadosGerais.motivo_retorno) & "', datahora_retorno = '" & ObterDataHoraPadraoMysql() & "', data_retorno = '" & ObterDataAtualPadraoMysql() & "', nome_retorno = '" & EscapaTexto(NomeUsuarioAbertura) & "' WHERE finalizado = 1 AND retorno = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Excluir produto sem a quantidade informada
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirProdutoSemQtd()
        ' Soft-deletes only the lines whose qtd_total is zero or negative, the same condition
        ' VerificaPendenciaRequisicao reports as missing quantity; the current user and time are
        ' stamped on those lines.
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' and qtd_total<=0")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Excluir requisição pendente
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirRequisicaoPendente()
        ' Soft-deletes every non-deleted line of the requisition whatever its finalizado value; no
        ' stock movement is written or removed, unlike ExcluirRequisicaoRealizada.
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Método que imprime o relatório com as requisições voltaram
    ''' </summary>
    ''' <remarks>Lembrando que o datasource já está configurado a que se ter o cuidado ao mandar imprimir</remarks>
    Public Sub ImprimirRequisicaoVoltaram(Optional ByVal dataInicio As String = "", Optional ByVal dataFinal As String = "", Optional ByVal NomesEmpresas As String = "", Optional ByVal vUnidade As String = "", Optional ByVal Lojas As String = "", Optional grdRequisicao As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal vTextoParametro As String = "")

        ' Prints returned requisitions. Without vUnidade it lists the current store's requisitions
        ' that are finalized and returned; with vUnidade it lists the requisition numbers
        ' collected from grdRequisicao in any store, and the TotalRequisicoes parameter is the
        ' cost value of all their items.
        Try
            Dim relMaster As New relatorio_requisicao_mercadoria_volta
            Dim relEntrada As New relatorio_requisicao_mercadoria_volta_entrada
            Dim relSaida As New relatorio_requisicao_mercadoria_volta_saida

            Dim vDadosNumeroRequisicao As New DataTable

            Dim vQuantidadeEntrada, vValorUnidadeVenda As Double
            Dim vNumeroCompleto As Double
            Dim NumeroRequisicao As String
            Dim dtInformacoesProdutos, dtInformacoesEntrada, dtInformacoesProdutosTodos As New DataTable
            Dim vTotalNumeroRequisicaoSaida As Double
            Dim vDateTime, vDataBase As DateTime
            Dim vNomeOperador, vNomeOperadorSolicitante As String
            Dim vNumeroRequisicao As Double
            Dim vTipoOperacao, vSetorConsumoPerda, vObservacao As String

            ' The master report's subreport is bound to the exit-side report instance.
            relMaster.subRequisicaoMercadoriaSaidaVolta.ReportSource = relSaida

            vDadosNumeroRequisicao.Columns.Add("datahora", GetType(DateTime))
            vDadosNumeroRequisicao.Columns.Add("nome_operador", GetType(String))
            vDadosNumeroRequisicao.Columns.Add("numero_requisicao", GetType(Double))
            vDadosNumeroRequisicao.Columns.Add("nome_operadorsolicitante", GetType(String))
            vDadosNumeroRequisicao.Columns.Add("data_base", GetType(DateTime))
            vDadosNumeroRequisicao.Columns.Add("tipo_operacao", GetType(String))
            vDadosNumeroRequisicao.Columns.Add("setor_consumo", GetType(String))
            vDadosNumeroRequisicao.Columns.Add("Observacao", GetType(String))

            vTotalNumeroRequisicaoSaida = 0
            vQuantidadeEntrada = 0

            ' Collects the grid's numbers into a comma-separated list for the SQL IN below. A
            ' value is skipped only when it equals the value just before it, so rows 10, 10, 12,
            ' 10 give '10,12,10'; repeats that are not adjacent stay in the list, which IN
            ' accepts.
            If IsNothing(grdRequisicao) = False Then

                NumeroRequisicao = ""
                For i = 0 To grdRequisicao.RowCount - 1
                    If NumeroRequisicao = "" Then
                        NumeroRequisicao = grdRequisicao.GetRowCellValue(i, "Nº Requisicao")
                        vNumeroCompleto = NumeroRequisicao
                    Else
                        If grdRequisicao.GetRowCellValue(i, "Nº Requisicao") <> vNumeroCompleto Then
                            vNumeroCompleto = grdRequisicao.GetRowCellValue(i, "Nº Requisicao")
                            NumeroRequisicao = NumeroRequisicao & "," & grdRequisicao.GetRowCellValue(i, "Nº Requisicao")

                        End If
                    End If
                Next
                Dim valor As String() = Nothing
                valor = Split(NumeroRequisicao, ",", NumeroRequisicao.Length)
                If valor.Length > 0 AndAlso NumeroRequisicao.EndsWith(",") Then
                    NumeroRequisicao = Mid(NumeroRequisicao, 1, NumeroRequisicao.Length - 1)
                End If

            End If

            ' Empty vUnidade filters by the current store and the finalizado and retorno flags;
            ' otherwise only the grid's number list is used, with no store filter. GROUP BY
            ' numero_requisicao gives one header row per requisition, MySQL taking the other
            ' columns from one of its lines.
            If vUnidade = "" Then
                dtInformacoesProdutosTodos = RealizaConecaoMysqlDataTable("SELECT datahora, nome_operador, numero_requisicao, nome_operadorsolicitante, data_base, tipo_operacao, setor_consumo, observacao " &
                                                                              "FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & DadosGerais.IdLojaCadastro & "' AND finalizado = 1 AND " &
                                                                              "retorno = 1 GROUP BY numero_requisicao ORDER BY numero_requisicao ASC")
            Else
                dtInformacoesProdutosTodos = RealizaConecaoMysqlDataTable("SELECT datahora, nome_operador, numero_requisicao, nome_operadorsolicitante, data_base, tipo_operacao, setor_consumo, observacao " &
                                                                         "FROM gw_requisicaolancamento WHERE excluido = 0 AND numero_requisicao in (" & NumeroRequisicao & ")  GROUP BY numero_requisicao ORDER BY numero_requisicao ASC")
            End If

            If dtInformacoesProdutosTodos.Rows.Count > 0 Then
                For j As Integer = 0 To dtInformacoesProdutosTodos.Rows.Count - 1
                    vDateTime = CDate(dtInformacoesProdutosTodos.Rows(j).Item("datahora"))
                    vNomeOperador = CStr(dtInformacoesProdutosTodos.Rows(j).Item("nome_operador"))
                    vNumeroRequisicao = CDbl(dtInformacoesProdutosTodos.Rows(j).Item("numero_requisicao"))
                    vNomeOperadorSolicitante = CStr(dtInformacoesProdutosTodos.Rows(j).Item("nome_operadorsolicitante"))
                    vDataBase = CDate(dtInformacoesProdutosTodos.Rows(j).Item("data_base"))
                    vTipoOperacao = CStr(dtInformacoesProdutosTodos.Rows(j).Item("tipo_operacao"))
                    vSetorConsumoPerda = CStr(dtInformacoesProdutosTodos.Rows(j).Item("setor_consumo"))

                    ' In the multi-store mode the observation gets a label prefix for the report.
                    If vUnidade = "" Then
                        vObservacao = CStr(dtInformacoesProdutosTodos.Rows(j).Item("observacao"))
                    Else
                        vObservacao = "Observação :" & dtInformacoesProdutosTodos.Rows(j).Item("observacao")
                    End If

                    vDadosNumeroRequisicao.Rows.Add(vDateTime, vNomeOperador, vNumeroRequisicao, vNomeOperadorSolicitante, vDataBase,
                                                    vTipoOperacao, vSetorConsumoPerda, vObservacao)

                Next
            Else
                ' With no matching requisition the method returns without opening any report.
                Exit Sub
            End If

            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(relMaster)

            relMaster.DataSource = vDadosNumeroRequisicao
            ' Single-store mode uses the session trade name and a fixed title; multi-store mode
            ' uses the store names and title text passed in, with the title upper-cased.
            If vUnidade = "" Then
                relMaster.Empresa.Value = NomeFantasia
                relMaster.TituloRelatorio.Value = "Relatório de Requisição"
            Else
                relMaster.Empresa.Value = NomesEmpresas
                relMaster.TituloRelatorio.Value = UCase(vTextoParametro)
            End If

            relMaster.Unidade.Value = vUnidade
            relMaster.Lojas.Value = Lojas
            printTool.AutoShowParametersPanel = False
            relMaster.RequestParameters = False

            relMaster.txtVersao.Text = NomeVersaoGw

            ' Second query reads every item line, not grouped, with the same filter, to total the
            ' value of all listed requisitions; idloja is read per line because in multi-store
            ' mode the lines come from several stores.
            dtInformacoesProdutosTodos = RealizaConecaoMysqlDataTable("SELECT codigo_produto, qtd_informada, unidade_selecionada, datahora, nome_operador, " &
                                                         "numero_requisicao, nome_operadorsolicitante, data_base, idloja, tipo_operacao, setor_consumo, observacao " &
                                                        "FROM gw_requisicaolancamento WHERE excluido = 0 AND " & If(vUnidade = "", "idloja = '" & DadosGerais.IdLojaCadastro & "' " &
                                                         "AND finalizado = 1 AND retorno = 1", "numero_requisicao in (" & NumeroRequisicao & ")") & " ORDER BY numero_requisicao ASC")

            If dtInformacoesProdutosTodos.Rows.Count > 0 Then
                For k As Integer = 0 To dtInformacoesProdutosTodos.Rows.Count - 1
                    ' The register is searched in the line's own store so the price and factor
                    ' used belong to that store.
                    If IsNothing(produtoCadastro) Then
                        produtoCadastro = New cls_produto_venda
                    End If
                    produtoCadastro.IdLojaCadastro = CStr(dtInformacoesProdutosTodos.Rows(k).Item("idloja"))
                    dtInformacoesProdutos = produtoCadastro.PesquisaProduto(CDbl(dtInformacoesProdutosTodos.Rows(k).Item("codigo_produto")), False)

                    ' vUnidade '0' means purchase-unit values; any other value, empty included,
                    ' means sale units. In sale units the cost per unit is preco_compra /
                    ' fator_conversao and a quantity entered in purchase units
                    ' (unidade_selecionada 0) is first multiplied by the factor. Example: preco
                    ' 24, factor 12, qtd 3: unit 0 gives 3 × 12 × 2 = 72, other units give 3 × 2 =
                    ' 6.
                    If vUnidade <> "0" Then

                        If dtInformacoesProdutosTodos.Rows(k).Item("unidade_selecionada") = 0 Then
                            vValorUnidadeVenda = CDbl(dtInformacoesProdutos.Rows(0).Item("preco_compra")) / CDbl(dtInformacoesProdutos.Rows(0).Item("fator_conversao"))
                            vQuantidadeEntrada = (CDbl(dtInformacoesProdutosTodos.Rows(k).Item("qtd_informada") * dtInformacoesProdutos.Rows(0).Item("fator_conversao")) * vValorUnidadeVenda)

                        Else
                            vValorUnidadeVenda = CDbl(dtInformacoesProdutos.Rows(0).Item("preco_compra")) / CDbl(dtInformacoesProdutos.Rows(0).Item("fator_conversao"))
                            vQuantidadeEntrada = (CDbl(dtInformacoesProdutosTodos.Rows(k).Item("qtd_informada")) * vValorUnidadeVenda)

                        End If

                    Else
                        ' Purchase-unit mode: the price is per purchase unit, so a quantity
                        ' entered in sale units is divided by the factor first. Example: 36 sale
                        ' units with factor 12 and preco 24 give 36 / 12 × 24 = 72; 3 purchase
                        ' units give 3 × 24 = 72 as well.
                        If dtInformacoesProdutosTodos.Rows(k).Item("unidade_selecionada") = 0 Then
                            vValorUnidadeVenda = CDbl(dtInformacoesProdutos.Rows(0).Item("preco_compra"))
                            vQuantidadeEntrada = (CDbl(dtInformacoesProdutosTodos.Rows(k).Item("qtd_informada")) * vValorUnidadeVenda)

                        Else
                            vValorUnidadeVenda = CDbl(dtInformacoesProdutos.Rows(0).Item("preco_compra"))
                            vQuantidadeEntrada = (CDbl(dtInformacoesProdutosTodos.Rows(k).Item("qtd_informada") / dtInformacoesProdutos.Rows(0).Item("fator_conversao")) * vValorUnidadeVenda)
                        End If

                    End If
                    ' Accumulated over every line of every listed requisition and shown as the
                    ' TotalRequisicoes parameter.
                    vTotalNumeroRequisicaoSaida += vQuantidadeEntrada
                Next
            End If

            relMaster.TotalRequisicoes.Value = vTotalNumeroRequisicaoSaida

            'logo
            If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                ' Same logo caching as in ImprimirRequisicaoMercadoria: cached copy first,
                ' download when missing, bundled logo when the download fails.
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    relMaster.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    relMaster.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                relMaster.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If

            relMaster.ShowRibbonPreviewDialog()

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Método grava o setor de estoque de entrada da requisição de mercadoria
    ''' </summary>
    ''' <remarks></remarks>
    Public Function AlteraEstoqueEntradaRequisicao() As Boolean

        ' Changes the destination sector on every non-deleted line so the requisition keeps a
        ' single destination; id_setordestino is not updated here. It returns True or throws, so
        ' False is never returned.
        Try
            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set setor_destino='" & EscapaTexto(DadosGerais.EstoqueEntrada) & "' where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que verifica se a requisição não está pendente, evitara que a requisição fique sem quantidade para ser finalizada
    ''' </summary>
    ''' <returns>Verdadeiro = Pendência; Falso = Nenhuma pendência</returns>
    ''' <remarks></remarks>
    Public Function VerificaPendenciaRequisicao() As Boolean

        ' Builds DadosGerais.Ocorrencia with one line per problem and returns True when it is not
        ' empty. A line with qtd_total of zero or less is reported as missing quantity; any other
        ' line is compared with today's sale-unit balance in its origin sector. Example: qtd_total
        ' 5 against a balance of 3 adds a 'Sem a qtd no estoque' message.
        Dim dtInformacoesRequisicao As New DataTable

        Try
            ' Cleared first so messages from an earlier check on the same object do not make this
            ' one report a pendency.
            DadosGerais.Ocorrencia = ""

            If IsNothing(historicoEstoque) = True Then
                historicoEstoque = New cls_historico_estoque
            End If

            dtInformacoesRequisicao = RealizaConecaoMysqlDataTable("select id,qtd_total,codigo_produto,descricao_produto,setor_origem from gw_requisicaolancamento where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")

            If dtInformacoesRequisicao.Rows.Count > 0 Then

                For i = 0 To dtInformacoesRequisicao.Rows.Count - 1

                    If CDec(dtInformacoesRequisicao.Rows(i).Item("qtd_total")) <= CDec(0) Then
                        DadosGerais.Ocorrencia += vbCrLf & "Produto " & dtInformacoesRequisicao.Rows(i).Item("descricao_produto") & " Sem a qtd informada"
                    Else
                        historicoEstoque.Produto.CodigoProduto = dtInformacoesRequisicao.Rows(i).Item("codigo_produto")
                        historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                        historicoEstoque.Produto.SetorEstoque = dtInformacoesRequisicao.Rows(i).Item("setor_origem")
                        historicoEstoque.Data.DataEstoque = Date.Now.Date
                        ' When the balance cannot be read the line gets no message, so only a
                        ' successful read can flag a shortage.
                        If historicoEstoque.ObterQuantidadeProduto(True) Then
                            If CDec(dtInformacoesRequisicao.Rows(i).Item("qtd_total")) > CDec(historicoEstoque.Produto.QtdUndVenda) Then
                                DadosGerais.Ocorrencia += vbCrLf & "Produto " & dtInformacoesRequisicao.Rows(i).Item("descricao_produto") & " Sem a qtd no estoque"
                            End If
                        End If
                    End If
                Next

                If Not DadosGerais.Ocorrencia = "" Then
                    Return True
                Else
                    Return False
                End If

            Else
                ' A requisition with no non-deleted lines is an error rather than 'no pendency';
                ' the Catch rethrows it with the same message.
                Throw New Exception("Requisição não foi encontrada,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega as informações das requisições mercadoria que estão pendente,para não ficar vago no estoque de uma, e não ter na outra
    ''' </summary>
    ''' <returns>Retorna um DataTable com os dados</returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesGridRequisicaoMercadoriaPendente() As DataTable

        ' Lists the store's requisitions not yet finalized, one row per number (GROUP BY), newest
        ' first by id. Reopened requisitions appear here too, because
        ' ExcluirHistoricoRequisicaoRetornada sets finalizado back to 0 without changing retorno.
        Dim dtInformacoesRequisicao, dtInformacoes As New DataTable

        Try
            dtInformacoes.Columns.Add("Nº de Requisição", GetType(Double))
            dtInformacoes.Columns.Add("Data", GetType(DateTime))
            dtInformacoes.Columns.Add("Operador", GetType(String))
            dtInformacoes.Columns.Add("Tipo da Operação", GetType(String))
            dtInformacoes.Columns.Add("Setor de Origem", GetType(String))
            dtInformacoes.Columns.Add("Setor de Destino", GetType(String))
            dtInformacoes.Columns.Add("Retorno", GetType(String))

            dtInformacoesRequisicao = RealizaConecaoMysqlDataTable("select id, numero_requisicao, datahora, nome_operador, tipo_Operacao, setor_origem," &
                                                                   " setor_destino, retorno from gw_requisicaolancamento where excluido=0 and " _
                                                                   & "idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and finalizado = 0 group by numero_requisicao order by id desc")

            If dtInformacoesRequisicao.Rows.Count > 0 Then
                For i = 0 To dtInformacoesRequisicao.Rows.Count - 1
                    ' Values are added by position in the order of the columns declared above;
                    ' retorno 0 shows NÃO and any other value SIM.
                    dtInformacoes.Rows.Add(dtInformacoesRequisicao.Rows(i).Item("numero_requisicao"),
                                        dtInformacoesRequisicao.Rows(i).Item("datahora"),
                                        dtInformacoesRequisicao.Rows(i).Item("nome_operador"),
                                        dtInformacoesRequisicao.Rows(i).Item("tipo_Operacao"),
                                        dtInformacoesRequisicao.Rows(i).Item("setor_origem"),
                                        dtInformacoesRequisicao.Rows(i).Item("setor_destino"),
                                          IIf(dtInformacoesRequisicao.Rows(i).Item("retorno") = 0, "NÃO", "SIM"))

                Next
            End If

            dtInformacoesRequisicao = Nothing
            Return dtInformacoes

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que grava o produto na tabela de lançameto da gw_requisicaolancamento
    ''' </summary>
    ''' <returns>Retorno verdadeiro se foi gravado com sucesso</returns>
    ''' <remarks></remarks>
    Public Function GravaProduto(Optional ByVal VerificaEstoque As Boolean = True) As Boolean

        ' Adds or updates one product line. Order: validate the date, the product and the stock,
        ' get a requisition number when none exists, find or create the line for this product,
        ' then overwrite all of its columns in one UPDATE by id. A second call for a product
        ' already in the requisition therefore replaces its quantities instead of adding to them.
        Dim dtInformacoes As New DataTable
        Dim vId, vNomeEmpresa As String
        Dim setor_origem, setor_destino, SaldoAtual, SaldoCompras As Double
        Try

            If IsNothing(utilitario) = True Then
                utilitario = New cls_utilitarios
            End If

            If IsNothing(SetorEstoque) Then
                SetorEstoque = New cls_setor_estoque
            End If

            ' Assigning Nothing to a Double gives 0, so when a sector description is empty its
            ' code column is written as 0.
            setor_origem = Nothing
            setor_destino = Nothing

            ' DataRequisicao must parse as a date because it is both the stock date for the
            ' balance check and the data_base stored on the line.
            If IsDate(DadosGerais.DataRequisicao) = False Then
                Throw New Exception("Data da requisição inválida,operação cancelada!")
            End If

            produtoCadastro.IdLojaCadastro = DadosGerais.IdLojaCadastro
            produtoCadastro.CodigoProduto = Produto.CodigoProduto
            produtoCadastro.UnidadeVenda = Produto.CodigoProduto

            ' Loads the description, units, factor, price, group and subgroup that the final
            ' UPDATE copies into the line; a False result stops the operation before anything is
            ' written.
            If produtoCadastro.CarregaVariaveisProdutoSelecionado(Produto.CodigoProduto, "") = False Then
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If

            ''verificando o estoque
            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
            ' The balance is read in the exit sector on the requisition date, not on today's date,
            ' so a back-dated requisition is checked against the stock of that date.
            historicoEstoque.Produto.CodigoProduto = Produto.CodigoProduto
            historicoEstoque.Produto.SetorEstoque = DadosGerais.EstoqueSaida
            historicoEstoque.Data.DataEstoque = DadosGerais.DataRequisicao
            If historicoEstoque.ObterQuantidadeProduto(True) = False Then
                Throw New Exception("Não foi possível selecionar os dados do produto,operação cancelada!")
            End If

            ' Only SAIDA needs two different sectors; loss and consumption requisitions are not
            ' checked here.
            If DadosGerais.SetorRequisicao = "SAIDA" Then
                If DadosGerais.EstoqueEntrada = DadosGerais.EstoqueSaida Then
                    Throw New Exception("Estoque de saída e entrada não podem ser iguais,operação cancelada!")
                End If
            End If

            SaldoAtual = historicoEstoque.Produto.QtdUndVenda
            SaldoCompras = historicoEstoque.Produto.QtdUndCompra
            vId = ""

            ' QtdInfomada is compared with the balance in the unit the user chose. Example: with 2
            ' boxes in stock, 3 in COMPRA mode throws, while 3 in VENDA mode passes when the
            ' sale-unit balance is at least 3. Passing False skips the check entirely.
            If VerificaEstoque = True Then

                If Produto.UnidadeSelecionada = UnidadeProduto.COMPRA Then
                    If CDbl(Produto.QtdInfomada) > SaldoCompras Then
                        Throw New Exception("Quantidade insuficiente no estoque,operação cancelada!")
                    End If

                Else

                    If CDbl(Produto.QtdInfomada) > SaldoAtual Then
                        Throw New Exception("Quantidade insuficiente no estoque,operação cancelada!")
                    End If

                End If

            End If

            dtInformacoes = New DataTable

            ' A non-numeric NumeroRequisicao means a new requisition. A row is inserted into
            ' gw_requisicaonumero for this cash register and the newest id for that register
            ' becomes the number; older ids of the same register are then deleted, so that table
            ' keeps only the latest number per register.
            If Not IsNumeric(DadosGerais.NumeroRequisicao) Then

                RealizaConecaoMysqlDataTable("insert into gw_requisicaonumero (numero_caixa) values ('" & NumeroCaixa & "')")
                dtInformacoes = RealizaConecaoMysqlDataTable("select id from gw_requisicaonumero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")

                If dtInformacoes.Rows.Count > 0 Then
                    DadosGerais.NumeroRequisicao = CStr(dtInformacoes.Rows(0).Item("id"))
                Else
                    Throw New Exception("Não foi possível gerar o numero da requisição,operação cancelada!")
                End If

                RealizaConecaoMysqlDataTable("delete from gw_requisicaonumero where numero_caixa='" & NumeroCaixa & "' and id <'" & DadosGerais.NumeroRequisicao & "'")

            End If

            'verificando o numero do produto
            dtInformacoes = RealizaConecaoMysqlDataTable("select id from gw_requisicaolancamento where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' and codigo_produto='" & EscapaTexto(Produto.CodigoProduto) & "'")

            ' A found line is reused; otherwise a minimal line with keys, sectors, operator and
            ' dates is inserted and read back with the same filter to obtain its id for the final
            ' UPDATE.
            If dtInformacoes.Rows.Count > 0 Then
                vId = CStr(dtInformacoes.Rows(0).Item("id"))
            Else
                'se não econtrar insere a primeira vez
                RealizaConecaoMysqlDataTable("insert into gw_requisicaolancamento (numero_requisicao,numero_caixa," & _
                "idloja,setor_origem,setor_destino,codigo_operador,nome_operador,data_base,datahora,codigo_produto)" & _
                " values ('" & EscapaTexto(DadosGerais.NumeroRequisicao) & "','" & EscapaTexto(NumeroCaixa) & "','" & EscapaTexto(DadosGerais.IdLojaCadastro) & "','" & EscapaTexto(DadosGerais.EstoqueSaida) & "','" & EscapaTexto(DadosGerais.EstoqueEntrada) & _
                "','" & EscapaTexto(CodigoUsuarioAbertura) & "','" & EscapaTexto(NomeUsuarioAbertura) & "','" & FormataDataMysql(DadosGerais.DataRequisicao) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaTexto(Produto.CodigoProduto) & "')")

                'recuperando o numero
                dtInformacoes = RealizaConecaoMysqlDataTable("select id from gw_requisicaolancamento where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' and codigo_produto='" & EscapaTexto(Produto.CodigoProduto) & "'")

                If dtInformacoes.Rows.Count > 0 Then
                    vId = CStr(dtInformacoes.Rows(0).Item("id"))
                Else
                    Throw New Exception("Não foi possível seleciona o item lançado,operação cancelada!")
                End If

            End If

            ' A non-numeric solicitant code or solicitation number is stored as '0';
            ' FinalizarRequisicao and ExcluirRequisicaoRealizada act on a solicitation only when
            ' the number is above 0.
            If Not IsNumeric(DadosGerais.CodigoOperadorSolicitanta) Then
                DadosGerais.CodigoOperadorSolicitanta = "0"
            End If

            If Not IsNumeric(DadosGerais.NumeroSolicitacao) Then
                DadosGerais.NumeroSolicitacao = "0"
            End If

            ' Sector descriptions are turned into codes through SetorEstoque, looked up in the
            ' session store Idloja for both sectors.
            If DadosGerais.EstoqueSaida <> "" Then
                SetorEstoque.idLojaCadastro = Idloja
                SetorEstoque.CarregaSetorEstoqueDescricao(DadosGerais.EstoqueSaida)
                setor_origem = SetorEstoque.codigoSetorEstoque
            End If

            If DadosGerais.EstoqueEntrada <> "" Then
                SetorEstoque.idLojaCadastro = Idloja
                SetorEstoque.CarregaSetorEstoqueDescricao(DadosGerais.EstoqueEntrada)
                setor_destino = SetorEstoque.codigoSetorEstoque
            End If

            ''informação da empresa
            If IsNothing(utilitario.CarregaDadosEmpresa(DadosGerais.IdLojaCadastro)) = True Then
                vNomeEmpresa = ""
            Else
                vNomeEmpresa = utilitario.CarregaDadosEmpresa(DadosGerais.IdLojaCadastro).Rows(0).Item("fantasia")
            End If

            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set codigo_operador='" & EscapaTexto(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & _
            "',codigo_operadorsolicitante='" & EscapaTexto(DadosGerais.CodigoOperadorSolicitanta) & "',nome_operadorsolicitante='" & EscapaTexto(DadosGerais.NomeOperadorSolicitante) & "',data_base='" & _
            FormataDataMysql(DadosGerais.DataRequisicao) & "',datahora='" & ObterDataHoraPadraoMysql() & "',observacao='" & EscapaTexto(Produto.ObsRequicao) & "',tipo_operacao='" & _
            EscapaTexto(DadosGerais.SetorRequisicao) & "',codigo_produto='" & EscapaTexto(Produto.CodigoProduto) & "',descricao_produto='" & _
            EscapaTexto(produtoCadastro.DescricaoProduto) & "',unidade='" & EscapaTexto(produtoCadastro.UnidadeCompra) & "',fator='" & _
            FormataMoedaMysql(produtoCadastro.FatorProduto) & "',qtd_estoquevenda='" & "0" & "',qtd_estoquecompras='" & "0" & "',qtd_informada='" & _
            FormataMoedaMysql4CasasDecimais(Produto.QtdCompra) & "',qtd_difestoquevenda='" & "0" & "',qtd_difestoquecompra='" & "0" & "',unidade_selecionada='" & "0" & "',preco_compra='" & _
            FormataMoedaMysql(produtoCadastro.PrecoCompra) & "',numero_solicitacao='" & _
            EscapaTexto(DadosGerais.NumeroSolicitacao) & "',setor_consumo='" & EscapaTexto(DadosGerais.SetorConsumoPerda) & "',qtd_informada_venda = '" & _
            FormataMoedaMysql4CasasDecimais(Produto.QtdVenda) & "',preco_venda = '" & FormataMoedaMysql3CasasDecimais(CDbl(produtoCadastro.PrecoCompra) / CDbl(produtoCadastro.FatorProduto)) & _
            "',grupo = '" & EscapaTexto(produtoCadastro.Grupo) & "',subgrupo = '" & EscapaTexto(produtoCadastro.SubGrupo) & "',und_venda = '" & EscapaTexto(produtoCadastro.UnidadeVenda) & "',nome_empresa = '" & EscapaTexto(vNomeEmpresa) & _
            "', id_setororigem = '" & setor_origem & "', id_setordestino = '" & setor_destino & "',qtd_total='" & FormataMoedaMysql4CasasDecimais(Produto.QtdTotalVenda) & "' WHERE id='" & vId & "'")
            ' The UPDATE just above rewrites the whole line by id: snapshot columns go back to 0
            ' until finalization fills them, unidade_selecionada is stored as 0, qtd_informada
            ' takes QtdCompra, qtd_informada_venda QtdVenda, qtd_total QtdTotalVenda, and
            ' preco_venda is the purchase price over the factor with three decimals (24 / 12 =
            ' 2.000). The method returns True or throws.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que grava se as informações do Grid 
    ''' </summary>
    ''' <returns>Retorna verdadeiro se foi gravado com sucesso</returns>
    ''' <remarks>Grava apenas qtd_informada, qtd_informada_venda e qtd_total</remarks>
    Public Function GravaDadosGrid() As Boolean

        ' Updates only the three quantity columns, matching the line by requisition and product
        ' code instead of id, which finds one line because GravaProduto keeps one line per
        ' product.
        Try

            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set qtd_informada='" & FormataMoedaMysql4CasasDecimais(Me.Produto.QtdCompra) & _
            "',qtd_informada_venda='" & FormataMoedaMysql4CasasDecimais(Me.Produto.QtdVenda) & "',qtd_total='" & FormataMoedaMysql4CasasDecimais(Me.Produto.QtdTotalVenda) & "' where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' and codigo_produto='" & EscapaTexto(Produto.CodigoProduto) & "'")
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega as informações a serem exibidas no grid de itens lançados
    ''' </summary>
    ''' <returns>Retorn DataTable</returns>
    ''' <remarks>Por padrão carrega apenas itens não finalizados,mas pode-se carregar itens finalizados desde que seja passado valor verdadeiro para o paramento</remarks>
    Public Function CarregaInformacoesGridProdutoLancamento(Optional ByVal finalizados As Boolean = False) As DataTable

        ' With finalizados False every non-deleted line is read, finalized or not; with True the
        ' finalized lines are read with no excluido filter. Lines keep their insertion order (id
        ' ascending).
        Dim dtInformacoesProdutos As DataTable
        Dim Fator As Double

        Try

            If IsNothing(produtoCadastro) Then
                produtoCadastro = New cls_produto_venda
            End If

            Fator = 1
            dtInformacoesProdutos = New DataTable
            Dim dtInformacoes As New DataTable
            Dim dtGrid As New DataTable

            dtGrid.Columns.Add("id", GetType(Double))
            dtGrid.Columns.Add("Código", GetType(Double))
            dtGrid.Columns.Add("Descrição", GetType(String))
            dtGrid.Columns.Add("Und Selecao", GetType(Integer))
            dtGrid.Columns.Add("Fator", GetType(Double))
            dtGrid.Columns.Add("Qtd. Compra", GetType(Double))
            dtGrid.Columns.Add("Und. Compra", GetType(String))
            dtGrid.Columns.Add("Qtd. Venda", GetType(Double))
            dtGrid.Columns.Add("Und. Venda", GetType(String))
            dtGrid.Columns.Add("Total", GetType(Double))
            dtGrid.Columns.Add("Estoque Saída", GetType(String))
            dtGrid.Columns.Add("Estoque Entrada", GetType(String))
            dtGrid.Columns.Add("Setor Consumo/Perda", GetType(String))
            dtGrid.Columns.Add("Grupo", GetType(String))
            dtGrid.Columns.Add("SubGrupo", GetType(String))

            If finalizados = False Then
                dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' order by id asc")
            Else
                dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where finalizado=1 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' order by id asc")

            End If

            If dtInformacoes.Rows.Count > 0 Then

                For i = 0 To dtInformacoes.Rows.Count - 1

                    dtInformacoesProdutos = produtoCadastro.PesquisaProduto(CDbl(dtInformacoes.Rows(i).Item("codigo_produto")), False)
                    ' Fator comes from the current product register, not from the fator saved on
                    ' the line, so a later register change shows here. Rows(0) expects the product
                    ' to still exist; otherwise the exception is rethrown by the Catch.
                    Fator = CDbl(dtInformacoesProdutos.Rows(0).Item("fator_conversao"))

                    ' Values are added by position, so their order must follow the dtGrid columns
                    ' above; 'Und Selecao' carries unidade_selecionada, which GravaProduto stores
                    ' as 0.
                    dtGrid.Rows.Add(dtInformacoes.Rows(i).Item("id"),
                                        dtInformacoes.Rows(i).Item("codigo_produto"),
                                        dtInformacoes.Rows(i).Item("descricao_produto"),
                                        dtInformacoes.Rows(i).Item("unidade_selecionada"),
                                        Fator,
                                        dtInformacoes.Rows(i).Item("qtd_informada"),
                                        dtInformacoes.Rows(i).Item("unidade"),
                                        dtInformacoes.Rows(i).Item("qtd_informada_venda"),
                                        dtInformacoes.Rows(i).Item("und_venda"),
                                        dtInformacoes.Rows(i).Item("qtd_total"),
                                        dtInformacoes.Rows(i).Item("setor_origem"),
                                         dtInformacoes.Rows(i).Item("setor_destino"),
                                          dtInformacoes.Rows(i).Item("setor_consumo"),
                                         dtInformacoes.Rows(i).Item("grupo"),
                                         dtInformacoes.Rows(i).Item("subgrupo"))

                Next

            End If
            Return dtGrid

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que finaliza a requisição
    ''' </summary>
    ''' <returns>Retornar verdadeiro se foi gravado com sucesso</returns>
    ''' <remarks></remarks>
    Public Function FinalizarRequisicao() As Boolean

        ' Posts the requisition to stock: for each non-deleted line it writes movements through
        ' historicoEstoque, then marks every line finalized, stores balance snapshots and passes
        ' the linked solicitation on. The loss/consumption sector and the solicitation number come
        ' from DadosGerais, so CarregaVariaveisRequisicao or the entry screen must have filled
        ' them before this call.
        Dim dtInformacoes As DataTable
        Dim Resultado As Object

        Try

            If Not IsNumeric(DadosGerais.NumeroRequisicao) Then
                Throw New Exception("Numero da requisição não foi informada,operação cancelada!")
            End If

            dtInformacoes = New DataTable

            If Not IsNothing(DadosGerais.UtilitariosBarra) Then
                ' The progress bar is optional; each progress update is skipped when
                ' UtilitariosBarra is Nothing.
                DadosGerais.UtilitariosBarra.BarraProgressoEditaValor(2, 1, "Selecionando dados aguarde...")
            End If

            ' Each line is later posted on its own data_base date, not on today's date.
            dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where excluido=0 and idloja='" & DadosGerais.IdLojaCadastro & "' and numero_requisicao='" & DadosGerais.NumeroRequisicao & "'")

            If dtInformacoes.Rows.Count > 0 Then

                For i = 0 To dtInformacoes.Rows.Count - 1

                    If Not IsNothing(DadosGerais.UtilitariosBarra) Then
                        DadosGerais.UtilitariosBarra.BarraProgressoEditaValor(dtInformacoes.Rows.Count, i + 1, "Realizando baixa no estoque aguarde...")
                    End If

                    If IsNothing(historicoEstoque) = True Then
                        historicoEstoque = New cls_historico_estoque
                    End If

                    If Not IsNothing(DadosGerais.UtilitariosBarra) Then
                        historicoEstoque.Produto.NomeFantasiaEmpresaOperacao = DadosGerais.UtilitariosBarra.ObterNomeEmpresaPeloCodigoInformado(CInt(DadosGerais.IdLojaCadastro))
                    End If

                    ' tipo_operacao decides the movements: SAIDA moves stock between two sectors,
                    ' PERDA and CONSUMO only take it out, and any other value writes nothing for
                    ' that line.
                    Resultado = dtInformacoes.Rows(i).Item("tipo_operacao")

                    Select Case Resultado

                        Case "SAIDA"

                            'iniciando baixa
                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.Produto.CodigoProduto = dtInformacoes.Rows(i).Item("codigo_produto")
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_origem")
                            historicoEstoque.Produto.UnidadeSelecionada = UnidadeProduto.VENDA
                            historicoEstoque.Produto.QtdUndVenda = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            ' The same quantity is given in both units: qtd_total is in sale units
                            ' and is divided by the line's fator for purchase units. Example: 24
                            ' units with fator 12 give 2.
                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_SAIDA
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = DadosGerais.SetorConsumoPerda
                            historicoEstoque.DadosEstoque.NumeroReferencia = dtInformacoes.Rows(i).Item("numero_requisicao")
                            ' The stock date is the line's data_base, so a back-dated requisition
                            ' is posted on its own date.
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Requisição de Mercadoria Saída Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & vbCrLf & " Estoque Destino: " & dtInformacoes.Rows(i).Item("setor_destino") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura

                            ' First movement takes the quantity out of the origin sector. The
                            ' object keeps product, quantities and date, so only sector,
                            ' direction, operation and description change before the second
                            ' movement.
                            historicoEstoque.GravaProdutoEstoqueNovo()

                            '  continuando movimentação 
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_destino")
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_ENTRADA

                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = DadosGerais.SetorConsumoPerda
                            historicoEstoque.DadosEstoque.NumeroReferencia = dtInformacoes.Rows(i).Item("numero_requisicao")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Requisição de Mercadoria Entrada Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Estoque Origem: " & dtInformacoes.Rows(i).Item("setor_origem") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura

                            ' Second movement puts the same quantity into the destination sector
                            ' under REQUISICAO_ENTRADA.
                            historicoEstoque.GravaProdutoEstoqueNovo()

                        Case "PERDA", "CONSUMO"

                            'iniciando baixa
                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.Produto.CodigoProduto = dtInformacoes.Rows(i).Item("codigo_produto")
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_origem")
                            historicoEstoque.Produto.UnidadeSelecionada = UnidadeProduto.VENDA
                            historicoEstoque.Produto.QtdUndVenda = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                            ' The operation type is appended to the sector name, so a sector named
                            ' KITCHEN with PERDA is stored as 'KITCHEN (PERDA)'.
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = DadosGerais.SetorConsumoPerda & " (" & dtInformacoes.Rows(i).Item("tipo_operacao") & ")"
                            historicoEstoque.DadosEstoque.NumeroReferencia = dtInformacoes.Rows(i).Item("numero_requisicao")
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))

                            ' PERDA and CONSUMO share the single SAIDA movement and differ only in
                            ' SetorOperacao and description text.
                            If dtInformacoes.Rows(i).Item("tipo_operacao") = "PERDA" Then
                                historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.PERDA_MERCADORIA
                                historicoEstoque.DadosEstoque.DescricaoOperacao = "Perda Mercadoria Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Setor Perda: " & DadosGerais.SetorConsumoPerda & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura

                            Else
                                historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.CONSUMO_MERCADORIA
                                historicoEstoque.DadosEstoque.DescricaoOperacao = "Consumo Mercadoria Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Setor Consumo: " & DadosGerais.SetorConsumoPerda & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura

                            End If

                            historicoEstoque.GravaProdutoEstoqueNovo()

                    End Select

                Next

            Else
                ' With no lines nothing was posted, so the requisition stays unfinalized.
                Throw New Exception("Não foi possível selecionar a requisição,operação cancelada!")
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'FINALIZANDO PARA ESTOQUE DE ENTRADA
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''

            Produto.ObsRequicao = Mid(Trim(UCase(utilitario.RemoveApostrofo(Produto.ObsRequicao))), 1, 500)

            If Not IsNothing(DadosGerais.UtilitariosBarra) Then
                DadosGerais.UtilitariosBarra.BarraProgressoEditaValor(2, 1, "Editando dados aguarde...")
            End If

            ' The observation was normalized just above (apostrophes removed, trimmed,
            ' upper-cased, at most 500 characters) and goes onto every line. Each movement above
            ' was written by its own call, so if one fails midway the earlier lines keep their
            ' movements while finalizado stays 0.
            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set finalizado=1,codigo_operador='" & EscapaTexto(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & _
            "',datahora='" & ObterDataHoraPadraoMysql() & "',observacao='" & EscapaTexto(Produto.ObsRequicao) & "' where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")

            ' Runs after the movements and after finalizado = 1, because its last step totals only
            ' lines with finalizado = 1 and its balance reads happen after this requisition's
            ' movements.
            GravaQuantidadeEstoqueProdutoRequisicao()

            'baixar a solicitação
            If IsNumeric(DadosGerais.NumeroSolicitacao) Then
                ' A solicitation number above 0 links this requisition to a solicitation, which is
                ' passed to BaixaSolicitacao; '0' or a non-numeric value skips it.
                If CDbl(DadosGerais.NumeroSolicitacao) > 0 Then
                    solicitacoes.IdLojaCadastro = DadosGerais.IdLojaCadastro
                    solicitacoes.NumeroSolicitacao = DadosGerais.NumeroSolicitacao
                    solicitacoes.BaixaSolicitacao()
                End If
            End If
            ' Returns True or throws; False is never returned.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que exclui o produto que foi lançado
    ''' </summary>
    ''' <param name="idLancamento">Parametro do id</param>
    ''' <returns>Retorna verdadeiro se foi gravado com sucesso</returns>
    ''' <remarks></remarks>
    Public Function ExcluirProdutoLancado(ByVal idLancamento As String) As Boolean

        ' Soft-deletes one line by its id within the store; it writes no stock movement, whatever
        ' the line's finalizado value.
        Try

            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set excluido=1,codigo_operador='" & EscapaTexto(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & _
            "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and id='" & EscapaTexto(idLancamento) & "'")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega as informações dos grids de requisições realizadas
    ''' </summary>
    ''' <returns>Retorno um DataTable com informações das requisições realizadas</returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesRequisicaoRealizadas() As DataTable

        ' Lists finalized requisitions of the store, one row per number, highest number first. The
        ' query has no excluido filter, so deleted requisitions appear too, with Excluído taken
        ' from the line MySQL picks for the group.
        Dim dtInformacoes, dtInformacoesGrid As New DataTable

        Try

            dtInformacoesGrid.Columns.Add("Nº Ctrl", GetType(Double))
            dtInformacoesGrid.Columns.Add("Estoque Saída", GetType(String))
            dtInformacoesGrid.Columns.Add("Estoque Entrada", GetType(String))
            dtInformacoesGrid.Columns.Add("Setor Consumo/Perda", GetType(String))
            dtInformacoesGrid.Columns.Add("Data Requisição", GetType(Date))
            dtInformacoesGrid.Columns.Add("Operador", GetType(String))
            dtInformacoesGrid.Columns.Add("Data Operação", GetType(String))
            dtInformacoesGrid.Columns.Add("Excluído", GetType(String))
            dtInformacoesGrid.Columns.Add("Observação", GetType(String))
            dtInformacoesGrid.Columns.Add("Operador Solicitante", GetType(String))

            dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where idloja='" & DadosGerais.IdLojaCadastro & "' and finalizado=1 group by numero_requisicao order by numero_requisicao desc")

            If dtInformacoes.Rows.Count > 0 Then

                For i = 0 To dtInformacoes.Rows.Count - 1
                    dtInformacoesGrid.Rows.Add(dtInformacoes.Rows(i).Item("numero_requisicao"),
                                               dtInformacoes.Rows(i).Item("setor_origem"),
                                               dtInformacoes.Rows(i).Item("setor_destino"),
                                               dtInformacoes.Rows(i).Item("setor_consumo"),
                                               dtInformacoes.Rows(i).Item("data_base"),
                                               dtInformacoes.Rows(i).Item("nome_operador"),
                                               dtInformacoes.Rows(i).Item("datahora"),
                                               IIf(dtInformacoes.Rows(i).Item("excluido") = "1", "SIM", "NÃO"),
                                               IIf(dtInformacoes.Rows(i).Item("observacao") <> "", dtInformacoes.Rows(i).Item("observacao"), ""),
                                               dtInformacoes.Rows(i).Item("nome_operadorsolicitante"))
                Next

            End If

            Return dtInformacoesGrid

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Método que exclui a requisição realizada
    ''' </summary>
    ''' <returns>Retorna verdadeiro se foi excluido com sucesso</returns>
    ''' <remarks></remarks>
    Public Function ExcluirRequisicaoRealizada() As Boolean

        ' Cancels a finalized requisition: calls ExcluirRegistroHistorico by reference number and
        ' operation, soft-deletes all its finalized lines and passes the linked solicitation to
        ' VoltaSolicitacao. Only the first line is read (limit 0,1), so the loop runs once and
        ' that line's operation type decides which ExcluirRegistroHistorico calls are made.
        Dim dtInformacoes As DataTable
        Dim Resultado As Object

        Try
            If Not IsNumeric(DadosGerais.NumeroRequisicao) Then
                Throw New Exception("Numero da requisição não foi informado,operação cancelada!")
            End If

            dtInformacoes = New DataTable
            dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where excluido=0 and finalizado=1 and idloja='" & DadosGerais.IdLojaCadastro & "' and numero_requisicao='" & DadosGerais.NumeroRequisicao & "' limit 0,1")

            If dtInformacoes.Rows.Count > 0 Then
                For i = 0 To dtInformacoes.Rows.Count - 1

                    ' Kept in DadosGerais because it is needed after the lines have been
                    ' soft-deleted.
                    DadosGerais.NumeroSolicitacao = CStr(dtInformacoes.Rows(i).Item("numero_solicitacao"))

                    Resultado = dtInformacoes.Rows(i).Item("tipo_operacao")
                    Select Case Resultado
                        Case "SAIDA"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_SAIDA
                            ' For SAIDA, ExcluirRegistroHistorico is called twice, once with
                            ' REQUISICAO_SAIDA and once with REQUISICAO_ENTRADA, both with the
                            ' same reference number.
                            historicoEstoque.ExcluirRegistroHistorico()

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_ENTRADA
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl((dtInformacoes.Rows(i).Item("qtd_total")))
                            historicoEstoque.ExcluirRegistroHistorico()

                        ' CONSUMO and PERDA calls also pass the line's consumption/loss sector.
                        Case "CONSUMO"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.OUTROS
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = dtInformacoes.Rows(i).Item("setor_consumo")
                            historicoEstoque.ExcluirRegistroHistorico()

                        Case "PERDA"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_PERDA
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = dtInformacoes.Rows(i).Item("setor_consumo")
                            historicoEstoque.ExcluirRegistroHistorico()

                    End Select

                Next

            Else
                Throw New Exception("Não foi possível selecionar a requisição,operação cancelada!")
            End If

            ' Soft-deletes only finalized lines; a requisition still being entered is not touched
            ' by this step.
            RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set excluido=1,codigo_operador='" & EscapaTexto(CodigoUsuarioAbertura) & _
            "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and finalizado=1 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")

            ' After returning the solicitation, its fields in DadosGerais are cleared so a later
            ' GravaProduto on the same object stores '0' for them.
            If IsNumeric(DadosGerais.NumeroSolicitacao) Then
                If CDbl(DadosGerais.NumeroSolicitacao) > 0 Then
                    solicitacoes.IdLojaCadastro = DadosGerais.IdLojaCadastro
                    solicitacoes.NumeroSolicitacao = DadosGerais.NumeroSolicitacao
                    solicitacoes.VoltaSolicitacao()
                    DadosGerais.NumeroSolicitacao = ""
                    DadosGerais.CodigoOperadorSolicitanta = ""
                    DadosGerais.NomeOperadorSolicitante = ""
                End If
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que exclui o histórico da requisição quando a requisição é retornada
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExcluirHistoricoRequisicaoRetornada() As Integer

        ' Reverses a finalized requisition by writing opposite movements instead of removing the
        ' original ones, then sets finalizado back to 0 so the requisition appears again among the
        ' pending ones. Each description includes the return reason held in
        ' mdllicenca.MotivoRetornoRequisicao.
        Dim dtInformacoes As New DataTable
        Dim Resultado As Object

        Try
            If Not IsNumeric(DadosGerais.NumeroRequisicao) Then
                Throw New Exception("Numero da requisição não foi informado,operação cancelada!")
            End If

            dtInformacoes = New DataTable
            dtInformacoes = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido=0 AND finalizado=1 AND idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "'")

            If dtInformacoes.Rows.Count > 0 Then
                For i = 0 To dtInformacoes.Rows.Count - 1

                    ' Overwritten for each line; after the loop it holds the last line's value.
                    DadosGerais.NumeroSolicitacao = CStr(dtInformacoes.Rows(i).Item("numero_solicitacao"))

                    If CDec(dtInformacoes.Rows(i).Item("numero_solicitacao")) <= 0 Then
                    End If

                    Resultado = dtInformacoes.Rows(i).Item("tipo_operacao")
                    Select Case Resultado
                        ' Two movements: stock goes back into setor_origem as ENTRADA under
                        ' REQUISICAO_ENTRADA, then leaves setor_destino as SAIDA under
                        ' REQUISICAO_SAIDA, with the same quantities as the original posting
                        ' (qtd_total and qtd_total / fator).
                        Case "SAIDA"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_ENTRADA
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                            historicoEstoque.DadosEstoque.setorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.CodigoProduto = CStr(dtInformacoes.Rows(i).Item("codigo_produto"))
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Cancelamento de Requisição de Mercadoria Entrada Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Estoque Origem: " & dtInformacoes.Rows(i).Item("setor_destino") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura & vbCrLf & "Motivo: " & mdllicenca.MotivoRetornoRequisicao

                            historicoEstoque.GravaProdutoEstoqueNovo()

                            ' fazendo a saida de estoque

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_SAIDA
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_destino")
                            historicoEstoque.DadosEstoque.setorEstoque = dtInformacoes.Rows(i).Item("setor_destino")

                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Cancelamento de Requisição de Mercadoria Saída Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Estoque Origem: " & dtInformacoes.Rows(i).Item("setor_origem") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura

                            historicoEstoque.GravaProdutoEstoqueNovo()

                        ' CONSUMO and PERDA only took stock out, so each reversal is a single
                        ' ENTRADA into setor_origem, tagged with the line's consumption/loss
                        ' sector.
                        Case "CONSUMO"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.CONSUMO_MERCADORIA
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = dtInformacoes.Rows(i).Item("setor_consumo")
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                            historicoEstoque.DadosEstoque.setorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.CodigoProduto = CStr(dtInformacoes.Rows(i).Item("codigo_produto"))
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Cancelamento Consumo Entrada Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Estoque Origem: " & dtInformacoes.Rows(i).Item("setor_origem") & " Setor Consumo: " & dtInformacoes.Rows(i).Item("setor_consumo") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura & vbCrLf & "Motivo: " & mdllicenca.MotivoRetornoRequisicao

                            historicoEstoque.GravaProdutoEstoqueNovo()

                        Case "PERDA"

                            historicoEstoque.Produto.IdLojaCadastro = DadosGerais.IdLojaCadastro
                            historicoEstoque.DadosEstoque.NumeroReferencia = DadosGerais.NumeroRequisicao
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.REQUISICAO_PERDA
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = dtInformacoes.Rows(i).Item("setor_consumo")
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                            historicoEstoque.DadosEstoque.setorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.CodigoProduto = CStr(dtInformacoes.Rows(i).Item("codigo_produto"))
                            historicoEstoque.Produto.SetorEstoque = dtInformacoes.Rows(i).Item("setor_origem")

                            historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total")) / CDbl(dtInformacoes.Rows(i).Item("fator"))
                            historicoEstoque.Produto.QtdTotalVendaInformada = CDbl(dtInformacoes.Rows(i).Item("qtd_total"))
                            historicoEstoque.Data.DataEstoque = dtInformacoes.Rows(i).Item("data_base")
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Cancelamento Perda Entrada Nº " & dtInformacoes.Rows(i).Item("numero_requisicao") & " Estoque Origem: " & dtInformacoes.Rows(i).Item("setor_origem") & " Setor Consumo: " & dtInformacoes.Rows(i).Item("setor_consumo") & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & dtInformacoes.Rows(i).Item("data_base") & vbCrLf & "Operador: " & NomeUsuarioAbertura & vbCrLf & "Motivo: " & mdllicenca.MotivoRetornoRequisicao

                            historicoEstoque.GravaProdutoEstoqueNovo()

                    End Select

                Next

                ' Applied after all reversals, so the lines leave the finalized lists and show
                ' again in CarregaInformacoesGridRequisicaoMercadoriaPendente; retorno is left as
                ' it is.
                RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET finalizado = 0 WHERE excluido = 0 AND finalizado = 1 AND idloja = '" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "'")

            Else
                Throw New Exception("Não foi possível selecionar a requisição,operação cancelada!")
            End If

            ' -1 is the only value returned; failures are thrown as ArgumentException.
            Return -1
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carregas as Variaveis gerais da requisição
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaVariaveisRequisicao() As Boolean

        ' Reads the header values from the first non-deleted line into DadosGerais and
        ' Produto.ObsRequicao; they are repeated on every line, so any line serves. Run it before
        ' FinalizarRequisicao so SetorConsumoPerda and NumeroSolicitacao match the stored
        ' requisition.
        Dim dtInformacoes As DataTable

        Try

            dtInformacoes = New DataTable
            dtInformacoes = RealizaConecaoMysqlDataTable("select * from gw_requisicaolancamento where excluido=0 and idloja='" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' and numero_requisicao='" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' limit 0,1")

            If dtInformacoes.Rows.Count > 0 Then
                DadosGerais.EstoqueSaida = dtInformacoes.Rows(0).Item("setor_origem")
                DadosGerais.EstoqueEntrada = dtInformacoes.Rows(0).Item("setor_destino")
                DadosGerais.CodigoOperadorSolicitanta = dtInformacoes.Rows(0).Item("codigo_operadorsolicitante")
                DadosGerais.NomeOperadorSolicitante = dtInformacoes.Rows(0).Item("nome_operadorsolicitante")
                DadosGerais.DataRequisicao = dtInformacoes.Rows(0).Item("data_base")
                Produto.ObsRequicao = dtInformacoes.Rows(0).Item("observacao")
                DadosGerais.SetorRequisicao = dtInformacoes.Rows(0).Item("tipo_operacao")
                DadosGerais.SetorConsumoPerda = dtInformacoes.Rows(0).Item("setor_consumo")
                DadosGerais.NumeroSolicitacao = dtInformacoes.Rows(0).Item("numero_solicitacao")
                DadosGerais.NumeroRequisicao = dtInformacoes.Rows(0).Item("numero_requisicao")
            Else
                ' A number with no non-deleted line is reported as an error instead of leaving
                ' DadosGerais with the previous requisition's values.
                Throw New Exception("Requisição não foi encontrada,operação cancelada!")
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega as informações das solicitações
    ''' </summary>
    ''' <returns>Retorno um DataTable com informações das solicitações realizadas</returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesSolicitacoesPendentes() As DataTable

        Try
            ' Passes only the store to the solicitation helper and returns its grouped grid
            ' unchanged.
            solicitacoes.IdLojaCadastro = DadosGerais.IdLojaCadastro
            Return solicitacoes.CarregaInformacoesGridSolicitacaoAgrupadas()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega os produtos da solicitação
    ''' </summary>
    ''' <returns>Retorna um datatable com informações dos produtos</returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesSolicitacoesPendentesProdutos() As DataTable

        Try
            ' Passes store and solicitation number, so DadosGerais.NumeroSolicitacao must be set
            ' before the call.
            solicitacoes.IdLojaCadastro = DadosGerais.IdLojaCadastro
            solicitacoes.NumeroSolicitacao = DadosGerais.NumeroSolicitacao
            Return solicitacoes.CarregaInformacoesGridProduto()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que grava a solicitação
    ''' </summary>
    ''' <returns>Retorna verdadeiro caso consiga gravar</returns>
    ''' <remarks></remarks>
    Public Function GravaSolicitacao() As Boolean

        ' Copies each line of solicitation DadosGerais.NumeroSolicitacao into the requisition
        ' through GravaProduto(True), so every line goes through the same validation, numbering
        ' and find-or-insert steps. The first call creates the requisition number when
        ' DadosGerais.NumeroRequisicao is not numeric, and later calls reuse it.
        Dim dtInformacoes As New DataTable

        Try

            solicitacoes.IdLojaCadastro = DadosGerais.IdLojaCadastro
            solicitacoes.NumeroSolicitacao = DadosGerais.NumeroSolicitacao
            dtInformacoes = solicitacoes.CarregaDadosSolicitacaoCompleto()

            If dtInformacoes.Rows.Count > 0 Then
                For i = 0 To dtInformacoes.Rows.Count - 1
                    DadosGerais.IdLojaCadastro = DadosGerais.IdLojaCadastro
                    Produto.CodigoProduto = CStr(dtInformacoes.Rows(i).Item("codigo_produto"))
                    Produto.ObsRequicao = CStr(dtInformacoes.Rows(i).Item("observacao"))
                    ' QtdInfomada '0' makes GravaProduto's stock check pass unless the balance is
                    ' negative (0 > -1 fails); the quantities written come from QtdCompra,
                    ' QtdVenda and QtdTotalVenda.
                    Produto.QtdInfomada = "0"
                    Produto.QtdCompra = CDec(dtInformacoes.Rows(i).Item("qtd"))
                    Produto.QtdVenda = CDec(dtInformacoes.Rows(i).Item("qtd_venda"))
                    Produto.QtdTotalVenda = CDec(dtInformacoes.Rows(i).Item("total_geral"))
                    DadosGerais.CodigoOperadorSolicitanta = CStr(dtInformacoes.Rows(i).Item("codigo_operador"))
                    DadosGerais.NomeOperadorSolicitante = CStr(dtInformacoes.Rows(i).Item("nome_operador"))

                    ' Only a SAIDA transfer takes its destination from the solicitation's
                    ' setor_estoque; other types leave it empty, so id_setordestino is stored as
                    ' 0.
                    If DadosGerais.SetorRequisicao = "SAIDA" Then
                        DadosGerais.EstoqueEntrada = CStr(dtInformacoes.Rows(i).Item("setor_estoque"))
                    Else
                        DadosGerais.EstoqueEntrada = ""
                    End If

                    ' und_selecionado 0 means purchase unit and any other value sale unit; this
                    ' picks which balance GravaProduto compares.
                    If dtInformacoes.Rows(i).Item("und_selecionado") = 0 Then
                        Produto.UnidadeSelecionada = UnidadeProduto.COMPRA
                    Else
                        Produto.UnidadeSelecionada = UnidadeProduto.VENDA
                    End If

                    ' An exception on any line stops the loop; lines already written stay in the
                    ' requisition.
                    GravaProduto(True)
                Next
            Else
                Throw New Exception("Não foi possível selecionar a solicitação,operação cancelada!")
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the entry-side table of a requisition in the store of DadosGerais: one row per
    ''' non-deleted line with destination sector, cost per sale unit and the destination balances
    ''' saved as qtd_entrada_venda_anterior and qtd_entrada_venda_atual by
    ''' GravaQuantidadeEstoqueProdutoRequisicao.
    ''' </summary>
    Public Function RequisicaoEntradaImprimir(ByVal vNumeroRequisicaoMercadoria As Double) As DataTable

        Dim dtInformacoesProdutos, dtInformacoesEntrada As DataTable
        Dim vCodigoProduto, vFatorCompra As Double
        Dim vDescricaoProduto, vUnidade, vIdLoja, vSetorDestino As String
        Dim QtdTotalCompraInformada, ValorUnitarioVenda, SomaValorEstoqueAnteriorHistorico, SomaValorEstoqueInformadoHistorico As Double
        Dim SomaValorEstoqueAtualHistorico, ValorEstoque, PrecoCompra, qtd_estoquevenda, qtdinformada_fator_venda, ValorUnitarioCompra As Double
        Dim SomaValorEstoqueTotal As Double
        Dim vTabela As DataTable

        Try

            dtInformacoesEntrada = New DataTable
            dtInformacoesProdutos = New DataTable
            vTabela = New DataTable

            ' Rows.Add fills these by position: ValorUnitarioCompra lands in ValorUnitarioVenda,
            ' the informed quantity in sale units in qtd_difestoquevenda, and
            ' qtd_entrada_venda_atual in qtd_informada.
            vTabela.Columns.Add("fantasia_entrada", GetType(Double))
            vTabela.Columns.Add("setor_destino", GetType(String))
            vTabela.Columns.Add("codigo_produto", GetType(Double))
            vTabela.Columns.Add("descricao_produto", GetType(String))
            vTabela.Columns.Add("preco_compra", GetType(Double))
            vTabela.Columns.Add("fator_compra", GetType(Double))
            vTabela.Columns.Add("ValorUnitarioVenda", GetType(Double))
            vTabela.Columns.Add("qtd_estoquevenda", GetType(Double))
            vTabela.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(Double))
            vTabela.Columns.Add("qtd_difestoquevenda", GetType(Double))
            vTabela.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(Double))
            vTabela.Columns.Add("qtd_informada", GetType(Double))
            vTabela.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(Double))
            vTabela.Columns.Add("unidade", GetType(String))
            vTabela.Columns.Add("ValorEstoque", GetType(Double))
            vTabela.Columns.Add("SomaValorEstoque", GetType(Double))

            dtInformacoesEntrada = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao = '" & vNumeroRequisicaoMercadoria & "'")

            If dtInformacoesEntrada.Rows.Count > 0 Then

                For x As Integer = 0 To dtInformacoesEntrada.Rows.Count - 1
                    vIdLoja = CStr(dtInformacoesEntrada.Rows(x).Item("idloja"))
                    vSetorDestino = CStr(dtInformacoesEntrada.Rows(x).Item("setor_destino"))
                    vCodigoProduto = CDbl(dtInformacoesEntrada.Rows(x).Item("codigo_produto"))
                    vDescricaoProduto = CStr(dtInformacoesEntrada.Rows(x).Item("descricao_produto"))
                    PrecoCompra = CDbl(dtInformacoesEntrada.Rows(x).Item("Preco_Compra"))
                    vFatorCompra = CDbl(dtInformacoesEntrada.Rows(x).Item("fator"))
                    qtd_estoquevenda = CDbl(dtInformacoesEntrada.Rows(x).Item("qtd_entrada_venda_anterior"))
                    qtdinformada_fator_venda = CDbl(dtInformacoesEntrada.Rows(x).Item("qtd_entrada_venda_atual"))

                    ' unidade_selecionada 0 means the quantity was entered in purchase units and
                    ' is converted with the line's fator (3 × 12 = 36); any other value is used as
                    ' is.
                    If dtInformacoesEntrada.Rows(x).Item("unidade_selecionada") = 0 Then
                        QtdTotalCompraInformada = dtInformacoesEntrada.Rows(x).Item("qtd_informada") * vFatorCompra

                    Else
                        QtdTotalCompraInformada = CDbl(dtInformacoesEntrada.Rows(x).Item("qtd_informada"))

                    End If

                    ' Cost per sale unit from the price and factor stored on the line, e.g. 24 /
                    ' 12 = 2.
                    ValorUnitarioCompra = PrecoCompra / vFatorCompra

                    ' Only the sale unit name is taken from the register, searched in the session
                    ' store.
                    produtoCadastro.IdLojaCadastro = mdllicenca.Idloja

                    dtInformacoesProdutos = produtoCadastro.PesquisaProduto(vCodigoProduto, False)
                    vUnidade = CStr(dtInformacoesProdutos.Rows(0).Item("Und_Venda"))

                    ValorUnitarioVenda = CDbl(QtdTotalCompraInformada)

                    SomaValorEstoqueAnteriorHistorico = 0
                    SomaValorEstoqueInformadoHistorico = 0
                    SomaValorEstoqueAtualHistorico = 0
                    ' The value uses the destination balance after entry, not the moved quantity:
                    ' a balance of 30 at 2 gives 60. SomaValorEstoqueTotal accumulates it, so each
                    ' row carries the running total.
                    ValorEstoque = ValorUnitarioCompra * qtdinformada_fator_venda

                    SomaValorEstoqueTotal += ValorEstoque

                    vTabela.Rows.Add(vIdLoja, vSetorDestino, vCodigoProduto, vDescricaoProduto, PrecoCompra, vFatorCompra, ValorUnitarioCompra,
                    qtd_estoquevenda, SomaValorEstoqueAnteriorHistorico, ValorUnitarioVenda, SomaValorEstoqueInformadoHistorico, qtdinformada_fator_venda, SomaValorEstoqueAtualHistorico, vUnidade, ValorEstoque, SomaValorEstoqueTotal)

                Next

            End If

            Return vTabela

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Método que carrega a observação da requisição
    ''' </summary>
    ''' <returns>Retorna a observação da requisição</returns>
    ''' <remarks></remarks>
    Public Function CarregaObservacao() As String

        ' Returns the first non-deleted line's observation, which matches the others because
        ' gravarObservacao and FinalizarRequisicao write the same text to every line.
        Dim dtInformacoes As New DataTable
        Dim vObservacao As String

        Try
            dtInformacoes = RealizaConecaoMysqlDataTable("SELECT observacao FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "'")
            If dtInformacoes.Rows.Count <> 0 Then
                vObservacao = dtInformacoes.Rows(0)(0)
            End If

            Return vObservacao

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Método que carrega a requisição voltar
    ''' </summary>
    ''' <param name="vNumeroRequisicao">Numero da requisição</param>
    ''' <param name="vEntradaSaida">Setor Saida e Entrada</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaSubRelatorioRequisicaoVolta(ByVal vNumeroRequisicao As Double, ByVal vEntradaSaida As String, Optional ByVal vUnidade As String = "", Optional ByVal Lojas As String = "")

        ' Builds the item table of one requisition for the returned-requisition report.
        ' vEntradaSaida 'SAIDA' selects the origin snapshot columns and any other value the
        ' destination ones; vUnidade selects purchase or sale units, and Lojas is a ready SQL
        ' condition inserted as given.
        Dim vTabela, dtInformacoesProdutos As New DataTable
        Dim Fator As Double
        Dim vCodigoProduto, qtd_estoqueVenda, qtd_difEstoque As Double
        Dim vDescricaoProduto, vSetorOrigem, vSetorDestino, vUnidade_Sub As String

        Try

            vTabela.Columns.Add("setor_Origem", GetType(String))
            vTabela.Columns.Add("setor_Destino", GetType(String))
            vTabela.Columns.Add("codigo_produto", GetType(Double))
            vTabela.Columns.Add("descricao_produto", GetType(String))
            vTabela.Columns.Add("preco_compra", GetType(Double))
            vTabela.Columns.Add("fator_compra", GetType(Double))
            vTabela.Columns.Add("ValorUnitario", GetType(Double))

            vTabela.Columns.Add("estoque_fator_venda_anterior", GetType(Double))
            vTabela.Columns.Add("qtd_informada", GetType(Double))
            vTabela.Columns.Add("estoque_fator_venda_atual", GetType(Double))
            vTabela.Columns.Add("und_venda", GetType(String))

            vTabela.Columns.Add("ValorEstoque", GetType(Double))
            vTabela.Columns.Add("TotalValorEstoque", GetType(Double))

            Dim SubTotal, preco_compra, fator_compra, Quantidade, qtd_difEstoqueCompra As Double

            SubTotal = 0

            ' Empty vUnidade restricts to the current store's finalized and returned lines;
            ' otherwise the caller's Lojas condition replaces the store filter and finalizado and
            ' retorno are not checked.
            If vUnidade = "" Then
                dtInformacoesProdutos = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, qtd_informada, setor_origem, setor_destino, unidade_selecionada, data_base, qtd_estoquevenda, " &
                                                                     "qtd_difestoquevenda, qtd_entrada_venda_anterior, qtd_entrada_venda_atual, idloja FROM gw_requisicaolancamento WHERE excluido = 0 AND " &
                                                                     "idloja ='" & DadosGerais.IdLojaCadastro & "' AND finalizado = 1 AND retorno =1 AND numero_requisicao = '" & vNumeroRequisicao & "'")

            Else

                dtInformacoesProdutos = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido = 0 AND " & Lojas & " AND numero_requisicao = '" & vNumeroRequisicao & "'")

            End If

            ' From here vUnidade holds a mode name: '0' becomes COMPRA and every other value,
            ' empty included, becomes VENDA.
            vUnidade = IIf(vUnidade = "0", "COMPRA", "VENDA")

            If dtInformacoesProdutos.Rows.Count <> 0 Then
                For i As Integer = 0 To dtInformacoesProdutos.Rows.Count - 1
                    vSetorOrigem = dtInformacoesProdutos.Rows(i).Item("setor_origem")
                    vSetorDestino = dtInformacoesProdutos.Rows(i).Item("setor_destino")
                    vCodigoProduto = dtInformacoesProdutos.Rows(i).Item("codigo_produto")
                    vDescricaoProduto = dtInformacoesProdutos.Rows(i).Item("descricao_produto")

                    ' Price, factor and unit names come from the register of the line's own store,
                    ' not from the values saved on the line.
                    produtoCadastro.IdLojaCadastro = dtInformacoesProdutos.Rows(i).Item("idloja")
                    produtoCadastro.CarregaVariaveisProdutoSelecionado(vCodigoProduto, "")
                    preco_compra = produtoCadastro.PrecoCompra
                    fator_compra = produtoCadastro.FatorProduto

                    If vUnidade = "" Then
                        vUnidade_Sub = produtoCadastro.UnidadeVenda

                        If dtInformacoesProdutos.Rows(i).Item("unidade_selecionada") = 1 Then
                            Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada")

                        Else
                            Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada") * CDbl(fator_compra)

                        End If
                    Else
                        ' VENDA mode shows quantities in sale units, so a purchase-unit entry
                        ' (unidade_selecionada other than 1) is multiplied by the factor: 3 × 12 =
                        ' 36.
                        If Not vUnidade = "COMPRA" Then
                            vUnidade_Sub = produtoCadastro.UnidadeVenda

                            If dtInformacoesProdutos.Rows(i).Item("unidade_selecionada") = 1 Then
                                Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada")

                            Else
                                Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada") * CDbl(fator_compra)

                            End If

                        Else
                            ' COMPRA mode shows quantities in purchase units, so a sale-unit entry
                            ' (unidade_selecionada 1) is divided by the factor: 36 / 12 = 3.
                            vUnidade_Sub = produtoCadastro.UnidadeCompra

                            If dtInformacoesProdutos.Rows(i).Item("unidade_selecionada") = 1 Then
                                Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada") / CDbl(fator_compra)

                            Else
                                Quantidade = dtInformacoesProdutos.Rows(i).Item("qtd_informada")

                            End If

                        End If
                    End If

                    ' Cost per sale unit from the register: 24 / 12 = 2.
                    Fator = preco_compra / fator_compra
                    Dim ValorFator As Double
                    ValorFator = Fator

                    If vUnidade = "" Then
                        If vEntradaSaida = "SAIDA" Then
                            qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_estoquevenda")
                            qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_difestoquevenda")

                        Else
                            qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_venda_anterior")
                            qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_venda_atual")

                        End If
                    Else
                        ' SAIDA reads the origin snapshot written at finalization, other values
                        ' the destination snapshot; COMPRA mode reads the purchase-unit
                        ' counterparts of those columns.
                        If Not vUnidade = "COMPRA" Then
                            If vEntradaSaida = "SAIDA" Then
                                qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_estoquevenda")
                                qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_difestoquevenda")
                            Else
                                qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_venda_anterior")
                                qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_venda_atual")
                            End If

                        Else
                            If vEntradaSaida = "SAIDA" Then
                                qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_estoquecompras")
                                qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_difestoquecompra")
                            Else
                                qtd_estoqueVenda = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_compra_anterior")
                                qtd_difEstoque = dtInformacoesProdutos.Rows(i).Item("qtd_entrada_compra_atual")
                            End If
                        End If
                    End If

                    Dim ValorEstoque As Double

                    qtd_difEstoqueCompra = Quantidade

                    If vUnidade = "" Then
                        ValorEstoque = qtd_difEstoque * ValorFator
                    Else
                        ' In VENDA mode the value is quantity times cost per sale unit: 36 × 2 =
                        ' 72.
                        If Not vUnidade = "COMPRA" Then
                            ValorEstoque = Quantidade * ValorFator
                        Else
                            ValorEstoque = Quantidade * Fator
                        End If
                    End If

                    ' Running subtotal, so the last row holds the total of the requisition.
                    SubTotal = SubTotal + ValorEstoque

                    vTabela.Rows.Add(vSetorOrigem, vSetorDestino, vCodigoProduto, vDescricaoProduto, preco_compra, fator_compra, ValorFator,
                    qtd_estoqueVenda, qtd_difEstoqueCompra, qtd_difEstoque, vUnidade_Sub, ValorEstoque, SubTotal)

                Next

            End If

            Return vTabela

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Stores stock snapshots on the requisition's lines in three passes: origin balances for every
    ''' line, destination balances only when every line is SAIDA, and total_requisicao for finalized
    ''' lines. Balances are read for today in the session store mdllicenca.Idloja;
    ''' FinalizarRequisicao calls it after posting the movements and setting finalizado.
    ''' </summary>
    Public Function GravaQuantidadeEstoqueProdutoRequisicao() As Boolean

        Try

            Dim dtInformacoesProdutos, dtInformacoesVenda, dtInformacoesTotal As New DataTable
            Dim qtdEstoqueVenda, qtdEstoqueCompra, qtd_estoquecompras, qtd_estoquevenda, qtdDifEstoqueVenda, qtdDifEstoque, qtd_difestoquevenda, qtd_difestoquecompra As Double
            Dim bolTrataVenda As Boolean

            bolTrataVenda = False

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Pegando todos os produtos que eram para estar sendo retornados, então se é Compra retorna na coluna de qtd_estoquecompra
            '' se é venda retorna na coluna qtd_estoquevenda, mas temos um problema, pode ser que o usuário tenha lançado alguns produtos
            '' na coluna compra e outros na coluna venda, logo é necessário fazer essa verificação abaixo, como deve ser feita uma 
            '' para pegar o fator da qtd_estoqueVenda e alguém para pegar o fator da qtd_estoqueCompra, então bolTrataVenda se ela for verdadeira
            '' será feito o tratamento do fator em outro for

            'se tiver o produto na coluna venda marca como verdadeiro e trata o fator de conversao
            dtInformacoesProdutos = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido=0 AND idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "'")

            If dtInformacoesProdutos.Rows.Count > 0 Then
                For i As Integer = 0 To dtInformacoesProdutos.Rows.Count - 1

                    ' Any line that is not SAIDA sets the flag, which skips the destination pass
                    ' for the whole requisition, so a requisition that mixes types gets no entry
                    ' snapshot.
                    If dtInformacoesProdutos.Rows(i).Item("tipo_operacao") <> "SAIDA" Then
                        bolTrataVenda = True
                    End If

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' pegando a Quantidade no estoque Anterior, inicial
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    historicoEstoque.Produto.CodigoProduto = CStr(dtInformacoesProdutos.Rows(i).Item("codigo_produto"))
                    ' Stock is read in the session store on today's date, not on the line's
                    ' data_base.
                    historicoEstoque.Produto.IdLojaCadastro = mdllicenca.Idloja
                    historicoEstoque.Produto.SetorEstoque = CStr(dtInformacoesProdutos.Rows(i).Item("setor_origem"))
                    historicoEstoque.Data.DataEstoque = Date.Now.Date

                    If historicoEstoque.ObterQuantidadeProduto(True) = True Then

                        'se deu certo, eu já tenho as quantidades em estoque e várivaveis carregadas
                        'Agora vou pegar o fator de conversão deste produto

                        produtoCadastro.IdLojaCadastro = mdllicenca.Idloja
                        dtInformacoesVenda = produtoCadastro.PesquisaProduto(CDbl(dtInformacoesProdutos.Rows(i).Item("codigo_produto")), False)
                        ' Origin pass: the balance read now goes into the dif columns and that
                        ' balance plus qtd_total into qtd_estoquevenda and qtd_estoquecompras.
                        ' Example: balance 40 sale units, qtd_total 24, factor 12 give
                        ' qtd_difestoquevenda 40 and qtd_estoquevenda 64, and the purchase value
                        ' gets 24 / 12 = 2 added.
                        If dtInformacoesVenda.Rows.Count > 0 Then

                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            ' diferença do estoque anterior com o atual
                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            qtdDifEstoque = historicoEstoque.Produto.QtdUndCompra
                            qtdDifEstoqueVenda = historicoEstoque.Produto.QtdUndVenda

                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            ' pegando a quantidade final, além de adicionar 
                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            qtdEstoqueCompra = historicoEstoque.Produto.QtdUndCompra + CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_total")) / CDbl(dtInformacoesVenda.Rows(0).Item("fator_conversao"))
                            qtdEstoqueVenda = historicoEstoque.Produto.QtdUndVenda + CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_total"))

                        Else
                            ' A product missing from the register gets zeros in all four values.
                            qtdDifEstoque = 0
                            qtdDifEstoqueVenda = 0
                            qtdEstoqueCompra = 0
                            qtdEstoqueVenda = 0

                        End If

                    End If

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' Gravando as quantidades
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET qtd_estoquevenda = '" & FormataMoedaMysql(qtdEstoqueVenda) & "', " &
                                                 "qtd_estoquecompras = '" & FormataMoedaMysql(qtdEstoqueCompra) & "', " &
                                                 "qtd_difestoquevenda = '" & FormataMoedaMysql(qtdDifEstoqueVenda) & "', " &
                                                 "qtd_difestoquecompra = '" & FormataMoedaMysql(qtdDifEstoque) & "'," &
                                                 "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                                 "codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', " &
                                                 "nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' " &
                                                 "WHERE excluido=0 AND idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "' AND codigo_produto = '" & dtInformacoesProdutos.Rows(i).Item("codigo_produto") & "'")

                Next
            End If

            ' The UPDATE above matches by product code, which finds one line per product because
            ' GravaProduto keeps one line per product in a requisition.
            dtInformacoesProdutos = Nothing
            dtInformacoesVenda = Nothing

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Buscando os itens na Coluna Compra para agora grava os dados
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If bolTrataVenda = False Then

                ' Destination pass: the balance read now is the 'atual' value and the balance
                ' minus qtd_total the 'anterior' one. Example: destination balance 50 and
                ' qtd_total 24 give qtd_entrada_venda_atual 50 and qtd_entrada_venda_anterior 26;
                ' the purchase values subtract 24 / 12 = 2.
                dtInformacoesProdutos = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido=0 AND " &
                                                                     "idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" &
                                                                     DadosGerais.NumeroRequisicao & "'")
                If dtInformacoesProdutos.Rows.Count > 0 Then
                    For i As Integer = 0 To dtInformacoesProdutos.Rows.Count - 1

                        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        ' pegando a Quantidade no estoque Anterior, inicial
                        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        historicoEstoque.Produto.CodigoProduto = CStr(dtInformacoesProdutos.Rows(i).Item("codigo_produto"))
                        historicoEstoque.Produto.IdLojaCadastro = mdllicenca.Idloja
                        ' Here the destination sector is read, unlike the origin pass above.
                        historicoEstoque.Produto.SetorEstoque = CStr(dtInformacoesProdutos.Rows(i).Item("setor_destino"))
                        historicoEstoque.Data.DataEstoque = Date.Now.Date

                        If historicoEstoque.ObterQuantidadeProduto(True) = True Then

                            'se deu certo, eu já tenho as quantidades em estoque e várivaveis carregadas
                            'Agora vou pegar o fator de conversão deste produto
                            produtoCadastro.IdLojaCadastro = mdllicenca.Idloja

                            dtInformacoesVenda = produtoCadastro.PesquisaProduto(CDbl(dtInformacoesProdutos.Rows(i).Item("codigo_produto")), False)

                            If dtInformacoesVenda.Rows.Count > 0 Then

                                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                                ' pegando a quantidade final, além de adicionar 
                                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                                qtd_estoquecompras = historicoEstoque.Produto.QtdUndCompra
                                qtd_estoquevenda = historicoEstoque.Produto.QtdUndVenda

                                qtd_difestoquecompra = historicoEstoque.Produto.QtdUndCompra - (CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_total"))) / (CDbl(dtInformacoesVenda.Rows(0).Item("fator_conversao")))
                                qtd_difestoquevenda = historicoEstoque.Produto.QtdUndVenda - (CDbl(dtInformacoesProdutos.Rows(i).Item("qtd_total")))

                            Else

                                qtd_estoquecompras = 0
                                qtd_estoquevenda = 0
                                qtd_difestoquecompra = 0
                                qtd_difestoquevenda = 0

                            End If
                        End If

                        ''''''''''''''''''''''''''''''''''''''''''''''
                        ' Gravando as quantidades
                        ''''''''''''''''''''''''''''''''''''''''''''''
                        RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET qtd_entrada_venda_anterior = '" & FormataMoedaMysql(qtd_difestoquevenda) & "', " &
                                                     "qtd_entrada_compra_anterior = '" & FormataMoedaMysql(qtd_difestoquecompra) & "', " &
                                                     "qtd_entrada_venda_atual = '" & FormataMoedaMysql(qtd_estoquevenda) & "', " &
                                                     "qtd_entrada_compra_atual = '" & FormataMoedaMysql(qtd_estoquecompras) & "'," &
                                                     "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                                     "codigo_operador = '" & CodigoUsuarioAbertura & "', " &
                                                     "nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' " &
                                                     "WHERE excluido=0 AND idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "' AND codigo_produto = '" & dtInformacoesProdutos.Rows(i).Item("codigo_produto") & "'")

                    Next

                End If

                dtInformacoesProdutos = Nothing
                dtInformacoesVenda = Nothing

            End If

            'VERIFICANDO SE A REQUISIÇÃO JÁ ESTAVA FINALIZADA E CALCULANDO O TOTAL DO PRODUTO

            Dim vValorTotal As Double = 0
            ' Only finalized lines are totalled, so before finalizado = 1 this step does nothing.
            ' Each line's value is qtd_total × preco_compra / fator in Decimal: 24 × 24 / 12 = 48.
            dtInformacoesTotal = RealizaConecaoMysqlDataTable("SELECT * FROM gw_requisicaolancamento WHERE excluido=0 AND finalizado = 1 AND " &
                                                                 "idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "'")
            If dtInformacoesTotal.Rows.Count > 0 Then
                For i As Integer = 0 To dtInformacoesTotal.Rows.Count - 1

                    vValorTotal = (CDec(dtInformacoesTotal.Rows(i).Item("qtd_total")) * (CDec(dtInformacoesTotal.Rows(i).Item("preco_compra")) / CDec(dtInformacoesTotal.Rows(i).Item("fator"))))

                    RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET total_requisicao = '" & FormataMoedaMysql(vValorTotal) & "'," &
                                                 "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                                 "codigo_operador = '" & CodigoUsuarioAbertura & "', " &
                                                 "nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' " &
                                                 "WHERE excluido=0 AND idloja='" & DadosGerais.IdLojaCadastro & "' AND numero_requisicao='" & DadosGerais.NumeroRequisicao & "' AND codigo_produto = '" & dtInformacoesTotal.Rows(i).Item("codigo_produto") & "'")

                Next

            End If

            dtInformacoesTotal = Nothing

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Método que carrega o numero da solicitação da requisição
    ''' </summary>
    ''' <returns>Retorna o numero da solicitação ou "0" se não houver</returns>
    ''' <remarks></remarks>
    Public Function carregaSolicitacaoRequisicao() As String

        Dim dtInformacoes As New DataTable

        Try
            ' GROUP BY returns each distinct solicitation number once; the first one is returned,
            ' and '0' when the requisition has no non-deleted line.
            dtInformacoes = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' GROUP BY numero_solicitacao")
            If dtInformacoes.Rows.Count > 0 Then
                Return CStr(dtInformacoes.Rows(0).Item("numero_solicitacao"))
            End If
            Return "0"
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Metodo que verifica se a requisição foi retornada
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificaRequisicaoRetornou() As Boolean

        Dim dtInformacoes As New DataTable

        Try
            ' True when any non-deleted line of the requisition has retorno = 1, the flag
            ' RetornarRequisicaoRealizada sets.
            dtInformacoes = RealizaConecaoMysqlDataTable("SELECT retorno FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & EscapaTexto(DadosGerais.IdLojaCadastro) & "' AND numero_requisicao = '" & EscapaTexto(DadosGerais.NumeroRequisicao) & "' AND retorno = 1")
            If dtInformacoes.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch

        End Try

    End Function

#End Region
End Class
