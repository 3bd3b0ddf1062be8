' Holds the PIS contribution fields for one invoice product line and saves them to MySQL through
' GravaImposto. That method copies ValorBaseCalculo into vBC and computes vPIS from vBC and pPIS.
' It then tags the gw_nota_produto line with the PIS group and finds or inserts the gw_nota_pis
' row for the same store, control number and product. Finally it updates that row by its id.
' Unlike the IPI class, the product line is tagged before the tax row is located. IdLojaCadastro,
' NumeroControle, CodigoProduto, ValorBaseCalculo and PPIS must be set before the call, because
' the queries and the computed value depend on them.
Imports MySql.Data.MySqlClient

Public Class cls_nfe_pis


    ''' <summary>
    ''' CST text written to the cst column as given; nothing here checks it against GrupoPis.
    ''' </summary>
    Private _cst As String
    ''' <summary>
    ''' GravaImposto replaces this with ValorBaseCalculo before saving, so setting VBC directly does
    ''' not change what is stored.
    ''' </summary>
    Private _vBC As Double
    Private _pPIS As Double
    ''' <summary>
    ''' Recomputed on every save, so a value assigned through VPIS is overwritten.
    ''' </summary>
    Private _vPIS As Double

    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As Date
    Private _codigoProduto As Double
    Private _idLojaCadastro As Double
    Private _descricaoProduto As String

    ''' <summary>
    ''' Full descriptive text of the PIS situation, compared verbatim against the labels in
    ''' GravaImposto and stored in both grupo_pis columns.
    ''' </summary>
    Private _grupoPis As String
    ''' <summary>
    ''' The only source of the saved base; it is copied into vBC at the start of GravaImposto.
    ''' </summary>
    Private _valorBaseCalculo As Double
    ''' <summary>
    ''' Quantity saved in the qtd column, formatted with the same FormataMoedaMysql call as the
    ''' amounts.
    ''' </summary>
    Private _qtdProduto As Double

    Public Property QtdProduto() As Double
        Get
            Return _qtdProduto
        End Get
        Set(ByVal value As Double)
            _qtdProduto = value
        End Set
    End Property

    Public Property ValorBaseCalculo() As Double
        Get
            Return _valorBaseCalculo
        End Get
        Set(ByVal value As Double)
            _valorBaseCalculo = value
        End Set
    End Property


    Public Property GrupoPis() As String
        Get
            Return _grupoPis
        End Get
        Set(ByVal value As String)
            _grupoPis = value
        End Set
    End Property

    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal value As String)
            _descricaoProduto = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property

    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As Date)
            _dataEmissao = value
        End Set
    End Property


    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property


    Public Property VPIS() As Double
        Get
            Return _vPIS
        End Get
        Set(ByVal value As Double)
            _vPIS = value
        End Set
    End Property

    Public Property PPIS() As Double
        Get
            Return _pPIS
        End Get
        Set(ByVal value As Double)
            _pPIS = value
        End Set
    End Property

    Public Property VBC() As Double
        Get
            Return _vBC
        End Get
        Set(ByVal value As Double)
            _vBC = value
        End Set
    End Property


    Public Property Cst() As String
        Get
            Return _cst
        End Get
        Set(ByVal value As String)
            _cst = value
        End Set
    End Property

    ''' <summary>
    ''' Maps Nothing to an empty string so unset properties still produce a valid quoted literal;
    ''' other values are escaped for MySQL string literals.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaImposto()

        Try

            Dim tblimposto As New DataTable()
            Dim idimposto As Double = 0
            ' Copying the base first keeps the stored vBC and the computed vPIS consistent. For
            ' example, with ValorBaseCalculo 150 and VBC previously 0, the row gets vBC 150 and
            ' vPIS is computed from 150.
            _vBC = _valorBaseCalculo
            ' The helper's result is converted to Double because the PIS amount fields are Double,
            ' unlike the Decimal fields of the IPI class.
            _vPIS = Convert.ToDouble(CalculaPorcentagemValorReal(_vBC, _pPIS))


            Select Case _grupoPis
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))"

                Case "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"

                Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"

                Case "04=Operação Tributável (tributação monofásica (alíquota zero))"

                Case "05=Operação Tributável (Substituição Tributária)"

                Case "06=Operação Tributável (alíquota zero)"

                Case "07=Operação Isenta da Contribuição"

                Case "08=Operação Sem Incidência da Contribuição"

                Case "09=Operação com Suspensão da Contribuição"

                Case "49=Outras Operações de Saída"

                Case "50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno"

                Case "51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno"

                Case "52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação"

                Case "53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno"

                Case "54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação"

                Case "55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação"

                Case "56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação"

                Case "60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno"

                Case "61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno"

                Case "62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação"

                Case "63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno"

                Case "64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação"

                Case "65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação"

                Case "66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação"

                Case "67=Crédito Presumido - Outras Operações"

                Case "70=Operação de Aquisição sem Direito a Crédito"

                Case "71=Operação de Aquisição com Isenção"

                Case "72=Operação de Aquisição com Suspensão"

                Case "73=Operação de Aquisição a Alíquota Zero"

                Case "74=Operação de Aquisição; sem Incidência da Contribuição"

                Case "75=Operação de Aquisição por Substituição Tributária"

                Case "98=Outras Operações de Entrada"

                Case "99=Outras Operações"

            End Select

            ' The product line is tagged before the tax row is looked up, so if the lookup below
            ' throws, the group remains written on gw_nota_produto.
            RealizaConecaoMysqlDataTable("update gw_nota_produto set grupo_pis='" & EscapaSql(_grupoPis) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

            ' Looks for a live (excluido=0) row for the same store, control number and product; if
            ' several exist, the first returned is used.
            tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_pis where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If tblimposto.Rows.Count > 0 Then
                idimposto = tblimposto.Rows(0).Item("id")
            Else
                'gravar novamente
                RealizaConecaoMysqlDataTable("insert into gw_nota_pis (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                'nova tentativa
                tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_pis where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                ' Retry after the insert. A first save finds 0 rows and inserts one with
                ' cash-register and operator details; this select then returns its id. A second
                ' empty result aborts the save with an exception.
                If tblimposto.Rows.Count > 0 Then
                    idimposto = tblimposto.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")

                End If
            End If

            ' Single update keyed by the id found above; vBC, pPIS, vPIS and qtd go through
            ' FormataMoedaMysql, the emission date through FormataDataMysql, and datahora is taken
            ' at save time.
            RealizaConecaoMysqlDataTable("update gw_nota_pis set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',cst='" & EscapaSql(_cst) & "',vBC='" & FormataMoedaMysql(_vBC) & "',grupo_pis='" & EscapaSql(_grupoPis) & "',pPIS='" & FormataMoedaMysql(_pPIS) & "',vPIS='" & FormataMoedaMysql(_vPIS) & "',qtd='" & FormataMoedaMysql(_qtdProduto) & "' where id='" & idimposto & "'")
        Catch ex As Exception
            ' Only the message is rethrown, so callers see a plain Exception without the original
            ' type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
