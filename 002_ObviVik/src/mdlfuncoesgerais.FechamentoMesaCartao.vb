' Closes restaurant tables and consumption cards in MySQL, queues print requests for them, and
' reads their order numbers and headcounts. Each routine builds its SQL by concatenation and
' passes caller-supplied text through EscapaValorSql. Each one chooses between a grouped-card
' filter from PreparaSqlCartaoAgrupado and a plain single-table filter on gw_mov_mesas. The
' grouped filter is used whenever that helper returns non-empty text, so linked cards are closed,
' counted or looked up together. The module-level FechaContaSemServico flag decides how service is
' zeroed or flagged when closing, printing and editing. Failures are logged through GravaErroGeral
' and become a False or empty return instead of propagating.
Imports DevExpress.XtraReports.UI
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports System.Math
Imports MySql.Data.MySqlClient
Imports NFe.Classes
Imports NFe.Servicos
Imports ACBrNFeLib
Imports ACBrNFeLib.Classes
Imports ACBrNFeLib.Enumerados
Imports System.Xml.XPath
Imports ACBrNFeLib.Configuracoes
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Maps Nothing to an empty string, so the concatenated SQL still gets a quoted empty literal
    ''' instead of failing. Any other value is escaped by MySqlHelper, so quotes inside it cannot
    ''' end the SQL literal early.
    ''' </summary>
    Private Function EscapaValorSql(ByVal Valor As String) As String
        If Valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(Valor)
    End Function

    ''' <summary>
    ''' Writes one gw_fechadas_mesas row for each table found among the finished, unsettled items of
    ''' the table or card group. It returns True whenever no exception occurs, even if nothing
    ''' matched and no row was inserted.
    ''' </summary>
    Public Function VendasGravaMesaCartaoFechado(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        Try
            Dim dt As DataTable
            Dim dts As DataTable
            dts = New DataTable
            dt = New DataTable
            Dim Desconto As String = "0"
            Dim Acrescimo As String = "0"
            Dim Servico As String = "0"
            Dim Subtotal As String = "0"
            Dim Total As String = "0"
            Dim Sql As String = ""
            ' The " and finalizado=1" suffix makes the grouped filter match the same finished
            ' items that the fallback filter below selects explicitly.
            Sql = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If Sql <> "" Then
                ' Grouping by mesa gives one summed row per card in a linked group, so a group of
                ' three cards produces three closing rows.
                dt = RealizaConecaoMysqlDinamicaDataTable("select mesa,numero_pedido,sum(qtd) as qtd,sum(total) as total,sum(servico) as servico,sum(desconto) as desconto,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo from gw_mov_mesas where " & Sql & " group by mesa", 1)
            Else
                dt = RealizaConecaoMysqlDinamicaDataTable("select mesa,numero_pedido,sum(qtd) as qtd,sum(total) as total,sum(servico) as servico,sum(desconto) as desconto,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=0 and mesa='" & EscapaValorSql(NumeroMesaCartao) & "' and idloja='" & Idloja & "' group by mesa", 1)
            End If
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' A NULL sum is stored as "0", so FormataMoedaMysql always receives a numeric
                    ' string.
                    If IsDBNull(dt.Rows(i)("subtotal")) = False Then
                        Subtotal = dt.Rows(i)("subtotal")
                    Else
                        Subtotal = "0"
                    End If
                    If IsDBNull(dt.Rows(i)("desconto")) = False Then
                        Desconto = dt.Rows(i)("desconto")
                    Else
                        Desconto = "0"
                    End If
                    If IsDBNull(dt.Rows(i)("acrescimo")) = False Then
                        Acrescimo = dt.Rows(i)("acrescimo")
                    Else
                        Acrescimo = "0"
                    End If
                    If IsDBNull(dt.Rows(i)("total")) = False Then
                        Total = dt.Rows(i)("total")
                    Else
                        Total = "0"
                    End If
                    If IsDBNull(dt.Rows(i)("servico")) = False Then
                        Servico = dt.Rows(i)("servico")
                    Else
                        Servico = "0"
                    End If
                    ' Closing without service overrides the summed service, so the stored servico
                    ' becomes 0, while liquido is still taken unchanged from the summed total.
                    If FechaContaSemServico = True Then
                        Servico = "0"
                    End If
                    ' total_produto takes the subtotal sum and liquido the total sum. cooecf and
                    ' status_ecf are stored as "0" and modo as empty. Operator, abertura number,
                    ' base date and period come from the module's open cash-session fields.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_fechadas_mesas (idloja,numero_caixa,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,cooecf,status_ecf,qtd_pessoas,modo,total_produto,servico,desconto,liquido) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaValorSql(Convert.ToString(dt.Rows(i)("numero_pedido"))) & "','" & EscapaValorSql(MdlFuncoesGerais.NumeroFechamentoCaixa) & "','" & EscapaValorSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "','" & EscapaValorSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaValorSql(MdlFuncoesGerais.DataBaseMovimentoCaixa) & "','" & EscapaValorSql(MdlFuncoesGerais.PeriodoCaixa) & "','" & EscapaValorSql(Convert.ToString(dt.Rows(i)("mesa"))) & "','" & "0" & "','" & "0" & "','" & EscapaValorSql(NumeroPessoas) & "','" & "" & "','" & FormataMoedaMysql(Subtotal) & "','" & FormataMoedaMysql(Servico) & "','" & FormataMoedaMysql(Desconto) & "','" & FormataMoedaMysql(Total) & "')", 1)
                Next
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns a card's headcount as text. A card in gw_cartaoagrupado gets the number of distinct
    ''' cards sharing its group number, so cards 10, 11 and 12 in one group give "3". An ungrouped
    ''' card gets "1", and non-numeric input or an error gets "".
    ''' </summary>
    Public Function VendasQtdPessoasCartao(ByVal NumeroCartao As String) As String
        Try
            If IsNumeric(NumeroCartao) = True Then
                Dim SqlGrupo As String = ""
                Dim dt As DataTable
                Dim dts As DataTable
                dts = New DataTable
                dt = New DataTable
                dt = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & EscapaValorSql(NumeroCartao) & "'", 1)
                If dt.Rows.Count > 0 Then
                    dts = Nothing
                    ' Grouping by cartao counts each card once, even if it appears in several rows
                    ' of the group. The integer row count is converted to the String return value.
                    dts = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & EscapaValorSql(Convert.ToString(dt.Rows(0)("Numero"))) & "' group by cartao", 1)
                    Return dts.Rows.Count
                Else
                    Return "1"
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Queues a print request by inserting a row into gw_impressor and then signals it through
    ''' GravaSolicitacaoIniLocal. If the insert throws, the error is logged and the local signal is
    ''' not written.
    ''' </summary>
    Public Sub VendasImpressoraContingencia(ByVal NumeroCaixaImpressor As String, ByVal IdlojaImpressor As String, ByVal SetorImpressao As String, ByVal ModuloSolicitado As String, ByVal CupomReferencia As String, ByVal Solicitacao As String, ByVal NumeroPedidoMesaFechamento As String)
        Try
            Dim Servico As String = "0"
            ' The servico column is "1" only for a CONTA request made while closing without
            ' service; every other request type stores "0".
            If Solicitacao = "CONTA" Then
                If FechaContaSemServico = True Then
                    Servico = "1"
                Else
                    Servico = "0"
                End If
            End If
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido) values ('" & _
                                                 EscapaValorSql(NumeroCaixaImpressor) & "','" & _
                                                 EscapaValorSql(IdlojaImpressor) & "','" & _
                                                 EscapaValorSql(SetorImpressao) & "','" & _
                                                 EscapaValorSql(ModuloSolicitado) & "','" & _
                                                 EscapaValorSql(CupomReferencia) & "','" & _
                                                 ObterDataHoraPadraoMysql() & "','" & _
                                                 EscapaValorSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "','" & _
                                                 EscapaValorSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & _
                                                 EscapaValorSql(Solicitacao) & "','" & _
                                                 Servico & "','" & _
                                                 EscapaValorSql(NumeroPedidoMesaFechamento) & "')", 1)

            GravaSolicitacaoIniLocal("IMPRESSÃO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the numero_pedido of the first matching gw_mov_mesas row. It returns "" for
    ''' non-numeric input, when nothing matches, or on error.
    ''' </summary>
    Public Function VendasObterNumeroPedidoMesaCartao(ByVal NumeroMesaCartao As String, Optional ByVal MesaCartaoEspecifico As Boolean = False) As String
        Try
            Dim NumeroCartao As String = ""
            Dim dt As DataTable
            dt = New DataTable
            If IsNumeric(NumeroMesaCartao) = True Then
                Dim SqlGrupoCartao As String = ""
                SqlGrupoCartao = PreparaSqlCartaoAgrupado(NumeroMesaCartao, "")
                ' MesaCartaoEspecifico discards the group filter, so only the given table or card
                ' is searched even when it belongs to a group.
                If MesaCartaoEspecifico = True Then
                    SqlGrupoCartao = ""
                End If
                If SqlGrupoCartao <> "" Then
                    dt = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where " & SqlGrupoCartao, 1)
                Else
                    ' Unlike the closing routines, this filter does not test finalizado, so items
                    ' not yet finished also match.
                    dt = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and mesa='" & EscapaValorSql(NumeroMesaCartao) & "'", 1)
                End If
                If dt.Rows.Count > 0 Then
                    ' The query has no ORDER BY, so when several rows match, the database decides
                    ' which order number comes first.
                    Return dt.Rows(0)("numero_pedido")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Marks the finished, unsettled items of the table or card group as fechada and records the
    ''' headcount and the no-service flag. It returns False only when an exception is logged.
    ''' </summary>
    Public Function VendasEditaMesaCartaoFechado(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        Try
            Dim Sql As String = ""
            Sql = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and finalizado=1")
            If Sql <> "" Then
                ' For a card group every matching item row gets qtd_pessoas 1 and NumeroPessoas is
                ' not used. In both branches sem_servico stores 1 when closing without service and
                ' 0 otherwise.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=1,qtd_pessoas='" & "1" & "',sem_servico='" & IIf(FechaContaSemServico = True, "1", "0") & "' where " & Sql, 1)
            Else
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=1,qtd_pessoas='" & EscapaValorSql(NumeroPessoas) & "',sem_servico='" & IIf(FechaContaSemServico = True, "1", "0") & "' where mesa='" & EscapaValorSql(NumeroMesaCartao) & "' and baixa=0 and finalizado=1 and excluido=0 and idloja='" & Idloja & "'", 1)
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

End Module
