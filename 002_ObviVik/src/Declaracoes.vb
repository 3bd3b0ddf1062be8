' Plain data holders for an electronic invoice: a tax group (ICMS10), product lines, delivery and
' pickup addresses, recipient, issuer, and identification data. Most values are kept as strings,
' and the enum-like types (modBC, CRT, tpNF and others) come from the imported NFe.Classes
' namespace. Constructors copy their arguments unchanged, with no parsing or validation.
' Destinatario and emit create their nested address objects on construction, so callers can fill
' address fields directly.
Imports NFe.Classes

''' <summary>
''' Amounts and rates are stored as text, so decimal separators and rounding depend on whoever fills
''' the object.
''' </summary>
Public Class ICMS10

#Region "Campos do 23 ao 42 campos do registro 0003"

    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property modBC As modBC
    Public Property vBC As String
    Public Property pICMS As String
    Public Property vICMS As String
    Public Property modBCST As modBCST
    Public Property pMVAST As String
    Public Property pRedBCST As String
    Public Property vBCST As String
    Public Property pICMSST As String
    Public Property vICMSST As String
    ''' <summary>
    ''' PosicaoProduto is the only Integer here; nothing in this class links it to a
    ''' ProdutosLancamento item.
    ''' </summary>
    Public Property PosicaoProduto As Integer

#End Region

    ''' <summary>
    ''' Twelve of the thirteen parameters are String or enum, so passing them in the wrong order
    ''' still compiles and silently stores values in the wrong properties.
    ''' </summary>
    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBC As modBC, _vBC As String, _pICMS As String, _vICMS As String, _modBCST As modBCST, _pMVAST As String, _pRedBCST As String, _vBCST As String, _pICMSST As String, _vICMSST As String, _PosicaoProduto As Integer)

#Region "Campos do 23 ao 42 campos do registro 0003"

        CST = _CST
        OrigemMercadoria = _OrigemMercadoria
        modBC = _modBC
        vBC = _vBC
        pICMS = _pICMS
        vICMS = _vICMS
        modBCST = _modBCST
        pMVAST = _pMVAST
        pRedBCST = _pRedBCST
        vBCST = _vBCST
        pICMSST = _pICMSST
        vICMSST = _vICMSST
        PosicaoProduto = _PosicaoProduto

#End Region

    End Sub

End Class

''' <summary>
''' With the parameterless constructor, every String property stays Nothing until it is set.
''' </summary>
Public Class ProdutosLancamento

    Public Property nItem As String
    Public Property cProd As String
    Public Property cEAN As String
    Public Property xProd As String
    Public Property NCM As String
    Public Property NVE As String
    Public Property EXTIPI As String
    Public Property CFOP As String
    Public Property uCom As String
    Public Property qCom As String
    Public Property vUnCom As String
    Public Property vProd As String
    Public Property cEANTrib As String
    Public Property uTrib As String
    Public Property qTrib As String
    Public Property vUnTrib As String
    Public Property vFrete As String
    Public Property vSeg As String
    Public Property vDesc As String
    Public Property vOutro As String
    Public Property indTot As String
    Public Property vTotTrib As String
    Public Property infAdProd As String
    Public Property IcmsTipo As IcmsTipo

    Public Sub New()

    End Sub


    ''' <summary>
    ''' Arguments are positional and almost all String, so their order must match the property order
    ''' exactly.
    ''' </summary>
    Public Sub New(_nItem As String, _cProd As String, _cEAN As String, _xProd As String,
                      _NCM As String, _NVE As String, _EXTIPI As String, _CFOP As String,
                      _uCom As String, _qCom As String, _vUnCom As String, _vProd As String,
                      _cEANTrib As String, _uTrib As String, _qTrib As String, _vUnTrib As String,
                      _vFrete As String, _vSeg As String, _vDesc As String, _vOutro As String,
                      _indTot As String, _vTotTrib As String, _infAdProd As String,
                      _IcmsTipo As IcmsTipo)
        nItem = _nItem
        cProd = _cProd
        cEAN = _cEAN
        xProd = _xProd
        NCM = _NCM
        NVE = _NVE
        EXTIPI = _EXTIPI
        CFOP = _CFOP
        uCom = _uCom
        qCom = _qCom
        vUnCom = _vUnCom
        vProd = _vProd
        cEANTrib = _cEANTrib
        uTrib = _uTrib
        qTrib = _qTrib
        vUnTrib = _vUnTrib
        vFrete = _vFrete
        vSeg = _vSeg
        vDesc = _vDesc
        vOutro = _vOutro
        indTot = _indTot
        vTotTrib = _vTotTrib
        infAdProd = _infAdProd
        ' Me. makes the assignment target the property rather than the type that has the same
        ' name.
        Me.IcmsTipo = _IcmsTipo
    End Sub

End Class
''' <summary>
''' Has the same field set as retirada, and neither has any default values.
''' </summary>
Public Class Entrega

    Public CnpjCpf As String
    Public xLgr As String
    Public nro As String
    Public xCpl As String
    Public xBairro As String
    Public cMun As String
    Public xMun As String
    Public UF As String

