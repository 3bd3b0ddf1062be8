' Holds the sales helpers for tables and cards: elapsed-time text, a per-register grouping number,
' the open balance of a table, recording and printing item transfers between tables, a count of
' closed records for an order, and the list of cards grouped with a given card. Every database
' call goes through RealizaConecaoMysqlDinamicaDataTable with SQL built from literals escaped by
' MySqlHelper.EscapeString. Store and register context (Idloja, NumeroCaixa, operator, manager,
' period) comes from module-level values, not parameters. VendasTransferenciaGrava writes
' gw_trans_mesas rows tagged with order number and numero_trans, which VendasTransferenciaImprimir
' later reads back to print. Exceptions are logged through GravaErroGeral.
Imports System.Data
Imports NFe.Classes
Imports NFe.Utils
Imports DFe.Utils
Imports NFe.Servicos
Imports MySql.Data.MySqlClient


Partial Module mdlfuncoesgerais

#Region "Vendas"

    ''' <summary>
    ''' Formats the span from DataInicial to DataFinal as days, hours and minutes; seconds are left
    ''' out of the text and minutes are not rounded.
    ''' </summary>
    Public Function CalcularDiferencaDatas(ByVal DataInicial As Date, ByVal DataFinal As Date) As String
        Dim _Dias, _Horas, _Minutos As Integer
        Dim _Tempo As TimeSpan
        Dim _DataFinal As New Date
        Dim _DataInicial As New Date

        Try
            ' Rebuilding both values from their components drops milliseconds, so sub-second parts
            ' never shift the result.
            _DataInicial = New DateTime(DataInicial.Year, DataInicial.Month, DataInicial.Day, DataInicial.Hour, DataInicial.Minute, DataInicial.Second)
            _DataFinal = New DateTime(DataFinal.Year, DataFinal.Month, DataFinal.Day, DataFinal.Hour, DataFinal.Minute, DataFinal.Second)

            ' Example: 10:00:00 to the next day at 12:30:59 gives Days 1, Hours 2, Minutes 30, so
            ' the text is "1 dia(s) 2h30min". If DataFinal is earlier, each component comes out
            ' negative, e.g. "0 dia(s) -1h-30min".
            _Tempo = _DataFinal.Subtract(_DataInicial)
            _Dias = _Tempo.Days
            _Horas = _Tempo.Hours
            _Minutos = _Tempo.Minutes

            Return _Dias & " dia(s) " & _Horas & "h" & _Minutos & "min"
        Catch ex As Exception
            ' Any failure yields an empty string rather than partial text.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Produces a fresh id for this register by inserting a row into gw_cartaonumero and reading
    ''' back that register's highest id. Older rows for the register are then deleted, so the table
    ''' keeps only the latest number per register.
    ''' </summary>
    Public Function GeraNumeroAgrupamento() As String
        Try
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaonumero (numero_caixa) values ('" & MySqlHelper.EscapeString(NumeroCaixa & "") & "')", 1)
            Dim TabelaId As New DataTable
            ' Reading "order by id desc limit 0,1" relies on the insert above having just created
            ' the newest id for this NumeroCaixa.
            TabelaId = RealizaConecaoMysqlDinamicaDataTable("select id from gw_cartaonumero where numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "' order by id desc limit 0,1", 1)
            If TabelaId.Rows.Count > 0 Then
                ' Example: if the register already had id 5 and the insert created id 9, the
                ' select returns 9, id 5 is deleted, and 9 is returned.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaonumero where id<'" & MySqlHelper.EscapeString(TabelaId.Rows(0).Item("id") & "") & "' and numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "'", 1)
                Return TabelaId.Rows(0).Item("id")
            Else
                Return ""
            End If
        Catch ex As Exception
            ' After logging, no value is assigned, so the String function returns Nothing on
            ' failure.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Returns the open balance of a table or card as text: summed item totals plus summed service
    ''' charge for rows that are finalized, not deleted and not yet settled (baixa=0) in the current
    ''' store.
    ''' </summary>
    Public Function VendasObterTotalMesaCartao(ByVal NumeroMesaCartao As String) As String
        Try
            If IsNumeric(NumeroMesaCartao) = True Then
                Dim Tabela As New DataTable
                ' SUM over zero matching rows returns a single row with NULL, which is why the
                ' NULL check below is needed even when Rows.Count is 1.
                Tabela = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and mesa='" & MySqlHelper.EscapeString(NumeroMesaCartao & "") & "'", 1)
                If Tabela.Rows.Count > 0 Then
                    If Not IsDBNull(Tabela.Rows(0).Item("total")) Then
                        ' Example: total 45.50 and servico 4.55 give 50.05, converted to String on
                        ' return.
                        Return CDbl(Tabela.Rows(0).Item("total") + CDbl(Tabela.Rows(0).Item("servico")))
                    Else
                        Return "0"
                    End If
                Else
                    Return "0"
                End If
            Else
                ' Non-numeric input gives "0", while an exception gives "" below, so callers can
                ' tell an empty balance from a failure.
                Return "0"
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Records one transfer line for a product from MesaOrigem to MesaDestino. The unit price and
    ''' description come from the product catalog, while quantity and line total are taken from the
    ''' caller as given and not recomputed.
    ''' </summary>
    Public Function VendasTransferenciaGrava(ByVal CodigoProduto As String, ByVal QtdTransferencia As String, ByVal NumeroPedido As String, ByVal MesaOrigem As String, ByVal MesaDestino As String, ByVal NumeroSequencia As String, ByVal TotalProduto As String) As Boolean
        Try
            If IsNumeric(CodigoProduto) = True Then
                Dim Tabela As New DataTable
                ' The product must exist, be not deleted and belong to the current store;
                ' otherwise nothing is written and False is returned.
                Tabela = RealizaConecaoMysqlDinamicaDataTable("select valor_venda,descricao from gw_produto where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and codigo='" & MySqlHelper.EscapeString(CodigoProduto & "") & "'", 1)
                If Tabela.Rows.Count > 0 Then
                    ' Quantity is stored with four decimals and money values with the standard
                    ' format. NumeroFechamentoCaixa fills numero_abertura, and NumeroSequencia
                    ' fills numero_trans, the key VendasTransferenciaImprimir uses to select the
                    ' lines of one transfer.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_trans_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa_origem,mesa_destino,cod_gerente,nome_gerente,numero_trans) values ('" & MySqlHelper.EscapeString(Idloja & "") & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(CodigoProduto & "") & "','" & MySqlHelper.EscapeString(Tabela.Rows(0).Item("descricao") & "") & "','" & MySqlHelper.EscapeString(FormataMoedaMysql(Tabela.Rows(0).Item("valor_venda")) & "") & "','" & MySqlHelper.EscapeString(FormataMoedaMysql4Casas(QtdTransferencia) & "") & "','" & MySqlHelper.EscapeString(FormataMoedaMysql(TotalProduto) & "") & "','" & MySqlHelper.EscapeString(NumeroPedido & "") & "','" & MySqlHelper.EscapeString(NumeroFechamentoCaixa & "") & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(ObterDataHoraPadraoMysql() & "") & "','" & MySqlHelper.EscapeString(DataBaseMovimentoCaixa & "") & "','" & MySqlHelper.EscapeString(PeriodoCaixa & "") & "','" & MySqlHelper.EscapeString(MesaOrigem & "") & "','" & MySqlHelper.EscapeString(MesaDestino & "") & "','" & MySqlHelper.EscapeString(CodigoGerente & "") & "','" & MySqlHelper.EscapeString(NomeGerente & "") & "','" & MySqlHelper.EscapeString(NumeroSequencia & "") & "')", 1)
                    Return True
                Else
                    MsgBox("Código do produto não encontrado!", MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            Else
                MsgBox("Código do produto não encontrado!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
        Catch ex As Exception
            ' No Return follows the log call, so an exception ends the function with the Boolean
            ' default False.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Prints a transfer slip as a report on the ECF for the lines of one order. A non-numeric
    ''' NumeroSequencia prints every transfer of the order instead of one.
    ''' </summary>
    Public Function VendasTransferenciaImprimir(ByVal NumeroPedido As String, ByVal NumeroSequencia As String) As Boolean
        Dim RelatorioAberto As Boolean = False
        Try

            If IsNumeric(NumeroPedido) = True Then
                Dim TabelaTransferencia As New DataTable
                If IsNumeric(NumeroSequencia) = True Then
                    TabelaTransferencia = RealizaConecaoMysqlDinamicaDataTable("select * from gw_trans_mesas where numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido & "") & "' and numero_trans='" & MySqlHelper.EscapeString(NumeroSequencia & "") & "' order by id asc", 1)
                Else
                    TabelaTransferencia = RealizaConecaoMysqlDinamicaDataTable("select * from gw_trans_mesas where numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido & "") & "' order by id asc", 1)
                End If
                If TabelaTransferencia.Rows.Count > 0 Then
                    ' The report is opened only after rows are found, so an order with no
                    ' transfers never opens it.
                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    ' From here on the flag tells the Finally block to close the report on any
                    ' early Return or exception.
                    RelatorioAberto = True
                    If EcfRelatorioImprime("<e>TRANSFERENCIA</e>") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    ' Origin, destination, operator, manager, timestamp and register are taken
                    ' from the first row only, since the lines of one transfer share them.
                    If EcfRelatorioImprime("ORIGEM:  <e>" & TabelaTransferencia.Rows(0).Item("mesa_origem") & "</e>") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("DESTINO: <e>" & TabelaTransferencia.Rows(0).Item("mesa_destino") & "</e>") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Op cx: " & TabelaTransferencia.Rows(0).Item("nome_operador")) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Gerente: " & TabelaTransferencia.Rows(0).Item("nome_gerente")) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Data: " & TabelaTransferencia.Rows(0).Item("datahora")) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("N.Caixa: " & TabelaTransferencia.Rows(0).Item("numero_caixa")) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Descricao                    Qtd      Total") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    Dim Total, Qtd As Double
                    Total = 0
                    Qtd = 0
                    ' Quantity and total are accumulated while printing so the closing line can
                    ' show the sums.
                    For _x As Integer = 0 To TabelaTransferencia.Rows.Count - 1
                        Total = Total + CDbl(TabelaTransferencia.Rows(_x).Item("total"))
                        Qtd = Qtd + CDbl(TabelaTransferencia.Rows(_x).Item("qtd"))
                        ' Each line is 43 columns: the description is cut to 23 characters and
                        ' padded so description plus quantity (cut to 8) fill 32, then the total
                        ' (cut to 10) is right-aligned in 11. Example: a 9-character description,
                        ' 5-character quantity and 5-character total give 18 spaces, then 6
                        ' spaces. The cuts keep both padding counts at least 1, so Space never
                        ' gets a negative argument.
                        If EcfRelatorioImprime(Mid(TabelaTransferencia.Rows(_x).Item("descricao_produto"), 1, 23) & Space(32 - (Len(Mid(TabelaTransferencia.Rows(_x).Item("descricao_produto"), 1, 23)) + Len(Mid(FormataMoedaBrasil3CasasDecimais(TabelaTransferencia.Rows(_x).Item("qtd")), 1, 8)))) & Mid(FormataMoedaBrasil3CasasDecimais(TabelaTransferencia.Rows(_x).Item("qtd")), 1, 8) & Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(TabelaTransferencia.Rows(_x).Item("total")), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(TabelaTransferencia.Rows(_x).Item("total")), 1, 10)) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                            Return False
                        End If
                    Next
                    ' The sums line uses the same column widths with no description, placing the
                    ' summed quantity and total under their columns.
                    If EcfRelatorioImprime(Space(32 - Len(Mid(FormataMoedaBrasil3CasasDecimais(Qtd), 1, 8))) & Mid(FormataMoedaBrasil3CasasDecimais(Qtd), 1, 8) & Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(Total), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(Total), 1, 10)) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Assinatura Caixa: --------------------------") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    If EcfRelatorioImprime("Assinatura Gerente: ------------------------") = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    ' Cleared before closing so that a failed close is not retried by the Finally
                    ' block.
                    RelatorioAberto = False
                    If EcfRelatorioFecha() = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    Return True
                Else
                    MsgBox("Numero do pedido inválido!", MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            Else
                MsgBox("Numero do pedido inválido!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        Finally
            ' Closes a report left open by an early Return or exception; its result is ignored
            ' here because the outcome is already decided.
            If RelatorioAberto = True Then
                EcfRelatorioFecha()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Counts the gw_fechadas_mesas rows for an order, returned as text; non-numeric input and
    ''' errors both give "".
    ''' </summary>
    Public Function VendasVerificaQtdReimpressao(ByVal NumeroPedidoMesaCartao As String) As String
        Try
            If IsNumeric(NumeroPedidoMesaCartao) = False Then
                Return ""
            End If
            Dim Tabela As New DataTable
            Tabela = RealizaConecaoMysqlDinamicaDataTable("select count(numero_pedido) as qtd from gw_fechadas_mesas where numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoMesaCartao & "") & "'", 1)
            If Tabela.Rows.Count > 0 Then
                ' The alias is "qtd" but the lookup uses "Qtd"; DataRow column lookup falls back
                ' to a case-insensitive match, so the same column is found.
                If Not IsDBNull(Tabela.Rows(0).Item("Qtd")) Then
                    Return Tabela.Rows(0).Item("Qtd")
                Else
                    Return "0"
                End If
            Else
                Return "0"
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns a comma-separated list of every card that shares a grouping number with
    ''' NumeroCartao, or NumeroCartao itself when it is not grouped.
    ''' </summary>
    Public Function VendasObterNumerosCartao(ByVal NumeroCartao As String) As String
        Dim SeparaCartao As String
        Try
            If IsNumeric(NumeroCartao) = False Then
                Return ""
            End If

            If IsNumeric(NumeroCartao) = True Then
                Dim Tabela2 As New DataTable
                SeparaCartao = ""
                Dim Tabela1 As New DataTable
                ' Only the first matching row's numero is used if the card appears under several
                ' numbers.
                Tabela1 = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(NumeroCartao & "") & "'", 1)
                If Tabela1.Rows.Count > 0 Then
                    Tabela2 = Nothing
                    ' "group by cartao" removes duplicate card entries inside the group. Example:
                    ' card 12 under numero 7, with cards 12 and 15 in group 7, produces "12,15" in
                    ' whatever order MySQL returns.
                    Tabela2 = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & MySqlHelper.EscapeString(Tabela1.Rows(0).Item("Numero") & "") & "' group by cartao", 1)
                    For _x As Integer = 0 To Tabela2.Rows.Count - 1
                        If SeparaCartao = "" Then
                            SeparaCartao = Tabela2.Rows(_x).Item("cartao")
                        Else
                            SeparaCartao = SeparaCartao & "," & Tabela2.Rows(_x).Item("cartao")
                        End If
                    Next
                ElseIf Tabela1.Rows.Count = 0 Then
                    ' An ungrouped card is returned unchanged, so callers can treat a single card
                    ' like a one-member group.
                    Return NumeroCartao
                End If
            End If

            Return SeparaCartao
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function

    Public Function VendasDesagruparCartoes() As Boolean
        Try
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    Public Function VendasDesagruparCartoesRecebimento() As Boolean
        Try
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    Public Function VendasBaixaVendaCartaoMesa() As Boolean
        Dim IdsListados As String
        Try
            IdsListados = ""
            If IdsListados <> "" Then
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set baixa=1 where " & IdsListados, 1)
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

#End Region

End Module
