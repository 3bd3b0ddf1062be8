Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient

Partial Public Class cls_entrada_nota

    Public Function FinalizaEntradaNfe() As Boolean
        Try
            Dim Msg As String = ""

            If IsNumeric(Me._numeroControleNfe) Then

                Fornecedor.CodigoFornecedor = Me.Emitente.CodigoFornecedor
                Fornecedor.IdLojaCadastro = mdllicenca.Idloja
                Fornecedor.CarregaInformacoesFornecedores()

                If Fornecedor.Nome = "" Then
                    Throw New Exception("Não foi possível selecionar o forncedor,operação cancelada!")
                End If

                Fornecedor.Plano1Despesas = Me.Emitente.Plano1
                Fornecedor.Plano2Despesas = Me.Emitente.Plano2
                Fornecedor.Plano3Despesas = Me.Emitente.Plano3
                Fornecedor.Plano4Despesas = Me.Emitente.Plano4

                If Not IsNumeric(Fornecedor.Gravar) Then
                    Throw New Exception("Não foi possível selecionar o fornecedor")
                End If

                If Not IsNumeric(Fornecedor.CodigoMunicipio) Then
                    Fornecedor.CodigoMunicipio = "0"
                End If

                If Not IsNumeric(Fornecedor.CEP) Then
                    Fornecedor.CEP = "0"
                End If

                If Not IsNumeric(Me.Emitente.cPais) Then
                    Me.Emitente.cPais = "0"
                End If

                Dim dt As New DataTable
                Dim fatorProduto As Double = 1
                Dim UnidadeCompra As String = ""
                Dim UnidadeVenda As String = ""
                Dim precoProduto As Double = 0

                dt = RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and idloja='" & Me._idLojaCadastro & "' and identradanfe='" & Me._numeroControleNfe & "'")

                If dt.Rows.Count > 0 Then

                    For I As Integer = 0 To dt.Rows.Count - 1

                        ProdutoCadastro.IdLojaCadastro = Me._idLojaEstoque
                        ProdutoCadastro.CodigoProduto = IIf(dt.Rows(I).Item("codigo_produto") = "0", "", dt.Rows(I).Item("codigo_produto"))

                        If IsNumeric(dt.Rows(I).Item("codigo_produto")) And dt.Rows(I).Item("codigo_produto") <> "0" Then
                            ProdutoCadastro.CarregaVariaveisProdutoSelecionado(dt.Rows(I).Item("codigo_produto"), "")
                        Else
                            ProdutoCadastro.DescricaoProduto = ""
                        End If

                        If ProdutoCadastro.DescricaoProduto = "" Then

                            ProdutoCadastro.Grupo = dt.Rows(I).Item("grupo")
                            ProdutoCadastro.SubGrupo = dt.Rows(I).Item("subgrupo1")
                            ProdutoCadastro.DespesaPlano1 = dt.Rows(I).Item("plano1")
                            ProdutoCadastro.DespesaPlano2 = dt.Rows(I).Item("plano2")
                            ProdutoCadastro.DespesaPlano3 = dt.Rows(I).Item("plano3")
                            ProdutoCadastro.DespesaPlano4 = dt.Rows(I).Item("plano4")

                            ProdutoCadastro.CodigoReferenciaFornecedor = dt.Rows(I).Item("cProd")
                            ProdutoCadastro.CodigoReferenciaFornecedor = dt.Rows(I).Item("cEAN")
                            ProdutoCadastro.DescricaoProduto = dt.Rows(I).Item("xProd")
                            ProdutoCadastro.CodigoNcm = dt.Rows(I).Item("NCM")
                            ProdutoCadastro.UnidadeCompra = dt.Rows(I).Item("uCom")
                            ProdutoCadastro.FornecedorUndCompra = dt.Rows(I).Item("uCom")
                            ProdutoCadastro.PrecoCompra = dt.Rows(I).Item("vUnCom")
                            ProdutoCadastro.ChkEstoque = dt.Rows(I).Item("prod_estoque")
                            ProdutoCadastro.FatorProduto = dt.Rows(I).Item("prod_fator")
                            ProdutoCadastro.UnidadeVenda = dt.Rows(I).Item("unidade_venda")
                            ProdutoCadastro.FornecedorUndVenda = dt.Rows(I).Item("unidade_venda")

                            ProdutoCadastro.CnpjFornecedorReferencia = dt.Rows(I).Item("cnpj")
                            ProdutoCadastro.RazaoSocialFornecedor = Fornecedor.Nome
                            ProdutoCadastro.CodigoReferenciaFornecedor = dt.Rows(I).Item("cProd")
                            ProdutoCadastro.FatorReferenciaFornecedor = dt.Rows(I).Item("prod_fator")

                            If Not ProdutoCadastro.GravarProduto(Nothing, Nothing) Then
                                Throw New Exception("Não foi possível selecionar o produto Código: " & dt.Rows(I).Item("codigo_produto"))
                            End If

                            ProdutoCadastro.CodigoProduto = ProdutoCadastro.ObterCodigoGerado

                        End If

                        'Atualizando Dados

                        ProdutoCadastro.DespesaPlano1 = dt.Rows(I).Item("plano1")
                        ProdutoCadastro.DespesaPlano2 = dt.Rows(I).Item("plano2")
                        ProdutoCadastro.DespesaPlano3 = dt.Rows(I).Item("plano3")
                        ProdutoCadastro.DespesaPlano4 = dt.Rows(I).Item("plano4")
                        ProdutoCadastro.Grupo = dt.Rows(I).Item("grupo")
                        ProdutoCadastro.SubGrupo = dt.Rows(I).Item("subgrupo1")
                        ProdutoCadastro.ChkEstoque = dt.Rows(I).Item("prod_estoque")
                        Dim valorImpostsos As Double = dt.Rows(I).Item("valor_st") + dt.Rows(I).Item("valor_ipi")
                        Dim valorFinal As Double = (dt.Rows(I).Item("vProd") + valorImpostsos) / dt.Rows(I).Item("qCom")
                        ProdutoCadastro.PrecoCompra = valorFinal

                        fatorProduto = ProdutoCadastro.FatorProduto
                        UnidadeCompra = ProdutoCadastro.UnidadeCompra
                        UnidadeVenda = ProdutoCadastro.UnidadeVenda

                        precoProduto = (dt.Rows(I).Item("vUnCom") / dt.Rows(I).Item("prod_fator")) * fatorProduto
                        ProdutoCadastro.UnidadeCompra = dt.Rows(I).Item("uCom")
                        ProdutoCadastro.UnidadeVenda = dt.Rows(I).Item("unidade_venda")

                        ProdutoCadastro.FatorProduto = dt.Rows(I).Item("prod_fator")
                        ProdutoCadastro.CnpjFornecedorReferencia = dt.Rows(I).Item("cnpj")
                        ProdutoCadastro.RazaoSocialFornecedor = Fornecedor.Nome
                        ProdutoCadastro.CodigoReferenciaFornecedor = dt.Rows(I).Item("cProd")
                        ProdutoCadastro.OrigemMercadoria = CInt(ProdutoNfe.OrigemMercadoria)
                        ProdutoCadastro.FatorReferenciaFornecedor = dt.Rows(I).Item("prod_fator")
                        ProdutoCadastro.FornecedorUndVenda = dt.Rows(I).Item("unidade_venda")
                        ProdutoCadastro.FornecedorUndCompra = dt.Rows(I).Item("uCom")

                        RealizaConecaoMysqlDataTable("update gw_compras_produto set codigo_produto='" & ProdutoCadastro.CodigoProduto & "',vUnCom='" & FormataMoedaMysql(ProdutoCadastro.PrecoCompra) & "',vDesc=0,vOutro=0 where id='" & dt.Rows(I).Item("id") & "'")

                        If Not ProdutoCadastro.GravarProduto(Nothing, Nothing) Then
                            Throw New Exception("Não foi possível alterar o produto Código: " & dt.Rows(I).Item("codigo_produto"))
                        End If

                        If IsNothing(Ultilitario) Then
                            Ultilitario = New cls_utilitarios
                        End If

                        EstoqueControle.Produto.CodigoProduto = ProdutoCadastro.CodigoProduto
                        EstoqueControle.Produto.IdLojaCadastro = Me._idLojaEstoque
                        EstoqueControle.Produto.QtdUndCompra = dt.Rows(I).Item("qCom")
                        EstoqueControle.Produto.QtdUndVenda = dt.Rows(I).Item("qCom")
                        EstoqueControle.Produto.QtdTotalCompraInformada = dt.Rows(I).Item("qCom")
                        EstoqueControle.Produto.QtdTotalVendaInformada = dt.Rows(I).Item("qCom") * dt.Rows(I).Item("prod_fator")
                        EstoqueControle.Produto.SetorEstoque = Me._setorEstoque
                        EstoqueControle.Produto.UndCompra = dt.Rows(I).Item("uCom")
                        EstoqueControle.Produto.UndVenda = dt.Rows(I).Item("unidade_venda")
                        EstoqueControle.Produto.UnidadeSelecionada = UnidadeProduto.COMPRA

                        EstoqueControle.Data.DataEstoque = Me.IdentificacaoNFe.DataEmissao
                        EstoqueControle.DadosEstoque.NumeroReferencia = dt.Rows(I).Item("identradanfe")
                        EstoqueControle.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                        EstoqueControle.DadosEstoque.SetorOperacao = SetorOperacao.COMPRAS
                        EstoqueControle.DadosEstoque.SetorPerdaConsumo = ""
                        EstoqueControle.DadosEstoque.DescricaoOperacao = "Entrada de Nota Fiscal Nº: " & dt.Rows(I).Item("nfe_numero") & " Nº Ctrl: " & dt.Rows(I).Item("identradanfe") & vbCrLf & "Fornecedor: " & dt.Rows(I).Item("fantasia") & " ( Cnpj: " & dt.Rows(I).Item("CNPJ") & ")" & vbCrLf & " Empresa Entrada: " & Ultilitario.ObterNomeEmpresaPeloCodigoInformado(CInt(Me._idLojaEstoque)) & " Estoque Entrada: " & Me._setorEstoque & vbCrLf & "Data Operação: " & Date.Now & " Data Estoque: " & Me.IdentificacaoNFe.DataEmissao & " Operador: " & NomeUsuarioAbertura

                        EstoqueControle.GravaProdutoEstoqueNovo()

                        'corrigindo a loja de  estoque e o setor da entrada
                        RealizaConecaoMysqlDataTable("update gw_compras_produto set idloja_estoque='" & Me._idLojaEstoque & "',setor_estoque='" & Me._setorEstoque & "' where id='" & dt.Rows(I).Item("id") & "'")

                        ProdutoCadastro.FatorProduto = fatorProduto
                        ProdutoCadastro.UnidadeCompra = UnidadeCompra
                        ProdutoCadastro.UnidadeVenda = UnidadeVenda
                        ProdutoCadastro.PrecoCompra = precoProduto

                        If Not ProdutoCadastro.GravarProduto(Nothing, Nothing) Then
                            Throw New Exception("Não foi possível alterar o produto Código: " & dt.Rows(I).Item("codigo_produto"))
                        End If

                    Next

                Else
                    Throw New Exception("Não foi possível selecionar os produtos desta nota fiscal,operação cancelada!")
                End If

                RealizaConecaoMysqlDataTable("insert into gw_compras_destinatario (numero_caixa,idloja,codigo_operador,nome_operador,datahora_operacao,finalizado,data_base,nfe_numero,cnpj_nfe,CNPJ,xNome,IE,email,xLgr,nro,xCpl,xBairro,cMun,xMun,UF,CEP,cPais,xPais,fone,identradanfe,CPF,idEstrangeiro,IM) values ('" & mdllicenca.NumeroCaixa & "','" & Me._idLojaCadastro & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & "1" & "','" & FormataDataMysql(Me.IdentificacaoNFe.DataEmissao) & "','" & MySqlHelper.EscapeString(Me.IdentificacaoNFe.nNF & "") & "','" & MySqlHelper.EscapeString(Fornecedor.CnpjCpf & "") & "','" & MySqlHelper.EscapeString(Fornecedor.CnpjCpf & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Nome & "") & "','" & MySqlHelper.EscapeString(Fornecedor.InscricaoEstadual & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Email & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Endereco & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Numero & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Complemento & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Bairro & "") & "','" & MySqlHelper.EscapeString(Fornecedor.CodigoMunicipio & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Cidade & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Estado & "") & "','" & MySqlHelper.EscapeString(Fornecedor.CEP & "") & "','" & MySqlHelper.EscapeString(Me.Emitente.cPais & "") & "','" & MySqlHelper.EscapeString(Me.Emitente.xPais & "") & "','" & MySqlHelper.EscapeString(Fornecedor.Telefone & "") & "','" & Me._numeroControleNfe & "','" & MySqlHelper.EscapeString(Fornecedor.CnpjCpf & "") & "','" & MySqlHelper.EscapeString(Me.Emitente.IEST & "") & "','" & MySqlHelper.EscapeString(Fornecedor.InscricaoMunicipal & "") & "')")

                RealizaConecaoMysqlDataTable("update gw_compras_produto set datahora_operacao='" & ObterDataHoraPadraoMysql() & "',finalizado='" & "1" & "',data_base='" & FormataDataMysql(Me.IdentificacaoNFe.DataEmissao) & "',bonificada='" & Me._bonificada & "' where excluido=0 and idloja='" & Me._idLojaCadastro & "' and identradanfe='" & Me._numeroControleNfe & "'")

                RealizaConecaoMysqlDataTable("update gw_compras_entrada set finalizado=1,data_base='" & FormataDataMysql(Me.IdentificacaoNFe.DataEmissao) & "',plano1='" & Me.Emitente.Plano1 & "',plano2='" & Me.Emitente.Plano2 & "',plano3='" & Me.Emitente.Plano3 & "',plano4='" & Me.Emitente.Plano4 & "',total_nfe='" & FormataMoedaMysql(Me.ObterValorNotaFiscal) & "' where excluido=0 and idloja='" & Me._idLojaCadastro & "' and id='" & Me._numeroControleNfe & "'")

                RealizaConecaoMysqlDataTable("update gw_compras_entrada set ICMSTot_vProd='" & FormataMoedaMysql(Me.TotalNfe.vProd) & "',ICMSTot_vFrete='" & FormataMoedaMysql(Me.TotalNfe.vFrete) & "',ICMSTot_vSeg='" & FormataMoedaMysql(Me.TotalNfe.vSeg) & "',ICMSTot_vDesc='" & FormataMoedaMysql(Me.TotalNfe.vDesc) & "',ICMSTot_vIPI='" & FormataMoedaMysql(Me.TotalNfe.vIPI) & "',ICMSTot_vOutro='" & FormataMoedaMysql(Me.TotalNfe.vOutro) & "',ICMSTot_vNF='" & FormataMoedaMysql(Me.TotalNfe.vNF) & "',total_nfe='" & FormataMoedaMysql(Me.TotalNfe.vNF) & "' where excluido=0 and idloja='" & Me._idLojaCadastro & "' and id='" & Me._numeroControleNfe & "'")

                If IsNumeric(Me._numeroPedidoCompra) And Me._numeroPedidoCompra <> "0" Then
                    RealizaConecaoMysqlDataTable("update gw_compras_cotacao set entregue=1,idcontrolenfe='" & Me._numeroControleNfe & "',data_entrega='" & ObterDataAtualPadraoMysql() & "',cod_op_recebimento='" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "',nome_op_recebimento='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',numero_nfe='" & MySqlHelper.EscapeString(Me.IdentificacaoNFe.nNF & "") & "',idcontrolenfe='" & Me._numeroControleNfe & "' where excluido=0 and idloja='" & Me._idLojaCadastro & "' and numero_pedido='" & Me._numeroPedidoCompra & "'")
                End If

                'Atualiza Fluxo Financeiro

                Dim num_conta As String = ""
                If Me._bonificada = "0" Then

                    cadastroFormaPagamento.IdLojaCadastro = Me._idLojaCadastro
                    cadastroFormaPagamento.DescricaoFormaRecebimento = "BOLETO"
                    cadastroFormaPagamento.TipoFormaRecebimento = "BOLETO"

                    If Not cadastroFormaPagamento.CarregaVariaveisFormaRecebimento(True) Then
                        cadastroFormaPagamento.DescricaoFormaRecebimento = "BOLETO"
                        cadastroFormaPagamento.TipoFormaRecebimento = "BOLETO"
                        cadastroFormaPagamento.GravaFormaRecebimento()
                    End If

                    dt = RealizaConecaoMysqlDataTable("select * from gw_compras_duplicatas where excluido=0 and idloja='" & Me._idLojaCadastro & "' and identradanfe='" & Me._numeroControleNfe & "'")

                    If dt.Rows.Count > 0 Then

                        For c As Integer = 0 To dt.Rows.Count - 1

                            Financeiro.DadosGerais.IdLojaCadastro = Me._idLojaCadastro
                            Financeiro.DadosGerais.IdConta = ""

                            Financeiro.CredorDevedor.SetorCadastro = SetorCadastro.FORNECEDORES
                            Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                            Financeiro.CredorDevedor.CodigoCredorDevedor = Me.Emitente.CodigoFornecedor
                            Financeiro.CredorDevedor.Fantasia = Me.Emitente.xFant
                            Financeiro.CredorDevedor.RazaoSocial = Me.Emitente.xNome
                            Financeiro.CredorDevedor.PlanoConta1 = Me.Emitente.Plano1
                            Financeiro.CredorDevedor.PlanoConta2 = Me.Emitente.Plano2
                            Financeiro.CredorDevedor.PlanoConta3 = Me.Emitente.Plano3
                            Financeiro.CredorDevedor.PlanoConta4 = Me.Emitente.Plano4
                            Financeiro.Valores.FormaPagamento = "BOLETO"
                            Financeiro.DadosGerais.NumeroReferencia = Me._numeroControleNfe
                            Financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.COMPRAS
                            Financeiro.Valores.tipoPagamento = "BOLETO"

                            If Fornecedor.ConsultaBancoFornecedor = True Then
                                Financeiro.DadosBanco.CodigoBanco = Fornecedor.CodigoBanco
                                Financeiro.DadosBanco.NomeBanco = Fornecedor.NomeBanco
                            Else
                                Financeiro.DadosBanco.CodigoBanco = ""
                                Financeiro.DadosBanco.NomeBanco = ""
                            End If

                            Financeiro.DadosBanco.NomeCarteiraBancaria = ""
                            Financeiro.Valores.DescontoPorcentagem = "0"
                            Financeiro.Valores.ValorBruto = dt.Rows(c).Item("vDup")
                            Financeiro.Valores.Acrescimo = "0"
                            Financeiro.Valores.Desconto = "0"
                            Financeiro.Valores.ValorLiquido = dt.Rows(c).Item("vDup")
                            Financeiro.Datas.DataEmissao = Me.IdentificacaoNFe.DataEmissao
                            Financeiro.Datas.DataVencimento = dt.Rows(c).Item("dVenc")
                            Financeiro.Valores.DiasPagamento = "0"
                            Financeiro.DadosGerais.CodigoBarras = "0"
                            Financeiro.DadosGerais.NumeroDocumento = Me.IdentificacaoNFe.nNF
                            Financeiro.DadosGerais.NaoIncluirCadastro = False
                            Financeiro.DadosGerais.ObsConta = "Entrada Nota Fiscal Nº: " & dt.Rows(c).Item("nfe_numero")

                            If Not Financeiro.GravaConta() Then
                                Throw New Exception("Erro ao gravar as duplicatas no financeiro!")
                            End If

                            num_conta = Financeiro.ObterNumeroContaLancada

                            If Not IsNumeric(num_conta) Then
                                Throw New Exception("Erro ao gravar as duplicatas no financeiro!")
                            End If

                            RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set finalizado=1,codigo_operador='" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',data_base='" & FormataDataMysql(Me.IdentificacaoNFe.DataEmissao) & "',numero_conta='" & num_conta & "' where id='" & dt.Rows(c).Item("id") & "'")

                        Next

                    End If

                End If

                Return True

            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
