''' <summary>
''' The NF-e layout codes the classes of Declaracoes.vb and TIPagamento.vb are typed with.
''' </summary>
Public Enum IcmsTipo
    ICMS00
    ICMS10
    ICMS20
    ICMS30
    ICMS40
    ICMS51
    ICMS60
    ICMS70
    ICMS90
End Enum

Public Enum modBC
    MargemValorAgregado = 0
    Pauta = 1
    PrecoTabeladoMaximo = 2
    ValorOperacao = 3
End Enum

Public Enum modBCST
    PrecoTabelado = 0
    ListaNegativa = 1
    ListaPositiva = 2
    ListaNeutra = 3
    MargemValorAgregado = 4
    Pauta = 5
End Enum

Public Enum motDesICMS
    UsoAgropecuaria = 3
    Outros = 9
    OrgaoFomento = 12
End Enum

Public Enum motDesICMS2
    UtilitarioseMotocicletas = 6
    SUFRAMA = 7
    Outros = 9
End Enum

Public Enum indIEDest
    ContribuinteICMS = 1
    ContribuinteIsento = 2
    NaoContribuinte = 9
End Enum

Public Enum CRT
    SimplesNacional = 1
    SimplesNacionalExcessoSublimite = 2
    RegimeNormal = 3
End Enum

''' <summary>
''' Model of a referenced fiscal-printer coupon: 2B, 2C or 2D.
''' </summary>
Public Enum Modelo
    ECF2B = 0
    ECF2C = 1
    ECF2D = 2
End Enum

Public Enum VersaoDocumento
    Versao200
    Versao310
End Enum

Public Enum indPag
    AVista = 0
    APrazo = 1
    Outros = 2
End Enum

Public Enum ModuloDocumento
    NFe = 55
    NFCe = 65
End Enum

Public Enum idDest
    Interna = 1
    Interestadual = 2
    Exterior = 3
End Enum

Public Enum finNFe
    Normal = 1
    Complementar = 2
    Ajuste = 3
    Devolucao = 4
End Enum

Public Enum indFinal
    Normal = 0
    ConsumidorFinal = 1
End Enum

Public Enum indPres
    NaoSeAplica = 0
    Presencial = 1
    Internet = 2
    Teleatendimento = 3
    EntregaDomicilio = 4
    Outros = 9
End Enum
