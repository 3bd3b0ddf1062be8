' Computes the ICMS amounts for one invoice item and saves them to the 10_-prefixed columns of a
' gw_nota_icms row. Callers fill the properties and then call GravaImposto. It first derives the
' item's own ICMS, the ST base and the ST amount from ValorBC, ValorIPI and the rate strings, all
' before it touches the database. It then finds the live row for the store, control number and
' product, inserting one first if none exists. Finally it overwrites that row's tax columns in a
' single update keyed by the row's id.
Imports MySql.Data.MySqlClient

Public Class cls_ICMS10

    ''' <summary>
    ''' Part of the row key, together with IdLojaCadastro and CodigoProduto, so two saves with the
    ''' same three values update the same gw_nota_icms row.
    ''' </summary>
    Private _numeroControle As Double
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal Value As Double)
            _numeroControle = Value
        End Set
    End Property
    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal Value As Double)
            _numeroOrcamento = Value
        End Set
    End Property
    ''' <summary>
    ''' Written to data_base through FormataDataMysql, while the separate datahora column takes
    ''' ObterDataHoraPadraoMysql instead.
    ''' </summary>
    Private _dataEmissao As Date
    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal Value As Date)
            _dataEmissao = Value
        End Set
    End Property




    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal Value As Double)
            _codigoProduto = Value
        End Set
    End Property
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal Value As Double)
            _idLojaCadastro = Value
        End Set
    End Property

    Private _descricaoProduto As String
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal Value As String)
            _descricaoProduto = Value
        End Set
    End Property
    Private _grupoIcms As String
    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(ByVal Value As String)
            _grupoIcms = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal item base that every amount in GravaImposto starts from; when it is added to the
    ''' Double amounts there, the sum is a Double.
    ''' </summary>
    Private _valorBC As Decimal
    Public Property ValorBC() As Decimal
        Get
            Return _valorBC
        End Get
        Set(ByVal Value As Decimal)
            _valorBC = Value
        End Set
    End Property
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal Value As String)
            _orig = Value
        End Set
    End Property

    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal Value As String)
            _CST = Value
        End Set
    End Property

    Private _modBC As String
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(ByVal Value As String)
            _modBC = Value
        End Set
    End Property

    Private _vBC As String
    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(ByVal Value As String)
            _vBC = Value
        End Set
    End Property

    ''' <summary>
    ''' Rates like this one are kept as text and turned into numbers inside GravaImposto by CDbl,
    ''' which uses the current culture. Text that isn't numeric in that culture makes the whole save
    ''' fail before any query runs.
    ''' </summary>
    Private _pICMS As String
    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(ByVal Value As String)
            _pICMS = Value
        End Set
    End Property

    Private _vICMS As String
    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(ByVal Value As String)
            _vICMS = Value
        End Set
    End Property
    Private _modBCST As String
    Public Property modBCST() As String
        Get
            Return _modBCST
        End Get
        Set(ByVal Value As String)
            _modBCST = Value
        End Set
    End Property

    Private _pMVAST As String
    Public Property pMVAST() As String
        Get
            Return _pMVAST
        End Get
        Set(ByVal Value As String)
            _pMVAST = Value
        End Set
    End Property

    Private _pRedBCST As String
    Public Property pRedBCST() As String
        Get
            Return _pRedBCST
        End Get
        Set(ByVal Value As String)
            _pRedBCST = Value
        End Set
    End Property

    Private _vBCST As String
    Public Property vBCST() As String
        Get
            Return _vBCST
        End Get
        Set(ByVal Value As String)
            _vBCST = Value
        End Set
    End Property
    Private _pICMSST As String
    Public Property pICMSST() As String
        Get
            Return _pICMSST
        End Get
        Set(ByVal Value As String)
            _pICMSST = Value
        End Set
    End Property
    Private _vICMSST As String
    Public Property vICMSST() As String
        Get
            Return _vICMSST
        End Get
        Set(ByVal Value As String)
            _vICMSST = Value
        End Set
    End Property


    ''' <summary>
    ''' Added in full to the ST base before the pRedBCST reduction; zero leaves that base as the
    ''' item base plus the margin amount.
    ''' </summary>
    Private _valorIPI As Double
    Public Property ValorIPI() As Double
        Get
            Return _valorIPI
        End Get
        Set(ByVal Value As Double)
            _valorIPI = Value
        End Set
    End Property

    ''' <summary>
    ''' All amounts are computed first, so a bad rate stops the save before a row is inserted. The
    ''' row id is resolved next, and then one update writes every column.
    ''' </summary>
    Public Sub GravaImposto()
        Try
            Dim rowpis As New DataTable
            Dim v_resid, v_valoricms, v_basecalculo2, v_valorst, v_valoricmsst As Double
            v_resid = 0
            ' Own ICMS from the base and pICMS, passed through FormataMoedaBrasil2CasasDecimais.
            ' It is stored as both 10_vICMS and valor_icms, and it is subtracted again at the ST
            ' step.
            v_valoricms = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pICMS)))
            v_basecalculo2 = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pRedBCST)))


            ' Margin amount from the base and pMVAST; it is used only in the ST base below.
            v_valorst = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pMVAST)))
            ' The ST base is the item base plus its margin amount plus IPI, less the pRedBCST share
            ' of that sum. For example, base 100, margin amount 40, IPI 10 and pRedBCST 0 give 150.
            v_valoricmsst = (_valorBC + v_valorst) + _valorIPI
            v_valoricmsst = FormataMoedaBrasil2CasasDecimais(v_valoricmsst - CalculaPorcentagemValorReal(v_valoricmsst, CDbl(_pRedBCST)))


            'base de calculo
            Dim v_baseicmsst As Double
            ' The ST amount is the pICMSST amount on the ST base minus the own ICMS. For example,
            ' if the pICMSST amount comes to 27 and the own ICMS is 18, then 9 is stored in
            ' 10_vICMSST. A negative result is stored as it is.
            v_baseicmsst = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(v_valoricmsst, _pICMSST)) - v_valoricms

            ' Looks for the non-deleted row for this store, control number and product. If several
            ' rows match, the first one returned is used, because the query has no ordering.
            rowpis = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If rowpis.Rows.Count > 0 Then
                v_resid = rowpis.Rows(0)("id")
            Else

                ' No row exists yet, so one is created with only the key columns plus the
                ' cash-register and operator values taken from module-level state. The tax columns
                ' are filled by the update further down.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & MdlFuncoesGerais.CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                ' Reads the new row back with the same filter as the first lookup, to get its
                ' generated id.
                rowpis = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If rowpis.Rows.Count > 0 Then
                    v_resid = rowpis.Rows(0)("id")
                Else


                    ' Thrown when the inserted row cannot be found again, which stops the method
                    ' before the update runs.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")

                End If

            End If

            'icms st

            RealizaConecaoMysqlDataTable("update gw_nota_icms set " & _
                                         "datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                                         "data_base='" & FormataDataMysql(_dataEmissao) & "'," & _
                                         "numero_orcamento='" & _numeroOrcamento & "'," & _
                                         "codigo_produto='" & _codigoProduto & "'," & _
                                         "descricao='" & MySqlHelper.EscapeString(If(_descricaoProduto, "")) & "'," & _
                                         "10_orig='" & MySqlHelper.EscapeString(If(_orig, "")) & "'," & _
                                         "10_CST='" & MySqlHelper.EscapeString(If(_CST, "")) & "'," & _
                                         "grupo_icms='" & MySqlHelper.EscapeString(If(_grupoIcms, "")) & "'," & _
                                         "10_pICMS='" & FormataMoedaMysql(_pICMS) & "'," & _
                                         "10_vICMS='" & FormataMoedaMysql(v_valoricms) & "'," & _
                                         "10_vBC='" & FormataMoedaMysql(_valorBC) & "'," & _
                                         "vBC='" & FormataMoedaMysql(_valorBC) & "'," & _
                                         "valor_icms='" & FormataMoedaMysql(v_valoricms) & "'," & _
                                         "10_pMVAST='" & FormataMoedaMysql(_pMVAST) & "'," & _
                                         "10_pRedBCST='" & FormataMoedaMysql(_pRedBCST) & "'," & _
                                         "10_vBCST='" & FormataMoedaMysql(v_valoricmsst) & "'," & _
                                         "10_pICMSST='" & FormataMoedaMysql(_pICMSST) & "'," & _
                                         "10_vICMSST='" & FormataMoedaMysql(v_baseicmsst) & "' " & _
                                         "where id='" & v_resid & "'")


        Catch ex As Exception
            ' Every failure, whether from a conversion, a query or the not-found case, reaches the
            ' caller as a new plain Exception with only the original message, so the original type
            ' and stack trace are lost.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
