' Records ticket and product lines for the sale open on frm_bilheteiro_venda, then requests RPS
' numbers for those lines. BilheteriaIncluiIngresso reads the focused rows of the form's grids, or
' its code text box, prices the product from gw_produto and writes one gw_bilheteiro_venda line
' under the order number it keeps in lblNumeroPedido. BilheteriaEditaRps later takes that order
' number, asks SatOperacoes for a number for each line that has none, and stores the returned
' number and series. Both rely on module state such as Idloja, NumeroCaixa and
' NumeroFechamentoCaixa to scope every query to the current store and cash session.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Returns True once the line is written and False on invalid input or a failed lookup; on an
    ''' exception it logs the error and falls through to the Boolean default, False.
    ''' </summary>
    Function BilheteriaIncluiIngresso(ByVal QtdIngresso As String) As Boolean
        Try

            'se não for numerico sai fora
            If Not IsNumeric(QtdIngresso) Then
                MsgBox("Quantidade informada inválida!", vbCritical, "Cydarel")
                Return False
            End If

            'se estiver zerado coloca 1
            If QtdIngresso <= 0 Then
                QtdIngresso = "1"
            End If


            Dim GridShow = frm_bilheteiro_venda.grdViewShow.GetFocusedDataRow
            Dim GridData = frm_bilheteiro_venda.grdViewDatas.GetFocusedDataRow
            Dim GridGrid = frm_bilheteiro_venda.grdViewCobranca.GetFocusedDataRow
            Dim NumeroPedido As String

            ' The first call of a sale finds no numeric caption, generates an order number and
            ' stores it in the label, so later calls add their lines to that same order.
            If Not IsNumeric(frm_bilheteiro_venda.lblNumeroPedido.Caption) Then
                NumeroPedido = GeraNumeroCupomVenda()
            Else
                NumeroPedido = frm_bilheteiro_venda.lblNumeroPedido.Caption
            End If
            frm_bilheteiro_venda.lblNumeroPedido.Caption = NumeroPedido


            Dim ValorServico As Double = 0
            ' The validated string converts to a Double here, for example "2" becomes 2.
            Dim QuantidadeProduto As Double = QtdIngresso
            Dim TotalProduto As Double = 0
            Dim DtPesquisaProduto As New DataTable
            Dim DtPesquisaBilheteiro As New DataTable

            'quando for modo show pega valores grid
            If frm_bilheteiro_venda.tabvendas.SelectedTabPageIndex = 0 Then

                ' Tab index 0 is show mode, where the product code comes from the focused row of
                ' the charging grid and the show and date from the other two grids.
                DtPesquisaProduto = RealizaConecaoMysqlDinamicaDataTable("select valor_venda,codigo,descricao from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(GridGrid("Código Produto").ToString) & "'", 1, 30, True)

                ' Before inserting, any unsettled (baixa=0) line with the same product in this
                ' order and cash session is deleted, so adding a product again replaces its
                ' quantity instead of adding a second line.
                If DtPesquisaProduto.Rows.Count > 0 Then

                    'remove item grid de vendas
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_venda where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & MySqlHelper.EscapeString(GridGrid("Código Produto").ToString) & "' and numero_pedido='" & frm_bilheteiro_venda.lblNumeroPedido.Caption & "'", 1, 30, True)

                    ValorServico = DtPesquisaProduto.Rows(0).Item("valor_venda")
                    ' Total is unit price times quantity, for example 25.50 × 2 = 51.00, and the
                    ' same figure is written to both total and subtotal.
                    TotalProduto = ValorServico * QuantidadeProduto
                    ' Only the first matching ticket registration for the focused show and date is
                    ' used, supplying numero_ingresso and the first five characters of
                    ' hora_abertura, for example "20:30:00" becomes "20:30".
                    DtPesquisaBilheteiro = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(GridShow("Nº Show").ToString) & "' and data_show='" & FormataDataMysql(GridData("Data").ToString) & "'", 1, 30, True)


                    ' The show-mode insert also fills the show number, description, date and time,
                    ' and always writes vip as "0".
                    If DtPesquisaBilheteiro.Rows.Count > 0 Then

                        'inclui itens grid de vendas
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_bilheteiro_venda (numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_base,numero_fechamento,numero_show,descricao_show,numero_ingresso,numero_pedido,data_show,vip,codigo_produto,descricao_produto,qtd,valor_unitario,total,subtotal,hora_show) values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & NumeroFechamentoCaixa & "','" & MySqlHelper.EscapeString(GridShow("Nº Show").ToString) & "','" & MySqlHelper.EscapeString(GridShow("Descrição").ToString) & "','" & DtPesquisaBilheteiro.Rows(0).Item("numero_ingresso") & "','" & NumeroPedido & "','" & FormataDataMysql(GridData("Data").ToString) & "','" & "0" & "','" & MySqlHelper.EscapeString(DtPesquisaProduto.Rows(0).Item("codigo").ToString) & "','" & MySqlHelper.EscapeString(DtPesquisaProduto.Rows(0).Item("descricao").ToString) & "','" & FormataMoedaMysql(QuantidadeProduto) & "','" & FormataMoedaMysql(ValorServico) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & Mid(DtPesquisaBilheteiro.Rows(0).Item("hora_abertura"), 1, 5) & "')", 1, 30, True)

                        Return True
                    Else
                        MsgBox("Não foi possível selecionar o ingresso no cadastro,operação cancelada!", vbCritical, "Cydarel")
                        Return False
                    End If
                Else
                    MsgBox("Serviço não foi encontrado no cadastro,operação cancelada!", vbCritical, "Cydarel")
                    Return False
                End If

            Else
                'quando for avulso pega valores pela venda
                DtPesquisaProduto = RealizaConecaoMysqlDinamicaDataTable("select valor_venda,codigo,descricao from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(frm_bilheteiro_venda.txtcodigo.Text) & "'", 1, 30, True)

                ' In the other tab the product code is typed into txtcodigo, and the line is
                ' stored without any show, ticket or date fields.
                If DtPesquisaProduto.Rows.Count > 0 Then

                    'remove item grid de vendas
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_venda where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & MySqlHelper.EscapeString(frm_bilheteiro_venda.txtcodigo.Text) & "' and numero_pedido='" & frm_bilheteiro_venda.lblNumeroPedido.Caption & "'", 1, 30, True)

                    ' Pricing and the delete-then-insert replacement work as in show mode.
                    ValorServico = DtPesquisaProduto.Rows(0).Item("valor_venda")
                    TotalProduto = ValorServico * QuantidadeProduto

                    'inclui itens grid de vendas
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_bilheteiro_venda (numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_base,numero_fechamento,numero_pedido,codigo_produto,descricao_produto,qtd,valor_unitario,total,subtotal) values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & NumeroFechamentoCaixa & "','" & NumeroPedido & "','" & MySqlHelper.EscapeString(DtPesquisaProduto.Rows(0).Item("codigo").ToString) & "','" & MySqlHelper.EscapeString(DtPesquisaProduto.Rows(0).Item("descricao").ToString) & "','" & FormataMoedaMysql(QuantidadeProduto) & "','" & FormataMoedaMysql(ValorServico) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "')", 1, 30, True)

                    Return True
                Else
                    MsgBox("Serviço não foi encontrado no cadastro,operação cancelada!", vbCritical, "Cydarel")
                    Return False
                End If

            End If

        Catch ex As Exception
            ' After logging, the function returns the default False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function


    ''' <summary>
    ''' Assigns RPS numbers to the lines of one order. It returns True when every selected line gets
    ''' a number or when none is needed, and returns False on the first failure.
    ''' </summary>
    Function BilheteriaEditaRps(ByVal NumeroPedidoBilheteria As String) As Boolean

        Try

            If Not IsNumeric(NumeroPedidoBilheteria) Then
                MsgBox("Numero do pedido inválido!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            Dim DtSelecao As New DataTable
            ' Only unsettled lines with a positive total and rps_numero still 0 are selected, so
            ' lines numbered earlier are skipped and repeated calls handle only new lines.
            DtSelecao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & NumeroPedidoBilheteria & "' and total>0 and rps_numero=0", 1, 30, True)

            ' An order with nothing left to number counts as success.
            If DtSelecao.Rows.Count <= 0 Then
                Return True
            End If

            ' Each selected line triggers its own request, and the response is written to the line
            ' at index i.
            For i = 0 To DtSelecao.Rows.Count - 1

                ' Clearing the message first means the error shown below contains only this
                ' request's response.
                SatMensagemOperacao = ""

                '/Gwfuncoes/sat/requisicao.php?numero_caixa=1&solicitacao=RPS GERA NUMERO&numero_pedido=4&numero_caixa=1&setor_venda=2&servico=0
                If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=RPS GERA NUMERO&numero_pedido=" & NumeroPedidoBilheteria & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=0", True, "OK", True, True, 10, "RPS GERA NUMERO", "RECEBIMENTO") = False Then
                    ' Stopping here leaves lines updated in earlier passes with their numbers, and
                    ' later lines remain at rps_numero 0 for a later call.
                    MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, vbCritical, "Cydarel")
                    Return False
                End If

                ' The reply is read as "number|series", for example "123|A" gives rps_numero 123
                ' and rps_serie A.
                Dim StrRecebe As String() = Split(SatMensagemOperacao, "|")
                ' A reply without a separator has no series part, so the run is aborted instead of
                ' indexing past the array.
                If StrRecebe.Length <= 1 Then
                    MsgBox("Erro na geração do RPS!", vbCritical, "Cydarel")
                    Return False
                End If

                ' Updating by the row id touches only the line from this pass, even though the
                ' request was made by order number.
                RealizaConecaoMysqlDinamicaDataTable("update gw_bilheteiro_venda set rps_serie='" & MySqlHelper.EscapeString(StrRecebe(1)) & "',rps_numero='" & MySqlHelper.EscapeString(StrRecebe(0)) & "' where id='" & DtSelecao.Rows(i).Item("id") & "'", 1, 30, True)

                SatMensagemOperacao = ""

            Next

            Return True

        Catch ex As Exception
            ' The error is logged and the function returns the default False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

End Module
