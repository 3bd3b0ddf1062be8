' Holds the data of one sale product as a plain property bag. Each public property reads and
' writes its own private backing field with no validation, conversion or side effect, so the value
' read back is exactly the value last set. Most values are kept as strings, including prices,
' quantities, codes and check-box flags, while the markup rates, the IPI rate, the e-commerce
' codes and a few flags use Double, Decimal or Boolean. Five helper objects are created with New
' when an instance is built, and two other helper fields start as Nothing. No property reads or
' changes another, so they can be set in any order.
Partial Public Class cls_produto_venda

    ''' <summary>
    ''' Public field rather than a property, so callers reach the markup object directly and may
    ''' replace it. It is created with New for each instance, so it is not Nothing unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Public Markup As New cls_cadastro_markup
    ''' <summary>
    ''' Created per instance like Markup, so two products never share the same object unless a
    ''' caller assigns one to both.
    ''' </summary>
    Public Licenca As New cls_sistema_produtos
    ''' <summary>
    ''' Also a public New-initialised field, so it is ready to use as soon as the product object
    ''' exists.
    ''' </summary>
    Public Montado As New cls_produto_venda_montado

    ''' <summary>
    ''' Declared without New, so it holds Nothing until it is assigned, and any member access before
    ''' that raises a NullReferenceException.
    ''' </summary>
    Private utilitarios As cls_utilitarios
    ''' <summary>
    ''' Starts as Nothing for the same reason as utilitarios, so it must be assigned before use.
    ''' </summary>
    Private estoque As cls_historico_estoque
    ''' <summary>
    ''' Private helper created with New together with the public ones when the instance is
    ''' constructed, so each product holds its own instance.
    ''' </summary>
    Private vendas As New cls_vendas_pdv
    ''' <summary>
    ''' Created per instance, like vendas.
    ''' </summary>
    Private grupoSubgrupo As New cls_cadastro_grupo_subgrupo

    ''' <summary>
    ''' The identity and sale fields are all strings. Numeric text is stored exactly as typed and is
    ''' not parsed here, so converting and checking it falls to whoever reads it.
    ''' </summary>
    Private _idLojaCadastro As String
    Private _codigoProduto As String
    Private _descricaoProduto As String
    Private _codigoReferencia As String
    Private _unidadeVenda As String
    Private _setorImpressao As String
    ''' <summary>
    ''' The sale price is kept as text. For example, both "12,50" and "12.50" are stored unchanged,
    ''' and which form is valid is decided by the code that converts it.
    ''' </summary>
    Private _precoVenda As String
    Private _grupo As String
    Private _subgrupo As String
    ''' <summary>
    ''' The chk fields hold check-box states as strings, not Booleans. No set of allowed values is
    ''' enforced, so any text a caller writes is kept.
    ''' </summary>
    Private _chkEstoque As String
    Private _chkServico As String
    Private _chkProducao As String
    Private _chkSoftwareGw As String
    Private _chkServicoGw As String
    Private _chkSoftwareCobrado As String
    ''' <summary>
    ''' The purchase unit, price and conversion factor are strings, independent of the sale unit and
    ''' price. Setting one never updates the other.
    ''' </summary>
    Private _unidadeCompra As String
    Private _precoCompra As String
    Private _fatorProduto As String
    Private _estoqueMinimo As String
    ''' <summary>
    ''' The tax fields are kept as text exactly as supplied. No rate arithmetic happens in this
    ''' class.
    ''' </summary>
    Private _tributoProduto As String
    Private _aliquotaProduto As String
    Private _iatProduto As String
    Private _ipttProduto As String

    ''' <summary>
    ''' The fiscal classification fields are strings. Codes with leading zeros keep them, because
    ''' nothing converts them to numbers.
    ''' </summary>
    Private _grupoFiscalSat As String
    Private _origemMercadoria As String
    Private _codigoNcm As String
    Private _codigoIssFederal As String
    Private _codigoIssMunicipal As String
    Private _codigoEan As String
    Private _cfopDentro As String
    Private _cfopFora As String
    Private _grupoFiscalNFe As String

    ''' <summary>
    ''' The image path and the two image names are stored separately, and nothing here joins or
    ''' checks them against each other.
    ''' </summary>
    Private _caminhoImagem As String
    Private _chkCobrarServico As String
    Private _nomeImagemProduto As String
    Private _nomeFisicoImagemProduto As String

    ''' <summary>
    ''' The assembly and pizza option flags are separate strings. Setting one never sets or clears
    ''' another, so keeping them consistent is up to callers.
    ''' </summary>
    Private _chkMontagemProduto As String
    Private _MontagemSubGrupo As String
    Private _chkPizza As String
    Private _chkPizzaMeio As String
    Private _chkPizzaTerco As String
    Private _chkPizzaQuarto As String
    Private _chkPizzaMassaFina As String
    Private _chkPizzaMassaMedia As String
    Private _chkPizzaMassaGrossa As String
    Private _chkPizzaBorda As String


    ''' <summary>
    ''' The combo settings are also text, including the quantity, so "3" stays a string until a
    ''' caller converts it.
    ''' </summary>
    Private _chkCombo As String
    Private _comboQtd As String
    Private _comboSubGrupoPrincipal As String
    Private _comboSubGrupoOpcional As String
    Private _comboSubGrupoPrincipalCampoTexto As String

    ''' <summary>
    ''' Four revenue plan levels and, below, four expense plan levels are each held in their own
    ''' field, with no link between the levels.
    ''' </summary>
    Private _receitaPlano1 As String
    Private _receitaPlano2 As String
    Private _receitaPlano3 As String
    Private _receitaPlano4 As String

    Private _despesaPlano1 As String
    Private _despesaPlano2 As String
    Private _despesaPlano3 As String
    Private _despesaPlano4 As String

    ''' <summary>
    ''' Supplier reference data, stored independently of the purchase fields above.
    ''' </summary>
    Private _cnpjFornecedorReferencia As String
    Private _razaoSocialFornecedor As String
    Private _codigoReferenciaFornecedor As String
    Private _tabelaPreco As String

    ''' <summary>
    ''' The field is typed as the IRichEditControl interface, while its property exposes the
    ''' concrete RichEditControl. The setter stores the control through the interface type, and the
    ''' getter hands it back as RichEditControl.
    ''' </summary>
    Private _docDesricao As DevExpress.XtraRichEdit.IRichEditControl
    Private _caminhoDescricaoProduto As String

    Private _diasVencimento As String

    Private _chkBalanca As String

    Private _codigoDepartamento As String

    Private _codigoEtiqueta As String

    Private _receitaProduto As String
    Private _fatorReferenciaFornecedor As String

    Private _codigoCest As String

    ''' <summary>
    ''' The markup components are Doubles and default to 0 when an instance is created, so an unset
    ''' rate reads as 0 rather than Nothing.
    ''' </summary>
    Private _markupIcms As Double
    Private _markupPis As Double
    Private _markupCofins As Double
    Private _markupIpi As Double
    Private _markupIss As Double
    Private _markupCartao As Double
    Private _markupComissao As Double
    Private _markupLucro As Double
    ''' <summary>
    ''' The factor and the suggested value are plain stored numbers. Nothing here derives them from
    ''' the rates above.
    ''' </summary>
    Private _markupFatorMarkup As Double
    Private _markupValorSugerido As Double

    Private _grupoMarkup As String

    Private _opcaoProcura As String
    Private _criterioProcura As String

    ''' <summary>
    ''' This is a separate cls_utilitarios reference from utilitarios. It starts as Nothing, and
    ''' setting it never affects utilitarios.
    ''' </summary>
    Private _utilitarioBarra As cls_utilitarios

    ''' <summary>
    ''' The IPI details are strings, kept apart from the Decimal _aliquotaIpi below.
    ''' </summary>
    Private _ipiClasse As String
    Private _ipiCnpjProdutor As String
    Private _ipiCodigoSelo As String
    Private _ipiQtdSelo As String
    Private _ipiCodigoEnquadramento As String

    Private _obsProduto As String
    Private _grupoIpi As String
    ''' <summary>
    ''' A Decimal that defaults to 0, so an unset IPI rate reads as 0.
    ''' </summary>
    Private _aliquotaIpi As Decimal

    ''' <summary>
    ''' The e-commerce flag defaults to False. The two Double codes default to 0, so a code of 0
    ''' cannot be told apart from one never set.
    ''' </summary>
    Private _ecommerce As Boolean
    Private _codigoProdutoTamanho As Double
    Private _tituloTamanho As String
    Private _tabelaEcommerce As String
    Private _descricaoProdutoEcommerce As String
    Private _codigoProdutoMasterAdicional As Double
    Private _moduloAdicionalEcommerce As String

    ''' <summary>
    ''' These Booleans are stored apart from the string flags _chkProducao and _chkSoftwareGw.
    ''' Setting one never changes the other, so both must be set when they have to agree.
    ''' </summary>
    Private _producao As Boolean
    Private _softwareGw As Boolean

    ''' <summary>
    ''' The supplier purchase and sale units are strings with no link to _unidadeCompra or
    ''' _unidadeVenda.
    ''' </summary>
    Private _fornecedorUndCompra As String
    Private _fornecedorUndVenda As String
#Region "Propertys"


    Public Property FornecedorUndVenda() As String
        Get
            Return _fornecedorUndVenda
        End Get
        Set(ByVal value As String)
            _fornecedorUndVenda = value
        End Set
    End Property


    Public Property FornecedorUndCompra() As String
        Get
            Return _fornecedorUndCompra
        End Get
        Set(ByVal value As String)
            _fornecedorUndCompra = value
        End Set
    End Property


    ''' <summary>
    ''' This is the Boolean counterpart of ChkSoftwareGw, but the two are stored in separate fields
    ''' and never synchronised.
    ''' </summary>
    Public Property SoftwareGw() As Boolean
        Get
            Return _softwareGw
        End Get
        Set(ByVal value As Boolean)
            _softwareGw = value
        End Set
    End Property

    ''' <summary>
    ''' This Boolean is independent of the string ChkProducao, so reading one tells nothing about
    ''' the other.
    ''' </summary>
    Public Property Producao() As Boolean
        Get
            Return _producao
        End Get
        Set(ByVal value As Boolean)
            _producao = value
        End Set
    End Property


    Public Property ModuloAdicionalEcommerce() As String
        Get
            Return _moduloAdicionalEcommerce
        End Get
        Set(ByVal value As String)
            _moduloAdicionalEcommerce = value
        End Set
    End Property


    ''' <summary>
    ''' A Double that reads 0 until set. Any text form of the code depends on how the caller formats
    ''' the number.
    ''' </summary>
    Public Property CodigoProdutoMasterAdicional() As Double
        Get
            Return _codigoProdutoMasterAdicional
        End Get
        Set(ByVal value As Double)
            _codigoProdutoMasterAdicional = value
        End Set
    End Property


    Public Property DescricaoProdutoEcommerce() As String
        Get
            Return _descricaoProdutoEcommerce
        End Get
        Set(ByVal value As String)
            _descricaoProdutoEcommerce = value
        End Set
    End Property

    Public Property TabelaEcommerce() As String
        Get
            Return _tabelaEcommerce
        End Get
        Set(ByVal value As String)
            _tabelaEcommerce = value
        End Set
    End Property

    Public Property TituloTamanho() As String
        Get
            Return _tituloTamanho
        End Get
        Set(ByVal value As String)
            _tituloTamanho = value
        End Set
    End Property

    ''' <summary>
    ''' A Double that defaults to 0, like CodigoProdutoMasterAdicional, so 0 also means not set.
    ''' </summary>
    Public Property CodigoProdutoTamanho() As Double
        Get
            Return _codigoProdutoTamanho
        End Get
        Set(ByVal value As Double)
            _codigoProdutoTamanho = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False for a new instance, and no other e-commerce property changes when it is
    ''' set.
    ''' </summary>
    Public Property Ecommerce() As Boolean
        Get
            Return _ecommerce
        End Get
        Set(ByVal value As Boolean)
            _ecommerce = value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal that is stored as given. No range is checked, so a negative rate or one above 100
    ''' is kept as is.
    ''' </summary>
    Public Property AliquotaIpi() As Decimal
        Get
            Return _aliquotaIpi
        End Get
        Set(ByVal value As Decimal)
            _aliquotaIpi = value
        End Set
    End Property

    Public Property GrupoIpi() As String
        Get
            Return _grupoIpi
        End Get
        Set(ByVal value As String)
            _grupoIpi = value
        End Set
    End Property

    Public Property ObsProduto() As String
        Get
            Return _obsProduto
        End Get
        Set(ByVal value As String)
            _obsProduto = value
        End Set
    End Property

    Public Property IpiCodigoEnquadramento() As String
        Get
            Return _ipiCodigoEnquadramento
        End Get
        Set(ByVal value As String)
            _ipiCodigoEnquadramento = value
        End Set
    End Property

    Public Property IpiQtdSelo() As String
        Get
            Return _ipiQtdSelo
        End Get
        Set(ByVal value As String)
            _ipiQtdSelo = value
        End Set
    End Property

    Public Property IpiCodigoSelo() As String
        Get
            Return _ipiCodigoSelo
        End Get
        Set(ByVal value As String)
            _ipiCodigoSelo = value
        End Set
    End Property

    Public Property IpiCnpjProdutor() As String
        Get
            Return _ipiCnpjProdutor
        End Get
        Set(ByVal value As String)
            _ipiCnpjProdutor = value
        End Set
    End Property

    Public Property IpiClasse() As String
        Get
            Return _ipiClasse
        End Get
        Set(ByVal value As String)
            _ipiClasse = value
        End Set
    End Property


    ''' <summary>
    ''' Exposes only _utilitarioBarra. The private utilitarios field has no accessor, so the two can
    ''' hold different objects.
    ''' </summary>
    Public Property UtilitarioBarra() As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property

    Public Property CriterioProcura() As String
        Get
            Return _criterioProcura
        End Get
        Set(ByVal value As String)
            _criterioProcura = value
        End Set
    End Property

    Public Property OpcaoProcura() As String
        Get
            Return _opcaoProcura
        End Get
        Set(ByVal value As String)
            _opcaoProcura = value
        End Set
    End Property


    Public Property GrupoMarkup() As String
        Get
            Return _grupoMarkup
        End Get
        Set(ByVal value As String)
            _grupoMarkup = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here recomputes it from the markup rates, so it keeps its last
    ''' value even after those rates change.
    ''' </summary>
    Public Property MarkupValorSugerido() As Double
        Get
            Return _markupValorSugerido
        End Get
        Set(ByVal value As Double)
            _markupValorSugerido = value
        End Set
    End Property

    ''' <summary>
    ''' Like MarkupValorSugerido, this is a stored value, not one derived from the individual markup
    ''' rates.
    ''' </summary>
    Public Property MarkupFatorMarkup() As Double
        Get
            Return _markupFatorMarkup
        End Get
        Set(ByVal value As Double)
            _markupFatorMarkup = value
        End Set
    End Property

    Public Property MarkupLucro() As Double
        Get
            Return _markupLucro
        End Get
        Set(ByVal value As Double)
            _markupLucro = value
        End Set
    End Property

    Public Property MarkupComissao() As Double
        Get
            Return _markupComissao
        End Get
        Set(ByVal value As Double)
            _markupComissao = value
        End Set
    End Property

    Public Property MarkupCartao() As Double
        Get
            Return _markupCartao
        End Get
        Set(ByVal value As Double)
            _markupCartao = value
        End Set
    End Property

    Public Property MarkupIss() As Double
        Get
            Return _markupIss
        End Get
        Set(ByVal value As Double)
            _markupIss = value
        End Set
    End Property

    Public Property MarkupIpi() As Double
        Get
            Return _markupIpi
        End Get
        Set(ByVal value As Double)
            _markupIpi = value
        End Set
    End Property

    Public Property MarkupCofins() As Double
        Get
            Return _markupCofins
        End Get
        Set(ByVal value As Double)
            _markupCofins = value
        End Set
    End Property

    Public Property MarkupPis() As Double
        Get
            Return _markupPis
        End Get
        Set(ByVal value As Double)
            _markupPis = value
        End Set
    End Property

    Public Property MarkupIcms() As Double
        Get
            Return _markupIcms
        End Get
        Set(ByVal value As Double)
            _markupIcms = value
        End Set
    End Property

    Public Property CodigoCest() As String
        Get
            Return _codigoCest
        End Get
        Set(ByVal value As String)
            _codigoCest = value
        End Set
    End Property

    Public Property FatorReferenciaFornecedor() As String
        Get
            Return _fatorReferenciaFornecedor
        End Get
        Set(ByVal value As String)
            _fatorReferenciaFornecedor = value
        End Set
    End Property

    Public Property ReceitaProduto() As String
        Get
            Return _receitaProduto
        End Get
        Set(ByVal value As String)
            _receitaProduto = value
        End Set
    End Property


    Public Property CodigoEtiqueta() As String
        Get
            Return _codigoEtiqueta
        End Get
        Set(ByVal value As String)
            _codigoEtiqueta = value
        End Set
    End Property

    Public Property CodigoDepartamento() As String
        Get
            Return _codigoDepartamento
        End Get
        Set(ByVal value As String)
            _codigoDepartamento = value
        End Set
    End Property

    ''' <summary>
    ''' A string flag named in lowercase, unlike the other Chk properties. It is stored as written,
    ''' with no allowed values enforced.
    ''' </summary>
    Public Property chkBalanca() As String
        Get
            Return _chkBalanca
        End Get
        Set(ByVal value As String)
            _chkBalanca = value
        End Set
    End Property

    ''' <summary>
    ''' The expiry days are kept as text, so "30" stays a string until a caller converts it.
    ''' </summary>
    Public Property DiasVencimento() As String
        Get
            Return _diasVencimento
        End Get
        Set(ByVal value As String)
            _diasVencimento = value
        End Set
    End Property

    Public Property CaminhoDescricaoProduto() As String
        Get
            Return _caminhoDescricaoProduto
        End Get
        Set(ByVal value As String)
            _caminhoDescricaoProduto = value
        End Set
    End Property


    ''' <summary>
    ''' Takes and returns a RichEditControl. The setter stores the control reference in the
    ''' interface-typed field, and the getter returns that same stored reference.
    ''' </summary>
    Public Property DocDescricao() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return _docDesricao
        End Get
        Set(ByVal value As DevExpress.XtraRichEdit.RichEditControl)
            _docDesricao = value
        End Set
    End Property


    Public Property TabelaPreco() As String
        Get
            Return _tabelaPreco
        End Get
        Set(ByVal value As String)
            _tabelaPreco = value
        End Set
    End Property


    Public Property CodigoReferenciaFornecedor() As String
        Get
            Return _codigoReferenciaFornecedor
        End Get
        Set(ByVal value As String)
            _codigoReferenciaFornecedor = value
        End Set
    End Property

    Public Property RazaoSocialFornecedor() As String
        Get
            Return _razaoSocialFornecedor
        End Get
        Set(ByVal value As String)
            _razaoSocialFornecedor = value
        End Set
    End Property

    Public Property CnpjFornecedorReferencia() As String
        Get
            Return _cnpjFornecedorReferencia
        End Get
        Set(ByVal value As String)
            _cnpjFornecedorReferencia = value
        End Set
    End Property

    Public Property DespesaPlano4() As String
        Get
            Return _despesaPlano4
        End Get
        Set(ByVal value As String)
            _despesaPlano4 = value
        End Set
    End Property


    Public Property DespesaPlano3() As String
        Get
            Return _despesaPlano3
        End Get
        Set(ByVal value As String)
            _despesaPlano3 = value
        End Set
    End Property


    Public Property DespesaPlano2() As String
        Get
            Return _despesaPlano2
        End Get
        Set(ByVal value As String)
            _despesaPlano2 = value
        End Set
    End Property

    Public Property DespesaPlano1() As String
        Get
            Return _despesaPlano1
        End Get
        Set(ByVal value As String)
            _despesaPlano1 = value
        End Set
    End Property

    Public Property ReceitaPlano4() As String
        Get
            Return _receitaPlano4
        End Get
        Set(ByVal value As String)
            _receitaPlano4 = value
        End Set
    End Property

    Public Property ReceitaPlano3() As String
        Get
            Return _receitaPlano3
        End Get
        Set(ByVal value As String)
            _receitaPlano3 = value
        End Set
    End Property

    Public Property ReceitaPlano2() As String
        Get
            Return _receitaPlano2
        End Get
        Set(ByVal value As String)
            _receitaPlano2 = value
        End Set
    End Property

    Public Property ReceitaPlano1() As String
        Get
            Return _receitaPlano1
        End Get
        Set(ByVal value As String)
            _receitaPlano1 = value
        End Set
    End Property

    Public Property ComboSubGrupoPrincipalCampoTexto() As String
        Get
            Return _comboSubGrupoPrincipalCampoTexto
        End Get
        Set(ByVal value As String)
            _comboSubGrupoPrincipalCampoTexto = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of ComboQtd and the combo subgroup fields. Setting this flag never fills or
    ''' clears them.
    ''' </summary>
    Public Property ChkCombo() As String
        Get
            Return _chkCombo
        End Get
        Set(ByVal value As String)
            _chkCombo = value
        End Set
    End Property
    Public Property ComboSubGrupoOpcional() As String
        Get
            Return _comboSubGrupoOpcional
        End Get
        Set(ByVal value As String)
            _comboSubGrupoOpcional = value
        End Set
    End Property
    Public Property ComboSubGrupoPrincipal() As String
        Get
            Return _comboSubGrupoPrincipal
        End Get
        Set(ByVal value As String)
            _comboSubGrupoPrincipal = value
        End Set
    End Property
    ''' <summary>
    ''' Quantity as text. An empty string or Nothing is accepted and kept, since the setter does not
    ''' check the value.
    ''' </summary>
    Public Property ComboQtd() As String
        Get
            Return _comboQtd
        End Get
        Set(ByVal value As String)
            _comboQtd = value
        End Set
    End Property


    Public Property ChkPizzaBorda() As String
        Get
            Return _chkPizzaBorda
        End Get
        Set(ByVal value As String)
            _chkPizzaBorda = value
        End Set
    End Property
    Public Property ChkPizzaMassaGrossa() As String
        Get
            Return _chkPizzaMassaGrossa
        End Get
        Set(ByVal value As String)
            _chkPizzaMassaGrossa = value
        End Set
    End Property
    Public Property ChkPizzaMassaMedia() As String
        Get
            Return _chkPizzaMassaMedia
        End Get
        Set(ByVal value As String)
            _chkPizzaMassaMedia = value
        End Set
    End Property

    Public Property ChkPizzaMassaFina() As String
        Get
            Return _chkPizzaMassaFina
        End Get
        Set(ByVal value As String)
            _chkPizzaMassaFina = value
        End Set
    End Property
    Public Property ChkPizzaQuarto() As String
        Get
            Return _chkPizzaQuarto
        End Get
        Set(ByVal value As String)
            _chkPizzaQuarto = value
        End Set
    End Property
    Public Property ChkPizzaTerco() As String
        Get
            Return _chkPizzaTerco
        End Get
        Set(ByVal value As String)
            _chkPizzaTerco = value
        End Set
    End Property
    Public Property ChkPizzaMeio() As String
        Get
            Return _chkPizzaMeio
        End Get
        Set(ByVal value As String)
            _chkPizzaMeio = value
        End Set
    End Property
    ''' <summary>
    ''' Stored independently of the slice and crust flags. Setting ChkPizza never sets or clears
    ''' ChkPizzaMeio, ChkPizzaTerco, ChkPizzaQuarto or the Massa and Borda flags.
    ''' </summary>
    Public Property ChkPizza() As String
        Get
            Return _chkPizza
        End Get
        Set(ByVal value As String)
            _chkPizza = value
        End Set
    End Property

    Public Property MontagemSubGrupo() As String
        Get
            Return _MontagemSubGrupo
        End Get
        Set(ByVal value As String)
            _MontagemSubGrupo = value
        End Set
    End Property

    Public Property ChkMontagemProduto() As String
        Get
            Return _chkMontagemProduto
        End Get
        Set(ByVal value As String)
            _chkMontagemProduto = value
        End Set
    End Property

    Public Property NomeFisicoImagemProduto() As String
        Get
            Return _nomeFisicoImagemProduto
        End Get
        Set(ByVal value As String)
            _nomeFisicoImagemProduto = value
        End Set
    End Property

    Public Property NomeImagemProduto() As String
        Get
            Return _nomeImagemProduto
        End Get
        Set(ByVal value As String)
            _nomeImagemProduto = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _chkCobrarServico. The property name and the field name differ, so search for both
    ''' when tracing this value.
    ''' </summary>
    Public Property ChkCobraServico() As String
        Get
            Return _chkCobrarServico
        End Get
        Set(ByVal value As String)
            _chkCobrarServico = value
        End Set
    End Property
    Public Property CaminhoImagem() As String
        Get
            Return _caminhoImagem
        End Get
        Set(ByVal value As String)
            _caminhoImagem = value
        End Set
    End Property

    Public Property GrupoFiscalNFe() As String
        Get
            Return _grupoFiscalNFe
        End Get
        Set(ByVal value As String)
            _grupoFiscalNFe = value
        End Set
    End Property
    Public Property CfopFora() As String
        Get
            Return _cfopFora
        End Get
        Set(ByVal value As String)
            _cfopFora = value
        End Set
    End Property
    Public Property CfopDentro() As String
        Get
            Return _cfopDentro
        End Get
        Set(ByVal value As String)
            _cfopDentro = value
        End Set
    End Property

    ''' <summary>
    ''' A string, so leading zeros are kept: "0012345" reads back as "0012345", not as 12345. No
    ''' check digit is verified here.
    ''' </summary>
    Public Property CodigoEan() As String
        Get
            Return _codigoEan
        End Get
        Set(ByVal value As String)
            _codigoEan = value
        End Set
    End Property
    Public Property CodigoIssMunicipal() As String
        Get
            Return _codigoIssMunicipal
        End Get
        Set(ByVal value As String)
            _codigoIssMunicipal = value
        End Set
    End Property
    Public Property CodigoIssFederal() As String
        Get
            Return _codigoIssFederal
        End Get
        Set(ByVal value As String)
            _codigoIssFederal = value
        End Set
    End Property
    ''' <summary>
    ''' The NCM code is text and is stored without any format or length check.
    ''' </summary>
    Public Property CodigoNcm() As String
        Get
            Return _codigoNcm
        End Get
        Set(ByVal value As String)
            _codigoNcm = value
        End Set
    End Property
    Public Property OrigemMercadoria() As String
        Get
            Return _origemMercadoria
        End Get
        Set(ByVal value As String)
            _origemMercadoria = value
        End Set
    End Property
    Public Property GrupoFiscalSat() As String
        Get
            Return _grupoFiscalSat
        End Get
        Set(ByVal value As String)
            _grupoFiscalSat = value
        End Set
    End Property
    Public Property IpttProduto() As String
        Get
            Return _ipttProduto
        End Get
        Set(ByVal value As String)
            _ipttProduto = value
        End Set
    End Property
    Public Property IatProduto() As String
        Get
            Return _iatProduto
        End Get
        Set(ByVal value As String)
            _iatProduto = value
        End Set
    End Property
    Public Property AliquotaProduto() As String
        Get
            Return _aliquotaProduto
        End Get
        Set(ByVal value As String)
            _aliquotaProduto = value
        End Set
    End Property
    Public Property TributoProduto() As String
        Get
            Return _tributoProduto
        End Get
        Set(ByVal value As String)
            _tributoProduto = value
        End Set
    End Property
    ''' <summary>
    ''' The minimum stock is text. Comparing it with stock levels needs a conversion by the caller.
    ''' </summary>
    Public Property EstoqueMinimo() As String
        Get
            Return _estoqueMinimo
        End Get
        Set(ByVal value As String)
            _estoqueMinimo = value
        End Set
    End Property
    ''' <summary>
    ''' The conversion factor is kept as text, unlinked to UnidadeCompra or UnidadeVenda.
    ''' </summary>
    Public Property FatorProduto() As String
        Get
            Return _fatorProduto
        End Get
        Set(ByVal value As String)
            _fatorProduto = value
        End Set
    End Property
    Public Property PrecoCompra() As String
        Get
            Return _precoCompra
        End Get
        Set(ByVal value As String)
            _precoCompra = value
        End Set
    End Property
    Public Property UnidadeCompra() As String
        Get
            Return _unidadeCompra
        End Get
        Set(ByVal value As String)
            _unidadeCompra = value
        End Set
    End Property
    Public Property ChkSoftwareCobrado() As String
        Get
            Return _chkSoftwareCobrado
        End Get
        Set(ByVal value As String)
            _chkSoftwareCobrado = value
        End Set
    End Property
    Public Property ChkServicoGw() As String
        Get
            Return _chkServicoGw
        End Get
        Set(ByVal value As String)
            _chkServicoGw = value
        End Set
    End Property
    Public Property ChkSoftwareGw() As String
        Get
            Return _chkSoftwareGw
        End Get
        Set(ByVal value As String)
            _chkSoftwareGw = value
        End Set
    End Property
    Public Property ChkProducao() As String
        Get
            Return _chkProducao
        End Get
        Set(ByVal value As String)
            _chkProducao = value
        End Set
    End Property
    Public Property ChkServico() As String
        Get
            Return _chkServico
        End Get
        Set(ByVal value As String)
            _chkServico = value
        End Set
    End Property
    Public Property ChkEstoque() As String
        Get
            Return _chkEstoque
        End Get
        Set(ByVal value As String)
            _chkEstoque = value
        End Set
    End Property
    Public Property SubGrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property
    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of PrecoCompra and the markup fields. Changing the purchase price or the markup
    ''' rates never updates this value.
    ''' </summary>
    Public Property PrecoVenda() As String
        Get
            Return _precoVenda
        End Get
        Set(ByVal value As String)
            _precoVenda = value
        End Set
    End Property
    Public Property SetorImpressao() As String
        Get
            Return _setorImpressao
        End Get
        Set(ByVal value As String)
            _setorImpressao = value
        End Set
    End Property
    Public Property UnidadeVenda() As String
        Get
            Return _unidadeVenda
        End Get
        Set(ByVal value As String)
            _unidadeVenda = value
        End Set
    End Property
    Public Property CodigoReferencia() As String
        Get
            Return _codigoReferencia
        End Get
        Set(ByVal value As String)
            _codigoReferencia = value
        End Set
    End Property
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal value As String)
            _descricaoProduto = value
        End Set
    End Property

    ''' <summary>
    ''' A string, so a code such as "00123" keeps its leading zeros, and an empty string is accepted
    ''' without complaint.
    ''' </summary>
    Public Property CodigoProduto() As String
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As String)
            _codigoProduto = value
        End Set
    End Property
    ''' <summary>
    ''' The store identifier is kept as text with no validation. Nothing, an empty string or any
    ''' other value is stored unchanged.
    ''' </summary>
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
#End Region
End Class
