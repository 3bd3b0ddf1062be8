' Stand-in for the NF-e library: the tax groups of an item (ICMS by CST or CSOSN, interstate ICMS, PIS, COFINS,
' IPI). Each tax holds one group, written under the group's own element name.
Imports System.Xml.Serialization
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
    Public MustInherit Class ICMSBasico
        Public Property orig As OrigemMercadoria
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
    Public Class ICMS
        <XmlElement("ICMS00", GetType(ICMS00)), XmlElement("ICMS10", GetType(ICMS10)), XmlElement("ICMS20", GetType(ICMS20)),
         XmlElement("ICMS30", GetType(ICMS30)), XmlElement("ICMS40", GetType(ICMS40)), XmlElement("ICMS51", GetType(ICMS51)),
         XmlElement("ICMS60", GetType(ICMS60)), XmlElement("ICMS70", GetType(ICMS70)), XmlElement("ICMS90", GetType(ICMS90)),
         XmlElement("ICMSSN101", GetType(ICMSSN101)), XmlElement("ICMSSN102", GetType(ICMSSN102)), XmlElement("ICMSSN201", GetType(ICMSSN201)),
         XmlElement("ICMSSN202", GetType(ICMSSN202)), XmlElement("ICMSSN500", GetType(ICMSSN500)), XmlElement("ICMSSN900", GetType(ICMSSN900))>
        Public Property TipoICMS As ICMSBasico
    End Class

    Public Class ICMS00
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBC As DeterminacaoBaseIcms
        Public Property vBC As Decimal
        Public Property pICMS As Decimal
        Public Property vICMS As Decimal
    End Class

    Public Class ICMS10
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBC As DeterminacaoBaseIcms
        Public Property vBC As Decimal
        Public Property pICMS As Decimal
        Public Property vICMS As Decimal
        Public Property modBCST As DeterminacaoBaseIcmsSt
        Public Property pMVAST As Decimal
        Public Property pRedBCST As Decimal
        Public Property vBCST As Decimal
        Public Property pICMSST As Decimal
        Public Property vICMSST As Decimal
    End Class

    Public Class ICMS20
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBC As DeterminacaoBaseIcms
        Public Property pRedBC As Decimal
        Public Property vBC As Decimal
        Public Property pICMS As Decimal
        Public Property vICMS As Decimal
        Public Property vICMSDeson As Decimal
        Public Property motDesICMS As MotivoDesoneracaoIcms
        Public Function ShouldSerializevICMSDeson() As Boolean
            Return motDesICMS <> 0
        End Function
        Public Function ShouldSerializemotDesICMS() As Boolean
            Return motDesICMS <> 0
        End Function
    End Class

    Public Class ICMS30
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBCST As DeterminacaoBaseIcmsSt
        Public Property pMVAST As Decimal
        Public Property pRedBCST As Decimal
        Public Property vBCST As Decimal
        Public Property pICMSST As Decimal
        Public Property vICMSST As Decimal
        Public Property vICMSDeson As Decimal
        Public Property motDesICMS As MotivoDesoneracaoIcms
        Public Function ShouldSerializevICMSDeson() As Boolean
            Return motDesICMS <> 0
        End Function
        Public Function ShouldSerializemotDesICMS() As Boolean
            Return motDesICMS <> 0
        End Function
    End Class

    Public Class ICMS40
        Inherits ICMSBasico
        Public Property CST As Csticms
    End Class

    Public Class ICMS51
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBC As DeterminacaoBaseIcms
        Public Property pRedBC As Decimal
        Public Property vBC As Decimal
        Public Property pICMS As Decimal
        Public Property vICMSOp As Decimal
        Public Property pDif As Decimal
        Public Property vICMSDif As Decimal
        Public Property vICMS As Decimal
    End Class

    Public Class ICMS60
        Inherits ICMSBasico
        Public Property CST As Csticms
    End Class

    Public Class ICMS70
        Inherits ICMSBasico
        Public Property CST As Csticms
        Public Property modBC As DeterminacaoBaseIcms
        Public Property pRedBC As Decimal
        Public Property vBC As Decimal
        Public Property pICMS As Decimal
        Public Property vICMS As Decimal
        Public Property modBCST As DeterminacaoBaseIcmsSt
        Public Property pMVAST As Decimal
        Public Property pRedBCST As Decimal
        Public Property vBCST As Decimal
        Public Property pICMSST As Decimal
        Public Property vICMSST As Decimal
        Public Property vICMSDeson As Decimal
        Public Property motDesICMS As MotivoDesoneracaoIcms
        Public Function ShouldSerializevICMSDeson() As Boolean
            Return motDesICMS <> 0
        End Function
        Public Function ShouldSerializemotDesICMS() As Boolean
            Return motDesICMS <> 0
        End Function
    End Class

    Public Class ICMS90
        Inherits ICMSBasico
        Public Property CST As Csticms
    End Class

    Public Class ICMSSN101
        Inherits ICMSBasico
        Public Property CSOSN As Csosnicms
        Public Property pCredSN As Decimal
        Public Property vCredICMSSN As Decimal
    End Class

    Public Class ICMSSN102
        Inherits ICMSBasico
        Public Property CSOSN As Csosnicms
    End Class

    ' Group 202 (and 203) carries the substitution fields; group 201 adds the credit fields after them.
    Public Class ICMSSN202
        Inherits ICMSBasico
        Public Property CSOSN As Csosnicms
        Public Property modBCST As DeterminacaoBaseIcmsSt
        Public Property pMVAST As Decimal
        Public Property pRedBCST As Decimal
        Public Property vBCST As Decimal
        Public Property pICMSST As Decimal
        Public Property vICMSST As Decimal
    End Class

    Public Class ICMSSN201
        Inherits ICMSSN202
        Public Property pCredSN As Decimal
        Public Property vCredICMSSN As Decimal
    End Class

    Public Class ICMSSN500
        Inherits ICMSBasico
        Public Property CSOSN As Csosnicms
    End Class

    Public Class ICMSSN900
        Inherits ICMSBasico
        Public Property CSOSN As Csosnicms
    End Class

    Public Class ICMSUFDest
        Public Property vBCUFDest As Decimal
        Public Property pFCPUFDest As Decimal
        Public Property pICMSUFDest As Decimal
        Public Property pICMSInter As Decimal
        Public Property pICMSInterPart As Decimal
        Public Property vFCPUFDest As Decimal
        Public Property vICMSUFDest As Decimal
        Public Property vICMSUFRemet As Decimal
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos
    Public MustInherit Class PISBasico
        Public Property CST As CSTPIS
    End Class

    Public MustInherit Class COFINSBasico
        Public Property CST As CSTCOFINS
    End Class

    Public MustInherit Class IPIBasico
        Public Property CST As CSTIPI
    End Class
