Imports System.IO
Imports BoletoNet
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraNavBar
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraRichEdit.API.Native

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports DevExpress.XtraPdfViewer
Imports System.Drawing.Drawing2D

Partial Public Class cls_produto_venda

    Public Function GravarProduto(imagemProduto As PictureEdit, Optional utilitariosProduto As cls_utilitarios = Nothing) As Boolean

        Try

            If Not IsNothing(utilitariosProduto) Then
                utilitariosProduto.BarraProgressoEditaValor(4, 1, "Gravando produto aguarde...")
            End If

            If Not IsNumeric(CodigoProduto) Then CodigoProduto = GeraCodigoProduto()

            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo from gw_produto where excluido=0 and idloja='" & IdLojaCadastro & "' and codigo='" & CodigoProduto & "'")

            If dt.Rows.Count <= 0 Then
                RealizaConecaoMysqlDataTable("insert into gw_produto (idloja,codigo,datahora) values ('" & IdLojaCadastro & "','" & CodigoProduto & "','" & ObterDataHoraPadraoMysql() & "')")
            End If
            If Not IsNumeric(_precoVenda) Then _precoVenda = "0"
            If Not IsNumeric(_aliquotaProduto) Then _aliquotaProduto = "0"
            If Not IsNumeric(_precoCompra) Then _precoCompra = "0"
            If Not IsNumeric(_fatorProduto) Then _fatorProduto = "1"
            If Not IsNumeric(_chkEstoque) Then _chkEstoque = "0"
            If Not IsNumeric(_estoqueMinimo) Then _estoqueMinimo = "0"

            If Not IsNumeric(_chkProducao) Then _chkProducao = "0"
            If Not IsNumeric(_chkCobrarServico) Then _chkCobrarServico = "0"
            If Not IsNumeric(_chkCombo) Then _chkCombo = "0"
            If Not IsNumeric(_chkEstoque) Then _chkEstoque = "0"

            If Not IsNumeric(_chkMontagemProduto) Then _chkMontagemProduto = "0"

            If Not IsNumeric(_chkPizza) Then _chkPizza = "0"
            If Not IsNumeric(_chkPizzaBorda) Then _chkPizzaBorda = "0"
            If Not IsNumeric(_chkPizzaMassaFina) Then _chkPizzaMassaFina = "0"
            If Not IsNumeric(_chkPizzaMassaGrossa) Then _chkPizzaMassaGrossa = "0"
            If Not IsNumeric(_chkPizzaMassaMedia) Then _chkPizzaMassaMedia = "0"
            If Not IsNumeric(_chkPizzaMeio) Then _chkPizzaMeio = "0"
            If Not IsNumeric(_chkPizzaQuarto) Then _chkPizzaQuarto = "0"
            If Not IsNumeric(_chkPizzaTerco) Then _chkPizzaTerco = "0"

            If Not IsNumeric(_chkProducao) Then _chkProducao = "0"
            If Not IsNumeric(_chkServico) Then _chkServico = "0"
            If Not IsNumeric(_diasVencimento) Then _diasVencimento = "0"
            If Not IsNumeric(_chkServicoGw) Then _chkServicoGw = "0"
            If Not IsNumeric(_chkSoftwareGw) Then _chkSoftwareGw = "0"
            If Not IsNumeric(_chkBalanca) Then _chkBalanca = "0"
            If Not IsNumeric(_chkSoftwareCobrado) Then _chkSoftwareCobrado = "0"
            If Not IsNumeric(_codigoReferencia) Then _codigoReferencia = "0"

            If Not IsNumeric(_fatorReferenciaFornecedor) Then _fatorReferenciaFornecedor = _fatorProduto
            If _fatorReferenciaFornecedor <= 0 Then _fatorReferenciaFornecedor = "1"

            _descricaoProdutoEcommerce = Replace(_descricaoProdutoEcommerce, "'", "")

            If _iatProduto = "" Then _iatProduto = "T"
            If _ipttProduto = "" Then _ipttProduto = "T"

            If Not _origemMercadoria = "" Then
                Select Case Mid(_origemMercadoria, 1, 1)
                    Case "0" : _origemMercadoria = "0-Nacional"
                    Case "1" : _origemMercadoria = "1-Estrangeira-Importação direta"
                    Case "2" : _origemMercadoria = "2-Estrangeira-Adquirida no mercado interno"
                    Case "3" : _origemMercadoria = "3-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% e inferior ou igual a 70%"
                    Case "4" : _origemMercadoria = "4-Nacional, cuja produção tenha sido feita em conformidade com os processos produtivos básicos de que tratam as legislações citadas nos Ajustes"
                    Case "5" : _origemMercadoria = "5-Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40%"
                    Case "6" : _origemMercadoria = "6-Estrangeira - Importação direta, sem similar nacional, constante em lista da CAMEX e gás natural"
                    Case "7" : _origemMercadoria = "7-Estrangeira - Adquirida no mercado interno, sem similar nacional, constante lista CAMEX e gás natural"
                    Case "8" : _origemMercadoria = "8-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%"
                    Case Else : _origemMercadoria = ""
                End Select
            End If

            ConsultaMysqlParametros("update gw_produto set descricao=@p0,grupo=@p1" &
                                          ",subgrupo=@p2" &
                                          ",valor_venda='" & FormataMoedaMysql(PrecoVenda) &
                                          "',und_venda=@p3" &
                                          ",tributo=@p4" &
                                          ",alicota='" & FormataMoedaMysql(AliquotaProduto) &
                                          "',impressao=@p5" &
                                          ",idloja='" & IdLojaCadastro &
                                          "',numero_caixa='" & NumeroCaixa &
                                          "',datahora='" & ObterDataHoraPadraoMysql() &
                                          "',codigo_operador='" & CodigoUsuarioAbertura &
                                          "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) &
                                          "',codigo_ncm=@p6" &
                                          ",ean=@p7" &
                                          ",cfop=@p8" &
                                          ",preco_compra='" & FormataMoedaMysql(PrecoCompra) &
                                          "',und_compra=@p9" &
                                          ",fator_conversao='" & FormataMoedaMysql4CasasDecimais(FatorProduto) &
                                          "',nao_visualizar='" & ChkEstoque &
                                          "',qtd_estoque_minima='" & FormataMoedaMysql4CasasDecimais(EstoqueMinimo) &
                                          "',producao='" & ChkProducao &
                                          "',servico='" & ChkServico &
                                          "',software_gw='" & ChkSoftwareGw &
                                          "',servico_gw='" & ChkServicoGw &
                                          "',ecf_iat=@p10" &
                                          ",ecf_iptt=@p11" &
                                          ",origem_produto='" & OrigemMercadoria &
                                          "',grupo_fiscal=@p12" &
                                          ",codigo_fiscal_servico=@p13" &
                                          ",cfop_dentro=@p8" &
                                          ",cfop_fora=@p14" &
                                          ",cobrar_servico='" & ChkCobraServico &
                                          "',gw_cobrado='" & ChkSoftwareCobrado &
                                          "',codigo_referencia='" & CodigoReferencia &
                                          "',grupo_fiscal_nfe=@p15" &
                                          ",montagem='" & _chkMontagemProduto &
                                          "',pizza='" & _chkPizza &
                                          "',borda='" & _chkPizzaBorda &
                                          "',meio='" & _chkPizzaMeio &
                                          "',terco='" & ChkPizzaTerco &
                                          "',quarto='" & _chkPizzaQuarto &
                                          "',fina='" & _chkPizzaMassaFina &
                                          "',media='" & _chkPizzaMassaMedia &
                                          "',grossa='" & _chkPizzaMassaGrossa &
                                          "',combo='" & _chkCombo &
                                          "',plano1_compras=@p16" &
                                          ",plano2_compras=@p17" &
                                          ",plano3_compras=@p18" &
                                          ",plano4_compras=@p19" &
                                          ",plano1_vendas=@p20" &
                                          ",plano2_vendas=@p21" &
                                          ",plano3_vendas=@p22" &
                                          ",plano4_vendas=@p23" &
                                          ",dias_vencimento='" & _diasVencimento &
                                          "',produto_balanca='" & _chkBalanca &
                                          "',receita_produto=@p24" &
                                          ",codigo_departamento=@p25" &
                                          ",codigo_etiqueta=@p26" &
                                          ",iss_codigo_fiscal_proprio=@p27" &
                                          ",codigo_cest=@p28" &
                                          ",grupo_markup=@p29" &
                                          ",ipi_codigo_classeenquadramento=@p30" &
                                          ",ipi_cnpjprodutos=@p31" &
                                          ",ipi_codigoselo=@p32" &
                                          ",ipi_qtdselo=@p33" &
                                          ",ipi_codigoenquadramento=@p34" &
                                          ",produto_motado=" & Montado.Montado &
                                          ",obs_produto=@p35" &
                                          ",grupo_ipi=@p36" &
                                          ",aliquota_ipi='" & FormataMoedaMysql(_aliquotaIpi) &
                                          "',loja_virtual=" & _ecommerce &
                                          ",tabela_preco_ecommerce=@p37" &
                                          ",descricao_ecommerce=@p38" &
                                          " where codigo='" & CodigoProduto & "' and excluido=0 and idloja='" & IdLojaCadastro & "'", If(DescricaoProduto, ""), If(Grupo, ""), If(SubGrupo, ""), If(UnidadeVenda, ""), If(TributoProduto, ""), If(SetorImpressao, ""), If(CodigoNcm, ""), If(CodigoEan, ""), If(CfopDentro, ""), If(UnidadeCompra, ""), If(IatProduto, ""), If(IpttProduto, ""), If(GrupoFiscalSat, ""), If(_codigoIssFederal, ""), If(CfopFora, ""), If(GrupoFiscalNFe, ""), If(_despesaPlano1, ""), If(_despesaPlano2, ""), If(_despesaPlano3, ""), If(_despesaPlano4, ""), If(_receitaPlano1, ""), If(_receitaPlano2, ""), If(_receitaPlano3, ""), If(_receitaPlano4, ""), Mid(_receitaProduto, 1, 250), If(_codigoDepartamento, ""), If(_codigoEtiqueta, ""), If(_codigoIssMunicipal, ""), If(_codigoCest, ""), If(_grupoMarkup, ""), If(_ipiClasse, ""), If(_ipiCnpjProdutor, ""), If(_ipiCodigoSelo, ""), If(_ipiQtdSelo, ""), If(_ipiCodigoEnquadramento, ""), If(_obsProduto, ""), If(_grupoIpi, ""), If(_tabelaEcommerce, ""), If(_descricaoProdutoEcommerce, ""))

            If ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                RealizaConecaoMysqlDataTable("update gw_produto set gw_mod_mesa=" & Licenca.Mesa & ",gw_qtd_mesa=" & Licenca.MesaQtd &
                                         ",gw_mod_cartao=" & Licenca.Cartao & ",gw_qtd_cartao=" & Licenca.CartaoQtd &
                                         ",gw_mod_delivery=" & Licenca.Delivery & ",gw_qtd_delivery=" & Licenca.DeliveryQtd &
                                         ",gw_mod_balcao=" & Licenca.Balcao & ",gw_qtd_balcao=" & Licenca.BalcaoQtd &
                                         ",gw_mod_mt=" & Licenca.MicroTerminal & ",gw_qtd_mt=" & Licenca.MicroTerminalQtd &
                                         ",gw_mod_tablet=" & Licenca.Tablet & ",gw_qtd_tablet=" & Licenca.TabletQtd &
                                         ",gw_mod_gestolight=" & Licenca.GestorLight & ",gw_qtd_gestolight=" & Licenca.GestorLightQtd &
                                         ",gw_mod_gestofull=" & Licenca.GestorFull & ",gw_qtd_gestofull=" & Licenca.GestorfullQtd &
                                         ",gw_mod_orcamento=" & Licenca.GestorOrcamento & ",gw_qtd_orcamento=" & Licenca.GestorOrcamentoQtd &
                                         ",gw_mod_suporte=" & Licenca.GestorServico & ",gw_qtd_suporte=" & Licenca.GestorServicoQtd &
                                         ",gw_mod_multempresa=" & Licenca.MultEmpresa & ",gw_qtd_multempresa=" & Licenca.MultEmpresaQtd &
                                         ",gw_mod_mesalancamento=" & Licenca.MesaLancamento & ",gw_qtd_mesalancamento=" & Licenca.MesaLancamentoQtd &
                                         ",gw_mod_cartaolancamento=" & Licenca.CartaoLancamento & ",gw_qtd_cartaolancamento=" & Licenca.CartaoLancamentoQtd &
                                         ",gw_mod_deliverylancamento=" & Licenca.DeliveryLancamento & ",gw_qtd_deliverylancamento=" & Licenca.DeliveryLancamentoQtd &
                                         ",gw_mod_consultapreco=" & Licenca.ConsultaPreco & ",gw_qtd_consultapreco=" & Licenca.ConsultaPrecoQtd &
                                         ",gw_ser_instalacao=" & Licenca.Instalacao & ",gw_ser_treinamento=" & Licenca.Treinamento &
                                         ",gw_ser_aconpanhamento=" & Licenca.Acompanhamento & ",gw_ser_consultoria=" & Licenca.Consultoria &
                                         ",gw_mod_gwfast=" & Licenca.Fast & ",gw_qtd_gwfast=" & Licenca.FastQtd &
                                         ",gw_bilheteiro=" & Licenca.Bilheteiro & ",gw_bilheteiro_qtd=" & Licenca.bilheteiroQtd &
                                       ",gw_nfe=" & Licenca.GestorNFe & ",gw_nfe_qtd=" & Licenca.GestorNFeQtd &
                                        ",gw_checkout=" & Licenca.CheckOut & ",gw_checkout_qtd=" & Licenca.CheckOutQtd &
                                         ",gw_modulo_gerencial=" & Licenca.ModoGerencial &
                                         ",gw_ecommerce=" & Licenca.Ecommerce &
                                         " where codigo='" & CodigoProduto & "' and excluido=0 and idloja='" & IdLojaCadastro & "'")
            End If

            If Not IsNothing(utilitariosProduto) Then
                utilitariosProduto.BarraProgressoEditaValor(4, 2, "Gravando imagem aguarde...")
            End If
            If Montado.Montado = True And Montado.CodigoProduto > 0 And Montado.Qtd > 0 Then
                GravaProdutoMontado()
            End If

            If Not IsNothing(imagemProduto) And Not NomeFisicoImagemProduto = "" Then
                If Not Directory.Exists(Application.StartupPath & "\TempImg") Then
                    Directory.CreateDirectory(Application.StartupPath & "\TempImg")
                End If
                If File.Exists(Application.StartupPath & "\TempImg\" & IdLojaCadastro & CodigoProduto & ".jpg") = True Then
                    File.Delete(Application.StartupPath & "\TempImg\" & IdLojaCadastro & CodigoProduto & ".jpg")
                End If
                CaminhoImagem = Application.StartupPath & "\TempImg\" & IdLojaCadastro & CodigoProduto & ".jpg"
                NomeImagemProduto = IdLojaCadastro & CodigoProduto & ".jpg"

                Try
                    Dim img As System.Drawing.Image = imagemProduto.Image
                    img.Save(Application.StartupPath & "\TempImg\" & IdLojaCadastro & CodigoProduto & ".jpg")

                    If Not ProvedorGravaArquivo("/Gwfuncoes/salvararquivo.php?caminho=imagens/produtos/", Application.StartupPath & "\TempImg\" & IdLojaCadastro & CodigoProduto & ".jpg") Then

                    End If
                Catch ex As Exception

                End Try

                RealizaConecaoMysqlDataTable("update gw_produto set caminho_img='" & NomeImagemProduto & "' where codigo='" & CodigoProduto & "' and excluido=0 and idloja='" & IdLojaCadastro & "'")
            End If

            If Not _MontagemSubGrupo = "" Then '/cadastro de subgrupo para grupo montagem
                If Not MontagemVerificaSubGrupo(_MontagemSubGrupo) Then
                    grupoSubgrupo.idlojaCadastro = _idLojaCadastro
                    grupoSubgrupo.grupo = _grupo
                    grupoSubgrupo.subGrupo = _MontagemSubGrupo
                    grupoSubgrupo.CarregaInformacoesDiaSemana()
                    ConsultaMysqlParametros("insert into gw_montagem_produto (numero_caixa,datahora,codigo_operador,nome_operador,codigo_produto,subgrupo,idloja,categoria_ecommerce) values ('" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & _codigoProduto & "',@p0,'" & _idLojaCadastro & "',@p1)", If(_MontagemSubGrupo, ""), If(grupoSubgrupo.CategoriaEcommerce, ""))

                    ConsultaMysqlParametros("insert into gw_produto_adicionais (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,subgrupo,codigo_produto,descricao_produto,categoria_ecommerce) values ('" & _idLojaCadastro & "',@p0,@p1,'" & CodigoUsuarioAbertura & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "',@p2,'" & _codigoProduto & "',@p3,@p4)", If(NomeFantasia, ""), If(RazaoSocial, ""), If(_MontagemSubGrupo, ""), If(_descricaoProduto, ""), If(grupoSubgrupo.CategoriaEcommerce, ""))
                End If
            End If

            If Not _comboSubGrupoPrincipal = "" And IsNumeric(_comboQtd) Then
                If Not ComboVerificaSubGrupoCadastrado(True) = True Then
                    ConsultaMysqlParametros("insert into gw_combo (idloja,numero_caixa,codigo_operador,nome_operador,codigo_master,subgrupo,qtd,datahora) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & _codigoProduto & "',@p0,'" & FormataMoedaMysql(_comboQtd) & "','" & ObterDataHoraPadraoMysql() & "')", If(_comboSubGrupoPrincipal, ""))
                End If
            End If

            If Not _comboSubGrupoOpcional = "" And Not _comboSubGrupoPrincipalCampoTexto = "" Then
                If Not ComboVerificaSubGrupoCadastrado(False) = True Then
                    ConsultaMysqlParametros("insert into gw_combo_opcional (sub_master,sub_opcional,idloja,numero_caixa,codigo_operador,nome_operador,datahora,codigo) values (@p0,@p1,'" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & _codigoProduto & "')", If(_comboSubGrupoPrincipalCampoTexto, ""), If(_comboSubGrupoOpcional, ""))
                End If
            End If

            AlteraCodigoReferenciaFornecedor()

            If Not _tabelaPreco = "" Then
                Dim DtTabelaPreco As New DataTable
                DtTabelaPreco = ConsultaMysqlParametros("select id from gw_produto_tabela_vinculada where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_produto='" & _codigoProduto & "' and nome_tabela=@p0", If(_tabelaPreco, ""))

                If DtTabelaPreco.Rows.Count <= 0 Then
                    ConsultaMysqlParametros("insert into gw_produto_tabela_vinculada (idloja,codigo_operador,nome_operador,datahora,nome_tabela,codigo_produto) values ('" & _idLojaCadastro & "','" & CodigoUsuarioAbertura & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "',@p0,'" & _codigoProduto & "')", If(_tabelaPreco, ""))
                End If
            End If


            If Not IsNothing(utilitariosProduto) Then
                utilitariosProduto.BarraProgressoEditaValor(4, 4, "Gravando finalizando aguarde...")
            End If

            If Not IsNothing(DocDescricao) Then

                Dim Arquivo As String = _idLojaCadastro & _codigoProduto & ".Rtf"

                If Not Directory.Exists(Application.StartupPath & "\TempImg") Then
                    Directory.CreateDirectory(Application.StartupPath & "\TempImg")
                End If
                DocDescricao.SaveDocument(Application.StartupPath & "\TempImg\" & Arquivo, DocumentFormat.Rtf)

                If Not ProvedorGravaArquivo("/Gwfuncoes/salvararquivo.php?caminho=imagens/produtos/", Application.StartupPath & "\TempImg\" & Arquivo) Then

                End If

                RealizaConecaoMysqlDataTable("update gw_produto set obs_produto='" & Arquivo & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & _codigoProduto & "'")
            End If


            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try

    End Function


End Class
