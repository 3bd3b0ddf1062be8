' Stands in for the federal company registry's lookup behind funcoes/consulta/index.php (the captcha page) and
' processa.php (the company of a CNPJ), which can't be had here: the companies are those of the data file empresas.xml
' beside the pages in www, none shipped; the captcha is a blank image and any text typed for it passes.
Partial Module GwServer
    ' The registry's answer when it holds no company for the number.
    Private Const CnpjNaoEncontrado = "Não existe no Cadastro de Pessoas Jurídicas o número de CNPJ informado. Verifique se o mesmo foi digitado corretamente."

    Private Function PaginaCaptcha() As String
        Return "<html><body><img src=""captcha.php"" width=""180"" height=""50"" alt=""""></body></html>"
    End Function

    Private Function ImagemCaptcha() As Byte()
        Using imagem As New Drawing.Bitmap(180, 50), desenho = Drawing.Graphics.FromImage(imagem), fluxo As New MemoryStream
            desenho.Clear(Drawing.Color.White)
            imagem.Save(fluxo, Drawing.Imaging.ImageFormat.Png)
            Return fluxo.ToArray
        End Using
    End Function

    ' The layout frm_consulta_cnpj reads, /geral/cliente: STATUS "OK" and the company's elements as the data file holds
    ' them (NUMERO_DE_INSCRICAO, NOME_EMPRESARIAL, LOGRADOURO, MUNICIPIO, ...), or STATUS with the registry's message.
    Private Function ProcessaCnpj(pastaPagina As String, cnpj As String) As XElement
        Dim arquivo = Local(pastaPagina & "empresas.xml")
        Dim empresa = If(CnpjValido(cnpj) AndAlso File.Exists(arquivo), XDocument.Load(arquivo).Descendants("cliente").FirstOrDefault(Function(c) Digitos(CStr(c.Element("NUMERO_DE_INSCRICAO"))) = cnpj), Nothing)
        If empresa Is Nothing Then Return New XElement("geral", New XElement("cliente", New XElement("STATUS", CnpjNaoEncontrado)))
        Return New XElement("geral", New XElement("cliente", New XElement("STATUS", "OK"), empresa.Elements().Where(Function(e) e.Name <> "STATUS")))
    End Function

    Private Function Digitos(texto As String) As String
        Return String.Concat(If(texto, "").Where(Function(c) Char.IsDigit(c)))
    End Function

    ' 14 digits whose last two are the check digits of the ones before (weights 2 to 9 from the right, modulo 11).
    Private Function CnpjValido(cnpj As String) As Boolean
        If cnpj Is Nothing OrElse Not cnpj Like New String("#"c, 14) Then Return False
        For Each n In {12, 13}
            Dim soma = 0
            For i = 0 To n - 1
                soma += CInt(Val(cnpj(i))) * ((n - 1 - i) Mod 8 + 2)
            Next
            If CInt(Val(cnpj(n))) <> If(soma Mod 11 < 2, 0, 11 - soma Mod 11) Then Return False
        Next
        Return True
    End Function
End Module