End Namespace

Namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Federal
    Public Class PIS
        <XmlElement("PISAliq", GetType(PISAliq)), XmlElement("PISQtde", GetType(PISQtde)),
         XmlElement("PISNT", GetType(PISNT)), XmlElement("PISOutr", GetType(PISOutr))>
        Public Property TipoPIS As PISBasico
    End Class

    Public Class PISAliq
        Inherits PISBasico
        Public Property vBC As Decimal
        Public Property pPIS As Decimal
        Public Property vPIS As Decimal
    End Class

    Public Class PISQtde
        Inherits PISBasico
        Public Property qBCProd As Decimal
        Public Property vAliqProd As Decimal
        Public Property vPIS As Decimal
    End Class

    Public Class PISNT
        Inherits PISBasico
    End Class

    Public Class PISOutr
        Inherits PISAliq
    End Class

    Public Class COFINS
        <XmlElement("COFINSAliq", GetType(COFINSAliq)), XmlElement("COFINSQtde", GetType(COFINSQtde)),
         XmlElement("COFINSNT", GetType(COFINSNT)), XmlElement("COFINSOutr", GetType(COFINSOutr))>
        Public Property TipoCOFINS As COFINSBasico
    End Class

    Public Class COFINSAliq
        Inherits COFINSBasico
        Public Property vBC As Decimal
        Public Property pCOFINS As Decimal
        Public Property vCOFINS As Decimal
    End Class

    Public Class COFINSQtde
        Inherits COFINSBasico
        Public Property qBCProd As Decimal
        Public Property vAliqProd As Decimal
        Public Property vCOFINS As Decimal
    End Class

    Public Class COFINSNT
        Inherits COFINSBasico
    End Class

    Public Class COFINSOutr
        Inherits COFINSAliq
    End Class

    Public Class IPI
        Public Property clEnq As String
        Public Property CNPJProd As String
        Public Property cSelo As String
        Public Property qSelo As String
        Public Property cEnq As String
        <XmlElement("IPITrib", GetType(IPITrib)), XmlElement("IPINT", GetType(IPINT))>
        Public Property TipoIPI As IPIBasico
    End Class

    Public Class IPITrib
        Inherits IPIBasico
        Public Property vBC As Decimal
        Public Property pIPI As Decimal
        Public Property vIPI As Decimal
    End Class

    Public Class IPINT
        Inherits IPIBasico
    End Class
End Namespace
