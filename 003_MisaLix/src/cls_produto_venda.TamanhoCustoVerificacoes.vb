Imports MySql.Data.MySqlClient
Partial Public Class cls_produto_venda

#Region "Propriedades Privada"
    'MARKUP

    'PROCURA

    'PRODUTO TAMANHO

    'FORNECEDOR UNIDADE
#End Region

#Region "Propriedade Pública"
    Public Sub GravaProdutoTamanho()
        Try
            'GRAVAR AMARRACAO DE hamburguer PEQUENO,medio,grande

            Dim dt As DataTable = New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_produto_mult where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_principal='" & _codigoProduto & "' and codigo_mult='" & _codigoProduto & "'")
            If dt.Rows.Count <= 0 Then
                If _codigoProduto <> _codigoProdutoTamanho Then
                    Throw New Exception("Necessário lançar o produto principal primeiro,operação cancelada!")
                End If
            End If
            dt = RealizaConecaoMysqlDataTable("select id from gw_produto_mult where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_principal='" & _codigoProduto & "' and titulo='" & MySqlHelper.EscapeString(If(_tituloTamanho, "")) & "'")
            If dt.Rows.Count > 0 Then Throw New Exception("Título já esta cadastrado,operação cancelada!")
            dt = RealizaConecaoMysqlDataTable("select id from gw_produto_mult where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_principal='" & _codigoProduto & "' and codigo_mult='" & _codigoProdutoTamanho & "'")
            If dt.Rows.Count > 0 Then Throw New Exception("Produto já cadastrado,operação cancelada!")

            'CARREGA O PRODUTO PRINCIPAL
            Dim desc_principal As String = ""
            Dim desc_tamanho As String = ""
            If CarregaVariaveisProdutoSelecionado(_codigoProduto, "") Then
                desc_principal = _descricaoProduto
                'caarega a descricao do tamanho
                If CarregaVariaveisProdutoSelecionado(_codigoProdutoTamanho, "") Then
                    desc_tamanho = _descricaoProduto
                    'grava os dados*****
                    RealizaConecaoMysqlDataTable("insert into gw_produto_mult (idloja,numero_caixa,codigo_operador,nome_operador,codigo_principal,descricao_principal,titulo,codigo_mult,descricao_mult,datahora,ordem) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & _codigoProduto & "','" & MySqlHelper.EscapeString(If(desc_principal, "")) & "','" & MySqlHelper.EscapeString(If(_tituloTamanho, "")) & "','" & _codigoProdutoTamanho & "','" & MySqlHelper.EscapeString(If(_descricaoProduto, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & "0" & "')")
                Else
                    Throw New Exception("Não foi possível selecionar o produto!")
                End If
            Else
                Throw New Exception("Produto principal não foi encontrado!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub ExcluiTamanhoProduto(ByVal idCancelamento As Double)
        Try
            RealizaConecaoMysqlDataTable("update gw_produto_mult set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' where id='" & idCancelamento & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaListagemTamanho() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_produto_mult where excluido=0 and idloja='" & IdLojaCadastro & "' and codigo_principal='" & _codigoProduto & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaPizzaAdicional() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select subgrupo from gw_produto_pizza_adicionais where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto='" & _codigoProduto & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaPizzaMassa() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select subgrupo from gw_produto_pizza_massa where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto='" & _codigoProduto & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaPizzaBorda() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select subgrupo from gw_produto_pizza_borda where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto='" & _codigoProduto & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaPizzaMontagem() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select subgrupo from gw_produto_pizza_subgrupo where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto='" & _codigoProduto & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function ObterCustoProduto() As Decimal
        Try
            If CarregaVariaveisProdutoSelecionado(_codigoProduto, "") Then
                If Not Montado.Montado Then
                    _precoCompra = FormataMoedaBrasil2CasasDecimais(CDec(_precoCompra) / CDec(_fatorProduto))
                Else
                    Dim dt As New DataTable
                    Dim valor As Decimal = 0
                    dt = CarregaListagemMontado()
                    For i = 0 To dt.Rows.Count - 1
                        If CarregaVariaveisProdutoSelecionado(dt.Rows(i)("Código").ToString, "") Then
                            valor += FormataMoedaBrasil2CasasDecimais(CDec(_precoCompra) / CDec(_fatorProduto)) * CDec(dt.Rows(i)("Qtd"))
                        End If
                    Next
                    Return valor
                End If
                Return _precoCompra
            Else
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ObterValorProdutoMontado() As Decimal
        Try
            Dim dt As New DataTable
            Dim valor As Decimal
            dt = RealizaConecaoMysqlDataTable("select * from gw_produto_montado where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto_principal='" & _codigoProduto & "'")
            For i = 0 To dt.Rows.Count - 1
                Dim valunit As Decimal
                If CarregaVariaveisProdutoSelecionado(dt.Rows(i)("codigo_montado"), "") Then
                    valunit = _precoVenda
                Else
                    valunit = 0
                End If
                Dim qtd As Decimal = dt.Rows(i)("qtd")
                valor = valor + (valunit * qtd)
            Next
            Return valor
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaListagemMontado() As DataTable
        Try
            Dim dt As New DataTable
            Dim dtRet As New DataTable
            Dim subtotal As Decimal
            Dim valunit As Decimal
            Dim qtd As Decimal


            dtRet.Columns.Add("Código", GetType(Double))
            dtRet.Columns.Add("Descrição", GetType(String))
            dtRet.Columns.Add("V.Unitário", GetType(Double))
            dtRet.Columns.Add("Qtd", GetType(Double))
            dtRet.Columns.Add("Und", GetType(String))
            dtRet.Columns.Add("Total", GetType(Double))

            dt = RealizaConecaoMysqlDataTable("select * from gw_produto_montado where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto_principal='" & _codigoProduto & "'")
            For i = 0 To dt.Rows.Count - 1
                If CarregaVariaveisProdutoSelecionado(dt.Rows(i)("codigo_montado"), "") Then
                    valunit = _precoVenda
                Else
                    valunit = 0
                End If
                qtd = dt.Rows(i)("qtd")
                subtotal = valunit * qtd
                dtRet.Rows.Add(dt.Rows(i)("codigo_montado"), _descricaoProduto, _precoVenda, dt.Rows(i)("qtd"), _unidadeVenda, subtotal)
            Next
            Return dtRet
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function GeraCodigoProduto() As String
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo from gw_produto where excluido=0 and idloja='" & IdLojaCadastro & "' order by codigo desc limit 0,1")
            If dt.Rows.Count > 0 Then
                Return CDbl(dt.Rows(0)("codigo")) + 1
            Else
                Return "1"
            End If
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function

    Public Function VerificaProdutoHabilitadoBalanca() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and produto_balanca=1 limit 0,1")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function


    Public Function VerificaProdutoVinculadoFornecedor() As String
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo_produto from gw_produto_referencia where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and cnpj='" & MySqlHelper.EscapeString(If(_cnpjFornecedorReferencia, "")) & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoReferenciaFornecedor, "")) & "'")
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("codigo_produto")
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function VerificaCodigoReferenciaFornecedor(Optional RetornarException As Boolean = True) As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id,codigo,cnpj,razao_social from gw_produto_referencia where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoReferenciaFornecedor, "")) & "' and cnpj='" & MySqlHelper.EscapeString(If(_cnpjFornecedorReferencia, "")) & "'")
            Dim texto As String = ""
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    texto = texto & "Cnpj: " & dt.Rows(i)("cnpj") & " Razão: " & dt.Rows(0)("razao_social") & vbCrLf
                Next
                If RetornarException Then Throw New Exception("Este código de referencia já esta cadastrado segue o retorno:" & vbCrLf & texto)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ObterFatorFornecedor() As String
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select fator,und_compra,und_venda from gw_produto_referencia where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and cnpj='" & MySqlHelper.EscapeString(If(_cnpjFornecedorReferencia, "")) & "' and codigo_produto='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")
            If dt.Rows.Count > 0 Then
                _fatorReferenciaFornecedor = dt.Rows(0)("fator")
                _fornecedorUndCompra = dt.Rows(0)("und_compra")
                _fornecedorUndVenda = dt.Rows(0)("und_venda")
                Return dt.Rows(0)("fator")
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function VerificaProdutoComFichaTecnica() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_estoque_fichatecnica where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produtomaster='" & _codigoProduto & "' limit 0,1")
            If dt.Rows.Count > 0 Then Return True
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CalculaMarkup() As Boolean
        Try
            If Not IsNumeric(_precoCompra) Then Throw New Exception("Preço de compra inválido,operação cancelada!")
            If _precoCompra <= 0 Then Throw New Exception("Preço de compra inválido,operação cancelada!")
            Dim markup As Double
            'FATOR DO MARKUP
            markup = (_markupIcms + _markupPis + _markupCofins + _markupIpi + _markupIss + _markupCartao + _markupComissao + _markupLucro)
            _markupFatorMarkup = (100 - markup) / 100
            _markupValorSugerido = _precoCompra / _markupFatorMarkup
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ConsultaProdutoProcura() As DataTable
        Try
            If IsNothing(estoque) Then
                estoque = New cls_historico_estoque
            End If

            Dim qtdEstoque As Double = 0

            Dim Sql As String = ""
            If ConfiguracaoSistema.SetorProcura.Filtro.NaoExibirProdutoEstoque = True Then
                Sql = " and nao_visualizar=0"
            End If

            Dim str As String = ""
            Dim dt As New DataTable
            Dim dtRet As New DataTable
            dtRet.Columns.Add("Código", GetType(Double))
            dtRet.Columns.Add("Descrição", GetType(String))
            dtRet.Columns.Add("Grupo", GetType(String))
            dtRet.Columns.Add("SubGrupo", GetType(String))
            dtRet.Columns.Add("Preço de Compra", GetType(Double))
            dtRet.Columns.Add("Und Compra", GetType(String))
            dtRet.Columns.Add("Preço de Venda", GetType(Double))
            dtRet.Columns.Add("Und Venda", GetType(String))
            dtRet.Columns.Add("Fator", GetType(Double))
            dtRet.Columns.Add("Estoque Atual", GetType(Double))
            Dim criterio As String = MySqlHelper.EscapeString(If(_criterioProcura, ""))
            Select Case _opcaoProcura
                Case Is = "Descrição"
                    str = "select * from gw_produto where excluido=0" & Sql & " and idloja='" & _idLojaCadastro & "' and descricao like '%" & criterio & "%'"
                Case Is = "Grupo"
                    str = "select * from gw_produto where excluido=0" & Sql & " and idloja='" & _idLojaCadastro & "' and grupo like '%" & criterio & "%'"
                Case Is = "SubGrupo"
                    str = "select * from gw_produto where excluido=0" & Sql & " and idloja='" & _idLojaCadastro & "' and subgrupo like '%" & criterio & "%'"
                Case Is = "Código"
                    str = "select * from gw_produto where excluido=0" & Sql & " and idloja='" & _idLojaCadastro & "' and codigo='" & criterio & "'"
                Case Else
                    str = "select * from gw_produto where excluido=0" & Sql & " and idloja='" & _idLojaCadastro & "' and codigo='" & criterio & "'"
            End Select
            dt = RealizaConecaoMysqlDataTable(str)
            For i = 0 To dt.Rows.Count - 1
                If Not IsNothing(_utilitarioBarra) Then
                    _utilitarioBarra.BarraProgressoEditaValor(dt.Rows.Count, i + 1, "Carregando aguarde...")
                End If

                'CONSULTA A QTD ESTOCADA DO PRODUTO

                If ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque Then
                    estoque.Data.DataEstoque = Date.Now.Date
                    estoque.DadosEstoque.setorEstoque = "ESTOQUE CENTRAL"
                    estoque.Produto.CodigoProduto = dt.Rows(i)("codigo")
                    estoque.Produto.IdLojaCadastro = _idLojaCadastro
                    estoque.Produto.SetorEstoque = "ESTOQUE CENTRAL"
                    If estoque.ObterQuantidadeProduto(True) Then
                        qtdEstoque = estoque.Produto.QtdUndVenda
                    Else
                        qtdEstoque = 0
                    End If
                Else
                    qtdEstoque = 0
                End If

                dtRet.Rows.Add(dt.Rows(i)("codigo"), dt.Rows(i)("descricao"), dt.Rows(i)("grupo"), dt.Rows(i)("subgrupo"), dt.Rows(i)("preco_compra"), dt.Rows(i)("und_compra"), dt.Rows(i)("valor_venda"), dt.Rows(i)("und_venda"), dt.Rows(i)("fator_conversao"), qtdEstoque)
            Next
            estoque = Nothing
            Return dtRet
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region


End Class
