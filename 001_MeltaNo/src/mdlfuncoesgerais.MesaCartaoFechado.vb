' Closes a table or card: it marks its finalized item rows as closed, writes a totals summary,
' counts the people on a grouped card, finds its order number and queues print requests. Each
' query-building function first asks PreparaSqlCartaoAgrupado for a WHERE clause. When that clause
' is non-empty it is used as is; otherwise the function filters gw_mov_mesas on the single mesa
' and the module-level Idloja. Module-level state comes into play throughout: FechaContaSemServico
' decides the service handling, and the operator, till and period values are copied into the
' inserted rows.
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Xml.Serialization


Partial Module mdlfuncoesgerais
#Region "VENDAS"

    ''' <summary>
    ''' Sums the finalized item rows of the table or card, grouped by mesa, and inserts one
    ''' gw_fechadas_mesas row per group. The totals are kept as strings and passed through
    ''' FormataMoedaMysql when inserted.
    ''' </summary>
    Public Function VendasGravaMesaCartaoFechado(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        Dim DtPedidoAux As DataTable
        Dim DtBusca As New DataTable()
        Dim sqlWhere As String
        Dim Acrescimo As String
        Dim Desconto As String
        Dim Servico As String
        Dim SubTotal As String
        Dim Total As String
        Dim TotalServico As String


        Try
            DtPedidoAux = New DataTable()
            SubTotal = "0"
            Desconto = "0"
            Acrescimo = "0"
            Total = "0"
            TotalServico = "0"
            sqlWhere = ""
            'total,servico,subtotal,desconto,acrescimo
            sqlWhere = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If sqlWhere <> "" Then
                DtPedidoAux = RealizaConecaoMysqlDinamicaDataTable("select mesa,numero_pedido,sum(qtd) as qtd,sum(total) as total,sum(servico) as servico,sum(desconto) as desconto,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo from gw_mov_mesas where " & sqlWhere & " group by mesa", 1, 30, True)
            Else
                ' The fallback keeps only rows with excluido=0, finalizado=1 and baixa=0 for this
                ' mesa and store. NumeroMesaCartao is passed through If(..., ""), so Nothing
                ' becomes an empty mesa value instead of failing.
                DtPedidoAux = RealizaConecaoMysqlDinamicaDataTable("select mesa,numero_pedido,sum(qtd) as qtd,sum(total) as total,sum(servico) as servico,sum(desconto) as desconto,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=0 and mesa='" & MySqlHelper.EscapeString(If(NumeroMesaCartao, "")) & "' and idloja='" & Idloja & "' group by mesa", 1, 30, True)
            End If

            If DtPedidoAux.Rows.Count > 0 Then
                ' A grouped card whose items sit on several mesas yields one summed row per mesa,
                ' so several summary rows can be inserted in one call.
                For i As Integer = 0 To DtPedidoAux.Rows.Count - 1

                    ' SUM returns NULL when a column has no non-null values, so each amount falls
                    ' back to "0" before being formatted.
                    If Not (IsDBNull(DtPedidoAux.Rows(i).Item("subtotal"))) Then
                        SubTotal = DtPedidoAux.Rows(i).Item("subtotal")
                    Else
                        SubTotal = "0"
                    End If
                    If Not (IsDBNull(DtPedidoAux.Rows(i).Item("desconto"))) Then
                        Desconto = DtPedidoAux.Rows(i).Item("desconto")
                    Else
                        Desconto = "0"
                    End If
                    If Not (IsDBNull(DtPedidoAux.Rows(i).Item("acrescimo"))) Then
                        Acrescimo = DtPedidoAux.Rows(i).Item("acrescimo")
                    Else
                        Acrescimo = "0"
                    End If

                    If Not (IsDBNull(DtPedidoAux.Rows(i).Item("total"))) Then
                        Total = DtPedidoAux.Rows(i).Item("total")
                    Else
                        Total = "0"
                    End If

                    If Not (IsDBNull(DtPedidoAux.Rows(i).Item("servico"))) Then
                        TotalServico = DtPedidoAux.Rows(i).Item("servico")
                    Else
                        TotalServico = "0"
                    End If

                    ' Only the service amount is zeroed when the bill closes without service; the
                    ' liquido column still receives the summed total unchanged.
                    If FechaContaSemServico = True Then
                        TotalServico = "0"
                    End If


                    ' Column mapping: subtotal goes to total_produto, servico to servico, desconto
                    ' to desconto, and total to liquido. cooecf and status_ecf are fixed at "0",
                    ' and modo is empty.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_fechadas_mesas (idloja,numero_caixa,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,cooecf,status_ecf,qtd_pessoas,modo,total_produto,servico,desconto,liquido) values ('" & Idloja & "','" & NumeroCaixa & "','" & MySqlHelper.EscapeString(Convert.ToString(DtPedidoAux.Rows(i).Item("numero_pedido"))) & "','" & MySqlHelper.EscapeString(If(NumeroFechamentoCaixa, "")) & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(DataBaseMovimentoCaixa, "")) & "','" & MySqlHelper.EscapeString(If(PeriodoCaixa, "")) & "','" & MySqlHelper.EscapeString(Convert.ToString(DtPedidoAux.Rows(i).Item("mesa"))) & "','" & "0" & "','" & "0" & "','" & MySqlHelper.EscapeString(If(NumeroPessoas, "")) & "','" & "" & "','" & FormataMoedaMysql(SubTotal) & "','" & FormataMoedaMysql(TotalServico) & "','" & FormataMoedaMysql(Desconto) & "','" & FormataMoedaMysql(Total) & "')", 1, 30, True)
                Next
            End If
            ' True is returned even when no finalized rows were found and nothing was inserted.
            Return True

        Catch ex As Exception
            ' The Catch has no Return, so the function ends with the Boolean default, False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' If the card is listed in gw_cartaoagrupado, this counts the distinct cards sharing its group
    ''' number. For example, a group holding cards 10, 11 and 12 gives "3". A card not in that table
    ''' gives "1". Non-numeric input or an error gives "".
    ''' </summary>
    Public Function VendasQtdPessoasCartao(ByVal NumeroCartao As String) As String
        Try
            If IsNumeric(NumeroCartao) = True Then
                Dim Qtd As String
                Qtd = ""
                Dim DtBusca As New DataTable()
                Dim DtBuscaReserva As New DataTable()
                DtBusca = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(NumeroCartao) & "'", 1, 30, True)

                If DtBusca.Rows.Count > 0 Then
                    DtBuscaReserva = Nothing
                    DtBuscaReserva = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & MySqlHelper.EscapeString(Convert.ToString(DtBusca.Rows(0).Item("Numero"))) & "' group by cartao", 1, 30, True)
                    ' The Integer row count is implicitly converted to the String result.
                    Qtd = DtBuscaReserva.Rows.Count
                    Return Qtd
                Else
                    Return "1"
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Queues a print request by inserting a row into gw_impressor, stamped with the current
    ''' operator and time, then calls GravaSolicitacaoIniLocal with the print label.
    ''' </summary>
    Public Sub VendasImpressoraContingencia(ByVal NumeroCaixaImpressor As String, ByVal IdlojaImpressor As String, ByVal SetorImpressao As String, ByVal ModuloSolicitado As String, ByVal CupomReferencia As String, ByVal Solicitacao As String, ByVal NumeroPedidoMesaFechamento As String)
        Try
            Dim IsServico As String = "0"

            ' The servico flag is "1" only for a "CONTA" request while FechaContaSemServico is
            ' True. Every other request type stores "0".
            If Solicitacao = "CONTA" Then
                If FechaContaSemServico = True Then
                    IsServico = "1"
                Else
                    IsServico = "0"
                End If
            End If

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido) values ('" & MySqlHelper.EscapeString(If(NumeroCaixaImpressor, "")) & "','" & MySqlHelper.EscapeString(If(IdlojaImpressor, "")) & "','" & MySqlHelper.EscapeString(If(SetorImpressao, "")) & "','" & MySqlHelper.EscapeString(If(ModuloSolicitado, "")) & "','" & MySqlHelper.EscapeString(If(CupomReferencia, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(Solicitacao, "")) & "','" & IsServico & "','" & MySqlHelper.EscapeString(If(NumeroPedidoMesaFechamento, "")) & "')", 1, 30, True)
            GravaSolicitacaoIniLocal("IMPRESSÃO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the numero_pedido of the first matching item row. It returns "" when there is no
    ''' match, when the input is non-numeric, or on error.
    ''' </summary>
    Public Function VendasObterNumeroPedidoMesaCartao(ByVal NumeroMesaCartao As String, Optional ByVal MesaCartaoEspecifico As Boolean = False) As String
        Dim SqlMesaCartao As String
        Dim DtPedidoAux As New DataTable()
        Try
            SqlMesaCartao = ""
            If IsNumeric(NumeroMesaCartao) = True Then

                Dim SqlWhere As String
                SqlWhere = ""
                ' No finalizado condition is passed, so unfinished items also count when looking
                ' up the order.
                SqlWhere = PreparaSqlCartaoAgrupado(NumeroMesaCartao, "")
                ' Setting MesaCartaoEspecifico discards the grouped-card clause and forces the
                ' single-mesa query, even for a card that belongs to a group.
                If MesaCartaoEspecifico = True Then SqlWhere = ""

                If SqlWhere <> "" Then
                    DtPedidoAux = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where " & SqlWhere, 1, 30, True)
                Else
                    DtPedidoAux = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(NumeroMesaCartao) & "'", 1, 30, True)
                End If


                If DtPedidoAux.Rows.Count > 0 Then
                    ' The query has no ORDER BY, so when several rows match, which order number
                    ' comes first is left to the database.
                    Return DtPedidoAux.Rows(0)("numero_pedido")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Marks the finalized, unsettled item rows as fechada=1 and records the people count and the
    ''' sem_servico flag taken from FechaContaSemServico.
    ''' </summary>
    Public Function VendasEditaMesaCartaoFechado(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        Dim sqlWhere As String
        Try

            sqlWhere = ""
            sqlWhere = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If sqlWhere <> "" Then
                ' On the grouped-card path qtd_pessoas is written as '1', regardless of the
                ' NumeroPessoas argument.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=1,qtd_pessoas='1',sem_servico='" & IIf(FechaContaSemServico = True, "1", "0") & "' where " & sqlWhere, 1, 30, True)
            Else
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=1,qtd_pessoas='" & MySqlHelper.EscapeString(If(NumeroPessoas, "")) & "',sem_servico='" & IIf(FechaContaSemServico = True, "1", "0") & "' where mesa='" & MySqlHelper.EscapeString(If(NumeroMesaCartao, "")) & "' and baixa=0 and finalizado=1 and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)
            End If
            ' True means the update ran without an exception, not that any rows changed.
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
#End Region
End Module
