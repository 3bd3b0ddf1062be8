' Reprices one product's allocation for a quotation and supplier, writing either to the per-store
' separation table or to the quotation supplier row itself, and keeps the supplier-wide gap to the
' minimum order value in step. The flow reads the quoted row for price, discount, surcharge and
' minimum, finds or creates the target row, prices the current quantity, writes it, then in
' separation mode sums every active separation row of that supplier and store to refresh the
' shared "diferenca" column. Inputs come from class fields set before the call, plus the
' fornecedor and produto objects loaded here. EscapaTextoMysql escapes text concatenated into SQL
' literals.
Imports MySql.Data.MySqlClient
Partial Public Class cls_compras_cotacao

    ''' <summary>
    ''' When empresaSeparacao is True the target is a gw_compras_separacao row for _idLojaSeparacao.
    ''' When it is False the target is the gw_compras_cotacao_fornecedores row, and no gap is
    ''' recalculated.
    ''' </summary>
    Private Sub AlteraDadosProdutoSeparacao(Optional empresaSeparacao As Boolean = True)
        Try
            Dim totalSemFornecedorPadrao As Double = 0
            Dim totalBrutoLanc As Double = 0
            Dim totalLanc As Double = 0
            Dim totalDescontoLanc As Double = 0
            Dim totalAcrescimoLanc As Double = 0
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim dt3 As New DataTable
            Dim faturamentoMinimo As Double = 0
            Dim diferenca As Double = 0

            ' A zero or negative quantity marks the allocation row as deleted, stamping operator
            ' and time. The supplier-wide gap of the remaining rows is then recalculated and the
            ' method returns.
            If empresaSeparacao = True AndAlso _qtdProduto <= 0 Then
                ' The deletion is soft, so the row stays and every later query filters on
                ' excluido=0. Because the condition also requires excluido=0, a repeated call does
                ' not restamp an already deleted row.
                Call RealizaConecaoMysqlDataTable("update gw_compras_separacao set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & EscapaTextoMysql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "' where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
                ' The minimum comes from the row this supplier won (codigo_fornecedor_vencedor).
                ' If no such row exists, the row is still deleted but the gap of the remaining
                ' rows is left as it was.
                dt = ConsultaMysqlParametros("select valor_minimo from gw_compras_cotacao_fornecedores where excluido=0 and idloja=@p0 and numero_cotacao=@p1 and codigo_fornecedor_vencedor=@p2 and codigo_produto=@p3", _idLojaCadastro, _numeroCotacao, _codigoFornecedor, _codigoProduto)
                If dt.Rows.Count > 0 Then
                    faturamentoMinimo = dt.Rows(0)("valor_minimo")
                    dt2 = ConsultaMysqlParametros("select sum(total) as total from gw_compras_separacao where excluido=0 and idloja_separada=@p0 and numero_cotacao=@p1 and codigo_fornecedor=@p2", _idLojaSeparacao, _numeroCotacao, _codigoFornecedor)
                    If dt2.Rows.Count > 0 AndAlso IsDBNull(dt2.Rows(0)("total")) = False Then
                        ' Example: if the remaining rows sum to 800 and the minimum is 1000,
                        ' diferenca is -200 and is written to every remaining row of that supplier
                        ' in that store.
                        diferenca = CDbl(dt2.Rows(0)("total")) - faturamentoMinimo
                        ConsultaMysqlParametros("update gw_compras_separacao set diferenca=@p0 where excluido=0 and idloja_separada=@p1 and numero_cotacao=@p2 and codigo_fornecedor=@p3", FormataMoedaMysql(diferenca), _idLojaSeparacao, _numeroCotacao, _codigoFornecedor)
                    End If
                End If
                Exit Sub
            End If

            ' The supplier is loaded for the separation store. Its name and corporate name are
            ' only needed when a new separation row is inserted below.
            fornecedor.IdLojaCadastro = _idLojaSeparacao
            fornecedor.CodigoFornecedor = _codigoFornecedor
            If fornecedor.CarregaVariaveisFornecedor(True) = False Then
                Throw New Exception("Fornecedor não encontrado!")
            End If

            ' The product is loaded under the registering store. Its description and purchase unit
            ' are copied into the separation row.
            produto.IdLojaCadastro = _idLojaCadastro
            If produto.CarregaVariaveisProdutoSelecionado(_codigoProduto, "") = False Then
                Throw New Exception("Não foi possível selecionar os dados do produto!")
            End If

            ' Separation mode matches the winning supplier, while quotation mode matches the
            ' quoting supplier code.
            If empresaSeparacao = True Then
                dt = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
            Else
                dt = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
            End If
            If dt.Rows.Count = 0 Then
                Throw New Exception("Não foi possível selecionar os dados do produto da cotação!")
            End If

            ' Only the first matching quoted row is used for price, discount, surcharge and
            ' minimum.
            faturamentoMinimo = dt.Rows(0)("valor_minimo")

            If empresaSeparacao = True Then
                dt2 = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
            Else
                dt2 = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
            End If

            If dt2.Rows.Count > 0 Then
                _idLancamento = dt2.Rows(0)("id")
            Else
                ' Only separation mode may create a missing target row; in quotation mode the row
                ' must already exist.
                If empresaSeparacao = False Then
                    Throw New Exception("Não foi possível selecionar os dados do fornecedor!")
                End If
                ' The insert fills only identifying columns, and the pricing columns are written
                ' by the update further down. The row is then reselected to obtain its generated
                ' id.
                Call RealizaConecaoMysqlDataTable("insert into gw_compras_separacao (idloja,numero_cotacao,codigo_fornecedor,fantasia,razao,codigo_produto,idloja_separada,fantasia_separada) values ('" & _idLojaCadastro & "','" & _numeroCotacao & "','" & _codigoFornecedor & "','" & EscapaTextoMysql(fornecedor.Nome) & "','" & EscapaTextoMysql(fornecedor.RazaoSocial) & "','" & _codigoProduto & "','" & _idLojaSeparacao & "','" & EscapaTextoMysql(utilitarios.ObterNomeEmpresaPeloCodigoInformado(CInt(_idLojaSeparacao), True)) & "')")
                dt2 = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")

                If dt2.Rows.Count > 0 Then
                    _idLancamento = dt2.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar os dados da empresa!")
                End If
            End If

            ' The per-unit discount divides the row's total discount by qtd_divisao when that is
            ' positive, otherwise by qtd. Example: desconto 30, qtd_divisao 0 and qtd 10 give 3
            ' per unit.
            totalDescontoLanc = 0
            If CDbl(dt.Rows(0)("desconto")) > 0 Then
                If CDbl(dt.Rows(0)("qtd_divisao")) > 0 Then
                    totalDescontoLanc = CDbl(dt.Rows(0)("desconto")) / CDbl(dt.Rows(0)("qtd_divisao"))
                Else
                    totalDescontoLanc = CDbl(dt.Rows(0)("desconto")) / CDbl(dt.Rows(0)("qtd"))
                End If
            End If

            ' The surcharge is spread per unit with the same divisor rule as the discount.
            totalAcrescimoLanc = 0
            If CDbl(dt.Rows(0)("acrescimo")) > 0 Then
                If CDbl(dt.Rows(0)("qtd_divisao")) > 0 Then
                    totalAcrescimoLanc = CDbl(dt.Rows(0)("acrescimo")) / CDbl(dt.Rows(0)("qtd_divisao"))
                Else
                    totalAcrescimoLanc = CDbl(dt.Rows(0)("acrescimo")) / CDbl(dt.Rows(0)("qtd"))
                End If
            End If

            ' Example: unitario 5, quantity 4, surcharge 0.5 per unit and discount 3 per unit give
            ' a gross of 20, a surcharge of 2, a discount of 12 and a total of 20 + 2 - 12 = 10.
            totalBrutoLanc = CDbl(dt.Rows(0)("unitario")) * _qtdProduto
            totalDescontoLanc = totalDescontoLanc * _qtdProduto
            totalAcrescimoLanc = totalAcrescimoLanc * _qtdProduto
            totalLanc = totalBrutoLanc + totalAcrescimoLanc - totalDescontoLanc

            ' This row-level gap is written once here, then overwritten by the supplier-wide gap
            ' below in separation mode. Quotation mode never stores it.
            diferenca = totalLanc - faturamentoMinimo
            If empresaSeparacao = True Then
                ' Quantity and unit price use the four-decimal formatter, while money totals use
                ' the two-decimal one.
                Call RealizaConecaoMysqlDataTable("update gw_compras_separacao set numero_caixa='" & EscapaTextoMysql(mdllicenca.NumeroCaixa) & "',descricao='" & EscapaTextoMysql(produto.DescricaoProduto) & "',qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "',und_compra='" & EscapaTextoMysql(produto.UnidadeCompra) & "',unitario='" & FormataMoedaMysql4CasasDecimais(dt.Rows(0)("unitario")) & "',total='" & FormataMoedaMysql(totalLanc) & "',codigo_operador='" & EscapaTextoMysql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',previsao='" & FormataDataMysql(dt.Rows(0)("previsao")) & "',subtotal='" & FormataMoedaMysql(totalBrutoLanc) & "',acrescimo='" & FormataMoedaMysql(totalAcrescimoLanc) & "',desconto='" & FormataMoedaMysql(totalDescontoLanc) & "',diferenca='" & FormataMoedaMysql(diferenca) & "',faturamento_minimo='" & FormataMoedaMysql(faturamentoMinimo) & "' where id='" & _idLancamento & "'")
            Else
                Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set total='" & FormataMoedaMysql(totalLanc) & "',subtotal='" & FormataMoedaMysql(totalBrutoLanc) & "',acrescimo='" & FormataMoedaMysql(totalAcrescimoLanc) & "',desconto='" & FormataMoedaMysql(totalDescontoLanc) & "' where id='" & _idLancamento & "'")
            End If

            If empresaSeparacao = True Then
                ' The sum covers all products of this supplier in this store, so every one of
                ' those rows carries the same gap. A NULL sum, meaning no active rows, leaves the
                ' rows untouched.
                dt2 = RealizaConecaoMysqlDataTable("select sum(total) as total from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                If dt2.Rows.Count > 0 Then
                    If IsDBNull(dt2.Rows(0)("total")) = False Then
                        totalLanc = dt2.Rows(0)("total")
                        diferenca = totalLanc - faturamentoMinimo
                        Call RealizaConecaoMysqlDataTable("update gw_compras_separacao set diferenca='" & FormataMoedaMysql(diferenca) & "' where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the message; the original exception
            ' type and stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, so any value, including DBNull or
    ''' numbers, can be escaped for use inside a quoted SQL literal.
    ''' </summary>
    Private Function EscapaTextoMysql(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function


End Class
