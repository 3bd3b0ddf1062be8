' Manages commission groups for quotes in MySQL. Each group is a header row in
' gw_orcamento_cadcomissao, keyed by store and title, and can have sales-band tiers in
' gw_orcamento_cadcomissaovariavel linked to it by numero_comissao. Callers fill the public
' properties and call GravaComissao to save; CarregaVariaveisComissao reads a header back into the
' same fields. VerificaPermissaoDesconto and ObterComissaoAtual find an operator's group through
' the cls_cadastro_operadores instance and load it with CarregaVariaveisComissao, so they
' overwrite this object's fields as a side effect. Deletions only set excluido=1, and every read
' filters on excluido=0.
Imports MisaLix.GuardiaoClasses.Comissao
Imports MySql.Data.MySqlClient

Public Class cls_orcamento_comissao
    ''' <summary>
    ''' Helper instance shared by ExcluiComissao, VerificaPermissaoDesconto and ObterComissaoAtual.
    ''' Each call sets its IdLojaCadastro and then either the group title or the operator code
    ''' before using it.
    ''' </summary>
    Dim operadores As New cls_cadastro_operadores
    ''' <summary>
    ''' Used only by ObterComissaoAtual, to total a seller's sales for the current month.
    ''' </summary>
    Dim vendas As New cls_rpt_vendas_produtos
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' Normally the header row id, which CarregaVariaveisComissao fills in. ExcluiComissaoVariavel
    ''' reads it as a tier row id instead.
    ''' </summary>
    Private _numeroComissao As Double
    Private _titulo As String
    Private _diaPagamento As Double
    Private _pelaVenda As ComissaoVenda
    Private _modoPagamento As ComissaoModoPagamento
    ''' <summary>
    ''' FIXA keeps the product and service rates on the header. Any other value makes GravaComissao
    ''' store zero rates there, so the rates come from the tier table.
    ''' </summary>
    Private _tipoComissao As ComissaoTipoComissao
    Private _metaProduto As Decimal
    Private _metaServico As Decimal
    Private _totalMeta As Decimal
    Private _descontoProduto As Decimal
    Private _descontoServico As Decimal
    Private _valorVendaInicial As Decimal
    ''' <summary>
    ''' GravaComissao only checks whether this is above zero to decide if a tier row is inserted.
    ''' ObterComissaoAtual never reads valor_final when it picks a tier.
    ''' </summary>
    Private _valorVendaFinal As Decimal
    ''' <summary>
    ''' For a tiered group this is the tier's product rate, which GravaComissao writes to the
    ''' porcentagem column.
    ''' </summary>
    Private _comissaoProduto As Decimal
    Private _comissaoServico As Decimal
    Private _numeroOrcamento As Double
    Private _codigoVendedor As Double
    Public Property CodigoVendedor() As Double
        Get
            Return _codigoVendedor
        End Get
        Set(ByVal value As Double)
            _codigoVendedor = value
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
    Public Property ComissaoServico() As Decimal
        Get
            Return _comissaoServico
        End Get
        Set(ByVal value As Decimal)
            _comissaoServico = value
        End Set
    End Property
    Public Property ComissaoProduto() As Decimal
        Get
            Return _comissaoProduto
        End Get
        Set(ByVal value As Decimal)
            _comissaoProduto = value
        End Set
    End Property
    Public Property ValorVendaFinal() As Decimal
        Get
            Return _valorVendaFinal
        End Get
        Set(ByVal value As Decimal)
            _valorVendaFinal = value
        End Set
    End Property
    Public Property ValorVendaInicial() As Decimal
        Get
            Return _valorVendaInicial
        End Get
        Set(ByVal value As Decimal)
            _valorVendaInicial = value
        End Set
    End Property
    Public Property DescontoServico() As Decimal
        Get
            Return _descontoServico
        End Get
        Set(ByVal value As Decimal)
            _descontoServico = value
        End Set
    End Property
    Public Property DescontoProduto() As Decimal
        Get
            Return _descontoProduto
        End Get
        Set(ByVal value As Decimal)
            _descontoProduto = value
        End Set
    End Property
    Public Property TotalMeta() As Decimal
        Get
            Return _totalMeta
        End Get
        Set(ByVal value As Decimal)
            _totalMeta = value
        End Set
    End Property
    Public Property MetaServico() As Decimal
        Get
            Return _metaServico
        End Get
        Set(ByVal value As Decimal)
            _metaServico = value
        End Set
    End Property
    Public Property MetaProduto() As Decimal
        Get
            Return _metaProduto
        End Get
        Set(ByVal value As Decimal)
            _metaProduto = value
        End Set
    End Property
    Public Property TipoComissao() As ComissaoTipoComissao
        Get
            Return _tipoComissao
        End Get
        Set(ByVal value As ComissaoTipoComissao)
            _tipoComissao = value
        End Set
    End Property
    Public Property ModoPagamento() As ComissaoModoPagamento
        Get
            Return _modoPagamento
        End Get
        Set(ByVal value As ComissaoModoPagamento)
            _modoPagamento = value
        End Set
    End Property
    Public Property PelaVenda() As ComissaoVenda
        Get
            Return _pelaVenda
        End Get
        Set(ByVal value As ComissaoVenda)
            _pelaVenda = value
        End Set
    End Property
    Public Property DiaPagamento() As Double
        Get
            Return _diaPagamento
        End Get
        Set(ByVal value As Double)
            _diaPagamento = value
        End Set
    End Property
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property
    Public Property NumeroComissao() As Double
        Get
            Return _numeroComissao
        End Get
        Set(ByVal value As Double)
            _numeroComissao = value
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

    ''' <summary>
    ''' Returns an empty string for Nothing so the concatenated SQL still has a valid empty literal.
    ''' Otherwise MySqlHelper escapes quotes and backslashes for use inside the single-quoted values
    ''' built below.
    ''' </summary>
    Private Function EscapaTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Saves the header as find-or-create by store and title, then overwrites every header column
    ''' from the properties. A title that already exists is updated rather than duplicated. For a
    ''' tiered group it may also append one tier row.
    ''' </summary>
    Public Sub GravaComissao()
        Try
            Dim Tabela As New DataTable
            ' This local hides the NumeroComissao property. The id found or created here is never
            ' copied into _numeroComissao.
            Dim NumeroComissao As Double = 0
            Tabela = RealizaConecaoMysqlDataTable("select id from gw_orcamento_cadcomissao where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTexto(_titulo) & "'")
            If Tabela.Rows.Count > 0 Then
                NumeroComissao = Tabela.Rows(0)("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_orcamento_cadcomissao (numero_caixa,idloja,descricao) values ('" & NumeroCaixa & "','" & _idLojaCadastro & "','" & EscapaTexto(_titulo) & "')")
                ' The id is read back with the same filter right after the insert. If the row
                ' cannot be found, the save stops before the update runs.
                Tabela = RealizaConecaoMysqlDataTable("select id from gw_orcamento_cadcomissao where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTexto(_titulo) & "'")
                If Tabela.Rows.Count > 0 Then
                    NumeroComissao = Tabela.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o registro,operação cancelada!")
                End If
            End If
            ' IIf evaluates both branches, so FormataMoedaMysql runs even for tiered groups. Its
            ' result is discarded and 0 is stored in that case.
            RealizaConecaoMysqlDataTable("update gw_orcamento_cadcomissao set codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',dia_pagamento='" & _diaPagamento & "',venda_liquida='" & IIf(_pelaVenda = ComissaoVenda.VENDA_LIQUIDA, "1", "0") & "',comissao_produto='" & IIf(_tipoComissao = ComissaoTipoComissao.FIXA, FormataMoedaMysql(_comissaoProduto), 0) & "',comissao_servico='" & IIf(_tipoComissao = ComissaoTipoComissao.FIXA, FormataMoedaMysql(_comissaoServico), 0) & "',meta_produto='" & FormataMoedaMysql(_metaProduto) & "',meta_servico='" & FormataMoedaMysql(_metaServico) & "',total_meta='" & FormataMoedaMysql(_totalMeta) & "',valorfixo='" & IIf(_tipoComissao = ComissaoTipoComissao.FIXA, "1", "0") & "',desconto_produto='" & FormataMoedaMysql(_descontoProduto) & "',desconto_servico='" & FormataMoedaMysql(_descontoServico) & "',pagamento_parcelado='" & IIf(_modoPagamento = ComissaoModoPagamento.PARCELADO, "1", "0") & "' where id='" & NumeroComissao & "'")
            ' Each save of a tiered group adds a new tier and does not replace existing ones.
            ' Saving three times with 0–5000, 5000–10000 and 10000–20000 leaves three live tiers.
            If _tipoComissao = ComissaoTipoComissao.PARCELADA Then
                'Existe uma valor final
                If _valorVendaFinal > 0 Then
                    RealizaConecaoMysqlDataTable("insert into gw_orcamento_cadcomissaovariavel (numero_comissao,idloja,codigo_operador,nome_operador,datahora,valor_inicial,valor_final,porcentagem,comissao_servico) values ('" & NumeroComissao & "','" & _idLojaCadastro & "','" & CodigoUsuarioAbertura & "','" & EscapaTexto(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataMoedaMysql(_valorVendaInicial) & "','" & FormataMoedaMysql(_valorVendaFinal) & "','" & FormataMoedaMysql(_comissaoProduto) & "','" & FormataMoedaMysql(_comissaoServico) & "')")
                End If
            Else
                ' Saving a group as fixed soft-deletes all its tiers in this store. This is what
                ' keeps ObterComissaoAtual from later picking up leftover tier rates for a fixed
                ' group.
                RealizaConecaoMysqlDataTable("update gw_orcamento_cadcomissaovariavel set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where numero_comissao='" & NumeroComissao & "' and idloja='" & _idLojaCadastro & "'")
            End If
        Catch ex As Exception
            ' Only the message is passed on. Callers receive a plain Exception with no inner
            ' exception. The other methods here follow the same pattern.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Needs both Titulo and NumeroComissao set for the same group. The in-use check goes by title,
    ''' while both soft-deletes go by id.
    ''' </summary>
    Sub ExcluiComissao()
        Try
            operadores.IdLojaCadastro = _idLojaCadastro
            operadores.ComissaoOrcamento = _titulo
            If operadores.VerificaUsoGrupoComissao Then
                Throw New Exception("Este grupo de comissão está em uso,operação cancelada!")
            End If
            RealizaConecaoMysqlDataTable("update gw_orcamento_cadcomissao set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & _numeroComissao & "'")
            ' These tiers are matched by group id alone, with no store filter.
            RealizaConecaoMysqlDataTable("update gw_orcamento_cadcomissaovariavel set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where numero_comissao='" & _numeroComissao & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes a single tier. Before calling, set NumeroComissao to that tier's id, for
    ''' example the id column from CarregaListagemComissaoVariavel.
    ''' </summary>
    Sub ExcluiComissaoVariavel()
        Try
            RealizaConecaoMysqlDataTable("update gw_orcamento_cadcomissaovariavel set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTexto(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & _numeroComissao & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns nothing and simply completes when the discount is allowed. It throws when the
    ''' logged-in operator has no group, the group cannot be loaded, or the discount is over the
    ''' group's limit.
    ''' </summary>
    Sub VerificaPermissaoDesconto(ByVal valorBruto As Decimal, ByVal valorDesconto As Decimal, ByVal tipoProduto As TipoProdutoServico)
        Try
            Dim TotalOperador As New DataTable
            Dim descontoEmValor As Decimal = 0
            operadores.IdLojaCadastro = _idLojaCadastro
            operadores.CodigoOperador = CodigoUsuarioAbertura
            If Not operadores.CarregaInformacoesVeriavel Then
                Throw New Exception("Não foi possível obter os dados do operador,operação cancelada!")
            End If
            If operadores.ComissaoOrcamento = "" Then
                Throw New Exception("Operador sem grupo de comissão vinculado,operação cancelada!")
            End If
            ' Replacing the title makes CarregaVariaveisComissao look up by title rather than by
            ' any id already held.
            _titulo = operadores.ComissaoOrcamento
            If Not CarregaVariaveisComissao() Then
                Throw New Exception("Não foi possível selecionar o grupo de comissão operação cancelada!'")
            End If
            'Obtem o desconto
            descontoEmValor = FormataMoedaBrasil4CasasDecimais(ObterPorcentagemValor(valorDesconto, valorBruto))

            ' Any type other than PRODUTO is checked against the service limit.
            If tipoProduto = TipoProdutoServico.PRODUTO Then
                If descontoEmValor > _descontoProduto Then
                    Throw New Exception("Desconto superior ao permitido,operação cancelada!")
                End If
            Else
                If descontoEmValor > _descontoServico Then
                    Throw New Exception("Desconto superior ao permitido,operação cancelada!")
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the group for CodigoVendedor and sets ComissaoProduto and ComissaoServico from the
    ''' tier that matches this month's sales. Returns False when the seller has no group or the
    ''' group is not found. It throws when the seller's data cannot be loaded.
    ''' </summary>
    Function ObterComissaoAtual() As Boolean
        Try
            Dim totalvendido As Decimal = 0
            Dim Tabela As New DataTable
            vendas.IdLojaCadastro = _idLojaCadastro
            vendas.CodigoVendedor = _codigoVendedor
            ' The period runs from the first day of the current month to today. Run on the 17th,
            ' it covers the 1st through the 17th.
            vendas.DataInicial = New Date(Date.Now.Year, Date.Now.Month, 1)
            vendas.DataFinal = Date.Now.Date
            totalvendido = vendas.ObterValorVendaVendedor()
            operadores.IdLojaCadastro = _idLojaCadastro
            operadores.CodigoOperador = _codigoVendedor
            If Not operadores.CarregaInformacoesVeriavel Then
                Throw New Exception("Não foi possível selecionar os dados do vendedor,operação cancelada!")
            End If
            ' A seller without a group is a normal case here: the method returns False instead of
            ' throwing.
            If operadores.ComissaoOrcamento = "" Then
                Return False
            End If
            _titulo = operadores.ComissaoOrcamento
            If Not CarregaVariaveisComissao() Then
                Return False
            End If
            'Agora iremos pegar a comissão conforme o numeroComissao
            Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissaovariavel where excluido=0 and idloja='" & _idLojaCadastro & "'and numero_comissao='" & _numeroComissao & "' and valor_inicial<='" & FormataMoedaMysql(totalvendido) & "' order by valor_inicial desc limit 0,1")
            If Tabela.Rows.Count > 0 Then
                _comissaoProduto = Tabela.Rows(0)("porcentagem")
                _comissaoServico = Tabela.Rows(0)("comissao_servico")
            Else
                ' This runs only when sales are below every live tier's start. It then takes the
                ' lowest-start tier, so a seller under every threshold still gets a nonzero rate if
                ' one exists.
                Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissaovariavel where excluido=0 and idloja='" & _idLojaCadastro & "'and numero_comissao='" & _numeroComissao & "' and valor_inicial>='" & FormataMoedaMysql(totalvendido) & "' order by valor_inicial asc limit 0,1")
                If Tabela.Rows.Count > 0 Then
                    _comissaoProduto = Tabela.Rows(0)("porcentagem")
                    _comissaoServico = Tabela.Rows(0)("comissao_servico")
                Else
                    ' With no live tiers, both rates become 0 for a tiered group. A fixed group
                    ' keeps the header rates loaded by CarregaVariaveisComissao.
                    If _tipoComissao <> ComissaoTipoComissao.FIXA Then
                        _comissaoProduto = 0
                        _comissaoServico = 0
                    End If
                End If
            End If
            ' Also returns True when the header rates were kept for a fixed group.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the live tiers of the current store and group, lowest start first. The id column is
    ''' what ExcluiComissaoVariavel expects in NumeroComissao.
    ''' </summary>
    Function CarregaListagemComissaoVariavel() As DataTable
        Try
            Dim Tabela As New DataTable
            Dim Dt As New DataTable
            Dt.Columns.Add("id", GetType(Double))
            Dt.Columns.Add("Valor Inicial", GetType(Double))
            Dt.Columns.Add("Valor Final", GetType(Double))
            Dt.Columns.Add("Produto %", GetType(Double))
            Dt.Columns.Add("Serviço %", GetType(Double))
            Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissaovariavel where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_comissao='" & _numeroComissao & "' order by valor_inicial asc")
            For x = 0 To Tabela.Rows.Count - 1
                ' Positive rates are divided by 100, so a stored 5 becomes 0.05. Zero and negative
                ' values are passed through unscaled.
                Dt.Rows.Add(Tabela.Rows(x)("id"), Tabela.Rows(x)("valor_inicial"), Tabela.Rows(x)("valor_final"), IIf(CDec(Tabela.Rows(x)("porcentagem")) > 0, CDec(Tabela.Rows(x)("porcentagem")) / 100, CDec(Tabela.Rows(x)("porcentagem"))), IIf(CDec(Tabela.Rows(x)("comissao_servico")) > 0, CDec(Tabela.Rows(x)("comissao_servico")) / 100, CDec(Tabela.Rows(x)("comissao_servico"))))
            Next
            Return Dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists every live group header in the store. Rates are scaled the same way as in the tier
    ''' listing, and the type is shown as Fixa when valorfixo is "1".
    ''' </summary>
    Function CarregaListagemComissao() As DataTable
        Try
            Dim Tabela As New DataTable
            Dim Dt As New DataTable
            Dt.Columns.Add("Título", GetType(String))
            Dt.Columns.Add("Tipo", GetType(String))
            Dt.Columns.Add("Produto %", GetType(Double))
            Dt.Columns.Add("Serviço %", GetType(Double))
            Dt.Columns.Add("Operador", GetType(String))
            Dt.Columns.Add("Data", GetType(String))
            Dt.Columns.Add("Nº Ctrl", GetType(Double))
            Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissao where excluido=0 and idloja='" & _idLojaCadastro & "'")
            For x = 0 To Tabela.Rows.Count - 1
                ' Nº Ctrl carries the header id, which callers can assign to NumeroComissao before
                ' loading or deleting a group.
                Dt.Rows.Add(Tabela.Rows(x)("descricao"), IIf(Tabela.Rows(x)("valorfixo") = "1", "Fixa", "Variável"), IIf(CDec(Tabela.Rows(x)("comissao_produto")) > 0, CDec(Tabela.Rows(x)("comissao_produto")) / 100, CDec(Tabela.Rows(x)("comissao_produto"))), IIf(CDec(Tabela.Rows(x)("comissao_servico")) > 0, CDec(Tabela.Rows(x)("comissao_servico")) / 100, CDec(Tabela.Rows(x)("comissao_servico"))), Tabela.Rows(x)("nome_operador"), Tabela.Rows(x)("datahora"), Tabela.Rows(x)("id"))
            Next
            Return Dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills every field from one live header row in the store. Returns False and leaves the fields
    ''' untouched when no row matches.
    ''' </summary>
    Function CarregaVariaveisComissao() As Boolean
        Try
            Dim Tabela As New DataTable
            ' A non-empty title takes precedence over the id. A lookup by title also refreshes
            ' _numeroComissao from the row found.
            If _titulo <> "" Then
                Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissao where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTexto(_titulo) & "'")
            Else
                Tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissao where excluido=0 and idloja='" & _idLojaCadastro & "' and id='" & _numeroComissao & "'")
            End If
            ' When several live rows share a title, only the first one returned is used.
            If Tabela.Rows.Count > 0 Then
                _numeroComissao = Tabela.Rows(0)("id")
                _titulo = Tabela.Rows(0)("descricao")
                _diaPagamento = Tabela.Rows(0)("dia_pagamento")
                ' The column value is compared with the string "1" through late binding. Any other
                ' value counts as gross sales.
                If Tabela.Rows(0)("venda_liquida") = "1" Then
                    _pelaVenda = ComissaoVenda.VENDA_LIQUIDA
                Else
                    _pelaVenda = ComissaoVenda.VENDA_BRUTA
                End If
                _comissaoProduto = Tabela.Rows(0)("comissao_produto")
                _comissaoServico = Tabela.Rows(0)("comissao_servico")
                _metaProduto = Tabela.Rows(0)("meta_produto")
                _metaServico = Tabela.Rows(0)("meta_servico")
                _totalMeta = Tabela.Rows(0)("total_meta")
                If Tabela.Rows(0)("valorfixo") = "1" Then
                    _tipoComissao = ComissaoTipoComissao.FIXA
                Else
                    ' Any valorfixo other than "1", including null-like values that compare
                    ' unequal, makes the group tiered.
                    _tipoComissao = ComissaoTipoComissao.PARCELADA
                End If
                _descontoProduto = Tabela.Rows(0)("desconto_produto")
                _descontoServico = Tabela.Rows(0)("desconto_servico")
                If Tabela.Rows(0)("pagamento_parcelado") = "1" Then
                    _modoPagamento = ComissaoModoPagamento.PARCELADO
                Else
                    ModoPagamento = ComissaoModoPagamento.A_VISTA
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
