' Pulls the identification block of an electronic invoice (NF-e) XML into IdentificacaoNFe, and
' runs MySQL queries over the finalized purchase tables to get bonus quantities, the period's
' purchase total and last unit prices. Results move through shared members: IdentificacaoNFe,
' ProdutoNfe, Emitente, _idLojaCadastro and the _dataInicial/_dataFinal range.
' ProdutoNfe.CodigoProdutoInterno, and for the supplier lookup Emitente.CodigoFornecedor, must be
' set before the query methods are called. Every method rethrows failures as a plain Exception
' carrying only the original message.
Partial Public Class cls_entrada_nota

#Region "Metodos"


    Private Function LerXmlIdentificacao(ByVal CaminhoArquivoXml As String) As Boolean
        Try
            ' Loading into an XmlDocument first makes a missing or malformed file fail here,
            ' before the DataSet is built.
            Dim xmlNota As New Xml.XmlDocument
            xmlNota.XmlResolver = Nothing
            xmlNota.Load(CaminhoArquivoXml)

            Dim conjdados As New DataSet
            Dim configuracaoLeitura As New Xml.XmlReaderSettings
            ' DTDs are ignored and no resolver is set, so external references are not fetched
            ' while the DataSet reads the file.
            configuracaoLeitura.DtdProcessing = Xml.DtdProcessing.Ignore
            configuracaoLeitura.XmlResolver = Nothing
            Using leitorXml As Xml.XmlReader = Xml.XmlReader.Create(CaminhoArquivoXml, configuracaoLeitura)
                ' ReadXml infers one DataTable per element with child content, named after the
                ' element, and attributes become columns. That is how "infNFe" gets an "Id" column
                ' and "ide" gets one column per child element.
                conjdados.ReadXml(leitorXml)
            End Using

            Dim bdOrigem As New BindingSource

            bdOrigem.DataSource = conjdados
            ' Current is the first row of the selected table. If the table or row is missing, the
            ' outer Catch turns the error into a plain Exception.
            bdOrigem.DataMember = "infNFe"

            ' The Id attribute holds the access key prefixed with "NFe". Stripping the prefix
            ' leaves only the key digits, so "NFe" followed by the digits becomes just the digits.
            IdentificacaoNFe.IdChaveNfe = Replace(bdOrigem.Current.Item("Id").ToString, "NFe", "")


            ' Switching DataMember moves Current to the first row of "ide". Every field below is
            ' read from that row.
            bdOrigem.DataMember = "ide"

            ' The progress bar is optional, so reading also works without a UI helper.
            If Not IsNothing(Ultilitario) Then Ultilitario.BarraProgressoEditaValor(1, 1, "Carregando dados Identificação aguarde...")

            'cod verificador
            Try : IdentificacaoNFe.cDV = bdOrigem.Current.Item("cDV").ToString : Catch ex As Exception : IdentificacaoNFe.cDV = "" : End Try

            'cod municipio
            Try : IdentificacaoNFe.cMunFG = bdOrigem.Current.Item("cMunFG").ToString : Catch ex As Exception : IdentificacaoNFe.cMunFG = "" : End Try

            'codigo numerico
            Try : IdentificacaoNFe.cNF = bdOrigem.Current.Item("cNF").ToString : Catch ex As Exception : IdentificacaoNFe.cNF = "" : End Try

            'cod_uf origem
            Try : IdentificacaoNFe.cUF = bdOrigem.Current.Item("cUF").ToString : Catch ex As Exception : IdentificacaoNFe.cUF = "" : End Try

            'data emissao
            Try
                ' Each field read has its own Try because Item throws when the XML lacks that
                ' element. Absent fields fall back to "" (or "0" for finNFe and idDest) instead of
                ' aborting the whole read.
                IdentificacaoNFe.DataEmissao = bdOrigem.Current.Item("dhEmi").ToString 'data nota
                IdentificacaoNFe.DataEmissao = Mid(IdentificacaoNFe.DataEmissao, 1, 10)
                ' dhEmi arrives as "YYYY-MM-DDThh:mm:ss±hh:mm". The first 10 characters
                ' "YYYY-MM-DD" are rearranged into "DD/MM/YYYY", and the time and offset are
                ' dropped.
                IdentificacaoNFe.DataEmissao = Mid(IdentificacaoNFe.DataEmissao, 9, 2) & "/" & Mid(IdentificacaoNFe.DataEmissao, 6, 2) & "/" & Mid(IdentificacaoNFe.DataEmissao, 1, 4)
            Catch ex As Exception
                IdentificacaoNFe.DataEmissao = Date.Now.Date
            End Try

            ' IsDate is evaluated under the current culture, so the day/month order built above
            ' must match it. Otherwise the date is replaced with today.
            If Not IsDate(IdentificacaoNFe.DataEmissao) Then
                IdentificacaoNFe.DataEmissao = Date.Now.Date
            End If
            ' dhEmi receives the reformatted date, not the original timestamp from the XML.
            IdentificacaoNFe.dhEmi = IdentificacaoNFe.DataEmissao

            'finalidade da nota
            Try : IdentificacaoNFe.finNFe = bdOrigem.Current.Item("finNFe").ToString : Catch ex As Exception : IdentificacaoNFe.finNFe = "0" : End Try

            'destino da nota
            Try : IdentificacaoNFe.idDest = bdOrigem.Current.Item("idDest").ToString : Catch ex As Exception : IdentificacaoNFe.idDest = "0" : End Try

            'indFinal
            Try : IdentificacaoNFe.indFinal = bdOrigem.Current.Item("indFinal").ToString : Catch ex As Exception : IdentificacaoNFe.indFinal = "" : End Try

            'indPag
            Try : IdentificacaoNFe.indPag = bdOrigem.Current.Item("indPag").ToString : Catch ex As Exception : IdentificacaoNFe.indPag = "" : End Try

            'indPres
            Try : IdentificacaoNFe.indPres = bdOrigem.Current.Item("indPres").ToString : Catch ex As Exception : IdentificacaoNFe.indPres = "" : End Try

            'tpModulo
            Try : IdentificacaoNFe.modulo = bdOrigem.Current.Item("mod").ToString : Catch ex As Exception : IdentificacaoNFe.modulo = "" : End Try

            'natureza da operação
            Try : IdentificacaoNFe.natOp = bdOrigem.Current.Item("natOp").ToString : Catch ex As Exception : IdentificacaoNFe.natOp = "" : End Try

            'numero nota eletronica
            Try : IdentificacaoNFe.nNF = bdOrigem.Current.Item("nNF").ToString : Catch ex As Exception : IdentificacaoNFe.nNF = "" : End Try

            'procEmi
            Try : IdentificacaoNFe.procEmi = bdOrigem.Current.Item("procEmi").ToString : Catch ex As Exception : IdentificacaoNFe.procEmi = "" : End Try

            'serie
            Try : IdentificacaoNFe.serie = bdOrigem.Current.Item("serie").ToString : Catch ex As Exception : IdentificacaoNFe.serie = "" : End Try

            'tpambiente
            Try : IdentificacaoNFe.tpAmb = bdOrigem.Current.Item("tpAmb").ToString : Catch ex As Exception : IdentificacaoNFe.tpAmb = "" : End Try


            'tpEmis
            Try : IdentificacaoNFe.tpEmis = bdOrigem.Current.Item("tpEmis").ToString : Catch ex As Exception : IdentificacaoNFe.tpEmis = "" : End Try

            'tpImp
            Try : IdentificacaoNFe.tpImp = bdOrigem.Current.Item("tpImp").ToString : Catch ex As Exception : IdentificacaoNFe.tpImp = "" : End Try

            'tpNF
            Try : IdentificacaoNFe.tpNF = bdOrigem.Current.Item("tpNF").ToString : Catch ex As Exception : IdentificacaoNFe.tpNF = "" : End Try

            'verProc
            Try : IdentificacaoNFe.verProc = bdOrigem.Current.Item("verProc").ToString : Catch ex As Exception : IdentificacaoNFe.verProc = "" : End Try

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sums the current product's quantity over finalized bonus purchases in this store between the
    ''' two dates, grouped by conversion factor. With groups 10 at factor 12 and 5 at factor 1,
    ''' QtdUnidadeCompra = 15 and QtdUnidadeVenda = 10*12 + 5*1 = 125.
    ''' </summary>
    Function CarregaInformacaoSomaQtdProdutoNotaBonificadaPeriodo(ByVal dataInicial As String, ByVal dataFinal As String) As Boolean

        Try

            'Seta os atributos em Branco
            Dim tb_produto As New DataTable

            ' Reset first because the loop accumulates with +=. Without the reset, totals from a
            ' previous product would carry over.
            ProdutoNfe.QtdUnidadeCompra = 0
            ProdutoNfe.QtdUnidadeVenda = 0

            ' Dates are converted with FormataDataMysql, and every value passes through TextoSql
            ' before being concatenated into the SQL.
            tb_produto = RealizaConecaoMysqlDataTable("select sum(qCom) as qCom,prod_fator from gw_compras_produto where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and data_base>='" & TextoSql(MdlFuncoesGerais.FormataDataMysql(dataInicial)) & "' and data_base<='" & TextoSql(MdlFuncoesGerais.FormataDataMysql(dataFinal)) & "' and codigo_produto='" & TextoSql(ProdutoNfe.CodigoProdutoInterno) & "' and finalizado=1 and bonificada=1 group by prod_fator")

            ' With GROUP BY, no matching purchases means zero rows. The method then returns False
            ' with both quantities at zero.
            If tb_produto.Rows.Count > 0 Then
                For i As Integer = 0 To tb_produto.Rows.Count - 1
                    ' DataTable column lookup ignores case, so "qcom" finds the "qCom" alias.
                    If Not IsDBNull(tb_produto.Rows(i).Item("qcom")) Then
                        ProdutoNfe.QtdUnidadeCompra += tb_produto.Rows(i).Item("qcom")
                        ProdutoNfe.QtdUnidadeVenda += tb_produto.Rows(i).Item("qcom") * tb_produto.Rows(i).Item("prod_fator")
                    End If
                Next
                Return True
            Else
                ProdutoNfe.QtdUnidadeCompra = 0
                ProdutoNfe.QtdUnidadeVenda = 0
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the class fields _dataInicial/_dataFinal rather than parameters. An aggregate without
    ''' GROUP BY yields exactly one row, so the loop returns on its first pass.
    ''' </summary>
    Function CarregaTotalComprasPeriodo() As Double

        Try
            Dim tb_produto As New DataTable

            tb_produto = RealizaConecaoMysqlDataTable("select sum(total_nfe) as total from gw_compras_entrada where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and finalizado=1 and data_base>='" & TextoSql(MdlFuncoesGerais.FormataDataMysql(_dataInicial)) & "' and data_base<='" & TextoSql(MdlFuncoesGerais.FormataDataMysql(_dataFinal)) & "' order by data_base asc")
            For i As Integer = 0 To tb_produto.Rows.Count - 1
                ' SUM gives NULL when no entry matches, and that case is reported as 0.
                If Not IsDBNull(tb_produto.Rows(i).Item("total")) Then
                    Return tb_produto.Rows(i).Item("total")
                Else
                    Return 0
                End If
            Next

            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Returns the unit price of the highest-id finalized purchase line for this product from
    ''' Emitente's supplier, in this store. It returns 0 when there is none.
    ''' </summary>
    Function ObterUltimoValorCompraPeloFornecedor() As Double

        Try
            'Seta os atributos em Branco
            Dim _ultimoValorComprado As Double = 0
            Dim tb_produto As New DataTable


            ' Ordering by id descending with "limit 0,1" picks the most recently inserted matching
            ' row.
            tb_produto = RealizaConecaoMysqlDataTable("select vUnCom from gw_compras_produto where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and finalizado=1 and codigo_fornecedor='" & TextoSql(Emitente.CodigoFornecedor) & "' and codigo_produto='" & TextoSql(ProdutoNfe.CodigoProdutoInterno) & "' order by id desc limit 0,1")

            If tb_produto.Rows.Count > 0 Then

                Return tb_produto.Rows(0).Item("vUnCom")

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same lookup as the supplier version, but over all suppliers. It returns the product's latest
    ''' finalized unit price in the store, or 0 when there is none.
    ''' </summary>
    Function ObterUltimoValorCompraPeloProduto() As Double

        Try
            'Seta os atributos em Branco
            Dim _ultimoValorComprado As Double = 0
            Dim tb_produto As New DataTable


            tb_produto = RealizaConecaoMysqlDataTable("select vUnCom from gw_compras_produto where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and finalizado=1 and codigo_produto='" & TextoSql(ProdutoNfe.CodigoProdutoInterno) & "' order by id desc limit 0,1")

            If tb_produto.Rows.Count > 0 Then
                Return tb_produto.Rows(0).Item("vUnCom")
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

#End Region
End Class
