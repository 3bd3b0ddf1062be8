' Delivery-sale helpers that read and update delivery orders in MySQL. Each query is scoped to the
' current store through the module-level Idloja and is built as SQL text passed to
' RealizaConecaoMysqlDinamicaDataTable. Lookups reject non-numeric order or control numbers, then
' return a single column or a flag from the order, customer, printed-receipt or payment tables.
' The courier update reads the code from the txtentregador box on frm_vendas_recebimento, so that
' form must hold the intended code before the call. Every method passes exceptions to
' GravaErroGeral and then returns its type's default.
Imports System.Data.OleDb
Imports System.ComponentModel

Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base 'ViewInfo
Imports DevExpress.XtraGrid.Views.Grid 'ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo 'ViewInfo
Imports DevExpress.XtraEditors.ViewInfo 'DateEditViewInfo
Imports DevExpress.XtraEditors 'DateEdit
Imports DevExpress.XtraReports

Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.IO.Compression
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports ACBrFramework
Imports System.Globalization.CultureInfo
Imports MySql.Data.MySqlClient


Partial Module mdlfuncoesgerais


#Region "Vendas Delivery"


    ''' <summary>
    ''' Resolves a delivery control number to its customer, then to that customer's CPF or delivery
    ''' fee. RetornarCodigoCliente stops early and returns only the customer code. Only the first
    ''' row of each query is used, and any miss yields an empty string.
    ''' </summary>
    Public Function VendasDeliveryObterCpfouTaxaCliente(ByVal NumeroControleCliente As String, ByVal ExibirCpf As Boolean, Optional RetornarCodigoCliente As Boolean = False) As String

        Try


            ' A non-numeric value such as "A12" skips every query and returns an empty string.
            If IsNumeric(NumeroControleCliente) Then

                Dim TbNumeroControleCliente As New DataTable
                Dim TbDadosClientes As New DataTable

                ' Only open orders qualify, because excluido=0 and baixa=0 filter out deleted and
                ' already settled rows.
                TbNumeroControleCliente = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente,numero_controle from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_controle='" & NumeroControleCliente & "'", 1, 30, True)

                'apenas retorna o codigo do cliente
                If RetornarCodigoCliente Then

                    If TbNumeroControleCliente.Rows.Count > 0 Then
                        Return TbNumeroControleCliente.Rows(0).Item("codigo_cliente")
                    Else
                        Return ""
                    End If

                End If


                If TbNumeroControleCliente.Rows.Count > 0 Then

                    TbDadosClientes = RealizaConecaoMysqlDinamicaDataTable("select cpf,valortaxa from gw_clientes where id='" & TbNumeroControleCliente.Rows(0).Item("codigo_cliente") & "'", 1, 30, True)

                    If TbDadosClientes.Rows.Count > 0 Then

                        ' ExibirCpf picks which of the two selected columns comes back; for
                        ' example, False returns valortaxa.
                        If ExibirCpf = True Then
                            Return TbDadosClientes.Rows(0).Item("cpf")
                        Else
                            Return TbDadosClientes.Rows(0).Item("valortaxa")
                        End If

                    Else
                        Return ""
                    End If

                Else
                    Return ""
                End If

            Else
                Return ""
            End If

        Catch ex As Exception
            ' After logging, the function ends without a Return, so the caller receives Nothing.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function

    ''' <summary>
    ''' True when this store already has a non-deleted printed receipt for the order in any mode
    ''' except CONTINGENCIA. If only contingency records exist, the result is still False.
    ''' </summary>
    Public Function VendasDeliveryJaEmitiuCupomFiscal(ByVal NumeroPedidoDelivery As String) As Boolean

        Try

            If IsNumeric(NumeroPedidoDelivery) Then

                Dim TbPedidosImpressos As New DataTable

                ' limit 0,1 is enough because only the existence of a row matters.
                TbPedidosImpressos = RealizaConecaoMysqlDinamicaDataTable("select id from gw_cupomfiscal_impresso where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDelivery & "' and excluido=0 and modo<>'CONTINGENCIA' limit 0,1", 1, 30, True)

                If TbPedidosImpressos.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the cod_entregador column of the first payment row for the control number, or an
    ''' empty string when there is no such row.
    ''' </summary>
    Public Function VendasDeliveryObterNomeEntregador(ByVal NumeroControleDelivery As String) As String

        Try

            If IsNumeric(NumeroControleDelivery) Then

                Dim TbEntregador As New DataTable

                TbEntregador = RealizaConecaoMysqlDinamicaDataTable("select cod_entregador from gw_pagamento_delivery_local where idloja='" & Idloja & "' and numero_controle='" & NumeroControleDelivery & "' limit 0,1", 1, 30, True)

                If TbEntregador.Rows.Count > 0 Then
                    Return TbEntregador.Rows(0).Item("cod_entregador")
                Else
                    Return ""
                End If

            Else
                Return ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Marks the order's payment rows as dispatched and records the courier. With
    ''' clienteRetiraBalcao, the form's code is written with an empty courier name and True is
    ''' returned without checking the courier table. Otherwise the code must match a non-deleted
    ''' courier of this store; if it does not, nothing is updated and False is returned.
    ''' </summary>
    Public Function VendasDeliveryEditaDadosPadrao(ByVal NumeroPedidoDelivery As String, ByVal EditarBaixa As Boolean, Optional ByVal clienteRetiraBalcao As Boolean = False) As Boolean

        Try

            If IsNumeric(NumeroPedidoDelivery) Then

                Dim TbEntregador As New DataTable
                Dim TbDadosEntregador As New DataTable
                Dim FlagBaixa As String

                FlagBaixa = ""
                ' EditarBaixa maps to a text flag; for example, True writes baixa='1' and False
                ' writes baixa='0'.
                If EditarBaixa = True Then
                    FlagBaixa = "1"
                Else
                    FlagBaixa = "0"
                End If

                If clienteRetiraBalcao Then

                    RealizaConecaoMysqlDinamicaDataTable("update gw_pagamento_delivery_local set expedicao=1,cod_entregador='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txtentregador.Text) & "',entregador='',baixa='" & FlagBaixa & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDelivery & "'", 1, 30, True)

                    Return True

                End If

                TbDadosEntregador = RealizaConecaoMysqlDinamicaDataTable("select * from gw_entregadores where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txtentregador.Text) & "'", 1, 30, True)

                If TbDadosEntregador.Rows.Count > 0 Then
                    ' Rows are matched by numero_pedido, not numero_controle. The stored name
                    ' joins nome and sobrenome with one space, and Convert.ToString turns DBNull
                    ' into an empty string.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_pagamento_delivery_local set expedicao=1,cod_entregador='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txtentregador.Text) & "',entregador='" & MySqlHelper.EscapeString(Convert.ToString(TbDadosEntregador.Rows(0).Item("nome"))) & " " & MySqlHelper.EscapeString(Convert.ToString(TbDadosEntregador.Rows(0).Item("sobrenome"))) & "',baixa='" & FlagBaixa & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoDelivery & "'", 1, 30, True)
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            ' A failure returns False, the Boolean default.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function


#End Region

End Module
