' Stand-in for the NF-e library: the NF-e / NFC-e document classes as the calling code fills them, laid out
' in the order of the NF-e XML layout (elements follow the declaration order; optional values are left out
' while unset).
Imports System.Xml
Imports System.Xml.Serialization
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Identificacao
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Classes.Informacoes.Destinatario
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Federal
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes.Informacoes.Transporte
Imports NFe.Classes.Informacoes.Cobranca
Imports NFe.Classes.Informacoes.Pagamento
Imports NFe.Classes.Informacoes.Observacoes
Imports NFe.Classes.Protocolo
Imports NFe.Classes.Servicos.Tipos

Namespace NFe.Classes
    Public Class NFe
        Public Property infNFe As infNFe
        <XmlAnyElement("Signature", Namespace:="http://www.w3.org/2000/09/xmldsig#")>
        Public Property Signature As XmlElement
    End Class

    Public Class nfeProc
        <XmlAttribute> Public Property versao As String
        Public Property NFe As NFe
        Public Property protNFe As protNFe
    End Class
End Namespace

Namespace NFe.Classes.Protocolo
    Public Class protNFe
        <XmlAttribute> Public Property versao As String
        Public Property infProt As infProt
    End Class

    Public Class infProt
        <XmlAttribute> Public Property Id As String
        Public Property tpAmb As TipoAmbiente
        Public Property verAplic As String
        Public Property chNFe As String
        Public Property dhRecbto As DateTime
        Public Property nProt As String
        Public Property digVal As String
        Public Property cStat As Integer
        Public Property xMotivo As String
    End Class
End Namespace

