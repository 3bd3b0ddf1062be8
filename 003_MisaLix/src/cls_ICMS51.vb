' Holds one product line's ICMS group 51 data and stores its computed tax in the gw_nota_icms
' table. Callers fill the properties first and then call GravaImposto. GravaImposto reduces the
' base, works out the operation ICMS, the deferred part and the remaining ICMS. It then finds the
' row for this store, control number and product code, creating that row first if none exists.
' Finally it overwrites the row's columns with an UPDATE built by string concatenation.
Imports MisaLix.mdllicenca
Imports MySql.Data.MySqlClient

Public Class cls_ICMS51

    ''' <summary>
    ''' Supplies calculo.PorcentagemCalcularValor, which GravaImposto uses to get the deferred
    ''' amount from the operation ICMS.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios

    Private _numeroControle, _numeroOrcamento As Double
    Private _dataEmissao As Date
    ''' <summary>
    ''' These two values, together with _numeroControle, form the lookup key that GravaImposto uses
    ''' to find or create the gw_nota_icms row.
    ''' </summary>
    Private _codigoProduto, _idLojaCadastro As Double
    Private _descricaoProduto As String
    Private _grupoIcms As String
    ''' <summary>
    ''' Gross base on input. GravaImposto overwrites it with the reduced base, so ValorBC read after
    ''' that call returns the reduced value, and a second call would reduce it again.
    ''' </summary>
    Private _valorBC As Decimal


    ''' <summary>
    ''' This is the only numeric base that GravaImposto reads. The string vBC property is not
    ''' consulted when the tax is computed.
    ''' </summary>
    Public Property ValorBC() As Decimal
        Get
            Return _valorBC
        End Get
        Set(value As Decimal)
            _valorBC = value
        End Set
    End Property

    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(value As String)
            _grupoIcms = value
        End Set
    End Property

    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(value As String)
            _descricaoProduto = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property

    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(value As Date)
            _dataEmissao = value
        End Set
    End Property

    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(value As Double)
            _numeroControle = value
        End Set
    End Property

    Private _vICMS As String
    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(value As String)
            _vICMS = value
        End Set
    End Property

    Private _vICMSDif As String
    Public Property vICMSDif() As String
        Get
            Return _vICMSDif
        End Get
        Set(value As String)
            _vICMSDif = value
        End Set
    End Property

    Private _pDif As String
    Public Property pDif() As String
        Get
            Return _pDif
        End Get
        Set(value As String)
            _pDif = value
        End Set
    End Property

    Private _vICMSOp As String
    Public Property vICMSOp() As String
        Get
            Return _vICMSOp
        End Get
        Set(value As String)
            _vICMSOp = value
        End Set
    End Property

    Private _pICMS As String
    ''' <summary>
    ''' Held as text and passed straight into the percentage helpers and FormataMoedaMysql, so it
    ''' must hold a value those routines can convert.
    ''' </summary>
    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(value As String)
            _pICMS = value
        End Set
    End Property

    Private _vBC As String
    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(value As String)
            _vBC = value
        End Set
    End Property

    Private _pRedBC As String
    Public Property pRedBC() As String
        Get
            Return _pRedBC
        End Get
        Set(value As String)
            _pRedBC = value
        End Set
    End Property

    Private _modBC As String
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(value As String)
            _modBC = value
        End Set
    End Property

    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(value As String)
            _CST = value
        End Set
    End Property

    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(value As String)
            _orig = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value becomes an empty string before escaping, so text columns are written as ''
    ''' rather than failing. Numeric fields are concatenated into the SQL without this step.
    ''' </summary>
    Private Function EscapaTexto(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Takes no arguments and returns nothing. All inputs come from the properties, and the result
    ''' exists only as the updated database row.
    ''' </summary>
    Public Sub GravaImposto()

        Try

            Dim T_Val_ICMS As DataTable = New DataTable
            Dim IdRegistro As Double = 0

            Dim valorReduzido, base, icmsOp, icmsDif, icms As Decimal
            valorReduzido = 0
            icmsOp = 0
            base = 0
            icms = 0
            icmsDif = 0


            'Calculando  o icms
            '-------------------
            valorReduzido = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorBC, _pRedBC)
            ' From here on the reduced base is used for the ICMS percentage and written to the vBC
            ' column.
            _valorBC = _valorBC - valorReduzido
            ' The operation ICMS is computed on the reduced base, not on the original ValorBC.
            icmsOp = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorBC, _pICMS)
            ' The deferred amount is a percentage of icmsOp rather than of the base. It goes
            ' through a different helper than the other two percentage steps.
            icmsDif = utilitarios.calculo.PorcentagemCalcularValor(icmsOp, _pDif)
            ' The ICMS actually due is what remains after deferral. This same value is later
            ' written to both valor_icms and 51_vICMS.
            icms = icmsOp - icmsDif


            ' Only rows with excluido=0 count. If several match, the first row returned is used.
            T_Val_ICMS = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If T_Val_ICMS.Rows.Count > 0 Then
                IdRegistro = T_Val_ICMS.Rows(0).Item("id")
            Else

                'Tento gravar o Registro inicial para obter o ID
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaTexto(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")

                ' The same query is repeated to get the generated id, rather than reading it from
                ' the insert. This relies on the new row matching the key and having excluido=0.
                T_Val_ICMS = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If T_Val_ICMS.Rows.Count > 0 Then
                    IdRegistro = T_Val_ICMS.Rows(0).Item("id")
                Else
                    ' This is reached only when the row still cannot be found after the insert.
                    ' The update is then skipped entirely.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If


            ' The statement rewrites every stored field on each call, including codigo_produto and
            ' the timestamp from ObterDataHoraPadraoMysql. Calling it again for the same key
            ' replaces the earlier figures instead of adding a new row.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_nota_icms set " & _
                                                          "datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "'," & _
                                                          "data_base='" & MdlFuncoesGerais.FormataDataMysql(_dataEmissao) & "'," & _
                                                          "numero_orcamento='" & _numeroOrcamento & "'," & _
                                                          "codigo_produto='" & _codigoProduto & "'," & _
                                                          "descricao='" & EscapaTexto(_descricaoProduto) & "'," & _
                                                          "51_orig='" & EscapaTexto(_orig) & "'," & _
                                                          "51_CST='" & EscapaTexto(_CST) & "'," & _
                                                          "grupo_icms='" & EscapaTexto(_grupoIcms) & "'," & _
                                                          "51_pICMS='" & MdlFuncoesGerais.FormataMoedaMysql(_pICMS) & "'," & _
                                                          "51_pRedBC='" & MdlFuncoesGerais.FormataMoedaMysql(_pRedBC) & "'," & _
                                                          "51_vICMSOp='" & MdlFuncoesGerais.FormataMoedaMysql(icmsOp) & "'," & _
                                                          "51_pDif='" & MdlFuncoesGerais.FormataMoedaMysql(_pDif) & "'," & _
                                                          "valor_icms='" & MdlFuncoesGerais.FormataMoedaMysql(icms) & "'," & _
                                                          "vBC='" & MdlFuncoesGerais.FormataMoedaMysql(_valorBC) & "'," & _
                                                          "51_vICMSDif='" & MdlFuncoesGerais.FormataMoedaMysql(icmsDif) & "'," & _
                                                          "51_vICMS='" & MdlFuncoesGerais.FormataMoedaMysql(icms) & "'" & _
                                                          " where id='" & IdRegistro & "'")

        Catch ex As Exception

            ' Any failure, from SQL or from conversion, reaches the caller as a plain Exception
            ' that carries only the original message. The original exception type and stack are
            ' not kept.
            Throw New Exception(ex.Message)

        End Try


    End Sub

End Class
