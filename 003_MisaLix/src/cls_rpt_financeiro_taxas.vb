''' <summary>
''' Builds a fee report for the finance module from credit-sector account rows.
''' RelatoriosDisponiveis lists the built-in report layouts plus the favorites saved for the store.
''' GerarRelatorio validates the filter, builds a MySQL query for the checked stores and date range,
''' and copies each returned row into a table with fixed columns. Both methods read only the public
''' Filtro object, so the caller must fill it before calling either one. Any error is rethrown as a
''' new Exception that carries only the original message, so the original type and stack trace do
''' not reach the caller.
''' </summary>
Public Class cls_rpt_financeiro_taxas
    ''' <summary>
    ''' Filter state set by the caller. RelatoriosDisponiveis reads IdLojaCadastro from it.
    ''' GerarRelatorio reads the dates, DataBaseConta, the EmpresasSelecionadas grid and the
    ''' optional Utilitarios progress helper.
    ''' </summary>
    Public Filtro As New cls_rpt_financeiro_contas_filtro
    ''' <summary>
    ''' Helper shared by the instance; RelatoriosDisponiveis uses it to load favorites after copying
    ''' the store id onto it.
    ''' </summary>
    Dim utilitario As New cls_utilitarios

    ''' <summary>
    ''' Returns a table with the columns Descrição and Status. Its rows are the four built-in
    ''' layouts marked "Padrão", followed by one row marked "Manual" for each favorite, in the order
    ''' the favorites table gives them.
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Try

            Dim dt As New DataTable
            Dim dt_favoritos As New DataTable
            Dim icont As Integer
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Status", GetType(String))


            dt.Rows.Add("Taxa Agrupado pela Espécie Recebimento", "Padrão")
            dt.Rows.Add("Taxa Agrupado pela Forma e Espécie", "Padrão")
            dt.Rows.Add("Taxa Agrupado pelo Centro de Custo", "Padrão")
            dt.Rows.Add("Listagem de taxas", "Padrão")

            'carrega os favoritos
            utilitario.IdlojaCadastro = Filtro.IdLojaCadastro
            ' The store id has to be copied onto utilitario before this call, because the
            ' favorites are looked up for that store under the taxes-report sector.
            dt_favoritos = utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_TAXAS)
            'adiciona os favoritos
            For icont = 0 To dt_favoritos.Rows.Count - 1
                ' Only the titulo column is read. A favorite whose title matches a built-in layout
                ' still gets its own row, so titles can repeat in the result.
                dt.Rows.Add(dt_favoritos.Rows(icont).Item("titulo"), "Manual")
            Next

            ' When there are no favorites, the result holds just the four built-in rows.
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the report in four steps: it validates the filter, picks the date column, assembles
    ''' one WHERE clause from every checked store, and maps each queried row onto the fourteen
    ''' result columns. Rows come back sorted ascending by the chosen date column.
    ''' </summary>
    Public Function GerarRelatorio() As DataTable
        Try
            Dim empresa_selecionada As Integer
            Dim icont As Integer
            Dim coluna_filtro, sql, sql_order As String
            Dim forma_pag, tipo_pag, data_base_filtro As String
            Dim tabela As DataTable
            Dim tabela_resultado As DataTable

            'validações tela
            If Filtro.DataInicial > Filtro.DataFinal Then
                ' Equal start and end dates pass this check, since only a start date later than
                ' the end date is rejected.
                Throw New Exception("Data inicial superior a data final,operação cancelada!")
            End If
            'verifica pelo menos uma loja selecionada
            empresa_selecionada = 0
            ' The Check cell is compared as text to "1", and the scan stops at the first match. A
            ' grid with no rows never enters the loop and falls through to the error below.
            For icont = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                If Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Check").ToString = "1" Then
                    empresa_selecionada = 1
                    Exit For
                End If
            Next
            ' This check also guarantees that the query loop below adds at least one store, so the
            ' WHERE clause is never left empty.
            If empresa_selecionada <= 0 Then
                Throw New Exception("Necessário selecionar pelo menos 1 empresa,operação cancelada!")
            End If
            'limpa dados
            sql = ""
            ' These start empty because the query loop uses data_base_filtro = "" to recognise the
            ' first checked store.
            data_base_filtro = ""
            sql_order = ""
            tabela = New DataTable
            tabela_resultado = New DataTable
            'cria colunas da tabela
            tabela_resultado.Columns.Add("Nº Ctrl", GetType(Double))
            ' The order of these columns has to match the positional arguments passed to Rows.Add
            ' in the loop below.
            tabela_resultado.Columns.Add("Forma Recebimento", GetType(String))
            tabela_resultado.Columns.Add("Espécie Recebimento", GetType(String))
            tabela_resultado.Columns.Add("Dt.Emissão", GetType(Date))
            tabela_resultado.Columns.Add("Dt.Vencimento", GetType(Date))
            tabela_resultado.Columns.Add("Plano1", GetType(String))
            tabela_resultado.Columns.Add("Plano2", GetType(String))
            tabela_resultado.Columns.Add("Plano3", GetType(String))
            tabela_resultado.Columns.Add("Plano4", GetType(String))
            tabela_resultado.Columns.Add("Valor Bruto", GetType(Double))
            tabela_resultado.Columns.Add("Desconto", GetType(Double))
            tabela_resultado.Columns.Add("Acréscimo", GetType(Double))
            tabela_resultado.Columns.Add("Liquido", GetType(Double))
            tabela_resultado.Columns.Add("Taxa", GetType(Double))

            'verifica a coluna data para filtro
            coluna_filtro = ""
            forma_pag = ""
            tipo_pag = ""
            ' Any DataBaseConta value other than EMISSAO filters and sorts by the due date.
            If Filtro.DataBaseConta = DataBaseConta.EMISSAO Then
                coluna_filtro = "data_emissao"
            Else
                coluna_filtro = "data_vencimento"
            End If
            'monta sql 
            sql = "select * from gw_financeiro_contas where "
            ' Each checked store adds five groups of conditions, one for each especie_conta value
            ' (CREDITO, DEBITO, TICKET, BOLETO, CARTAO). Every group repeats excluido=0, the store
            ' id, the inclusive date bounds and setor_financeiro CREDITO. For example, two checked
            ' stores give ten groups joined by OR.
            For icont = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                If Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Check").ToString = "1" Then
                    'apenas a primeira loja concatena ,as demais concatena or
                    If data_base_filtro = "" Then
                        ' The first checked store begins the clause with no leading operator.
                        data_base_filtro = " excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                  FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "CREDITO" & "' or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "DEBITO" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "TICKET" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "BOLETO" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "CARTAO" & "')"

                    Else
                        ' Each later store is appended after " or", so one row only has to satisfy
                        ' one store's groups to match.
                        data_base_filtro = data_base_filtro & " or (excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                  FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "CREDITO" & "' or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "DEBITO" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "TICKET" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "BOLETO" & "') or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(icont, "Código").ToString & "' and " & coluna_filtro & ">='" & FormataDataMysql(Filtro.DataInicial) & "' and " & coluna_filtro & "<='" &
                                                     FormataDataMysql(Filtro.DataFinal) & "' and setor_financeiro='" & "CREDITO" & "' and especie_conta='" & "CARTAO" & "'))"
                    End If
                End If
            Next
            ' The final statement is the base select, then the accumulated store filter, then this
            ' ordering clause, concatenated in that order.
            sql_order = " order by " + coluna_filtro + " asc"
            'pronto para consultar
            tabela = RealizaConecaoMysqlDataTable(sql + data_base_filtro + sql_order)
            'coloca os dados na datatableresultado
            For icont = 0 To tabela.Rows.Count - 1
                ' Progress is reported only when a helper is set. The count is 1-based, so the
                ' third of 50 rows reports 3 of 50.
                If Not IsNothing(Filtro.Utilitarios) Then
                    Filtro.Utilitarios.BarraProgressoEditaValor(tabela.Rows.Count, icont + 1, "Carregando taxas aguarde...")
                End If

                'verifica como mostrar o tipo de pagamento
                If tabela.Rows(icont).Item("forma_pagamento") = "" Then
                    ' When forma_pagamento is empty, the two payment columns are filled from
                    ' nome_fantasia and sobrenome_razao instead.
                    forma_pag = tabela.Rows(icont).Item("nome_fantasia")
                    tipo_pag = tabela.Rows(icont).Item("sobrenome_razao")
                Else
                    ' The values are then added by position: id goes to Nº Ctrl, followed by the
                    ' two dates, the four plan fields and the money fields.
                    forma_pag = tabela.Rows(icont).Item("forma_pagamento")
                    tipo_pag = tabela.Rows(icont).Item("tipo_pagamento")
                End If
                'adiciona registro
                tabela_resultado.Rows.Add(tabela.Rows(icont).Item("id"),
                                          forma_pag,
                                          tipo_pag,
                                          tabela.Rows(icont).Item("data_emissao"),
                                          tabela.Rows(icont).Item("data_vencimento"),
                                          tabela.Rows(icont).Item("plano1"),
                                          tabela.Rows(icont).Item("plano2"),
                                          tabela.Rows(icont).Item("plano3"),
                                          tabela.Rows(icont).Item("plano4"),
                                          tabela.Rows(icont).Item("valor_bruto"),
                                          tabela.Rows(icont).Item("desconto"),
                                          tabela.Rows(icont).Item("acrescimo"),
                                          tabela.Rows(icont).Item("liquido"),
                                          tabela.Rows(icont).Item("desconto"))
            Next
            ' When the query returns no rows, the result is an empty table that still has all its
            ' columns.
            Return tabela_resultado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
