Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports IcBoxClassLibrary
Imports System.Data.OleDb


''' <summary>
''' Handles sale operations over the table/card item table gw_mov_mesas: cancelling items, splitting
''' orders into SAT coupons and reverting that split, cleaning open cash-register entries, adding up
''' service charges and printing summaries. The public properties act as inputs that the caller sets
''' before calling a method. Values such as Idloja, NumeroCaixa, NumeroFechamentoCaixa and
''' NomeGerente are read from outside the class and are never passed in.
''' </summary>
Public Class cls_vendas

    ''' <summary>
    ''' One product loader kept for the life of this object; ExcluiProdutoFast fills its
    ''' IdLojaCadastro and CodigoProduto before each load, so values from an earlier call do not
    ''' carry over into the slip.
    ''' </summary>
    Private produto As New cls_cadastro_produtos


    'PROPRIEDADES
    Private _numeroPedido As Double
    Private _numeroFechamento As Double
    ''' <summary>
    ''' Filters items by codigo_atendente in ExcluiProdutoFast and CarregaProdutosAgrupadoFast, so
    ''' only that attendant's items are read or cancelled.
    ''' </summary>
    Private _codigoVendedor As Double
    ''' <summary>
    ''' Product code that ExcluiProdutoFast cancels and also loads to get the description for the
    ''' slip.
    ''' </summary>
    Private _codigoProduto As Double
    ''' <summary>
    ''' Maximum number of single-unit item rows that ExcluiProdutoFast may flag as excluded; a value
    ''' of 0 or less cancels nothing.
    ''' </summary>
    Private _qtdProduto As Double
    Private _valorDesconto As Double
    ''' <summary>
    ''' Written into cpf_cnpj on every item that DivisaoCupomSat moves; Nothing is stored as an
    ''' empty string.
    ''' </summary>
    Private _cpf As String

    Public Property Cpf As String
        Get
            Return _cpf
        End Get
        Set(value As String)
            _cpf = value
        End Set
    End Property


    Public Property ValorDesconto As Double
        Get
            Return _valorDesconto
        End Get
        Set(value As Double)
            _valorDesconto = value
        End Set
    End Property

    Public Property QtdProduto As Double
        Get
            Return _qtdProduto
        End Get
        Set(value As Double)
            _qtdProduto = value
        End Set
    End Property


    Public Property CodigoProduto As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property


    Public Property CodigoVendedor As Double
        Get
            Return _codigoVendedor
        End Get
        Set(value As Double)
            _codigoVendedor = value
        End Set
    End Property

    Public Property NumeroFechamento As Double
        Get
            Return _numeroFechamento
        End Get
        Set(value As Double)
            _numeroFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' Main order key for most methods. DivisaoCupomSat rejects 0 or less, and DesfazLimiteCupomSat
    ''' always returns payment detail rows to this number, so it must hold the same value during a
    ''' split and its revert.
    ''' </summary>
    Public Property NumeroPedido As Double
        Get
            Return _numeroPedido
        End Get
        Set(value As Double)
            _numeroPedido = value
        End Set
    End Property



    'METODOS 

    Public Sub ExcluiProdutoFast(ByVal motivoExclusao As String)
        ' Soft-deletes up to QtdProduto pending item rows of one product for one attendant, then
        ' prints a non-fiscal cancellation slip. CodigoVendedor, CodigoProduto and QtdProduto must
        ' be set first. Any failure is rethrown as a new exception that carries only the message.
        Try
            Dim dtMesa As New DataTable, controle As Double, controleExcluido As Double, numeroCupom As Double, i As Integer, totalProduto As Double
            Dim mensagem As String
            controle = 1
            controleExcluido = 1
            ' The print number is taken up front and is used only by the final
            ' ImpressaoGeralNaoFiscal call.
            numeroCupom = GeraNumeroImpressao()
            mensagem = ""
            totalProduto = 0
            ' Only rows launched with qtd=1 qualify, so each row stands for exactly one unit and
            ' cancelling N units means flagging N rows. Only pending (baixa=0), finalized and
            ' not-deleted rows are considered.
            dtMesa = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and codigo_atendente='" & _codigoVendedor & "' and idloja='" & Idloja & "' and codigo_produto='" & _codigoProduto & "' and qtd=1", 1, 30, True)
            ' No matching row stops the method before any update or print, with a message saying
            ' only quantity-1 entries are accepted.
            If dtMesa.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível seleciona o produto, são apenas aceitos produto com a quantidade 1 no lançamento,operação cancelada!")
            End If

            ' controle is the 1-based number of the next row to cancel. Example: QtdProduto=2 with
            ' 5 matching rows. Row 0 is excluded and controle becomes 2, which is not above 2. Row
            ' 1 is excluded and controle becomes 3, so the loop exits. Two rows are excluded. With
            ' QtdProduto=3 and only 1 row, the loop ends on its own after that row.
            For i = 0 To dtMesa.Rows.Count - 1

                ' Stops before any update when QtdProduto is 0 or negative, because controle
                ' starts at 1. The slip then reports 0 excluded.
                If controle > _qtdProduto Then
                    Exit For
                End If


                ' Marks the row excluded and stamps it with the time, reason, manager, cash
                ' register and opening data. The reason and manager name go through
                ' MySqlHelper.EscapeString, and Nothing becomes an empty string.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "',motivo='" & MySqlHelper.EscapeString(If(motivoExclusao, "")) & "',cod_gerente='" & CodigoGerente & "',nome_gerente='" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "',numero_caixa='" & NumeroCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',data_base='" & DataBaseMovimentoCaixa & "' where id='" & dtMesa.Rows(i)("id") & "'", 1, 30, True)


                ' Adds the row's total to the slip total; the cell value is converted to Double by
                ' late binding.
                totalProduto = totalProduto + dtMesa.Rows(i)("total")

                controle = controle + 1

                ' The second check exits right after the requested count is reached, so no further
                ' row is touched.
                If controle > _qtdProduto Then
                    Exit For
                End If
                controleExcluido = controleExcluido + 1
            Next

            ' Loads the product so that produto.Descricao is available for the slip; both fields
            ' must be assigned before CarregaVariaveisProduto.
            produto.IdLojaCadastro = Idloja
            produto.CodigoProduto = _codigoProduto
            produto.CarregaVariaveisProduto()

            ' The <e>…</e> markers are kept in the text and handed to the printing routine as they
            ' are.
            mensagem = "<e>Cancelamento Produto</e>" & vbCrLf
            mensagem = mensagem & "Data: " & Date.Now & vbCrLf
            mensagem = mensagem & "N.Caixa: " & NumeroCaixa & vbCrLf
            mensagem = mensagem & "Operador: " & NomeUsuarioAbertura & vbCrLf
            mensagem = mensagem & "Gerente: " & NomeGerente & vbCrLf
            mensagem = mensagem & "Qtd Solicitada: " & _qtdProduto & vbCrLf
            ' controle - 1 is the number of rows actually excluded, which can be lower than the
            ' requested quantity when fewer rows matched.
            mensagem = mensagem & "Qtd Excluida: " & (controle - 1) & vbCrLf
            mensagem = mensagem & "Produto: " & produto.Descricao & vbCrLf
            mensagem = mensagem & "Total: " & FormataMoedaBrasil2CasasDecimais(totalProduto) & vbCrLf
            mensagem = mensagem & vbCrLf
            mensagem = mensagem & vbCrLf
            mensagem = mensagem & vbCrLf
            mensagem = mensagem & "Ass. Gerente" & vbCrLf
            mensagem = mensagem & vbCrLf
            mensagem = mensagem & "========================================" & vbCrLf

            ' True is passed here, as on the last chunk in the other printing methods;
            ' intermediate chunks there pass False.
            ImpressaoGeralNaoFiscal(numeroCupom, mensagem, True)

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Splits an order, or every card of its group, into several SAT coupons, each holding a
    ''' running item total of at most 9000. Each item is moved under the current coupon number, and
    ''' its old number is kept in numero_pedido_base. When the next item would go past the limit,
    ''' the accumulated items are sent to SatOperacoes, and DesfazLimiteCupomSat puts the numbering
    ''' back before a new coupon number starts. The remainder is sent at the end. Group rows are
    ''' deleted while the method works and re-inserted around each SAT call.
    ''' </summary>
    Public Sub RealizaLimiteCupomVendaSat(ByVal realizarOperacao As Boolean)
        Dim numeroCartao As String, strSql1 As String, strSql2 As String, strSql3 As String, dtMesa As New DataTable, totalMesa As Double, totalServico As Double, numeroCupom As Double = 0
        Dim valorControle As Double, servicoControle As Double, ctrlPedido As Double, dtCartaoAgrupado As New DataTable, houveAgrupado As Boolean = False

        Try
            Dim dtCartaoAgrupadoTemp As New DataTable

            'METODO PARA SELECIONAR O NUMERO DA MESA/CARTAO, INDEPENDENTE DE E PEDIDO,NOTA OU MESA/CARTAO
            numeroCartao = VendasObterNumeroCartaoMesaPeloNumeroPedido(_numeroPedido, "0", "1", True)

            strSql1 = "select * from gw_mov_mesas where "
            strSql2 = ""
            strSql3 = ""
            valorControle = 0
            servicoControle = 0

            'VERIFICA SE EXISTE A MESA AGRUPADA
            Dim dtAgrupado As New DataTable

            ' A non-numeric card number throws before any change; the catch still calls
            ' DesfazLimiteCupomSat with coupon number 0.
            If Not IsNumeric(numeroCartao) Then
                Throw New Exception("Não foi possível selecionar o numero da mesa/cartão!")
            End If

            ' In-memory copy of the group rows (numero, cartao), so they can be recreated after
            ' they are deleted from gw_cartaoagrupado.
            dtCartaoAgrupado.Columns.Add("numero", GetType(Double))
            dtCartaoAgrupado.Columns.Add("cartao", GetType(Double))

            ' Two-step lookup: first the group number of this card, then every card sharing that
            ' group number. "Numero" resolves to the numero column because DataRow lookup by name
            ' falls back to a case-insensitive match.
            dtAgrupado = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & numeroCartao & "'", 1, 30, True)
            If dtAgrupado.Rows.Count > 0 Then
                dtAgrupado = RealizaConecaoMysqlDinamicaDataTable("select id,cartao,numero from gw_cartaoagrupado where numero='" & dtAgrupado.Rows(0)("Numero") & "'", 1, 30, True)
                'TRATA CASE SEJA SELECIONADO A MESA/CARTAO ORIGINAL
                If dtAgrupado.Rows.Count > 0 Then
                    ' Passed as the third argument to the DesfazLimiteCupomSat calls made at the
                    ' end and in the catch.
                    houveAgrupado = True
                    For i = 0 To dtAgrupado.Rows.Count - 1

                        ' Each group row is copied and then deleted at once, so from here on the
                        ' group exists only in dtCartaoAgrupado until it is re-inserted.
                        dtCartaoAgrupado.Rows.Add(dtAgrupado.Rows(i)("numero"), dtAgrupado.Rows(i)("cartao"))

                        ' The filter is built without outer parentheses after "where ". For cards
                        ' A and B it reads "excluido=0 and … mesa='A' or (excluido=0 and …
                        ' mesa='B')". AND binds tighter than OR, so each card's conditions apply
                        ' together.
                        If strSql2 = "" Then
                            strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtAgrupado.Rows(i)("cartao") & "'"
                        Else
                            strSql2 = strSql2 & " or (excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtAgrupado.Rows(i)("cartao") & "')"
                        End If

                        'excluindo o agrupado
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where id='" & dtAgrupado.Rows(i)("id") & "'", 1, 30, True)

                    Next
                End If
            Else
                ' A card that is not grouped selects its items by the order number instead of by
                ' mesa.
                If strSql2 = "" Then
                    strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and numero_pedido='" & _numeroPedido & "'"
                End If
            End If

            'TRATA VERIFICACAO PARA PODER GERAR O CUPOM FISCAL CONFORME LIMITE DO FISCO, MENOR QUE R$ 9.999,00
            dtAgrupado = RealizaConecaoMysqlDinamicaDataTable(strSql1 & strSql2 & strSql3, 1, 30, True)

            ' When nothing is selected, the else branch reverts and throws.
            If dtAgrupado.Rows.Count > 0 Then


                ' First coupon number; a new one is taken after every split.
                numeroCupom = GeraNumeroCupomVenda()


                For i = 0 To dtAgrupado.Rows.Count - 1

                    ' Both branches assign NumeroPedido, so ctrlPedido always equals NumeroPedido
                    ' inside the loop.
                    If ctrlPedido <= 0 Then
                        ctrlPedido = _numeroPedido
                    Else
                        ctrlPedido = _numeroPedido
                    End If

                    'IDENTICA O LIMITE E GERA UM NOVO CUPOM CASO HAJA AGRUPADO
                    If totalMesa + dtAgrupado.Rows(i)("total") > 9000 Then

                        ' Deletes all cards of each stored group number, including rows
                        ' re-inserted after an earlier split in this loop.
                        If dtCartaoAgrupado.Rows.Count > 0 Then
                            'excluindo o agrupado
                            For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where numero='" & dtCartaoAgrupado.Rows(ii)("numero") & "'", 1, 30, True)
                            Next
                        End If

                        ' Asks the SAT service to issue the coupon for numeroCupom with the
                        ' service total gathered so far. On failure the group rows are re-inserted
                        ' before throwing, so the group survives the error.
                        If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CUPOM SAT&numero_pedido=" & numeroCupom & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & totalServico, True, "OK", True, True, 0, "CUPOM SAT", "RECEBIMENTO") Then
                            If dtCartaoAgrupado.Rows.Count > 0 Then
                                For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & dtCartaoAgrupado.Rows(ii)("numero") & "','" & dtCartaoAgrupado.Rows(ii)("cartao") & "')", 1, 30, True)
                                Next
                            End If

                            ' Reaches the catch, which calls DesfazLimiteCupomSat for the current
                            ' coupon number.
                            Throw New Exception("Erro ao gerar o cupom fiscal!")
                        End If

                        ' Links the issued coupon record in obvivik_cupom back to the original
                        ' order number.
                        RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set numero_pedido_base='" & _numeroPedido & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & numeroCupom & "'", 1, 30, True)
                        'ALTERAR CONFIGURACAO
                        ConfiguracaoSistema.Vendas.LimiteCupomSat = True

                        GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", numeroCupom, "PEDIDO")

                        'CONTINUAR OPERACAO
                        If dtCartaoAgrupado.Rows.Count > 0 Then
                            ' The group must exist again before DesfazLimiteCupomSat runs, because
                            ' that method expands a card to its whole group by reading
                            ' gw_cartaoagrupado.
                            For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & dtCartaoAgrupado.Rows(ii)("numero") & "','" & dtCartaoAgrupado.Rows(ii)("cartao") & "')", 1, 30, True)
                            Next
                        End If

                        ' Reverts every item of the card or group that still has
                        ' numero_pedido_base>0 to its base number, and moves the payment rows of
                        ' this coupon back to NumeroPedido. This is what lets the update below
                        ' match NumeroPedido again for the next coupon.
                        DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, False)

                        ' Starts the next batch empty, under a freshly generated coupon number.
                        totalMesa = 0
                        totalServico = 0
                        numeroCupom = GeraNumeroCupomVenda()
                    End If

                    ' The item counts toward the current coupon only after the limit check;
                    ' servico is summed separately and sent as the service parameter.
                    totalMesa = totalMesa + dtAgrupado.Rows(i)("total")
                    totalServico = totalServico + dtAgrupado.Rows(i)("servico")
                    ' Keeps the item's previous numero_pedido in numero_pedido_base, which
                    ' DesfazLimiteCupomSat later uses to restore it.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set numero_pedido_base='" & dtAgrupado.Rows(i)("numero_pedido") & "',numero_pedido='" & numeroCupom & "' where id='" & dtAgrupado.Rows(i)("id") & "'", 1, 30, True)

                    ' Moves the payment detail rows from NumeroPedido to the coupon. After the
                    ' first item, no rows remain under NumeroPedido until a split reverts them, so
                    ' later iterations usually update nothing.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set numero_pedido_base='" & _numeroPedido & "',numero_pedido='" & numeroCupom & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & ctrlPedido & "'", 1, 30, True)

                Next


                ' Sends the last batch; it is skipped only when the accumulated total is not
                ' positive.
                If totalMesa > 0 Then
                    If dtCartaoAgrupado.Rows.Count > 0 Then
                        'excluindo o agrupado
                        For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where numero='" & dtCartaoAgrupado.Rows(ii)("numero") & "'", 1, 30, True)
                        Next
                    End If

                    ' Same SAT request as inside the loop, for the final batch; on failure the
                    ' group is restored and an exception is thrown.
                    If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CUPOM SAT&numero_pedido=" & numeroCupom & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & totalServico, True, "OK", True, True, 0, "CUPOM SAT", "RECEBIMENTO") Then

                        If dtCartaoAgrupado.Rows.Count > 0 Then
                            For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & dtCartaoAgrupado.Rows(ii)("numero") & "','" & dtCartaoAgrupado.Rows(ii)("cartao") & "')", 1, 30, True)
                            Next
                        End If

                        Throw New Exception("Erro ao gerar o cupom fiscal!")
                    End If


                    'CONTINUAR OPERACAO

                    If dtCartaoAgrupado.Rows.Count > 0 Then
                        ' Re-inserts the group so the final DesfazLimiteCupomSat can find every
                        ' card.
                        For ii = 0 To dtCartaoAgrupado.Rows.Count - 1
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & dtCartaoAgrupado.Rows(ii)("numero") & "','" & dtCartaoAgrupado.Rows(ii)("cartao") & "')", 1, 30, True)
                        Next
                    End If

                    ' Links this final coupon in obvivik_cupom to the original order number, as
                    ' for each earlier split.
                    RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set numero_pedido_base='" & _numeroPedido & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & numeroCupom & "'", 1, 30, True)
                    'ALTERAR CONFIGURACAO
                    ConfiguracaoSistema.Vendas.LimiteCupomSat = True
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", numeroCupom, "PEDIDO")
                End If

                ' The final revert runs for the last coupon number, whether or not a last batch
                ' was sent.
                DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, houveAgrupado)

            Else
                ' When no items are found, the revert runs here with coupon number 0, and then
                ' again in the catch after the throw.
                DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, False)
                Throw New Exception("Não foi possível selecionar os dados da mesa/cartão!")
            End If

        Catch ex As Exception
            ' Every exception path reverts the numbering. If DesfazLimiteCupomSat throws here, its
            ' exception replaces the original one.
            DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, houveAgrupado)
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Undoes the coupon numbering that the split methods apply. It finds the card from the coupon
    ''' number, widens to the whole group if group rows exist at that moment, and restores
    ''' numero_pedido from numero_pedido_base on those items, then zeroes the base. Payment detail
    ''' rows under the coupon number go back to NumeroPedido with base 0. Callers therefore
    ''' re-insert group rows before calling it.
    ''' </summary>
    Public Sub DesfazLimiteCupomSat(ByVal numeroPedidoBaseDetalhe As Double, ByVal dtCartaoAgrupado As DataTable, ByVal ocorreuErro As Boolean)
        Dim dtMesa As New DataTable, numeroCartao As String, strSql1 As String, strSql2 As String, strSql3 As String
        Dim totalMesa As Double, ctrlPedido As Double, totalServico As Double
        Try


            numeroCartao = VendasObterNumeroCartaoMesaPeloNumeroPedido(numeroPedidoBaseDetalhe, "0", "1", True)
            strSql1 = "select id,numero_pedido_base from gw_mov_mesas where "
            strSql2 = ""
            strSql3 = ""
            totalMesa = 0
            ctrlPedido = 0
            totalServico = 0

            ' A non-numeric card number throws before any update, so nothing is reverted in that
            ' case.
            If Not IsNumeric(numeroCartao) Then
                Throw New Exception("Não foi possível selecionar o numero da mesa/cartão!")
            End If

            ' Same two-step group lookup as in the callers; only cartao is needed because no rows
            ' are deleted here.
            dtMesa = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & numeroCartao & "'", 1, 30, True)
            If dtMesa.Rows.Count > 0 Then
                dtMesa = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & dtMesa.Rows(0)("Numero") & "'", 1, 30, True)
                'TRATA CASE SEJA SELECIONADO A MESA/CARTAO ORIGINAL
                If dtMesa.Rows.Count > 0 Then
                    For i = 0 To dtMesa.Rows.Count - 1

                        If strSql2 = "" Then
                            ' numero_pedido_base>0 limits the restore to items that a split moved;
                            ' untouched items keep their numbers.
                            strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtMesa.Rows(i)("cartao") & "' and numero_pedido_base>0"
                        Else
                            strSql2 = strSql2 & " or (excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtMesa.Rows(i)("cartao") & "' and numero_pedido_base>0)"
                        End If
                    Next
                End If
            Else
                ' A card that is not grouped is filtered by mesa using the resolved card number,
                ' unlike the callers, which filter by order number.
                If strSql2 = "" Then
                    strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & numeroCartao & "' and numero_pedido_base>0"
                End If
            End If

            dtMesa = RealizaConecaoMysqlDinamicaDataTable(strSql1 & strSql2 & strSql3, 1, 30, True)

            ' Each selected item gets its base number back, and its base is reset to 0 so a later
            ' revert skips it.
            For i = 0 To dtMesa.Rows.Count - 1
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set numero_pedido='" & dtMesa.Rows(i)("numero_pedido_base") & "',numero_pedido_base='" & 0 & "' where id='" & dtMesa.Rows(i)("id") & "'", 1, 30, True)
            Next

            ' Matches payment rows by the coupon number passed in and always returns them to this
            ' object's NumeroPedido.
            RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set numero_pedido_base='0',numero_pedido='" & _numeroPedido & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & numeroPedidoBaseDetalhe & "'", 1, 30, True)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Issues one SAT coupon for all items of the order, or of every card in its group, with no
    ''' value limit, and stamps CPF/CNPJ on each item. Group rows are only copied here, never
    ''' deleted. After a successful issue, DesfazLimiteCupomSat restores the item and payment
    ''' numbering.
    ''' </summary>
    Public Sub DivisaoCupomSat()
        Dim dtMesa As New DataTable, numeroCartao As String, strSql1 As String, strSql2 As String, strSql3 As String, totalMesa As Double
        Dim valorControle As Double, servicoControle As Double, ctrlPedido As Double, houveAgrupado As Boolean = False, dtCartaoAgrupado As New DataTable
        Try
            ' This check runs outside the inner Try, so an invalid order number throws without
            ' calling DesfazLimiteCupomSat.
            If _numeroPedido <= 0 Then
                Throw New Exception("Nº do pedido inválido!")
            End If

            ' Both values are prepared before the inner Try so its catch can pass them to
            ' DesfazLimiteCupomSat even when the failure happens early.
            Dim numeroCupom As Double = 0
            dtCartaoAgrupado = New DataTable

            Try
                Dim dtCartaoAgrupadoTemp As New DataTable

                'METODO PARA SELECIONAR O NUMERO DA MESA/CARTAO, INDEPENDENTE DE E PEDIDO,NOTA OU MESA/CARTAO
                numeroCartao = VendasObterNumeroCartaoMesaPeloNumeroPedido(_numeroPedido, "0", "1", True)

                strSql1 = "select * from gw_mov_mesas where "
                strSql2 = ""
                strSql3 = ""
                valorControle = 0
                servicoControle = 0

                'VERIFICA SE EXISTE A MESA AGRUPADA
                Dim dtAgrupado As New DataTable

                If Not IsNumeric(numeroCartao) Then
                    Throw New Exception("Não foi possível selecionar o numero da mesa/cartão!")
                End If

                dtCartaoAgrupado.Columns.Add("numero", GetType(Double))
                dtCartaoAgrupado.Columns.Add("cartao", GetType(Double))

                ' Same two-step group lookup as in RealizaLimiteCupomVendaSat; the group number
                ' comes from the first row found for this card.
                dtAgrupado = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & numeroCartao & "'", 1, 30, True)
                If dtAgrupado.Rows.Count > 0 Then
                    dtAgrupado = RealizaConecaoMysqlDinamicaDataTable("select id,cartao,numero from gw_cartaoagrupado where numero='" & dtAgrupado.Rows(0)("Numero") & "'", 1, 30, True)
                    'TRATA CASE SEJA SELECIONADO A MESA/CARTAO ORIGINAL
                    If dtAgrupado.Rows.Count > 0 Then
                        houveAgrupado = True
                        For i = 0 To dtAgrupado.Rows.Count - 1

                            ' The copy is kept only to pass to DesfazLimiteCupomSat;
                            ' gw_cartaoagrupado is left unchanged.
                            dtCartaoAgrupado.Rows.Add(dtAgrupado.Rows(i)("numero"), dtAgrupado.Rows(i)("cartao"))

                            If strSql2 = "" Then
                                ' First card without a leading "or"; each later card is appended
                                ' as " or (…)", so each card's conditions stay together under SQL
                                ' precedence.
                                strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtAgrupado.Rows(i)("cartao") & "'"
                            Else
                                strSql2 = strSql2 & " or (excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & dtAgrupado.Rows(i)("cartao") & "')"
                            End If
                        Next
                    End If
                Else
                    If strSql2 = "" Then
                        ' A card that is not grouped is selected by order number.
                        strSql2 = "excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and numero_pedido='" & _numeroPedido & "'"
                    End If
                End If

                dtAgrupado = RealizaConecaoMysqlDinamicaDataTable(strSql1 & strSql2 & strSql3, 1, 30, True)

                If dtAgrupado.Rows.Count > 0 Then

                    ' A single coupon number holds every selected item.
                    numeroCupom = GeraNumeroCupomVenda()

                    For i = 0 To dtAgrupado.Rows.Count - 1

                        ' Either branch sets ctrlPedido to NumeroPedido.
                        If ctrlPedido <= 0 Then
                            ctrlPedido = _numeroPedido
                        Else
                            ctrlPedido = _numeroPedido
                        End If

                        ' Moves the item under the coupon, keeps its old number as the base, and
                        ' writes the escaped CPF, with Nothing stored as an empty string.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set numero_pedido_base='" & dtAgrupado.Rows(i)("numero_pedido") & "',numero_pedido='" & numeroCupom & "',cpf_cnpj='" & MySqlHelper.EscapeString(If(_cpf, "")) & "' where id='" & dtAgrupado.Rows(i)("id") & "'", 1, 30, True)

                        ' Only the first iteration finds payment rows under NumeroPedido; after
                        ' that they already sit under the coupon number.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set numero_pedido_base='" & _numeroPedido & "',numero_pedido='" & numeroCupom & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & ctrlPedido & "'", 1, 30, True)
                    Next


                    ' The service value is read from the Text of lblservico on the
                    ' frm_vendas_recebimento form, so that label must already hold the value.
                    ' ValorDesconto is sent as the nome_operador parameter.
                    If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CUPOM SAT&numero_pedido=" & numeroCupom & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & frm_vendas_recebimento.lblservico.Text & "&nome_operador=" & _valorDesconto, True, "OK", True, True, 0, "CUPOM SAT", "RECEBIMENTO") Then
                        Throw New Exception("Erro ao gerar o cupom fiscal!")
                    End If

                    ' Links the issued coupon to the original order, as in the limit split.
                    RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set numero_pedido_base='" & _numeroPedido & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & numeroCupom & "'", 1, 30, True)
                    'ALTERAR CONFIGURACAO
                    ConfiguracaoSistema.Vendas.LimiteCupomSat = True
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", numeroCupom, "PEDIDO")

                    ' Restores the numbering right after the coupon is issued.
                    DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, houveAgrupado)

                Else
                    ' Nothing was moved, so this revert runs with coupon number 0 before the error
                    ' is raised.
                    DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, False)
                    Throw New Exception("Não foi possível selecionar os dados da mesa/cartão!")
                End If

            Catch ex As Exception
                ' Any failure after validation, SAT errors included, reverts the numbering before
                ' rethrowing.
                DesfazLimiteCupomSat(numeroCupom, dtCartaoAgrupado, houveAgrupado)
                Throw New Exception(ex.Message)
            End Try


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cleans up the open cash session. For each order in gw_caixa_detalha that is not closed and
    ''' has no gw_recebimento_caixa row, it checks the source table for the order's module. If the
    ''' order no longer exists there, its detail rows are marked excluido=1. Orders that already
    ''' have a receipt, and modules not listed, are left as they are.
    ''' </summary>
    Public Function AnalisaRecebimentoCaixa() As Boolean
        Try
            Dim dtCaixaDetalhe As New DataTable, dtRecebimento As New DataTable

            ' group by numero_pedido yields one row per order, and modulo is read from that row.
            dtCaixaDetalhe = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido,modulo from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and fechado=0 group by numero_pedido", 1, 30, True)

            For i = 0 To dtCaixaDetalhe.Rows.Count - 1
                dtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select cupom from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                ' Orders that already have a receipt in this session are skipped.
                If dtRecebimento.Rows.Count <= 0 Then
                    Select Case dtCaixaDetalhe.Rows(i)("modulo")
                        Case "DELIVERY"
                            ' Delivery orders are looked up in gw_pedidodelivery_local.
                            dtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            If dtRecebimento.Rows.Count <= 0 Then
                                'excluindo pedido que nao existe mais
                                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1,fechado=0,baixa=0 where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            End If
                        Case "BALCAO", "BILHETERIA"
                            ' Counter and ticket orders share gw_balcao_temp.
                            dtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            If dtRecebimento.Rows.Count <= 0 Then
                                'excluindo pedido que nao existe mais
                                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1,fechado=0,baixa=0 where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            End If
                        Case "MESA", "CARTAO"
                            ' Table and card orders are looked up in gw_mov_mesas, ignoring baixa
                            ' and finalizado.
                            dtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            If dtRecebimento.Rows.Count <= 0 Then
                                'excluindo pedido que nao existe mais
                                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1,fechado=0,baixa=0 where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_pedido='" & dtCaixaDetalhe.Rows(i)("numero_pedido") & "'", 1, 30, True)
                            End If
                    End Select

                End If

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Sum of the service charge over all finalized, settled (baixa=1) items of the store, with no
    ''' date or session filter.
    ''' </summary>
    Public Function ObterComissaoMesaCartao() As Double
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDinamicaDataTable("select sum(servico) as servico from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=1 and idloja='" & Idloja & "'", 1, 30, True)
            ' SUM without GROUP BY returns one row, NULL when nothing matches, and that NULL
            ' becomes 0 below. The outer else covers an empty table from the helper.
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("servico")) Then
                    Return dt.Rows(0)("servico")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same rows as ObterComissaoMesaCartao, with totals and service summed per attendant; the name
    ''' comes from a row of each group.
    ''' </summary>
    Public Function ObterComissaoMesaCartaoAgrupadoAtendente() As DataTable
        Try
            Return RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico,codigo_atendente,nome_atendente from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=1 and idloja='" & Idloja & "' group by codigo_atendente", 1, 30, True)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Prints a per-product quantity summary for the cards shown in grdControlCartao on
    ''' frm_vendas_balcao. It prints as a gerencial report on an ECF printer when one can be opened,
    ''' and otherwise on the non-fiscal printer. The grid's DataSource must be a DataTable with a
    ''' cartao column; an empty grid prints nothing.
    ''' </summary>
    Public Function ImprimirResumoMesaCartao() As Boolean
        Try
            ' CType of the grid's DataSource; anything other than a DataTable makes the cast
            ' throw.
            Dim dtMovmesas As DataTable = CType(frm_vendas_balcao.grdControlCartao.DataSource, DataTable), strSql1, strSql2, strSql3 As String, ecfErroFlag As Boolean, msgError, produto, descricao, aux3, aux4, total, mesa As String, aux1, aux2 As Integer
            strSql1 = ""
            strSql2 = ""
            strSql3 = ""
            aux1 = 0
            aux2 = 0
            ecfErroFlag = False
            msgError = ""
            mesa = ""
            produto = ""
            descricao = ""
            Dim numeroCupom As Double = GeraNumeroImpressao()
            total = ""

            strSql1 = "select codigo_produto,descricao_produto,sum(qtd) as qtd from gw_mov_mesas where "

            ' Collects the card list for the header and builds one OR clause per card; with no
            ' rows, dtMovmesas stays the grid table and the check below prints nothing.
            If dtMovmesas.Rows.Count > 0 Then
                For i = 0 To dtMovmesas.Rows.Count - 1
                    If mesa = "" Then
                        mesa = dtMovmesas.Rows(i)("cartao")
                    Else
                        mesa = mesa & "," & dtMovmesas.Rows(i)("cartao")
                    End If

                    If strSql2 = "" Then
                        strSql2 = "excluido=0 and idloja='" & Idloja & "' and finalizado=1 and baixa=0 and mesa='" & dtMovmesas.Rows(i)("cartao") & "'"
                    Else
                        ' No space precedes "or", but the previous clause ends in a quote, so the
                        ' SQL still splits into separate tokens.
                        strSql2 = strSql2 & "or (excluido=0 and idloja='" & Idloja & "' and finalizado=1 and baixa=0 and mesa='" & dtMovmesas.Rows(i)("cartao") & "')"
                    End If
                Next
                ' One line per product code, sorted by description.
                strSql3 = " group by codigo_produto order by descricao_produto asc"

                ' Replaces the local reference with the query result; the grid's own table is not
                ' modified.
                dtMovmesas = RealizaConecaoMysqlDinamicaDataTable(strSql1 & strSql2 & strSql3, 1, 30, True)

            End If

            If dtMovmesas.Rows.Count > 0 Then

                ' If ECF release or opening the report fails, ecfErroFlag switches the rest of the
                ' method to non-fiscal printing instead of aborting.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfLiberacao(True) Then

                        If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                            ecfErroFlag = True
                        End If

                    Else
                        ecfErroFlag = True
                    End If
                End If


                If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                    ' On ECF the title is printed immediately; otherwise it starts the text
                    ' buffer.
                    If Not EcfRelatorioImprime("<e>Resumo de Movimento</e>") Then
                        Throw New Exception(EcfMensagemErroRetorno)
                    End If

                Else
                    msgError = "<e>Resumo de Movimento</e>" & vbCrLf
                End If

                msgError = msgError & "Data: " & Date.Now & vbCrLf
                msgError = msgError & "N.Caixa: " & NumeroCaixa & vbCrLf
                msgError = msgError & "Operador: " & NomeUsuarioAbertura & vbCrLf
                msgError = msgError & "Mesa/Cartao: " & mesa & vbCrLf
                msgError = msgError & "Codigo  Descricao                    Qtd" & vbCrLf
                msgError = msgError & "========================================" & vbCrLf

                For i = 0 To dtMovmesas.Rows.Count - 1
                    ' Fixed 40-column layout. Example: code "123" gets 5 pad spaces to fill 8
                    ' columns; description "COCA" with qty "2" gives aux2 = 24 + 7 - 4 = 27; the
                    ' line is 8 + 4 + 27 + 1 = 40 characters, with the qty right-aligned.
                    produto = Mid(dtMovmesas.Rows(i)("codigo_produto"), 1, 7)
                    descricao = Mid(dtMovmesas.Rows(i)("descricao_produto"), 1, 23)
                    total = Mid(dtMovmesas.Rows(i)("qtd"), 1, 9)
                    aux1 = 8 - Len(produto)
                    aux2 = 24 + (8 - Len(total)) - Len(descricao)

                    msgError = msgError & produto & Space(aux1) & descricao & Space(aux2) & total & vbCrLf

                    ' Each line is flushed as soon as it is built, so the header lines go out
                    ' together with the first product line.
                    If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                        If Not EcfRelatorioImprime(msgError) Then
                            Throw New Exception(EcfMensagemErroRetorno)
                        End If
                        msgError = ""

                    Else
                        ImpressaoGeralNaoFiscal(numeroCupom, msgError, False)
                        msgError = ""
                    End If

                Next


                ' Assigns rather than appends, because the buffer was emptied after the last
                ' product line.
                msgError = "========================================" & vbCrLf

                If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                    If Not EcfRelatorioImprime(msgError) Then
                        Throw New Exception(EcfMensagemErroRetorno)
                    End If

                    ' The report is closed only on the ECF path; the non-fiscal path ends with the
                    ' True call.
                    EcfRelatorioFecha()

                Else
                    ImpressaoGeralNaoFiscal(numeroCupom, msgError, True)
                End If

            End If


        Catch ex As Exception
            ' On any error the ECF report is closed when the model is ECF, even if opening it had
            ' failed.
            If ModeloEmissorCupomFiscal = "ECF" Then EcfRelatorioFecha()
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints every open table/card order of the store (finalized, not settled) with its status and
    ''' total, followed by a grand total. It uses the same ECF-or-non-fiscal fallback as
    ''' ImprimirResumoMesaCartao.
    ''' </summary>
    Public Function ImprimirResumoMovimento() As Boolean
        Try
            Dim total As Double = 0, msgMovimento As String = "", aux2 As Integer = 40, aux As Integer = 0, mesa As String = "", tipo As String = "", dtMovMovimento As New DataTable, ecfErroFlag As Boolean = False, aux3 As String = "", msgError As String = ""
            Dim numeroCupom As Double = GeraNumeroImpressao()

            'IMPRESSAO CUPOM
            If ModeloEmissorCupomFiscal = "ECF" Then

                If EcfLiberacao(True) Then

                    If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                        ecfErroFlag = True
                    End If

                Else
                    ecfErroFlag = True
                End If

            End If

            If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                If Not EcfRelatorioImprime("<e>Resumo de Movimento</e>") Then
                    Throw New Exception(EcfMensagemErroRetorno)
                End If

            Else
                msgMovimento = "<e>Resumo de Movimento</e>" & vbCrLf
            End If

            msgMovimento = msgMovimento & "Data: " & Date.Now & vbCrLf
            msgMovimento = msgMovimento & "N.Caixa: " & NumeroCaixa & vbCrLf
            msgMovimento = msgMovimento & "Operador: " & NomeUsuarioAbertura & vbCrLf
            msgMovimento = msgMovimento & "Mesa         Situacao              Total" & vbCrLf
            msgMovimento = msgMovimento & "========================================" & vbCrLf

            ' One row per order, with totals summed across its items; mesa and fechada come from a
            ' row of each group.
            dtMovMovimento = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,mesa,fechada from gw_mov_mesas where idloja='" & Idloja & "' and excluido=0 and finalizado=1 and baixa=0 group by numero_pedido order by mesa asc", 1, 30, True)
            For i = 0 To dtMovMovimento.Rows.Count - 1
                total = total + dtMovMovimento.Rows(i)("total")

                ' fechada is compared with the string "1"; any other value counts as open.
                If dtMovMovimento.Rows(i)("fechada") = "1" Then
                    tipo = "Fechada"
                Else
                    tipo = "Aberta"
                End If

                aux3 = FormataMoedaBrasil2CasasDecimais(dtMovMovimento.Rows(i)("total"))
                mesa = dtMovMovimento.Rows(i)("mesa")
                ' Columns: mesa padded to 13, then status, then the total right-aligned at column
                ' 40. Example: "Aberta" (6) with a 6-character total gives aux2 = 15, so 13 + 6 +
                ' 15 + 6 = 40.
                aux = 13 - Len(mesa)
                aux2 = 27 - (Len(aux3) + Len(tipo))

                msgMovimento = msgMovimento & dtMovMovimento.Rows(i)("mesa") & Space(aux) & tipo & Space(aux2) & FormataMoedaBrasil2CasasDecimais(dtMovMovimento.Rows(i)("total")) & vbCrLf

                ' Each order line is sent as soon as it is built, and the buffer is emptied
                ' afterwards.
                If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                    If Not EcfRelatorioImprime(msgMovimento) Then
                        Throw New Exception(EcfMensagemErroRetorno)
                    End If

                    msgMovimento = ""

                Else
                    ImpressaoGeralNaoFiscal(numeroCupom, msgMovimento, False)
                    msgMovimento = ""
                End If
            Next

            aux3 = FormataMoedaBrasil2CasasDecimais(total)
            ' Pads the bold total line so its width is about 20 plus the markup; a 9-character
            ' total gives 6 spaces. When there is no room, "Total" and the value are joined with
            ' no gap.
            aux2 = 20 - (Len(aux3) + 5)

            If aux2 > 0 Then
                msgMovimento = msgMovimento & "<e>Total</e>" & Space(aux2) & "<e>" & aux3 & "</e>" & vbCrLf
            Else
                msgMovimento = msgMovimento & "Total<e>" & aux3 & "</e>" & vbCrLf
            End If


            If ModeloEmissorCupomFiscal = "ECF" And ecfErroFlag = False Then

                If Not EcfRelatorioImprime(msgMovimento) Then
                    Throw New Exception(EcfMensagemErroRetorno)
                End If

                EcfRelatorioFecha()
            Else
                ImpressaoGeralNaoFiscal(numeroCupom, msgMovimento, True)
            End If

        Catch ex As Exception
            ' Closes the ECF report on error, whether or not it was opened.
            If ModeloEmissorCupomFiscal = "ECF" Then EcfRelatorioFecha()
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prints a non-fiscal summary of one counter order (NumeroPedido): its products from
    ''' gw_balcao_temp, the product total, and each payment line from gw_caixa_detalha, ending with
    ''' a notice that it is not a fiscal coupon. It never uses the ECF path, and it prints nothing
    ''' when the order has no items.
    ''' </summary>
    Public Function ImprimirResumoBalcao() As Boolean
        Try
            Dim strSql1, strSql2, strSql3 As String, ecfErroFlag As Boolean, msgError, produto As String, descricao, aux3, aux4, total As String
            Dim aux1, aux2, aux5 As Integer, dtResumo As New DataTable, recebimento As New DataTable, totalGeral As Double, dtCaixadetalhe As New DataTable, pagamento, mensagemImpressao As String
            strSql1 = ""
            strSql2 = ""
            strSql3 = ""
            aux1 = 0
            aux2 = 0
            ecfErroFlag = False
            msgError = ""
            produto = ""
            descricao = ""
            aux3 = ""
            aux4 = ""
            total = ""
            aux5 = 0
            totalGeral = 0
            Dim numeroCupom As Double = GeraNumeroImpressao
            pagamento = ""


            ' Products grouped by code in the order they were first added; senha is taken from a
            ' row of each group.
            dtResumo = RealizaConecaoMysqlDinamicaDataTable("select senha,codigo_produto,descricao_produto,sum(qtd) as qtd,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' group by codigo_produto order by id asc", 1, 30, True)

            'IMPRESSAO NAO FISCAL
            If dtResumo.Rows.Count > 0 Then
                mensagemImpressao = "<e>Resumo de Venda</e>" & vbCrLf
                mensagemImpressao = mensagemImpressao & "Data: " & Date.Now & vbCrLf
                mensagemImpressao = mensagemImpressao & "N.Caixa: " & NumeroCaixa & vbCrLf
                mensagemImpressao = mensagemImpressao & "Operador: " & NomeUsuarioAbertura & vbCrLf
                mensagemImpressao = mensagemImpressao & "Nº Ctrl: " & _numeroPedido & vbCrLf
                ' The password shown is the one from the first product row.
                mensagemImpressao = mensagemImpressao & "Senha: <e>" & dtResumo.Rows(0)("senha") & "</e>" & vbCrLf
                mensagemImpressao = mensagemImpressao & "Codigo  Descricao        Qtd       Total" & vbCrLf
                mensagemImpressao = mensagemImpressao & "========================================" & vbCrLf

                For i = 0 To dtResumo.Rows.Count - 1

                    ' 40 columns: code up to 7 chars in 8, description up to 16 in 22, qty up to 5
                    ' chars, and the total right-aligned in the last 10.
                    produto = Mid(dtResumo.Rows(i)("codigo_produto"), 1, 7)
                    descricao = Mid(dtResumo.Rows(i)("descricao_produto"), 1, 16)
                    total = Mid(dtResumo.Rows(i)("qtd"), 1, 5)
                    aux1 = 8 - Len(produto)
                    aux2 = 22 - Len(descricao)
                    aux5 = 10 - Len(FormataMoedaBrasil2CasasDecimais(dtResumo.Rows(i)("total")))

                    mensagemImpressao = mensagemImpressao & produto & Space(aux1) & descricao & Space(aux2) & total & Space(aux5) & FormataMoedaBrasil2CasasDecimais(dtResumo.Rows(i)("total")) & vbCrLf

                    ' Each product line is flushed as soon as it is built; the header goes out
                    ' with the first one.
                    ImpressaoGeralNaoFiscal(numeroCupom, mensagemImpressao, False)
                    mensagemImpressao = ""

                    totalGeral = totalGeral + dtResumo.Rows(i)("total")

                Next

                mensagemImpressao = mensagemImpressao & "                       ==================" & vbCrLf
                ' "Total Produto" (13 chars) plus 28 - len(value) spaces right-aligns the value at
                ' column 41.
                mensagemImpressao = mensagemImpressao & "Total Produto" & Space(28 - Len(FormataMoedaBrasil2CasasDecimais(totalGeral))) & FormataMoedaBrasil2CasasDecimais(totalGeral) & vbCrLf


                ' Every non-excluded detail row of this order number is listed as a payment.
                dtResumo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)

                mensagemImpressao = mensagemImpressao & "Pagamento" & vbCrLf
                For i = 0 To dtResumo.Rows.Count - 1
                    ' Description cut to 30 chars and the value right-aligned at column 41.
                    mensagemImpressao = mensagemImpressao & Mid(dtResumo.Rows(i)("descricao"), 1, 30) & Space(41 - (Len(Mid(dtResumo.Rows(i)("descricao"), 1, 30)) + Len(FormataMoedaBrasil2CasasDecimais(dtResumo.Rows(i)("valor"))))) & FormataMoedaBrasil2CasasDecimais(dtResumo.Rows(i)("valor")) & vbCrLf
                Next

                mensagemImpressao = mensagemImpressao & "========================================" & vbCrLf
                mensagemImpressao = mensagemImpressao & "DOCUMENTO IMPRESSO APENAS PARA CONFERENCIA" & vbCrLf
                mensagemImpressao = mensagemImpressao & "DE PEDIDO NAO É VALIDO COMO CUPOM FISCAL" & vbCrLf
                mensagemImpressao = mensagemImpressao & "<e>EXIJA O CUPOM FISCAL</e>" & vbCrLf
                mensagemImpressao = mensagemImpressao & "========================================" & vbCrLf

                ' The footer goes out with True, as the last chunk.
                ImpressaoGeralNaoFiscal(numeroCupom, mensagemImpressao, True)

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Pending items of one attendant, summed per product. Unlike ExcluiProdutoFast there is no
    ''' qtd=1 filter, so the quantity here can be larger than what that method is able to cancel.
    ''' </summary>
    Public Function CarregaProdutosAgrupadoFast() As DataTable
        Try
            Return RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,sum(total) as total,unidade from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and codigo_atendente='" & _codigoVendedor & "' and idloja='" & Idloja & "' group by codigo_produto order by descricao_produto asc", 1, 30, True)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
