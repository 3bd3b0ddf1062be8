' Helpers for grouped cards and tables in counter sales. Groups live in gw_cartaoagrupado, where
' rows that share a numero form one group of cartao values. PreparaSqlCartaoAgrupado turns a
' card's group into a WHERE clause over gw_mov_mesas. The closed-check, reopen and service
' routines use that clause and fall back to a single-mesa query when it comes back empty.
' VendasFinalizaPedido first checks the closed state, then stamps a number from
' GeraNumeroSequenciaPedidoMesa. Every routine shares module-level state such as Idloja,
' NumeroCaixa and ModuloVendaGeral, sends all SQL through RealizaConecaoMysqlDinamicaDataTable,
' and reports exceptions to GravaErroGeral.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Returns True as soon as any checked card has a row in gw_cartaoagrupado. The card passed in
    ''' is checked first. When Completo is non-empty, each row of the counter screen's lytViewCartao
    ''' grid is then checked, one query per row. Completo is only tested for emptiness. On an
    ''' exception it logs and returns False.
    ''' </summary>
    Function VerificaCartoesAgrupados(ByVal NumeroCartao As String, ByVal Completo As String) As Boolean
        Try
            Dim dtCartaoAgrupado As New DataTable
            If NumeroCartao <> "" Then
                ' An empty or Nothing NumeroCartao skips this direct lookup, because Nothing
                ' compares equal to "" in VB.
                dtCartaoAgrupado = RealizaConecaoMysqlDinamicaDataTable("select numero,cartao from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(If(NumeroCartao, "")) & "'", 1, 30, True)
                If dtCartaoAgrupado.Rows.Count > 0 Then Return True
            End If
            If Completo <> "" Then
                ' The loop stops at the first grid card that belongs to a group. Without a match
                ' it falls through and returns False.
                For i = 0 To frm_vendas_balcao.lytViewCartao.RowCount - 1
                    Dim row = frm_vendas_balcao.lytViewCartao.GetDataRow(i)
                    dtCartaoAgrupado = Nothing
                    dtCartaoAgrupado = RealizaConecaoMysqlDinamicaDataTable("select numero,cartao from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(Convert.ToString(frm_vendas_balcao.lytViewCartao.GetRowCellValue(i, "cartao"))) & "'", 1, 30, True)
                    If dtCartaoAgrupado.Rows.Count > 0 Then Return True
                Next
                Return False
            Else
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes lock rows to gw_mesa_bloqueio, tagged setor_bloqueio 'CAIXA' with numero_pedido '0'.
    ''' A non-numeric MesaCartao writes nothing. A grouped card locks every card of its group. For
    ''' example, card 12 in a group holding 12 and 13 gives two rows, with mesa 12 and mesa 13. An
    ''' ungrouped card locks only itself.
    ''' </summary>
    Public Sub BloqueiaMesaCartao(ByVal MesaCartao As String)

        Try
            If IsNumeric(MesaCartao) = True Then
                Dim dtMesaCartao As New DataTable
                Dim dtMesaCartaoPrincipal As New DataTable
                dtMesaCartao = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(If(MesaCartao, "")) & "'", 1, 30, True)
                If dtMesaCartao.Rows.Count > 0 Then
                    dtMesaCartaoPrincipal = Nothing
                    ' Only the first matching row's numero is used, so the card's group is taken
                    ' from that row.
                    dtMesaCartaoPrincipal = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & MySqlHelper.EscapeString(Convert.ToString(dtMesaCartao.Rows(0)("Numero"))) & "'", 1, 30, True)
                    If dtMesaCartaoPrincipal.Rows.Count > 0 Then
                        For i = 0 To dtMesaCartaoPrincipal.Rows.Count - 1
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(Convert.ToString(dtMesaCartaoPrincipal.Rows(i)("cartao"))) & "','" & "0" & "','" & "CAIXA" & "')", 1, 30, True)
                        Next
                    End If
                Else
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(MesaCartao, "")) & "','" & "0" & "','" & "CAIXA" & "')", 1, 30, True)
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a WHERE fragment covering every card in NumeroCartao's group, with ComandoOpcional
    ''' appended to each term verbatim, so it must begin with " and". The first term is bare and
    ''' later ones are joined as " or (...)". This still groups correctly because SQL binds AND
    ''' tighter than OR. For cards 12 and 13 with " and finalizado=1", the result is: mesa='12' and
    ''' ... and finalizado=1 or (mesa='13' and ... and finalizado=1). The baixa value comes from
    ''' CancelamentoTodoCartaoBaixa.
    ''' </summary>
    Public Function PreparaSqlCartaoAgrupado(ByVal NumeroCartao As String, Optional ByVal ComandoOpcional As String = "") As String
        Try
            Dim dtCartaoGeral As New DataTable
            Dim dtCartaoAgrupado As New DataTable
            Dim ComandoSql As String
            dtCartaoGeral = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(If(NumeroCartao, "")) & "'", 1, 30, True)
            ' An ungrouped card returns "" so callers use their single-mesa query. A group lookup
            ' with no rows, or an exception, returns Nothing, which callers' <> "" tests also
            ' treat as empty.
            If dtCartaoGeral.Rows.Count > 0 Then
                dtCartaoAgrupado = Nothing
                dtCartaoAgrupado = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & MySqlHelper.EscapeString(Convert.ToString(dtCartaoGeral.Rows(0)("Numero"))) & "'", 1, 30, True)
                If dtCartaoAgrupado.Rows.Count > 0 Then
                    For c = 0 To dtCartaoAgrupado.Rows.Count - 1
                        ' On the first pass ComandoSql is Nothing, and that equals "" here, so the
                        ' first card takes the bare form.
                        If ComandoSql = "" Then
                            ComandoSql = " mesa='" & MySqlHelper.EscapeString(Convert.ToString(dtCartaoAgrupado.Rows(c)("cartao"))) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=" & CancelamentoTodoCartaoBaixa & ComandoOpcional
                        Else
                            ComandoSql = ComandoSql & " or (mesa='" & MySqlHelper.EscapeString(Convert.ToString(dtCartaoAgrupado.Rows(c)("cartao"))) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=" & CancelamentoTodoCartaoBaixa & ComandoOpcional & ")"
                        End If
                    Next
                End If
                Return ComandoSql
            Else
                Return ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Finalizes the unfinalized rows of an order. A non-numeric NumeroPedido shows an error and
    ''' returns False. The closed check uses the module-level MesaCartaoInformadoTeclado, not the
    ''' order's own card. It returns True after issuing the update, False when the order has no
    ''' unfinalized open rows, and False on an exception.
    ''' </summary>
    Function VendasFinalizaPedido(ByVal NumeroPedido As String) As Boolean
        Dim NumeroOriginal As Double
        Dim MesaCartao As String
        Dim PergImprimir As String
        Try
            If IsNumeric(NumeroPedido) = True Then
                Dim dtPedido As New DataTable
                NumeroOriginal = NumeroPedido
                MesaCartao = ""
                If VendasVerificaMesaCartaoFechado(MesaCartaoInformadoTeclado) = True Then
                    MsgBox("Já esta fechada não é possível finalizar este pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
                MesaCartao = VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedido, "0", "0", False)
                If IsNumeric(MesaCartao) = False Then
                End If
                ' Looks for another open order on the same card. If one exists, its number becomes
                ' NumeroOriginal, and the update below renumbers this order's rows under it. For
                ' example, order 200 on card 12, with order 150 still open there, is written as
                ' 150.
                dtPedido = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido,mesa from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(If(MesaCartao, "")) & "' and numero_pedido<>'" & MySqlHelper.EscapeString(If(NumeroPedido, "")) & "'", 1, 30, True)
                If dtPedido.Rows.Count > 0 Then
                    NumeroOriginal = dtPedido.Rows(0)("numero_pedido")
                End If

                ' impressa is written as "0" only when the production printer is on and the
                ' operator answers Yes. In every other case it is "1".
                PergImprimir = "1"
                dtPedido = Nothing
                dtPedido = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedido, "")) & "'", 1, 30, True)
                If dtPedido.Rows.Count > 0 Then
                    If ImpressoraProducao = "1" Then
                        If MsgBox("Você deseja imprimir este pedido?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                            ConfiguracaoSistema.Vendas.ImprimirProdutoProducao = True
                            PergImprimir = "0"
                            If TelasDesabilitarCodigo = "0" Then
                                If ModuloVendaGeral = "CARTAO" Then
                                    Dim EntregarMesa As String
                                    ' Only in CARTAO mode, with TelasDesabilitarCodigo "0", is a
                                    ' delivery table asked for. A non-numeric answer becomes "0".
                                    ' Without the prompt, DestinoMesaCartao keeps whatever value
                                    ' the module already holds.
                                    EntregarMesa = InputBox("Informe a Mesa", "Entregar na Mesa?")
                                    If IsNumeric(EntregarMesa) = False Then
                                        DestinoMesaCartao = "0"
                                    Else
                                        DestinoMesaCartao = EntregarMesa
                                    End If
                                End If
                            End If
                        End If
                    Else
                        PergImprimir = "1"
                    End If
                    ' Normalizes the delivery table. Non-numeric becomes "0", separators are
                    ' removed, the value is cut to five characters, and it is round-tripped
                    ' through Integer. For example, "12.5" becomes "125", and "007" becomes 7.
                    If IsNumeric(DestinoMesaCartao) = False Then DestinoMesaCartao = "0"
                    DestinoMesaCartao = Replace(DestinoMesaCartao, ",", "")
                    DestinoMesaCartao = Replace(DestinoMesaCartao, ".", "")
                    DestinoMesaCartao = Mid(DestinoMesaCartao, 1, 5)
                    Dim MesaEntregaConverter As Integer
                    MesaEntregaConverter = DestinoMesaCartao
                    DestinoMesaCartao = MesaEntregaConverter

                    ' The sequence number is generated while the statement is built. It is shared
                    ' by all unfinalized rows of the order, and the WHERE clause repeats the
                    ' open-row filters from the check above.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set finalizado=1,sequencia='" & GeraNumeroSequenciaPedidoMesa() & "',impressa='" & PergImprimir & "',entrega_mesa='" & DestinoMesaCartao & "',numero_pedido='" & NumeroOriginal & "' where excluido=0 and finalizado=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedido, "")) & "'", 1, 30, True)
                    dtPedido = Nothing

                    Return True
                Else

                    Return False
                End If
            End If
            ' Reached only for a non-numeric order number, because every numeric path has already
            ' returned.
            MsgBox("Numero do Pedido Inválido!", MsgBoxStyle.Critical, "Cydarel")
            Return False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Produces a per-cashier sequence from gw_sequencia_pedido. A row is inserted, the newest id
    ''' for this cashier and store is read back, and older ids are deleted, so the table keeps one
    ''' row per cashier while the generated id keeps growing. It returns 1 if the read finds
    ''' nothing, and Nothing on an exception.
    ''' </summary>
    Function GeraNumeroSequenciaPedidoMesa() As String
        Dim PrimeiroNumero As String
        Try
            PrimeiroNumero = "0"
            Dim dtSeq As New DataTable

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_sequencia_pedido (numero_caixa,idloja) values ('" & NumeroCaixa & "','" & Idloja & "')", 1, 30, True)
            dtSeq = RealizaConecaoMysqlDinamicaDataTable("select id from gw_sequencia_pedido where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1, 30, True)
            If dtSeq.Rows.Count > 0 Then
                PrimeiroNumero = dtSeq.Rows(0)("id")
                ' The delete uses a strict less-than, so the id just returned stays as the newest
                ' row.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_sequencia_pedido where id<'" & PrimeiroNumero & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)
            Else
                PrimeiroNumero = 1
            End If
            Return PrimeiroNumero

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    Function VendasImprimirCancelamentoProduto() As Boolean
        Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Removes every 'CAIXA' lock that BloqueiaMesaCartao wrote for this store and cashier,
    ''' whatever table they name. It returns True unless the delete throws.
    ''' </summary>
    Function LimpaBloqueiaMesaCartao() As Boolean
        Try
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_mesa_bloqueio where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and setor_bloqueio='CAIXA'", 1, 30, True)
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

            Return False
        End Try
    End Function
    ''' <summary>
    ''' True when a finalized row marked fechada=1 exists. In CARTAO mode the whole group is checked
    ''' through PreparaSqlCartaoAgrupado. Setting MesaCartaoEspecifico to True forces a check of the
    ''' given card alone. MESA mode always checks the single table.
    ''' </summary>
    Function VendasVerificaMesaCartaoFechado(ByVal NumeroCartaoMesa As String, Optional ByVal MesaCartaoEspecifico As Boolean = False) As Boolean
        Try

            Dim dtCartao As New DataTable
            Dim Condicao As String = ""
            Select Case ModuloVendaGeral
                Case "CARTAO"
                    Condicao = PreparaSqlCartaoAgrupado(NumeroCartaoMesa, " and finalizado=1 and fechada=1")
                    ' The group clause is still computed first. Blanking it only redirects the
                    ' query to the single-card branch.
                    If MesaCartaoEspecifico = True Then Condicao = ""
                    If Condicao <> "" Then
                        dtCartao = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where " & Condicao, 1, 30, True)

                    Else
                        dtCartao = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & MySqlHelper.EscapeString(If(NumeroCartaoMesa, "")) & "' and finalizado=1", 1, 30, True)
                    End If
                Case "MESA"
                    dtCartao = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & MySqlHelper.EscapeString(If(NumeroCartaoMesa, "")) & "' and finalizado=1", 1, 30, True)
            End Select
            ' For any ModuloVendaGeral other than CARTAO or MESA, no query runs, dtCartao stays
            ' the empty table created above, and the result is False.
            If dtCartao.Rows.Count > 0 Then
                dtCartao = Nothing
                Return True
            End If
            dtCartao = Nothing
            Return False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears fechada on the finalized closed rows of the card's group, or of the card alone when
    ''' it is ungrouped. A non-numeric input returns False. Otherwise it returns True, even if no
    ''' row matched.
    ''' </summary>
    Function VendasReabreMesaCartaoFechado(ByVal NumeroCartaoMesa As String) As Boolean
        Try
            If IsNumeric(NumeroCartaoMesa) = True Then
                Dim Condicao As String = ""
                Condicao = PreparaSqlCartaoAgrupado(NumeroCartaoMesa, " and finalizado=1 and fechada=1")
                If Condicao <> "" Then
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=0 where " & Condicao, 1, 30, True)
                Else
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=0 where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & MySqlHelper.EscapeString(If(NumeroCartaoMesa, "")) & "' and finalizado=1", 1, 30, True)
                End If
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Records a service-free closing in gw_mesa_servico. Finalized rows of the group, or of the
    ''' single table, are summed per mesa. One row is then inserted per mesa with the cashier,
    ''' opening number, operator and manager. When no rows are found, nothing is inserted and the
    ''' result is still True.
    ''' </summary>
    Function VendasMesaCartaoSemServico(ByVal NumeroMesaCartao As String) As Boolean
        Try
            Dim Total As String = ""
            Dim VlrServico As String = ""
            Dim dtServico As New DataTable
            Dim CondicaoComando As String = ""
            CondicaoComando = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If CondicaoComando <> "" Then
                dtServico = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico,mesa from gw_mov_mesas where " & CondicaoComando & " group by mesa", 1, 30, True)
            Else
                dtServico = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico,mesa from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(If(NumeroMesaCartao, "")) & "' group by mesa", 1, 30, True)

            End If
            If dtServico.Rows.Count > 0 Then
                For i = 0 To dtServico.Rows.Count - 1
                    ' Only the total sum is tested for NULL. When it is NULL, both amounts are
                    ' written as "0".
                    If Not IsDBNull(dtServico.Rows(i)("total")) Then
                        Total = FormataMoedaMysql(dtServico.Rows(i)("total"))
                        VlrServico = FormataMoedaMysql(dtServico.Rows(i)("Servico"))
                    Else
                        Total = "0"
                        VlrServico = "0"
                    End If
                    ' liquido receives the product total, so the summed service is recorded
                    ' separately and left out of the net amount.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_servico (numero_caixa,numero_abertura,mesa,total_produto,total_servico,liquido,datahora,codigo_operador,nome_operador,codigo_gerente,nome_gerente) values ('" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & MySqlHelper.EscapeString(Convert.ToString(dtServico.Rows(i)("mesa"))) & "','" & Total & "','" & VlrServico & "','" & Total & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & CodigoGerente & "','" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "')", 1, 30, True)
                Next

            Else
                Total = "0"
                VlrServico = "0"
            End If
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
End Module
