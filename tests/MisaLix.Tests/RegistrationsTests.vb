Imports Xunit
Imports MisaLix

''' <summary>
''' Registrations behind the licence: each screen of the registration menus opens inside the main screen
''' and loads its list from evrafen; the saves write their rows; then the rules those saves rest on.
''' </summary>
Public Class RegistrationsTests

    <Theory>
    <InlineData("btnExportacaoEcommerce", "frm_produto_exportacao_ecommerce")>
    Public Sub MenuAbreATelaDoCadastro(botao As String, tela As String)
        NaTela(Sub() AbreEFechaPeloMenu(botao, tela))
    End Sub

    <Fact>
    Public Sub UnidadesListaGravaEProtegeAUsada()
        NaTela(Sub()
                   Banco("insert into gw_estoque_unidade (idloja,unidade,descricao) values (1,'TSTL','LISTADA')")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadastroUnidadeVenda", "frm_cadunidade"), frm_cadunidade)
                       Assert.Contains("TSTL", CType(tela.grdControlLista.DataSource, DataTable).AsEnumerable().Select(Function(r) r("Unidade").ToString))
                       Digita(tela.txtUnidade, "tstg") : Digita(tela.txtDescricao, "gravada")
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal("GRAVADA", Valor("select descricao from gw_estoque_unidade where excluido=0 and idloja=1 and unidade='TSTG'"))
                       ' A unit a product sells in is not deleted.
                       Banco("insert into gw_produto (idloja,codigo,descricao,und_venda) values (1,990001,'PRODUTO TSTG','TSTG')")
                       tela.grdViewLista.FocusedRowHandle = CType(tela.grdControlLista.DataSource, DataTable).Rows.IndexOf(CType(tela.grdControlLista.DataSource, DataTable).Select("Unidade='TSTG'")(0))
                       Mensagens.Clear() : Respostas.Enqueue("Yes")
                       tela.btnExcluir.PerformClick()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("Unidade em uso"))
                       Assert.Equal(1, Banco("select id from gw_estoque_unidade where excluido=0 and unidade='TSTG'").Rows.Count)
                       tela.Close()
                   Finally
                       Banco("delete from gw_estoque_unidade where unidade in ('TSTL','TSTG')")
                       Banco("delete from gw_produto where codigo=990001")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CfopGravaDeSaidaERecusaCodigoInvalido()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btncfop", "frm_cfop"), frm_cfop)
                       tela.optSaida.Checked = True
                       tela.txtCfop.Text = "5999" : tela.txtDescricao.Text = "CFOP DE TESTE"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal("CFOP DE TESTE", Valor("select descricao from gw_cfop where excluido=0 and cfop='5999' and entrada=0"))
                       Assert.True((New cls_Cfop).ConsultaCfop("5999"))
                       Mensagens.Clear()
                       tela.txtCfop.Text = "599"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains("Cfop informado inválido!", Mensagens)
                       Assert.Null(Valor("select id from gw_cfop where cfop='599'"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_cfop where cfop in ('5999','599')")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CfopEmUsoNoProdutoNaoSeExclui()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_produto (idloja,codigo,descricao,cfop_dentro) values (1,990002,'PRODUTO CFOP','5998')")
                   Try
                       Dim cfop As New cls_Cfop With {.IdLojaCadastro = "1", .Cfop = "5998"}
                       Assert.True(cfop.VerificaProdutoUsoCfop())
                       cfop.Cfop = "5997"
                       Assert.False(cfop.VerificaProdutoUsoCfop())
                   Finally
                       Banco("delete from gw_produto where codigo=990002")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A CFOP the system inserted (automatic) is not deleted from the CFOP screen, as it is not altered.</summary>
    <Fact>
    Public Sub CfopAutomaticoNaoSeExclui()
        NaTela(Sub()
                   Banco("insert into gw_cfop (cfop,entrada,automatico,descricao,excluido) values ('5996','0',1,'CFOP AUTOMATICO',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("btncfop", "frm_cfop"), frm_cfop)
                       Dim lista = DirectCast(tela.grdControlCfop.DataSource, DataTable)
                       tela.grdViewCfop.FocusedRowHandle = lista.Rows.IndexOf(lista.Select("Cfop='5996'")(0))
                       Chama(tela.grdControlCfop, "OnClick", EventArgs.Empty)
                       Assert.Equal("5996", tela.txtCfop.Text)
                       Mensagens.Clear()
                       tela.btnExcluir.PerformClick()
                       Espera()
                       Assert.Contains("Não é permitido a exclusão dos dados Automáticos,operação cancelada!", Mensagens)
                       Assert.Equal(0, CInt(Valor("select excluido from gw_cfop where cfop='5996'")))
                       tela.Close()
                   Finally
                       Banco("delete from gw_cfop where cfop='5996'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NaturezaDaOperacaoGravaUmaVez()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnNaturezaOperacao", "frm_natureza_operacao"), frm_natureza_operacao)
                       tela.txtDescricaoNaturezaOperacao.Text = "VENDA TESTE"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from gw_natureza_operacao where excluido=0 and idloja=1 and descricao='VENDA TESTE'").Rows.Count)
                       Mensagens.Clear()
                       tela.txtDescricaoNaturezaOperacao.Text = "VENDA TESTE"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains("Natureza da operação já cadastrada.", Mensagens)
                       Assert.Equal(1, Banco("select id from gw_natureza_operacao where descricao='VENDA TESTE'").Rows.Count)
                       Assert.Contains("VENDA TESTE", (New cls_natureza_operacao).CarregaListaNaturezaOperacao().AsEnumerable().Select(Function(r) r("Natureza da Operação").ToString))
                       tela.Close()
                   Finally
                       Banco("delete from gw_natureza_operacao where descricao='VENDA TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RegimeTributarioUmPorLojaLidoPelaNota()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnRegimeTributario", "frm_regime_tributario"), frm_regime_tributario)
                       tela.cboRegimesTributarios.Text = "REGIME NORMAL"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       tela.cboRegimesTributarios.Text = "SIMPLES NACIONAL"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from gw_regime_tributario where excluido=0 and idloja=1").Rows.Count)
                       Dim regime As New cls_regime_tributario With {.idLojaCadastro = "1"}
                       Assert.True(regime.CarregaRegimeTributario())
                       Assert.Equal("SIMPLES NACIONAL", regime.DescricaoRegimeTributario)
                       tela.Close()
                   Finally
                       Banco("delete from gw_regime_tributario where idloja=1")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub DescontoGravaParaTodosOsSubgruposERecusaAcimaDe99()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadDescontos", "frm_desconto"), frm_desconto)
                       tela.txtDescricaoDesconto.Text = "desconto teste"
                       tela.chkAplicarSubGrupos.Checked = True
                       tela.txtPercentual.Text = "10"
                       Respostas.Enqueue("No") : Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim linha = Banco("select porcentagem,todos,tipo_desconto from gw_caddesconto where excluido=0 and idloja=1 and descricao='DESCONTO TESTE'").Rows(0)
                       Assert.Equal(10D, CDec(linha("porcentagem")))
                       Assert.Equal("1", linha("todos").ToString)
                       Assert.Equal("DESCONTO", linha("tipo_desconto").ToString)
                       Mensagens.Clear()
                       tela.txtCodigoDesconto.Text = ""
                       tela.txtDescricaoDesconto.Text = "DESCONTO ALTO"
                       tela.txtPercentual.Text = "100"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("maior que 99%"))
                       Assert.Null(Valor("select id from gw_caddesconto where descricao='DESCONTO ALTO'"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_caddesconto where descricao in ('DESCONTO TESTE','DESCONTO ALTO')")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A key typed in the discount code box is filtered to digits and the box stays the screen's.</summary>
    <Fact>
    Public Sub CodigoDoDescontoSoAceitaNumeros()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("btnCadDescontos", "frm_desconto"), frm_desconto)
                   Dim caixa = tela.txtCodigoDesconto
                   Dim tecla As New KeyPressEventArgs("a"c)
                   Chama(caixa, "OnKeyPress", tecla)
                   Assert.Same(caixa, tela.txtCodigoDesconto)
                   Assert.Equal(ControlChars.NullChar, tecla.KeyChar)
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DescontoDeSubgrupoNaoRepeteOSubgrupo()
        NaTela(Sub()
                   Inicia()
                   Dim desconto As New cls_desconto With {.IdLojaCadastro = "1", .NumeroCaixa = "1", .DescricaoDesconto = "DESCONTO SUB", .todos = False, .Percentual = 5, .SubGrupo = "BEBIDAS"}
                   Try
                       desconto.GravarDesconto()
                       desconto.GravaSubGrupo()
                       desconto.idSubGrupoDesconto = ""
                       Assert.False(desconto.SubGrupoExisteNoDesconto())
                       desconto.SubGrupo = "LANCHES"
                       Assert.True(desconto.SubGrupoExisteNoDesconto())
                       Assert.Equal(0.05, CDbl(desconto.CarregaInformacoesGridSubGrupo().Rows(0)("Porcentagem")), 4)
                   Finally
                       Banco("delete from gw_caddesconto_subgrupo where descricao_referencia='DESCONTO SUB'")
                       Banco("delete from gw_caddesconto where descricao='DESCONTO SUB'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CategoriaDeClienteGravaENaoSaiEmUso()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCategoriaCliente", "frm_cadastro_categoriaclientes"), frm_cadastro_categoriaclientes)
                       tela.txtCategoria.Text = "categoria teste"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from gw_clientes_categoria where excluido=0 and idloja=1 and categoria='CATEGORIA TESTE'").Rows.Count)
                       tela.Close()
                       Banco("insert into gw_clientes (idloja,nome,categoria) values (1,'CLIENTE CATEGORIA','CATEGORIA TESTE')")
                       Dim categoria As New cls_cadastro_categoria_clientes With {.IdLojaCadastro = "1", .descricaoCategoria = "CATEGORIA TESTE"}
                       Assert.Throws(Of Exception)(Sub() categoria.VerificaDisponibilidadeExcluir())
                   Finally
                       Banco("delete from gw_clientes where nome='CLIENTE CATEGORIA'")
                       Banco("delete from gw_clientes_categoria where categoria='CATEGORIA TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ClienteGravaPelaTelaEVoltaNaLista()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnClientes", "frm_clientes"), frm_clientes)
                       tela.cboTipo.Text = "FISICA"
                       tela.txtNomeFantasia.Text = "cliente de teste"
                       tela.txtCidade.Text = "SAO PAULO"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim linha = Banco("select id,tipo_cliente,cidade from gw_clientes where excluido=0 and idloja=1 and nome='CLIENTE DE TESTE'").Rows(0)
                       Assert.Equal("FISICA", linha("tipo_cliente").ToString)
                       Assert.Equal("SAO PAULO", linha("cidade").ToString)
                       Assert.Contains(CDbl(linha("id")), CType(tela.grdControlLista.DataSource, DataTable).AsEnumerable().Select(Function(r) CDbl(r("Código"))))
                       Mensagens.Clear()
                       tela.Novo()
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("nome/fantasia"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_clientes where nome='CLIENTE DE TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A product whose scale recipe, typed on the Balança tab, holds an apostrophe is saved with that recipe.</summary>
    <Fact>
    Public Sub ProdutoGravaReceitaComApostrofo()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadastroProdutoVenda", "frm_cadastro_produto_venda"), frm_cadastro_produto_venda)
                       Digita(tela.txtDescricao, "produto receita teste") : Digita(tela.cmbUnidadeVenda, "UN") : Digita(tela.txtPrecoVenda, "7,90")
                       tela.xtcTabGeral.SelectedTabPage = tela.xtpBalanca
                       Espera()
                       Digita(tela.txtReceita, "FARINHA, OVOS E UM COPO D'AGUA")
                       tela.btnGravarProduto.PerformClick()
                       Espera()
                       Assert.Equal("FARINHA, OVOS E UM COPO D'AGUA", Valor("select receita_produto from gw_produto where excluido=0 and idloja=1 and descricao='PRODUTO RECEITA TESTE'"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto where descricao='PRODUTO RECEITA TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SetorDeEstoquePrincipalNaoSeExclui()
        NaTela(Sub()
                   Dim principal = Valor("select id from gw_setores_estoque where excluido=0 and idloja=1 and principal=1")
                   Assert.NotNull(principal)
                   Dim tela = DirectCast(PeloMenu("btnCadastroSetorEstoque", "frm_setor_estoque"), frm_setor_estoque)
                   Dim lista = CType(tela.grdControlLista.DataSource, DataTable)
                   tela.grdViewLista.FocusedRowHandle = lista.Rows.IndexOf(lista.Select("Código=" & principal.ToString)(0))
                   Mensagens.Clear() : Respostas.Enqueue("Yes")
                   tela.btnExcluir.PerformClick()
                   Espera()
                   Assert.Contains(Mensagens, Function(m) m.Contains("setor principal"))
                   Assert.Equal(0, CInt(Valor("select excluido from gw_setores_estoque where id=@p0", principal)))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GrupoESubgrupoNaoRepeteOSubgrupo()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadastroGrupoSubGrupo", "frm_cadastro_grupo_subgrupo"), frm_cadastro_grupo_subgrupo)
                       tela.cboGrupo.Text = "grupo teste" : tela.txtSubGrupo.Text = "sub teste"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from gw_grupo where excluido=0 and idloja=1 and grupo='GRUPO TESTE' and subgrupo='SUB TESTE'").Rows.Count)
                       Mensagens.Clear()
                       tela.cboGrupo.Text = "OUTRO GRUPO" : tela.txtSubGrupo.Text = "SUB TESTE"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("SubGrupo já cadastrado"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_grupo where subgrupo='SUB TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TabelaDePrecoGravaEConsultaCarregaPeloCodigo()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnTabelaPreco", "frm_produto_tabela_preco"), frm_produto_tabela_preco)
                       tela.txtTitulo.Text = "tabela teste" : tela.cboAcrescimoDesconto.Text = "DESCONTO" : tela.cboFator.Text = "%" : tela.txtValor.Text = "10"
                       Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim id = Valor("select id from gw_produto_tabela where excluido=0 and idloja=1 and titulo='TABELA TESTE' and fator='%' and acrescimo_desconto='DESCONTO'")
                       Assert.NotNull(id)
                       tela.Novo()
                       tela.txtCodigo.Text = id.ToString
                       Assert.Equal("TABELA TESTE", tela.txtTitulo.Text)
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_tabela where titulo='TABELA TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ArquivoDigitalArvoreRenomeiaEProtegeComDocumentos()
        NaTela(Sub()
                   Inicia()
                   Dim arquivo As New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = "1", .nomearquivo = "ARQ TESTE", .nomegaveta = "GAVETA 1", .nomepastaArquivoDigitalPasta = "PASTA A"}
                   Try
                       arquivo.Grava()
                       Dim arvore = (New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = "1"}).CarregaListaArquivosGavetas()
                       Dim idDe = Function(nome As String) arvore.Select("Arquivo='" & nome & "'")(0)
                       Assert.Equal(0.0, CDbl(idDe("ARQ TESTE")("idFilho")))
                       Assert.Equal(CDbl(idDe("ARQ TESTE")("idPrincipal")), CDbl(idDe("GAVETA 1")("idFilho")))
                       Assert.Equal(CDbl(idDe("GAVETA 1")("idPrincipal")), CDbl(idDe("PASTA A")("idFilho")))
                       Banco("insert into gw_arquivo_digital_documento (idloja,arquivo,gaveta,pasta,titulo) values (1,'ARQ TESTE','GAVETA 1','PASTA A','DOC')")
                       Dim gaveta As New cls_cadastro_arquivo_digital With {.idlojaArquivoDigitalGaveta = "1", .nomearquivo = "ARQ TESTE", .nomegaveta = "GAVETA 1"}
                       Assert.False(gaveta.VerificaExclusao(1))
                       ' Renaming the drawer carries the new name to its folders and documents.
                       gaveta.CarregaCodigoGaveta()
                       gaveta.nomegaveta = "GAVETA 2"
                       gaveta.Grava()
                       Assert.Equal("GAVETA 2", Valor("select gaveta from gw_arquivo_digital where tipo=2 and pasta='PASTA A' and arquivo='ARQ TESTE'"))
                       Assert.Equal("GAVETA 2", Valor("select gaveta from gw_arquivo_digital_documento where titulo='DOC' and arquivo='ARQ TESTE'"))
                   Finally
                       Banco("delete from gw_arquivo_digital where arquivo='ARQ TESTE'")
                       Banco("delete from gw_arquivo_digital_documento where arquivo='ARQ TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SenhaDoOperadorGravadaEUsadaNoAcesso()
        NaTela(Sub()
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil,data_atualizacao,data_nascimento,admissao,dispensa) values (1,99101,'','SENHA','TESTE','ADMINISTRADOR',now(),'1890-01-01','1890-01-01','1890-01-01')")
                   Try
                       Dim operadores = DirectCast(PeloMenu("btnOperadores", "frm_cadastro_operadores"), frm_cadastro_operadores)
                       operadores.txtCodigoOperador.Text = "99101"
                       ' From the message loop, not inside the answerer's tick, so the saved message is answered too.
                       QuandoAbrir(Of frm_geracao_senha)(Sub(f) f.BeginInvoke(Sub()
                                                                                  f.txtSenha.Text = "4321" : f.txtConfirmaSenha.Text = "4321"
                                                                                  f.btnGravar.PerformClick()
                                                                              End Sub))
                       operadores.btnSenha.PerformClick()
                       Espera()
                       Assert.Equal("4321", Valor("select senha from gw_usuarios where codigo=99101 and idloja=1"))
                       operadores.Close()
                       Assert.True(VerificaAcessoSistema("99101", "4321"))
                   Finally
                       Banco("delete from gw_usuarios where codigo=99101")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RelatorioDeSetoresListaAtivosOuExcluidosDaLoja()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_setoresimpressao (idloja,descricao,excluido,datahora) values (1,'SETOR REL TESTE',0,now())")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem13", "frm_relatorio_setoresImpressao"), frm_relatorio_setoresImpressao)
                       Dim lista = Function() CType(tela.grdControlRelatorio.DataSource, DataTable).AsEnumerable().Select(Function(r) r("descricao").ToString).ToList()
                       tela.btnGerar.PerformClick()
                       Assert.Contains("SETOR REL TESTE", lista())
                       tela.cboFiltrar.Text = "EXCLUÍDO"
                       tela.btnGerar.PerformClick()
                       Assert.DoesNotContain("SETOR REL TESTE", lista())
                       tela.Close()
                   Finally
                       Banco("delete from gw_setoresimpressao where descricao='SETOR REL TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RelatorioDeDescontosTrazOsSubgrupos()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_caddesconto (idloja,descricao,porcentagem,data_atualizacao,excluido) values (1,'DESC REL TESTE',5,now(),0)")
                   Dim id = Valor("select id from gw_caddesconto where descricao='DESC REL TESTE'")
                   Banco("insert into gw_caddesconto_subgrupo (idloja,id_referencia,subgrupo,porcentagem,data_atualizacao,excluido) values (1,@p0,'BEBIDAS',3,now(),0)", id)
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem18", "frm_relatorio_cadDesconto"), frm_relatorio_cadDesconto)
                       tela.btnGerar.PerformClick()
                       Dim desconto = CType(tela.grdControlRelatorio.DataSource, DataTable).Select("id=" & id.ToString)(0)
                       Assert.Equal("BEBIDAS", desconto.GetChildRows("SubGrupos").Single()("Descrição").ToString)
                       tela.Close()
                   Finally
                       Banco("delete from gw_caddesconto_subgrupo where id_referencia=@p0", id)
                       Banco("delete from gw_caddesconto where id=@p0", id)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ModeloDeEtiquetaGravaExcluiEVolta()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnMalaDireta", "frm_cadastro_modelo_etiqueta"), frm_cadastro_modelo_etiqueta)
                       tela.txtTitulo.Text = "modelo teste"
                       tela.txtPaginaLargura.Text = "210" : tela.txtPaginaAltura.Text = "297" : tela.txtPaginaTop.Text = "13"
                       tela.txtEtiquetaLargura.Text = "102" : tela.txtEtiquetaAltura.Text = "51" : tela.txtColunas.Text = "2" : tela.txtLinhas.Text = "5"
                       Respostas.Enqueue("OK") : Respostas.Enqueue("No")
                       tela.btnGrava.PerformClick()
                       Dim linha = Banco("select id,pagina_top,etiqueta_largura,total_linhas from gw_etiqueta_modelo where excluido=0 and idloja=1 and titulo='MODELO TESTE'").Rows(0)
                       Assert.Equal(13D, CDec(linha("pagina_top")))
                       Assert.Equal(102D, CDec(linha("etiqueta_largura")))
                       Assert.Equal(5, CInt(linha("total_linhas")))
                       Respostas.Enqueue("Yes")
                       tela.btnExclui.PerformClick()
                       Assert.Equal(1, CInt(Valor("select excluido from gw_etiqueta_modelo where id=@p0", linha("id"))))
                       tela.Tab_ModelosEtiquetas.SelectedTabPage = tela.Aba_Historico
                       Dim historico = CType(tela.grdControlHistorico.DataSource, DataTable)
                       tela.grdViewHistorico.FocusedRowHandle = historico.Rows.IndexOf(historico.Select("id=" & linha("id").ToString)(0))
                       Respostas.Enqueue("Yes")
                       tela.btnVoltarExcluido.PerformClick()
                       Assert.Equal(0, CInt(Valor("select excluido from gw_etiqueta_modelo where id=@p0", linha("id"))))
                       tela.Close()
                   Finally
                       Banco("delete from gw_etiqueta_modelo where titulo='MODELO TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GeradorDeCodigoDeBarrasPesquisaEGravaOFavorito()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_produto (idloja,codigo,descricao) values (1,990101,'PRODUTO ETIQUETA TESTE')")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadastroEtiqueta", "frm_gerador_codigo_barras"), frm_gerador_codigo_barras)
                       tela.txtCriterio.Text = "ETIQUETA TESTE"
                       tela.btnPesquisa.PerformClick()
                       Assert.Equal(990101.0, CDbl(CType(tela.grdControlProdutosCodigoBarras.DataSource, DataTable).Rows.Cast(Of DataRow)().Single()("Código")))
                       tela.txtNomeFavorito.Text = "FAV TESTE"
                       tela.btnGravarFavoritos.PerformClick()
                       Assert.Equal(1, CInt(Valor("select qtd from gw_produto_favorito where excluido=0 and idloja=1 and nome_favorito='FAV TESTE' and codigo_produto=990101")))
                       Assert.Contains("FAV TESTE", CType(tela.grdControlFavoritos.DataSource, DataTable).AsEnumerable().Select(Function(r) r("Titulo").ToString))
                       ' Deleting it retires this store's list only, not another store's list of the same name.
                       Banco("insert into gw_produto_favorito (idloja,codigo_operador,nome_favorito,codigo_produto,qtd) values (2,@p0,'FAV TESTE',990101,1)", CodigoUsuarioAbertura)
                       Dim favoritos = CType(tela.grdControlFavoritos.DataSource, DataTable)
                       tela.grdViewFavoritos.FocusedRowHandle = favoritos.Rows.IndexOf(favoritos.Select("Titulo='FAV TESTE'")(0))
                       Respostas.Enqueue("Yes")
                       Chama(tela, "grdControlFavoritos_KeyDown", tela.grdControlFavoritos, New KeyEventArgs(Keys.Delete))
                       Assert.Equal(0, CInt(Valor("select count(*) from gw_produto_favorito where excluido=0 and idloja=1 and nome_favorito='FAV TESTE'")))
                       Assert.Equal(1, CInt(Valor("select count(*) from gw_produto_favorito where excluido=0 and idloja=2 and nome_favorito='FAV TESTE'")))
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_favorito where nome_favorito='FAV TESTE'")
                       Banco("delete from gw_produto where codigo=990101")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentoInseridoVaiAoServidorEPesquisaMostraOPdf()
        Dim www = IO.Path.Combine(IO.Path.GetTempPath(), "MisaLix.Tests.www")
        Dim porta = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        porta.Start() : Dim numero = CType(porta.LocalEndpoint, Net.IPEndPoint).Port : porta.Stop()
        Dim servidor = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --porta {1} --www ""{2}""", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GwServer.exe"), numero, www)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        servidor.StandardOutput.ReadLine()
        NaTela(Sub()
                   Inicia()
                   PortaWamp = numero.ToString
                   Dim arquivo As New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = "1", .nomearquivo = "ARQ DOC TESTE", .nomegaveta = "GAVETA DOC"}
                   Try
                       arquivo.Grava()
                       Dim tela = DirectCast(PeloMenu("BarButtonItem100", "frm_inserir_arquivo"), frm_inserir_arquivo)
                       tela.tlListaArquivos.FocusedNode = tela.tlListaArquivos.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)().Single(Function(n) n.GetValue("Arquivo").ToString = "ARQ DOC TESTE").Nodes(0)
                       tela.txtTituloInclusao.Text = "contrato teste"
                       tela.recEditorTextoImagem.Text = "TEXTO DO DOCUMENTO"
                       tela.btnGravar.PerformClick()
                       Dim nome = Valor("select nome_documento from gw_arquivo_digital_documento where excluido=0 and idloja=1 and arquivo='ARQ DOC TESTE' and gaveta='GAVETA DOC' and titulo='CONTRATO TESTE' and data_competencia=curdate()").ToString
                       Assert.True(IO.File.Exists(IO.Path.Combine(www, "Gwfuncoes", "arquivodigital", "1", nome)))
                       tela.TabArquivoImagem.SelectedTabPage = tela.tab_pesquisa
                       Dim documento = tela.tlArquivosPesquisa.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)().Single(Function(n) n.GetValue("Arquivo").ToString = "ARQ DOC TESTE").Nodes(0).Nodes(0)
                       tela.tlArquivosPesquisa.FocusedNode = documento
                       Assert.Equal("CONTRATO TESTE", tela.DocumentoPesquisa)
                       tela.GetType().GetMethod("tlArquivosPesquisa_DoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tela, {tela.tlArquivosPesquisa, EventArgs.Empty})
                       Assert.StartsWith("%PDF", IO.File.ReadAllText(tela.PdfViewerPesquisa.DocumentFilePath))
                       tela.Close()
                   Finally
                       PortaWamp = "80"
                       Banco("delete from gw_arquivo_digital where arquivo='ARQ DOC TESTE'")
                       Banco("delete from gw_arquivo_digital_documento where arquivo='ARQ DOC TESTE'")
                       servidor.Kill()
                   End Try
               End Sub)
    End Sub

    ''' <summary>A folder deleted with a reason from the digital archive's insertion screen is the one it names.</summary>
    <Fact>
    Public Sub MotivoExclusaoExcluiAPastaDoArquivoDigital()
        NaTela(Sub()
                   Inicia()
                   Dim arquivo As New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = "1", .nomearquivo = "ARQ MOTIVO TESTE", .nomegaveta = "GAVETA MOTIVO", .nomepastaArquivoDigitalPasta = "PASTA MOTIVO"}
                   Try
                       arquivo.Grava()
                       Telas.frm_inserir_arquivo.ArquivoPesquisa = "ARQ MOTIVO TESTE"
                       Telas.frm_inserir_arquivo.GavetaPesquisa = "GAVETA MOTIVO"
                       Telas.frm_inserir_arquivo.PastaPesquisa = "PASTA MOTIVO"
                       FormChamaMotivoExclusao = "ARQUIVO DIGITAL INSERÇÃO PASTA"
                       QuandoAbrir(Of frm_motivo_exclusao)(Sub(motivo)
                                                                motivo.txtMotivo.Text = "PASTA SEM DOCUMENTOS"
                                                                motivo.btnGravar.PerformClick()
                                                            End Sub)
                       Telas.frm_motivo_exclusao.ShowDialog()
                       Assert.Equal("0,0,1", Valor("select group_concat(excluido order by tipo) from gw_arquivo_digital where idloja=1 and arquivo='ARQ MOTIVO TESTE'").ToString)
                   Finally
                       FormChamaMotivoExclusao = ""
                       Banco("delete from gw_arquivo_digital where arquivo='ARQ MOTIVO TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The CNPJ lookup from the suppliers screen (its ribbon's Consulta CNPJ) asks the local server: a number that the
    ''' server's data file lacks shows the registry's not-found status; the company the file holds fills the supplier.
    ''' </summary>
    <Fact>
    Public Sub ConsultaCnpjPreencheOFornecedorComAEmpresaDoArquivo()
        Dim www = IO.Path.Combine(IO.Path.GetTempPath(), "MisaLix.Cnpj." & Guid.NewGuid.ToString("N")), porta As String = Nothing
        IO.Directory.CreateDirectory(IO.Path.Combine(www, "funcoes", "consulta"))
        IO.File.WriteAllText(IO.Path.Combine(www, "funcoes", "consulta", "empresas.xml"), "<empresas><cliente><NUMERO_DE_INSCRICAO>11.444.777/0001-61</NUMERO_DE_INSCRICAO>" &
            "<NOME_EMPRESARIAL>COMÉRCIO CONSULTA LTDA</NOME_EMPRESARIAL><NOME_FANTASIA>********</NOME_FANTASIA><LOGRADOURO>RUA DAS FLORES</LOGRADOURO><NUMERO>120</NUMERO>" &
            "<BAIRRO_DISTRITO>CENTRO</BAIRRO_DISTRITO><MUNICIPIO>CAMPINAS</MUNICIPIO><UF>SP</UF><TELEFONE>(19) 3232-1000</TELEFONE><SITUACAO_CADASTRAL>ATIVA</SITUACAO_CADASTRAL></cliente></empresas>")
        Dim servidor = NFeReportsTests.ServidorLocal(www, www, porta)
        NaTela(Sub()
                   Inicia()
                   PortaWamp = porta
                   ' The program's own dialog looks up once its loading (which asks the server for the captcha page) is over.
                   Dim dialogo = Telas.frm_consulta_cnpj
                   Dim pesquisa As EventHandler = Sub() Depois(dialogo, Sub()
                                                                            dialogo.txtCaptcha.Text = "AB12C"
                                                                            dialogo.btnPesquisa.PerformClick()
                                                                        End Sub)
                   AddHandler dialogo.Shown, pesquisa
                   Try
                       Dim tela = DirectCast(PeloMenu("btnFornecedor", "frm_fornecedores"), frm_fornecedores)
                       Dim consulta = Sub(cnpj As String)
                                          tela.txtCPFCNPJ.Text = cnpj
                                          Mensagens.Clear()
                                          tela.BarButtonItem2.PerformClick()
                                      End Sub
                       consulta("11222333000181")
                       Assert.Contains(Mensagens, Function(m) m.Contains("Não existe no Cadastro de Pessoas Jurídicas o número de CNPJ informado"))
                       Assert.Equal("", tela.txtSobreNomeRazaoSocial.Text)
                       consulta("11444777000161")
                       Assert.Equal({"COMERCIO CONSULTA LTDA", "COMERCIO CONSULTA LTDA", "RUA DAS FLORES", "120", "CAMPINAS", "SP"},
                                    {tela.txtNome.Text, tela.txtSobreNomeRazaoSocial.Text, tela.txtEndereco.Text, tela.txtNumero.Text, tela.txtCidade.Text, tela.cboEstado.Text})
                       tela.Close()
                       ' Asked for the customers' screen, the company with a single phone fills it too.
                       FormConsultaCnpj = "CLIENTES"
                       Telas.frm_clientes.txtCPFCNPJ.Text = "11444777000161"
                       dialogo.ShowDialog()
                       Assert.Equal({"19", "32321000", "ATIVA"}, {Telas.frm_clientes.txtDDD.Text, Telas.frm_clientes.txtTelefone.Text, Telas.frm_clientes.txtSituacaoCadastral.Text})
                   Finally
                       FormConsultaCnpj = ""
                       Telas.frm_clientes.Dispose()
                       RemoveHandler dialogo.Shown, pesquisa
                       PortaWamp = "80"
                       servidor.Kill()
                       IO.Directory.Delete(www, True)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Each registration screen saves the fields typed (name=value;...) when its save button is clicked.</summary>
    <Theory>
    <InlineData("btnOperadores", "frm_cadastro_operadores", "txtCodigoOperador=99102;txtNomeOperador=OPERADOR;txtSobreNomeOperador=GRAVADO", "btnGravar", "gw_usuarios", "idloja=1 and codigo=99102 and sobrenome='GRAVADO'")>
    <InlineData("btnEntregadores", "frm_cadastro_entregadores", "txtCodigoEntregador=99103;txtNomeEntregador=ENTREGADOR;txtSobreNomeEntregador=GRAVADO", "btnGravar", "gw_entregadores", "idloja=1 and codigo=99103 and sobrenome='GRAVADO'")>
    <InlineData("btnTransportadora", "frm_transportadora_cadastro", "txtrazao=TRANSPORTES TESTE LTDA;txtfantasia=TRANSPORTES TESTE;txtcnpj=11444777000161;txtendereco=RUA B;txtnumero=5;txtCidade=SAO PAULO;txtEstado=SP", "btnGravar", "gw_transportadora", "idloja=1 and razao='TRANSPORTES TESTE LTDA' and cidade='SAO PAULO'")>
    <InlineData("btnNcm", "frm_ncm", "txtNcm=99999901;txtFederalNacional=4,2;txtDescricao=NCM TESTE", "btnGravar", "gw_ncm_ibpt", "ncm='99999901' and federal_nacional=4.2 and descricao='NCM TESTE'")>
    <InlineData("btnIssFederalMunicipal", "frm_cadastro_iss", "txtCodigoIss=99901;txtDescricao=ISS TESTE", "btnGravaIssMenu", "gw_iss_federal", "codigo='99901' and descricao='ISS TESTE'")>
    <InlineData("btnBarItemFeriados", "frm_feriados", "txtDia=25;cboMes=Dezembro;txtDescricaoFeriado=feriado teste", "btnGravar", "gw_feriados", "dia=25 and mes=12 and descricao='FERIADO TESTE'")>
    <InlineData("btnCadastroMarkup", "frm_cadastro_markup", "txtTitulo=MARKUP TESTE;txtMarkupIcms=18;txtMarkupLucro=30", "btnGravar", "gw_produto_markup", "idloja=1 and titulo='MARKUP TESTE'")>
    <InlineData("btnSetoresContato", "frm_setores_contato", "txtSetorEmpresa=descricao teste", "btnGravar", "gw_contatos_setores", "setor_empresa='DESCRICAO TESTE'")>
    <InlineData("btnTipoContato", "frm_tipo_contato", "txtDescricaoTipoContato=descricao teste", "btnGravar", "gw_tipo_telefone", "tipo_contato='DESCRICAO TESTE'")>
    <InlineData("btnRamoAtividade", "frm_ramo_atividade", "txtDescricaoRamoAtividade=descricao teste", "btnGravar", "gw_ramo_atividade", "ramo='DESCRICAO TESTE'")>
    <InlineData("btnCadastroProdutoVenda", "frm_cadastro_produto_venda", "txtDescricao=produto cadastro teste;cmbUnidadeVenda=UN;txtPrecoVenda=12,50", "btnGravarProduto", "gw_produto", "idloja=1 and descricao='PRODUTO CADASTRO TESTE' and valor_venda=12.5 and und_venda='UN'")>
    <InlineData("btnFornecedor", "frm_fornecedores", "txtNome=FORNECEDOR CADASTRO;txtSobreNomeRazaoSocial=FORNECEDOR CADASTRO LTDA", "btnGravar", "gw_fornecedores", "idloja=1 and fantasia='FORNECEDOR CADASTRO' and razao='FORNECEDOR CADASTRO LTDA'")>
    <InlineData("btnNovaRevenda", "frm_revenda", "txtFantasia=REVENDA CADASTRO;txtRazao=REVENDA CADASTRO LTDA;txtCNPJ=11444777000161", "btnGravar", "gw_revenda", "idloja=1 and fantasia='REVENDA CADASTRO' and razao='REVENDA CADASTRO LTDA'")>
    <InlineData("btnCadastroSetorImpressao", "frm_cadastro_setorImpressao", "txtDescricao=SETOR GRAVADO TESTE", "btnGravar", "gw_setoresimpressao", "idloja=1 and descricao='SETOR GRAVADO TESTE'")>
    <InlineData("btnCadastroSetorEstoque", "frm_setor_estoque", "txtDescricao=ESTOQUE GRAVADO TESTE", "btnGravar", "gw_setores_estoque", "idloja=1 and descricao='ESTOQUE GRAVADO TESTE'")>
    <InlineData("btnCodigoCest", "frm_cadastro_imposto_cest", "txtCest=9999901;txtNcm=99999902;txtDescricao=cest teste", "btnGravar", "gw_imposto_cest", "cest='9999901' and ncm='99999902' and descricao='CEST TESTE'")>
    <InlineData("BarButtonItem99", "frm_cadastro_arquivo_digital", "cboArquivo=ARQ TELA TESTE;cboGaveta=GAVETA TELA", "btnGravar", "gw_arquivo_digital", "idloja=1 and arquivo='ARQ TELA TESTE' and gaveta='GAVETA TELA'")>
    Public Sub TelaDeCadastroGravaOsCampos(botao As String, tela As String, campos As String, gravar As String, tabela As String, condicao As String)
        Const Todos = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        NaTela(Sub()
                   Try
                       Dim aberta = PeloMenu(botao, tela)
                       Dim membro = Function(nome As String) If(aberta.GetType().GetProperty(nome, Todos)?.GetValue(aberta), aberta.GetType().GetField(nome, Todos).GetValue(aberta))
                       For Each campo In campos.Split(";"c)
                           Digita(CType(membro(campo.Split("="c)(0)), Control), campo.Split("="c)(1))
                       Next
                       CType(membro(gravar), DevExpress.XtraBars.BarItem).PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from " & tabela & " where excluido=0 and " & condicao).Rows.Count)
                       aberta.Close()
                   Finally
                       Banco("delete from " & tabela & " where " & condicao)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A courier's contact given only by its e-mail, added on the couriers screen, is saved and seen in the contacts grid.</summary>
    <Fact>
    Public Sub ContatoDoEntregadorSoComEmailGrava()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnEntregadores", "frm_cadastro_entregadores"), frm_cadastro_entregadores)
                       Digita(tela.txtCodigoEntregador, "99106") : Digita(tela.txtNomeEntregador, "ENTREGADOR") : Digita(tela.txtSobreNomeEntregador, "CONTATO")
                       Digita(tela.txtEmailEntregador, "entregador@teste.com.br")
                       tela.btnAdicionarContato.PerformClick()
                       Espera()
                       Assert.Equal(1, Banco("select id from gw_contatos_gerais where excluido=0 and idloja=1 and codigo_setor='99106' and email='entregador@teste.com.br'").Rows.Count)
                       Assert.Equal(1, tela.grdViewContatosEntregadores.RowCount)
                       tela.Close()
                   Finally
                       Banco("delete from gw_contatos_gerais where codigo_setor='99106' and email='entregador@teste.com.br'")
                       Banco("delete from gw_entregadores where codigo=99106")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A courier's password of digits, typed and confirmed on the couriers screen, is saved as typed, its leading zero too.</summary>
    <Fact>
    Public Sub SenhaDoEntregadorGravaComoDigitada()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnEntregadores", "frm_cadastro_entregadores"), frm_cadastro_entregadores)
                       Digita(tela.txtCodigoEntregador, "99109") : Digita(tela.txtNomeEntregador, "ENTREGADOR") : Digita(tela.txtSobreNomeEntregador, "SENHA")
                       tela.btnGravar.PerformClick()
                       Espera()
                       ' The saved courier called up again by its code, then the password and its confirmation, each in its own input box.
                       Digita(tela.txtCodigoEntregador, "99109")
                       For i = 1 To 2
                           QuandoAbrir(Of Form)(Sub(caixa)
                                                    caixa.Controls.OfType(Of TextBox)().Single().Text = "0123"
                                                    CType(caixa.AcceptButton, Button).PerformClick()
                                                End Sub)
                       Next
                       Mensagens.Clear()
                       tela.btnSenha.PerformClick()
                       Espera()
                       Assert.Contains("Senha criada com sucesso", Mensagens)
                       Assert.Equal("0123", Valor("select senha from gw_entregadores where idloja=1 and codigo=99109").ToString)
                       tela.Close()
                   Finally
                       Banco("delete from gw_entregadores where codigo=99109")
                   End Try
               End Sub)
    End Sub

    ''' <summary>Two suppliers saved one after the other from the suppliers screen each keep a code of their own.</summary>
    <Fact>
    Public Sub DoisFornecedoresGravadosEmSeguidaFicamOsDois()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnFornecedor", "frm_fornecedores"), frm_fornecedores)
                       For Each nome In {"PRIMEIRO FORNECEDOR TESTE", "SEGUNDO FORNECEDOR TESTE"}
                           tela.txtNome.Text = nome : tela.txtSobreNomeRazaoSocial.Text = nome & " LTDA"
                           ' "Operação realizada com sucesso", then "Deseja gravar mais fornecedores ?": yes, a new one.
                           Respostas.Enqueue("OK") : Respostas.Enqueue("Yes")
                           tela.btnGravar.PerformClick()
                           Espera()
                       Next
                       Dim gravados = Banco("select codigo,razao from gw_fornecedores where excluido=0 and idloja=1 and fantasia like '% FORNECEDOR TESTE' order by codigo").AsEnumerable()
                       Assert.Equal({"PRIMEIRO FORNECEDOR TESTE LTDA", "SEGUNDO FORNECEDOR TESTE LTDA"}, gravados.Select(Function(r) r("razao").ToString))
                       Assert.True(CDbl(gravados.First()("codigo")) > 0)
                       tela.Close()
                   Finally
                       Banco("delete from gw_fornecedores where fantasia like '% FORNECEDOR TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A supplier's two contacts typed on the Dados Financeiro/Contatos page and added are both seen in the page's grid.</summary>
    <Fact>
    Public Sub DoisContatosDoFornecedorVistosNaGrade()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_tipo_telefone (idloja,tipo_contato,excluido) values (1,'COMPRADOR TESTE',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnFornecedor", "frm_fornecedores"), frm_fornecedores)
                       Digita(tela.txtNome, "FORNECEDOR CONTATOS TESTE") : Digita(tela.txtSobreNomeRazaoSocial, "FORNECEDOR CONTATOS TESTE LTDA")
                       tela.tabControlFornecedor.SelectedTabPage = tela.tabDadosFinanceiroContatos
                       For Each contato In {"ANA TESTE", "BRUNO TESTE"}
                           Digita(tela.txtNomeContato, contato) : Digita(tela.cboTipoContato, "COMPRADOR TESTE")
                           Digita(tela.txtDDContato, "11") : Digita(tela.txtTelefoneContato, "33334444")
                           tela.btnAdicionarContato.PerformClick()
                           Espera()
                       Next
                       Assert.Equal(2, tela.grdViewContatosFornecedores.RowCount)
                       Assert.Equal(2, LinhasVistas(tela.grdControlContatosFornecedores))
                       tela.Close()
                   Finally
                       Banco("delete from gw_contatos_gerais where descricao_setor='Cadastro Fornecedores' and nome_contato in ('ANA TESTE','BRUNO TESTE')")
                       Banco("delete from gw_fornecedores where fantasia='FORNECEDOR CONTATOS TESTE'")
                       Banco("delete from gw_tipo_telefone where tipo_contato='COMPRADOR TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A new seller name given for a supplier's known COMPRAS e-mail (the quote's e-mail screen) is saved on that contact of the store, not on another store's.</summary>
    <Fact>
    Public Sub NomeNovoDoVendedorGravadoNoContatoDoFornecedorDaLoja()
        NaTela(Sub()
                   Inicia()
                   For Each loja In {1, 2}
                       Banco("insert into gw_contatos_gerais (idloja,codigo_setor,descricao_setor,tipo_contato,email,nome_contato,excluido) values (@p0,'99107','Cadastro Fornecedores','COMPRAS','VENDAS@FORNECEDOR.TESTE','ANA TESTE',0)", loja)
                   Next
                   Try
                       Chama(Telas.frm_email, "AlteraNoVendedor", 99107.0, "Bruno Teste", "vendas@fornecedor.teste")
                       Assert.Equal("BRUNO TESTE", Valor("select nome_contato from gw_contatos_gerais where idloja=1 and codigo_setor='99107'"))
                       Assert.Equal("ANA TESTE", Valor("select nome_contato from gw_contatos_gerais where idloja=2 and codigo_setor='99107'"))
                   Finally
                       Banco("delete from gw_contatos_gerais where codigo_setor='99107'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>An e-mail without "@" typed for a supplier on the quote's e-mail screen is refused: the cell stays in editing and the row keeps its e-mail.</summary>
    <Fact>
    Public Sub EmailInvalidoDoFornecedorDaCotacaoRecusadoNaGrade()
        NaTela(Sub()
                   Entra("1", "1")
                   Banco("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor,fantasia,email,finalizado,excluido) values (1,990080,99108,'FORNECEDOR EMAIL TESTE','',0,0)")
                   Try
                       Telas.frm_cotacao_compras.txtNumeroCotacao.Text = "990080"
                       FormChamaEmail = "COTACAO"
                       Dim editando As Boolean, gravado As Object = Nothing
                       QuandoAbrir(Of frm_email)(Sub(f)
                                                     Dim grade = f.grdControlFornecedoresCotacao.Controls.OfType(Of DataGridView)().Single()
                                                     Try
                                                         grade.Focus()
                                                         grade.CurrentCell = grade.Rows(0).Cells(grade.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "Email").Index)
                                                         grade.BeginEdit(True)
                                                         grade.EditingControl.Text = "vendas.fornecedor.teste" : grade.NotifyCurrentCellDirty(True)
                                                         grade.EndEdit()
                                                         editando = grade.IsCurrentCellInEditMode
                                                         gravado = CType(f.grdControlFornecedoresCotacao.DataSource, DataTable).Rows(0)("Email")
                                                     Finally
                                                         grade.CancelEdit()
                                                         f.Close()
                                                     End Try
                                                 End Sub)
                       Telas.frm_email.ShowDialog()
                       Assert.True(editando)
                       Assert.Equal("", gravado.ToString)
                   Finally
                       FormChamaEmail = ""
                       Banco("delete from gw_compras_cotacao_fornecedores where numero_cotacao=990080")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PerfilGravaAsPermissoesMarcadas()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnPerfil", "frm_cadastro_perfil"), frm_cadastro_perfil)
                       tela.cboPerfil.Text = "perfil teste"
                       tela.chk_cadastro_clientes.Checked = True
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim linha = Banco("select cadastro_cliente,cadastro_perfil from gw_perfil where excluido=0 and idloja=1 and perfil='PERFIL TESTE'").Rows(0)
                       Assert.Equal("1", linha("cadastro_cliente").ToString)
                       Assert.Equal("0", linha("cadastro_perfil").ToString)
                       tela.Close()
                   Finally
                       For Each tabela In {"gw_perfil", "gw_perfil_empresas", "gw_perfil_estoque"}
                           Banco("delete from " & tabela & " where perfil='PERFIL TESTE'")
                       Next
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ObservacaoGravaParaOsSubgrupos()
        NaTela(Sub()
                   Try
                       ' An observation is saved for each subgroup (the ticked ones, or all).
                       Banco("insert into gw_grupo (idloja,grupo,subgrupo) values (1,'GRUPO OBS','SUB OBS')")
                       Dim obs = DirectCast(PeloMenu("btnCadastroObservacao", "frm_cadastro_observacao"), frm_cadastro_observacao)
                       obs.txtCodigoObservacao.Text = "99104" : obs.txtDescricaoObservacao.Text = "sem cebola teste"
                       obs.btnGravar.PerformClick()
                       Espera()
                       Assert.NotNull(Valor("select id from gw_cadobs where excluido=0 and idloja=1 and codigo=99104 and obs='SEM CEBOLA TESTE' and subgrupo='SUB OBS'"))
                       obs.Close()
                   Finally
                       Banco("delete from gw_cadobs where codigo=99104")
                       Banco("delete from gw_grupo where subgrupo='SUB OBS'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GrupoDeTributacaoGravaPelaTela()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem98", "frm_categoria_tributacao"), frm_categoria_tributacao)
                       tela.optNFCeSat.Checked = True
                       tela.cmbCategoria.Text = "grupo fiscal teste" : tela.cmbOrigem.Text = "SP" : tela.cmbDestino.Text = "SP"
                       For Each combo In {tela.cmbIcms, tela.cmbPis, tela.cmbCofins}
                           combo.Text = combo.Properties.Items(0).ToString
                       Next
                       tela.btnSalvar.PerformClick()
                       Espera()
                       Dim linha = Banco("select uf_origem,grupo_icms from gw_produto_imposto where excluido=0 and idloja=1 and categoria='GRUPO FISCAL TESTE'").Rows(0)
                       Assert.Equal("SP", linha("uf_origem").ToString)
                       Assert.Equal(tela.cmbIcms.Text.Split("="c)(0), linha("grupo_icms").ToString.Split("="c)(0))
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_imposto where categoria='GRUPO FISCAL TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>For NFC-e/SAT the PIS and COFINS rate panels open without their calculation-base options.</summary>
    <Fact>
    Public Sub GrupoDeTributacaoNFCeSemBaseDoPisECofins()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("BarButtonItem98", "frm_categoria_tributacao"), frm_categoria_tributacao)
                   tela.optNFCeSat.Checked = True
                   For Each combo In {tela.cmbPis, tela.cmbCofins}
                       combo.SelectedItem = combo.Properties.Items.Cast(Of Object).First(Function(i) i.ToString.StartsWith("01="))
                   Next
                   tela.xtbControle.SelectedTabPage = tela.xtbPis
                   Espera()
                   Assert.False(tela.pnlPis.Controls.OfType(Of frm_PisAliquota).Single.painelPis.Controls.OfType(Of frm_nfe_bc).Single.grupoBc.Visible)
                   tela.xtbControle.SelectedTabPage = tela.xtbCofins
                   Espera()
                   Assert.False(tela.pnlCofins.Controls.OfType(Of frm_CofinsAliquota).Single.painelCofins.Controls.OfType(Of frm_nfe_bc).Single.grupoBc.Visible)
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The NF-e tax group's rate panels: the ICMS, PIS, COFINS and IPI rates and the calculation bases typed in the panels
    ''' the chosen situations open are saved with the group.
    ''' </summary>
    <Fact>
    Public Sub GrupoDeTributacaoNFeGravaAliquotasDosPaineis()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_cfop (cfop,descricao,excluido) values ('5999','CFOP TESTE',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem98", "frm_categoria_tributacao"), frm_categoria_tributacao)
                       tela.optNFe.Checked = True
                       tela.cmbCategoria.Text = "grupo nfe teste" : tela.cmbOrigem.Text = "SP" : tela.cmbDestino.Text = "SP"
                       For Each escolha In {({tela.cmbIcms, "00="}), ({tela.cmbPis, "01="}), ({tela.cmbCofins, "01="}), ({tela.cmbIPI, "50="})}
                           Dim combo = DirectCast(escolha(0), DevExpress.XtraEditors.ComboBoxEdit)
                           combo.SelectedItem = combo.Properties.Items.Cast(Of Object).First(Function(i) i.ToString.StartsWith(CStr(escolha(1))))
                       Next
                       Dim icms = tela.pnlICMS.Controls.OfType(Of frm_IcmsCupomFiscal).Single
                       icms.txtAliquota.Text = "18" : icms.cmbCfopDentro.Text = "5999" : icms.cmbNaturezaOperacao.Text = "VENDA"
                       icms.painelBC.Controls.OfType(Of frm_nfe_bc).Single.chkFrete.Checked = True
                       Dim pis = tela.pnlPis.Controls.OfType(Of frm_PisAliquota).Single
                       pis.txtAliquota.Text = "1,65"
                       pis.painelPis.Controls.OfType(Of frm_nfe_bc).Single.chkSeguro.Checked = True
                       tela.pnlCofins.Controls.OfType(Of frm_CofinsAliquota).Single.txtAliquota.Text = "7,6"
                       tela.pnlIPI.Controls.OfType(Of frm_ipiCupomFiscal).Single.txtAliquota.Text = "5"
                       Mensagens.Clear()
                       tela.btnSalvar.PerformClick()
                       Espera()
                       Dim linha = Banco("select icms00_picms,pis_ppis,cofins_pcofins,ipi00_pipi,bc_icms_frete,bc_pis_seguro,cfop_dentro from gw_produto_imposto where excluido=0 and idloja=1 and categoria='GRUPO NFE TESTE'").Rows
                       Assert.True(linha.Count = 1, String.Join(" | ", Mensagens))
                       Assert.Equal({18D, 1.65D, 7.6D, 5D}, {CDec(linha(0)(0)), CDec(linha(0)(1)), CDec(linha(0)(2)), CDec(linha(0)(3))})
                       Assert.Equal({"1", "1", "5999"}, {CInt(linha(0)(4)).ToString, CInt(linha(0)(5)).ToString, linha(0)(6).ToString})
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_imposto where categoria='GRUPO NFE TESTE'")
                       Banco("delete from gw_cfop where cfop='5999'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>Renaming a drawer from the digital archive screen's change dialog: the drawer's row takes the new name.</summary>
    <Fact>
    Public Sub ArquivoDigitalAlteraNomeDaGavetaPeloDialogo()
        NaTela(Sub()
                   Inicia()
                   Dim arquivo As New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = "1", .nomearquivo = "ARQ ALT TESTE", .nomegaveta = "GAVETA ALT 1"}
                   Try
                       arquivo.Grava()
                       Dim tela = DirectCast(PeloMenu("BarButtonItem99", "frm_cadastro_arquivo_digital"), frm_cadastro_arquivo_digital)
                       tela.CarregaInformacoesLinha(1, "ARQ ALT TESTE", "GAVETA ALT 1", "")
                       Dim lido As String() = Nothing
                       QuandoAbrir(Of frm_arquivo_digital_alterar)(Sub(d)
                                                                       lido = {d.txtnomeatualarquivo.Text, d.txtnomeatualgaveta.Text}
                                                                       d.txtnomenovogaveta.Text = "GAVETA ALT 2"
                                                                       Depois(d, Sub()
                                                                                     Respostas.Enqueue("Yes")
                                                                                     d.btnGravar.PerformClick()
                                                                                 End Sub)
                                                                   End Sub)
                       Mensagens.Clear()
                       tela.btnAlterar.PerformClick()
                       Assert.Equal({"ARQ ALT TESTE", "GAVETA ALT 1"}, lido)
                       Assert.Contains("Operação realizada com sucesso.", Mensagens)
                       Assert.Equal({"GAVETA ALT 2"}, Banco("select gaveta from gw_arquivo_digital where excluido=0 and arquivo='ARQ ALT TESTE' and gaveta<>''").AsEnumerable.Select(Function(r) r(0).ToString).ToArray)
                       tela.Close()
                   Finally
                       Banco("delete from gw_arquivo_digital where arquivo='ARQ ALT TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowDoBilheteiroGravaPelaTela()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_bilheteiro_modelos (idloja,titulo) values (1,'MODELO SHOW TESTE')")
                   Banco("insert into gw_bilheteiro_cobranca (idloja,titulo) values (1,'COBRANCA SHOW TESTE')")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem95", "frm_bilheteiro_show"), frm_bilheteiro_show)
                       tela.txtDescricaoShow.Text = "show teste" : tela.cmbModelosIngresso.Text = "MODELO SHOW TESTE" : tela.cmbCobranca.Text = "COBRANCA SHOW TESTE"
                       tela.dtpInicioVenda.Text = Today.ToString("dd/MM/yyyy") : tela.txtHoraAbertura.Text = "08:00"
                       tela.dtpDataShow.Text = Today.AddDays(5).ToString("dd/MM/yyyy") : tela.dtpFinalVenda.Text = tela.dtpDataShow.Text : tela.txtHoraFinalVenda.Text = "22:00"
                       tela.dtpVencimentoShow.Text = Today.AddDays(10).ToString("dd/MM/yyyy") : tela.txtHoraVencimentoShow.Text = "23:00"
                       tela.SimpleButton1.PerformClick()
                       Espera()
                       Assert.Equal("MODELO SHOW TESTE", Valor("select modelo_ingresso from gw_bilheteiro_ingresso where excluido=0 and idloja=1 and descricao_show='SHOW TESTE'"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_bilheteiro_ingresso where descricao_show='SHOW TESTE'")
                       Banco("delete from gw_bilheteiro_modelos where titulo='MODELO SHOW TESTE'")
                       Banco("delete from gw_bilheteiro_cobranca where titulo='COBRANCA SHOW TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The ticket office's charge, from the show screen: a service typed and the profiles checked are saved under the
    ''' charge's title, which the show screen then offers.
    ''' </summary>
    <Fact>
    Public Sub CobrancaDoBilheteiroGravaServicoEPerfil()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_produto (idloja,codigo,descricao,und_venda,valor_venda,servico,excluido) values (1,990201,'SERVICO COBRANCA TESTE','UN',25,1,0)")
                   Banco("insert into gw_perfil (idloja,perfil,excluido) values (1,'PERFIL COBRANCA TESTE',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem95", "frm_bilheteiro_show"), frm_bilheteiro_show)
                       Dim lido As String = Nothing
                       QuandoAbrir(Of frm_bilheteiro_cobranca)(Sub(d)
                                                                   d.txttitulo.Text = "cobranca teste"
                                                                   d.txtcodigo.Text = "990201"
                                                                   lido = d.lbldescricao.Text
                                                                   d.SimpleButton1.PerformClick()
                                                                   CType(d.grdControlProdutos.DataSource, DataTable).Rows(0)("Check") = "1"
                                                                   CType(d.grdControlPerfil.DataSource, DataTable).Select("Perfil='PERFIL COBRANCA TESTE'")(0)("Check") = "1"
                                                                   Depois(d, Sub() d.BarButtonItem2.PerformClick())
                                                               End Sub)
                       Mensagens.Clear()
                       tela.BarButtonItem4.PerformClick()
                       Assert.Equal("SERVICO COBRANCA TESTE", lido)
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Dim linha = Banco("select codigo_produto,valor,perfil from gw_bilheteiro_cobranca where excluido=0 and idloja=1 and titulo='COBRANCA TESTE'").Rows
                       Assert.Equal(1, linha.Count)
                       Assert.Equal({"990201", "25", "PERFIL COBRANCA TESTE"}, {linha(0)(0).ToString, CDec(linha(0)(1)).ToString("0"), linha(0)(2).ToString})
                       Assert.Contains("COBRANCA TESTE", tela.cmbCobranca.Items.Cast(Of Object).Select(Function(i) i.ToString))
                       tela.Close()
                   Finally
                       Banco("delete from gw_bilheteiro_cobranca where titulo='COBRANCA TESTE'")
                       Banco("delete from gw_produto where codigo=990201")
                       Banco("delete from gw_perfil where perfil='PERFIL COBRANCA TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The couriers' and observations' reports list the store's rows.</summary>
    <Theory>
    <InlineData("BarButtonItem11", "frm_relatorioCadEntregadores", "gw_entregadores", "nome", "codigo=99105")>
    <InlineData("BarButtonItem16", "frm_relatorio_cadObservacao", "gw_cadobs", "obs", "codigo=99106")>
    Public Sub RelatorioDeCadastroListaALinha(botao As String, tela As String, tabela As String, coluna As String, chave As String)
        NaTela(Sub()
                   Inicia()
                   Banco("insert into " & tabela & " (idloja," & chave.Split("="c)(0) & "," & coluna & ",datahora,excluido) values (1," & chave.Split("="c)(1) & ",'LINHA REL TESTE',now(),0)")
                   Try
                       Dim aberta = DirectCast(PeloMenu(botao, tela), frm_relatorio_cadastro_lista)
                       aberta.btnGerar.PerformClick()
                       Assert.Contains("LINHA REL TESTE", CType(aberta.grdControlRelatorio.DataSource, DataTable).AsEnumerable().Select(Function(r) r(coluna).ToString))
                       aberta.Close()
                   Finally
                       Banco("delete from " & tabela & " where " & chave)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' An operator whose name holds an apostrophe (JOAO D'AVILA) saves a client through the shared client routine, and a
    ''' reseller and a bank on their screens: each is saved, with the operator's name.
    ''' </summary>
    <Fact>
    Public Sub OperadorComApostrofoGravaClienteERevenda()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("btnNovaRevenda", "frm_revenda"), frm_revenda)
                   Dim nome = NomeUsuarioAbertura
                   NomeUsuarioAbertura = "JOAO D'AVILA"
                   Try
                       Dim codigo = ClienteCadastro("", "SR", "cliente operador teste", "da silva", "13010000", "rua das flores", "10", "", "", "centro", "campinas", "sao paulo", "SP",
                                                    "19", "32345678", "", "", "15/03/1990", "", 0, "FISICA", "", "", "", "", "", "", "", "",
                                                    False, "", "", "", "", "", "", "", "", "",
                                                    False, "", "", "", "", "", "9",
                                                    "", "", "", "", "", "", "", "", "", "", "")
                       Assert.NotEqual("", codigo)
                       Assert.Equal("JOAO D'AVILA", Valor("select nome_operador from gw_clientes where id=@p0 and nome='CLIENTE OPERADOR TESTE'", codigo))
                       Digita(tela.txtFantasia, "revenda operador") : Digita(tela.txtRazao, "revenda operador ltda") : Digita(tela.txtCNPJ, "11444777000161")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal("JOAO D'AVILA", Valor("select nome_operador from gw_revenda where excluido=0 and fantasia='REVENDA OPERADOR'"))
                       tela.Close()
                       Dim banco = DirectCast(PeloMenu("BarButtonItem72", "frm_cadastro_banco"), frm_cadastro_banco)
                       Digita(banco.txtNome, "banco operador")
                       banco.btnGravar.PerformClick()
                       Espera()
                       Assert.Equal("JOAO D'AVILA", Valor("select nome_operador from gw_banco where excluido=0 and nome_instituicao='BANCO OPERADOR'"))
                       banco.Close()
                   Finally
                       NomeUsuarioAbertura = nome
                       Banco("delete from gw_clientes where nome='CLIENTE OPERADOR TESTE'")
                       Banco("delete from gw_revenda where fantasia='REVENDA OPERADOR'")
                       Banco("delete from gw_banco where nome_instituicao='BANCO OPERADOR'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Support: a pending call of a client whose name holds an apostrophe (PIZZARIA D'ORO), taken up from the pending list,
    ''' shows the client's last finished call as its last visit, and is saved with the client when the technician leaves it.
    ''' </summary>
    <Fact>
    Public Sub AtendimentoPendenteMostraOUltimoFinalizadoEGravaAoSair()
        NaTela(Sub()
                   Entra("1", "1")
                   Banco("insert into gw_clientes (id,idloja,nome,sobrenome) values (990091,1,'PIZZARIA D''ORO','PIZZARIA D''ORO LTDA')")
                   Banco("insert into gw_assistencia_os (idloja,numero_os,codigo_cliente,fantasia,finalizado,encaminhado,codigo_tecnico,nome_tecnico,data_iniciado,hora_iniciado,datahora_iniciado,solicitante,modulo,sub_modulo) " &
                         "values (1,990092,990091,'PIZZARIA D''ORO',1,0,7,'TECNICO ANTERIOR','2026-03-02','09:30:00','2026-03-02 09:30:00','ANA','MODULO SUPORTE','SUBMODULO SUPORTE')")
                   Banco("insert into gw_assistencia_os (idloja,numero_os,codigo_cliente,fantasia,finalizado,encaminhado,codigo_tecnico,nome_tecnico,data_iniciado,hora_iniciado,datahora_iniciado,solicitante,modulo,sub_modulo,ocorrencia) " &
                         "values (1,990093,990091,'PIZZARIA',0,0,1,'TECNICO ATUAL',curdate(),curtime(),now(),'ANA','MODULO SUPORTE','SUBMODULO SUPORTE','SEM IMPRESSAO')")
                   Try
                       Dim atendimento = Telas.frm_suporte_atendimento
                       atendimento.Show()
                       Espera()
                       Dim pendentes = CType(atendimento.grdControlPendente.DataSource, DataTable)
                       atendimento.grdViewPendente.FocusedRowHandle = pendentes.Rows.IndexOf(pendentes.Select("numero_os=990093")(0))
                       Chama(atendimento, "grdControlPendente_KeyDown", atendimento.grdControlPendente, New KeyEventArgs(Keys.Enter))
                       Espera()
                       Assert.Equal("990093", atendimento.lblNumeroAtendimento.Text)
                       Assert.StartsWith("02/03/2026 09:30:00", atendimento.lblUltimoAtendimentoData.Text)
                       Assert.Equal("TECNICO ANTERIOR", atendimento.lblUltimoTecnico.Text)
                       Mensagens.Clear()
                       Chama(atendimento, "NovoForm", False)
                       Espera()
                       Assert.Empty(Mensagens)
                       Assert.Equal("PIZZARIA D'ORO", Valor("select fantasia from gw_assistencia_os where numero_os=990093").ToString)
                       Assert.Equal("TECNICO ANTERIOR", Valor("select nome_tecnico from gw_assistencia_os where numero_os=990092").ToString)
                       atendimento.btnVoltar.PerformClick()
                   Finally
                       Banco("delete from gw_assistencia_os where codigo_cliente=990091")
                       Banco("delete from gw_clientes where id=990091")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A client and a reseller are found by the name of one of their contacts: the client list searched with its
    ''' contact option; the contact typed on the resellers' screen is seen in its contacts grid, and the screen searched
    ''' with its CONTATO option finds the reseller.
    ''' </summary>
    <Fact>
    Public Sub ClienteERevendaAchadosPeloNomeDoContato()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("btnNovaRevenda", "frm_revenda"), frm_revenda)
                   Try
                       Dim cliente = ClienteCadastro("", "SR", "cliente contato teste", "contato ltda", "", "", "", "", "", "", "campinas", "", "SP",
                                                     "", "", "", "", "", "", 0, "JURIDICA", "", "", "", "", "", "", "", "",
                                                     False, "", "", "", "", "", "", "", "", "",
                                                     False, "", "", "", "", "", "9",
                                                     "", "", "", "", "", "", "", "", "", "", "")
                       Dim contato As New cls_cadastro_contato("1", SetorCadastroContatos.Clientes, cliente, "0", "MARIA APARECIDA", "19", "32345678", "", "GERENTE", "", "")
                       Dim lista As New cls_cadastro_cliente With {.idLojaCadastro = "1", .OpcaoPessquisa = "CONTATO", .PalavraPesquisa = "APARECIDA"}
                       Assert.Equal({CDbl(cliente)}, lista.CarregaListaClientes().AsEnumerable().Select(Function(r) CDbl(r("Código"))))

                       Digita(tela.txtFantasia, "revenda contato") : Digita(tela.txtRazao, "revenda contato ltda") : Digita(tela.txtCNPJ, "11444777000161")
                       tela.tabControlRevenda.SelectedTabPage = tela.aba_Contatos
                       Espera()
                       Digita(tela.txtNomeContato, "JOSE BENEDITO") : Digita(tela.cboTipoContato, "GERENTE") : Digita(tela.txtDDDContato, "19") : Digita(tela.txtTelefoneContato, "32345678")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim revenda = Valor("select id from gw_revenda where excluido=0 and fantasia='REVENDA CONTATO'")
                       Assert.Equal({"JOSE BENEDITO"}, CType(tela.grdControlContatos.DataSource, DataTable).AsEnumerable().Select(Function(r) r("Nome").ToString))
                       tela.tabControlRevenda.SelectedTabPage = tela.aba_DadosGerais
                       Espera()
                       Digita(tela.cboOpcao, "CONTATO")
                       Digita(tela.txtPalavraPesquisa, "BENEDITO")
                       Chama(tela, "txtPalavraPesquisa_KeyDown", tela.txtPalavraPesquisa, New KeyEventArgs(Keys.Enter))
                       Espera()
                       Assert.Equal({CDbl(revenda)}, CType(tela.grdControlRevendas.DataSource, DataTable).AsEnumerable().Select(Function(r) CDbl(r("Código"))))
                       tela.Close()
                   Finally
                       Banco("delete from gw_contatos_gerais where nome_contato in ('MARIA APARECIDA','JOSE BENEDITO')")
                       Banco("delete from gw_clientes where nome='CLIENTE CONTATO TESTE'")
                       Banco("delete from gw_revenda where fantasia='REVENDA CONTATO'")
                   End Try
               End Sub)
    End Sub
End Class