Namespace NFe.Classes.Informacoes
    ' The address fields the issuer (enderEmit) and the recipient (enderDest) share.
    Public MustInherit Class Endereco
        Public Property xLgr As String
        Public Property nro As String
        Public Property xCpl As String
        Public Property xBairro As String
        Public Property cMun As Long
        Public Property xMun As String
        Public Property UF As String
        Public Property CEP As String
        Public Property cPais As Integer
        Public Property xPais As String
        Public Property fone As String
    End Class

    Public Class infNFe
        <XmlAttribute> Public Property versao As String
        <XmlAttribute> Public Property Id As String
        Public Property ide As ide
        Public Property emit As emit
        Public Property dest As dest
        <XmlElement("det")> Public Property det As New List(Of Detalhe.det)
        Public Property total As Total.total
        Public Property transp As transp
        Public Property cobr As cobr
        <XmlElement("pag")> Public Property pag As List(Of pag)
        Public Property infAdic As infAdic
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Identificacao
    Public Class ide
        Public Property cUF As Estado
        Public Property cNF As String
        Public Property natOp As String
        Public Property indPag As IndicadorPagamento
        Public Property [mod] As ModeloDocumento
        Public Property serie As Integer
        Public Property nNF As Long
        Public Property dEmi As String
        Public Property dhEmi As String
        Public Property dSaiEnt As String
        Public Property dhSaiEnt As String
        Public Property tpNF As TipoNFe
        Public Property idDest As DestinoOperacao
        Public Property cMunFG As Long
        <XmlElement("NFref")> Public Property NFref As List(Of NFref)
        Public Property tpImp As TipoImpressao
        Public Property tpEmis As TipoEmissao
        Public Property cDV As Integer
        Public Property tpAmb As TipoAmbiente
        Public Property finNFe As FinalidadeNFe
        Public Property indFinal As ConsumidorFinal
        Public Property indPres As PresencaComprador
        Public Property procEmi As ProcessoEmissao
        Public Property verProc As String
        Public Property dhCont As String
        Public Property xJust As String
        Public Function ShouldSerializeidDest() As Boolean
            Return idDest <> 0
        End Function
    End Class

    Public Class NFref
        Public Property refNFe As String
        Public Property refECF As refECF
    End Class

    Public Class refECF
        Public Property [mod] As String
        Public Property nECF As Integer
        Public Property nCOO As Integer
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Emitente
    Public Class emit
        Public Property CNPJ As String
        Public Property CPF As String
        Public Property xNome As String
        Public Property xFant As String
        Public Property enderEmit As enderEmit
        Public Property IE As String
        Public Property CRT As CRT
    End Class

    Public Class enderEmit
        Inherits Endereco
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Destinatario
    Public Class dest
        Private ReadOnly _versao As VersaoServico

        Public Sub New()
        End Sub

        ' The layout version decides which groups the recipient carries: indIEDest exists from 3.10 on.
        Public Sub New(versao As VersaoServico)
            _versao = versao
        End Sub

        Public Property CNPJ As String
        Public Property CPF As String
        Public Property xNome As String
        Public Property enderDest As enderDest
        Public Property indIEDest As indIEDest
        Public Property IE As String
        Public Property email As String
        Public Function ShouldSerializeindIEDest() As Boolean
            Return indIEDest <> 0 AndAlso _versao <> VersaoServico.ve200 AndAlso _versao <> VersaoServico.ve100
        End Function
    End Class

    Public Class enderDest
        Inherits Endereco
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe
    Public Class det
        <XmlAttribute> Public Property nItem As Integer
        Public Property prod As prod
        Public Property imposto As imposto
        Public Property infAdProd As String
    End Class

    Public Class prod
        Public Property cProd As String
        Public Property cEAN As String
        Public Property xProd As String
        Public Property NCM As String
        Public Property NVE As String
        Public Property CEST As String
        Public Property CFOP As Integer
        Public Property uCom As String
        Public Property qCom As Decimal
        Public Property vUnCom As Decimal
        Public Property vProd As Decimal
        Public Property cEANTrib As String
        Public Property uTrib As String
        Public Property qTrib As Decimal
        Public Property vUnTrib As Decimal
        Public Property vFrete As Decimal
        Public Property vSeg As Decimal
        Public Property vDesc As Decimal
        Public Property vOutro As Decimal
        Public Property indTot As IndicadorTotal
        Public Property nItemPed As String
        Public Function ShouldSerializevFrete() As Boolean
            Return vFrete <> 0
        End Function
        Public Function ShouldSerializevSeg() As Boolean
            Return vSeg <> 0
        End Function
        Public Function ShouldSerializevDesc() As Boolean
            Return vDesc <> 0
        End Function
        Public Function ShouldSerializevOutro() As Boolean
            Return vOutro <> 0
        End Function
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao
    Public Class imposto
        Public Property vTotTrib As Decimal
        Public Property ICMS As ICMS
        Public Property IPI As IPI
        Public Property PIS As PIS
        Public Property COFINS As COFINS
        Public Property ICMSUFDest As ICMSUFDest
        Public Function ShouldSerializevTotTrib() As Boolean
            Return vTotTrib <> 0
        End Function
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Total
    Public Class total
        Public Property ICMSTot As ICMSTot
    End Class

    Public Class ICMSTot
        Public Property vBC As Decimal
        Public Property vICMS As Decimal
        Public Property vICMSDeson As Decimal
        Public Property vFCPUFDest As Decimal
        Public Property vICMSUFDest As Decimal
        Public Property vICMSUFRemet As Decimal
        Public Property vBCST As Decimal
        Public Property vST As Decimal
        Public Property vProd As Decimal
        Public Property vFrete As Decimal
        Public Property vSeg As Decimal
        Public Property vDesc As Decimal
        Public Property vII As Decimal
        Public Property vIPI As Decimal
        Public Property vPIS As Decimal
        Public Property vCOFINS As Decimal
        Public Property vOutro As Decimal
        Public Property vNF As Decimal
        Public Property vTotTrib As Decimal
        Public Function ShouldSerializevFCPUFDest() As Boolean
            Return vFCPUFDest <> 0
        End Function
        Public Function ShouldSerializevICMSUFDest() As Boolean
            Return vICMSUFDest <> 0
        End Function
        Public Function ShouldSerializevICMSUFRemet() As Boolean
            Return vICMSUFRemet <> 0
        End Function
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Transporte
    Public Class transp
        Public Property modFrete As ModalidadeFrete
        Public Property transporta As transporta
        <XmlElement("vol")> Public Property vol As List(Of vol)
    End Class

    Public Class transporta
        Public Property CNPJ As String
        Public Property CPF As String
        Public Property xNome As String
        Public Property IE As String
        Public Property xEnder As String
        Public Property xMun As String
        Public Property UF As String
    End Class

    Public Class vol
        Public Property qVol As Integer
        Public Property esp As String
        Public Property marca As String
        Public Property nVol As String
        Public Property pesoL As Decimal
        Public Property pesoB As Decimal
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Cobranca
    Public Class cobr
        Public Property fat As fat
        <XmlElement("dup")> Public Property dup As List(Of dup)
    End Class

    Public Class fat
        Public Property nFat As String
        Public Property vOrig As Decimal
        Public Property vDesc As Decimal
        Public Property vLiq As Decimal
        Public Function ShouldSerializevOrig() As Boolean
            Return vOrig <> 0
        End Function
        Public Function ShouldSerializevDesc() As Boolean
            Return vDesc <> 0
        End Function
        Public Function ShouldSerializevLiq() As Boolean
            Return vLiq <> 0
        End Function
    End Class

    Public Class dup
        Public Property nDup As String
        Public Property dVenc As String
        Public Property vDup As Decimal
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Pagamento
    Public Class pag
        Public Property tPag As FormaPagamento
        Public Property vPag As Decimal
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Observacoes
    Public Class infAdic
        Public Property infAdFisco As String
        Public Property infCpl As String
    End Class
End Namespace