End Class

Public Class retirada

    Public CnpjCpf As String
    Public xLgr As String
    Public nro As String
    Public xCpl As String
    Public xBairro As String
    Public cMun As String
    Public xMun As String
    Public UF As String

End Class

''' <summary>
''' The constructor creates enderecoDestinatario, so code such as dest.enderecoDestinatario.UF =
''' "SP" works without a separate New.
''' </summary>
Public Class Destinatario

    Public CnpjCpf As String
    Public idEstrangeiro As String
    Public xNome As String
    Public enderecoDestinatario As enderDest

    Public Sub New()
        enderecoDestinatario = New enderDest
    End Sub

End Class

''' <summary>
''' The two country fields below start preset, while every other field starts as Nothing.
''' </summary>
Public Class enderDest

    Public xLgr As String
    Public nro As String
    Public xCpl As String
    Public xBairro As String
    Public cMun As String
    Public xMun As String
    Public UF As String
    Public CEP As String
    ''' <summary>
    ''' cPais and xPais default together; for a foreign address, change both so they stay
    ''' consistent.
    ''' </summary>
    Public cPais As String = "1058"
    Public xPais As String = "BRASIL"
    Public fone As String
    Public indIEDest As indIEDest
    Public IE As String
    Public ISUF As String
    Public IM As String
    Public email As String

End Class

Public Class emit

    Public CnpjCpf As String
    Public xNome As String
    Public xFant As String
    Public enderEmit As enderEmit

    ''' <summary>
    ''' Creates the nested address up front, so emit.enderEmit is never Nothing right after
    ''' construction.
    ''' </summary>
    Public Sub New()
        enderEmit = New enderEmit()
    End Sub
End Class

Public Class enderEmit

    Public xLgr As String
    Public nro As String
    Public xCpl As String
    Public xBairro As String
    Public cMun As String
    Public xMun As String
    Public UF As String
    Public CEP As String
    ''' <summary>
    ''' The same preset country pair as in enderDest.
    ''' </summary>
    Public cPais As String = "1058"
    Public xPais As String = "BRASIL"
    Public fone As String
    Public IE As String
    Public IEST As String
    Public IM As String
    Public CNAE As String
    Public CRT As CRT

End Class

''' <summary>
''' Overload resolution picks a Modelo by argument list: one string, five strings with an optional
''' sixth, or an enum with two strings. None of them stores anything on the instance.
''' </summary>
Public Class DocumentoReferenciado

    Public Sub Modelo(ByVal NumeroChaveNfeNFCe As String)

    End Sub

    ''' <summary>
    ''' If the last argument is omitted, Modelo takes the value "01".
    ''' </summary>
    Public Sub Modelo(ByVal cUF As String, ByVal AAMM As String, ByVal CNPJ As String, ByVal serie As String, ByVal nNF As String, Optional ByVal Modelo As String = "01")

    End Sub

    ''' <summary>
    ''' The parameter Modelo hides the method name inside the body, so Select Case reads the
    ''' argument.
    ''' </summary>
    Public Sub Modelo(Modelo As Modelo, nECF As String, nCOO As String)

        ' The enum is compared with the integer literals 0, 1 and 2, and none of those Case
        ' branches runs a statement.
        Select Case Modelo
            Case 0
            Case 1
            Case 2
        End Select
    End Sub
End Class
Public Class infNFe

    ''' <summary>
    ''' Unlike most fields, versao is an enum, so only values that VersaoDocumento defines can be
    ''' assigned.
    ''' </summary>
    Public versao As VersaoDocumento
    Public Id As String
    Public pk_nItem As String

End Class

''' <summary>
''' Dates such as dhEmi, dhSaiEnt and dhCont are held as plain strings, so their format is not
''' checked here.
''' </summary>
Public Class ide
    Public cUF As String
    Public cNF As String
    Public natOp As String
    Public indPag As indPag
    Public ModuloDocumento As ModuloDocumento
    Public serie As String
    Public nNF As String
    Public dhEmi As String
    Public dhSaiEnt As String
    Public tpNF As tpNF
    Public idDest As idDest
    Public cMunFG As String
    Public tpImp As tpImp
    Public tpEmis As tpEmis
    Public cDV As String
    Public tpAmb As tpAmb
    Public finNFe As finNFe
    Public indFinal As indFinal
    Public indPres As indPres
    Public procEmi As procEmi
    Public verProc As String
    Public dhCont As String
    Public xJust As String

End Class
