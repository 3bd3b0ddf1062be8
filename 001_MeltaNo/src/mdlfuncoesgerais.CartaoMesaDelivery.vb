Imports MeltaNo.MdlPrincipal
Imports MeltaNo.MdlErroGeral
Imports System.Windows
Imports System.Text.Encoding
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrintEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.SystemIcons
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports MySql.Data.MySqlClient
Partial Module mdlfuncoesgerais

    '###############################################################

#Region "VENDAS"


    Public Function VendasObterNumeroCartaoMesaPeloNumeroPedido(ByVal NumeroPedidoMesaCartao As String, Optional ByVal SituacaoBaixa As String = "1", Optional ByVal finalizadoPedido As String = "1", Optional ByVal verificarFinalizado As Boolean = True) As String
        Try
            Dim dtMesa As New DataTable
            If IsNumeric(NumeroPedidoMesaCartao) Then
                If verificarFinalizado Then
                    dtMesa = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and finalizado='" & MySqlHelper.EscapeString(If(finalizadoPedido, "")) & "' and idloja='" & Idloja & "' and baixa=" & SituacaoBaixa & " and numero_pedido='" & NumeroPedidoMesaCartao & "' limit 0,1", 1, 30, True)
                Else
                    dtMesa = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=" & SituacaoBaixa & " and numero_pedido='" & NumeroPedidoMesaCartao & "' limit 0,1", 1, 30, True)
                End If
                If dtMesa.Rows.Count > 0 Then
                    Return dtMesa.Rows(0)("mesa")
                Else
                    Return ""
                End If
            Else
                Exit Function
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function
    Public Function VendasGravaCartaoMesaAgrupado() As Boolean
        Try
            Dim strNumeroCartaoMesa As String = ""
            Dim dtCartao As New DataTable
            Dim dtMov As New DataTable
            Dim auxCartao As String
            Dim strNumeroPedidoMesaCartao As String
            If frm_vendas_recebimento.grdViewCartao.RowCount <= 0 Then
                Return False
            End If
            strNumeroCartaoMesa = frm_vendas_recebimento.grdViewCartao.GetRowCellValue(0, "Numero").ToString
            If Not IsNumeric(strNumeroCartaoMesa) Then
                Return False
            End If
            auxCartao = ""
            dtCartao = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & strNumeroCartaoMesa & "'", 1, 30, True)
            If dtCartao.Rows.Count > 0 Then
                dtMov = Nothing
                dtMov = RealizaConecaoMysqlDinamicaDataTable("select * from gw_cartaoagrupado where numero='" & dtCartao.Rows(0)("Numero") & "'", 1, 30, True)
                'insere no movimento
                If dtMov.Rows.Count > 0 Then
                    For i As Integer = 0 To dtMov.Rows.Count - 1
                        strNumeroPedidoMesaCartao = VendasObterNumeroPedidoMesaCartao(dtMov.Rows(i)("cartao"), True)
                        If Not IsNumeric(strNumeroPedidoMesaCartao) Then
                            strNumeroPedidoMesaCartao = "0"
                        End If
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartao_recebido (numero_caixa,idloja,codigo_operador,nome_operador,data_base,datahora,numero_agrupamento,numero_cartao,numero_pedido,numero_fechamento)" &
                                                                     " values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & DataBaseMovimentoCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & dtMov.Rows(i)("numero") & "','" & dtMov.Rows(i)("cartao") & "','" & strNumeroPedidoMesaCartao & "','" & NumeroFechamentoCaixa & "')", 1, 30, True)

                    Next
                End If
                Return True
            Else
                'Pode liberar e seguir a diante...
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
            Exit Function
        End Try
    End Function

    Public Function PreparaSqlCartaoAgrupadoRecebido(ByVal NumeroCartao As String, ByVal NumeroPedidoRecebido As String, Optional ByVal ComandoOpcional As String = "") As String
        Try
            Dim strSql As String
            Dim dtAgrupamento As New DataTable
            Dim DtConsulta As New DataTable

            dtAgrupamento = RealizaConecaoMysqlDinamicaDataTable("select numero_agrupamento from gw_cartao_recebido where numero_cartao='" & MySqlHelper.EscapeString(If(NumeroCartao, "")) & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoRecebido, "")) & "'", 1, 30, True)
            If dtAgrupamento.Rows.Count > 0 Then
                DtConsulta = Nothing
                DtConsulta = RealizaConecaoMysqlDinamicaDataTable("select numero_cartao,numero_pedido from gw_cartao_recebido where numero_agrupamento='" & dtAgrupamento.Rows(0)("numero_agrupamento") & "' and numero_pedido>0", 1, 30, True)
                If DtConsulta.Rows.Count > 0 Then
                    For iA As Integer = 0 To DtConsulta.Rows.Count - 1
                        If strSql = "" Then
                            strSql = " mesa='" & DtConsulta.Rows(iA)("numero_cartao") & "' and idloja='" & Idloja & "' and excluido=0 and baixa=1 and numero_pedido='" & DtConsulta.Rows(iA)("numero_pedido") & "'" & ComandoOpcional
                        Else
                            strSql = strSql & " or (mesa='" & DtConsulta.Rows(iA)("numero_cartao") & "' and idloja='" & Idloja & "' and excluido=0 and baixa=1 and numero_pedido='" & DtConsulta.Rows(iA)("numero_pedido") & "'" & ComandoOpcional & ")"
                        End If
                    Next
                End If
                Return strSql
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
            Exit Function
        End Try
    End Function
    Public Function VendasVerificaLicencaTablet(ByVal SetorPesquisa As String) As Boolean
        Try
            Dim dtVerificaLicenca As New DataTable
            If SetorPesquisa = "GWFAST" Then
                dtVerificaLicenca = RealizaConecaoMysqlDinamicaDataTable("select qtd from gw_androidgwfast where qtd>0 and idloja='" & Idloja & "'", 1, 30, True)
                If dtVerificaLicenca.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                dtVerificaLicenca = RealizaConecaoMysqlDinamicaDataTable("select qtd from gw_android_lic where tipo='" & MySqlHelper.EscapeString(If(SetorPesquisa, "")) & "' and qtd>0 and idloja='" & Idloja & "'", 1, 30, True)
                If dtVerificaLicenca.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function
    Public Function VendasObterNumeroPessoasMesa(ByVal NumeroPedidoBaseMesa As String) As String
        Try
            Dim dt As New DataTable
            If IsNumeric(NumeroPedidoBaseMesa) Then
                dt = RealizaConecaoMysqlDinamicaDataTable("select qtd_pessoas from gw_fechadas_mesas where numero_pedido='" & NumeroPedidoBaseMesa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    Return dt.Rows(0)("qtd_pessoas")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function

    Public Function VendasMesaEstaFechada(ByVal NumeroPedido As String, Optional ByVal PeloNumeroPedido As Boolean = True) As Boolean
        Try
            If IsNumeric(NumeroPedido) Then
                Dim dt As New DataTable
                If PeloNumeroPedido Then
                    dt = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "' and fechada=1", 1, 30, True)
                Else
                    dt = RealizaConecaoMysqlDinamicaDataTable("select fechada from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and mesa='" & NumeroPedido & "' and fechada=1", 1, 30, True)
                End If

                If dt.Rows.Count > 0 Then
                    dt = Nothing
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function
    Public Function VendasDeliveryObterNumeroPedido(ByVal CodigoCliente As String, ByVal NumeroPedidoDelivery As String) As String
        Try
            Dim dt As New DataTable
            If IsNumeric(NumeroPedidoDelivery) Then
                dt = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and baixa=0 and codigo_cliente='" & MySqlHelper.EscapeString(If(CodigoCliente, "")) & "' and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDelivery & "' limit 0,1", 1, 30, True)
            Else
                dt = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and baixa=0 and codigo_cliente='" & MySqlHelper.EscapeString(If(CodigoCliente, "")) & "' and idloja='" & Idloja & "' limit 0,1", 1, 30, True)
            End If
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("numero_pedido")
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function

    Public Function VendasDeliveryObterNumeroControle(ByVal CodigoCliente As String, ByVal NumeroPedidoDelivery As String) As String
        Try
            Dim dt As New DataTable
            If IsNumeric(NumeroPedidoDelivery) Then
                dt = RealizaConecaoMysqlDinamicaDataTable("select numero_controle from gw_pedidodelivery_local where excluido=0 and baixa=0 and codigo_cliente='" & MySqlHelper.EscapeString(If(CodigoCliente, "")) & "' and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDelivery & "' limit 0,1", 1, 30, True)
            Else
                dt = RealizaConecaoMysqlDinamicaDataTable("select numero_controle from gw_pedidodelivery_local where excluido=0 and baixa=0 and codigo_cliente='" & MySqlHelper.EscapeString(If(CodigoCliente, "")) & "' and idloja='" & Idloja & "' limit 0,1", 1, 30, True)
            End If
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("numero_controle")
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function
    Public Function SomaHorasHoraAtualMinuto(ByVal minutos As String) As String
        Try
            Dim strMinutosPassagem As Double = minutos
            Dim strHorasPassagemAux As Double
            Dim strHorasPassagem As String
            If strMinutosPassagem >= 60 Then
                strHorasPassagemAux = strMinutosPassagem Mod 60
                strHorasPassagem = Format(Int(strMinutosPassagem / 60), "00") & ":" & Format(strHorasPassagemAux, "00")
            Else
                strHorasPassagem = "00:" & Format(minutos, "00")
            End If
            Return CStr(Date.Now.AddMinutes(strMinutosPassagem))
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function

#End Region

#Region "DELIVERY"

    Public Function GravaCupomFiscalExpedido(ByVal NumeroPedidoExpedicao As String, ByVal ModoEcf As String, ByVal NumeroCupomEcf As String) As Boolean
        Try
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_cupomfiscal_impresso (numero_caixa,idloja,codigo_operador,nome_operador,datahora,modo,numero_pedido,numero_pedido_temp,numero_cupom,nota_serie,nota_numero,nota_motivo)" &
                                        " values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql & "','" & MySqlHelper.EscapeString(If(ModoEcf, "")) & "','" & MySqlHelper.EscapeString(If(NumeroPedidoExpedicao, "")) & "','" & MySqlHelper.EscapeString(If(NumeroPedidoExpedicao, "")) & "','" & MySqlHelper.EscapeString(If(NumeroCupomEcf, "")) & "','" & notaModelo2Serie & "','" & notaModelo2Numero & "','" & MySqlHelper.EscapeString(If(notaModelo2Motivo, "")) & "')", 1, 30, True)
            If ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 Then
                Dim mod2NotaFiscal As New cls_modelo2NotaFiscal
                Try
                    mod2NotaFiscal.IdlojaCadastro = Idloja
                    mod2NotaFiscal.NumeroPedido = NumeroPedidoExpedicao
                    mod2NotaFiscal.ModuloVenda = "DELIVERY"
                    mod2NotaFiscal.GravaNotaFiscal()
                    mod2NotaFiscal = Nothing
                Catch ex As Exception
                    mod2NotaFiscal = Nothing
                    Return False
                End Try
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
            Return False
        End Try
    End Function
    Public Function ObterQtdEntregaDelivery(ByVal CodigoEntregador As String) As String
        Try
            Dim dtEntrega As DataTable
            Dim intQtd As Double
            If IsNumeric(CodigoEntregador) Then
                dtEntrega = New DataTable
                intQtd = 0
                dtEntrega = RealizaConecaoMysqlDinamicaDataTable("select count(cod_entregador) as total from gw_pagamento_delivery_local where excluido=0 and idloja='" & Idloja & "' and cod_entregador='" & CodigoEntregador & "' group by numero_pedido", 1, 30, True)
                If dtEntrega.Rows.Count > 0 Then
                    For i As Integer = 0 To dtEntrega.Rows.Count - 1
                        If Not IsDBNull(dtEntrega.Rows(0)("total")) Then intQtd += 1
                    Next
                    Return intQtd
                Else
                    Return "0"
                End If
            Else
                Return "0"
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Function

#End Region
End Module
