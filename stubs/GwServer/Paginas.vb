' Stands in for the other pages the three programs call: criptografia.php, Bilheteiro/validacao.php,
' GwMapDeliveryPhp/clientes.php, localizacaomaps.php, GwEmailMarketing/index.php and NFePHP/imprimirDanfe.php.
Partial Module GwServer
    Private ReadOnly Invariante As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    ' The maker's encryption cannot be known from the code: a plain stand-in (text <-> hex of its UTF-8 bytes, fit for a
    ' query string), answered in the layout the callers read, /geral/funcoes/resp. Licence data is refused.
    Private Function Criptografia(opcao As String, dados As String) As XElement
        Dim texto = If(opcao = "1", String.Concat(Encoding.UTF8.GetBytes(dados).Select(Function(b) b.ToString("X2"))), Decifra(dados))
        If DadoLicenca(If(opcao = "1", dados, texto)) Then Throw New UnauthorizedAccessException("Dados de licenca recusados")
        Return New XElement("geral", New XElement("funcoes", New XElement("resp", texto)))
    End Function

    Private Function Decifra(dados As String) As String
        Return Encoding.UTF8.GetString(Enumerable.Range(0, dados.Length \ 2).Select(Function(i) Convert.ToByte(dados.Substring(i * 2, 2), 16)).ToArray)
    End Function

    ' The licence file's section name (gwLincecaNet.gws) and the emulator's "date|pc|store" file (temp.txt).
    Private Function DadoLicenca(texto As String) As Boolean
        Dim partes = texto.Split("|"c)
        Return String.Equals(texto, "Licenca", StringComparison.OrdinalIgnoreCase) OrElse (partes.Length > 1 AndAlso (IsDate(partes(0)) OrElse Date.TryParse(partes(0), New Globalization.CultureInfo("pt-BR"), Globalization.DateTimeStyles.None, Nothing)))
    End Function

    ' The link printed on each ticket: the ticket as MeltaNo recorded it in gw_bilheteiro_gerado, let in once (validado);
    ' a code that is not hex is no ticket's.
    Private Function Validacao(ingresso As String, loja As String) As String
        Dim t As New DataTable
        Try
            t = Consulta("select id, validado, datahora_validado, descricao_show, data_show, horashow_extenso, descricao_produto from gw_bilheteiro_gerado where excluido=0 and idloja=@p0 and numero_ingresso=@p1", Decifra(loja), Decifra(ingresso))
        Catch ex As FormatException
        End Try
        If t.Rows.Count = 0 Then Return "<html><body><h1>INGRESSO NAO ENCONTRADO</h1></body></html>"
        Dim dados = WebUtility.HtmlEncode(String.Join(" - ", t.Rows(0).ItemArray.Skip(3).Select(Function(v) CStr(If(IsDBNull(v), "", If(TypeOf v Is Date, CDate(v).ToString("dd/MM/yyyy", Invariante), v.ToString))))))
        If t.Rows(0)("validado").ToString = "1" Then Return "<html><body><h1>INGRESSO JA VALIDADO</h1><p>" & dados & "</p><p>" & CDate(t.Rows(0)("datahora_validado")).ToString("dd/MM/yyyy HH:mm:ss", Invariante) & "</p></body></html>"
        Consulta("update gw_bilheteiro_gerado set validado=1, datahora_validado=now() where id=@p0", t.Rows(0)("id").ToString)
        Return "<html><body><h1>INGRESSO VALIDO</h1><p>" & dados & "</p></body></html>"
    End Function

    Private Function Clientes(ctx As Pedido) As String
        If Q(ctx, "acao") = "CONSULTA CEP" Then Return JsonConvert.SerializeObject({ConsultaCep(Q(ctx, "cep").Replace("-", ""))})
        ' OBTER LATITUDE LONGITUDE and VERIFICA ATENDIMENTO CLIENTE: the customer's place as gw_clientes holds it, else
        ' the geocoding stand-in; the distance is the straight line to the store's address.
        Dim endereco = Q(ctx, "endereco"), numero = Q(ctx, "numero"), bairro = Q(ctx, "bairro"), cidade = Q(ctx, "cidade"), empresa = Q(ctx, "enderecoEmpresa")
        If endereco.Trim = "" OrElse empresa.Trim = "" Then Return JsonConvert.SerializeObject(New Dictionary(Of String, String) From {{"retorno", "erro"}, {"msgerror", "ENDERECO NAO INFORMADO"}})
        Dim cliente = Geocodifica(endereco & " " & numero & "," & bairro & "," & cidade)
        Dim t = Consulta("select lat, lng from gw_clientes where excluido=0 and idloja=@p0 and endereco=@p1 and numero=@p2 and bairro=@p3 and cidade=@p4 and lat<>'' and lng<>'' limit 1", Q(ctx, "idloja"), endereco, numero, bairro, cidade)
        If t.Rows.Count > 0 Then cliente = {Val(t.Rows(0)("lat")), Val(t.Rows(0)("lng"))}
        Dim loja = Geocodifica(empresa)
        Dim a = Math.Sin((cliente(0) - loja(0)) * Math.PI / 360) ^ 2 + Math.Cos(cliente(0) * Math.PI / 180) * Math.Cos(loja(0) * Math.PI / 180) * Math.Sin((cliente(1) - loja(1)) * Math.PI / 360) ^ 2
        Dim km = 12742 * Math.Asin(Math.Sqrt(a))
        Return JsonConvert.SerializeObject(New Dictionary(Of String, String) From {
            {"retorno", "sucesso"}, {"latitude", cliente(0).ToString("0.000000", Invariante)}, {"longitude", cliente(1).ToString("0.000000", Invariante)},
            {"distancia", CInt(km * 1000).ToString}, {"distanciaTexo", km.ToString("0.0", Invariante) & " km"}, {"media", CInt(km * 2) + 1 & " min"}})
    End Function

    ' cep_log_index names the state's table by the CEP's first five digits; that table holds the "00000-000" CEP.
    Private Function ConsultaCep(cep As String) As Dictionary(Of String, String)
        Dim indice = If(cep.Length = 8, Consulta("select uf from cep_log_index where cep5=@p0", cep.Substring(0, 5)), New DataTable)
        If indice.Rows.Count > 0 AndAlso CStr(indice.Rows(0)("uf")) Like "[A-Za-z][A-Za-z]" Then
            Dim uf = CStr(indice.Rows(0)("uf"))
            Dim t = Consulta("select * from `" & uf & "` where cep=@p0", cep.Substring(0, 5) & "-" & cep.Substring(5))
            If t.Rows.Count > 0 Then
                Dim r = t.Rows(0)
                Return New Dictionary(Of String, String) From {{"retorno", "success"}, {"cep", r("cep") & ""}, {"logradouro", Trim(r("tp_logradouro") & " " & r("logradouro"))},
                    {"bairro", r("bairro") & ""}, {"cidade", r("cidade") & ""}, {"estado", uf.ToUpperInvariant}}
            End If
        End If
        Return New Dictionary(Of String, String) From {{"retorno", "error"}, {"msgerror", "CEP NAO ENCONTRADO"}}
    End Function

    ' Geocoding needs a map service: a plain stand-in that puts each address at its own fixed point near a base point.
    Private Function Geocodifica(endereco As String) As Double()
        Dim h = Security.Cryptography.MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(String.Join(" ", endereco.ToUpperInvariant.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))))
        Return {-23.55 + (BitConverter.ToUInt16(h, 0) / 65535.0 - 0.5) / 5, -46.63 + (BitConverter.ToUInt16(h, 2) / 65535.0 - 0.5) / 5}
    End Function

    ' The layout the callers read: status "OK", then the first lat and lng.
    Private Function Localizacao(endereco As String) As XElement
        If endereco.Trim = "" Then Return New XElement("GeocodeResponse", New XElement("status", "ZERO_RESULTS"))
        Dim ponto = Geocodifica(endereco)
        Return New XElement("GeocodeResponse", New XElement("status", "OK"), New XElement("result", New XElement("geometry", New XElement("location",
            New XElement("lat", ponto(0).ToString("0.000000", Invariante)), New XElement("lng", ponto(1).ToString("0.000000", Invariante))))))
    End Function

    ' The e-mail template editor MisaLix shows: the template's description, saved (and the template finished) when sent.
    Private Function EmailMarketing(loja As String, modelo As String, descricao As String) As String
        If descricao <> "" Then Consulta("update gw_maladireta_modelo set descricao=@p0, finalizado=1 where idloja=@p1 and id=@p2", descricao, loja, modelo)
        Dim t = Consulta("select descricao from gw_maladireta_modelo where excluido=0 and idloja=@p0 and id=@p1", loja, modelo)
        If t.Rows.Count = 0 Then Return "<html><body><h1>MODELO NAO ENCONTRADO</h1></body></html>"
        Return "<html><body><h1>Modelo " & WebUtility.HtmlEncode(modelo) & "</h1><form method=""get""><input type=""hidden"" name=""idloja"" value=""" & WebUtility.HtmlEncode(loja) &
            """><input type=""hidden"" name=""modelo"" value=""" & WebUtility.HtmlEncode(modelo) & """><input name=""descricao"" value=""" & WebUtility.HtmlEncode(t.Rows(0)("descricao") & "") &
            """><input type=""submit"" value=""Salvar""></form></body></html>"
    End Function

    ' The DANFE renderer is a plain stand-in: NFePHP/<key>.pdf with the note's main data, answered in the element resp.
    Private Function Danfe(caminhoXml As String) As XElement
        Dim arquivo = If(File.Exists(caminhoXml), caminhoXml, caminhoXml.Replace("\", "/"))
        If Not File.Exists(arquivo) Then Return New XElement("geral", New XElement("resp", "XML NAO ENCONTRADO"))
        Dim xml = XDocument.Load(arquivo)
        Dim campo = Function(pai As String, nome As String) (From e In xml.Descendants() Where e.Name.LocalName = pai From f In e.Descendants() Where f.Name.LocalName = nome Select f.Value).FirstOrDefault
        Dim chave = (From e In xml.Descendants() Where e.Name.LocalName = "infNFe" Select CStr(e.Attribute("Id"))).FirstOrDefault
        chave = If(chave Is Nothing, Path.GetFileName(arquivo.Replace("\", "/")).Replace("-nfe.xml", ""), chave.Replace("NFe", ""))
        Pdf(Local("NFePHP/" & chave & ".pdf"), {"DANFE", "Chave de acesso: " & chave, "NF-e " & campo("ide", "nNF") & "  Serie " & campo("ide", "serie") & "  Emissao " & campo("ide", "dhEmi"),
            "Emitente: " & campo("emit", "xNome") & "  CNPJ " & campo("emit", "CNPJ"), "Destinatario: " & campo("dest", "xNome"), "Valor total: " & campo("ICMSTot", "vNF"),
            "Protocolo: " & campo("infProt", "nProt")})
        Return New XElement("geral", New XElement("resp", "OK"))
    End Function

    ' A one-page PDF with one line of text each.
    Private Sub Pdf(arquivo As String, linhas As String())
        Dim texto = "BT /F1 11 Tf 50 800 Td 16 TL" & String.Concat(linhas.Select(Function(l) " (" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")) & " ET"
        Dim objetos = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
            "<< /Length " & texto.Length & " >>" & vbLf & "stream" & vbLf & texto & vbLf & "endstream"}
        Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim posicoes As New List(Of Integer)
        For i = 0 To objetos.Length - 1
            posicoes.Add(pdf.Length)
            pdf.Append(i + 1 & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
        Next
        Dim xref = pdf.Length
        pdf.Append("xref" & vbLf & "0 " & objetos.Length + 1 & vbLf & "0000000000 65535 f " & vbLf)
        For Each posicao In posicoes
            pdf.Append(posicao.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        pdf.Append("trailer << /Size " & objetos.Length + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        File.WriteAllText(arquivo, pdf.ToString, Encoding.GetEncoding(28591))
    End Sub

    ' New SQL takes its values as parameters @p0, @p1, ...
    Private Function Consulta(sql As String, ParamArray valores As String()) As DataTable
        Using conexaoBanco As New MySqlConnection(Conexao), comando As New MySqlCommand(sql, conexaoBanco)
            For i = 0 To valores.Length - 1
                comando.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            conexaoBanco.Open()
            Dim tabela As New DataTable
            tabela.Load(comando.ExecuteReader)
            Return tabela
        End Using
    End Function
End Module
