Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Tab_Perfil
        '
        Me.Tab_Perfil.Name = "Tab_Perfil"
        Me.Tab_Perfil.SelectedTabPage = Me.Aba_Estoque
        Me.Tab_Perfil.Size = New System.Drawing.Size(980, 279)
        Me.Tab_Perfil.TabIndex = 11
        Me.Tab_Perfil.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Cadastro, Me.Aba_Configuracoes, Me.Aba_Vendas, Me.Aba_Relatorio_Vendas, Me.Aba_Relatorio_Cadastro, Me.Aba_Financeiro, Me.Aba_Assistencia, Me.Aba_NFE, Me.Aba_Gw, Me.Aba_Documentos, Me.Aba_Orcamento, Me.Aba_Compras, Me.Aba_Relatorio_Financeiro, Me.Aba_Gestor_Status, Me.Aba_Estoque, Me.Aba_Controle_Empresas, Me.Aba_Bilheiro, Me.Aba_Imposto, Me.Aba_Arquivo_Digital})
        Me.Tab_Perfil.TabPageWidth = 90
        '
        'Aba_Estoque
        '
        Me.Aba_Estoque.Controls.Add(Me.grdControlEstoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_transferencia_solicitacao)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_requisicao_solicitacao)
        Me.Aba_Estoque.Controls.Add(Me.chk_solicitacao_transferencia)
        Me.Aba_Estoque.Controls.Add(Me.chk_solicitacao_mercadoria)
        Me.Aba_Estoque.Controls.Add(Me.chk_rastreamento_estoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_requisicao_setor_consumo)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_validade)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_transferencia_estoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_estoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_inventario)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_producao)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_requisicao_estoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_relatorio_setores_estoque)
        Me.Aba_Estoque.Controls.Add(Me.chk_gestor_validade)
        Me.Aba_Estoque.Controls.Add(Me.chk_permitir_expedicao_produto)
        Me.Aba_Estoque.Controls.Add(Me.chk_permite_acesso_ficha_kardex)
        Me.Aba_Estoque.Controls.Add(Me.chk_permitir_transferencia_entre_estoques)
        Me.Aba_Estoque.Controls.Add(Me.chk_permitir_produto_producao)
        Me.Aba_Estoque.Controls.Add(Me.chk_permitir_gerar_inventario)
        Me.Aba_Estoque.Controls.Add(Me.chk_requisicao_mercadorias)
        Me.Aba_Estoque.Name = "Aba_Estoque"
        Me.Aba_Estoque.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Estoque.Text = "Estoque"
        '
        'grdControlEstoque
        '
        Me.grdControlEstoque.Location = New System.Drawing.Point(648, 3)
        Me.grdControlEstoque.MainView = Me.grdViewEstoque
        Me.grdControlEstoque.MenuManager = Me.RibbonControl1
        Me.grdControlEstoque.Name = "grdControlEstoque"
        Me.grdControlEstoque.Size = New System.Drawing.Size(323, 200)
        Me.grdControlEstoque.TabIndex = 61
        Me.grdControlEstoque.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEstoque})
        '
        'grdViewEstoque
        '
        Me.grdViewEstoque.GridControl = Me.grdControlEstoque
        Me.grdViewEstoque.Name = "grdViewEstoque"
        '
        'chk_relatorio_transferencia_solicitacao
        '
        Me.chk_relatorio_transferencia_solicitacao.Location = New System.Drawing.Point(433, 19)
        Me.chk_relatorio_transferencia_solicitacao.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_transferencia_solicitacao.Name = "chk_relatorio_transferencia_solicitacao"
        Me.chk_relatorio_transferencia_solicitacao.Properties.Caption = "Relatorio de transferência solicitação"
        Me.chk_relatorio_transferencia_solicitacao.Size = New System.Drawing.Size(205, 19)
        Me.chk_relatorio_transferencia_solicitacao.TabIndex = 60
        '
        'chk_relatorio_requisicao_solicitacao
        '
        Me.chk_relatorio_requisicao_solicitacao.Location = New System.Drawing.Point(218, 144)
        Me.chk_relatorio_requisicao_solicitacao.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_requisicao_solicitacao.Name = "chk_relatorio_requisicao_solicitacao"
        Me.chk_relatorio_requisicao_solicitacao.Properties.Caption = "Relatório de requisição solicitação"
        Me.chk_relatorio_requisicao_solicitacao.Size = New System.Drawing.Size(205, 19)
        Me.chk_relatorio_requisicao_solicitacao.TabIndex = 59
        '
        'chk_solicitacao_transferencia
        '
        Me.chk_solicitacao_transferencia.Location = New System.Drawing.Point(433, 144)
        Me.chk_solicitacao_transferencia.MenuManager = Me.RibbonControl1
        Me.chk_solicitacao_transferencia.Name = "chk_solicitacao_transferencia"
        Me.chk_solicitacao_transferencia.Properties.Caption = "Transferência solicitação"
        Me.chk_solicitacao_transferencia.Size = New System.Drawing.Size(159, 19)
        Me.chk_solicitacao_transferencia.TabIndex = 58
        '
        'chk_solicitacao_mercadoria
        '
        Me.chk_solicitacao_mercadoria.Location = New System.Drawing.Point(433, 119)
        Me.chk_solicitacao_mercadoria.MenuManager = Me.RibbonControl1
        Me.chk_solicitacao_mercadoria.Name = "chk_solicitacao_mercadoria"
        Me.chk_solicitacao_mercadoria.Properties.Caption = "Solicitação de Mercadorias"
        Me.chk_solicitacao_mercadoria.Size = New System.Drawing.Size(161, 19)
        Me.chk_solicitacao_mercadoria.TabIndex = 57
        '
        'chk_rastreamento_estoque
        '
        Me.chk_rastreamento_estoque.Location = New System.Drawing.Point(433, 69)
        Me.chk_rastreamento_estoque.MenuManager = Me.RibbonControl1
        Me.chk_rastreamento_estoque.Name = "chk_rastreamento_estoque"
        Me.chk_rastreamento_estoque.Properties.Caption = "Rastreamento de Produto"
        Me.chk_rastreamento_estoque.Size = New System.Drawing.Size(161, 19)
        Me.chk_rastreamento_estoque.TabIndex = 56
        '
        'chk_requisicao_setor_consumo
        '
        Me.chk_requisicao_setor_consumo.Location = New System.Drawing.Point(433, 94)
        Me.chk_requisicao_setor_consumo.MenuManager = Me.RibbonControl1
        Me.chk_requisicao_setor_consumo.Name = "chk_requisicao_setor_consumo"
        Me.chk_requisicao_setor_consumo.Properties.Caption = "Setores de Consumo/Perda"
        Me.chk_requisicao_setor_consumo.Size = New System.Drawing.Size(161, 19)
        Me.chk_requisicao_setor_consumo.TabIndex = 55
        '
        'chk_relatorio_validade
        '
        Me.chk_relatorio_validade.Location = New System.Drawing.Point(433, 44)
        Me.chk_relatorio_validade.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_validade.Name = "chk_relatorio_validade"
        Me.chk_relatorio_validade.Properties.Caption = "Relatório de valídade"
        Me.chk_relatorio_validade.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_validade.TabIndex = 54
        '
        'chk_relatorio_transferencia_estoque
        '
        Me.chk_relatorio_transferencia_estoque.Location = New System.Drawing.Point(218, 169)
        Me.chk_relatorio_transferencia_estoque.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_transferencia_estoque.Name = "chk_relatorio_transferencia_estoque"
        Me.chk_relatorio_transferencia_estoque.Properties.Caption = "Relatório de transferência de estoque"
        Me.chk_relatorio_transferencia_estoque.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_transferencia_estoque.TabIndex = 53
        '
        'chk_relatorio_estoque
        '
        Me.chk_relatorio_estoque.Location = New System.Drawing.Point(218, 19)
        Me.chk_relatorio_estoque.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_estoque.Name = "chk_relatorio_estoque"
        Me.chk_relatorio_estoque.Properties.Caption = "Relatório de estoque"
        Me.chk_relatorio_estoque.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_estoque.TabIndex = 52
        '
        'chk_relatorio_inventario
        '
        Me.chk_relatorio_inventario.Location = New System.Drawing.Point(218, 44)
        Me.chk_relatorio_inventario.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_inventario.Name = "chk_relatorio_inventario"
        Me.chk_relatorio_inventario.Properties.Caption = "Relatório de inventário"
        Me.chk_relatorio_inventario.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_inventario.TabIndex = 51
        '
        'chk_relatorio_producao
        '
        Me.chk_relatorio_producao.Location = New System.Drawing.Point(218, 69)
        Me.chk_relatorio_producao.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_producao.Name = "chk_relatorio_producao"
        Me.chk_relatorio_producao.Properties.Caption = "Relatório de Produção"
        Me.chk_relatorio_producao.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_producao.TabIndex = 50
        '
        'chk_relatorio_requisicao_estoque
        '
        Me.chk_relatorio_requisicao_estoque.Location = New System.Drawing.Point(218, 119)
        Me.chk_relatorio_requisicao_estoque.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_requisicao_estoque.Name = "chk_relatorio_requisicao_estoque"
        Me.chk_relatorio_requisicao_estoque.Properties.Caption = "Relatório de requisição de estoque"
        Me.chk_relatorio_requisicao_estoque.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_requisicao_estoque.TabIndex = 49
        '
        'chk_relatorio_setores_estoque
        '
        Me.chk_relatorio_setores_estoque.Location = New System.Drawing.Point(218, 94)
        Me.chk_relatorio_setores_estoque.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_setores_estoque.Name = "chk_relatorio_setores_estoque"
        Me.chk_relatorio_setores_estoque.Properties.Caption = "Relatório de setores de estoque"
        Me.chk_relatorio_setores_estoque.Size = New System.Drawing.Size(209, 19)
        Me.chk_relatorio_setores_estoque.TabIndex = 48
        '
        'chk_gestor_validade
        '
        Me.chk_gestor_validade.Location = New System.Drawing.Point(3, 169)
        Me.chk_gestor_validade.MenuManager = Me.RibbonControl1
        Me.chk_gestor_validade.Name = "chk_gestor_validade"
        Me.chk_gestor_validade.Properties.Caption = "Gestor de validade"
        Me.chk_gestor_validade.Size = New System.Drawing.Size(209, 19)
        Me.chk_gestor_validade.TabIndex = 47
        '
        'chk_permitir_expedicao_produto
        '
        Me.chk_permitir_expedicao_produto.Location = New System.Drawing.Point(3, 144)
        Me.chk_permitir_expedicao_produto.MenuManager = Me.RibbonControl1
        Me.chk_permitir_expedicao_produto.Name = "chk_permitir_expedicao_produto"
        Me.chk_permitir_expedicao_produto.Properties.Caption = "Permitir expedição de produto"
        Me.chk_permitir_expedicao_produto.Size = New System.Drawing.Size(209, 19)
        Me.chk_permitir_expedicao_produto.TabIndex = 46
        '
        'chk_permite_acesso_ficha_kardex
        '
        Me.chk_permite_acesso_ficha_kardex.Location = New System.Drawing.Point(3, 119)
        Me.chk_permite_acesso_ficha_kardex.MenuManager = Me.RibbonControl1
        Me.chk_permite_acesso_ficha_kardex.Name = "chk_permite_acesso_ficha_kardex"
        Me.chk_permite_acesso_ficha_kardex.Properties.Caption = "Permite acesso a ficha kardex"
        Me.chk_permite_acesso_ficha_kardex.Size = New System.Drawing.Size(209, 19)
        Me.chk_permite_acesso_ficha_kardex.TabIndex = 45
        '
        'chk_permitir_transferencia_entre_estoques
        '
        Me.chk_permitir_transferencia_entre_estoques.Location = New System.Drawing.Point(3, 94)
        Me.chk_permitir_transferencia_entre_estoques.MenuManager = Me.RibbonControl1
        Me.chk_permitir_transferencia_entre_estoques.Name = "chk_permitir_transferencia_entre_estoques"
        Me.chk_permitir_transferencia_entre_estoques.Properties.Caption = "Permitir Transferência entre estoques"
        Me.chk_permitir_transferencia_entre_estoques.Size = New System.Drawing.Size(209, 19)
        Me.chk_permitir_transferencia_entre_estoques.TabIndex = 44
        '
        'chk_permitir_produto_producao
        '
        Me.chk_permitir_produto_producao.Location = New System.Drawing.Point(3, 69)
        Me.chk_permitir_produto_producao.MenuManager = Me.RibbonControl1
        Me.chk_permitir_produto_producao.Name = "chk_permitir_produto_producao"
        Me.chk_permitir_produto_producao.Properties.Caption = "Permitir produto produção"
        Me.chk_permitir_produto_producao.Size = New System.Drawing.Size(209, 19)
        Me.chk_permitir_produto_producao.TabIndex = 43
        '
        'chk_permitir_gerar_inventario
        '
        Me.chk_permitir_gerar_inventario.Location = New System.Drawing.Point(3, 44)
        Me.chk_permitir_gerar_inventario.MenuManager = Me.RibbonControl1
        Me.chk_permitir_gerar_inventario.Name = "chk_permitir_gerar_inventario"
        Me.chk_permitir_gerar_inventario.Properties.Caption = "Permitir gerar inventário"
        Me.chk_permitir_gerar_inventario.Size = New System.Drawing.Size(209, 19)
        Me.chk_permitir_gerar_inventario.TabIndex = 42
        '
        'chk_requisicao_mercadorias
        '
        Me.chk_requisicao_mercadorias.Location = New System.Drawing.Point(3, 19)
        Me.chk_requisicao_mercadorias.MenuManager = Me.RibbonControl1
        Me.chk_requisicao_mercadorias.Name = "chk_requisicao_mercadorias"
        Me.chk_requisicao_mercadorias.Properties.Caption = " Requisição de mercadorias"
        Me.chk_requisicao_mercadorias.Size = New System.Drawing.Size(209, 19)
        Me.chk_requisicao_mercadorias.TabIndex = 41
        '
        'Aba_Cadastro
        '
        Me.Aba_Cadastro.Controls.Add(Me.chkFianceiroDepartamento)
        Me.Aba_Cadastro.Controls.Add(Me.chk_Transportadora)
        Me.Aba_Cadastro.Controls.Add(Me.chk_markup_cadastro)
        Me.Aba_Cadastro.Controls.Add(Me.chk_Codigo_Cest)
        Me.Aba_Cadastro.Controls.Add(Me.chk_ReajustePreco)
        Me.Aba_Cadastro.Controls.Add(Me.chk_TabelaPreco)
        Me.Aba_Cadastro.Controls.Add(Me.chkArquivoFiscal)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_ramo_atividade)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_tipo_contato)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_setor_contato)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_modelo_etiqueta)
        Me.Aba_Cadastro.Controls.Add(Me.chk_categoria_tributacao)
        Me.Aba_Cadastro.Controls.Add(Me.chk_mala_direta)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_categoria_cliente)
        Me.Aba_Cadastro.Controls.Add(Me.chk_gerar_codigo_barras)
        Me.Aba_Cadastro.Controls.Add(Me.chk_markup)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_comissao_orcamento)
        Me.Aba_Cadastro.Controls.Add(Me.chk_permitir_exportacao_cadastro)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_fornecedores)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_setor_estoque)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_servico_atendimento)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_bancos)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_plano_conta_despesa)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_plano_conta_receita)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_unidades)
        Me.Aba_Cadastro.Controls.Add(Me.chk_ficha_tecnica)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_desconto)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_observacoes)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_perfil)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_recebimentos)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_clientes)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_produtos)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_setores_impressao)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_grupo_subgrupo)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_entregadores)
        Me.Aba_Cadastro.Controls.Add(Me.chk_cadastro_usuarios)
        Me.Aba_Cadastro.Name = "Aba_Cadastro"
        Me.Aba_Cadastro.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Cadastro.TabPageWidth = 10
        Me.Aba_Cadastro.Text = "Cadastro"
        '
        'chk_Transportadora
        '
        Me.chk_Transportadora.Location = New System.Drawing.Point(635, 159)
        Me.chk_Transportadora.MenuManager = Me.RibbonControl1
        Me.chk_Transportadora.Name = "chk_Transportadora"
        Me.chk_Transportadora.Properties.Caption = "Transportadora"
        Me.chk_Transportadora.Size = New System.Drawing.Size(208, 19)
        Me.chk_Transportadora.TabIndex = 59
        '
        'chk_markup_cadastro
        '
        Me.chk_markup_cadastro.Location = New System.Drawing.Point(3, 39)
        Me.chk_markup_cadastro.MenuManager = Me.RibbonControl1
        Me.chk_markup_cadastro.Name = "chk_markup_cadastro"
        Me.chk_markup_cadastro.Properties.Caption = "Cadastrar Markup"
        Me.chk_markup_cadastro.Size = New System.Drawing.Size(208, 19)
        Me.chk_markup_cadastro.TabIndex = 58
        '
        'chk_Codigo_Cest
        '
        Me.chk_Codigo_Cest.Location = New System.Drawing.Point(3, 19)
        Me.chk_Codigo_Cest.MenuManager = Me.RibbonControl1
        Me.chk_Codigo_Cest.Name = "chk_Codigo_Cest"
        Me.chk_Codigo_Cest.Properties.Caption = "Cadastrar Cest"
        Me.chk_Codigo_Cest.Size = New System.Drawing.Size(208, 19)
        Me.chk_Codigo_Cest.TabIndex = 57
        '
        'chk_ReajustePreco
        '
        Me.chk_ReajustePreco.Location = New System.Drawing.Point(635, 139)
        Me.chk_ReajustePreco.MenuManager = Me.RibbonControl1
        Me.chk_ReajustePreco.Name = "chk_ReajustePreco"
        Me.chk_ReajustePreco.Properties.Caption = "Permitir Reajuste de Preço"
        Me.chk_ReajustePreco.Size = New System.Drawing.Size(208, 19)
        Me.chk_ReajustePreco.TabIndex = 56
        '
        'chk_TabelaPreco
        '
        Me.chk_TabelaPreco.Location = New System.Drawing.Point(635, 79)
        Me.chk_TabelaPreco.MenuManager = Me.RibbonControl1
        Me.chk_TabelaPreco.Name = "chk_TabelaPreco"
        Me.chk_TabelaPreco.Properties.Caption = "Permitir Cadastrar Tabela de Preço"
        Me.chk_TabelaPreco.Size = New System.Drawing.Size(208, 19)
        Me.chk_TabelaPreco.TabIndex = 55
        '
        'chkArquivoFiscal
        '
        Me.chkArquivoFiscal.Location = New System.Drawing.Point(635, 119)
        Me.chkArquivoFiscal.MenuManager = Me.RibbonControl1
        Me.chkArquivoFiscal.Name = "chkArquivoFiscal"
        Me.chkArquivoFiscal.Properties.Caption = "Permitir Gerar Arquivo Fiscal"
        Me.chkArquivoFiscal.Size = New System.Drawing.Size(208, 19)
        Me.chkArquivoFiscal.TabIndex = 54
        '
        'chk_cadastro_ramo_atividade
        '
        Me.chk_cadastro_ramo_atividade.Location = New System.Drawing.Point(439, 119)
        Me.chk_cadastro_ramo_atividade.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_ramo_atividade.Name = "chk_cadastro_ramo_atividade"
        Me.chk_cadastro_ramo_atividade.Properties.Caption = "Cadastro Ramo Atividade"
        Me.chk_cadastro_ramo_atividade.Size = New System.Drawing.Size(178, 19)
        Me.chk_cadastro_ramo_atividade.TabIndex = 53
        '
        'chk_cadastro_tipo_contato
        '
        Me.chk_cadastro_tipo_contato.Location = New System.Drawing.Point(439, 159)
        Me.chk_cadastro_tipo_contato.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_tipo_contato.Name = "chk_cadastro_tipo_contato"
        Me.chk_cadastro_tipo_contato.Properties.Caption = "Cadastro Tipo contato"
        Me.chk_cadastro_tipo_contato.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_tipo_contato.TabIndex = 52
        '
        'chk_cadastro_setor_contato
        '
        Me.chk_cadastro_setor_contato.Location = New System.Drawing.Point(439, 139)
        Me.chk_cadastro_setor_contato.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_setor_contato.Name = "chk_cadastro_setor_contato"
        Me.chk_cadastro_setor_contato.Properties.Caption = "Cadastro Setor Contato"
        Me.chk_cadastro_setor_contato.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_setor_contato.TabIndex = 51
        '
        'chk_cadastro_modelo_etiqueta
        '
        Me.chk_cadastro_modelo_etiqueta.Location = New System.Drawing.Point(439, 99)
        Me.chk_cadastro_modelo_etiqueta.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_modelo_etiqueta.Name = "chk_cadastro_modelo_etiqueta"
        Me.chk_cadastro_modelo_etiqueta.Properties.Caption = "Cadastro modelo de etiqueta"
        Me.chk_cadastro_modelo_etiqueta.Size = New System.Drawing.Size(189, 19)
        Me.chk_cadastro_modelo_etiqueta.TabIndex = 50
        '
        'chk_categoria_tributacao
        '
        Me.chk_categoria_tributacao.Location = New System.Drawing.Point(439, 179)
        Me.chk_categoria_tributacao.MenuManager = Me.RibbonControl1
        Me.chk_categoria_tributacao.Name = "chk_categoria_tributacao"
        Me.chk_categoria_tributacao.Properties.Caption = "Categoria de tributação"
        Me.chk_categoria_tributacao.Size = New System.Drawing.Size(208, 19)
        Me.chk_categoria_tributacao.TabIndex = 49
        '
        'chk_mala_direta
        '
        Me.chk_mala_direta.Location = New System.Drawing.Point(635, 39)
        Me.chk_mala_direta.MenuManager = Me.RibbonControl1
        Me.chk_mala_direta.Name = "chk_mala_direta"
        Me.chk_mala_direta.Properties.Caption = "Mala direta"
        Me.chk_mala_direta.Size = New System.Drawing.Size(208, 19)
        Me.chk_mala_direta.TabIndex = 48
        '
        'chk_cadastro_categoria_cliente
        '
        Me.chk_cadastro_categoria_cliente.Location = New System.Drawing.Point(3, 79)
        Me.chk_cadastro_categoria_cliente.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_categoria_cliente.Name = "chk_cadastro_categoria_cliente"
        Me.chk_cadastro_categoria_cliente.Properties.Caption = "Cadastro de categoria de cliente"
        Me.chk_cadastro_categoria_cliente.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_categoria_cliente.TabIndex = 47
        '
        'chk_gerar_codigo_barras
        '
        Me.chk_gerar_codigo_barras.Location = New System.Drawing.Point(635, 19)
        Me.chk_gerar_codigo_barras.MenuManager = Me.RibbonControl1
        Me.chk_gerar_codigo_barras.Name = "chk_gerar_codigo_barras"
        Me.chk_gerar_codigo_barras.Properties.Caption = "Gerar código de barras"
        Me.chk_gerar_codigo_barras.Size = New System.Drawing.Size(208, 19)
        Me.chk_gerar_codigo_barras.TabIndex = 46
        '
        'chk_markup
        '
        Me.chk_markup.Location = New System.Drawing.Point(635, 59)
        Me.chk_markup.MenuManager = Me.RibbonControl1
        Me.chk_markup.Name = "chk_markup"
        Me.chk_markup.Properties.Caption = "Markup"
        Me.chk_markup.Size = New System.Drawing.Size(208, 19)
        Me.chk_markup.TabIndex = 45
        '
        'chk_cadastro_comissao_orcamento
        '
        Me.chk_cadastro_comissao_orcamento.Location = New System.Drawing.Point(3, 119)
        Me.chk_cadastro_comissao_orcamento.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_comissao_orcamento.Name = "chk_cadastro_comissao_orcamento"
        Me.chk_cadastro_comissao_orcamento.Properties.Caption = "Cadastro de comissão orçamento"
        Me.chk_cadastro_comissao_orcamento.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_comissao_orcamento.TabIndex = 44
        '
        'chk_permitir_exportacao_cadastro
        '
        Me.chk_permitir_exportacao_cadastro.Location = New System.Drawing.Point(635, 99)
        Me.chk_permitir_exportacao_cadastro.MenuManager = Me.RibbonControl1
        Me.chk_permitir_exportacao_cadastro.Name = "chk_permitir_exportacao_cadastro"
        Me.chk_permitir_exportacao_cadastro.Properties.Caption = "Permitir Exportação de Cadastro"
        Me.chk_permitir_exportacao_cadastro.Size = New System.Drawing.Size(208, 19)
        Me.chk_permitir_exportacao_cadastro.TabIndex = 43
        '
        'chk_cadastro_fornecedores
        '
        Me.chk_cadastro_fornecedores.Location = New System.Drawing.Point(3, 179)
        Me.chk_cadastro_fornecedores.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_fornecedores.Name = "chk_cadastro_fornecedores"
        Me.chk_cadastro_fornecedores.Properties.Caption = "Cadastro de Fornecedores"
        Me.chk_cadastro_fornecedores.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_fornecedores.TabIndex = 42
        '
        'chk_cadastro_setor_estoque
        '
        Me.chk_cadastro_setor_estoque.Location = New System.Drawing.Point(224, 179)
        Me.chk_cadastro_setor_estoque.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_setor_estoque.Name = "chk_cadastro_setor_estoque"
        Me.chk_cadastro_setor_estoque.Properties.Caption = "Cadastro de Setor de Estoque"
        Me.chk_cadastro_setor_estoque.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_setor_estoque.TabIndex = 41
        '
        'chk_cadastro_servico_atendimento
        '
        Me.chk_cadastro_servico_atendimento.Location = New System.Drawing.Point(224, 159)
        Me.chk_cadastro_servico_atendimento.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_servico_atendimento.Name = "chk_cadastro_servico_atendimento"
        Me.chk_cadastro_servico_atendimento.Properties.Caption = "Cadastro de serviços/ atendimento"
        Me.chk_cadastro_servico_atendimento.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_servico_atendimento.TabIndex = 40
        '
        'chk_cadastro_bancos
        '
        Me.chk_cadastro_bancos.Location = New System.Drawing.Point(3, 59)
        Me.chk_cadastro_bancos.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_bancos.Name = "chk_cadastro_bancos"
        Me.chk_cadastro_bancos.Properties.Caption = "Cadastro de bancos"
        Me.chk_cadastro_bancos.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_bancos.TabIndex = 39
        '
        'chk_cadastro_plano_conta_despesa
        '
        Me.chk_cadastro_plano_conta_despesa.Location = New System.Drawing.Point(224, 79)
        Me.chk_cadastro_plano_conta_despesa.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_plano_conta_despesa.Name = "chk_cadastro_plano_conta_despesa"
        Me.chk_cadastro_plano_conta_despesa.Properties.Caption = "Cadastro de plano de conta despesa"
        Me.chk_cadastro_plano_conta_despesa.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_plano_conta_despesa.TabIndex = 38
        '
        'chk_cadastro_plano_conta_receita
        '
        Me.chk_cadastro_plano_conta_receita.Location = New System.Drawing.Point(224, 99)
        Me.chk_cadastro_plano_conta_receita.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_plano_conta_receita.Name = "chk_cadastro_plano_conta_receita"
        Me.chk_cadastro_plano_conta_receita.Properties.Caption = "Cadastro de plano de conta receita"
        Me.chk_cadastro_plano_conta_receita.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_plano_conta_receita.TabIndex = 37
        '
        'chk_cadastro_unidades
        '
        Me.chk_cadastro_unidades.Location = New System.Drawing.Point(439, 59)
        Me.chk_cadastro_unidades.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_unidades.Name = "chk_cadastro_unidades"
        Me.chk_cadastro_unidades.Properties.Caption = "Cadastro de Unidades"
        Me.chk_cadastro_unidades.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_unidades.TabIndex = 36
        '
        'chk_ficha_tecnica
        '
        Me.chk_ficha_tecnica.Location = New System.Drawing.Point(439, 79)
        Me.chk_ficha_tecnica.MenuManager = Me.RibbonControl1
        Me.chk_ficha_tecnica.Name = "chk_ficha_tecnica"
        Me.chk_ficha_tecnica.Properties.Caption = "Cadastro Ficha Tecnica"
        Me.chk_ficha_tecnica.Size = New System.Drawing.Size(208, 19)
        Me.chk_ficha_tecnica.TabIndex = 35
        '
        'chk_cadastro_desconto
        '
        Me.chk_cadastro_desconto.Location = New System.Drawing.Point(3, 139)
        Me.chk_cadastro_desconto.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_desconto.Name = "chk_cadastro_desconto"
        Me.chk_cadastro_desconto.Properties.Caption = "Cadastro de Desconto"
        Me.chk_cadastro_desconto.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_desconto.TabIndex = 34
        '
        'chk_cadastro_observacoes
        '
        Me.chk_cadastro_observacoes.Location = New System.Drawing.Point(224, 39)
        Me.chk_cadastro_observacoes.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_observacoes.Name = "chk_cadastro_observacoes"
        Me.chk_cadastro_observacoes.Properties.Caption = "Cadastro de Observações"
        Me.chk_cadastro_observacoes.Size = New System.Drawing.Size(208, 19)
        Me.chk_cadastro_observacoes.TabIndex = 33
        '
        'chk_cadastro_perfil
        '
        Me.chk_cadastro_perfil.Location = New System.Drawing.Point(224, 59)
        Me.chk_cadastro_perfil.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_perfil.Name = "chk_cadastro_perfil"
        Me.chk_cadastro_perfil.Properties.Caption = "Cadastro de Perfil"
        Me.chk_cadastro_perfil.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_perfil.TabIndex = 32
        '
        'chk_cadastro_recebimentos
        '
        Me.chk_cadastro_recebimentos.Location = New System.Drawing.Point(224, 139)
        Me.chk_cadastro_recebimentos.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_recebimentos.Name = "chk_cadastro_recebimentos"
        Me.chk_cadastro_recebimentos.Properties.Caption = "Cadastro de Recebimentos"
        Me.chk_cadastro_recebimentos.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_recebimentos.TabIndex = 31
        '
        'chk_cadastro_clientes
        '
        Me.chk_cadastro_clientes.Location = New System.Drawing.Point(3, 99)
        Me.chk_cadastro_clientes.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_clientes.Name = "chk_cadastro_clientes"
        Me.chk_cadastro_clientes.Properties.Caption = "Cadastro de Clientes"
        Me.chk_cadastro_clientes.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_clientes.TabIndex = 30
        '
        'chk_cadastro_produtos
        '
        Me.chk_cadastro_produtos.Location = New System.Drawing.Point(224, 119)
        Me.chk_cadastro_produtos.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_produtos.Name = "chk_cadastro_produtos"
        Me.chk_cadastro_produtos.Properties.Caption = "Cadastro de Produtos"
        Me.chk_cadastro_produtos.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_produtos.TabIndex = 29
        '
        'chk_cadastro_setores_impressao
        '
        Me.chk_cadastro_setores_impressao.Location = New System.Drawing.Point(439, 19)
        Me.chk_cadastro_setores_impressao.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_setores_impressao.Name = "chk_cadastro_setores_impressao"
        Me.chk_cadastro_setores_impressao.Properties.Caption = "Cadastro de Setores de Impressão"
        Me.chk_cadastro_setores_impressao.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_setores_impressao.TabIndex = 28
        '
        'chk_cadastro_grupo_subgrupo
        '
        Me.chk_cadastro_grupo_subgrupo.Location = New System.Drawing.Point(224, 19)
        Me.chk_cadastro_grupo_subgrupo.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_grupo_subgrupo.Name = "chk_cadastro_grupo_subgrupo"
        Me.chk_cadastro_grupo_subgrupo.Properties.Caption = "Cadastro de Grupo e SubGrupo"
        Me.chk_cadastro_grupo_subgrupo.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_grupo_subgrupo.TabIndex = 27
        '
        'chk_cadastro_entregadores
        '
        Me.chk_cadastro_entregadores.Location = New System.Drawing.Point(3, 159)
        Me.chk_cadastro_entregadores.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_entregadores.Name = "chk_cadastro_entregadores"
        Me.chk_cadastro_entregadores.Properties.Caption = "Cadastro de Entregadores"
        Me.chk_cadastro_entregadores.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_entregadores.TabIndex = 26
        '
        'chk_cadastro_usuarios
        '
        Me.chk_cadastro_usuarios.Location = New System.Drawing.Point(439, 39)
        Me.chk_cadastro_usuarios.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_usuarios.Name = "chk_cadastro_usuarios"
        Me.chk_cadastro_usuarios.Properties.Caption = "Cadastro de Usuários"
        Me.chk_cadastro_usuarios.Size = New System.Drawing.Size(190, 19)
        Me.chk_cadastro_usuarios.TabIndex = 25
        '
        'Aba_Configuracoes
        '
        Me.Aba_Configuracoes.Controls.Add(Me.chk_configuracoes)
        Me.Aba_Configuracoes.Name = "Aba_Configuracoes"
        Me.Aba_Configuracoes.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Configuracoes.TabPageWidth = 10
        Me.Aba_Configuracoes.Text = "Configurações"
        '
        'chk_configuracoes
        '
        Me.chk_configuracoes.Location = New System.Drawing.Point(27, 24)
        Me.chk_configuracoes.MenuManager = Me.RibbonControl1
        Me.chk_configuracoes.Name = "chk_configuracoes"
        Me.chk_configuracoes.Properties.Caption = "Configurações"
        Me.chk_configuracoes.Size = New System.Drawing.Size(93, 19)
        Me.chk_configuracoes.TabIndex = 50
        '
        'Aba_Vendas
        '
        Me.Aba_Vendas.Controls.Add(Me.chk_imprimir_resumo_movimento)
        Me.Aba_Vendas.Controls.Add(Me.chkAlterarQuantidade)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_baixa_servico_menor)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_transferencia_movimento_mesa)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_bloquear_desbloquear_cartao)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_receber_cortesia)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_alterar_status_portal_ecommerce)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_acesso_somente_controle_eventos)
        Me.Aba_Vendas.Controls.Add(Me.chk_calendario_vendas)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_reabertura_mesa_cartao)
        Me.Aba_Vendas.Controls.Add(Me.chk_pos_wifi_caixa)
        Me.Aba_Vendas.Controls.Add(Me.chk_mapa_cartoes)
        Me.Aba_Vendas.Controls.Add(Me.chk_visualizar_cupons)
        Me.Aba_Vendas.Controls.Add(Me.chk_cancelarultimo_cupom_recebido)
        Me.Aba_Vendas.Controls.Add(Me.chk_incluir_troco)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_acesso_area_administrativa_tef)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_tranferencia_comanda)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_cancelamento_comanda)
        Me.Aba_Vendas.Controls.Add(Me.chk_reimprimir_fechamento_caixa)
        Me.Aba_Vendas.Controls.Add(Me.chk_permitir_fechamento_servico)
        Me.Aba_Vendas.Controls.Add(Me.chk_excluir_produto)
        Me.Aba_Vendas.Controls.Add(Me.chk_realizar_retirada_pagamento)
        Me.Aba_Vendas.Controls.Add(Me.chk_acesso_central_delivery)
        Me.Aba_Vendas.Controls.Add(Me.chk_visualizar_comissao)
        Me.Aba_Vendas.Controls.Add(Me.chk_visualizar_movimento)
        Me.Aba_Vendas.Controls.Add(Me.chk_transferencia_mesa)
        Me.Aba_Vendas.Controls.Add(Me.chk_aplicar_desconto)
        Me.Aba_Vendas.Controls.Add(Me.chk_fechamento_caixa)
        Me.Aba_Vendas.Controls.Add(Me.chk_abertura_caixa)
        Me.Aba_Vendas.Controls.Add(Me.chk_acesso_caixa_delivery)
        Me.Aba_Vendas.Name = "Aba_Vendas"
        Me.Aba_Vendas.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Vendas.TabPageWidth = 10
        Me.Aba_Vendas.Text = "Vendas"
        '
        'chk_imprimir_resumo_movimento
        '
        Me.chk_imprimir_resumo_movimento.Location = New System.Drawing.Point(708, 136)
        Me.chk_imprimir_resumo_movimento.MenuManager = Me.RibbonControl1
        Me.chk_imprimir_resumo_movimento.Name = "chk_imprimir_resumo_movimento"
    End Sub
End Class
