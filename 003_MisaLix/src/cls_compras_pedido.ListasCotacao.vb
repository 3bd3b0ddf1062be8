Imports MisaLix.MdlFuncoesGerais
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_pedido


#Region "Declarações"

#End Region


    Public Function CarregaListaProdutosCotacao() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, ult_preco,Qtd, Und_Compra, Setor_Estoque, codigo_fornecedor, fantasia, codigo_vencedor,  fantasia_vencedor, id_fornecedor_acumulado, fantasia_fornecedor_acumulado, unitario FROM gw_compras_cotacao WHERE excluido = '" & Me._excluido & "' AND pendente = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND numero_cotacao = '" & Me._numero_cotacao & "' " & Me._complemento & "")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function
    Public Function CarregaListaProdutosCotacao(ByVal vTablePrtodutoCotacao As DataTable) As DataTable
        Try
            Dim dttabela As New DataTable
            dttabela = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, ult_preco,Qtd, Und_Compra, obs_produto, Setor_Estoque, fantasia, fantasia_vencedor, fantasia_fornecedor_acumulado FROM gw_compras_cotacao WHERE " & Me._complemento & " AND pendente = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND numero_cotacao = '" & Me._numero_cotacao & "'")

            If dttabela.Rows.Count > 0 Then
                For i As Integer = 0 To dttabela.Rows.Count - 1
                    If ProdutoExiste(dttabela.Rows(i).Item("codigo_produto"), dttabela.Rows(i).Item("descricao_produto")) = True Then
                        vTablePrtodutoCotacao.Rows.Add(dttabela.Rows(i).Item("id"), "0", dttabela.Rows(i).Item("codigo_produto"), dttabela.Rows(i).Item("descricao_produto"), dttabela.Rows(i).Item("ult_preco"), ObterUltimoFornecedorCompra(dttabela.Rows(i).Item("codigo_produto"), False), ObterEstoqueAtual(dttabela.Rows(i).Item("codigo_produto"), dttabela.Rows(i).Item("setor_estoque")), ObterEstoqueMinimoProduto(dttabela.Rows(i).Item("codigo_produto")), dttabela.Rows(i).Item("Qtd"), dttabela.Rows(i).Item("Und_Compra"), dttabela.Rows(i).Item("obs_produto"), dttabela.Rows(i).Item("fantasia_vencedor"), dttabela.Rows(i).Item("fantasia_fornecedor_acumulado"))
                    End If
                Next
            End If

            dttabela = Nothing
            Return vTablePrtodutoCotacao
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function ProdutoExiste(vCodigoProduto As Double, vDescricaoProduto As String) As Boolean
        Try
            Dim dttabela As New DataTable
            dttabela = RealizaConecaoMysqlDataTable("SELECT codigo, descricao FROM gw_produto WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND codigo = '" & vCodigoProduto & "' AND descricao = '" & MySqlHelper.EscapeString(If(vDescricaoProduto, "")) & "'")
            If dttabela.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Public Function CarregaComprasProduto() As DataTable
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            Dim dtProduto As New DataTable
            Dim dtProd As New DataTable
            Dim dtcodigos As New DataTable

            dtcodigos.Columns.Add("codigo_produto", GetType(Double))
            dtcodigos.Columns.Add("fantasia", GetType(String))
            dtcodigos.Columns.Add("data_base", GetType(Date))
            dtcodigos.Columns.Add("vuncom", GetType(String))

            dtProduto = utilitarios.RealizaConexaoBd("SELECT codigo_produto FROM gw_compras_produto WHERE excluido = 0 AND finalizado = 1 GROUP BY codigo_produto ORDER BY codigo_produto ASC")
            If dtProduto.Rows.Count > 0 Then

                For i As Double = 0 To dtProduto.Rows.Count - 1

                    dtProd = utilitarios.RealizaConexaoBd("SELECT codigo_produto, fantasia,data_base,vuncom FROM gw_compras_produto WHERE excluido=0 AND finalizado=1 AND codigo_produto = '" & dtProduto.Rows(i)("codigo_produto") & "' GROUP BY data_base,codigo_produto ORDER BY data_base ASC LIMIT 6")
                    If dtProd.Rows.Count > 0 Then

                        For x As Double = 0 To dtProd.Rows.Count - 1
                            dtcodigos.Rows.Add(dtProd.Rows(x)("codigo_produto"), dtProd.Rows(x)("fantasia"), FormatDateTime(dtProd.Rows(x)("data_base"), DateFormat.GeneralDate), dtProd.Rows(x)("vuncom"))
                        Next

                    End If
                Next

                dtProduto = Nothing
                dtProd = Nothing
            End If

            utilitarios = Nothing

            Return dtcodigos


        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function



    Public Function CalculaTotaisFornecedores() As Boolean
        Try
            Dim total As Double = 0
            Dim dttabela As New DataTable
            dttabela = RealizaConecaoMysqlDataTable("SELECT cc.id, cc.numero_cotacao, cc.codigo_produto, cc.qtd, ccf.unitario FROM gw_compras_cotacao AS cc  INNER JOIN gw_compras_cotacao_fornecedores AS ccf ON (ccf.numero_cotacao = '" & Me.numero_cotacao & "' AND ccf.codigo_fornecedor = '" & Me.fornecedores.codigo_fornecedor & "' AND ccf.codigo_produto = cc.codigo_produto AND ccf.excluido = 0 AND ccf.idloja = '" & IdLoja & "' ) WHERE cc.excluido = 0 AND cc.idloja = '" & IdLoja & "' AND cc.finalizado = 0 AND cc.numero_cotacao = '" & Me.numero_cotacao & "'")
            If dttabela.Rows.Count > 0 Then
                For i As Integer = 0 To dttabela.Rows.Count - 1
                    total += CDbl(dttabela.Rows(i).Item("qtd")) * CDbl(dttabela.Rows(i).Item("unitario"))
                Next
                Me.fornecedores.total = total
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function


    Public Function CarregaProdutosCotacao() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_cotacao WHERE excluido = 0 " & Me._complemento & " AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND numero_cotacao = '" & Me._numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

