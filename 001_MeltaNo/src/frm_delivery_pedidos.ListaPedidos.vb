Imports GMap.NET.MapProviders

Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CarregaProdutosPedido()
        Try
            Dim TabelaBusca01, TabelaProduto As DataTable
            TabelaBusca01 = New DataTable
            TabelaProduto = New DataTable
            TabelaProduto.Columns.Add("Código", GetType(Double))
            TabelaProduto.Columns.Add("Descrição", GetType(String))
            TabelaProduto.Columns.Add("Und", GetType(String))
            TabelaProduto.Columns.Add("V.Unitário", GetType(Double))
            TabelaProduto.Columns.Add("Qtd", GetType(Double))
            TabelaProduto.Columns.Add("Total", GetType(Double))
            If grdViewPedidos.RowCount > 0 Then
                Dim Linha As DataRow
                Linha = grdViewPedidos.GetFocusedDataRow
                If IsNothing(Linha) = False Then
                    TabelaBusca01 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & Linha("Nº Pedido").ToString & "'", 1, 30, True)
                    If TabelaBusca01.Rows.Count > 0 Then
                        For indice As Integer = 0 To TabelaBusca01.Rows.Count - 1
                            TabelaProduto.Rows.Add(TabelaBusca01.Rows(indice)("codigo_produto"), IIf(TabelaBusca01.Rows(indice)("obs_produto") <> "", TabelaBusca01.Rows(indice)("descricao") & vbNewLine & ">>" & TabelaBusca01.Rows(indice)("obs_produto"), TabelaBusca01.Rows(indice)("descricao")), TabelaBusca01.Rows(indice)("und_venda"), TabelaBusca01.Rows(indice)("unitario"), TabelaBusca01.Rows(indice)("qtd"), TabelaBusca01.Rows(indice)("total_produto"))
                        Next
                    End If
                End If
            End If
            grdControlProdutos.DataSource = Nothing
            grdControlProdutos.DataSource = TabelaProduto
            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaPedidosLista(ByVal ProcuraPedido As String)
        Dim Apagados As Boolean
        Try
            Dim TabelaLista As New DataTable
            Dim data_entrega As DateTime
            Dim TabelaListaDois As DataTable
            TabelaListaDois = New DataTable
            TabelaListaDois.Columns.Add("Nº Pedido", GetType(Double))
            TabelaListaDois.Columns.Add("Nº Ctrl", GetType(Double))
            TabelaListaDois.Columns.Add("Nome", GetType(String))
            TabelaListaDois.Columns.Add("Telefone", GetType(String))
            TabelaListaDois.Columns.Add("Data Pedido", GetType(String))
            TabelaListaDois.Columns.Add("Entregador", GetType(String))
            TabelaListaDois.Columns.Add("Saída", GetType(String))
            TabelaListaDois.Columns.Add("Previsão", GetType(String))
            TabelaListaDois.Columns.Add("Total Pedido", GetType(Double))
            TabelaListaDois.Columns.Add("Endereço", GetType(String))
            TabelaListaDois.Columns.Add("Bairro", GetType(String))
            TabelaListaDois.Columns.Add("Cidade", GetType(String))
            TabelaListaDois.Columns.Add("Taxa", GetType(Double))
            TabelaListaDois.Columns.Add("Obs", GetType(String))
            TabelaListaDois.Columns.Add("Operador", GetType(String))
            TabelaListaDois.Columns.Add("Terminal", GetType(Double))
            TabelaListaDois.Columns.Add("Código Cliente", GetType(Double))
            TabelaListaDois.Columns.Add("Tempo Entrega", GetType(Double))
            Apagados = False
            'Apagados - 0 = Ativos 1 = apagados
            Apagados = True
            Dim constraint As String = " and baixa=0 "
            constraint = ""
            If ProcuraPedido <> "" Then
                ProcuraPedido = Replace(ProcuraPedido, "'", "")
                Dim Opcao As String = cboopcao.Text
                Select Case Opcao
                    Case "NOME"

                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' and nome_cliente like '%" & ProcuraPedido & "%' order by data_delivery asc", 1, 30, True)
                    Case "Nº CTRL"

                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' and numero_controle='" & ProcuraPedido & "' order by data_delivery asc", 1, 30, True)
                    Case "OPERADOR"

                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' and nome_operador like '%" & ProcuraPedido & "%' order by data_delivery asc", 1, 30, True)
                    Case "ENTREGADOR"

                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' and entregador like '%" & ProcuraPedido & "%' order by data_delivery asc", 1, 30, True)
                    Case "TELEFONE"

                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' and telefone like '%" & ProcuraPedido & "%' order by data_delivery asc", 1, 30, True)
                    Case Else
                        TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' order by data_delivery asc", 1, 30, True)
                End Select
            Else
                TabelaLista = RealizaConecaoMysqlDinamicaDataTable("select total_geral,codigo_cliente,idlojaentrega,expedicao,entregador,hora_saida,numero_pedido,Ddd,Telefone,data_delivery,previsao_entrega,total_pedido,total_desconto,taxa_entrega,descricao_pag,obsweb,nome_operador,numero_caixa,id,numero_controle,nome_cliente,endereco,bairro,cidade,tempo_entrega from gw_pagamento_delivery_local where excluido=0" & constraint & " and idloja='" & Idloja & "' order by data_delivery asc", 1, 30, True)
            End If
            Dim EmTransito As Double = 0
            Dim Atrasados As Double = 0
            Dim NaPrevisao As Double = 0
            Dim NoLimite As Double = 0
            Dim previsao As String = ""
            Dim total_minutos As Double = 0
            Dim menor_limite As Double = 0

            If TabelaLista.Rows.Count > 0 Then
                For indice As Integer = 0 To TabelaLista.Rows.Count - 1
                    Try
                        ConfiguracaoSistema.Geral.TempoEntregaDelivery = TabelaLista.Rows(indice)("tempo_entrega")
                        total_minutos = 0
                        previsao = CalcularDiferencaDatas(TabelaLista.Rows(indice)("data_delivery"), Date.Now, True, False, False, False)
                        If previsao <> "" Then
                            Dim qtd_dias As String() = Split(previsao, ":")
                            If qtd_dias.Length > 1 Then
                                If qtd_dias(0) > 0 Then
                                    total_minutos = CInt(qtd_dias(0)) * 60
                                End If
                                total_minutos += CInt(qtd_dias(1))
                            Else
                                total_minutos = 0
                            End If
                        End If
                        data_entrega = If(IsDBNull(TabelaLista.Rows(indice)("previsao_entrega")), Date.MaxValue, TabelaLista.Rows(indice)("previsao_entrega"))
                        If data_entrega < Date.Now Then
                            If TabelaLista.Rows(indice)("entregador").ToString <> "" Then
                                EmTransito += 1
                            Else
                                Atrasados += 1
                            End If
                        Else
                            If TabelaLista.Rows(indice)("entregador").ToString <> "" Then
                                EmTransito += 1
                            Else
                                If ConfiguracaoSistema.Geral.LimiteEntregaDelivery > 0 Then
                                    menor_limite = ConfiguracaoSistema.Geral.TempoEntregaDelivery - total_minutos
                                    If menor_limite <= ConfiguracaoSistema.Geral.LimiteEntregaDelivery Then
                                        NoLimite += 1
                                    Else
                                        NaPrevisao += 1
                                    End If
                                Else
                                    NaPrevisao += 1
                                End If
                            End If
                        End If
                    Catch EX2 As Exception

                    End Try

                    TabelaListaDois.Rows.Add(TabelaLista.Rows(indice)("numero_pedido"), TabelaLista.Rows(indice)("numero_controle"), TabelaLista.Rows(indice)("nome_cliente"), TabelaLista.Rows(indice)("telefone"), TabelaLista.Rows(indice)("data_delivery"), TabelaLista.Rows(indice)("entregador"), TabelaLista.Rows(indice)("hora_saida"), TabelaLista.Rows(indice)("previsao_entrega"), TabelaLista.Rows(indice)("total_geral"), TabelaLista.Rows(indice)("endereco"), TabelaLista.Rows(indice)("bairro"), TabelaLista.Rows(indice)("cidade"), TabelaLista.Rows(indice)("taxa_entrega"), TabelaLista.Rows(indice)("obsweb"), TabelaLista.Rows(indice)("nome_operador"), TabelaLista.Rows(indice)("numero_caixa"), TabelaLista.Rows(indice)("codigo_cliente"), TabelaLista.Rows(indice)("tempo_entrega"))
                Next
            End If
            grdControlPedidos.DataSource = TabelaListaDois
            grdViewPedidos.BestFitColumns()
            CarregaProdutosPedido()
            CarregaFormasPagamentoPedido()
            lbltransito.Text = "EM TRÂNSITO" & vbNewLine & EmTransito
            lblatrasados.Text = "ATRASADOS" & vbNewLine & Atrasados
            lblprevisao.Text = "NA PREVISÃO" & vbNewLine & NaPrevisao
            lblLimite.Text = "LIMITE" & vbNewLine & NoLimite
            GroupControl2.Text = "Total Pedidos Nº " & (EmTransito + Atrasados + NaPrevisao + NoLimite)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub CarregaMapaCentralizadoDadosDaEmpresa()
        Try

            Try

                DadosEndereco.Rows.Clear()
                grdControlRuas.DataSource = Nothing
                DadosRota.Rows.Clear()
                Dim DthoraLocalB As DateTime
                Dim tpEndereco As String
                Dim endereco1 As String
                Dim overlay As GMap.NET.WindowsForms.GMapMarker 'FORCAR A COR DO MARCADOR
                Dim route As GMap.NET.MapRoute
                Dim prov As GMap.NET.RoutingProvider = MapaRoutas.MapProvider
                Dim tb As DataTable
                Dim TabelaLista As DataTable
                endereco1 = Replace(UCase(Trim(EnderecoEmpresa & " " & NumeroEmpresa & ", " & BairroEmpresa & ", " & CidadeEmpresa)), "'", "")
                tpEndereco = "RUA das Palmeiras 100, Centro, Cidade Exemplo"
                If IsNothing(prov) Then
                    prov = GMapProviders.GoogleMap
                End If
                route = prov.GetRoute(endereco1, tpEndereco, False, False, 18)
                gmcMapa.Position = New GMap.NET.PointLatLng(route.From.Value.Lat, route.From.Value.Lng)
                overlay = New GMap.NET.WindowsForms.Markers.GMarkerGoogle(route.From, GMap.NET.WindowsForms.Markers.GMarkerGoogleType.green)
                overlay.ToolTipText = NomeFantasia
                overlay.ToolTipMode = GMap.NET.WindowsForms.MarkerTooltipMode.Always
                objects.Markers.Add(overlay)
                tb = New DataTable
                TabelaLista = New DataTable
                TabelaLista.Columns.Add("Nº Ctrl", GetType(Double))
                TabelaLista.Columns.Add("Nome", GetType(String))
                TabelaLista.Columns.Add("Telefone", GetType(String))
                TabelaLista.Columns.Add("Endereço", GetType(String))
                TabelaLista.Columns.Add("Bairro", GetType(String))
                TabelaLista.Columns.Add("Cidade", GetType(String))
                tb = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pagamento_delivery_local where excluido=0 and idloja='" & Idloja & "' order by numero_controle asc", 2, 30, True)
                If tb.Rows.Count > 0 Then
                    For indice As Integer = 0 To tb.Rows.Count - 1
                        If tb.Rows(indice)("endereco") <> "" And tb.Rows(indice)("bairro") <> "" And tb.Rows(indice)("cidade") <> "" Then
                            Try
                                TabelaLista.Rows.Add(tb.Rows(indice)("numero_controle"), tb.Rows(indice)("nome_cliente"), tb.Rows(indice)("telefone"), tb.Rows(indice)("endereco"), tb.Rows(indice)("bairro"), tb.Rows(indice)("cidade"))
                                endereco1 = EnderecoEmpresa & " " & NumeroEmpresa & ", " & BairroEmpresa & ", " & CidadeEmpresa
                                tpEndereco = tb.Rows(indice)("endereco") & ", " & tb.Rows(indice)("bairro") & ", " & tb.Rows(indice)("cidade")
                                route = prov.GetRoute(endereco1, tpEndereco, False, False, 18)
                                DthoraLocalB = tb.Rows(indice)("previsao_entrega")
                                If DthoraLocalB < Date.Now Then
                                    If tb.Rows(indice)("entregador") <> "" Then
                                        overlay = New GMap.NET.WindowsForms.Markers.GMarkerGoogle(route.To, GMap.NET.WindowsForms.Markers.GMarkerGoogleType.green_big_go)
                                        overlay.ToolTipText = tb.Rows(indice)("nome_cliente") & vbNewLine & "Entregador: " & tb.Rows(indice)("entregador") & vbNewLine & FormataMoedaBrasil2CasasDecimais(route.Distance) & "Km"
                                    Else
                                        overlay = New GMap.NET.WindowsForms.Markers.GMarkerGoogle(route.To, GMap.NET.WindowsForms.Markers.GMarkerGoogleType.white_small)
                                        overlay.ToolTipText = tb.Rows(indice)("nome_cliente") & vbNewLine & FormataMoedaBrasil2CasasDecimais(route.Distance) & "Km"
                                    End If
                                Else
                                    If tb.Rows(indice)("entregador") <> "" Then
                                        overlay = New GMap.NET.WindowsForms.Markers.GMarkerGoogle(route.To, GMap.NET.WindowsForms.Markers.GMarkerGoogleType.green_big_go)
                                        overlay.ToolTipText = tb.Rows(indice)("nome_cliente") & vbNewLine & "Entregador: " & tb.Rows(indice)("entregador") & vbNewLine & FormataMoedaBrasil2CasasDecimais(route.Distance) & "Km"
                                    Else
                                        overlay = New GMap.NET.WindowsForms.Markers.GMarkerGoogle(route.To, GMap.NET.WindowsForms.Markers.GMarkerGoogleType.blue_pushpin)
                                        overlay.ToolTipText = tb.Rows(indice)("nome_cliente") & vbNewLine & FormataMoedaBrasil2CasasDecimais(route.Distance) & "Km"
                                    End If
                                End If
                                overlay.ToolTipMode = GMap.NET.WindowsForms.MarkerTooltipMode.Always
                                objects.Markers.Add(overlay)
                            Catch ex As Exception
                                lblconexao.Caption = ex.Message
                            End Try
                        End If
                    Next
                End If
                gmcMapa.Zoom = 15
                lblconexao.Caption = "Com Internet"
                tmrSemConexao.Enabled = False
                grdControlRota.DataSource = Nothing
                grdControlRota.DataSource = TabelaLista
                grdViewRota.BestFitColumns()
            Catch ex As Exception
                lblconexao.Caption = ""
                tmrSemConexao.Enabled = False
            End Try
        Catch ex As Exception
            lblconexao.Caption = ""
            tmrSemConexao.Enabled = False
        End Try
    End Sub
End Class
