''' <summary>
''' Reads delivery orders from the store's MySQL tables through
''' RealizaConecaoMysqlDinamicaDataTable, always filtered by Idloja, and turns them into grid
''' DataTables, re-launches a past order's items into the current order, and sorts open deliveries
''' into status counters. Most queries are keyed by the private fields rather than by parameters, so
''' callers set NumeroPedido, CodigoCliente, CodigoProduto or NumeroPedidoSelecionado before calling
''' the matching method. CArregaInformacoesPedidosGrid overwrites _numeroPedido and the delivery
''' fields on every row, so after it returns they hold the last order's values. VerificaPedidos adds
''' to the four Total counters without zeroing them, so repeated calls keep accumulating unless the
''' caller resets the properties first. Every method catches any exception and throws a new plain
''' Exception carrying only the message, so the original type and stack trace are not passed on.
''' </summary>
Public Class cls_delivery_pedidos


    ''' <summary>
    ''' Single client loader reused for every row of the order grid; each CarregaVariaveisCliente
    ''' call replaces the values read for the previous row.
    ''' </summary>
    Private clientes As New cls_clientes

    ''' <summary>
    ''' Delivery fee: taken from taxa_entrega for orders not yet settled, or from servico in
    ''' gw_recebimento_caixa once baixa is set.
    ''' </summary>
    Private _taxaEntrega As Double
    Private _codigoEntregador As Double
    Private _nomeEntregador As String

    Private _horaSaida As String

    Private _horaPrevisao As String

    Private _observacao As String

    ''' <summary>
    ''' Key of the order that CarregaVariaveisPedido, the product and payment grids and the product
    ''' listing query; RepetirPedido inserts into this order.
    ''' </summary>
    Private _numeroPedido As Double
    Private _numeroControle As Double

    Private _totalPedidos As Double

    Private _codigoCliente As Double
    ''' <summary>
    ''' Past order whose items RepetirPedido copies into the order in _numeroPedido.
    ''' </summary>
    Private _numeroPedidoSelecionado As Double
    Private _codigoProduto As Double


    Private _ddd As String
    Private _telefone As String


    ''' <summary>
    ''' The four counters below are only incremented by VerificaPedidos; each open delivery adds one
    ''' to exactly one of them.
    ''' </summary>
    Private _totalProducao As Double
    Private _totalLimite As Double
    Private _totalExpedido As Double
    Private _totalAtrasado As Double

#Region "Propriedades"

    Public Property TotalAtrasado As Double
        Get
            Return _totalAtrasado
        End Get
        Set(ByVal Value As Double)
            _totalAtrasado = Value
        End Set
    End Property

    Public Property TotalExpedido As Double
        Get
            Return _totalExpedido
        End Get
        Set(ByVal Value As Double)
            _totalExpedido = Value
        End Set
    End Property

    Public Property TotalLimite As Double
        Get
            Return _totalLimite
        End Get
        Set(ByVal Value As Double)
            _totalLimite = Value
        End Set
    End Property

    Public Property TotalProducao As Double
        Get
            Return _totalProducao
        End Get
        Set(ByVal Value As Double)
            _totalProducao = Value
        End Set
    End Property

    Public Property Telefone As String
        Get
            Return _telefone
        End Get
        Set(ByVal Value As String)
            _telefone = Value
        End Set
    End Property


    Public Property Ddd As String
        Get
            Return _ddd
        End Get
        Set(ByVal Value As String)
            _ddd = Value
        End Set
    End Property

    Public Property CodigoProduto As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal Value As Double)
            _codigoProduto = Value
        End Set
    End Property

    Public Property NumeroPedidoSelecionado As Double
        Get
            Return _numeroPedidoSelecionado
        End Get
        Set(ByVal Value As Double)
            _numeroPedidoSelecionado = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by CarregaListagemPedidoClienteSelecionado and CarregaUltimaObsProduto;
    ''' CarregaTotalPedidos uses the global StrCodigoClienteDelivery instead.
    ''' </summary>
    Public Property CodigoCliente As Double
        Get
            Return _codigoCliente
        End Get
        Set(ByVal Value As Double)
            _codigoCliente = Value
        End Set
    End Property

    Public Property TotalPedidos As Double
        Get
            Return _totalPedidos
        End Get
        Set(ByVal Value As Double)
            _totalPedidos = Value
        End Set
    End Property

    Public Property NumeroControle As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal Value As Double)
            _numeroControle = Value
        End Set
    End Property


    Public Property NumeroPedido As Double
        Get
            Return _numeroPedido
        End Get
        Set(ByVal Value As Double)
            _numeroPedido = Value
        End Set
    End Property

    Public Property Observacao As String
        Get
            Return _observacao
        End Get
        Set(ByVal Value As String)
            _observacao = Value
        End Set
    End Property

    Public Property HoraPrevisao As String
        Get
            Return _horaPrevisao
        End Get
        Set(ByVal Value As String)
            _horaPrevisao = Value
        End Set
    End Property

    Public Property HoraSaida As String
        Get
            Return _horaSaida
        End Get
        Set(ByVal Value As String)
            _horaSaida = Value
        End Set
    End Property

    Public Property NomeEntregador As String
        Get
            Return _nomeEntregador
        End Get
        Set(ByVal Value As String)
            _nomeEntregador = Value
        End Set
    End Property

    Public Property CodigoEntregador As Double
        Get
            Return _codigoEntregador
        End Get
        Set(ByVal Value As Double)
            _codigoEntregador = Value
        End Set
    End Property

    Public Property TaxaEntrega As Double
        Get
            Return _taxaEntrega
        End Get
        Set(ByVal Value As Double)
            _taxaEntrega = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Fills control number, phone, client and delivery details for _numeroPedido and returns True
    ''' only when both the order row and its payment row are found. A False return can still leave
    ''' the order fields overwritten, because they are assigned before the payment lookup.
    ''' </summary>
    Public Function CarregaVariaveisPedido() As Boolean
        Try

            Dim DtPedidoDelivery As New DataTable
            Dim DtPagamento As New DataTable
            ' limit 0,1 takes one line of the order; every line of an order carries the same
            ' header columns, so any of them serves.
            DtPedidoDelivery = RealizaConecaoMysqlDinamicaDataTable("select ddd,telefone,codigo_cliente,numero_controle,baixa from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' limit 0,1", 1, 30, True)
            If DtPedidoDelivery.Rows.Count > 0 Then
                _numeroControle = DtPedidoDelivery.Rows(0).Item("numero_controle")
                _ddd = DtPedidoDelivery.Rows(0).Item("ddd")
                _telefone = DtPedidoDelivery.Rows(0).Item("telefone")
                _codigoCliente = DtPedidoDelivery.Rows(0).Item("codigo_cliente")
                ' baixa decides where delivery data lives: "0" reads the open-delivery payment
                ' table, any other value reads the cash receipt table.
                If DtPedidoDelivery.Rows(0).Item("baixa") = "0" Then
                    DtPagamento = RealizaConecaoMysqlDinamicaDataTable("select taxa_entrega,cod_entregador,entregador,hora_saida,previsao_entrega from gw_pagamento_delivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
                    If DtPagamento.Rows.Count > 0 Then
                        _taxaEntrega = DtPagamento.Rows(0).Item("taxa_entrega")
                        _codigoEntregador = DtPagamento.Rows(0).Item("cod_entregador")
                        _nomeEntregador = DtPagamento.Rows(0).Item("entregador")
                        _horaSaida = DtPagamento.Rows(0).Item("hora_saida")
                        _horaPrevisao = DtPagamento.Rows(0).Item("previsao_entrega")
                        Return True
                    Else
                        Return False
                    End If
                Else
                    ' In the receipt table the fee column is named servico and the courier column
                    ' nome_entregador, hence the different select list.
                    DtPagamento = RealizaConecaoMysqlDinamicaDataTable("select servico,cod_entregador,nome_entregador,hora_saida,previsao_entrega from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
                    If DtPagamento.Rows.Count > 0 Then
                        _taxaEntrega = DtPagamento.Rows(0).Item("servico")
                        _codigoEntregador = DtPagamento.Rows(0).Item("cod_entregador")
                        _nomeEntregador = DtPagamento.Rows(0).Item("nome_entregador")
                        _horaSaida = DtPagamento.Rows(0).Item("hora_saida")
                        _horaPrevisao = DtPagamento.Rows(0).Item("previsao_entrega")
                    Else
                        Return False
                    End If
                    DtPedidoDelivery = Nothing
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one grid row per finalized order, newest first, joining the grouped order lines with
    ''' delivery data from CarregaVariaveisPedido and client data from cls_clientes. The columns are
    ''' declared in the same order as the values passed to Rows.Add further down, so a new column
    ''' must be added in both places at the same position.
    ''' </summary>
    Public Function CArregaInformacoesPedidosGrid() As DataTable
        Try


            Dim DtPedidos As New DataTable
            Dim DtPedidosGrid As New DataTable

            DtPedidosGrid.Columns.Add("Nº Pedido", GetType(Double))
            DtPedidosGrid.Columns.Add("Nº Ctrl", GetType(Double))
            DtPedidosGrid.Columns.Add("Nome", GetType(String))
            DtPedidosGrid.Columns.Add("Telefone", GetType(String))
            DtPedidosGrid.Columns.Add("Data Pedido", GetType(String))
            DtPedidosGrid.Columns.Add("Entregador", GetType(String))
            DtPedidosGrid.Columns.Add("Saída", GetType(String))
            DtPedidosGrid.Columns.Add("Previsão", GetType(String))
            DtPedidosGrid.Columns.Add("SubTotal", GetType(Double))
            DtPedidosGrid.Columns.Add("Taxa", GetType(Double))
            DtPedidosGrid.Columns.Add("Total", GetType(Double))
            DtPedidosGrid.Columns.Add("Endereço", GetType(String))
            DtPedidosGrid.Columns.Add("Bairro", GetType(String))
            DtPedidosGrid.Columns.Add("Cidade", GetType(String))
            DtPedidosGrid.Columns.Add("Obs", GetType(String))
            DtPedidosGrid.Columns.Add("Operador", GetType(String))
            DtPedidosGrid.Columns.Add("Terminal", GetType(Double))
            DtPedidosGrid.Columns.Add("Código Cliente", GetType(Double))
            DtPedidosGrid.Columns.Add("Situação", GetType(String))

            ' Grouping by numero_pedido collapses the order's lines into one row, with total as
            ' the sum of their total_produto; only finalizado=1 orders appear.
            DtPedidos = RealizaConecaoMysqlDinamicaDataTable("select sum(total_produto) as total,numero_pedido,numero_controle,nome_cliente,telefone,datahora_pedido,codigo_cliente,taxa_entrega,nome_operador,numero_caixa,baixa from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and finalizado=1 group by numero_pedido order by datahora_pedido desc", 1, 30, True)
            For i As Integer = 0 To DtPedidos.Rows.Count - 1
                ' Setting _numeroPedido here is what points CarregaVariaveisPedido at this row's
                ' order.
                _numeroPedido = DtPedidos.Rows(i).Item("numero_pedido")
                ' When the lookup fails the delivery fields could still hold the previous order's
                ' values, so they are blanked to keep one order's courier and fee off the next
                ' row.
                If Not CarregaVariaveisPedido() Then
                    _taxaEntrega = 0
                    _nomeEntregador = ""
                    _horaSaida = ""
                    _horaPrevisao = ""
                End If
                ' Name, address, district and city come from the client record, not from the order
                ' line, so they show the client's current data.
                clientes.CodigoCliente = DtPedidos.Rows(i).Item("codigo_cliente")
                clientes.CarregaVariaveisCliente()
                DtPedidosGrid.Rows.Add(DtPedidos.Rows(i).Item("numero_pedido"), _
                                       DtPedidos.Rows(i).Item("numero_controle"), _
                                       clientes.NomeCliente & " " & clientes.SobreNomeCliente, _
                                       DtPedidos.Rows(i).Item("telefone"), _
                                       DtPedidos.Rows(i).Item("datahora_pedido"), _
                                       _nomeEntregador, _
                                       _horaSaida, _
                                       _horaPrevisao, _
                                       DtPedidos.Rows(i).Item("total"), _
                                       _taxaEntrega, _
                                       CDbl(DtPedidos.Rows(i).Item("total")) + _taxaEntrega, _
                                       clientes.Endereco & " " & clientes.NumeroEndereco, _
                                       clientes.Bairro, _
                                       clientes.Cidade, _
                                       "", _
                                       DtPedidos.Rows(i).Item("nome_operador"), _
                                       DtPedidos.Rows(i).Item("numero_caixa"), _
                                       DtPedidos.Rows(i).Item("codigo_cliente"), _
                                       IIf(DtPedidos.Rows(i).Item("baixa") = "1", "Pago", "Pendente"))
            Next

            Return DtPedidosGrid


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists the line items of _numeroPedido from gw_pedidodelivery_local; with no items it returns
    ''' the empty table with its six columns, so the grid still gets its headers.
    ''' </summary>
    Public Function CarregaInformacoesProdutosGrid() As DataTable
        Try

            Dim DtProdutos As New DataTable
            Dim DtProdutosGrid As New DataTable

            DtProdutosGrid.Columns.Add("Código", GetType(Double))
            DtProdutosGrid.Columns.Add("Descrição", GetType(String))
            DtProdutosGrid.Columns.Add("Und", GetType(String))
            DtProdutosGrid.Columns.Add("V.Unitário", GetType(Double))
            DtProdutosGrid.Columns.Add("Qtd", GetType(Double))
            DtProdutosGrid.Columns.Add("Total", GetType(Double))

            DtProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao,und_venda,unitario,qtd,total_produto from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
            If DtProdutos.Rows.Count > 0 Then
                For i As Integer = 0 To DtProdutos.Rows.Count - 1
                    DtProdutosGrid.Rows.Add(DtProdutos.Rows(i).Item("codigo_produto"), _
                                            DtProdutos.Rows(i).Item("descricao"), _
                                            DtProdutos.Rows(i).Item("und_venda"), _
                                            DtProdutos.Rows(i).Item("unitario"), _
                                            DtProdutos.Rows(i).Item("qtd"), _
                                            DtProdutos.Rows(i).Item("total_produto"))
                Next

            End If

            Return DtProdutosGrid

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the payment entries recorded in gw_caixa_detalha for _numeroPedido as
    ''' description/value pairs; an order without entries gives an empty two-column table.
    ''' </summary>
    Public Function CarregaInformacoesPagamento() As DataTable
        Try

            Dim DtProdutos As New DataTable
            Dim DtProdutosGrid As New DataTable

            DtProdutosGrid.Columns.Add("Descrição", GetType(String))
            DtProdutosGrid.Columns.Add("Valor", GetType(Double))
            DtProdutos = RealizaConecaoMysqlDinamicaDataTable("select descricao,valor from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)
            If DtProdutos.Rows.Count > 0 Then
                For i As Integer = 0 To DtProdutos.Rows.Count - 1
                    DtProdutosGrid.Rows.Add(DtProdutos.Rows(i).Item("descricao"), _
                                            DtProdutos.Rows(i).Item("valor"))
                Next

            End If

            Return DtProdutosGrid

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts the client's delivery orders by grouping gw_produto_mov by numero_pedido, e.g. three
    ''' lines for order 10 and two for order 12 give 2. Deleted rows are not filtered here, and the
    ''' result is stored in _totalPedidos; the return is True whenever no exception is thrown.
    ''' </summary>
    Public Function CarregaTotalPedidos() As Boolean
        Try


            Dim dtPedidos As New DataTable
            dtPedidos = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_produto_mov where idloja='" & Idloja & "' and modulo='DELIVERY' and codigo_cliente='" & StrCodigoClienteDelivery & "' group by numero_pedido", 1, 30, True)
            _totalPedidos = dtPedidos.Rows.Count
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' One row per delivery order of _codigoCliente with its summed line total, highest order
    ''' number first.
    ''' </summary>
    Public Function CarregaListagemPedidoClienteSelecionado() As DataTable
        Try

            Return RealizaConecaoMysqlDinamicaDataTable("select numero_pedido,datahora_pedido,sum(total_produto) as total_produto from gw_produto_mov where excluido=0 and idloja='" & Idloja & "' and codigo_cliente='" & _codigoCliente & "' and modulo='DELIVERY' group by numero_pedido order by numero_pedido desc", 1, 30, True)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the items of _numeroPedido from the history table gw_produto_mov, including each
    ''' item's observation.
    ''' </summary>
    Public Function CarregaListagemProdutoPedidoSelecionado() As DataTable
        Try

            Return RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao,qtd,obs_produto from gw_produto_mov where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "'", 1, 30, True)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies every item of the past order _numeroPedidoSelecionado into the current order,
    ''' rebuilding complements, pizzas and combos with their links. All three order numbers must be
    ''' positive. Items already inserted before a failure are not removed here, so an exception
    ''' midway leaves a partly copied order.
    ''' </summary>
    Public Function RepetirPedido() As Boolean
        Try

            If _numeroPedido <= 0 Then
                Throw New Exception("Numero pedido inválido!")
            End If

            If _numeroControle <= 0 Then
                Throw New Exception("Numero controle inválido!")
            End If

            If _numeroPedidoSelecionado <= 0 Then
                Throw New Exception("Numero pedido selecionado inválido!")
            End If

            Dim dt As New DataTable
            Dim dtPizza As New DataTable
            Dim dtComplemento As New DataTable
            Dim dt_id As New DataTable
            Dim _id As String = ""
            Dim dt_item As New DataTable
            Dim dtCombo As New DataTable

            Dim subtotal As Double = 0
            Dim desconto As Double = 0
            Dim acrescimo As Double = 0
            Dim total As Double = 0
            Dim strtaxaentrega As String = ""
            ' Only top-level rows are read here (not a complement, pizza flavour or combo item);
            ' children are fetched per parent below by matching the parent's id_base or
            ' id_pizza_master.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_mov where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedidoSelecionado & "' and idmaster=0 and pizza_master=0 and id_combo=0", 1, 30, True)
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' StrObsProdutoLancamento is a shared variable set to the source row's note
                    ' before each insertion call, so each copied line is paired with the note of
                    ' the row it comes from.
                    StrObsProdutoLancamento = dt.Rows(i).Item("obs_produto")
                    ' Branches are tested in order complement, pizza, combo, plain; a row flagged
                    ' for more than one kind follows the first matching branch.
                    If dt.Rows(i).Item("complemento") <> "0" Then

                        If Not VendasIncluiProduto(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("qtd"), "", _numeroPedido, "0", ModuloVendaGeral, "", "0", "0", _numeroControle) Then
                            Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                        Else
                            ' The new line's id is taken as the highest id in the current order,
                            ' which relies on the row just inserted being the most recent one for
                            ' this order.
                            dt_id = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' order by id desc limit 0,1", 1, 30, True)
                            If dt_id.Rows.Count > 0 Then
                                _id = dt_id.Rows(0).Item("id")
                            Else
                                Throw New Exception("Não foi possível selecionar o id do complemento,operação cancelada!")
                            End If

                            ' Flags the new row as a complement parent so its children can point
                            ' to it.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set complemento=1 where id='" & _id & "'", 1, 30, True)

                            ' Children are source rows whose idmaster equals the parent's id_base;
                            ' this lookup does not filter on excluido.
                            dtComplemento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_mov where idloja='" & Idloja & "' and numero_pedido='" & _numeroPedidoSelecionado & "' and idmaster='" & dt.Rows(i).Item("id_base") & "'", 1, 30, True)
                            If dtComplemento.Rows.Count > 0 Then
                                For j As Integer = 0 To dtComplemento.Rows.Count - 1

                                    StrObsProdutoLancamento = dtComplemento.Rows(j).Item("obs_produto")
                                    If Not VendasIncluiProduto(dtComplemento.Rows(j).Item("codigo_produto"), dtComplemento.Rows(j).Item("qtd"), "", _numeroPedido, "0", ModuloVendaGeral, "", "0", "0", _numeroControle) Then
                                        Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                                    Else

                                        dt_id = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' order by id desc limit 0,1", 1, 30, True)
                                        If dt_id.Rows.Count > 0 Then
                                            ' Re-links each copied child to the new parent by
                                            ' storing the parent's new id in idmaster, since the
                                            ' source link pointed to the old order's rows.
                                            RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set idmaster='" & _id & "' where id='" & dt_id.Rows(0).Item("id") & "'", 1, 30, True)
                                        Else
                                            Throw New Exception("Não foi possível selecionar o id do complemento,operação cancelada!")
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    ElseIf dt.Rows(i).Item("pizza") = "1" Then

                        ' Pizzas are rebuilt by driving a frm_pizza instance in code: load it,
                        ' record the base product, then each flavour, then finalize. Quantity is
                        ' not passed on this path.
                        Dim frm As New frm_pizza
                        frm.CarregaFormLoad()
                        frm.txtcodigo.Text = dt.Rows(i).Item("codigo_produto")
                        frm.GravaItem()

                        ' Flavours are source rows whose pizza_master equals the parent's
                        ' id_pizza_master.
                        dtPizza = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_mov where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedidoSelecionado & "' and pizza_master='" & dt.Rows(i).Item("id_pizza_master") & "'", 1, 30, True)

                        If dtPizza.Rows.Count > 0 Then
                            For j As Integer = 0 To dtPizza.Rows.Count - 1
                                frm.txtcodigo.Text = ""
                                frm.txtcodigo.Text = dtPizza.Rows(j).Item("codigo_produto")
                                frm.GravaItem()

                            Next
                        End If

                        ' FinalizaPizza runs after all flavours are recorded, and the form is
                        ' disposed afterwards because it is created per pizza.
                        frm.FinalizaPizza()
                        frm.Dispose()
                        frm = Nothing

                    ElseIf dt.Rows(i).Item("combo") <> "0" Then
                        StrObsProdutoLancamento = dt.Rows(i).Item("obs_produto")
                        ' The combo's own product is inserted first and then repriced; its items
                        ' follow, each linked back to it.
                        If Not VendasIncluiProduto(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("qtd"), "", _numeroPedido, "0", ModuloVendaGeral, "", "0", "0", _numeroControle) Then
                            Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                        Else

                            dt_item = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' order by id desc limit 0,1", 1, 30, True)
                            If dt_item.Rows.Count > 0 Then
                                _id = dt_item.Rows(0).Item("id")
                                subtotal = dt_item.Rows(0).Item("subtotal")
                                desconto = dt.Rows(i).Item("desconto")
                                acrescimo = dt_item.Rows(0).Item("acrescimo")
                                total = dt_item.Rows(0).Item("total_produto")
                                ' The combo's total is its new subtotal less the discount from the
                                ' source row, e.g. subtotal 30.00 and old discount 5.00 give
                                ' 25.00.
                                total = subtotal - desconto
                                ' With percentage charging the fee is a percentage of that total
                                ' via CalculaPorcentagemValorReal and ValorTaxaCobranca; a
                                ' non-numeric result, or any other charging mode, yields a fee of
                                ' "0".
                                If TipoCobrancaDelivery = "Porcentagem" Then
                                    strtaxaentrega = CalculaPorcentagemValorReal(CStr(total), ValorTaxaCobranca, False)
                                    If Not IsNumeric(strtaxaentrega) Then
                                        strtaxaentrega = "0"
                                    End If
                                Else
                                    strtaxaentrega = "0"
                                End If

                                ' Setting combo to the row's own id marks it as the combo parent
                                ' that its items refer to through id_combo.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set combo='" & _id & "',total_produto='" & FormataMoedaMysql(total) & "',desconto='" & FormataMoedaMysql(desconto) & "',taxa_entrega='" & FormataMoedaMysql(strtaxaentrega) & "' where id='" & _id & "'", 1, 30, True)

                                ' A combo whose source has no items aborts the copy with an
                                ' exception.
                                dtCombo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_mov where idloja='" & Idloja & "' and numero_pedido='" & _numeroPedidoSelecionado & "' and id_combo='" & dt.Rows(i).Item("id_base") & "'", 1, 30, True)
                                If dtCombo.Rows.Count > 0 Then
                                    For j As Integer = 0 To dtCombo.Rows.Count - 1
                                        StrObsProdutoLancamento = dtCombo.Rows(j).Item("obs_produto")
                                        If Not VendasIncluiProduto(dtCombo.Rows(j).Item("codigo_produto"), dtCombo.Rows(j).Item("qtd"), "", _numeroPedido, "0", ModuloVendaGeral, "", "0", "0", _numeroControle) Then
                                            Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                                        Else
                                            dt_item = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & _numeroPedido & "' order by id desc limit 0,1", 1, 30, True)
                                            If dt_item.Rows.Count > 0 Then
                                                subtotal = dt_item.Rows(0).Item("subtotal")
                                                ' Each combo item is priced at 0.01 by discounting
                                                ' the rest of its subtotal, e.g. subtotal 12.00
                                                ' gives discount 11.99 and total 0.01, with no fee,
                                                ' so the value sits on the parent line.
                                                desconto = subtotal - 0.01
                                                acrescimo = dt_item.Rows(0).Item("acrescimo")
                                                total = dt_item.Rows(0).Item("total_produto")
                                                total = 0.01

                                                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set id_combo='" & _id & "',total_produto='" & FormataMoedaMysql(total) & "',desconto='" & FormataMoedaMysql(desconto) & "',taxa_entrega='" & "0" & "' where id='" & dt_item.Rows(0).Item("id") & "'", 1, 30, True)
                                            Else
                                                Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                                            End If

                                        End If
                                    Next
                                Else
                                    Throw New Exception("Ocorreu um erro na gravação deste item,operação cancelada!")
                                End If

                            Else
                                Throw New Exception("Ocorreu um erro ao obter o numero do id,operação cancelada!")
                            End If

                        End If
                    Else
                        ' Plain items go through the delivery sales form's code box, quantity box
                        ' and GravaProdutoDelivery, the same path as typing the item into that
                        ' form.
                        StrObsProdutoLancamento = ""
                        frm_vendas_delivery.txtcodigo.Text = dt.Rows(i).Item("codigo_produto")
                        frm_vendas_delivery.txtqtd.Text = dt.Rows(i).Item("qtd")
                        StrObsProdutoLancamento = dt.Rows(i).Item("obs_produto")
                        frm_vendas_delivery.GravaProdutoDelivery()
                    End If
                Next
            Else
                ' A past order with no top-level items is treated as an error rather than an empty
                ' copy.
                Throw New Exception("Erro ao obter o histórico,operação cancelada!")
            End If


            Return True


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Open (baixa=0) delivery lines grouped by numero_controle, each with summed product totals
    ''' and fees, lowest control number first.
    ''' </summary>
    Public Function CarregaListagemPedidoExpedicaoTabelaPedidoDelivery() As DataTable
        Try

            Return RealizaConecaoMysqlDinamicaDataTable("select numero_controle,numero_pedido,nome_cliente,telefone as Telefone,codigo_cliente,sum(total_produto) as total_geral,sum(taxa_entrega) as taxa_entrega  from gw_pedidodelivery_local where excluido=0 and baixa= 0 and idloja='" & Idloja & "' group by numero_controle order by numero_controle asc", 1, 30, True)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Open payment records for the store, with delivery address and payment data, oldest
    ''' data_delivery first.
    ''' </summary>
    Public Function CarregaListagemPedidoExpedicao() As DataTable
        Try

            Return RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade from gw_pagamento_delivery_local where excluido=0 and baixa= 0 and idloja='" & Idloja & "' order by data_delivery asc", 1, 30, True)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the note from the most recent delivery line (highest id) for _codigoProduto and
    ''' _codigoCliente, or an empty string when there is none.
    ''' </summary>
    Public Function CarregaUltimaObsProduto() As String
        Try


            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDinamicaDataTable("select obs_produto from gw_produto_mov where excluido=0 and idloja='" & Idloja & "' and codigo_produto='" & _codigoProduto & "' and codigo_cliente='" & _codigoCliente & "' and modulo='DELIVERY' order by id desc limit 0,1", 1, 30, True)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item("obs_produto")
            Else
                Return ""
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Classifies each open delivery as dispatched, late, near its limit or in production and adds
    ''' one to the matching counter. The counters are never reset here, so totals build up across
    ''' calls. The global TempoEntregaDelivery is overwritten for each row and keeps the last row's
    ''' value afterwards.
    ''' </summary>
    Public Function VerificaPedidos() As Boolean
        Try
            Dim dt As New DataTable
            Dim totalminutos As Double = 0
            Dim diff As Double = 0
            Dim minutosentrega As Double = 0
            Dim minutospedido As Double = 0
            Dim diferenca As String = ""
            Dim strclocaltime As Double = 0
            Dim difdate As Date
            dt = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' order by data_delivery asc", 1, 30, True)


            For i As Integer = 0 To dt.Rows.Count - 1
                ConfiguracaoSistema.Geral.TempoEntregaDelivery = dt.Rows(i).Item("tempo_entrega")
                strclocaltime = 0
                ' The difference comes back as text with hours before the first colon and minutes
                ' after it, and is turned into elapsed minutes, e.g. "1:25" gives 60 + 25 = 85.
                diferenca = CalcularDiferencaDatas(dt.Rows(i).Item("data_delivery"), Date.Now, True, False, False, False)
                If diferenca <> "" Then
                    Dim Arr() As String
                    Arr = Split(diferenca, ":")
                    If Arr.Length > 1 Then
                        ' Zero hours adds nothing, so "0:40" gives 40 minutes.
                        If Arr(0) > 0 Then
                            strclocaltime = (CInt(Arr(0)) * 60)
                        End If
                    Else
                        strclocaltime = 0
                    End If
                    strclocaltime = strclocaltime + CInt(Arr(1))
                End If

                ' A missing forecast becomes Date.MaxValue, so that order is never counted as
                ' late.
                difdate = If(IsDBNull(dt.Rows(i).Item("previsao_entrega")), Date.MaxValue, dt.Rows(i).Item("previsao_entrega"))
                ' Once the forecast time has passed, an order with a courier counts as dispatched
                ' and one without a courier counts as late.
                If difdate < Date.Now Then
                    If dt.Rows(i).Item("entregador").ToString <> "" Then
                        _totalExpedido += 1
                    Else
                        _totalAtrasado += 1
                    End If
                Else
                    ' A courier name always counts as dispatched, whether or not the forecast has
                    ' passed.
                    If dt.Rows(i).Item("entregador").ToString <> "" Then
                        _totalExpedido += 1
                    Else
                        'verifica o tempo limite
                        If ConfiguracaoSistema.Geral.LimiteEntregaDelivery > 0 Then
                            ' Remaining minutes are the row's delivery time less elapsed minutes,
                            ' e.g. 40 and 30 give 10; with a limit of 15 that counts toward the
                            ' limit, while 20 elapsed minutes leave 20 remaining and count as
                            ' production.
                            diff = ConfiguracaoSistema.Geral.TempoEntregaDelivery - strclocaltime
                            If diff <= ConfiguracaoSistema.Geral.LimiteEntregaDelivery Then
                                _totalLimite += 1
                            Else
                                _totalProducao += 1
                            End If
                        Else
                            ' With no limit configured (zero or less) every undispatched order
                            ' still on time counts as production.
                            _totalProducao += 1
                        End If
                    End If
                End If

            Next


            Return True


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
