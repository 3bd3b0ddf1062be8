Imports MySql.Data.MySqlClient

''' <summary>
''' Goods-in lists and corrections: the drafts still open on the entry screen, the finished invoices
''' the purchase-invoice manager searches and corrects (cost centre, item data, issue date), and a
''' product's last purchases for the quotation analysis.
''' </summary>
Partial Public Class cls_entrada_nota

    Private Shared Function SqlTexto(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Private Shared Function ValorDuplo(ByVal valor As Object) As Double
        If IsDBNull(valor) OrElse Not IsNumeric(valor) Then Return 0
        Return CDbl(valor)
    End Function

    ''' <summary>
    ''' The store's invoices still being entered (finalizado=0), newest first, as the entry screen's
    ''' pending list shows them: Nº Ctrl, Operador, Data, Fantasia, Cnpj, Total.
    ''' </summary>
    Public Function CarregaListaNfePendente() As DataTable
        Try
            Dim dt As New DataTable
            dt.Columns.Add("Nº Ctrl", GetType(Double))
            dt.Columns.Add("Operador", GetType(String))
            dt.Columns.Add("Data", GetType(Date))
            dt.Columns.Add("Fantasia", GetType(String))
            dt.Columns.Add("Cnpj", GetType(String))
            dt.Columns.Add("Total", GetType(Double))
            Dim tabela As DataTable = RealizaConecaoMysqlDataTable("select id,nome_operador,datahora_operacao,nome_fornecedor,cnpj,ICMSTot_vNF from gw_compras_entrada where excluido=0 and finalizado=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' order by id desc")
            For Each linha As DataRow In tabela.Rows
                dt.Rows.Add(linha("id"), linha("nome_operador").ToString, IIf(IsDBNull(linha("datahora_operacao")), DBNull.Value, linha("datahora_operacao")), linha("nome_fornecedor").ToString, linha("cnpj").ToString, ValorDuplo(linha("ICMSTot_vNF")))
            Next
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes one item line by its id (_idProdutoLancamentoNfe). Lines imported from an XML
    ''' whose product is not registered yet all carry code 0, so they are removed one by one.
    ''' </summary>
    Public Function ExcluirItemNfe() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_produto set excluido=1,codigo_operador='" & SqlTexto(CodigoUsuarioAbertura) & "',nome_operador='" & SqlTexto(NomeUsuarioAbertura) & "',datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and identradanfe='" & SqlTexto(_numeroControleNfe) & "' and id='" & SqlTexto(_idProdutoLancamentoNfe) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finished invoices of the store. By date (porData True) it takes the issue dates between the
    ''' two dates; otherwise the option chosen on the manager (Nº NFe, Nº Ctrl, Fantasia, Razão
    ''' Social, Chave NFe, Nº Pedido, Código Produto, Descrição Produto) with its criterion. The
    ''' columns are those the manager's note grid shows.
    ''' </summary>
    Public Function ConsultaNFe(ByVal porData As Boolean, ByVal dataInicial As String, ByVal dataFinal As String, ByVal opcao As String, ByVal criterio As String, ByVal utilitario As cls_utilitarios) As DataTable
        Try
            Dim filtro As String = ""
            If porData Then
                filtro = " and data_base>='" & FormataDataMysql(dataInicial) & "' and data_base<='" & FormataDataMysql(dataFinal) & "'"
            Else
                Dim c As String = SqlTexto(Trim(criterio))
                Select Case opcao
                    Case "Nº NFe"
                        filtro = " and nfe_numero='" & c & "'"
                    Case "Nº Ctrl"
                        filtro = " and id='" & c & "'"
                    Case "Fantasia"
                        filtro = " and nome_fornecedor like '%" & c & "%'"
                    Case "Razão Social"
                        filtro = " and razao_social like '%" & c & "%'"
                    Case "Chave NFe"
                        filtro = " and chave_nfe like '%" & c & "%'"
                    Case "Nº Pedido"
                        filtro = " and numero_pedido='" & c & "'"
                    Case "Código Produto"
                        filtro = " and id in (select identradanfe from gw_compras_produto where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and codigo_produto='" & c & "')"
                    Case "Descrição Produto"
                        filtro = " and id in (select identradanfe from gw_compras_produto where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and xProd like '%" & c & "%')"
                    Case Else
                        Throw New Exception("Opção de consulta inválida!")
                End Select
            End If

            Dim dt As New DataTable
            dt.Columns.Add("Nº Nfe", GetType(String))
            dt.Columns.Add("Série", GetType(String))
            dt.Columns.Add("Nº Ctrl", GetType(Double))
            dt.Columns.Add("Entrada", GetType(String))
            dt.Columns.Add("Bonificada", GetType(String))
            dt.Columns.Add("Emissão", GetType(Date))
            dt.Columns.Add("V.Produto", GetType(Double))
            dt.Columns.Add("V.St", GetType(Double))
            dt.Columns.Add("V.Frete", GetType(Double))
            dt.Columns.Add("V.Seguro", GetType(Double))
            dt.Columns.Add("V.Desconto", GetType(Double))
            dt.Columns.Add("V.Acréscimo", GetType(Double))
            dt.Columns.Add("V.IPI", GetType(Double))
            dt.Columns.Add("Valor NFe", GetType(Double))
            dt.Columns.Add("Fantasia", GetType(String))
            dt.Columns.Add("Razão", GetType(String))
            dt.Columns.Add("Cnpj", GetType(String))
            dt.Columns.Add("Dta.Operação", GetType(Date))
            dt.Columns.Add("Operador", GetType(String))
            dt.Columns.Add("Plano1", GetType(String))
            dt.Columns.Add("Plano2", GetType(String))
            dt.Columns.Add("Plano3", GetType(String))
            dt.Columns.Add("Plano4", GetType(String))
            dt.Columns.Add("Nº Pedido", GetType(String))
            dt.Columns.Add("Chave NFe", GetType(String))

            Dim tabela As DataTable = RealizaConecaoMysqlDataTable("select * from gw_compras_entrada where excluido=0 and finalizado=1 and idloja='" & SqlTexto(_idLojaCadastro) & "'" & filtro & " order by data_base desc,id desc")
            For i As Integer = 0 To tabela.Rows.Count - 1
                Dim r As DataRow = tabela.Rows(i)
                If Not IsNothing(utilitario) Then utilitario.BarraProgressoEditaValor(tabela.Rows.Count, i + 1, "Carregando notas fiscais...")
                dt.Rows.Add(r("nfe_numero").ToString, r("serie").ToString, r("id"), r("tipo_entrada").ToString, IIf(r("bonificada").ToString = "1", "SIM", "NÃO"),
                            IIf(IsDBNull(r("data_base")), DBNull.Value, r("data_base")),
                            ValorDuplo(r("ICMSTot_vProd")), ValorDuplo(r("ICMSTot_vST")), ValorDuplo(r("ICMSTot_vFrete")), ValorDuplo(r("ICMSTot_vSeg")),
                            ValorDuplo(r("ICMSTot_vDesc")), ValorDuplo(r("ICMSTot_vOutro")), ValorDuplo(r("ICMSTot_vIPI")), ValorDuplo(r("ICMSTot_vNF")),
                            r("nome_fornecedor").ToString, r("razao_social").ToString, r("cnpj").ToString,
                            IIf(IsDBNull(r("datahora_operacao")), DBNull.Value, r("datahora_operacao")), r("nome_operador").ToString,
                            r("plano1").ToString, r("plano2").ToString, r("plano3").ToString, r("plano4").ToString,
                            r("numero_pedido").ToString, r("chave_nfe").ToString)
            Next
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves the invoice (daNota True: its header and the payable accounts it generated) or one of
    ''' its products (False: the lines of ProdutoNfe.CodigoProdutoInterno) to the cost centre held in
    ''' Emitente.Plano1..4.
    ''' </summary>
    Public Function AlteraCentroCustoNfe(ByVal daNota As Boolean) As Boolean
        Try
            If Not IsNumeric(_numeroControleNfe) Then Throw New Exception("Numero de controle inválido!")
            Dim planos As String = "plano1='" & SqlTexto(Emitente.Plano1) & "',plano2='" & SqlTexto(Emitente.Plano2) & "',plano3='" & SqlTexto(Emitente.Plano3) & "',plano4='" & SqlTexto(Emitente.Plano4) & "'"
            If daNota Then
                RealizaConecaoMysqlDataTable("update gw_compras_entrada set " & planos & " where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and id='" & SqlTexto(_numeroControleNfe) & "'")
                RealizaConecaoMysqlDataTable("update gw_financeiro_contas set " & planos & " where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and setor_referencia='" & SetorReferenciaConta.COMPRAS.ToString & "' and numero_referencia='" & SqlTexto(_numeroControleNfe) & "'")
            Else
                RealizaConecaoMysqlDataTable("update gw_compras_produto set " & planos & " where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and identradanfe='" & SqlTexto(_numeroControleNfe) & "' and codigo_produto='" & SqlTexto(ProdutoNfe.CodigoProdutoInterno) & "'")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Corrects the lines of ProdutoNfe.CodigoProdutoInterno in the invoice: group and subgroup, and
    ''' the units, factor and cost centre when they are filled. With alteraFator True the stock the
    ''' invoice put in is taken out at the old factor and put back at the new one, in the store and
    ''' sector it went into, dated on the issue date.
    ''' </summary>
    Public Function AlteraDadosProdutoNFe(ByVal alteraFator As Boolean) As Boolean
        Try
            If Not IsNumeric(_numeroControleNfe) Then Throw New Exception("Numero de controle inválido!")
            Dim filtro As String = " where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and identradanfe='" & SqlTexto(_numeroControleNfe) & "' and codigo_produto='" & SqlTexto(ProdutoNfe.CodigoProdutoInterno) & "'"
            Dim linhas As DataTable = RealizaConecaoMysqlDataTable("select * from gw_compras_produto" & filtro)
            If linhas.Rows.Count = 0 Then Throw New Exception("Produto não encontrado nesta nota fiscal,operação cancelada!")

            Dim campos As New List(Of String)
            If Convert.ToString(ProdutoNfe.Grupo) <> "" Then campos.Add("grupo='" & SqlTexto(ProdutoNfe.Grupo) & "'")
            If Convert.ToString(ProdutoNfe.SubGrupo) <> "" Then campos.Add("subgrupo1='" & SqlTexto(ProdutoNfe.SubGrupo) & "'")
            If Convert.ToString(ProdutoNfe.uCom) <> "" Then campos.Add("uCom='" & SqlTexto(ProdutoNfe.uCom) & "'")
            If Convert.ToString(ProdutoNfe.UnidadeVenda) <> "" Then campos.Add("unidade_venda='" & SqlTexto(ProdutoNfe.UnidadeVenda) & "'")
            If IsNumeric(ProdutoNfe.FatorProduto) AndAlso CDbl(ProdutoNfe.FatorProduto) > 0 Then campos.Add("prod_fator='" & FormataMoedaMysql(ProdutoNfe.FatorProduto) & "'")
            If Convert.ToString(ProdutoNfe.Plano1) <> "" Then
                campos.Add("plano1='" & SqlTexto(ProdutoNfe.Plano1) & "'")
                campos.Add("plano2='" & SqlTexto(ProdutoNfe.Plano2) & "'")
                campos.Add("plano3='" & SqlTexto(ProdutoNfe.Plano3) & "'")
                campos.Add("plano4='" & SqlTexto(ProdutoNfe.Plano4) & "'")
            End If
            If campos.Count = 0 Then Return False

            If alteraFator AndAlso IsNumeric(ProdutoNfe.FatorProduto) Then
                Dim novoFator As Double = CDbl(ProdutoNfe.FatorProduto)
                For Each linha As DataRow In linhas.Rows
                    If linha("finalizado").ToString <> "1" OrElse linha("prod_estoque").ToString <> "1" Then Continue For
                    Dim fatorAntigo As Double = ValorDuplo(linha("prod_fator"))
                    Dim qtd As Double = ValorDuplo(linha("qCom"))
                    MovimentaEstoqueItem(linha, OperadorEstoque.SAIDA, qtd * fatorAntigo, "Alteração do fator (saída) ")
                    MovimentaEstoqueItem(linha, OperadorEstoque.ENTRADA, qtd * novoFator, "Alteração do fator (entrada) ")
                Next
            End If

            RealizaConecaoMysqlDataTable("update gw_compras_produto set " & String.Join(",", campos) & ",datahora_operacao='" & ObterDataHoraPadraoMysql() & "'" & filtro)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Sub MovimentaEstoqueItem(ByVal linha As DataRow, ByVal operador As OperadorEstoque, ByVal qtdVenda As Double, ByVal motivo As String)
        If ValorDuplo(linha("idloja_estoque")) > 0 Then
            EstoqueControle.Produto.IdLojaCadastro = linha("idloja_estoque")
            EstoqueControle.Produto.SetorEstoque = linha("setor_estoque").ToString
        Else
            EstoqueControle.Produto.IdLojaCadastro = _idLojaCadastro
            EstoqueControle.Produto.SetorEstoque = "ESTOQUE CENTRAL"
        End If
        EstoqueControle.DadosEstoque.setorEstoque = EstoqueControle.Produto.SetorEstoque
        EstoqueControle.Produto.CodigoProduto = linha("codigo_produto").ToString
        EstoqueControle.Produto.QtdTotalCompraInformada = ValorDuplo(linha("qCom"))
        EstoqueControle.Produto.QtdTotalVendaInformada = qtdVenda
        EstoqueControle.DadosEstoque.NumeroReferencia = linha("identradanfe").ToString
        EstoqueControle.DadosEstoque.SetorOperacao = SetorOperacao.COMPRAS
        EstoqueControle.DadosEstoque.OperadorEstoque = operador
        EstoqueControle.DadosEstoque.SetorPerdaConsumo = ""
        EstoqueControle.Data.DataEstoque = IIf(IsDBNull(linha("data_base")), Date.Now.Date, linha("data_base"))
        EstoqueControle.DadosEstoque.DescricaoOperacao = motivo & "Nota Fiscal Nº: " & linha("nfe_numero").ToString & " Nº Ctrl: " & linha("identradanfe").ToString & vbCrLf & "Fornecedor: " & linha("fantasia").ToString & vbCrLf & "Data Operação: " & Date.Now & " Operador: " & NomeUsuarioAbertura
        EstoqueControle.GravaProdutoEstoqueNovo()
    End Sub

    ''' <summary>
    ''' Puts IdentificacaoNFe.DataEmissao as the issue date of the invoice, its items and its
    ''' instalments.
    ''' </summary>
    Public Function AlteraDataEmissao() As Boolean
        Try
            If Not IsNumeric(_numeroControleNfe) Then Throw New Exception("Numero de controle inválido!")
            If Not IsDate(IdentificacaoNFe.DataEmissao) Then Throw New Exception("Data de emissão inválida!")
            Dim data As String = FormataDataMysql(IdentificacaoNFe.DataEmissao)
            RealizaConecaoMysqlDataTable("update gw_compras_entrada set data_base='" & data & "',dEmi='" & data & "' where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and id='" & SqlTexto(_numeroControleNfe) & "'")
            RealizaConecaoMysqlDataTable("update gw_compras_produto set data_base='" & data & "' where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and identradanfe='" & SqlTexto(_numeroControleNfe) & "'")
            RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set data_base='" & data & "' where excluido=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and identradanfe='" & SqlTexto(_numeroControleNfe) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The last six finished purchases of ProdutoNfe.CodigoProdutoInterno in the store, oldest
    ''' first, with their date (data_base), unit price (vUnCom), quantity and supplier.
    ''' </summary>
    Public Function AnaliseProdutoUltimas6Compras() As DataTable
        Try
            Dim dt As New DataTable
            dt.Columns.Add("data_base", GetType(String))
            dt.Columns.Add("vUnCom", GetType(Double))
            dt.Columns.Add("qCom", GetType(Double))
            dt.Columns.Add("fantasia", GetType(String))
            Dim tabela As DataTable = RealizaConecaoMysqlDataTable("select data_base,vUnCom,qCom,fantasia from gw_compras_produto where excluido=0 and finalizado=1 and idloja='" & SqlTexto(_idLojaCadastro) & "' and codigo_produto='" & SqlTexto(ProdutoNfe.CodigoProdutoInterno) & "' order by data_base desc,id desc limit 0,6")
            For i As Integer = tabela.Rows.Count - 1 To 0 Step -1
                Dim r As DataRow = tabela.Rows(i)
                dt.Rows.Add(IIf(IsDBNull(r("data_base")), "", Format(r("data_base"), "dd/MM/yyyy")), ValorDuplo(r("vUnCom")), ValorDuplo(r("qCom")), r("fantasia").ToString)
            Next
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The store's finished purchase invoices for the general search (a note to reference on an NF-e):
    ''' by supplier name ("Razão Social"), number ("Nº NFe"), CNPJ or issue date ("Data Emissão").
    ''' </summary>
    Public Function ConsultaPadraoNfe(ByVal opcao As String, ByVal criterio As String) As DataTable
        Try
            Dim filtro As String
            Select Case opcao
                Case "Nº NFe"
                    filtro = " and nfe_numero=@p1"
                Case "Cnpj"
                    filtro = " and cnpj like concat('%',@p1,'%')"
                Case "Data Emissão"
                    If Not IsDate(criterio) Then Throw New Exception("Data de emissão inválida!")
                    criterio = FormataDataMysql(criterio)
                    filtro = " and data_base=@p1"
                Case Else
                    filtro = " and (nome_fornecedor like concat('%',@p1,'%') or razao_social like concat('%',@p1,'%'))"
            End Select
            Return ConsultaMysqlParametros("select id,nfe_numero,serie,datahora_operacao,cnpj,nome_fornecedor,chave_nfe,total_nfe from gw_compras_entrada where excluido=0 and finalizado=1 and idloja=@p0" & filtro & " order by data_base desc,id desc", _idLojaCadastro, Trim(criterio))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
