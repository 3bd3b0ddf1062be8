' Holds the COFINS tax figures for one product line of a fiscal note and saves them to MySQL. A
' caller fills the properties and then calls GravaImposto. That method copies the base, derives
' the tax value, stamps the group on the product row in gw_nota_produto, and finds or creates the
' matching gw_nota_cofins row. It then writes every figure onto that row. Besides its own fields,
' the insert also reads NumeroCaixa, CodigoUsuarioAbertura and NomeUsuarioAbertura.
Imports MySql.Data.MySqlClient

Public Class cls_nfe_cofins

    Private _cst As String
    ''' <summary>
    ''' GravaImposto overwrites this field with _valorBaseCalculo, so a value set through VBC
    ''' beforehand is lost; set ValorBaseCalculo instead.
    ''' </summary>
    Private _vBC As Double
    Private _pCOFINS As Double
    ''' <summary>
    ''' GravaImposto recomputes this field from _vBC and _pCOFINS, so a value assigned through
    ''' Vcofins is replaced before it is saved.
    ''' </summary>
    Private _vCOFINS As Double
    ''' <summary>
    ''' Together with _idLojaCadastro and _codigoProduto, this field forms the key that every query
    ''' in GravaImposto uses to locate the product row and the tax row. Each of the three is
    ''' concatenated into the SQL using its default Double-to-string conversion.
    ''' </summary>
    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As Date
    Private _codigoProduto As Double
    Private _idLojaCadastro As Double
    Private _descricaoProduto As String
    ''' <summary>
    ''' This text is written both to gw_nota_produto.grupo_cofins and to
    ''' gw_nota_cofins.grupo_cofins, escaped each time through EscapaTextoMysql.
    ''' </summary>
    Private _grupoCofins As String
    Private _valorBaseCalculo As Double
    ''' <summary>
    ''' Saved in the qtd column through FormataMoedaMysql, the same formatter used for the money
    ''' values.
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

    Public Property GrupoCofins() As String
        Get
            Return _grupoCofins
        End Get
        Set(ByVal value As String)
            _grupoCofins = value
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


    Public Property Vcofins() As Double
        Get
            Return _vCOFINS
        End Get
        Set(ByVal value As Double)
            _vCOFINS = value
        End Set
    End Property


    Public Property PCofins() As Double
        Get
            Return _pCOFINS
        End Get
        Set(ByVal value As Double)
            _pCOFINS = value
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
    ''' Nothing becomes an empty string before MySqlHelper.EscapeString runs, so an unset text
    ''' property is saved as empty text rather than failing the concatenation.
    ''' </summary>
    Private Shared Function EscapaTextoMysql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function


    ''' <summary>
    ''' Saves this object's figures in four steps: derive values, update the product row, find or
    ''' create the tax row, then update that row by id. The final update depends on IdImposto from
    ''' the lookup, so the lookup must come first.
    ''' </summary>
    Public Sub GravaImposto()
        Try

            Dim tblimposto As New DataTable

            Dim IdImposto As Double = 0

            ' The saved base is always ValorBaseCalculo; CalculaPorcentagemValorReal then works
            ' from this copied base and PCofins.
            _vBC = _valorBaseCalculo

            'calcula os valores de pisq
            _vCOFINS = CalculaPorcentagemValorReal(_vBC, _pCOFINS)


            Select Case _grupoCofins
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


            '/////////////////////////CADASTRA O ICMS DO PRODUTO//////////////////////////////

            RealizaConecaoMysqlDataTable("update gw_nota_produto set grupo_cofins='" & EscapaTextoMysql(_grupoCofins) & "'" &
                                        " where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

            ' Only rows with excluido=0 count. If the only row for this key is soft-deleted, a
            ' fresh row is inserted instead of reusing it.
            tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_cofins where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            ' When several live rows share the same key, the first returned row's id is the one
            ' updated.
            If tblimposto.Rows.Count > 0 Then
                IdImposto = tblimposto.Rows(0)("id")
            Else
                ' The insert writes only the key columns and the operator and cash-register
                ' details; every tax figure is filled in by the update at the end. CodigoProduto
                ' here reads the same field as _codigoProduto.
                RealizaConecaoMysqlDataTable("insert into gw_nota_cofins (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _
                                          _idLojaCadastro & "','" & EscapaTextoMysql(NumeroCaixa) & "','" & _
                                          EscapaTextoMysql(CodigoUsuarioAbertura) & "','" & _
                                          EscapaTextoMysql(NomeUsuarioAbertura) & "','" & _
                                         _numeroControle & "','" & CodigoProduto & "')")

                ' The new id is read back by querying the same key again. If that query still
                ' finds nothing, the method throws before any tax values are written.
                tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_cofins where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If tblimposto.Rows.Count > 0 Then
                    IdImposto = tblimposto.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If

            End If

            ' This step overwrites the descriptive and money columns on the chosen row every time,
            ' so calling GravaImposto twice for the same key updates one row rather than adding
            ' another. The values are formatted by ObterDataHoraPadraoMysql, FormataDataMysql and
            ' FormataMoedaMysql, and free text is escaped.
            RealizaConecaoMysqlDataTable("update gw_nota_cofins set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaTextoMysql(_descricaoProduto) & "'" &
                                          ",cst='" & EscapaTextoMysql(_cst) & "',vBC='" & FormataMoedaMysql(_vBC) & "',grupo_cofins='" & EscapaTextoMysql(_grupoCofins) & "',pCOFINS='" & FormataMoedaMysql(_pCOFINS) & "',vCOFINS='" & FormataMoedaMysql(_vCOFINS) & "',qtd='" & FormataMoedaMysql(_qtdProduto) & "'" &
                                          " where id='" & IdImposto & "'")


        Catch ex As Exception
            ' Every failure reaches the caller as a plain Exception carrying only the original
            ' message. The original exception type and inner exception are not passed on, and the
            ' gw_nota_produto update may already have been applied.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