#Region "Autorização de Compras"
    Public Function CarregaListaPedidosPendentes() As DataTable
        Try
            Dim codigoVencedor As Double
            Dim dttabela As New DataTable
            Dim dtLista As New DataTable
            dtLista.Columns.Add("Nº da cotação", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))
            dtLista.Columns.Add("Fantasia", GetType(String))
            dtLista.Columns.Add("Data", GetType(Date))
            dtLista.Columns.Add("Comprador", GetType(String))
            dtLista.Columns.Add("Total", GetType(Double))
            dtLista.Columns.Add("Autorizado", GetType(String))
            dtLista.Columns.Add("Data Autorização", GetType(String))
            dtLista.Columns.Add("Diretor Responsavel", GetType(String))
            dttabela = RealizaConecaoMysqlDataTable("SELECT id, codigo_vencedor, numero_cotacao, fantasia_vencedor, datahora, nome_operador, sum(qtd) as qtd, sum(Total) as Total, autorizado, data_autorizacao, nome_operador_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND finalizado = 1 AND pendente = 0 AND pedido_gerado = 0 AND numero_cotacao = '" & Me._numero_cotacao & "' GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC")
            If dttabela.Rows.Count > 0 Then
                For i As Integer = 0 To dttabela.Rows.Count - 1
                    codigoVencedor = dttabela.Rows(i).Item("codigo_vencedor")

                    dtLista.Rows.Add(dttabela.Rows(i).Item("numero_cotacao"), dttabela.Rows(i).Item("codigo_vencedor"), dttabela.Rows(i).Item("fantasia_vencedor"), dttabela.Rows(i).Item("datahora"), dttabela.Rows(i).Item("nome_operador"), dttabela.Rows(i).Item("Total"), IIf(dttabela.Rows(i).Item("autorizado") = 0, "NÂO", "SIM"), If(dttabela.Rows(i).Item("autorizado") = 0, "", FormatDateTime(dttabela.Rows(i).Item("data_autorizacao"), DateFormat.GeneralDate)), IIf(dttabela.Rows(i).Item("autorizado") = 0, "", dttabela.Rows(i).Item("nome_operador_autorizacao")))
                Next
            End If
            dttabela = Nothing
            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    Public Function CarregaListaCotacoesFinalizadas() As DataTable

        Try
            Dim total As Double
            Dim dttabelaFornecedor As New DataTable
            Dim dttabela As New DataTable
            Dim dttabelaProduto As New DataTable
            Dim dtLista As New DataTable
            dtLista.Columns.Add("Id", GetType(Double))
            dtLista.Columns.Add("Nº da cotação", GetType(Double))
            dtLista.Columns.Add("Total", GetType(Double))
            dtLista.Columns.Add("Comprador", GetType(String))
            dtLista.Columns.Add("Setor de Estoque", GetType(String))
            dtLista.Columns.Add("Autorizado", GetType(String))
            dtLista.Columns.Add("Data", GetType(Date))
            dtLista.Columns.Add("Retornar", GetType(String))


            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then
                dtLista.Columns.Add("Autoriza", GetType(String))
                dtLista.Columns.Add("Ret. Autor.", GetType(String))
            End If


            dttabela = RealizaConecaoMysqlDataTable("SELECT id, numero_cotacao, datahora, nome_operador, setor_estoque, autorizado, excluido, idloja, finalizado, pendente, autorizado, codigo_vencedor  FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND pedido_gerado = 0 AND finalizado = 1 AND autorizado = 0 AND pendente = 0 GROUP BY numero_cotacao ORDER BY datahora DESC")
            If dttabela.Rows.Count > 0 Then
                For i As Integer = 0 To dttabela.Rows.Count - 1
                    total = 0
                    Dim numero_cotacao As Double = dttabela.Rows(i).Item("numero_cotacao")
                    dttabelaFornecedor = RealizaConecaoMysqlDataTable("SELECT codigo_vencedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND finalizado = 1 AND autorizado = 0 AND pendente = 0 AND numero_cotacao = '" & numero_cotacao & "' AND codigo_vencedor <> 0 GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC")
                    If dttabelaFornecedor.Rows.Count > 0 Then
                        For j As Integer = 0 To dttabelaFornecedor.Rows.Count - 1
                            Dim val As Double = 0
                            dttabelaProduto = RealizaConecaoMysqlDataTable("SELECT qtd, unitario FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND finalizado = 1 AND pendente = 0 AND numero_cotacao = '" & numero_cotacao & "' AND codigo_vencedor = '" & dttabelaFornecedor.Rows(j).Item("codigo_vencedor") & "'")
                            If dttabelaProduto.Rows.Count > 0 Then
                                For k As Integer = 0 To dttabelaProduto.Rows.Count - 1
                                    Dim ValProd As Double = CDbl(dttabelaProduto.Rows(k).Item("qtd")) * CDbl(dttabelaProduto.Rows(k).Item("unitario"))
                                    val += ValProd
                                Next
                            End If
                            total += val

                        Next
                    End If
                    dtLista.Rows.Add(dttabela.Rows(i).Item("id"), dttabela.Rows(i).Item("numero_cotacao"), total, dttabela.Rows(i).Item("nome_operador"), dttabela.Rows(i).Item("setor_estoque"), dttabela.Rows(i).Item("autorizado"), FormatDateTime(dttabela.Rows(i).Item("datahora"), DateFormat.GeneralDate))
                Next
            End If
            dttabela = Nothing
            dttabelaFornecedor = Nothing
            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    Public Function CarregaListaProdutosCotacaoFinalizada() As DataTable
        Try
            Dim val As Double
            Dim dttabela As New DataTable
            Dim dtLista As New DataTable

            dtLista.Columns.Add("Id", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))
            dtLista.Columns.Add("Descrição", GetType(String))
            dtLista.Columns.Add("Qtd. Compra", GetType(Double))
            dtLista.Columns.Add("vl. Unit.", GetType(Double))
            dtLista.Columns.Add("Total", GetType(Double))

            dttabela = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, descricao_produto, qtd, unitario, total FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(If(Me._idLojaCadastro, "")) & "' AND finalizado = 1 AND pendente = 0 AND pedido_gerado = 0 AND numero_cotacao = '" & Me._numero_cotacao & "'")
            If dttabela.Rows.Count > 0 Then
                For i As Integer = 0 To dttabela.Rows.Count - 1
                    val = CDbl(dttabela.Rows(i).Item("qtd")) * CDbl(dttabela.Rows(i).Item("unitario"))
                    dtLista.Rows.Add(dttabela.Rows(i).Item("id"), dttabela.Rows(i).Item("codigo_produto"), dttabela.Rows(i).Item("descricao_produto"), dttabela.Rows(i).Item("qtd"), dttabela.Rows(i).Item("unitario"), dttabela.Rows(i).Item("total"))
                Next
            End If
            dttabela = Nothing
            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
#End Region


#Region "Quantidade de Questoês"
    Public Function QuantidadeItensCotacao() As DataTable
        Try

            Return RealizaConecaoMysqlDataTable("SELECT count(numero_cotacao) AS numeroCotacoes from  gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & IdLoja & "' AND numero_cotacao = '" & Me._numero_cotacao & "' " & Me._complemento & " ")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)

        End Try

    End Function
#End Region
End Class
