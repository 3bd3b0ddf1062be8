Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient

''' <summary>
''' One access profile of a store: its name, the id of the owning store, and one Boolean per
''' permission. GravaPerfil saves the flags to gw_perfil, GravarEmpresa links the profile to
''' companies in gw_perfil_empresas, CarregaCombo lists the store's profiles, and ExcluiPerfil marks
''' the profile and its links as deleted. A profile is found by store id plus name among rows with
''' excluido = 0. NomePerfil and IdlojaCadastro must both be set before any of these methods is
''' called.
''' </summary>
Public Class cls_cadastro_perfil
    ''' <summary>
    ''' Declared as String, but RegimeTributario exposes it as Boolean. The setter stores the text
    ''' True or False, and GravaPerfil writes that text unquoted, so it must remain a bare SQL
    ''' literal.
    ''' </summary>
    Private _regimeTributario As String
    ''' <summary>
    ''' Cfop, Ncm, NaturezaOperacao, IssFederal and IssMunicipal follow the same pattern: String
    ''' storage behind Boolean properties, written unquoted into the UPDATE.
    ''' </summary>
    Private _cfop, _ncm, _naturezaOperacao, _issFederal, _issMunicipal As String
    Private _NomePerfil As String
    ''' <summary>
    ''' First of the permission fields. GravaPerfil reads these backing fields directly, not the
    ''' properties. From _Cadastro_usuarios through _Relatorio_validade, the UPDATE lists the
    ''' columns in the same order as these declarations, so a new flag is easiest to check when it
    ''' is kept in that order in both places.
    ''' </summary>
    Private _Cadastro_usuarios As Boolean
    Private _Entregadores As Boolean
    Private _Cadastro_grupo As Boolean
    Private _Setores_impressao As Boolean
    Private _Cadastro_produto As Boolean
    Private _Cadastro_cliente As Boolean
    Private _Cadastro_recebimento As Boolean
    Private _Cadastro_perfil As Boolean
    Private _Cad_obs As Boolean
    Private _Cad_desconto As Boolean
    Private _Ficha_tecnica As Boolean
    Private _Cadastro_unidade As Boolean
    Private _Plano_receita As Boolean
    Private _Plano_despesa As Boolean
    Private _Cad_bancos As Boolean
    Private _Servico_atendimento As Boolean
    Private _Cad_setorestoque As Boolean
    Private _Cadastro_fornecedores As Boolean
    Private _Exportacao As Boolean
    Private _Orcamento_cadcomissao As Boolean
    Private _Markup As Boolean
    Private _Gerar_codigo_barras As Boolean
    Private _Cadastro_categoria As Boolean
    Private _Mala_direta As Boolean
    Private _Cad_impostos As Boolean
    Private _Configuracoes As Boolean
    ''' <summary>
    ''' _Caixa_delivery through _Baixa_servicomenor are written as bare keywords to columns of the
    ''' same lowercase name. For example, an object whose Abertura_caixa was never set produces
    ''' abertura_caixa = False, which MySQL stores as 0.
    ''' </summary>
    Private _Caixa_delivery As Boolean
    Private _Abertura_caixa As Boolean
    Private _Fechamento_caixa As Boolean
    Private _Aplicar_desconto As Boolean
    Private _Transferencia_mesa As Boolean
    Private _Visualizar_movimento As Boolean
    Private _Visualizar_comissao As Boolean
    Private _Central_delivery As Boolean
    Private _Realizar_retirada As Boolean
    Private _Excluir_produto_venda As Boolean
    Private _Sem_servico As Boolean
    Private _Reimprimir_fechamento As Boolean
    Private _Cancelar_comanda As Boolean
    Private _Transferir_comanda As Boolean
    Private _Tef_adm As Boolean
    Private _Incluir_troco As Boolean
    Private _Cancelar_ultimocupom As Boolean
    Private _Visualizar_cupons As Boolean
    Private _Mapa_cartao As Boolean
    Private _Controle_poswifi As Boolean
    Private _Caixa_reaberturamesa As Boolean
    Private _Orcamento_calendario As Boolean
    Private _Orcamento_calendario_somenteeventos As Boolean
    Private _Portal_alterar As Boolean
    Private _Permitir_cortesia As Boolean
    Private _Cartao_bloqueio As Boolean
    Private _Transferir_movimentogarcom As Boolean
    Private _Baixa_servicomenor As Boolean
    ''' <summary>
    ''' The report flags keep their own prefix in the column name, so _Rel_couvertmedio goes to
    ''' rel_couvertmedio and _Relatorio_cortesia goes to relatorio_cortesia. The column text in the
    ''' UPDATE has to match each field's prefix, not a single shared pattern.
    ''' </summary>
    Private _Rel_vendasproduto As Boolean
    Private _Rel_servicostaxa As Boolean
    Private _Rel_controlependura As Boolean
    Private _Rel_mesasfechadas As Boolean
    Private _Rel_produtostransferidos As Boolean
    Private _Rel_reaberturamesa As Boolean
    Private _Rel_pagamentoretirada As Boolean
    Private _Rel_recebimentos As Boolean
    Private _Rel_descontosrealizados As Boolean
    Private _Rel_produtoscancelados As Boolean
    Private _Rel_trocoextra As Boolean
    Private _Rel_vendasxcompras As Boolean
    Private _Rel_couvertmedio As Boolean
    Private _Relatorio_cortesia As Boolean
    Private _Resumo_movimento As Boolean
    Private _Rel_lista_observacoes As Boolean
    Private _Rel_grupo_subgrupo As Boolean
    Private _Rel_operadores As Boolean
    Private _Rel_entregadores As Boolean
    Private _Rel_formasrecebimento As Boolean
    Private _Rel_clientes As Boolean
    Private _Rel_lista_prod_venda As Boolean
    ''' <summary>
    ''' The financial flags from _Financeiro_lancarconta to _Financeiro_gestorvendas are written in
    ''' this order right after rel_lista_prod_venda. _financeiroDepartamento is declared much
    ''' further down and is written near the end of the UPDATE instead.
    ''' </summary>
    Private _Financeiro_lancarconta As Boolean
    Private _Financeiro_compensarconta As Boolean
    Private _Financeiro_excluirconta As Boolean
    Private _Financeiro_previsao As Boolean
    Private _Financeiro_fluxocaixa As Boolean
    Private _Financeiro_antecipacao As Boolean
    Private _Financeiro_conciliarcaixa As Boolean
    Private _Financeiro_aporte As Boolean
    Private _Financeiro_lixeira As Boolean
    Private _Financeiro_livrocaixa As Boolean
    Private _Financeiro_gestorvendas As Boolean
    Private _Gestor_comissao As Boolean
    Private _Gestor_visualizartodos As Boolean
    Private _Gestor_gerarcomissao As Boolean
    Private _Analisador_lucro As Boolean
    Private _Config_dre As Boolean
    Private _Ponto_equilibrio As Boolean
    Private _Cadastro_lucro As Boolean
    Private _Gerente_virtual As Boolean
    ''' <summary>
    ''' In both these declarations and the UPDATE, _Financeiro_nfe sits between nfe_configuracao and
    ''' nfe_excluir. Its column financeiro_nfe keeps the financial prefix even though it is grouped
    ''' with the invoice flags.
    ''' </summary>
    Private _Nfe_configuracao As Boolean
    Private _Financeiro_nfe As Boolean
    Private _Nfe_excluir As Boolean
    Private _Nfe_cartacorrecao As Boolean
    Private _Nfe_inutilizar As Boolean
    ''' <summary>
    ''' These ten service flags go to the assistencia_ columns in declaration order, straight after
    ''' nfe_inutilizar.
    ''' </summary>
    Private _Assistencia_central As Boolean
    Private _Assistencia_tecnico As Boolean
    Private _Assistencia_baixa As Boolean
    Private _Assistencia_excluir As Boolean
    Private _Assistencia_agenda As Boolean
    Private _Assistencia_cadsetores As Boolean
    Private _Assistencia_cados As Boolean
    Private _Assistencia_cadocorrencia As Boolean
    Private _Assistencia_centrocusto As Boolean
    Private _Assistencia_tabela As Boolean
    Private _Sistema_gestor As Boolean
    Private _Sistema_valores As Boolean
    Private _Sistema_adm As Boolean
    Private _Sistema_calendario As Boolean
    Private _Revenda_pagamento As Boolean
    Private _Revenda_cadastro As Boolean
    Private _Gw_sugestaoerros As Boolean
    Private _Documentos_novo As Boolean
    Private _Documentos_todos As Boolean
    ''' <summary>
    ''' Further budget flags are declared elsewhere. _Orcamento_cadcomissao and the two calendar
    ''' flags appear earlier, and the camel-case _orcamento fields near the end use column names
    ''' that differ from their property names.
    ''' </summary>
    Private _Orcamento_gerarorcamento As Boolean
    Private _Orcamento_visualizartodos As Boolean
    Private _Orcamento_contrato As Boolean
    Private _Orcamento_local As Boolean
    Private _Orcamento_os As Boolean
    Private _Orcamento_gestoros As Boolean
    Private _Orcamento_controleentrada As Boolean
    Private _Orcamento_receitasdespesas As Boolean
    Private _Orcamento_gestoreventos As Boolean
    ''' <summary>
    ''' _Compras_autorizacao, _Compras_cancelar_pedido and _Compras_pedido_avulso are declared
    ''' further down. The UPDATE writes them after bilheteiro_gerar_ingresso, not with this group.
    ''' </summary>
    Private _Compras_requisicao As Boolean
    Private _Compras_solicitacao As Boolean
    Private _Compras_cotacao As Boolean
    Private _Compras_calendarioentrega As Boolean
    Private _Compras_emissao As Boolean
    Private _Compras_entrada As Boolean
    Private _Compras_gerenciador As Boolean
    Private _Analise_compra As Boolean
    Private _Compras_relsolicitacao As Boolean
    Private _Compras_relcotacao As Boolean
    Private _Compras_relentrada As Boolean
    ''' <summary>
    ''' These financial report flags follow compras_relentrada in the UPDATE, in declaration order,
    ''' ending with rel_financeiro_taxa.
    ''' </summary>
    Private _Rel_gerenciamentoconta As Boolean
    Private _Rel_antecipacaocontas As Boolean
    Private _Rel_transferenciabancaria As Boolean
    Private _Rel_acertosbancarios As Boolean
    Private _Rel_descompensacaocontas As Boolean
    Private _Rel_aporteemprestimo As Boolean
    Private _Rel_conciliacao As Boolean
    Private _Rel_balanco As Boolean
    Private _Rel_financeiro_taxa As Boolean
    ''' <summary>
    ''' The four status flags go to status_ columns of the same name, right after
    ''' rel_financeiro_taxa.
    ''' </summary>
    Private _Status_recdespesasgeral As Boolean
    Private _Status_recdespesasmespendente As Boolean
    Private _Status_faturamentocompras As Boolean
    Private _Status_geral As Boolean
    ''' <summary>
    ''' The stock flags keep the field spelling in the column, so _Estoque_iventario is written to
    ''' estoque_iventario. The UPDATE has to use the table's spelling, not a corrected one.
    ''' </summary>
    Private _Estoque_requisicao As Boolean
    Private _Estoque_iventario As Boolean
    Private _Estoque_producao As Boolean
    Private _Estoque_transferencia As Boolean
    Private _Estoque_fichakardex As Boolean
    Private _Estoque_expedicao As Boolean
    ''' <summary>
    ''' _Gestor_validade sits among the stock flags in both the declarations and the UPDATE, where
    ''' it is written as gestor_validade between estoque_expedicao and estoque_relestoque.
    ''' </summary>
    Private _Gestor_validade As Boolean
    Private _Estoque_relestoque As Boolean
    Private _Estoque_relrequisicao As Boolean
    Private _Estoque_relproducao As Boolean
    Private _Estoque_reliventario As Boolean
    Private _Estoque_relsetorestoque As Boolean
    ''' <summary>
    ''' The column rel_transferecia_estoque uses the same spelling as this field. That text inside
    ''' the UPDATE must match the table, whatever the field is called.
    ''' </summary>
    Private _Rel_transferecia_estoque As Boolean
    Private _Relatorio_validade As Boolean
    ''' <summary>
    ''' The UPDATE writes _Perfil_Master, _Banco_Carteira and _Modelo_Etiqueta straight after
    ''' relatorio_validade, as perfil_master, banco_carteira and modelo_etiqueta.
    ''' </summary>
    Private _Perfil_Master As Boolean
    Private _Banco_Carteira As Boolean
    Private _Modelo_Etiqueta As Boolean
    ''' <summary>
    ''' GravaPerfil renders this field through IIf(_AlterarQuantidade, 1, 0). IIf returns an Object
    ''' holding the Integer 1 or 0, concatenation turns it into the text 1 or 0, and the code adds
    ''' quotes, so a set flag produces alterar_qtd = '1'.
    ''' </summary>
    Private _AlterarQuantidade As Boolean
    Private _Cadastro_setor_contato As Boolean
    Private _Cadastro_tipo_contato As Boolean
    Private _Cadastro_tipo_ramoatividade As Boolean
    Private _Cadastro_Bilheteiro_Gerar_Ingresso As Boolean
    Private _Compras_autorizacao As Boolean
    Private _ArquivoFiscal As Boolean
    Private _Compras_cancelar_pedido As Boolean
    Private _Compras_pedido_avulso As Boolean
    Private _nfce_inutilizacao As Boolean
    Private _TabelaPreco As Boolean
    ''' <summary>
    ''' Id of the store that owns the profile. It is concatenated straight into every query, quoted
    ''' in some and bare in others. A whole Double renders without a decimal part, so 7 appears in
    ''' the SQL as 7. It must hold a whole store id.
    ''' </summary>
    Private _IdLojaCadastro As Double
    Private Mensagem As String
    ''' <summary>
    ''' This Boolean field sits behind the String property ReajustePreco. GravaPerfil concatenates
    ''' the field itself, so reajuste_preco receives the bare keyword True or False, never the text
    ''' that was assigned to the property.
    ''' </summary>
    Private _reajustePreco As Boolean
    ''' <summary>
    ''' This flag is written as feriados = True or False on the same UPDATE line as reajuste_preco.
    ''' </summary>
    Private _Feriados As Boolean
    Private _requisicaoSetorConsumoPerda As Boolean
    Private _rastreamentoProduto As Boolean
    Private _codigoCest As Boolean
    Private _receitasDespesas As Boolean
    Private _produto_Nao_Vendido As Boolean
    ''' <summary>
    ''' This field is separate from _Markup. The two flags are saved independently, to
    ''' markup_cadastro and markup respectively, so setting one never changes the other.
    ''' </summary>
    Private _markupCadastro As Boolean
    ''' <summary>
    ''' This field is separate from the Nfe_ flags declared earlier. It is written to nfe_gestor, on
    ''' one UPDATE line together with solicitacao_mercadoria and transferencia_solicitacao.
    ''' </summary>
    Private _nfeGestor As Boolean
    Private _solicitacaomercadoria As Boolean
    Private _transferenciasolicitacao As Boolean
    Private _relatorio_transferencia_solicitacao As Boolean
    Private _relatorio_requisicao_solicitacao As Boolean


    ''' <summary>
    ''' The six file flags are written to columns of the same name on one UPDATE line. That line
    ''' lists arquivo_movimentar before arquivo_modificar, the reverse of these declarations, which
    ''' makes no difference because each column is set by name.
    ''' </summary>
    Private _arquivo_cadastro As Boolean
    Private _arquivo_excluir_file As Boolean
    Private _arquivo_incluir_file As Boolean
    Private _arquivo_visualizar_file As Boolean
    Private _arquivo_modificar As Boolean
    Private _arquivo_movimentar As Boolean
    ''' <summary>
    ''' This flag is saved independently of _Resumo_movimento. They go to imprimir_resumo_mov and
    ''' resumo_movimento, so granting one leaves the other as set on the object.
    ''' </summary>
    Private _imprimirResumoMovimento As Boolean

    Private _transportadora As Boolean
    Private _orcamentoTransferencia As Boolean
    Private _orcamentoEstoque As Boolean
    Private _orcamentoExcluirTrans As Boolean
    Private _orcamentoVisualizarResumo As Boolean
    ''' <summary>
    ''' Its column orcamento_cancelar_gestor is the last assignment of the SET list. It is followed
    ''' by a space and WHERE instead of a comma, so a flag added after it must move that comma.
    ''' </summary>
    Private _orcamentoCancelar As Boolean
    ''' <summary>
    ''' This field is distinct from _Orcamento_gestoros and _Orcamento_gestoreventos, and is written
    ''' to its own column orcamento_gestor.
    ''' </summary>
    Private _orcamentoGestor As Boolean
    Private _financeiroDepartamento As Boolean

    ''' <summary>
    ''' The properties from here down to RegimeTributario are written at the end of the UPDATE in
    ''' GravaPerfil, several under column names that differ from the property name. A new flag needs
    ''' both a property and a matching entry in that UPDATE, or it is never saved.
    ''' </summary>
    Public Property FinanceiroDepartamento As Boolean
        Get
            Return _financeiroDepartamento
        End Get
        Set(ByVal value As Boolean)
            _financeiroDepartamento = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_gestor.
    ''' </summary>
    Public Property OrcamentoGestor As Boolean
        Get
            Return _orcamentoGestor
        End Get
        Set(ByVal value As Boolean)
            _orcamentoGestor = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_cancelar_gestor.
    ''' </summary>
    Public Property OrcamentoCancelar As Boolean
        Get
            Return _orcamentoCancelar
        End Get
        Set(ByVal value As Boolean)
            _orcamentoCancelar = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_resumo.
    ''' </summary>
    Public Property OrcamentoVisualizarResumo As Boolean
        Get
            Return _orcamentoVisualizarResumo
        End Get
        Set(ByVal value As Boolean)
            _orcamentoVisualizarResumo = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_excluir_transferencia.
    ''' </summary>
    Public Property OrcamentoExcluirTrans As Boolean
        Get
            Return _orcamentoExcluirTrans
        End Get
        Set(ByVal value As Boolean)
            _orcamentoExcluirTrans = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_estoque.
    ''' </summary>
    Public Property OrcamentoEstoque As Boolean
        Get
            Return _orcamentoEstoque
        End Get
        Set(ByVal value As Boolean)
            _orcamentoEstoque = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column orcamento_transferencia.
    ''' </summary>
    Public Property OrcamentoTransferencia As Boolean
        Get
            Return _orcamentoTransferencia
        End Get
        Set(ByVal value As Boolean)
            _orcamentoTransferencia = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column cad_transportadora.
    ''' </summary>
    Public Property Transportadora As Boolean
        Get
            Return _transportadora
        End Get
        Set(ByVal value As Boolean)
            _transportadora = value
        End Set
    End Property

    ''' <summary>
    ''' Saved to column imprimir_resumo_mov.
    ''' </summary>
    Public Property ImprimirResumoMovimento As Boolean
        Get
            Return _imprimirResumoMovimento
        End Get
        Set(ByVal value As Boolean)
            _imprimirResumoMovimento = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column nfe_gestor.
    ''' </summary>
    Public Property NfeGestor As Boolean
        Get
            Return _nfeGestor
        End Get
        Set(ByVal value As Boolean)
            _nfeGestor = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column markup_cadastro, separate from the markup column written by Markup.
    ''' </summary>
    Public Property MarkupCadastro As Boolean
        Get
            Return _markupCadastro
        End Get
        Set(ByVal value As Boolean)
            _markupCadastro = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column produtos_nao_vendidos.
    ''' </summary>
    Public Property Produto_Nao_Vendido As Boolean
        Get
            Return _produto_Nao_Vendido
        End Get
        Set(ByVal value As Boolean)
            _produto_Nao_Vendido = value
        End Set
    End Property

    ''' <summary>
    ''' Saved to column receita_despesas.
    ''' </summary>
    Public Property ReceitasDespesas As Boolean
        Get
            Return _receitasDespesas
        End Get
        Set(ByVal value As Boolean)
            _receitasDespesas = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column cest_cadastro.
    ''' </summary>
    Public Property CodigoCest As Boolean
        Get
            Return _codigoCest
        End Get
        Set(ByVal value As Boolean)
            _codigoCest = value
        End Set
    End Property

    ''' <summary>
    ''' Saved to column rastreamento_produto.
    ''' </summary>
    Public Property RastreamentoProduto As Boolean
        Get
            Return _rastreamentoProduto
        End Get
        Set(ByVal value As Boolean)
            _rastreamentoProduto = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column requisicao_setor_consumo.
    ''' </summary>
    Public Property RequisicaoSetorConsumoPerda As Boolean
        Get
            Return _requisicaoSetorConsumoPerda
        End Get
        Set(ByVal value As Boolean)
            _requisicaoSetorConsumoPerda = value
        End Set
    End Property
    ''' <summary>
    ''' A String property over a Boolean field. An assigned String is converted to Boolean, so only
    ''' text VB can convert is accepted. Reading returns the text True or False. GravaPerfil writes
    ''' the field to column reajuste_preco.
    ''' </summary>
    Public Property ReajustePreco As String
        Get
            ' Boolean-to-String conversion always gives the text True or False, whatever text was
            ' originally assigned. For example, assigning "1" and reading the property back gives
            ' "True".
            Return _reajustePreco
        End Get
        Set(ByVal value As String)
            ' Conversion accepts True or False in any letter case, and numeric text where any
            ' nonzero value means True. So "1" stores True and "0" stores False, while text such
            ' as "sim" raises InvalidCastException before anything is stored.
            _reajustePreco = value
        End Set
    End Property
    ''' <summary>
    ''' A Boolean over the String field _issMunicipal. Setting it stores True or False as text,
    ''' which GravaPerfil writes unquoted to iss_municipal.
    ''' </summary>
    Public Property IssMunicipal As Boolean
        Get
            ' Converts the stored text back to Boolean. After the setter has run, the field holds
            ' True or False, so the value round-trips unchanged.
            Return _issMunicipal
        End Get
        Set(ByVal value As Boolean)
            ' Boolean-to-String conversion stores the text True or False. For example,
            ' IssMunicipal = True leaves "True" in the field, and the UPDATE emits it as
            ' iss_municipal=True.
            _issMunicipal = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean over the String field _issFederal. It is written unquoted to iss_federal.
    ''' </summary>
    Public Property IssFederal As Boolean
        Get
            Return _issFederal
        End Get
        Set(ByVal value As Boolean)
            ' As with IssMunicipal, the stored text True or False reaches the UPDATE exactly as
            ' written here.
            _issFederal = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to the column spelled narureza_operacao in the UPDATE. That spelling must match the
    ''' table, not the property name.
    ''' </summary>
    Public Property NaturezaOperacao As Boolean
        Get
            Return _naturezaOperacao
        End Get
        Set(ByVal value As Boolean)
            ' The text stored here becomes the right-hand side of narureza_operacao= with no
            ' quotes.
            _naturezaOperacao = value
        End Set
    End Property
    ''' <summary>
    ''' A Boolean over the String field _ncm. It is written unquoted to ncm.
    ''' </summary>
    Public Property Ncm As Boolean
        Get
            Return _ncm
        End Get
        Set(ByVal value As Boolean)
            ' Setting False stores the text False, so the UPDATE writes ncm=False.
            _ncm = value
        End Set
    End Property
    ''' <summary>
    ''' A Boolean over the String field _cfop. It is written unquoted to cfop.
    ''' </summary>
    Public Property Cfop As Boolean
        Get
            Return _cfop
        End Get
        Set(ByVal value As Boolean)
            ' The stored text is emitted bare in cfop=, just as a real Boolean field would render.
            _cfop = value
        End Set
    End Property
    ''' <summary>
    ''' A Boolean over the String field _regimeTributario. It is written unquoted to
    ''' regime_tributario.
    ''' </summary>
    Public Property RegimeTributario As Boolean
        Get
            Return _regimeTributario
        End Get
        Set(ByVal value As Boolean)
            ' If this setter never runs, the field stays Nothing. GravaPerfil's
            ' If(_regimeTributario, "False") then writes regime_tributario=False in its place.
            _regimeTributario = value
        End Set
    End Property

    ''' <summary>
    ''' Together with IdlojaCadastro this identifies the profile row, and every query filters on it
    ''' escaped and quoted. Users hold the profile by this same name in gw_usuarios.perfil, as the
    ''' check in ExcluiPerfil shows.
    ''' </summary>
    Public Property NomePerfil() As String
        Get
            Return _NomePerfil
        End Get
        Set(ByVal value As String)
            ' The value is stored unchanged. Escaping and quoting happen only when each query is
            ' built, through EscaparSql.
            _NomePerfil = value
        End Set
    End Property

    ''' <summary>
    ''' From here on, each flag maps to the lowercase column of the same name in gw_perfil.
    ''' </summary>
    Public Property Cadastro_usuarios() As Boolean
        Get
            Return _Cadastro_usuarios
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_usuarios = value
        End Set
    End Property
    Public Property Entregadores() As Boolean
        Get
            Return _Entregadores
        End Get
        Set(ByVal value As Boolean)
            _Entregadores = value
        End Set
    End Property
    Public Property Cadastro_grupo() As Boolean
        Get
            Return _Cadastro_grupo
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_grupo = value
        End Set
    End Property
    Public Property Setores_impressao() As Boolean
        Get
            Return _Setores_impressao
        End Get
        Set(ByVal value As Boolean)
            _Setores_impressao = value
        End Set
    End Property
    Public Property Cadastro_produto() As Boolean
        Get
            Return _Cadastro_produto
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_produto = value
        End Set
    End Property
    Public Property Cadastro_cliente() As Boolean
        Get
            Return _Cadastro_cliente
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_cliente = value
        End Set
    End Property
    Public Property Cadastro_recebimento() As Boolean
        Get
            Return _Cadastro_recebimento
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_recebimento = value
        End Set
    End Property
    Public Property Cadastro_perfil() As Boolean
        Get
            Return _Cadastro_perfil
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_perfil = value
        End Set
    End Property
    Public Property Cad_obs() As Boolean
        Get
            Return _Cad_obs
        End Get
        Set(ByVal value As Boolean)
            _Cad_obs = value
        End Set
    End Property
    Public Property Cad_desconto() As Boolean
        Get
            Return _Cad_desconto
        End Get
        Set(ByVal value As Boolean)
            _Cad_desconto = value
        End Set
    End Property
    Public Property Ficha_tecnica() As Boolean
        Get
            Return _Ficha_tecnica
        End Get
        Set(ByVal value As Boolean)
            _Ficha_tecnica = value
        End Set
    End Property
    Public Property Cadastro_unidade() As Boolean
        Get
            Return _Cadastro_unidade
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_unidade = value
        End Set
    End Property
    Public Property Plano_receita() As Boolean
        Get
            Return _Plano_receita
        End Get
        Set(ByVal value As Boolean)
            _Plano_receita = value
        End Set
    End Property
    Public Property Plano_despesa() As Boolean
        Get
            Return _Plano_despesa
        End Get
        Set(ByVal value As Boolean)
            _Plano_despesa = value
        End Set
    End Property
    Public Property Cad_bancos() As Boolean
        Get
            Return _Cad_bancos
        End Get
        Set(ByVal value As Boolean)
            _Cad_bancos = value
        End Set
    End Property
    Public Property Servico_atendimento() As Boolean
        Get
            Return _Servico_atendimento
        End Get
        Set(ByVal value As Boolean)
            _Servico_atendimento = value
        End Set
    End Property
    Public Property Cad_setorestoque() As Boolean
        Get
            Return _Cad_setorestoque
        End Get
        Set(ByVal value As Boolean)
            _Cad_setorestoque = value
        End Set
    End Property
    Public Property Cadastro_fornecedores() As Boolean
        Get
            Return _Cadastro_fornecedores
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_fornecedores = value
        End Set
    End Property
    Public Property Exportacao() As Boolean
        Get
            Return _Exportacao
        End Get
        Set(ByVal value As Boolean)
            _Exportacao = value
        End Set
    End Property
    Public Property Orcamento_cadcomissao() As Boolean
        Get
            Return _Orcamento_cadcomissao
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_cadcomissao = value
        End Set
    End Property
    Public Property Markup() As Boolean
        Get
            Return _Markup
        End Get
        Set(ByVal value As Boolean)
            _Markup = value
        End Set
    End Property
    Public Property Gerar_codigo_barras() As Boolean
        Get
            Return _Gerar_codigo_barras
        End Get
        Set(ByVal value As Boolean)
            _Gerar_codigo_barras = value
        End Set
    End Property
    Public Property Cadastro_categoria() As Boolean
        Get
            Return _Cadastro_categoria
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_categoria = value
        End Set
    End Property
    Public Property Mala_direta() As Boolean
        Get
            Return _Mala_direta
        End Get
        Set(ByVal value As Boolean)
            _Mala_direta = value
        End Set
    End Property
    Public Property Cad_impostos() As Boolean
        Get
            Return _Cad_impostos
        End Get
        Set(ByVal value As Boolean)
            _Cad_impostos = value
        End Set
    End Property
    Public Property Configuracoes() As Boolean
        Get
            Return _Configuracoes
        End Get
        Set(ByVal value As Boolean)
            _Configuracoes = value
        End Set
    End Property
    Public Property Caixa_delivery() As Boolean
        Get
            Return _Caixa_delivery
        End Get
        Set(ByVal value As Boolean)
            _Caixa_delivery = value
        End Set
    End Property
    Public Property Abertura_caixa() As Boolean
        Get
            Return _Abertura_caixa
        End Get
        Set(ByVal value As Boolean)
            _Abertura_caixa = value
        End Set
    End Property
    Public Property Fechamento_caixa() As Boolean
        Get
            Return _Fechamento_caixa
        End Get
        Set(ByVal value As Boolean)
            _Fechamento_caixa = value
        End Set
    End Property
    Public Property Aplicar_desconto() As Boolean
        Get
            Return _Aplicar_desconto
        End Get
        Set(ByVal value As Boolean)
            _Aplicar_desconto = value
        End Set
    End Property
    Public Property Transferencia_mesa() As Boolean
        Get
            Return _Transferencia_mesa
        End Get
        Set(ByVal value As Boolean)
            _Transferencia_mesa = value
        End Set
    End Property
    Public Property Visualizar_movimento() As Boolean
        Get
            Return _Visualizar_movimento
        End Get
        Set(ByVal value As Boolean)
            _Visualizar_movimento = value
        End Set
    End Property
    Public Property Visualizar_comissao() As Boolean
        Get
            Return _Visualizar_comissao
        End Get
        Set(ByVal value As Boolean)
            _Visualizar_comissao = value
        End Set
    End Property
    Public Property Central_delivery() As Boolean
        Get
            Return _Central_delivery
        End Get
        Set(ByVal value As Boolean)
            _Central_delivery = value
        End Set
    End Property
    Public Property Realizar_retirada() As Boolean
        Get
            Return _Realizar_retirada
        End Get
        Set(ByVal value As Boolean)
            _Realizar_retirada = value
        End Set
    End Property
    Public Property Excluir_produto_venda() As Boolean
        Get
            Return _Excluir_produto_venda
        End Get
        Set(ByVal value As Boolean)
            _Excluir_produto_venda = value
        End Set
    End Property
    Public Property Sem_servico() As Boolean
        Get
            Return _Sem_servico
        End Get
        Set(ByVal value As Boolean)
            _Sem_servico = value
        End Set
    End Property
    Public Property Reimprimir_fechamento() As Boolean
        Get
            Return _Reimprimir_fechamento
        End Get
        Set(ByVal value As Boolean)
            _Reimprimir_fechamento = value
        End Set
    End Property
    Public Property Cancelar_comanda() As Boolean
        Get
            Return _Cancelar_comanda
        End Get
        Set(ByVal value As Boolean)
            _Cancelar_comanda = value
        End Set
    End Property
    Public Property Transferir_comanda() As Boolean
        Get
            Return _Transferir_comanda
        End Get
        Set(ByVal value As Boolean)
            _Transferir_comanda = value
        End Set
    End Property
    Public Property Tef_adm() As Boolean
        Get
            Return _Tef_adm
        End Get
        Set(ByVal value As Boolean)
            _Tef_adm = value
        End Set
    End Property
    Public Property Incluir_troco() As Boolean
        Get
            Return _Incluir_troco
        End Get
        Set(ByVal value As Boolean)
            _Incluir_troco = value
        End Set
    End Property
    Public Property Cancelar_ultimocupom() As Boolean
        Get
            Return _Cancelar_ultimocupom
        End Get
        Set(ByVal value As Boolean)
            _Cancelar_ultimocupom = value
        End Set
    End Property
    Public Property Visualizar_cupons() As Boolean
        Get
            Return _Visualizar_cupons
        End Get
        Set(ByVal value As Boolean)
            _Visualizar_cupons = value
        End Set
    End Property
    Public Property Mapa_cartao() As Boolean
        Get
            Return _Mapa_cartao
        End Get
        Set(ByVal value As Boolean)
            _Mapa_cartao = value
        End Set
    End Property
    Public Property Controle_poswifi() As Boolean
        Get
            Return _Controle_poswifi
        End Get
        Set(ByVal value As Boolean)
            _Controle_poswifi = value
        End Set
    End Property
    Public Property Caixa_reaberturamesa() As Boolean
        Get
            Return _Caixa_reaberturamesa
        End Get
        Set(ByVal value As Boolean)
            _Caixa_reaberturamesa = value
        End Set
    End Property
    Public Property Orcamento_calendario() As Boolean
        Get
            Return _Orcamento_calendario
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_calendario = value
        End Set
    End Property
    Public Property Orcamento_calendario_somenteeventos() As Boolean
        Get
            Return _Orcamento_calendario_somenteeventos
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_calendario_somenteeventos = value
        End Set
    End Property
    Public Property Portal_alterar() As Boolean
        Get
            Return _Portal_alterar
        End Get
        Set(ByVal value As Boolean)
            _Portal_alterar = value
        End Set
    End Property
    Public Property Permitir_cortesia() As Boolean
        Get
            Return _Permitir_cortesia
        End Get
        Set(ByVal value As Boolean)
            _Permitir_cortesia = value
        End Set
    End Property
    Public Property Cartao_bloqueio() As Boolean
        Get
            Return _Cartao_bloqueio
        End Get
        Set(ByVal value As Boolean)
            _Cartao_bloqueio = value
        End Set
    End Property
    Public Property Transferir_movimentogarcom() As Boolean
        Get
            Return _Transferir_movimentogarcom
        End Get
        Set(ByVal value As Boolean)
            _Transferir_movimentogarcom = value
        End Set
    End Property
    Public Property Baixa_servicomenor() As Boolean
        Get
            Return _Baixa_servicomenor
        End Get
        Set(ByVal value As Boolean)
            _Baixa_servicomenor = value
        End Set
    End Property
    Public Property Rel_vendasproduto() As Boolean
        Get
            Return _Rel_vendasproduto
        End Get
        Set(ByVal value As Boolean)
            _Rel_vendasproduto = value
        End Set
    End Property
    Public Property Rel_servicostaxa() As Boolean
        Get
            Return _Rel_servicostaxa
        End Get
        Set(ByVal value As Boolean)
            _Rel_servicostaxa = value
        End Set
    End Property
    Public Property Rel_controlependura() As Boolean
        Get
            Return _Rel_controlependura
        End Get
        Set(ByVal value As Boolean)
            _Rel_controlependura = value
        End Set
    End Property
    Public Property Rel_mesasfechadas() As Boolean
        Get
            Return _Rel_mesasfechadas
        End Get
        Set(ByVal value As Boolean)
            _Rel_mesasfechadas = value
        End Set
    End Property
    Public Property Rel_produtostransferidos() As Boolean
        Get
            Return _Rel_produtostransferidos
        End Get
        Set(ByVal value As Boolean)
            _Rel_produtostransferidos = value
        End Set
    End Property
    Public Property Rel_reaberturamesa() As Boolean
        Get
            Return _Rel_reaberturamesa
        End Get
        Set(ByVal value As Boolean)
            _Rel_reaberturamesa = value
        End Set
    End Property
    Public Property Rel_pagamentoretirada() As Boolean
        Get
            Return _Rel_pagamentoretirada
        End Get
        Set(ByVal value As Boolean)
            _Rel_pagamentoretirada = value
        End Set
    End Property
    Public Property Rel_recebimentos() As Boolean
        Get
            Return _Rel_recebimentos
        End Get
        Set(ByVal value As Boolean)
            _Rel_recebimentos = value
        End Set
    End Property
    Public Property Rel_descontosrealizados() As Boolean
        Get
            Return _Rel_descontosrealizados
        End Get
        Set(ByVal value As Boolean)
            _Rel_descontosrealizados = value
        End Set
    End Property
    Public Property Rel_produtoscancelados() As Boolean
        Get
            Return _Rel_produtoscancelados
        End Get
        Set(ByVal value As Boolean)
            _Rel_produtoscancelados = value
        End Set
    End Property
    Public Property Rel_trocoextra() As Boolean
        Get
            Return _Rel_trocoextra
        End Get
        Set(ByVal value As Boolean)
            _Rel_trocoextra = value
        End Set
    End Property
    Public Property Rel_vendasxcompras() As Boolean
        Get
            Return _Rel_vendasxcompras
        End Get
        Set(ByVal value As Boolean)
            _Rel_vendasxcompras = value
        End Set
    End Property
    Public Property Rel_couvertmedio() As Boolean
        Get
            Return _Rel_couvertmedio
        End Get
        Set(ByVal value As Boolean)
            _Rel_couvertmedio = value
        End Set
    End Property
    Public Property Relatorio_cortesia() As Boolean
        Get
            Return _Relatorio_cortesia
        End Get
        Set(ByVal value As Boolean)
            _Relatorio_cortesia = value
        End Set
    End Property
    Public Property Resumo_movimento() As Boolean
        Get
            Return _Resumo_movimento
        End Get
        Set(ByVal value As Boolean)
            _Resumo_movimento = value
        End Set
    End Property
    Public Property Rel_lista_observacoes() As Boolean
        Get
            Return _Rel_lista_observacoes
        End Get
        Set(ByVal value As Boolean)
            _Rel_lista_observacoes = value
        End Set
    End Property
    Public Property Rel_grupo_subgrupo() As Boolean
        Get
            Return _Rel_grupo_subgrupo
        End Get
        Set(ByVal value As Boolean)
            _Rel_grupo_subgrupo = value
        End Set
    End Property
    Public Property Rel_operadores() As Boolean
        Get
            Return _Rel_operadores
        End Get
        Set(ByVal value As Boolean)
            _Rel_operadores = value
        End Set
    End Property
    Public Property Rel_entregadores() As Boolean
        Get
            Return _Rel_entregadores
        End Get
        Set(ByVal value As Boolean)
            _Rel_entregadores = value
        End Set
    End Property
    Public Property Rel_formasrecebimento() As Boolean
        Get
            Return _Rel_formasrecebimento
        End Get
        Set(ByVal value As Boolean)
            _Rel_formasrecebimento = value
        End Set
    End Property
    Public Property Rel_clientes() As Boolean
        Get
            Return _Rel_clientes
        End Get
        Set(ByVal value As Boolean)
            _Rel_clientes = value
        End Set
    End Property
    Public Property Rel_lista_prod_venda() As Boolean
        Get
            Return _Rel_lista_prod_venda
        End Get
        Set(ByVal value As Boolean)
            _Rel_lista_prod_venda = value
        End Set
    End Property
    Public Property Financeiro_lancarconta() As Boolean
        Get
            Return _Financeiro_lancarconta
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_lancarconta = value
        End Set
    End Property
    Public Property Financeiro_compensarconta() As Boolean
        Get
            Return _Financeiro_compensarconta
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_compensarconta = value
        End Set
    End Property
    Public Property Financeiro_excluirconta() As Boolean
        Get
            Return _Financeiro_excluirconta
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_excluirconta = value
        End Set
    End Property
    Public Property Financeiro_previsao() As Boolean
        Get
            Return _Financeiro_previsao
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_previsao = value
        End Set
    End Property
    Public Property Financeiro_fluxocaixa() As Boolean
        Get
            Return _Financeiro_fluxocaixa
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_fluxocaixa = value
        End Set
    End Property
    Public Property Financeiro_antecipacao() As Boolean
        Get
            Return _Financeiro_antecipacao
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_antecipacao = value
        End Set
    End Property
    Public Property Financeiro_conciliarcaixa() As Boolean
        Get
            Return _Financeiro_conciliarcaixa
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_conciliarcaixa = value
        End Set
    End Property
    Public Property Financeiro_aporte() As Boolean
        Get
            Return _Financeiro_aporte
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_aporte = value
        End Set
    End Property
    Public Property Financeiro_lixeira() As Boolean
        Get
            Return _Financeiro_lixeira
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_lixeira = value
        End Set
    End Property
    Public Property Financeiro_livrocaixa() As Boolean
        Get
            Return _Financeiro_livrocaixa
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_livrocaixa = value
        End Set
    End Property
    Public Property Financeiro_gestorvendas() As Boolean
        Get
            Return _Financeiro_gestorvendas
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_gestorvendas = value
        End Set
    End Property
    Public Property Gestor_comissao() As Boolean
        Get
            Return _Gestor_comissao
        End Get
        Set(ByVal value As Boolean)
            _Gestor_comissao = value
        End Set
    End Property
    Public Property Gestor_visualizartodos() As Boolean
        Get
            Return _Gestor_visualizartodos
        End Get
        Set(ByVal value As Boolean)
            _Gestor_visualizartodos = value
        End Set
    End Property
    Public Property Gestor_gerarcomissao() As Boolean
        Get
            Return _Gestor_gerarcomissao
        End Get
        Set(ByVal value As Boolean)
            _Gestor_gerarcomissao = value
        End Set
    End Property
    Public Property Analisador_lucro() As Boolean
        Get
            Return _Analisador_lucro
        End Get
        Set(ByVal value As Boolean)
            _Analisador_lucro = value
        End Set
    End Property
    Public Property Config_dre() As Boolean
        Get
            Return _Config_dre
        End Get
        Set(ByVal value As Boolean)
            _Config_dre = value
        End Set
    End Property
    Public Property Ponto_equilibrio() As Boolean
        Get
            Return _Ponto_equilibrio
        End Get
        Set(ByVal value As Boolean)
            _Ponto_equilibrio = value
        End Set
    End Property
    Public Property Cadastro_lucro() As Boolean
        Get
            Return _Cadastro_lucro
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_lucro = value
        End Set
    End Property
    Public Property Gerente_virtual() As Boolean
        Get
            Return _Gerente_virtual
        End Get
        Set(ByVal value As Boolean)
            _Gerente_virtual = value
        End Set
    End Property
    Public Property Nfe_configuracao() As Boolean
        Get
            Return _Nfe_configuracao
        End Get
        Set(ByVal value As Boolean)
            _Nfe_configuracao = value
        End Set
    End Property
    Public Property Financeiro_nfe() As Boolean
        Get
            Return _Financeiro_nfe
        End Get
        Set(ByVal value As Boolean)
            _Financeiro_nfe = value
        End Set
    End Property
    Public Property Nfe_excluir() As Boolean
        Get
            Return _Nfe_excluir
        End Get
        Set(ByVal value As Boolean)
            _Nfe_excluir = value
        End Set
    End Property
    Public Property Nfe_cartacorrecao() As Boolean
        Get
            Return _Nfe_cartacorrecao
        End Get
        Set(ByVal value As Boolean)
            _Nfe_cartacorrecao = value
        End Set
    End Property
    Public Property Nfe_inutilizar() As Boolean
        Get
            Return _Nfe_inutilizar
        End Get
        Set(ByVal value As Boolean)
            _Nfe_inutilizar = value
        End Set
    End Property
    Public Property Assistencia_central() As Boolean
        Get
            Return _Assistencia_central
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_central = value
        End Set
    End Property
    Public Property Assistencia_tecnico() As Boolean
        Get
            Return _Assistencia_tecnico
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_tecnico = value
        End Set
    End Property
    Public Property Assistencia_baixa() As Boolean
        Get
            Return _Assistencia_baixa
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_baixa = value
        End Set
    End Property
    Public Property Assistencia_excluir() As Boolean
        Get
            Return _Assistencia_excluir
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_excluir = value
        End Set
    End Property
    Public Property Assistencia_agenda() As Boolean
        Get
            Return _Assistencia_agenda
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_agenda = value
        End Set
    End Property
    Public Property Assistencia_cadsetores() As Boolean
        Get
            Return _Assistencia_cadsetores
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_cadsetores = value
        End Set
    End Property
    Public Property Assistencia_cados() As Boolean
        Get
            Return _Assistencia_cados
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_cados = value
        End Set
    End Property
    Public Property Assistencia_cadocorrencia() As Boolean
        Get
            Return _Assistencia_cadocorrencia
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_cadocorrencia = value
        End Set
    End Property
    Public Property Assistencia_centrocusto() As Boolean
        Get
            Return _Assistencia_centrocusto
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_centrocusto = value
        End Set
    End Property
    Public Property Assistencia_tabela() As Boolean
        Get
            Return _Assistencia_tabela
        End Get
        Set(ByVal value As Boolean)
            _Assistencia_tabela = value
        End Set
    End Property
    Public Property Sistema_gestor() As Boolean
        Get
            Return _Sistema_gestor
        End Get
        Set(ByVal value As Boolean)
            _Sistema_gestor = value
        End Set
    End Property
    Public Property Sistema_valores() As Boolean
        Get
            Return _Sistema_valores
        End Get
        Set(ByVal value As Boolean)
            _Sistema_valores = value
        End Set
    End Property
    Public Property Sistema_adm() As Boolean
        Get
            Return _Sistema_adm
        End Get
        Set(ByVal value As Boolean)
            _Sistema_adm = value
        End Set
    End Property
    Public Property Sistema_calendario() As Boolean
        Get
            Return _Sistema_calendario
        End Get
        Set(ByVal value As Boolean)
            _Sistema_calendario = value
        End Set
    End Property
    Public Property Revenda_pagamento() As Boolean
        Get
            Return _Revenda_pagamento
        End Get
        Set(ByVal value As Boolean)
            _Revenda_pagamento = value
        End Set
    End Property
    Public Property Revenda_cadastro() As Boolean
        Get
            Return _Revenda_cadastro
        End Get
        Set(ByVal value As Boolean)
            _Revenda_cadastro = value
        End Set
    End Property
    Public Property Gw_sugestaoerros() As Boolean
        Get
            Return _Gw_sugestaoerros
        End Get
        Set(ByVal value As Boolean)
            _Gw_sugestaoerros = value
        End Set
    End Property
    Public Property Documentos_novo() As Boolean
        Get
            Return _Documentos_novo
        End Get
        Set(ByVal value As Boolean)
            _Documentos_novo = value
        End Set
    End Property
    Public Property Documentos_todos() As Boolean
        Get
            Return _Documentos_todos
        End Get
        Set(ByVal value As Boolean)
            _Documentos_todos = value
        End Set
    End Property
    Public Property Orcamento_gerarorcamento() As Boolean
        Get
            Return _Orcamento_gerarorcamento
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_gerarorcamento = value
        End Set
    End Property
    Public Property Orcamento_visualizartodos() As Boolean
        Get
            Return _Orcamento_visualizartodos
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_visualizartodos = value
        End Set
    End Property
    Public Property Orcamento_contrato() As Boolean
        Get
            Return _Orcamento_contrato
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_contrato = value
        End Set
    End Property
    Public Property Orcamento_local() As Boolean
        Get
            Return _Orcamento_local
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_local = value
        End Set
    End Property
    Public Property Orcamento_os() As Boolean
        Get
            Return _Orcamento_os
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_os = value
        End Set
    End Property
    Public Property Orcamento_gestoros() As Boolean
        Get
            Return _Orcamento_gestoros
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_gestoros = value
        End Set
    End Property
    Public Property Orcamento_controleentrada() As Boolean
        Get
            Return _Orcamento_controleentrada
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_controleentrada = value
        End Set
    End Property
    Public Property Orcamento_receitasdespesas() As Boolean
        Get
            Return _Orcamento_receitasdespesas
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_receitasdespesas = value
        End Set
    End Property
    Public Property Orcamento_gestoreventos() As Boolean
        Get
            Return _Orcamento_gestoreventos
        End Get
        Set(ByVal value As Boolean)
            _Orcamento_gestoreventos = value
        End Set
    End Property
    Public Property Compras_requisicao() As Boolean
        Get
            Return _Compras_requisicao
        End Get
        Set(ByVal value As Boolean)
            _Compras_requisicao = value
        End Set
    End Property
    Public Property Compras_solicitacao() As Boolean
        Get
            Return _Compras_solicitacao
        End Get
        Set(ByVal value As Boolean)
            _Compras_solicitacao = value
        End Set
    End Property
    Public Property Compras_cotacao() As Boolean
        Get
            Return _Compras_cotacao
        End Get
        Set(ByVal value As Boolean)
            _Compras_cotacao = value
        End Set
    End Property
    Public Property Compras_calendarioentrega() As Boolean
        Get
            Return _Compras_calendarioentrega
        End Get
        Set(ByVal value As Boolean)
            _Compras_calendarioentrega = value
        End Set
    End Property
    Public Property Compras_emissao() As Boolean
        Get
            Return _Compras_emissao
        End Get
        Set(ByVal value As Boolean)
            _Compras_emissao = value
        End Set
    End Property
    Public Property Compras_entrada() As Boolean
        Get
            Return _Compras_entrada
        End Get
        Set(ByVal value As Boolean)
            _Compras_entrada = value
        End Set
    End Property
    Public Property Compras_gerenciador() As Boolean
        Get
            Return _Compras_gerenciador
        End Get
        Set(ByVal value As Boolean)
            _Compras_gerenciador = value
        End Set
    End Property
    Public Property Analise_compra() As Boolean
        Get
            Return _Analise_compra
        End Get
        Set(ByVal value As Boolean)
            _Analise_compra = value
        End Set
    End Property
    Public Property Compras_relsolicitacao() As Boolean
        Get
            Return _Compras_relsolicitacao
        End Get
        Set(ByVal value As Boolean)
            _Compras_relsolicitacao = value
        End Set
    End Property
    Public Property Compras_relcotacao() As Boolean
        Get
            Return _Compras_relcotacao
        End Get
        Set(ByVal value As Boolean)
            _Compras_relcotacao = value
        End Set
    End Property
    Public Property Compras_relentrada() As Boolean
        Get
            Return _Compras_relentrada
        End Get
        Set(ByVal value As Boolean)
            _Compras_relentrada = value
        End Set
    End Property
    Public Property Rel_gerenciamentoconta() As Boolean
        Get
            Return _Rel_gerenciamentoconta
        End Get
        Set(ByVal value As Boolean)
            _Rel_gerenciamentoconta = value
        End Set
    End Property
    Public Property Rel_antecipacaocontas() As Boolean
        Get
            Return _Rel_antecipacaocontas
        End Get
        Set(ByVal value As Boolean)
            _Rel_antecipacaocontas = value
        End Set
    End Property
    Public Property Rel_transferenciabancaria() As Boolean
        Get
            Return _Rel_transferenciabancaria
        End Get
        Set(ByVal value As Boolean)
            _Rel_transferenciabancaria = value
        End Set
    End Property
    Public Property Rel_acertosbancarios() As Boolean
        Get
            Return _Rel_acertosbancarios
        End Get
        Set(ByVal value As Boolean)
            _Rel_acertosbancarios = value
        End Set
    End Property
    Public Property Rel_descompensacaocontas() As Boolean
        Get
            Return _Rel_descompensacaocontas
        End Get
        Set(ByVal value As Boolean)
            _Rel_descompensacaocontas = value
        End Set
    End Property
    Public Property Rel_aporteemprestimo() As Boolean
        Get
            Return _Rel_aporteemprestimo
        End Get
        Set(ByVal value As Boolean)
            _Rel_aporteemprestimo = value
        End Set
    End Property
    Public Property Rel_conciliacao() As Boolean
        Get
            Return _Rel_conciliacao
        End Get
        Set(ByVal value As Boolean)
            _Rel_conciliacao = value
        End Set
    End Property
    Public Property Rel_balanco() As Boolean
        Get
            Return _Rel_balanco
        End Get
        Set(ByVal value As Boolean)
            _Rel_balanco = value
        End Set
    End Property
    Public Property Rel_financeiro_taxa() As Boolean
        Get
            Return _Rel_financeiro_taxa
        End Get
        Set(ByVal value As Boolean)
            _Rel_financeiro_taxa = value
        End Set
    End Property
    Public Property Status_recdespesasgeral() As Boolean
        Get
            Return _Status_recdespesasgeral
        End Get
        Set(ByVal value As Boolean)
            _Status_recdespesasgeral = value
        End Set
    End Property
    Public Property Status_recdespesasmespendente() As Boolean
        Get
            Return _Status_recdespesasmespendente
        End Get
        Set(ByVal value As Boolean)
            _Status_recdespesasmespendente = value
        End Set
    End Property
    Public Property Status_faturamentocompras() As Boolean
        Get
            Return _Status_faturamentocompras
        End Get
        Set(ByVal value As Boolean)
            _Status_faturamentocompras = value
        End Set
    End Property
    Public Property Status_geral() As Boolean
        Get
            Return _Status_geral
        End Get
        Set(ByVal value As Boolean)
            _Status_geral = value
        End Set
    End Property
    Public Property Estoque_requisicao() As Boolean
        Get
            Return _Estoque_requisicao
        End Get
        Set(ByVal value As Boolean)
            _Estoque_requisicao = value
        End Set
    End Property
    Public Property Estoque_iventario() As Boolean
        Get
            Return _Estoque_iventario
        End Get
        Set(ByVal value As Boolean)
            _Estoque_iventario = value
        End Set
    End Property
    Public Property Estoque_producao() As Boolean
        Get
            Return _Estoque_producao
        End Get
        Set(ByVal value As Boolean)
            _Estoque_producao = value
        End Set
    End Property
    Public Property Estoque_transferencia() As Boolean
        Get
            Return _Estoque_transferencia
        End Get
        Set(ByVal value As Boolean)
            _Estoque_transferencia = value
        End Set
    End Property
    Public Property Estoque_fichakardex() As Boolean
        Get
            Return _Estoque_fichakardex
        End Get
        Set(ByVal value As Boolean)
            _Estoque_fichakardex = value
        End Set
    End Property
    Public Property Estoque_expedicao() As Boolean
        Get
            Return _Estoque_expedicao
        End Get
        Set(ByVal value As Boolean)
            _Estoque_expedicao = value
        End Set
    End Property
    Public Property Gestor_validade() As Boolean
        Get
            Return _Gestor_validade
        End Get
        Set(ByVal value As Boolean)
            _Gestor_validade = value
        End Set
    End Property
    Public Property Estoque_relestoque() As Boolean
        Get
            Return _Estoque_relestoque
        End Get
        Set(ByVal value As Boolean)
            _Estoque_relestoque = value
        End Set
    End Property
    Public Property Estoque_relrequisicao() As Boolean
        Get
            Return _Estoque_relrequisicao
        End Get
        Set(ByVal value As Boolean)
            _Estoque_relrequisicao = value
        End Set
    End Property
    Public Property Estoque_relproducao() As Boolean
        Get
            Return _Estoque_relproducao
        End Get
        Set(ByVal value As Boolean)
            _Estoque_relproducao = value
        End Set
    End Property
    Public Property Estoque_reliventario() As Boolean
        Get
            Return _Estoque_reliventario
        End Get
        Set(ByVal value As Boolean)
            _Estoque_reliventario = value
        End Set
    End Property
    Public Property Estoque_relsetorestoque() As Boolean
        Get
            Return _Estoque_relsetorestoque
        End Get
        Set(ByVal value As Boolean)
            _Estoque_relsetorestoque = value
        End Set
    End Property
    Public Property Rel_transferecia_estoque() As Boolean
        Get
            Return _Rel_transferecia_estoque
        End Get
        Set(ByVal value As Boolean)
            _Rel_transferecia_estoque = value
        End Set
    End Property
    Public Property Relatorio_validade() As Boolean
        Get
            Return _Relatorio_validade
        End Get
        Set(ByVal value As Boolean)
            _Relatorio_validade = value
        End Set
    End Property
    ''' <summary>
    ''' Written to perfil_master like every other flag. This class gives it no further meaning.
    ''' </summary>
    Public Property Perfil_Master() As Boolean
        Get
            Return _Perfil_Master
        End Get
        Set(ByVal value As Boolean)
            _Perfil_Master = value
        End Set
    End Property
    Public Property Banco_Carteira() As Boolean
        Get
            Return _Banco_Carteira
        End Get
        Set(ByVal value As Boolean)
            _Banco_Carteira = value
        End Set
    End Property
    Public Property Modelo_Etiqueta() As Boolean
        Get
            Return _Modelo_Etiqueta
        End Get
        Set(ByVal value As Boolean)
            _Modelo_Etiqueta = value
        End Set
    End Property
    ''' <summary>
    ''' The only flag written as a quoted '1' or '0', to column alter_qtd, instead of the bare True
    ''' or False keyword.
    ''' </summary>
    Public Property AlterarQuantidade() As Boolean
        Get
            Return _AlterarQuantidade
        End Get
        Set(ByVal value As Boolean)
            _AlterarQuantidade = value
        End Set
    End Property
    Public Property Cadastro_setor_contato() As Boolean
        Get
            Return _Cadastro_setor_contato
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_setor_contato = value
        End Set
    End Property
    Public Property Cadastro_tipo_contato() As Boolean
        Get
            Return _Cadastro_tipo_contato
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_tipo_contato = value
        End Set
    End Property
    Public Property Cadastro_tipo_ramoatividade() As Boolean
        Get
            Return _Cadastro_tipo_ramoatividade
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_tipo_ramoatividade = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column bilheteiro_gerar_ingresso.
    ''' </summary>
    Public Property Cadastro_Bilheteiro_Gerar_Ingresso() As Boolean
        Get
            Return _Cadastro_Bilheteiro_Gerar_Ingresso
        End Get
        Set(ByVal value As Boolean)
            _Cadastro_Bilheteiro_Gerar_Ingresso = value
        End Set
    End Property
    Public Property Compras_autorizacao() As Boolean
        Get
            Return _Compras_autorizacao
        End Get
        Set(ByVal value As Boolean)
            _Compras_autorizacao = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column arquivo_fiscal. The UPDATE reads this property rather than the field, and
    ''' both hold the same value.
    ''' </summary>
    Public Property ArquivoFiscal() As Boolean
        Get
            ' GravaPerfil calls this getter rather than reading the field, so a change here
            ' changes the saved arquivo_fiscal value. Every other flag is read straight from its
            ' field.
            Return _ArquivoFiscal
        End Get
        Set(ByVal value As Boolean)
            _ArquivoFiscal = value
        End Set
    End Property
    Public Property Compras_cancelar_pedido() As Boolean
        Get
            Return _Compras_cancelar_pedido
        End Get
        Set(ByVal value As Boolean)
            _Compras_cancelar_pedido = value
        End Set
    End Property
    Public Property Compras_pedido_avulso() As Boolean
        Get
            Return _Compras_pedido_avulso
        End Get
        Set(ByVal value As Boolean)
            _Compras_pedido_avulso = value
        End Set
    End Property
    Public Property nfce_inutilizacao() As Boolean
        Get
            Return _nfce_inutilizacao
        End Get
        Set(ByVal value As Boolean)
            _nfce_inutilizacao = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column produto_tabela_preco.
    ''' </summary>
    Public Property TabelaPreco() As Boolean
        Get
            Return _TabelaPreco
        End Get
        Set(ByVal value As Boolean)
            _TabelaPreco = value
        End Set
    End Property
    ''' <summary>
    ''' Every query filters on this store id, so it must be set before any database method runs.
    ''' GravarEmpresa and GravaEmpresaPerfil also store it as idloja_config on each link.
    ''' </summary>
    Public Property IdlojaCadastro() As Double
        Get
            Return _IdLojaCadastro
        End Get
        Set(ByVal value As Double)
            ' The value is stored as given. Concatenation formats a Double with the current
            ' culture, so a whole value such as 12 renders as 12, while a fraction would carry
            ' that culture's decimal separator into the SQL.
            _IdLojaCadastro = value
        End Set
    End Property
    Public Property Feriados As Boolean
        Get
            Return _Feriados
        End Get
        Set(ByVal value As Boolean)
            _Feriados = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column solicitacao_mercadoria.
    ''' </summary>
    Public Property solicitacaomercadoria As Boolean
        Get
            Return _solicitacaomercadoria
        End Get
        Set(ByVal value As Boolean)
            _solicitacaomercadoria = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column transferencia_solicitacao.
    ''' </summary>
    Public Property transferenciasolicitacao As Boolean
        Get
            Return _transferenciasolicitacao
        End Get
        Set(ByVal value As Boolean)
            _transferenciasolicitacao = value
        End Set
    End Property
    Public Property relatorio_transferencia_solicitacao As Boolean
        Get
            Return _relatorio_transferencia_solicitacao
        End Get
        Set(ByVal value As Boolean)
            _relatorio_transferencia_solicitacao = value
        End Set
    End Property
    Public Property relatorio_requisicao_solicitacao As Boolean
        Get
            Return _relatorio_requisicao_solicitacao
        End Get
        Set(ByVal value As Boolean)
            _relatorio_requisicao_solicitacao = value
        End Set
    End Property

    Public Property arquivo_cadastro As Boolean
        Get
            Return _arquivo_cadastro
        End Get
        Set(ByVal value As Boolean)
            _arquivo_cadastro = value
        End Set
    End Property
    Public Property arquivo_excluir_file As Boolean
        Get
            Return _arquivo_excluir_file
        End Get
        Set(ByVal value As Boolean)
            _arquivo_excluir_file = value
        End Set
    End Property
    Public Property arquivo_incluir_file As Boolean
        Get
            Return _arquivo_incluir_file
        End Get
        Set(ByVal value As Boolean)
            _arquivo_incluir_file = value
        End Set
    End Property
    Public Property arquivo_visualizar_file As Boolean
        Get
            Return _arquivo_visualizar_file
        End Get
        Set(ByVal value As Boolean)
            _arquivo_visualizar_file = value
        End Set
    End Property
    Public Property arquivo_modificar As Boolean
        Get
            Return _arquivo_modificar
        End Get
        Set(ByVal value As Boolean)
            _arquivo_modificar = value
        End Set
    End Property
    Public Property arquivo_movimentar As Boolean
        Get
            Return _arquivo_movimentar
        End Get
        Set(ByVal value As Boolean)
            _arquivo_movimentar = value
        End Set
    End Property

    'Escapa texto usado entre aspas nos comandos SQL
    Private Shared Function EscaparSql(ByVal valor As String) As String
        ' Nothing and an empty string both return an empty string, so concatenation never meets
        ' Nothing. The result is meant to sit between single quotes: quote characters are escaped
        ' so that a name containing an apostrophe stays inside its literal. The caller must supply
        ' the surrounding quotes.
        If String.IsNullOrEmpty(valor) Then Return ""
        ' MySqlHelper.EscapeString puts a backslash before quote and backslash characters. For
        ' example, Gerente's becomes Gerente\'s, which MySQL reads back as the original name
        ' inside the surrounding quotes.
        Return MySqlHelper.EscapeString(valor)
    End Function

    'Grava Empresa x Perfil (Um Perfil pode estar em várias empresas)
    Public Sub GravarEmpresa(listaEmpresa As DataTable, UnicaLinha As Double)
        ' The delete above removes every active link of this profile for the configuring store,
        ' whichever company it points to, before the chosen companies are inserted again. After a
        ' successful call the linked companies are exactly those taken from listaEmpresa. This
        ' delete removes rows physically, while ExcluiPerfil only sets excluido.
        Try

            'Loop cfe a quantidade de Empresas
            RealizaConecaoMysqlDataTable("delete from gw_perfil_empresas where excluido = 0 and perfil = '" & EscaparSql(_NomePerfil) & "' and  idloja_config = '" & _IdLojaCadastro & "'")


            ' With an empty table the loop does not run, and the profile is left with no company
            ' links for this store.
            For L As Integer = 0 To listaEmpresa.Rows.Count - 1
                ' When UnicaLinha is 0, only rows ticked in the Check column are linked. Any other
                ' value links every row, ticked or not.
                If UnicaLinha = 0 Then
                    ' Check is compared with the text "1". Each row must carry the columns Check,
                    ' Id and Fantasia.
                    If listaEmpresa.Rows(L)("Check") = "1" Then
                        ' Id is the company's store id and Fantasia its name. Both take part in
                        ' the duplicate check in GravaEmpresaPerfil.
                        GravaEmpresaPerfil(_NomePerfil, listaEmpresa.Rows(L)("Id"), listaEmpresa.Rows(L)("Fantasia"))
                    End If
                Else
                    ' In this branch the Check column is never read, so each row needs only Id and
                    ' Fantasia. For example, UnicaLinha = 1 with three rows tries all three
                    ' companies, whether or not any row is ticked.
                    GravaEmpresaPerfil(_NomePerfil, listaEmpresa.Rows(L)("Id"), listaEmpresa.Rows(L)("Fantasia"))
                End If
            Next
        Catch ex As Exception
            ' Err reflects the exception caught here. ArgumentException(message, paramName)
            ' receives the error number as its message and the description as its parameter name.
            ' Its Message then holds the number followed by a parameter-name line carrying the
            ' description.
            Throw New ArgumentException([Err].Number, ([Err].Description))
        End Try
    End Sub


    'Grava Empresa x Perfil (Um Perfil pode estar em várias empresas)
    Public Sub GravaEmpresaPerfil(Perfil As String, idLojaEmpresa As String, FantasiaEmpresa As String)
        ' This table is replaced by the query result below, and only its row count is read.
        Dim dtPerfilEmpresas As New DataTable
        ' A failure in either the lookup or the insert lands in the Catch, so the insert is never
        ' sent after a failed lookup.
        Try
            ' Looks for an active link with the same profile, company id, configuring store and
            ' company name. idLoja is compared as quoted text here but inserted bare below, so
            ' idLojaEmpresa must be numeric text.
            dtPerfilEmpresas = RealizaConecaoMysqlDataTable("SELECT * FROM gw_perfil_empresas WHERE perfil = '" & EscaparSql(Perfil) & "' and idLoja = '" & EscaparSql(idLojaEmpresa) & "'and idloja_config = " & _IdLojaCadastro & " and Fantasia = '" & EscaparSql(FantasiaEmpresa) & "' and excluido = 0")

            ' Inserts only when no matching active link exists, so a company listed twice in one
            ' call gets a single link.
            If dtPerfilEmpresas.Rows.Count <= 0 Then
                ' Records who made the link through CodigoUsuarioAbertura and NomeUsuarioAbertura,
                ' and when through ObterDataHoraPadraoMysql.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_perfil_empresas (datahora, codigo_operador, nome_operador, idloja, fantasia, perfil, idloja_config) " &
                                                    "VALUES ('" & ObterDataHoraPadraoMysql() & "', " & CodigoUsuarioAbertura & ", '" & EscaparSql(NomeUsuarioAbertura) & "', " &
                                                    idLojaEmpresa & ", '" & EscaparSql(FantasiaEmpresa) & "', '" & EscaparSql(Perfil) & "', " & _IdLojaCadastro & ")")
            End If

            ' The reference is dropped once the row count has been used; nothing later in the
            ' method reads the table.
            dtPerfilEmpresas = Nothing
        Catch ex As Exception
            ' Same wrapping as in GravarEmpresa: the error number becomes the message and the
            ' description becomes the parameter name.
            Throw New ArgumentException([Err].Number, ([Err].Description))
        End Try
    End Sub
    'Carrega o combo Perfil
    Public Sub CarregaCombo(ByVal combo As ComboBoxEdit)
        Dim dtPerfil As New DataTable
        Dim K As Integer
        ' The combo is only touched inside the Try, after the query has returned. An exception
        ' from Clear or Add is wrapped the same way as a query failure.
        Try
            ' Only active profiles of this store are returned. With no ORDER BY, the combo lists
            ' them in whatever order MySQL returns. The selected id is not used; only the names go
            ' into the combo.
            dtPerfil = RealizaConecaoMysqlDataTable("SELECT id, Perfil FROM gw_perfil WHERE excluido = 0 AND idloja = " & _IdLojaCadastro)

            ' Runs only after the query succeeded, so a failed query leaves the previous items in
            ' the combo. An empty result leaves the combo empty.
            combo.Properties.Items.Clear()
            If dtPerfil.Rows.Count > 0 Then
                'Loop para alimentar o combo com todos os perfis existente para a loja
                For K = 0 To dtPerfil.Rows.Count - 1
                    ' Each item is the stored Perfil value, so the selected text can be assigned
                    ' to NomePerfil to address the same row in GravaPerfil or ExcluiPerfil.
                    combo.Properties.Items.Add(dtPerfil.Rows(K).Item("Perfil"))
                Next K
            End If
            dtPerfil = Nothing
        Catch ex As Exception
            ' Unlike the other methods, number and description are joined into the one message
            ' text.
            Throw New ArgumentException([Err].Number & " " & [Err].Description)
        End Try

    End Sub
    'Grava novo perfil
    Public Function GravaPerfil() As Boolean
        ' This table is filled by the existence check below, and only its row count decides
        ' whether the INSERT runs.
        Dim dtPerfil As New DataTable

        ' The UPDATE below joins each flag to the SQL text by string concatenation, so VB writes a
        ' Boolean as the word True or False. MySQL reads these bare keywords as 1 and 0, which is
        ' why the flags carry no quotes. alter_qtd is the one exception: it is written as a quoted
        ' '1' or '0'. This method names the schema as evrafen.gw_perfil, while CarregaCombo and
        ' ExcluiPerfil use gw_perfil with the connection's default schema, so both must point at
        ' the same table.
        Try
            ' Only active rows count. A name whose earlier profile was deleted is therefore
            ' created again as a new row, and the UPDATE below then targets that new row.
            dtPerfil = RealizaConecaoMysqlDataTable("SELECT * FROM evrafen.gw_perfil WHERE idloja = '" & _IdLojaCadastro & "' AND excluido = 0 AND perfil='" & EscaparSql(_NomePerfil) & "'")

            'Grava novo perfil somente caso o mesmo não exista
            If dtPerfil.Rows.Count <= 0 Then
                ' The insert only creates the row with the store, the author and the time. The
                ' permissions come from the UPDATE that follows, which runs for new and existing
                ' profiles alike. Every save therefore rewrites every flag of the profile with
                ' this object's values, and any flag never set on the object is saved as False.
                RealizaConecaoMysqlDataTable("INSERT INTO evrafen.gw_perfil (idloja, cod_operador, nome_operador, datahora, perfil) VALUES (" & _
                                             _IdLojaCadastro & ", " & CodigoUsuarioAbertura & ", '" & EscaparSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscaparSql(_NomePerfil) & "')")
            End If
            'Update geral das permissões do Perfil
            RealizaConecaoMysqlDataTable("UPDATE evrafen.gw_perfil SET " &
                                    "cadastro_usuarios = " & _Cadastro_usuarios & ", " &
                                    "entregadores = " & _Entregadores & ", " &
                                    "cadastro_grupo = " & _Cadastro_grupo & ", " &
                                    "setores_impressao = " & _Setores_impressao & ", " &
                                    " cadastro_produto = " & _Cadastro_produto & ", " &
                                    " cadastro_cliente = " & _Cadastro_cliente & ", " &
                                    " cadastro_recebimento = " & _Cadastro_recebimento & ", " &
                                    "cadastro_perfil = " & _Cadastro_perfil & ", " &
                                    " cad_obs = " & _Cad_obs & ", " &
                                    " cad_desconto = " & _Cad_desconto & ", " &
                                    " ficha_tecnica = " & _Ficha_tecnica & ", " &
                                    " cadastro_unidade = " & _Cadastro_unidade & ", " &
                                     " plano_receita = " & _Plano_receita & ", " &
                                    " plano_despesa = " & _Plano_despesa & ", " &
                                    " cad_bancos = " & _Cad_bancos & ", " &
                                    " servico_atendimento = " & _Servico_atendimento & ", " &
                                    " cad_setorestoque = " & _Cad_setorestoque & ", " &
                                    " cadastro_fornecedores = " & _Cadastro_fornecedores & ", " &
                                    " exportacao = " & _Exportacao & ", " &
                                    " orcamento_cadcomissao = " & _Orcamento_cadcomissao & ", " &
                                    " markup = " & _Markup & ", " &
                                    " gerar_codigo_barras = " & _Gerar_codigo_barras & ", " &
                                    " cadastro_categoria = " & _Cadastro_categoria & ", " &
                                    " mala_direta = " & _Mala_direta & ", " &
                                    " cad_impostos = " & _Cad_impostos & ", " &
                                    " configuracoes = " & _Configuracoes & ", " &
                                    " caixa_delivery = " & _Caixa_delivery & ", " &
                                    " abertura_caixa = " & _Abertura_caixa & ", " &
                                    " fechamento_caixa = " & _Fechamento_caixa & ", " &
                                    " aplicar_desconto = " & _Aplicar_desconto & ", " &
                                    " transferencia_mesa = " & _Transferencia_mesa & ", " &
                                    " visualizar_movimento = " & _Visualizar_movimento & ", " &
                                    " visualizar_comissao = " & _Visualizar_comissao & ", " &
                                    " central_delivery = " & _Central_delivery & ", " &
                                    " realizar_retirada = " & _Realizar_retirada & ", " &
                                    " excluir_produto_venda = " & _Excluir_produto_venda & ", " &
                                    " sem_servico = " & _Sem_servico & ", " &
                                    " reimprimir_fechamento = " & _Reimprimir_fechamento & ", " &
                                    " cancelar_comanda = " & _Cancelar_comanda & ", " &
                                    " transferir_comanda = " & _Transferir_comanda & ", " &
                                    " tef_adm = " & _Tef_adm & ", " &
                                    " incluir_troco = " & _Incluir_troco & ", " &
                                    " cancelar_ultimocupom = " & _Cancelar_ultimocupom & ", " &
                                    " visualizar_cupons = " & _Visualizar_cupons & ", " &
                                    " mapa_cartao = " & _Mapa_cartao & ", " &
                                    " controle_poswifi = " & _Controle_poswifi & ", " &
                                    " caixa_reaberturamesa = " & _Caixa_reaberturamesa & ", " &
                                    " orcamento_calendario = " & _Orcamento_calendario & ", " &
                                    " orcamento_calendario_somenteeventos = " & _Orcamento_calendario_somenteeventos & ", " &
                                    " portal_alterar = " & _Portal_alterar & ", " &
                                    " permitir_cortesia = " & _Permitir_cortesia & ", " &
                                    " cartao_bloqueio = " & _Cartao_bloqueio & ", " &
                                    " transferir_movimentogarcom = " & _Transferir_movimentogarcom & ", " &
                                    " baixa_servicomenor = " & _Baixa_servicomenor & ", " &
                                    " rel_vendasproduto = " & _Rel_vendasproduto & ", " &
                                    " rel_servicostaxa = " & _Rel_servicostaxa & ", " &
                                    " rel_controlependura = " & _Rel_controlependura & ", " &
                                    " rel_mesasfechadas = " & _Rel_mesasfechadas & ", " &
                                    " rel_produtostransferidos = " & _Rel_produtostransferidos & ", " &
                                    " rel_reaberturamesa = " & _Rel_reaberturamesa & ", " &
                                    " rel_pagamentoretirada = " & _Rel_pagamentoretirada & ", " &
                                    " rel_recebimentos = " & _Rel_recebimentos & ", " &
                                    " rel_descontosrealizados = " & _Rel_descontosrealizados & ", " &
                                    " rel_produtoscancelados = " & _Rel_produtoscancelados & ", " &
                                    " rel_trocoextra = " & _Rel_trocoextra & ", " &
                                    " rel_vendasxcompras = " & _Rel_vendasxcompras & ", " &
                                    " rel_couvertmedio = " & _Rel_couvertmedio & ", " &
                                    " relatorio_cortesia = " & _Relatorio_cortesia & ", " &
                                    " resumo_movimento = " & _Resumo_movimento & ", " &
                                    " rel_lista_observacoes = " & _Rel_lista_observacoes & ", " &
                                    " rel_grupo_subgrupo = " & _Rel_grupo_subgrupo & ", " &
                                    " rel_operadores = " & _Rel_operadores & ", " &
                                    " rel_entregadores = " & _Rel_entregadores & ", " &
                                    " rel_formasrecebimento = " & _Rel_formasrecebimento & ", " &
                                    " rel_clientes = " & _Rel_clientes & ", " &
                                    " rel_lista_prod_venda = " & _Rel_lista_prod_venda & ", " &
                                    " financeiro_lancarconta = " & _Financeiro_lancarconta & ", " &
                                    " financeiro_compensarconta = " & _Financeiro_compensarconta & ", " &
                                    " financeiro_excluirconta = " & _Financeiro_excluirconta & ", " &
                                    " financeiro_previsao = " & _Financeiro_previsao & ", " &
                                    " financeiro_fluxocaixa = " & _Financeiro_fluxocaixa & ", " &
                                    " financeiro_antecipacao = " & _Financeiro_antecipacao & ", " &
                                    " financeiro_conciliarcaixa = " & _Financeiro_conciliarcaixa & ", " &
                                    "financeiro_aporte = " & _Financeiro_aporte & ", " &
                                    " financeiro_lixeira = " & _Financeiro_lixeira & ", " &
                                    " financeiro_livrocaixa = " & _Financeiro_livrocaixa & ", " &
                                    " financeiro_gestorvendas = " & _Financeiro_gestorvendas & ", " &
                                    " gestor_comissao = " & _Gestor_comissao & ", " &
                                    " gestor_visualizartodos = " & _Gestor_visualizartodos & ", " &
                                    " gestor_gerarcomissao = " & _Gestor_gerarcomissao & ", " &
                                    " analisador_lucro = " & _Analisador_lucro & ", " &
                                    " config_dre = " & _Config_dre & ", " &
                                    " ponto_equilibrio = " & _Ponto_equilibrio & ", " &
                                    " cadastro_lucro = " & _Cadastro_lucro & ", " &
                                    " gerente_virtual = " & _Gerente_virtual & ", " &
                                    " nfe_configuracao = " & _Nfe_configuracao & ", " &
                                    " financeiro_nfe = " & _Financeiro_nfe & ", " &
                                    " nfe_excluir = " & _Nfe_excluir & ", " &
                                    " nfe_cartacorrecao = " & _Nfe_cartacorrecao & ", " &
                                    " nfe_inutilizar = " & _Nfe_inutilizar & ", " &
                                    " assistencia_central = " & _Assistencia_central & ", " &
                                    " assistencia_tecnico = " & _Assistencia_tecnico & ", " &
                                    " assistencia_baixa = " & _Assistencia_baixa & ", " &
                                    " assistencia_excluir = " & _Assistencia_excluir & ", " &
                                    " assistencia_agenda = " & _Assistencia_agenda & ", " &
                                    " assistencia_cadsetores = " & _Assistencia_cadsetores & ", " &
                                    " assistencia_cados = " & _Assistencia_cados & ", " &
                                    " assistencia_cadocorrencia = " & _Assistencia_cadocorrencia & ", " &
                                    " assistencia_centrocusto = " & _Assistencia_centrocusto & ", " &
                                    " assistencia_tabela = " & _Assistencia_tabela & ", " &
                                    " sistema_gestor = " & _Sistema_gestor & ", " &
                                    " sistema_valores = " & _Sistema_valores & ", " &
                                    " sistema_adm = " & _Sistema_adm & ", " &
                                    " sistema_calendario = " & _Sistema_calendario & ", " &
                                    " revenda_pagamento = " & _Revenda_pagamento & ", " &
                                    " revenda_cadastro = " & _Revenda_cadastro & ", " &
                                    " gw_sugestaoerros = " & _Gw_sugestaoerros & ", " &
                                    " documentos_novo = " & _Documentos_novo & ", " &
                                    " documentos_todos = " & _Documentos_todos & ", " &
                                    " orcamento_gerarorcamento = " & _Orcamento_gerarorcamento & ", " &
                                    " orcamento_visualizartodos = " & _Orcamento_visualizartodos & ", " &
                                    " orcamento_contrato = " & _Orcamento_contrato & ", " &
                                    " orcamento_local = " & _Orcamento_local & ", " &
                                    " orcamento_os = " & _Orcamento_os & ", " &
                                    " orcamento_gestoros = " & _Orcamento_gestoros & ", " &
                                    " orcamento_controleentrada = " & _Orcamento_controleentrada & ", " &
                                    " orcamento_receitasdespesas = " & _Orcamento_receitasdespesas & ", " &
                                    " orcamento_gestoreventos = " & _Orcamento_gestoreventos & ", " &
                                    " compras_requisicao = " & _Compras_requisicao & ", " &
                                    " compras_solicitacao = " & _Compras_solicitacao & ", " &
                                    " compras_cotacao = " & _Compras_cotacao & ", " &
                                    " compras_calendarioentrega = " & _Compras_calendarioentrega & ", " &
                                    " compras_emissao = " & _Compras_emissao & ", " &
                                    " compras_entrada = " & _Compras_entrada & ", " &
                                    " compras_gerenciador = " & _Compras_gerenciador & ", " &
                                    " analise_compra = " & _Analise_compra & ", " &
                                    " compras_relsolicitacao = " & _Compras_relsolicitacao & ", " &
                                    " compras_relcotacao = " & _Compras_relcotacao & ", " &
                                    " compras_relentrada = " & _Compras_relentrada & ", " &
                                    " rel_gerenciamentoconta = " & _Rel_gerenciamentoconta & ", " &
                                    " rel_antecipacaocontas = " & _Rel_antecipacaocontas & ", " &
                                    "rel_transferenciabancaria = " & _Rel_transferenciabancaria & ", " &
                                    " rel_acertosbancarios = " & _Rel_acertosbancarios & ", " &
                                    " rel_descompensacaocontas = " & _Rel_descompensacaocontas & ", " &
                                    " rel_aporteemprestimo = " & _Rel_aporteemprestimo & ", " &
                                    " rel_conciliacao = " & _Rel_conciliacao & ", " &
                                    " rel_balanco = " & _Rel_balanco & ", " &
                                    " rel_financeiro_taxa = " & _Rel_financeiro_taxa & ", " &
                                    " status_recdespesasgeral = " & _Status_recdespesasgeral & ", " &
                                    " status_recdespesasmespendente = " & _Status_recdespesasmespendente & ", " &
                                    " status_faturamentocompras = " & _Status_faturamentocompras & ", " &
                                    " status_geral = " & _Status_geral & ", " &
                                    " estoque_requisicao = " & _Estoque_requisicao & ", " &
                                    " estoque_iventario = " & _Estoque_iventario & ", " &
                                    " estoque_producao = " & _Estoque_producao & ", " &
                                    " estoque_transferencia = " & _Estoque_transferencia & ", " &
                                    " estoque_fichakardex = " & _Estoque_fichakardex & ", " &
                                    " estoque_expedicao = " & _Estoque_expedicao & ", " &
                                    " gestor_validade = " & _Gestor_validade & ", " &
                                    " estoque_relestoque = " & _Estoque_relestoque & ", " &
                                    " estoque_relrequisicao = " & _Estoque_relrequisicao & ", " &
                                    " estoque_relproducao = " & _Estoque_relproducao & ", " &
                                    " estoque_reliventario = " & _Estoque_reliventario & ", " &
                                    " estoque_relsetorestoque = " & _Estoque_relsetorestoque & ", " &
                                    " rel_transferecia_estoque = " & _Rel_transferecia_estoque & "," &
                                    " relatorio_validade = " & _Relatorio_validade & "," &
                                    " perfil_master = " & _Perfil_Master & "," &
                                    " banco_carteira = " & _Banco_Carteira & "," &
                                    " modelo_etiqueta = " & _Modelo_Etiqueta & "," &
                                    " alterar_qtd = '" & IIf(_AlterarQuantidade, 1, 0) & "'," &
                                    " cadastro_setor_contato = " & _Cadastro_setor_contato & ", cadastro_tipo_contato = " & _Cadastro_tipo_contato & ", cadastro_tipo_ramoatividade = " & _Cadastro_tipo_ramoatividade & "," &
                                    "bilheteiro_gerar_ingresso=" & _Cadastro_Bilheteiro_Gerar_Ingresso & "," &
                                    " compras_autorizacao = " & _Compras_autorizacao & "," &
                                    "arquivo_fiscal=" & ArquivoFiscal & "," &
                                    " compras_cancelar_pedido = " & _Compras_cancelar_pedido & "," &
                                    " compras_pedido_avulso = " & _Compras_pedido_avulso & "," &
                                    "produto_tabela_preco= " & _TabelaPreco & "," &
                                    "regime_tributario=" & If(_regimeTributario, "False") & "," &
                                    "cfop=" & If(_cfop, "False") & "," &
                                    "ncm=" & If(_ncm, "False") & "," &
                                    "narureza_operacao=" & If(_naturezaOperacao, "False") & "," &
                                    "iss_federal=" & If(_issFederal, "False") & "," &
                                    "iss_municipal=" & If(_issMunicipal, "False") & "," &
                                    "reajuste_preco=" & _reajustePreco & ", feriados = " & _Feriados & "," &
                                    "requisicao_setor_consumo=" & _requisicaoSetorConsumoPerda & "," &
                                    "rastreamento_produto=" & _rastreamentoProduto & "," &
                                    "cest_cadastro=" & _codigoCest & "," &
                                    "receita_despesas=" & _receitasDespesas & "," &
                                    "produtos_nao_vendidos=" & _produto_Nao_Vendido & "," &
                                    "markup_cadastro=" & _markupCadastro & "," &
                                    "nfe_gestor=" & _nfeGestor & ", solicitacao_mercadoria = " & _solicitacaomercadoria & ", transferencia_solicitacao = " & _transferenciasolicitacao & ", " &
                                    " relatorio_transferencia_solicitacao = " & _relatorio_transferencia_solicitacao & ", relatorio_requisicao_solicitacao = " & _relatorio_requisicao_solicitacao & "," &
                                     " arquivo_cadastro = " & _arquivo_cadastro & ", arquivo_excluir_file = " & _arquivo_excluir_file & ", arquivo_incluir_file = " & _arquivo_incluir_file & ", arquivo_visualizar_file = " & _arquivo_visualizar_file & ", arquivo_movimentar = " & _arquivo_movimentar & ", arquivo_modificar = " & _arquivo_modificar & "," &
                                     "imprimir_resumo_mov=" & _imprimirResumoMovimento & "," &
                                     "cad_transportadora=" & _transportadora & "," &
                                     "orcamento_transferencia=" & _orcamentoTransferencia & "," &
                                     "orcamento_estoque=" & _orcamentoEstoque & "," &
                                     "orcamento_excluir_transferencia=" & _orcamentoExcluirTrans & "," &
                                     "orcamento_resumo=" & _orcamentoVisualizarResumo & "," &
                                       "orcamento_gestor=" & _orcamentoGestor & "," &
                                       "financeiro_departamento=" & _financeiroDepartamento & "," &
                                     "orcamento_cancelar_gestor=" & _orcamentoCancelar & " " &
                                     "WHERE idloja = " & _IdLojaCadastro & " AND perfil = '" & EscaparSql(_NomePerfil) & "' and excluido=0")

            ' Returned once both statements ran. Failures surface as exceptions, never as False.
            ' An UPDATE that matches no row still returns True.
            Return True
        Catch ex As Exception
            ' Same wrapping as in GravarEmpresa: the error number becomes the message and the
            ' description becomes the parameter name.
            Throw New ArgumentException([Err].Number, ([Err].Description))
        End Try
    End Function
    'Exclui perfil
    Public Function ExcluiPerfil() As Boolean
        ' This table is filled by the user check. The query also returns id, nome and sobrenome,
        ' but only the row count is read.
        Dim dtPerfil As New DataTable
        ' The profile row is marked before its company links. If the second update fails, the
        ' exception arrives after the first update has already been sent.
        Try
            ' Only active users of the same store holding this profile name block the deletion.
            ' Users of other stores with an equally named profile do not.
            dtPerfil = RealizaConecaoMysqlDataTable("SELECT id,nome,sobrenome FROM gw_usuarios WHERE excluido = 0 AND idloja = '" & _IdLojaCadastro & "' AND perfil = '" & EscaparSql(_NomePerfil) & "'")
            'Se existir usuários vinculados à esse perfil, não permite excluir
            If dtPerfil.Rows.Count > 0 Then
                dtPerfil = Nothing
                ' This exception is caught by the method's own Catch and wrapped again, so callers
                ' receive an ArgumentException with this text as Message. Nothing has been marked
                ' deleted at this point.
                Throw New Exception("Esse perfil não pode ser excluido pois existem usuários vinculados, operação cancelada")
            End If
            'Exclui perfil
            RealizaConecaoMysqlDataTable("update gw_perfil set excluido = '1' where Perfil = '" & EscaparSql(_NomePerfil) & "' and idLoja = '" & _IdLojaCadastro & "' and excluido = 0")
            'Exclui perfil x empresa
            RealizaConecaoMysqlDataTable("update gw_perfil_empresas set excluido = '1' where Perfil = '" & EscaparSql(_NomePerfil) & "' and idloja_config = " & _IdLojaCadastro & " and excluido = 0")

            ' Reached only after the profile row and then its company links were marked deleted.
            ' The links are matched by idloja_config, the store that configured them, not by the
            ' linked company.
            Return True
        Catch exc As Exception
            ' Keeps only the message text of the caught exception, so callers see a plain
            ' ArgumentException whatever failed inside.
            Throw New ArgumentException(exc.Message)
        End Try
    End Function
End Class
