Imports System.Xml
Imports MySql.Data.MySqlClient
''' <summary>
''' Holds the keys of one quotation and supplier pair (store, quotation number, supplier code) and
''' moves that quotation between the local MySQL tables and a remote web service. Data goes out as
''' an XML file plus a link and comes back as filled prices. The store code filters every query; the
''' quotation and supplier codes filter the queries that work on a single pair.
''' </summary>
Public Class cls_compras_cotacao_email
    ''' <summary>
    ''' Created on demand and set back to Nothing by GeraLinkEnvio and GravaDadosProvedor, so every
    ''' use must check for Nothing first.
    ''' </summary>
    Private utilitarios As cls_utilitarios
    ''' <summary>
    ''' Created on demand in GravaDadosProvedor only to read the supplier's registration, and
    ''' released when that method succeeds.
    ''' </summary>
    Private fornecedor As cls_cadastro_fornecedor
    ''' <summary>
    ''' Created once by UltiliValorCotacao for the purchase-price fallback and then reused. Only the
    ''' three fields that method sets are refreshed on each call.
    ''' </summary>
    Private compras As cls_entrada_nota
    ''' <summary>
    ''' Store code. It is part of the WHERE clause of every query and of the remote check URL.
    ''' </summary>
    Private _idLojaCadastro As String
    Private _numeroCotacao As String
    Private _codigoFornecedor As String
    Private _nomeVendedor As String
    Private _emailVendedor As String
    Private _utilitariosBarra As cls_utilitarios
    ''' <summary>
    ''' When True, GravaDadosProvedor replaces any unit price of zero or less with the last known
    ''' price before sending.
    ''' </summary>
    Private _enviarUltPreco As Boolean
    ''' <summary>
    ''' Input for UltiliValorCotacao. GravaDadosProvedor overwrites it for each zero-priced product,
    ''' so after that call it holds the last product priced that way.
    ''' </summary>
    Private _codigoProduto As String
    Private _emailComprador As String
    Public Property EmailComprador() As String
        Get
            Return _emailComprador
        End Get
        Set(ByVal value As String)
            _emailComprador = value
        End Set
    End Property

    Public Property CodigoProduto() As String
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As String)
            _codigoProduto = value
        End Set
    End Property

    Public Property EnviarUltPreco() As Boolean
        Get
            Return _enviarUltPreco
        End Get
        Set(ByVal value As Boolean)
            _enviarUltPreco = value
        End Set
    End Property

    ''' <summary>
    ''' Optional progress bar. While it is Nothing, the methods run without reporting progress.
    ''' </summary>
    Public Property UtilitariosBarra() As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property

    ''' <summary>
    ''' The seller's e-mail. GravaDadosProvedor writes it into every Produto element and into the
    ''' Fornecedor element.
    ''' </summary>
    Public Property EmailVendedor() As String
        Get
            Return _emailVendedor
        End Get
        Set(ByVal value As String)
            _emailVendedor = value
        End Set
    End Property

    Public Property NomeVendedor() As String
        Get
            Return _nomeVendedor
        End Get
        Set(ByVal value As String)
            _nomeVendedor = value
        End Set
    End Property

    Public Property CodigoFornecedor() As String
        Get
            Return _codigoFornecedor
        End Get
        Set(ByVal value As String)
            _codigoFornecedor = value
        End Set
    End Property

    Public Property NumeroCotacao() As String
        Get
            Return _numeroCotacao
        End Get
        Set(ByVal value As String)
            _numeroCotacao = value
        End Set
    End Property

    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Makes a value fit inside a quoted MySQL literal. Nothing becomes an empty string; anything
    ''' else goes through ToString and is then escaped. DBNull.Value also ends up as an empty
    ''' string, because its ToString is empty.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        If IsNothing(valor) Then Return ""
        Return MySqlHelper.EscapeString(valor.ToString)
    End Function

    ''' <summary>
    ''' Marks every active row of this quotation and supplier as sent. It sets email_enviado=1 and
    ''' stamps the send time, then resets gerenciador and fornecedor_finalizado to 0. That
    ''' combination is exactly what CarregaInformacoesCotacaoEnviadas lists, so a quotation resent
    ''' after being filled shows up as pending again.
    ''' </summary>
    Public Sub EditaDadosEnvio()
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set email_enviado=1,data_envio_operador='" & ObterDataHoraPadraoMysql() & "',gerenciador=0,fornecedor_finalizado=0 where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and numero_cotacao='" & TextoSql(_numeroCotacao) & "' and codigo_fornecedor='" & TextoSql(_codigoFornecedor) & "'")
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the price to suggest for _codigoProduto from this supplier. It first takes the
    ''' newest filled price (highest id) from the history table, across any quotation of the store.
    ''' If there is none, it asks cls_entrada_nota for the last purchase price from this supplier.
    ''' Set the store, supplier and product codes before calling.
    ''' </summary>
    Public Function UltiliValorCotacao() As Double
        Try
            Dim retorno As Double = 0
            Dim dts As New DataTable
            dts = RealizaConecaoMysqlDataTable("select unitario from gw_compras_cotacao_preenchidas where idloja='" + TextoSql(_idLojaCadastro) + "' and codigo_fornecedor='" + TextoSql(_codigoFornecedor) + "' and codigo_produto='" + TextoSql(_codigoProduto) + "' order by id desc limit 0,1")
            If dts.Rows.Count > 0 Then
                ' The column value is converted implicitly to Double.
                retorno = dts.Rows(0)("unitario")
            Else
                If IsNothing(compras) Then compras = New cls_entrada_nota
                compras.ProdutoNfe.CodigoProdutoInterno = _codigoProduto
                compras.Emitente.CodigoFornecedor = _codigoFornecedor
                compras.IdLojaCadastro = _idLojaCadastro
                retorno = compras.ObterUltimoValorCompraPeloFornecedor
            End If
            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the store's filled quotations and applies each returned produto node in two steps.
    ''' First it writes the price, the supplier note and the reception time onto the supplier row
    ''' and flags it gerenciador=1, fornecedor_finalizado=1. Then it appends a history row. Returns
    ''' True if at least one node was processed and False when the response has none.
    ''' </summary>
    Public Function VerificaPreenchimentoCotacao() As Boolean
        Try
            Dim retorno As Boolean = False
            If Not IsNothing(_utilitariosBarra) Then
                _utilitariosBarra.BarraProgressoEditaValor(2, 1, "Verificando dados no Provedor Aguarde...")
            End If
            Dim dts As New DataTable
            '1 - carrega dados no provedor
            Dim LerXml As New XmlDocument
            Dim configLeitura As New XmlReaderSettings
            ' With Ignore, a response that contains a DOCTYPE still loads: the DTD is skipped
            ' instead of raising an exception, and its entities are not expanded.
            configLeitura.DtdProcessing = DtdProcessing.Ignore
            Using leitorXml As XmlReader = XmlReader.Create("http://www.portal-cotacao.example/cotacao/cotacao/php/verificaCotacao.php?idloja=" + _idLojaCadastro, configLeitura)
                LerXml.Load(leitorXml)
            End Using

            Dim node_List As XmlNodeList
            ' Each produto node must contain unitario, observacao_fornecedor, datahora,
            ' numero_cotacao, codigo_produto and codigo_fornecedor. If one is absent,
            ' SelectSingleNode returns Nothing and reading InnerText throws, which aborts the loop
            ' partway through.
            node_List = LerXml.DocumentElement.SelectNodes("/cotacoes/cotacao/produto")
            For Each lista As XmlNode In node_List

                If Not IsNothing(_utilitariosBarra) Then
                    ' The progress bar gets the same step, 2 of 2, on every iteration, so it shows
                    ' activity rather than a count.
                    _utilitariosBarra.BarraProgressoEditaValor(2, 2, "Editando produtos aguarde...")
                End If

                ' The quotation number and supplier come from the XML node, not from this object's
                ' fields. One check can therefore update several quotations of the store.
                RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set unitario='" + MySqlHelper.EscapeString(lista.SelectSingleNode("unitario").InnerText) + "',observacao_fornecedor='" + MySqlHelper.EscapeString(lista.SelectSingleNode("observacao_fornecedor").InnerText) + "',data_recepcao_fornecedor='" + MySqlHelper.EscapeString(lista.SelectSingleNode("datahora").InnerText) + "',gerenciador=1,fornecedor_finalizado=1 where excluido=0 and idloja='" + TextoSql(_idLojaCadastro) + "' and numero_cotacao='" + MySqlHelper.EscapeString(lista.SelectSingleNode("numero_cotacao").InnerText) + "' and codigo_produto='" + MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_produto").InnerText) + "' and codigo_fornecedor='" + MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_fornecedor").InnerText) + "'")

                Dim descricao_produto, qtd, und_compra, fantasia, razao As String
                ' The row is read back after the update to get the description, quantity, unit and
                ' names for the history row.
                dts = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" + TextoSql(_idLojaCadastro) + "' and numero_cotacao='" + MySqlHelper.EscapeString(lista.SelectSingleNode("numero_cotacao").InnerText) + "' and codigo_produto='" + MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_produto").InnerText) + "' and codigo_fornecedor='" + MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_fornecedor").InnerText) + "'")
                If dts.Rows.Count > 0 Then
                    descricao_produto = dts.Rows(0)("descricao_produto")
                    qtd = dts.Rows(0)("qtd")
                    und_compra = dts.Rows(0)("und_compra")
                    fantasia = dts.Rows(0)("fantasia")
                    razao = dts.Rows(0)("razao")
                Else
                    ' A product whose row was deleted or never matched is still recorded, with
                    ' placeholder values and a quantity of 0.
                    descricao_produto = "EXCLUÍDO"
                    qtd = "0"
                    und_compra = ""
                    fantasia = ""
                    razao = ""
                End If
                ' The history row records the operator who ran the check, not the supplier, and
                ' formats the quantity with three decimals. Each call inserts one row per returned
                ' node, so a node returned again by a later check is inserted again.
                ' UltiliValorCotacao and CarregaInformacoesProdutosPreenchidas read this table.
                RealizaConecaoMysqlDataTable("insert into gw_compras_cotacao_preenchidas (idloja,codigo_operador,nome_operador,datahora,codigo_produto,descricao,und,qtd,unitario,obs_fornecedor,numero_cotacao,codigo_fornecedor,fantasia,razao) values ('" & TextoSql(_idLojaCadastro) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("datahora").InnerText) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_produto").InnerText) & "','" & MySqlHelper.EscapeString(descricao_produto) & "','" & MySqlHelper.EscapeString(und_compra) & "','" & FormataMoedaMysql3CasasDecimais(qtd) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("unitario").InnerText) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("observacao_fornecedor").InnerText) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("numero_cotacao").InnerText) & "','" & MySqlHelper.EscapeString(lista.SelectSingleNode("codigo_fornecedor").InnerText) & "','" & MySqlHelper.EscapeString(fantasia) & "','" & MySqlHelper.EscapeString(razao) & "')")
                ' Any single node is enough to report that something was filled.
                retorno = True
            Next

            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Publishes this quotation to the supplier in a fixed order: build the encrypted link, write
    ''' the XML file, upload the logo, upload the XML, then ask the service to generate the
    ''' quotation. Returns the HTML snippet to paste into the e-mail. The XML must be closed before
    ''' it is uploaded, and gera_cotacao needs both the file and the link, so the steps cannot be
    ''' reordered.
    ''' </summary>
    Public Function GravaDadosProvedor() As String
        Try
            Dim retorno As String
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            '1 - gera link para envio
            Dim link As String = GeraLinkEnvio()

            '2 - grava arquivo Xml com os dados da cotação para o fornecedor
            Dim dts As New DataTable
            Dim descricao_produto, qtd, und_compra, grupo, subgrupo As String
            Dim observacao_produto As String = ""
            ' GeraLinkEnvio sets utilitarios to Nothing, so it has to be created again here before
            ' the uploads.
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            If Not IsNothing(_utilitariosBarra) Then
                _utilitariosBarra.BarraProgressoEditaValor(5, 1, "Gerando dados para envio aguarde...")
            End If

            Dim settings As New XmlWriterSettings
            settings.Indent = True
            ' The name joins the store, quotation, supplier and operator codes. For example, "1",
            ' "25", "7" and "3" give "12573.xml". The same name is used for the upload and for the
            ' nomeArquivo parameter.
            Dim arq As String = _idLojaCadastro + _numeroCotacao + _codigoFornecedor + CodigoUsuarioAbertura + ".xml"
            ' The file goes to the TempImg folder under the application folder. That folder must
            ' already exist, or Create throws.
            Dim writer As XmlWriter = XmlWriter.Create(Application.StartupPath + "\TempImg\" + arq, settings)
            ' The Finally block closes the writer and releases the file even when building the XML
            ' fails. The exception still reaches the outer Catch.
            Try
            writer.WriteStartDocument()
            ' Layout: a Geral root containing Produtos, Empresas and Fornecedores, in that order.
            writer.WriteStartElement("Geral")
            writer.WriteStartElement("Produtos")
            Dim dtsProduto As New DataTable
            qtd = ""
            grupo = ""
            subgrupo = ""
            ' Each row is one product offered to this supplier in this quotation. With no rows,
            ' the method throws before anything is uploaded.
            dts = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" + TextoSql(_idLojaCadastro) + "' and numero_cotacao='" + TextoSql(_numeroCotacao) + "' and codigo_fornecedor='" + TextoSql(_codigoFornecedor) + "'")
            If dts.Rows.Count > 0 Then
                For i As Integer = 0 To dts.Rows.Count - 1

                    ' Quantity, group and subgroup come from the quotation's own product table,
                    ' not from the supplier row. A missing match sends quantity "0" with blank
                    ' group and subgroup.
                    dtsProduto = RealizaConecaoMysqlDataTable("select qtd,grupo,subgrupo from gw_compras_cotacao where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and numero_cotacao='" & TextoSql(_numeroCotacao) & "' and codigo_produto='" & TextoSql(dts.Rows(i)("codigo_produto")) & "'")

                    If dtsProduto.Rows.Count > 0 Then
                        qtd = dtsProduto.Rows(0)("qtd")
                        grupo = dtsProduto.Rows(0)("grupo")
                        subgrupo = dtsProduto.Rows(0)("subgrupo")
                    Else
                        qtd = "0"
                        grupo = ""
                        subgrupo = ""
                    End If

                    writer.WriteStartElement("Produto")
                    writer.WriteElementString("codigo_produto", dts.Rows(i)("codigo_produto").ToString)
                    writer.WriteElementString("descricao_produto", dts.Rows(i)("descricao_produto"))
                    writer.WriteElementString("grupo", grupo)
                    writer.WriteElementString("subgrupo", subgrupo)
                    writer.WriteElementString("und_compra", dts.Rows(i)("und_compra"))

                    ' Example: with EnviarUltPreco on, a stored price of 0 and a last filled price
                    ' of 12.5, the value 12.5 is written. The Double is turned into text
                    ' implicitly, so the decimal separator follows the current culture.
                    If _enviarUltPreco Then
                        If CDbl(dts.Rows(i)("unitario")) <= 0 Then
                            ' UltiliValorCotacao reads its product from the field, so the field
                            ' must be set just before the call.
                            _codigoProduto = dts.Rows(i)("codigo_produto").ToString
                            writer.WriteElementString("unitario", UltiliValorCotacao())
                        Else
                            writer.WriteElementString("unitario", dts.Rows(i)("unitario"))
                        End If
                    Else
                        writer.WriteElementString("unitario", dts.Rows(i)("unitario"))
                    End If

                    writer.WriteElementString("qtd", qtd)
                    writer.WriteElementString("obs_produto", dts.Rows(i)("obs_produto"))
                    writer.WriteElementString("observacao_fornecedor", dts.Rows(i)("observacao_fornecedor"))
                    ' Repeated in each product so that every Produto element carries the seller's
                    ' address.
                    writer.WriteElementString("email", _emailVendedor)
                    writer.WriteEndElement()
                Next
            Else
                Throw New Exception("Não foi possível selecionar os produtos do fornecedor,operação cancelada!")
            End If
            ' Closes Produtos.
            writer.WriteEndElement()
            writer.WriteStartElement("Empresas")
            writer.WriteStartElement("Empresa")
            ' The buyer's store block comes from the licence data. The e-mail is the buyer's, not
            ' the seller's.
            writer.WriteElementString("idloja", IdLojaCadastro)
            writer.WriteElementString("Fantasia", mdllicenca.NomeFantasia)
            writer.WriteElementString("razao", mdllicenca.RazaoSocial)
            writer.WriteElementString("endereco", mdllicenca.EnderecoEmpresa)
            writer.WriteElementString("numero", mdllicenca.NumeroEmpresa)
            writer.WriteElementString("bairro", mdllicenca.BairroEmpresa)
            writer.WriteElementString("cidade", mdllicenca.CidadeEmpresa)
            writer.WriteElementString("complemento", mdllicenca.ComplementoEmpresa)
            writer.WriteElementString("telefone", mdllicenca.TelefoneEmpresa)
            writer.WriteElementString("cnpj", mdllicenca.CnpjEmpresa)
            writer.WriteElementString("cep", mdllicenca.CepEmpresa)
            writer.WriteElementString("email", _emailComprador)
            writer.WriteEndElement()
            writer.WriteEndElement()

            If IsNothing(fornecedor) Then fornecedor = New cls_cadastro_fornecedor
            fornecedor.CodigoFornecedor = _codigoFornecedor
            ' Loads the supplier's registration into fornecedor. The Fornecedor element below
            ' reads from it.
            fornecedor.CarregaInformacoesFornecedores()

            writer.WriteStartElement("Fornecedores")
            writer.WriteStartElement("Fornecedor")
            writer.WriteElementString("codigo", _codigoFornecedor)
            writer.WriteElementString("fantasia", fornecedor.Nome)
            writer.WriteElementString("razao", fornecedor.RazaoSocial)
            writer.WriteElementString("cep", fornecedor.CEP)
            writer.WriteElementString("Endereco", fornecedor.Endereco)
            writer.WriteElementString("Numero", fornecedor.Numero)
            writer.WriteElementString("bairro", fornecedor.Bairro)
            writer.WriteElementString("cidade", fornecedor.Cidade)
            writer.WriteElementString("Estado", fornecedor.Estado)
            writer.WriteElementString("Telefone", fornecedor.Telefone)
            writer.WriteElementString("email", _emailVendedor)
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' Closes Geral.
            writer.WriteEndElement()
            writer.WriteEndDocument()
            Finally
            writer.Close()
            End Try

            '3 - envia arquivo Logo para o provedor
            If Not IsNothing(_utilitariosBarra) Then
                _utilitariosBarra.BarraProgressoEditaValor(5, 2, "Enviando Logo aguarde...")
            End If
            ' The logo is optional. It is uploaded only if TempImg holds a JPG named after the
            ' licence's store code, which may differ from IdLojaCadastro.
            If System.IO.File.Exists(Application.StartupPath + "\TempImg\" + mdllicenca.Idloja + ".jpg") = True Then
                If utilitarios.ProvedorWebGravaArquivo("http://www.portal-cotacao.example/cotacao/cotacao/php/salvararquivo.php?caminho=../../imagens/logo/", Application.StartupPath + "\TempImg\" + mdllicenca.Idloja + ".jpg") = False Then
                    Throw New Exception(utilitarios.MensagemErroRetorno)
                End If
            End If

            '4 - envia arquivo Xml com os dados da cotação para o provedor
            If Not IsNothing(_utilitariosBarra) Then
                _utilitariosBarra.BarraProgressoEditaValor(5, 3, "Enviando arquivo xml aguarde...")
            End If
            ' A failed upload stops the process with the error message from the utility class.
            ' Nothing has been generated remotely at this point.
            If utilitarios.ProvedorWebGravaArquivo("http://www.portal-cotacao.example/cotacao/cotacao/php/salvararquivo.php?caminho=../xmls/", Application.StartupPath + "\TempImg\" + arq) = False Then
                Throw New Exception(utilitarios.MensagemErroRetorno)
            End If

            '5 - grava dados da cotação no provedor para processamento
            If Not IsNothing(_utilitariosBarra) Then
                _utilitariosBarra.BarraProgressoEditaValor(5, 4, "Gravando dados no Provedor aguarde...")
            End If
            ' The service must answer exactly "OK". The link goes into the query string as built,
            ' with its "|" separators.
            If utilitarios.AcionaPaginaTrataRetornoXml("http://www.portal-cotacao.example/cotacao/cotacao/php/gera_cotacao.php?link=" + link + "&nomeArquivo=" + arq) <> "OK" Then
                ' The writer is already closed; clearing these only drops the references before
                ' throwing.
                writer = Nothing
                utilitarios = Nothing
                fornecedor = Nothing
                Throw New Exception("Ocorreu um erro na gravação dos dados no provedor,operação cancelada!")
            End If
            writer = Nothing
            utilitarios = Nothing
            fornecedor = Nothing
            retorno = "http://www.portal-cotacao.example/cotacao/cotacao/index.html#vwCotacao/link=" + link
            ' Replaces the plain URL from the line above with an anchor followed by the same URL
            ' as visible text, for the e-mail body.
            retorno = "<a href='" + retorno + "'>Link de Preenchimento da cotação</a><br /> <br /> Link Aberto: <br />http://www.portal-cotacao.example/cotacao/cotacao/index.html#vwCotacao/link=" + link + "<br />"
            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Encrypts the store, quotation and supplier codes separately with XmlCriptografarDados and
    ''' joins them with "|". Three results A, B and C give "A|B|C". An empty result for any part
    ''' throws a message naming that part. utilitarios is cleared only on success.
    ''' </summary>
    Public Function GeraLinkEnvio() As String
        Try
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            Dim id_loja, numero_cotacao, codigo_fornecedor As String
            id_loja = utilitarios.XmlCriptografarDados(_idLojaCadastro, True)
            If id_loja = "" Then
                Throw New Exception("Não foi possível gerar o codigo da empresa criptografado,operação cancelada!")
            End If

            numero_cotacao = utilitarios.XmlCriptografarDados(_numeroCotacao, True)
            If numero_cotacao = "" Then
                Throw New Exception("Não foi possível gerar o numero da cotação criptografada")
            End If

            codigo_fornecedor = utilitarios.XmlCriptografarDados(_codigoFornecedor, True)
            If codigo_fornecedor = "" Then
                Throw New Exception("Não foi possível gerar o numero do fornecedor criptografado")
            End If
            utilitarios = Nothing
            Return id_loja + "|" + numero_cotacao + "|" + codigo_fornecedor
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists pairs that were sent and not yet answered: sent, not taken by the manager, not
    ''' finished by the supplier, not finalized. Grouping by quotation and supplier gives one line
    ''' per pair. The other columns come from whichever row MySQL picks, so the server must accept
    ''' non-aggregated columns in GROUP BY.
    ''' </summary>
    Public Function CarregaInformacoesCotacaoEnviadas() As DataTable
        Try
            Dim dts, dts2 As New DataTable
            ' The quotation number column is typed Double, so numero_cotacao must convert to a
            ' number when the row is added.
            dts2.Columns.Add("Nº Cotação", GetType(Double))
            dts2.Columns.Add("Nome Fantasia", GetType(String))
            dts2.Columns.Add("Razão Social", GetType(String))
            dts2.Columns.Add("Operador", GetType(String))
            dts2.Columns.Add("Data Envio", GetType(String))
            dts = RealizaConecaoMysqlDataTable("select numero_cotacao,fantasia,razao,nome_operador,data_envio_operador from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" + TextoSql(_idLojaCadastro) + "' and finalizado=0 and fornecedor_finalizado=0 and email_enviado=1 and gerenciador=0 group by numero_cotacao,codigo_fornecedor order by data_envio_operador desc")
            For i As Integer = 0 To dts.Rows.Count - 1
                ' Values are passed in the same order as the columns declared above.
                dts2.Rows.Add(dts.Rows(i)("numero_cotacao"), dts.Rows(i)("fantasia"), dts.Rows(i)("razao"), dts.Rows(i)("nome_operador"), dts.Rows(i)("data_envio_operador"))
            Next
            Return dts2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists pairs that VerificaPreenchimentoCotacao has already marked as answered (gerenciador=1,
    ''' fornecedor_finalizado=1) and that are not yet finalized, newest reception first.
    ''' </summary>
    Public Function CarregaInformacoesCotacaoPreenchidas() As DataTable
        Try
            Dim dts, dts2 As New DataTable
            dts2.Columns.Add("Nº Cotação", GetType(Double))
            dts2.Columns.Add("Código Fornecedor", GetType(Double))
            dts2.Columns.Add("Nome Fantasia", GetType(String))
            dts2.Columns.Add("Razão Social", GetType(String))
            dts2.Columns.Add("Operador", GetType(String))
            dts2.Columns.Add("Data Envio", GetType(String))
            dts2.Columns.Add("Data Preechimento", GetType(String))
            dts = RealizaConecaoMysqlDataTable("select codigo_fornecedor,numero_cotacao,fantasia,razao,nome_operador,data_envio_operador,data_recepcao_fornecedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" + TextoSql(_idLojaCadastro) + "' and finalizado=0 and fornecedor_finalizado=1 and email_enviado=1 and gerenciador=1 group by numero_cotacao,codigo_fornecedor order by data_recepcao_fornecedor desc")
            For i As Integer = 0 To dts.Rows.Count - 1
                dts2.Rows.Add(dts.Rows(i)("numero_cotacao"), dts.Rows(i)("codigo_fornecedor"), dts.Rows(i)("fantasia"), dts.Rows(i)("razao"), dts.Rows(i)("nome_operador"), dts.Rows(i)("data_envio_operador"), dts.Rows(i)("data_recepcao_fornecedor"))
            Next
            Return dts2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every history row recorded for this quotation and supplier, newest first. Repeated
    ''' checks that returned the same product show up as separate lines.
    ''' </summary>
    Public Function CarregaInformacoesProdutosPreenchidas() As DataTable
        Try
            Dim dts, dts2 As New DataTable
            dts2.Columns.Add("Código", GetType(Double))
            dts2.Columns.Add("Descrição", GetType(String))
            dts2.Columns.Add("Qtd", GetType(Double))
            dts2.Columns.Add("Und", GetType(String))
            dts2.Columns.Add("V.Unitário", GetType(Double))
            dts2.Columns.Add("Data Hora", GetType(String))
            dts2.Columns.Add("Obs.Fornecedor", GetType(String))
            ' The history table has no excluido column in this filter, so products removed from
            ' the quotation still appear with their recorded values.
            dts = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_preenchidas where idloja='" + TextoSql(_idLojaCadastro) + "' and numero_cotacao='" + TextoSql(_numeroCotacao) + "' and codigo_fornecedor='" + TextoSql(_codigoFornecedor) + "' order by datahora desc")
            For i As Integer = 0 To dts.Rows.Count - 1
                dts2.Rows.Add(dts.Rows(i)("codigo_produto"), dts.Rows(i)("descricao"), dts.Rows(i)("qtd"), dts.Rows(i)("und"), dts.Rows(i)("unitario"), dts.Rows(i)("datahora"), dts.Rows(i)("obs_fornecedor"))
            Next
            Return dts2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
