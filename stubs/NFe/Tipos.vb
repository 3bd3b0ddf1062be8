' Stand-in for the NF-e library: the enumerations of the NF-e layout, each member written to the XML as its layout code.
' Where the calling code names one value in two ways (an older and a newer spelling), the second name is
' an alias of the same value and is left out of the XML mapping.
Imports System.Xml.Serialization

Namespace NFe.Classes
    Public Enum Estado
        <XmlEnum("11")> RO = 11
        <XmlEnum("12")> AC = 12
        <XmlEnum("13")> AM = 13
        <XmlEnum("14")> RR = 14
        <XmlEnum("15")> PA = 15
        <XmlEnum("16")> AP = 16
        <XmlEnum("17")> [TO] = 17
        <XmlEnum("21")> MA = 21
        <XmlEnum("22")> PI = 22
        <XmlEnum("23")> CE = 23
        <XmlEnum("24")> RN = 24
        <XmlEnum("25")> PB = 25
        <XmlEnum("26")> PE = 26
        <XmlEnum("27")> AL = 27
        <XmlEnum("28")> SE = 28
        <XmlEnum("29")> BA = 29
        <XmlEnum("31")> MG = 31
        <XmlEnum("32")> ES = 32
        <XmlEnum("33")> RJ = 33
        <XmlEnum("35")> SP = 35
        <XmlEnum("41")> PR = 41
        <XmlEnum("42")> SC = 42
        <XmlEnum("43")> RS = 43
        <XmlEnum("50")> MS = 50
        <XmlEnum("51")> MT = 51
        <XmlEnum("52")> GO = 52
        <XmlEnum("53")> DF = 53
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Identificacao.Tipos
    Public Enum ModeloDocumento
        <XmlEnum("55")> NFe = 55
        <XmlEnum("65")> NFCe = 65
    End Enum

    Public Enum TipoAmbiente
        <XmlEnum("1")> taProducao = 1
        <XmlEnum("2")> taHomologacao = 2
        <XmlIgnore> Producao = 1
        <XmlIgnore> Homologacao = 2
    End Enum

    Public Enum TipoEmissao
        <XmlEnum("1")> teNormal = 1
        <XmlEnum("2")> teFSIA = 2
        <XmlEnum("3")> teSCAN = 3
        <XmlEnum("4")> teEPEC = 4
        <XmlEnum("5")> teFSDA = 5
        <XmlEnum("6")> teSVCAN = 6
        <XmlEnum("7")> teSVCRS = 7
        <XmlEnum("9")> teOffLine = 9
    End Enum

    Public Enum TipoImpressao
        <XmlEnum("0")> tiSemGeracao = 0
        <XmlEnum("1")> tiRetrato = 1
        <XmlEnum("2")> tiPaisagem = 2
        <XmlEnum("3")> tiSimplificado = 3
        <XmlEnum("4")> tiNFCe = 4
        <XmlEnum("5")> tiMsgEletronica = 5
    End Enum

    Public Enum TipoNFe
        <XmlEnum("0")> tnEntrada = 0
        <XmlEnum("1")> tnSaida = 1
    End Enum

    Public Enum FinalidadeNFe
        <XmlEnum("1")> fnNormal = 1
        <XmlEnum("2")> fnComplementar = 2
        <XmlEnum("3")> fnAjuste = 3
        <XmlEnum("4")> fnDevolucao = 4
    End Enum

    Public Enum IndicadorPagamento
        <XmlEnum("0")> ipVista = 0
        <XmlEnum("1")> ipPrazo = 1
        <XmlEnum("2")> ipOutras = 2
    End Enum

    Public Enum DestinoOperacao
        <XmlEnum("1")> doInterna = 1
        <XmlEnum("2")> doInterestadual = 2
        <XmlEnum("3")> doExterior = 3
    End Enum

    Public Enum ConsumidorFinal
        <XmlEnum("0")> cfNao = 0
        <XmlEnum("1")> cfConsumidorFinal = 1
    End Enum

    Public Enum PresencaComprador
        <XmlEnum("0")> pcNao = 0
        <XmlEnum("1")> pcPresencial = 1
        <XmlEnum("2")> pcInternet = 2
        <XmlEnum("3")> pcTeleatendimento = 3
        <XmlEnum("4")> pcEntregaDomicilio = 4
        <XmlEnum("9")> pcOutros = 9
    End Enum

    Public Enum ProcessoEmissao
        <XmlEnum("0")> peAplicativoContribuinte = 0
        <XmlEnum("1")> peAvulsaFisco = 1
        <XmlEnum("2")> peAvulsaContribuinteSite = 2
        <XmlEnum("3")> peContribuinteAplicativoFisco = 3
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Emitente
    Public Enum CRT
        <XmlEnum("1")> SimplesNacional = 1
        <XmlEnum("2")> SimplesNacionalExcessoSublimite = 2
        <XmlEnum("3")> RegimeNormal = 3
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Destinatario
    Public Enum indIEDest
        <XmlEnum("1")> ContribuinteICMS = 1
        <XmlEnum("2")> Isento = 2
        <XmlEnum("9")> NaoContribuinte = 9
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe
    Public Enum IndicadorTotal
        <XmlEnum("0")> ValorDoItemNaoCompoeTotalNF = 0
        <XmlEnum("1")> ValorDoItemCompoeTotalNF = 1
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
    Public Enum Csticms
        <XmlEnum("00")> Cst00 = 0
        <XmlEnum("10")> Cst10 = 10
        <XmlEnum("20")> Cst20 = 20
        <XmlEnum("30")> Cst30 = 30
        <XmlEnum("40")> Cst40 = 40
        <XmlEnum("41")> Cst41 = 41
        <XmlEnum("50")> Cst50 = 50
        <XmlEnum("51")> Cst51 = 51
        <XmlEnum("60")> Cst60 = 60
        <XmlEnum("70")> Cst70 = 70
        <XmlEnum("90")> Cst90 = 90
    End Enum

    Public Enum Csosnicms
        <XmlEnum("101")> SN101 = 101
        <XmlEnum("102")> SN102 = 102
        <XmlEnum("103")> SN103 = 103
        <XmlEnum("201")> SN201 = 201
        <XmlEnum("202")> SN202 = 202
        <XmlEnum("203")> SN203 = 203
        <XmlEnum("300")> SN300 = 300
        <XmlEnum("400")> SN400 = 400
        <XmlEnum("500")> SN500 = 500
        <XmlEnum("900")> SN900 = 900
        <XmlIgnore> Csosn102 = 102
        <XmlIgnore> Csosn300 = 300
        <XmlIgnore> Csosn500 = 500
        <XmlIgnore> Csosn900 = 900
    End Enum

    Public Enum OrigemMercadoria
        <XmlEnum("0")> OmNacional = 0
        <XmlEnum("1")> OmEstrangeiraImportacaoDireta = 1
        <XmlEnum("2")> OmEstrangeiraAdquiridaBrasil = 2
        <XmlEnum("3")> OmNacionalConteudoImportacaoSuperior40 = 3
        <XmlEnum("4")> OmNacionalProcessosBasicos = 4
        <XmlEnum("5")> OmNacionalConteudoImportacaoInferiorIgual40 = 5
        <XmlEnum("6")> OmEstrangeiraImportacaoDiretaSemSimilar = 6
        <XmlEnum("7")> OmEstrangeiraAdquiridaBrasilSemSimilar = 7
        <XmlEnum("8")> OmNacionalConteudoImportacaoSuperior70 = 8
    End Enum

    Public Enum DeterminacaoBaseIcms
        <XmlEnum("0")> MargemValorAgregado = 0
        <XmlEnum("1")> Pauta = 1
        <XmlEnum("2")> PrecoTabeladoMaximo = 2
        <XmlEnum("3")> ValorOperacao = 3
    End Enum

    Public Enum DeterminacaoBaseIcmsSt
        <XmlEnum("0")> PrecoTabeladoOuMaximoSugerido = 0
        <XmlEnum("1")> ListaNegativa = 1
        <XmlEnum("2")> ListaPositiva = 2
        <XmlEnum("3")> ListaNeutra = 3
        <XmlEnum("4")> MargemValorAgregado = 4
        <XmlEnum("5")> Pauta = 5
    End Enum

    Public Enum MotivoDesoneracaoIcms
        <XmlEnum("1")> Taxi = 1
        <XmlEnum("3")> ProdutorAgropecuario = 3
        <XmlEnum("4")> FrotistaLocadora = 4
        <XmlEnum("5")> DiplomaticoConsular = 5
        <XmlEnum("6")> AmazoniaOcidental = 6
        <XmlEnum("7")> Suframa = 7
        <XmlEnum("8")> VendaOrgaosPublicos = 8
        <XmlEnum("9")> Outros = 9
        <XmlEnum("10")> DeficienteCondutor = 10
        <XmlEnum("11")> DeficienteNaoCondutor = 11
        <XmlEnum("12")> OrgaoFomento = 12
        <XmlEnum("16")> Olimpiadas = 16
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos
    Public Enum CSTPIS
        <XmlEnum("01")> pis01 = 1
        <XmlEnum("02")> pis02 = 2
        <XmlEnum("03")> pis03 = 3
        <XmlEnum("04")> pis04 = 4
        <XmlEnum("05")> pis05 = 5
        <XmlEnum("06")> pis06 = 6
        <XmlEnum("07")> pis07 = 7
        <XmlEnum("08")> pis08 = 8
        <XmlEnum("09")> pis09 = 9
        <XmlEnum("49")> pis49 = 49
        <XmlEnum("50")> pis50 = 50
        <XmlEnum("51")> pis51 = 51
        <XmlEnum("52")> pis52 = 52
        <XmlEnum("53")> pis53 = 53
        <XmlEnum("54")> pis54 = 54
        <XmlEnum("55")> pis55 = 55
        <XmlEnum("56")> pis56 = 56
        <XmlEnum("60")> pis60 = 60
        <XmlEnum("61")> pis61 = 61
        <XmlEnum("62")> pis62 = 62
        <XmlEnum("63")> pis63 = 63
        <XmlEnum("64")> pis64 = 64
        <XmlEnum("65")> pis65 = 65
        <XmlEnum("66")> pis66 = 66
        <XmlEnum("67")> pis67 = 67
        <XmlEnum("70")> pis70 = 70
        <XmlEnum("71")> pis71 = 71
        <XmlEnum("72")> pis72 = 72
        <XmlEnum("73")> pis73 = 73
        <XmlEnum("74")> pis74 = 74
        <XmlEnum("75")> pis75 = 75
        <XmlEnum("98")> pis98 = 98
        <XmlEnum("99")> pis99 = 99
    End Enum

    Public Enum CSTCOFINS
        <XmlEnum("01")> cst01 = 1
        <XmlEnum("02")> cst02 = 2
        <XmlEnum("03")> cst03 = 3
        <XmlEnum("04")> cst04 = 4
        <XmlEnum("05")> cst05 = 5
        <XmlEnum("06")> cst06 = 6
        <XmlEnum("07")> cst07 = 7
        <XmlEnum("08")> cst08 = 8
        <XmlEnum("09")> cst09 = 9
        <XmlEnum("49")> cst49 = 49
        <XmlEnum("50")> cst50 = 50
        <XmlEnum("51")> cst51 = 51
        <XmlEnum("52")> cst52 = 52
        <XmlEnum("53")> cst53 = 53
        <XmlEnum("54")> cst54 = 54
        <XmlEnum("55")> cst55 = 55
        <XmlEnum("56")> cst56 = 56
        <XmlEnum("60")> cst60 = 60
        <XmlEnum("61")> cst61 = 61
        <XmlEnum("62")> cst62 = 62
        <XmlEnum("63")> cst63 = 63
        <XmlEnum("64")> cst64 = 64
        <XmlEnum("65")> cst65 = 65
        <XmlEnum("66")> cst66 = 66
        <XmlEnum("67")> cst67 = 67
        <XmlEnum("70")> cst70 = 70
        <XmlEnum("71")> cst71 = 71
        <XmlEnum("72")> cst72 = 72
        <XmlEnum("73")> cst73 = 73
        <XmlEnum("74")> cst74 = 74
        <XmlEnum("75")> cst75 = 75
        <XmlEnum("98")> cst98 = 98
        <XmlEnum("99")> cst99 = 99
        <XmlIgnore> cofins99 = 99
    End Enum

    Public Enum CSTIPI
        <XmlEnum("00")> ipi00 = 0
        <XmlEnum("01")> ipi01 = 1
        <XmlEnum("02")> ipi02 = 2
        <XmlEnum("03")> ipi03 = 3
        <XmlEnum("04")> ipi04 = 4
        <XmlEnum("05")> ipi05 = 5
        <XmlEnum("49")> ipi49 = 49
        <XmlEnum("50")> ipi50 = 50
        <XmlEnum("51")> ipi51 = 51
        <XmlEnum("52")> ipi52 = 52
        <XmlEnum("53")> ipi53 = 53
        <XmlEnum("54")> ipi54 = 54
        <XmlEnum("55")> ipi55 = 55
        <XmlEnum("99")> ipi99 = 99
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Transporte
    Public Enum ModalidadeFrete
        <XmlEnum("0")> mfContaEmitente = 0
        <XmlEnum("1")> mfContaDestinatario = 1
        <XmlEnum("2")> mfContaTerceiros = 2
        <XmlEnum("9")> mfSemFrete = 9
    End Enum

    ' The older name the code gives the same modality as a type.
    Public Enum modFrete
        mfContaEmitente = 0
        mfContaDestinatario = 1
        mfContaTerceiros = 2
        mfSemFrete = 9
    End Enum
End Namespace

Namespace NFe.Classes.Informacoes.Pagamento
    Public Enum FormaPagamento
        <XmlEnum("01")> fpDinheiro = 1
        <XmlEnum("02")> fpCheque = 2
        <XmlEnum("03")> fpCartaoCredito = 3
        <XmlEnum("04")> fpCartaoDebito = 4
        <XmlEnum("10")> fpValeAlimentacao = 10
        <XmlEnum("99")> fpOutro = 99
    End Enum
End Namespace

Namespace NFe.Classes.Servicos.Tipos
    Public Enum VersaoServico
        ve100 = 100
        ve200 = 200
        ve310 = 310
        Versao100 = 100
        Versao200 = 200
        Versao310 = 310
    End Enum

    Public Enum IndicadorSincronizacao
        <XmlEnum("0")> Assincrono = 0
        <XmlEnum("1")> Sincrono = 1
    End Enum
End Namespace

Namespace NFe.Impressao
    Public Enum NfceDetalheVendaNormal
        DuasLinhas
        Detalhado
    End Enum

    Public Enum NfceDetalheVendaContigencia
        DuasLinhas
        Detalhado
    End Enum

    Public Enum TipoUrlDanfeNfce
        UrlConsulta
    End Enum
End Namespace
