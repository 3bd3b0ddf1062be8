' Stand-in for the NF-e library: the replies of the tax authority's web services (lot receipt, lot result,
' protocol query, number voiding, service status, events) and the result objects the services return.
Imports System.Xml.Serialization
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Protocolo
Imports NFe.Classes.Servicos.Autorizacao
Imports NFe.Classes.Servicos.Consulta
Imports NFe.Classes.Servicos.Evento
Imports NFe.Classes.Servicos.Inutilizacao
Imports NFe.Classes.Servicos.Status

Namespace NFe.Classes.Servicos
    ' The fields every reply of the authority starts with.
    Public MustInherit Class RetornoSefaz
        <XmlAttribute> Public Property versao As String
        Public Property tpAmb As TipoAmbiente
        Public Property verAplic As String
        Public Property cStat As Integer
        Public Property xMotivo As String
    End Class
End Namespace

Namespace NFe.Classes.Servicos.Autorizacao
    Public Class retEnviNFe
        Inherits RetornoSefaz
        Public Property cUF As Estado
        Public Property dhRecbto As DateTime
        Public Property infRec As infRec
    End Class

    Public Class infRec
        Public Property nRec As String
        Public Property tMed As Integer
    End Class

    Public Class retConsReciNFe
        Inherits RetornoSefaz
        Public Property nRec As String
        Public Property cUF As Estado
        Public Property dhRecbto As DateTime
        <XmlElement("protNFe")> Public Property protNFe As New List(Of protNFe)
    End Class
End Namespace

Namespace NFe.Classes.Servicos.Consulta
    Public Class retConsSitNFe
        Inherits RetornoSefaz
        Public Property cUF As Estado
        Public Property dhRecbto As DateTime
        Public Property chNFe As String
        Public Property protNFe As protNFe
    End Class
End Namespace

Namespace NFe.Classes.Servicos.Status
    Public Class retConsStatServ
        Inherits RetornoSefaz
        Public Property cUF As Estado
        Public Property dhRecbto As DateTime
        Public Property tMed As Integer
    End Class
End Namespace

Namespace NFe.Classes.Servicos.Inutilizacao
    Public Class retInutNFe
        <XmlAttribute> Public Property versao As String
        Public Property infInut As infInut
    End Class

    Public Class infInut
        Inherits RetornoSefaz
        <XmlAttribute> Public Property Id As String
        Public Property cUF As Estado
        Public Property ano As Integer
        Public Property CNPJ As String
        Public Property [mod] As ModeloDocumento
        Public Property serie As Integer
        Public Property nNFIni As Integer
        Public Property nNFFin As Integer
        Public Property dhRecbto As DateTime
        Public Property nProt As String
    End Class
End Namespace

Namespace NFe.Classes.Servicos.Evento
    Public Class retEnvEvento
        Inherits RetornoSefaz
        Public Property idLote As Integer
        Public Property cOrgao As Estado
        <XmlElement("retEvento")> Public Property retEvento As New List(Of retEvento)
    End Class

    Public Class retEvento
        <XmlAttribute> Public Property versao As String
        Public Property infEvento As infEventoRet
    End Class

    Public Class infEventoRet
        Inherits RetornoSefaz
        <XmlAttribute> Public Property Id As String
        Public Property cOrgao As Estado
        Public Property chNFe As String
        Public Property tpEvento As String
        Public Property xEvento As String
        Public Property nSeqEvento As Integer
        Public Property dhRegEvento As DateTime
        Public Property nProt As String
    End Class
End Namespace

Namespace NFe.Servicos.Retorno
    Public MustInherit Class RetornoBasico(Of T)
        Public Property Retorno As T
    End Class

    Public Class RetornoNFeAutorizacao
        Inherits RetornoBasico(Of retEnviNFe)
    End Class

    Public Class RetornoNFeRetAutorizacao
        Inherits RetornoBasico(Of retConsReciNFe)
    End Class

    Public Class RetornoNfeConsultaProtocolo
        Inherits RetornoBasico(Of retConsSitNFe)
    End Class

    Public Class RetornoNfeInutilizacao
        Inherits RetornoBasico(Of retInutNFe)
    End Class

    Public Class RetornoNfeStatusServico
        Inherits RetornoBasico(Of retConsStatServ)
    End Class

    Public Class RetornoRecepcaoEvento
        Inherits RetornoBasico(Of retEnvEvento)
    End Class
End Namespace
