' Stand-in for the NF-e library: the service configuration, the XML helpers (document to and from the NF-e
' XML layout), the access key and the XML signature with the configured certificate.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Servicos.Tipos
Imports DocumentoNFe = NFe.Classes.NFe

Namespace NFe.Utils
    Public Class ConfiguracaoCertificado
        Public Property Serial As String
    End Class

    ' One configuration shared by the whole process (Instancia); a service object reads it on every call.
    Public Class ConfiguracaoServico
        Public Shared ReadOnly Property Instancia As New ConfiguracaoServico
        Public Property Certificado As New ConfiguracaoCertificado
        Public Property cUF As Estado
        Public Property tpAmb As TipoAmbiente = TipoAmbiente.taHomologacao
        Public Property tpEmis As TipoEmissao = TipoEmissao.teNormal
        Public Property ModeloDocumento As ModeloDocumento = ModeloDocumento.NFe
        Public Property TimeOut As Integer
        Public Property DiretorioSalvarXml As String
        Public Property DiretorioSchemas As String
        Public Property SalvarXmlServicos As Boolean
        Public Property VersaoNFeAutorizacao As VersaoServico = VersaoServico.ve310
        Public Property VersaoNFeRetAutorizacao As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeConsultaProtocolo As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeInutilizacao As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeStatusServico As VersaoServico = VersaoServico.ve310
        Public Property VersaoRecepcaoEvento As VersaoServico = VersaoServico.ve100
        Public Property VersaoNfeConsultaCadastro As VersaoServico = VersaoServico.ve200
        Public Property VersaoNfeConsultaDest As VersaoServico = VersaoServico.ve310
        Public Property VersaoNFeDistribuicaoDFe As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeDownloadNF As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeRecepcao As VersaoServico = VersaoServico.ve310
        Public Property VersaoNfeRetRecepcao As VersaoServico = VersaoServico.ve310
    End Class

    Public NotInheritable Class Auxiliar
        Public Shared Function VersaoServicoParaString(versao As VersaoServico) As String
            Return (CInt(versao) / 100).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    Public NotInheritable Class FuncoesXml
        Friend Const Ns As String = "http://www.portalfiscal.inf.br/nfe"
        Private Shared ReadOnly Serializadores As New Dictionary(Of Type, XmlSerializer)

        Private Shared Function Serializador(tipo As Type) As XmlSerializer
            SyncLock Serializadores
                If Not Serializadores.ContainsKey(tipo) Then Serializadores(tipo) = New XmlSerializer(tipo, Ns)
                Return Serializadores(tipo)
            End SyncLock
        End Function

        ' The object as NF-e XML: no declaration, no indentation (a signature stays valid when the text is read back).
        Friend Shared Function ClasseParaXmlString(objeto As Object) As String
            Dim prefixos As New XmlSerializerNamespaces
            prefixos.Add("", Ns)
            Dim texto As New StringWriter
            Using escritor = XmlWriter.Create(texto, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                Serializador(objeto.GetType()).Serialize(escritor, objeto, prefixos)
            End Using
            Return texto.ToString()
        End Function

        Public Shared Sub ClasseParaArquivoXml(objeto As Object, arquivo As String)
            File.WriteAllText(arquivo, "<?xml version=""1.0"" encoding=""utf-8""?>" & ClasseParaXmlString(objeto), New UTF8Encoding(False))
        End Sub

        ' Reads the first element named like the class (e.g. the NFe inside a lot or inside an nfeProc).
        Friend Shared Function XmlParaClasse(Of T)(documento As XmlDocument) As T
            Dim no = documento.GetElementsByTagName(GetType(T).Name, Ns)
            If no.Count = 0 Then Throw New InvalidOperationException("O XML não contém o elemento " & GetType(T).Name & ".")
            Using leitor As New XmlNodeReader(no(0))
                Return CType(Serializador(GetType(T)).Deserialize(leitor), T)
            End Using
        End Function

        Friend Shared Function CarregarDocumento(xml As String) As XmlDocument
            Dim documento As New XmlDocument With {.PreserveWhitespace = True}
            documento.LoadXml(xml)
            Return documento
        End Function
    End Class

    ' Access key: cUF, AAMM of issue, CNPJ/CPF, model, series, number, emission type, cNF and the check digit.
    Friend NotInheritable Class ChaveAcesso
        Friend Shared Function Montar(ide As Classes.Informacoes.Identificacao.ide, documento As String) As String
            Dim emissao = If(String.IsNullOrEmpty(ide.dhEmi), ide.dEmi, ide.dhEmi)
            If String.IsNullOrEmpty(emissao) Then emissao = Date.Today.ToString("yyyy-MM-dd")
            Dim base = CInt(ide.cUF).ToString("00") & emissao.Substring(2, 2) & emissao.Substring(5, 2) &
                (documento & "").PadLeft(14, "0"c) & CInt(ide.mod).ToString("00") & ide.serie.ToString("000") &
                ide.nNF.ToString("000000000") & CInt(ide.tpEmis).ToString("0") & Codigo(ide.cNF)
            Return base & Digito(base)
        End Function

        Friend Shared Function Codigo(cNF As String) As String
            Dim texto = (cNF & "").PadLeft(8, "0"c)
            Return texto.Substring(texto.Length - 8)
        End Function

        ' Modulo 11 with weights 2 to 9 from the right; a remainder of 0 or 1 gives 0.
        Friend Shared Function Digito(base As String) As Integer
            Dim soma = 0, peso = 2
            For i = base.Length - 1 To 0 Step -1
                soma += (AscW(base(i)) - 48) * peso
                peso = If(peso = 9, 2, peso + 1)
            Next
            Dim resto = soma Mod 11
            Return If(resto < 2, 0, 11 - resto)
        End Function

        Friend Shared Function Valida(chave As String) As Boolean
            Return chave IsNot Nothing AndAlso chave.Length = 44 AndAlso chave.All(AddressOf Char.IsDigit) AndAlso
                Digito(chave.Substring(0, 43)) = AscW(chave(43)) - 48
        End Function
    End Class

    ' Enveloped XML signature (RSA-SHA1, C14N) with the certificate whose serial the configuration names, found
    ' in the current user's personal store. Without such a certificate nothing is signed.
    Friend NotInheritable Class Assinatura
        Friend Const XmlDsig As String = "http://www.w3.org/2000/09/xmldsig#"

        Private Shared Function Certificado() As X509Certificate2
            Dim serial = ConfiguracaoServico.Instancia.Certificado.Serial
            If String.IsNullOrWhiteSpace(serial) Then Return Nothing
            Dim loja As New X509Store(StoreName.My, StoreLocation.CurrentUser)
            loja.Open(OpenFlags.ReadOnly)
            Try
                Dim achados = loja.Certificates.Find(X509FindType.FindBySerialNumber, serial.Replace(" ", ""), False)
                Return If(achados.Count > 0, achados(0), Nothing)
            Finally
                loja.Close()
            End Try
        End Function

        ' Signs the element carrying the attribute Id and puts the Signature after it; returns the Signature.
        Friend Shared Function Assinar(documento As XmlDocument, id As String) As XmlElement
            Dim certificadoAssinatura = Certificado()
            If certificadoAssinatura Is Nothing Then Return Nothing
            Dim assinado As New SignedXml(documento) With {.SigningKey = certificadoAssinatura.PrivateKey}
            assinado.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url
            Dim referencia As New Reference("#" & id) With {.DigestMethod = SignedXml.XmlDsigSHA1Url}
            referencia.AddTransform(New XmlDsigEnvelopedSignatureTransform())
            referencia.AddTransform(New XmlDsigC14NTransform())
            assinado.AddReference(referencia)
            assinado.KeyInfo = New KeyInfo()
            assinado.KeyInfo.AddClause(New KeyInfoX509Data(certificadoAssinatura))
            assinado.ComputeSignature()
            Dim elemento = CType(documento.SelectSingleNode("//*[@Id='" & id & "']"), XmlElement)
            Return CType(elemento.ParentNode.AppendChild(documento.ImportNode(assinado.GetXml(), True)), XmlElement)
        End Function

        ' True when the element holds no signature, or a signature that matches its content and certificate.
        Friend Shared Function Confere(elemento As XmlElement) As Boolean
            Dim assinaturas = elemento.GetElementsByTagName("Signature", XmlDsig)
            If assinaturas.Count = 0 Then Return True
            Try
                Dim verificado As New SignedXml(elemento)
                verificado.LoadXml(CType(assinaturas(0), XmlElement))
                Return verificado.CheckSignature()
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace

Namespace NFe.Utils.NFe
    Public NotInheritable Class ExtNFe
        ' Sets the access key (infNFe Id, ide.cNF with 8 digits, ide.cDV) and signs infNFe when the certificate is present.
        Public Shared Function Assina(nfe As DocumentoNFe) As DocumentoNFe
            Dim ide = nfe.infNFe.ide
            ide.cNF = ChaveAcesso.Codigo(ide.cNF)
            Dim chave = ChaveAcesso.Montar(ide, If(nfe.infNFe.emit.CNPJ, nfe.infNFe.emit.CPF))
            ide.cDV = AscW(chave(43)) - 48
            nfe.infNFe.Id = "NFe" & chave
            nfe.Signature = Nothing
            nfe.Signature = Assinatura.Assinar(FuncoesXml.CarregarDocumento(FuncoesXml.ClasseParaXmlString(nfe)), nfe.infNFe.Id)
            Return nfe
        End Function

        Public Shared Function CarregarDeArquivoXml(nfe As DocumentoNFe, arquivo As String) As DocumentoNFe
            Return FuncoesXml.XmlParaClasse(Of DocumentoNFe)(FuncoesXml.CarregarDocumento(File.ReadAllText(arquivo)))
        End Function
    End Class

    Public NotInheritable Class ExtNfeProc
        Public Shared Function CarregarDeArquivoXml(proc As nfeProc, arquivo As String) As nfeProc
            Return FuncoesXml.XmlParaClasse(Of nfeProc)(FuncoesXml.CarregarDocumento(File.ReadAllText(arquivo)))
        End Function
    End Class
End Namespace
