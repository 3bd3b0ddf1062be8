Partial Module mdlfuncoesgerais
    Private Function EscapaTextoSql(ByVal Texto As String) As String
        If Texto Is Nothing Then Return ""
        Return Texto.Replace("\", "\\").Replace("'", "''")
    End Function
    Public Sub BloqueiaMesaCartao(ByVal MesaCartao As String)
        Try
            If IsNumeric(MesaCartao) Then
                Dim dttultima As New DataTable
                Dim DttMesaCartao As New DataTable
                dttultima = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & EscapaTextoSql(MesaCartao) & "'", 1)

                If dttultima.Rows.Count > 0 Then

                    DttMesaCartao = Nothing
                    DttMesaCartao = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & EscapaTextoSql(Convert.ToString(dttultima.Rows(0).Item("Numero"))) & "'", 1)
                    If DttMesaCartao.Rows.Count > 0 Then
                        For i = 0 To DttMesaCartao.Rows.Count - 1

                            'INSERE A MESA BLOQUEADA
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" _
                                                                 & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql & "','" & EscapaTextoSql(Convert.ToString(DttMesaCartao.Rows(i).Item("cartao"))) & "','" & "0" & "','" & "CAIXA" & "')", 1)
                        Next
                    End If
                Else
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" _
                                                     & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql & "','" & EscapaTextoSql(MesaCartao) & "','" & "0" & "','" & "CAIXA" & "')", 1)
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Public Function PreparaSqlCartaoAgrupado(ByVal NumeroCartao As String, Optional ByVal ComandoOpcional As String = "") As String
        Try
            Dim DttMesaCartao As New DataTable
            Dim dttultima As New DataTable
            Dim ComandoSql As String
            dttultima = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & EscapaTextoSql(NumeroCartao) & "'", 1)

            If dttultima.Rows.Count > 0 Then
                DttMesaCartao = Nothing
                DttMesaCartao = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & EscapaTextoSql(Convert.ToString(dttultima.Rows(0).Item("Numero"))) & "'", 1)

                If DttMesaCartao.Rows.Count > 0 Then
                    For i = 0 To DttMesaCartao.Rows.Count - 1
                        If ComandoSql = "" Then
                            ComandoSql = " " & "mesa='" & EscapaTextoSql(Convert.ToString(DttMesaCartao.Rows(i).Item("cartao"))) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=" & CancelamentoTodoCartaoBaixa & "" & ComandoOpcional & ""
                        Else
                            ComandoSql = ComandoSql & " or (" & "mesa='" & EscapaTextoSql(Convert.ToString(DttMesaCartao.Rows(i).Item("cartao"))) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=" & CancelamentoTodoCartaoBaixa & "" & ComandoOpcional & ")"
                        End If
                    Next
                End If


                Return ComandoSql
            Else
                Return ""
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    Public Function VendasFinalizaPedido(ByVal NumeroPedido As String) As Boolean
        Try
            If IsNumeric(NumeroPedido) Then
                Dim dttshow As New DataTable
                If VendasVerificaMesaCartaoFechado(MesaCartaoInformadoTeclado) Then
                    MsgBox("Já esta fechada não é possível finalizar este pedido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Return False
                End If

                Dim imprimir As String = "1"
                dttshow = Nothing
                dttshow = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "'", 1)
                If dttshow.Rows.Count > 0 Then

                    If ImpressoraProducao = "1" Then
                        If MsgBox("Você deseja imprimir este pedido?", vbYesNo, "Gw") = vbYes Then
                            imprimir = "0"
                        End If
                    Else
                        imprimir = "1"
                    End If

                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set finalizado=1,sequencia='" & GeraNumeroSequenciaPedidoMesa() & "',impressa='" & imprimir & "' where excluido=0 and finalizado=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "'", 1)
                    dttshow = Nothing
                    Return True
                Else
                    Return False
                End If
            Else
                MsgBox("Numero do Pedido Inválido!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    Public Function GeraNumeroSequenciaPedidoMesa() As String
        Try
            Dim ultimoreg As String = "0"
            Dim dttultimo As New DataTable
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_sequencia_pedido (numero_caixa,idloja) values ('" & NumeroCaixa & "','" & Idloja & "')", 1)
            dttultimo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_sequencia_pedido where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1)
            If dttultimo.Rows.Count > 0 Then
                ultimoreg = dttultimo.Rows(0).Item("id")
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_sequencia_pedido where id<'" & EscapaTextoSql(ultimoreg) & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1)
            Else
                ultimoreg = 1
            End If
            Return ultimoreg
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    Public Function VendasImprimirCancelamentoProduto() As Boolean
        Try

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    Public Function LimpaBloqueiaMesaCartao() As Boolean
        Try

            RealizaConecaoMysqlDinamicaDataTable("delete from gw_mesa_bloqueio where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and setor_bloqueio='" & "CAIXA" & "'", 1)
            Return True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    Public Function VendasVerificaMesaCartaoFechado(ByVal NumeroCartaoMesa As String, Optional ByVal MesaCartaoEspecifico As Boolean = False) As Boolean
        Try
            Dim dttshow As New DataTable
            Dim ComandoCartaoGroupado As String = ""
            Select Case ModuloVendaGeral
                Case "CARTAO"
                    ComandoCartaoGroupado = PreparaSqlCartaoAgrupado(NumeroCartaoMesa, " and finalizado=1 and fechada=1")
                    If MesaCartaoEspecifico = True Then
                        ComandoCartaoGroupado = ""
                    End If
                    If ComandoCartaoGroupado <> "" Then
                        dttshow = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where " & ComandoCartaoGroupado, 1)
                    Else
                        dttshow = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & EscapaTextoSql(NumeroCartaoMesa) & "' and finalizado=1", 1)
                    End If

                Case "MESA"
                    dttshow = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & EscapaTextoSql(NumeroCartaoMesa) & "' and finalizado=1", 1)

            End Select
            If dttshow.Rows.Count > 0 Then
                dttshow = Nothing
                Return True
            Else
                dttshow = Nothing
                Return False
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try


    End Function
    Public Function VendasReabreMesaCartaoFechado(ByVal NumeroCartaoMesa As String) As Boolean
        Try
            If IsNumeric(NumeroCartaoMesa) Then
                Dim ComandoCartaoGroupado As String = ""
                ComandoCartaoGroupado = PreparaSqlCartaoAgrupado(NumeroCartaoMesa, " and finalizado=1 and fechada=1")
                If ComandoCartaoGroupado <> "" Then
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=0 where " & ComandoCartaoGroupado, 1)
                Else
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=0 where excluido=0 and idloja='" & Idloja & "' and baixa=0 and fechada=1 and mesa='" & EscapaTextoSql(NumeroCartaoMesa) & "' and finalizado=1", 1)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    Public Function VendasMesaCartaoSemServico(ByVal NumeroMesaCartao As String) As Boolean
        Try
            Dim Totalproduto As String = ""
            Dim TotalServico As String = ""
            Dim dttshow As New DataTable
            Dim ComandoSqlCartaoAgrupado As String = ""
            ComandoSqlCartaoAgrupado = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If ComandoSqlCartaoAgrupado <> "" Then
                dttshow = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico,mesa from gw_mov_mesas where " & ComandoSqlCartaoAgrupado & " group by mesa", 1)
            Else
                dttshow = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico,mesa from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and finalizado=1 and mesa='" & EscapaTextoSql(NumeroMesaCartao) & "' group by mesa", 1)
            End If
            If dttshow.Rows.Count > 0 Then

                For i = 0 To dttshow.Rows.Count - 1
                    If IsDBNull(dttshow.Rows(i).Item("total")) = False Then
                        Totalproduto = FormataMoedaMysql(dttshow.Rows(i).Item("total"))
                        TotalServico = FormataMoedaMysql(dttshow.Rows(i).Item("Servico"))
                    Else
                        Totalproduto = "0"
                        TotalServico = "0"
                    End If
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mesa_servico (numero_caixa,numero_abertura,mesa,total_produto,total_servico,liquido,datahora,codigo_operador,nome_operador,codigo_gerente,nome_gerente) values ('" _
                                                         & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & EscapaTextoSql(Convert.ToString(dttshow.Rows(i).Item("mesa"))) & "','" & Totalproduto & "','" & TotalServico & "','" & Totalproduto & "','" & ObterDataHoraPadraoMysql _
                                                         & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & CodigoGerente & "','" & EscapaTextoSql(NomeGerente) & "')", 1)
                Next
            Else
                Totalproduto = "0"
                TotalServico = "0"
            End If
            Return True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
End Module
