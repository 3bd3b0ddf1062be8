' Builds the DataTables that the quotation reports, summary screens and e-mail lists read, each
' from MySQL queries on gw_compras_cotacao_fornecedores, gw_compras_separacao or gw_favorito run
' through RealizaConecaoMysqlDataTable. Most queries are filtered by instance fields that must be
' set before the call: _idLojaCadastro and _numeroCotacao, _idLojaSeparacao for the separation
' summaries, and _codigoProduto or _codigoFornecedor where one product or supplier is wanted. The
' supplier summary turns each supplier into its own group of columns named through
' ColunaFornecedor, fills them from two aggregation passes and records the lowest supplier total.
' Every method except ColunaFornecedor catches any exception and throws a new plain Exception
' carrying only the original message.
Partial Public Class cls_compras_cotacao

#Region "propriedades internas"
#End Region

#Region "Funcoes"

    ''' <summary>
    ''' The name of a supplier's report columns after their prefix: the first 20 characters of its
    ''' fantasia and its codigo_fornecedor, so suppliers sharing those 20 characters keep their own
    ''' columns. The summary below and rpt_compras_cotacao name the same columns with it.
    ''' </summary>
    Public Shared Function ColunaFornecedor(linha As DataRow) As String
        ' Mid keeps the whole fantasia when it is shorter than 20 characters, so fantasia "BOA
        ' VISTA" with code 12 gives "BOA VISTA12", while a 25-character fantasia loses its last
        ' five characters before the code is appended.
        Return Mid(linha("fantasia"), 1, 20) & linha("codigo_fornecedor")
    End Function

    ''' <summary>
    ''' carrega o total que o fornecedor vendeu agrupada. este e utilizado para montar o relatiorio de resumo
    ''' </summary>
    Public Function CarregaTotalFornecedorAgrupadoRelatorioResumo(somenteVencedoresCotacao As Boolean) As DataTable
        Try
            Dim dt, dtRetorno As DataTable
            Dim inserido As Boolean
            Dim cont As Integer
            ' Zero means no best total has been found yet, and the final pass relies on that.
            Dim melhor As Double = 0.0
            Dim auxSql As String = ""

            dt = New DataTable
            dtRetorno = New DataTable

            ' The same filter is appended to all four queries below, so when it is on, both the
            ' columns and the amounts cover only rows with codigo_fornecedor_vencedor above zero.
            If somenteVencedoresCotacao = True Then
                auxSql = " and codigo_fornecedor_vencedor> 0 "
            End If

            dtRetorno.Columns.Add("codigo_fornecedor", GetType(Double))
            dtRetorno.Columns.Add("fantasia", GetType(String))
            dtRetorno.Columns.Add("razao", GetType(String))
            dtRetorno.Columns.Add("total", GetType(Double))
            dtRetorno.Columns.Add("melhor", GetType(Double))

            ' Returns one row per supplier code, and the supplier column groups are added in
            ' fantasia order; Columns.Add raises DuplicateNameException on a repeated name, so
            ' each supplier's ColunaFornecedor result must be distinct.
            dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'" & auxSql & " group by codigo_fornecedor order by fantasia asc")

            ' Each supplier gets four Double columns, which hold DBNull until one of the passes
            ' below writes them.
            For I As Integer = 0 To dt.Rows.Count - 1
                ' Column names are the prefix plus ColunaFornecedor.
                dtRetorno.Columns.Add("SubTotal" & ColunaFornecedor(dt.Rows(I)), GetType(Double))
                dtRetorno.Columns.Add("Acrescimo" & ColunaFornecedor(dt.Rows(I)), GetType(Double))
                dtRetorno.Columns.Add("Desconto" & ColunaFornecedor(dt.Rows(I)), GetType(Double))
                dtRetorno.Columns.Add("Total" & ColunaFornecedor(dt.Rows(I)), GetType(Double))
            Next

            ' First pass: rows with qtd_divisao above zero, priced by qtd_divisao; total is
            ' computed in SQL as subtotal plus acrescimo minus desconto, so a non-null total means
            ' none of those sums is null and the CDbl calls below do not meet DBNull.
            dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia,razao,sum(qtd_divisao * unitario) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(qtd_divisao * unitario) + sum(acrescimo) - sum(desconto) as total from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and qtd_divisao>0" & auxSql & " group by codigo_fornecedor order by total asc")

            For I As Integer = 0 To dt.Rows.Count - 1
                If IsDBNull(dt.Rows(I)("total")) = False Then
                    ' Writes into row 0 when one exists; on an empty table it adds row 0 and loops
                    ' once more to write into it, so every supplier's amounts end up in that
                    ' single row.
                    Do While True
                        inserido = False
                        ' With no rows yet, cont is -1, the For body does not run and inserido
                        ' stays False, which leads to the row being added below.
                        cont = dtRetorno.Rows.Count - 1
                        For x As Integer = 0 To cont

                            ' Each column is assigned when still DBNull and added to otherwise, so
                            ' a supplier present in both passes gets the two amounts summed.
                            If IsDBNull(dtRetorno.Rows(x)("Total" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(x)("Total" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("total"))
                            Else
                                dtRetorno.Rows(x)("Total" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("total"))
                            End If

                            If IsDBNull(dtRetorno.Rows(x)("Acrescimo" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(x)("Acrescimo" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("acrescimo"))
                            Else
                                dtRetorno.Rows(x)("Acrescimo" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("acrescimo"))
                            End If

                            If IsDBNull(dtRetorno.Rows(x)("Desconto" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(x)("Desconto" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("desconto"))
                            Else
                                dtRetorno.Rows(x)("Desconto" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("desconto"))
                            End If

                            If IsDBNull(dtRetorno.Rows(x)("SubTotal" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(x)("SubTotal" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("subtotal"))
                            Else
                                dtRetorno.Rows(x)("SubTotal" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("subtotal"))
                            End If

                            inserido = True
                            Exit For

                        Next

                        If inserido Then
                            Exit Do
                        End If

                        ' The new row sets only codigo_fornecedor, fantasia and razao, all taken
                        ' from the supplier with the lowest first-pass total; that supplier's own
                        ' columns stay DBNull until the next iteration.
                        dtRetorno.Rows.Add(dt.Rows(I)("codigo_fornecedor"), dt.Rows(I)("fantasia"), dt.Rows(I)("razao"))
                    Loop
                End If
            Next

            ' Second pass: rows with qtd_divisao equal to zero, priced by qtd instead, so rows
            ' with a null or negative qtd_divisao fall in neither pass; for example, a supplier
            ' with 100 from the first pass and 40 here ends with a Total column of 140.
            dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia,razao,sum(qtd * unitario) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(qtd * unitario) + sum(acrescimo) - sum(desconto) as total from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and qtd_divisao=0" & auxSql & " group by codigo_fornecedor order by total asc")

            For I As Integer = 0 To dt.Rows.Count - 1
                If IsDBNull(dt.Rows(I)("total")) = False Then
                    ' Same row-0 accumulation as the first pass; when the first pass found
                    ' nothing, the first supplier here supplies the fixed columns of row 0.
                    Do While True
                        inserido = False
                        cont = dtRetorno.Rows.Count - 1
                        For X As Integer = 0 To cont

                            If IsDBNull(dtRetorno.Rows(X)("Total" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(X)("Total" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("total"))
                            Else
                                dtRetorno.Rows(X)("Total" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("total"))
                            End If

                            If IsDBNull(dtRetorno.Rows(X)("Acrescimo" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(X)("Acrescimo" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("acrescimo"))
                            Else
                                dtRetorno.Rows(X)("Acrescimo" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("acrescimo"))
                            End If

                            If IsDBNull(dtRetorno.Rows(X)("Desconto" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(X)("Desconto" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("desconto"))
                            Else
                                dtRetorno.Rows(X)("Desconto" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("desconto"))
                            End If

                            If IsDBNull(dtRetorno.Rows(X)("SubTotal" & ColunaFornecedor(dt.Rows(I)))) = False Then
                                dtRetorno.Rows(X)("SubTotal" & ColunaFornecedor(dt.Rows(I))) += CDbl(dt.Rows(I)("subtotal"))
                            Else
                                dtRetorno.Rows(X)("SubTotal" & ColunaFornecedor(dt.Rows(I))) = CDbl(dt.Rows(I)("subtotal"))
                            End If

                            inserido = True

                            Exit For

                        Next

                        If inserido Then
                            Exit Do
                        End If

                        dtRetorno.Rows.Add(dt.Rows(I)("codigo_fornecedor"), dt.Rows(I)("fantasia"), dt.Rows(I)("razao"))

                    Loop

                End If
            Next

            ' The same supplier list as the first query, read again to compare each supplier's
            ' accumulated total.
            dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'" & auxSql & " group by codigo_fornecedor order by fantasia asc")

            For I As Integer = 0 To dt.Rows.Count - 1
                If dtRetorno.Rows.Count = 0 OrElse IsDBNull(dtRetorno.Rows(0)("Total" & ColunaFornecedor(dt.Rows(I)))) Then
                    Continue For
                End If
                If melhor = 0.0 Then
                    ' This reads row 0 for every supplier. Suppliers without an amount there,
                    ' or a table with no rows, are skipped above.
                    melhor = CDbl(dtRetorno.Rows(0)("Total" & ColunaFornecedor(dt.Rows(I))))
                End If

                ' Only a positive melhor takes part in the minimum, so totals 0, 140 and 120 read
                ' in fantasia order give 0, then 140 (a zero melhor is overwritten), then 120.
                If melhor > 0.0 Then
                    If CDbl(dtRetorno.Rows(0)("Total" & ColunaFornecedor(dt.Rows(I)))) < melhor Then
                        melhor = CDbl(dtRetorno.Rows(0)("Total" & ColunaFornecedor(dt.Rows(I))))
                    End If
                End If
            Next

            ' At most one row exists, and it receives the lowest total; melhor stays 0 when no
            ' supplier had an amount.
            For I As Integer = 0 To dtRetorno.Rows.Count - 1
                dtRetorno.Rows(I).Item("melhor") = melhor
            Next

            Return dtRetorno

        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are not passed
            ' on.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' carrega os produtos dos fornecedores agrupados para mostrar no relatprio
    ''' </summary>
    Public Function CarregaCotacaoRelatorioProdutoSelecionado(somenteVencedorCotacao As Boolean) As DataTable
        Try
            If somenteVencedorCotacao = True Then
                ' Needs _codigoProduto set beforehand; this branch differs from the one below only
                ' by the winner filter.
                Return RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor_vencedor>0 order by descricao_produto asc")
            End If
            Return RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' order by descricao_produto asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' clasa para agrupar por fornecedor
    ''' </summary>
    Public Function CarregaCotacaoRelatorioAgrupadoPeloCodigoFornecedor(somenteVencedorCotacao As Boolean) As DataTable
        Try
            Dim sql As String = ""

            If somenteVencedorCotacao = True Then
                ' Grouping by codigo_fornecedor with select * returns one row per supplier, and
                ' the other columns come from one of that supplier's rows rather than from a
                ' total.
                sql = "select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 group by codigo_fornecedor order by codigo_fornecedor asc"
            Else
                sql = "select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor order by codigo_fornecedor asc"
            End If

            Return RealizaConecaoMysqlDataTable(sql)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaCotacaoRelatorioAgrupadoPeloCodigoProduto(somenteVencedorCotacao As Boolean) As DataTable
        Try


            If somenteVencedorCotacao = True Then
                ' One row per product, and the other columns come from a single row of that
                ' product's group, as in the supplier grouping above.
                Return RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 group by codigo_produto order by codigo_produto asc")
            End If

            Return RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_produto order by codigo_produto asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar o os dados para as grids de separacao de empresas
    ''' </summary>
    Public Function CarregaResumoProdutosEmpresasSeparacao() As DataTable
        Try
            ' Reads the separation table filtered by _idLojaSeparacao against idloja_separada, not
            ' by _idLojaCadastro, and sums quantities and values per product, largest total first.
            Return RealizaConecaoMysqlDataTable("select codigo_produto,descricao,unitario,sum(qtd) as qtd,und_compra,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_produto order by total desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaResumoFornecedoresCotacaoTotalValor() As DataTable
        Try
            ' diferenca is the summed total minus faturamento_minimo, so a total of 800 against a
            ' minimum of 1000 gives -200.
            Return RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total,faturamento_minimo,sum(total) - faturamento_minimo as diferenca from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor order by total desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar os fornecedores vencedores para armazenar no pedido depois do agrupamaneto
    ''' </summary>
    Public Function CarregaFornecedoresCotacaoTotalValor() As DataTable
        Try
            ' Groups by the winning supplier, and each row uses qtd_divisao when it is above zero
            ' and qtd otherwise (including when qtd_divisao is null): unitario 2.5 with qtd 10 and
            ' qtd_divisao 4 adds 10 to subtotal, and with qtd_divisao 0 it adds 25.
            Return RealizaConecaoMysqlDataTable("select codigo_fornecedor_vencedor as codigo_fornecedor,fantasia_fornecedor_vencedor as fantasia,sum(unitario * if(qtd_divisao>0,qtd_divisao,qtd)) + sum(acrescimo) - sum(desconto) as total,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(unitario * if(qtd_divisao>0,qtd_divisao,qtd)) as subtotal,razao,valor_minimo,diferenca,forma_pagamento,dias_entrega,telefone,contato,email,ult_preco,previsao,bonificada,observacao_fornecedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 group by codigo_fornecedor_vencedor order by fantasia asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar os fornecedores da cotacao para a tela de resumo
    ''' </summary>
    Public Function CarregaFornecedoresCotacao() As DataTable
        Try
            ' Aliasing observacao as observacao_fornecedor gives this result the same column name
            ' as the winners query above.
            Return RealizaConecaoMysqlDataTable("select sum(total) as total,codigo_fornecedor,fantasia,razao,valor_minimo,sum(total) - valor_minimo as diferenca,forma_pagamento,dias_entrega,telefone,contato,email,ult_preco,previsao,bonificada,observacao as observacao_fornecedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor order by fantasia asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para verificar se jai teve algum fornecedro lancado
    ''' </summary>
    Public Function VerificaFornecedorLancado() As Boolean
        Try
            Dim dt As New DataTable

            dt = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor order by fantasia asc")

            ' True once any non-deleted row of this quotation exists, whatever the grouping and
            ' ordering do to the rows.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar o favorito
    ''' </summary>
    Public Function CarregaFavorito(setorEmailFavorito As SetorEmailCotacao) As String
        Try
            Dim dt As New DataTable
            Dim setor As String = ""

            ' Any value other than COTACAO selects the finalization text.
            If setorEmailFavorito = SetorEmailCotacao.COTACAO Then
                setor = "ENVIO EMAIL FORNECEDOR"
            Else
                setor = "ENVIO EMAIL FORNECEDOR FINALIZACAO"
            End If

            ' The favorite is chosen per store, per setor text and per operator in
            ' CodigoUsuarioAbertura; when several rows match, the first one returned is used.
            dt = RealizaConecaoMysqlDataTable("select conteudo from gw_favorito where excluido=0 and idloja='" & _idLojaCadastro & "' and setor='" & setor & "' and codigo_operador='" & CodigoUsuarioAbertura & "'")

            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("conteudo")
            Else
                ' An empty string means this operator has no favorite saved for that setor.
                Return ""
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar os fornecedores cotacao
    ''' </summary>
    ''' <param name="somenteFinalizado">se apernas finlizada retona se nao retona todos</param>
    Public Function CarregaFornecedoresEmail(somenteFinalizado As Boolean) As DataTable
        Try
            Dim dt, dt_aux As DataTable


            dt = New DataTable
            dt_aux = New DataTable

            ' The five columns are filled in this order by the Rows.Add call in the loop.
            dt_aux.Columns.Add("Enviar", GetType(String))
            dt_aux.Columns.Add("Código", GetType(Double))
            dt_aux.Columns.Add("Fantasia", GetType(String))
            dt_aux.Columns.Add("Vendedor", GetType(String))
            dt_aux.Columns.Add("Email", GetType(String))
            'se somente finalizado carrega somente quem venceu
            If somenteFinalizado = True Then
                dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 group by codigo_fornecedor order by fantasia asc")

                'se nao for finalizado carrega todos
            Else
                dt = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor order by fantasia asc")
            End If


            For I As Integer = 0 To dt.Rows.Count - 1

                ' Overwrites the shared _codigoFornecedor on each pass, so after the loop it holds
                ' the last supplier's code, and later calls such as CarregaEmpresasPedidoSeparado
                ' read that value unless it is set again.
                _codigoFornecedor = dt.Rows(I).Item("codigo_fornecedor")
                ' Must run before the Rows.Add below, which copies _ultimoContato and _ultimoEmail
                ' as they stand after this call.
                ObtemUltimoContatoeEmailVendedor()

                ' Enviar starts as the text "0" on every supplier.
                dt_aux.Rows.Add("0", dt.Rows(I)("codigo_fornecedor"), dt.Rows(I)("fantasia"), _ultimoContato, _ultimoEmail)
            Next

            Return dt_aux

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' funcao para carregar as emrpesas que forma creditadas com produto
    ''' </summary>
    Public Function CarregaEmpresasPedidoSeparado() As DataTable
        Try
            ' Filtered by _codigoFornecedor, which must be set first; since only excluido=0 rows
            ' pass, the converted excluido column is always the text "0", and each separated store
            ' appears once, ordered by its fantasia.
            Return RealizaConecaoMysqlDataTable("select CONVERT(excluido, CHAR(50)) as excluido,idloja_separada,fantasia_separada from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' group by idloja_separada order by fantasia_separada asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
