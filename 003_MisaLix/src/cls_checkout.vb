''' <summary>
''' Builds and runs checkout ticket reports against MySQL for one or more stores. The caller sets
''' the report name, the pipe-separated store ids and the date and time bounds through the
''' properties, then calls GeraRelatorioSelecionado. That method validates them, picks columns,
''' filters and ordering from the report name, and returns the resulting DataTable. The occurrence
''' report goes to a separate builder that filters by day only. CarregaRelatoriosDisponiveis lists
''' the names the selector recognizes, so both lists must match exactly. Every store id passes
''' through EscapaTextoMysql before being placed in the SQL text.
''' </summary>
Public Class cls_checkout
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' Store ids separated by '|', such as "5|7"; each one becomes its own filter group in the
    ''' generated WHERE clause. Nothing or an empty string is rejected by both report builders.
    ''' </summary>
    Private _idLojaSelecao As String
    Private _dataInicial As Date
    Private _dataFinal As Date
    Private _relatorioSelecionado As String
    ''' <summary>
    ''' Times of day appended to DataInicial and DataFinal in the ticket reports, giving a range
    ''' bounded to the second; the occurrence report does not read them.
    ''' </summary>
    Private _horaInicial As TimeSpan
    Private _horaFinal As TimeSpan

    Public Property HoraFinal() As TimeSpan
        Get
            Return _horaFinal
        End Get
        Set(ByVal value As TimeSpan)
            _horaFinal = value
        End Set
    End Property
    Public Property HoraInicial() As TimeSpan
        Get
            Return _horaInicial
        End Get
        Set(ByVal value As TimeSpan)
            _horaInicial = value
        End Set
    End Property

    Public Property RelatorioSelecionado() As String
        Get
            Return _relatorioSelecionado
        End Get
        Set(ByVal value As String)
            _relatorioSelecionado = value
        End Set
    End Property

    Public Property DataFinal() As Date
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As Date)
            _dataFinal = value
        End Set
    End Property

    Public Property DataInicial() As Date
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As Date)
            _dataInicial = value
        End Set
    End Property

    Public Property IdLojaSelecao() As String
        Get
            Return _idLojaSelecao
        End Get
        Set(ByVal value As String)
            _idLojaSelecao = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted MySQL literal; for
    ''' example O'B\x becomes O''B\\x. Nothing yields an empty string, so concatenation never
    ''' receives a null.
    ''' </summary>
    Private Shared Function EscapaTextoMysql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Function GeraRelatorioOcorrencia() As DataTable
        Try

            Dim vSql As String = "select * from gw_checkout_ocorrencia_acumulado where "
            Dim vSqlCondicoes As String = ""
            Dim vSqlOrder As String = " order by data_validacao desc"

            ' Comparing with "" in VB is also true for Nothing, so an unset property raises the
            ' same message.
            If _relatorioSelecionado = "" Then
                Throw New Exception("Nenhum relatório selecionado!")
            End If

            If _idLojaSelecao = "" Then
                Throw New Exception("Nenhuma empresa selecionada!")
            End If

            Dim vLojas() As String = Split(Me.IdLojaSelecao, "|")

            If vLojas.Length = 0 Then
                Throw New Exception("Nenhuma empresa selecionada!")
            End If

            ' The first store's condition is written bare and each later one is wrapped in
            ' parentheses after OR. Because AND binds tighter than OR, stores 5 and 7 give
            ' idloja='5' and <dates> or (idloja='7' and <dates>), and each group carries its own
            ' data_base range.
            For i = 0 To vLojas.Length - 1
                If vSqlCondicoes = "" Then
                    vSqlCondicoes = "idloja='" & EscapaTextoMysql(vLojas(i)) & "' and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(DataFinal) & "'"
                Else
                    vSqlCondicoes = vSqlCondicoes & " or (idloja='" & EscapaTextoMysql(vLojas(i)) & "' and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(DataFinal) & "')"
                End If

            Next

            Return RealizaConecaoMysqlDataTable(vSql & vSqlCondicoes & vSqlOrder)
        Catch ex As Exception
            ' Only the message survives this rethrow, so callers see the text but not the original
            ' exception type.
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function GeraRelatorioSelecionado() As DataTable
        Try
            Dim vSql As String = ""
            Dim vSqlCondicoes As String = ""
            Dim vSqlOrder As String = " order by autenticado_datahora desc"

            Dim vLojas() As String
            ' These defaults describe the plain ticket reports: excluido=0 and autenticado=1. The
            ' deleted and not-validated cases override them, and vCampoData chooses whether the
            ' time window applies to the sale time or the authentication time.
            Dim vExcluido As String = "0"
            Dim vExcluidoOpr As String = "1"
            Dim vCampoData As String = "datahora_venda"
            If _relatorioSelecionado = "" Then
                Throw New Exception("Nenhum relatório selecionado!")
            End If

            If _idLojaSelecao = "" Then
                Throw New Exception("Nenhuma empresa selecionada!")
            End If

            vLojas = Split(Me.IdLojaSelecao, "|")

            If vLojas.Length = 0 Then
                Throw New Exception("Nenhuma empresa selecionada!")
            End If

            Select Case _relatorioSelecionado
                ' Deleted tickets use excluido=1 and autenticado=0 and are filtered by sale time;
                ' this variant adds the manager, deletion time and reason columns.
                Case "Listagem de Tickets Excluídos Detalhado"
                    vSql = "select codigo_produto,descricao,qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia,nome_gerente,datahora_exclusao,motivo_exclusao" &
                           " from gw_checkout_cupom_acumulado where "


                    vExcluidoOpr = "0"
                    vExcluido = "1"
                    vCampoData = "datahora_venda"
                Case "Listagem de Tickets Excluídos Agrupado"
                    vSql = "select codigo_produto,descricao,sum(qtd) as qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "
                    ' Grouped variants replace the ORDER BY text with a GROUP BY plus ordering, so
                    ' the summed qtd gives one row per product code, largest first.
                    vSqlOrder = " group by codigo_produto order by qtd desc"


                    vExcluidoOpr = "0"
                    vExcluido = "1"
                    vCampoData = "datahora_venda"
                ' Not-validated tickets are neither deleted nor authenticated, and are still
                ' windowed on the sale time.
                Case "Listagem de Tickets Não Validados Detalhado"

                    vSql = "select codigo_produto,descricao,qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "

                    vExcluido = "0"
                    vExcluidoOpr = "0"
                    vCampoData = "datahora_venda"
                Case "Listagem de Tickets Não Validados Agrupado"
                    vSql = "select codigo_produto,descricao,sum(qtd) as qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "
                    vSqlOrder = " group by codigo_produto order by qtd desc"

                    vExcluido = "0"
                    vExcluidoOpr = "0"
                    vCampoData = "datahora_venda"
                ' Authenticated ticket reports keep the defaults excluido=0 and autenticado=1 and
                ' window on autenticado_datahora; the terminal-and-stock detail uses exactly the
                ' same query as the plain detail.
                Case "Listagem de Ticket Detalhado", "Listagem de Ticket Por Terminal e Estoque Detalhado"
                    vSql = "select codigo_produto,descricao,qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "

                    vCampoData = "autenticado_datahora"

                Case "Listagem de Ticket Agrupado"
                    vSql = "select codigo_produto,descricao,sum(qtd) as qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "
                    vSqlOrder = " group by codigo_produto order by qtd desc"

                    vCampoData = "autenticado_datahora"

                Case "Listagem de Ticket Por Terminal e Estoque Agrupado"

                    vSql = "select codigo_produto,descricao,sum(qtd) as qtd,und,pacote_completo,nome_operador,codigo_barras,numero_caixa,datahora_venda,autenticado_datahora,autenticado_numero_terminal,autenticado_estoque," &
                           "fantasia" &
                           " from gw_checkout_cupom_acumulado where "
                    ' Grouping also by autenticado_estoque yields one row per product and stock
                    ' pair.
                    vSqlOrder = " group by codigo_produto,autenticado_estoque order by qtd desc"


                    vCampoData = "autenticado_datahora"

                Case "Listagem de Ocorrência"

                    ' Returns before the filter loop, so the hour bounds and the flags set above
                    ' play no part in this report.
                    Return GeraRelatorioOcorrencia()

                Case Else
                    ' Any name that does not match exactly, including differences in case or
                    ' accents, lands here.
                    Throw New Exception("Relatório não homologado!")
            End Select


            ' Same OR-of-groups shape as in GeraRelatorioOcorrencia, but each bound includes the
            ' time. DataInicial with HoraInicial 08:00:00 gives the formatted date, a space and
            ' 08:00:00, compared with >=; the final date and hour are compared with <=.
            For i = 0 To vLojas.Length - 1
                If vSqlCondicoes = "" Then
                    vSqlCondicoes = "excluido=" & vExcluido & " and idloja='" & EscapaTextoMysql(vLojas(i)) & "' and " & vCampoData & ">='" & FormataDataMysql(_dataInicial) & " " & _horaInicial.ToString & "' and " & vCampoData & "<='" & FormataDataMysql(DataFinal) & " " & _horaFinal.ToString & "' and autenticado=" & vExcluidoOpr
                Else
                    vSqlCondicoes = vSqlCondicoes & " or (excluido=" & vExcluido & " and idloja='" & EscapaTextoMysql(vLojas(i)) & "' and " & vCampoData & ">='" & FormataDataMysql(_dataInicial) & " " & _horaInicial.ToString & "' and " & vCampoData & "<='" & FormataDataMysql(DataFinal) & " " & _horaFinal.ToString & "' and autenticado='" & vExcluidoOpr & "')"
                End If

            Next

            ' The ORDER BY or GROUP BY suffix chosen above comes after the whole WHERE text, so it
            ' applies to all stores together.
            Return RealizaConecaoMysqlDataTable(vSql & vSqlCondicoes & vSqlOrder)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a one-column table of report names in display order. Each string must equal a Case
    ''' label in GeraRelatorioSelecionado, or that selection is rejected as not approved.
    ''' </summary>
    Public Function CarregaRelatoriosDisponiveis() As DataTable
        Try
            Dim vDt As New DataTable

            vDt.Columns.Add("Relatório", GetType(String))
            vDt.Rows.Add("Listagem de Ticket Detalhado")
            vDt.Rows.Add("Listagem de Ticket Agrupado")
            vDt.Rows.Add("Listagem de Ticket Por Terminal e Estoque Detalhado")
            vDt.Rows.Add("Listagem de Ticket Por Terminal e Estoque Agrupado")
            vDt.Rows.Add("Listagem de Ocorrência")
            vDt.Rows.Add("Listagem de Tickets Excluídos Detalhado")
            vDt.Rows.Add("Listagem de Tickets Excluídos Agrupado")
            vDt.Rows.Add("Listagem de Tickets Não Validados Detalhado")
            vDt.Rows.Add("Listagem de Tickets Não Validados Agrupado")

            Return vDt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
