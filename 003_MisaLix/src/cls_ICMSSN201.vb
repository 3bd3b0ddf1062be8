''' <summary>
''' Collects one product's ICMS values for CSOSN 201 and saves them to the gw_nota_icms table.
''' Callers fill the properties, which only store their fields, and then call GravaImposto. That
''' method derives the credit, the ST base and the ST tax from ValorBC and the percentage strings.
''' It then finds or inserts the row matching store, control number and product, and overwrites that
''' row's columns with the results. Store, control number and product must be set before the call,
''' because they form the lookup key.
''' </summary>
Public Class cls_ICMSSN201

    Private _orig As String
    Private _CSOSN As String
    Private _modBCST As String
    Private _pMVAST As String
    Private _pRedBCST As String
    ''' <summary>
    ''' vBCST, vICMSST and vCredICMSSN keep whatever callers set. GravaImposto writes its own
    ''' computed values to the matching columns instead of reading these.
    ''' </summary>
    Private _vBCST As String
    Private _pICMSST As String
    Private _vICMSST As String
    ''' <summary>
    ''' The percentage fields are strings that GravaImposto converts with CDbl. Each must hold a
    ''' number parseable in the current culture, or the save fails with an exception.
    ''' </summary>
    Private _pCredSN As String
    Private _vCredICMSSN As String
    ''' <summary>
    ''' The numeric key fields are Doubles concatenated straight into the SQL text, so their
    ''' current-culture string form becomes the quoted value.
    ''' </summary>
    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As DateTime
    Private _codigoProduto As Double
    Private _idLojaCadastro As Double
    Private _descricaoProduto As String
    Private _grupoIcms As String
    Private _vBC As String
    ''' <summary>
    ''' ValorBC is the base for every amount GravaImposto computes.
    ''' </summary>
    Private _valorBC As Decimal
    Private _CST As String

    Public Property CST() As String
        Get
            Return _CST
        End Get

        Set(ByVal value As String)
            _CST = value
        End Set
    End Property

    Public Property ValorBC() As Decimal
        Get
            Return _valorBC
        End Get

        Set(ByVal value As Decimal)
            _valorBC = value
        End Set
    End Property

    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get

        Set(ByVal value As String)
            _grupoIcms = value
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

    Public Property DataEmissao() As DateTime
        Get
            Return _dataEmissao
        End Get

        Set(ByVal value As DateTime)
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

    Public Property vCredICMSSN() As String
        Get
            Return _vCredICMSSN
        End Get

        Set(ByVal value As String)
            _vCredICMSSN = value
        End Set
    End Property

    Public Property pCredSN() As String
        Get
            Return _pCredSN
        End Get

        Set(ByVal value As String)
            _pCredSN = value
        End Set
    End Property

    Public Property vICMSST() As String
        Get
            Return _vICMSST
        End Get

        Set(ByVal value As String)
            _vICMSST = value
        End Set
    End Property

    Public Property pICMSST() As String
        Get
            Return _pICMSST
        End Get

        Set(ByVal value As String)
            _pICMSST = value
        End Set
    End Property

    Public Property vBCST() As String
        Get
            Return _vBCST
        End Get

        Set(ByVal value As String)
            _vBCST = value
        End Set
    End Property

    Public Property pRedBCST() As String
        Get
            Return _pRedBCST
        End Get

        Set(ByVal value As String)
            _pRedBCST = value
        End Set
    End Property

    Public Property pMVAST() As String
        Get
            Return _pMVAST
        End Get

        Set(ByVal value As String)
            _pMVAST = value
        End Set
    End Property

    Public Property modBCST() As String
        Get
            Return _modBCST
        End Get

        Set(ByVal value As String)
            _modBCST = value
        End Set
    End Property

    Public Property CSOSN() As String
        Get
            Return _CSOSN
        End Get

        Set(ByVal value As String)
            _CSOSN = value
        End Set
    End Property

    Public Property orig() As String
        Get
            Return _orig
        End Get

        Set(ByVal value As String)
            _orig = value
        End Set
    End Property

    Private Shared Function EscapaSql(ByVal valor As Object) As String
        ' Nothing becomes an empty string, so unset text properties still produce a well-formed
        ' quoted literal.
        If valor Is Nothing Then Return ""
        ' MySqlHelper.EscapeString escapes quotes and backslashes so the value can sit inside the
        ' single-quoted literals of the built statements.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(valor))
    End Function

    Public Sub GravaImposto()
        Try
            Dim DtUpdate As New DataTable
            Dim IdUpdateItem As Double = 0
            Dim VlIcmsCreditoSn As Double = 0
            Dim VlMvastVal As Double = 0
            Dim VlMvastIcms As Double = 0
            Dim ValorBcSt As Double = 0
            Dim VlIcmsSt As Double = 0

            ' The credit uses the base and pCredSN. VlIcmsSt, the ST tax on the plain base, is
            ' kept only so it can be subtracted further down.
            VlIcmsCreditoSn = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pCredSN)))
            VlIcmsSt = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pICMSST)))
            ' The ST base grows by the pMVAST margin: the margin amount goes through the formatter
            ' before the base is added back.
            VlMvastVal = CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, CDbl(_pMVAST)))) + CDbl(_valorBC)
            ' Suppose the percentage helper returns that percent of its first argument. Then base
            ' 100, pMVAST 40, pRedBCST 10 and pICMSST 18 give 140, a reduction of 14, an ST base
            ' of 126, and 22.68 minus 18 = 4.68 as the ST tax.
            ValorBcSt = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(VlMvastVal, CDbl(_pRedBCST)))
            VlMvastVal = VlMvastVal - ValorBcSt
            VlMvastIcms = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(VlMvastVal, _pICMSST))
            ' Subtracting the tax on the plain base leaves only the tax on the extra ST base,
            ' which is the value the 201_vICMSST column receives.
            VlMvastIcms -= VlIcmsSt

            ' Looks for the live row (excluido=0) for this store, control number and product. The
            ' first match is reused, so repeated saves update that row rather than adding
            ' duplicates.
            DtUpdate = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If DtUpdate.Rows.Count > 0 Then
                IdUpdateItem = DtUpdate.Rows(0)("id")
            Else
                ' Creates the row with only the key and operator columns, the operator data coming
                ' from NumeroCaixa, CodigoUsuarioAbertura and NomeUsuarioAbertura. All tax columns
                ' are filled by the update below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")

                ' Re-reading with the same filter is how the new row's id is obtained after the
                ' insert.
                DtUpdate = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If DtUpdate.Rows.Count > 0 Then
                    IdUpdateItem = DtUpdate.Rows(0)("id")
                Else
                    ' An insert that cannot be read back stops the save before any update runs.
                    Throw New System.Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' The 201_vBCST column receives the margin-raised value after the pRedBCST reduction. vBC and valor_icms are always
            ' written as zero. 201_CSOSN takes the CST property, so callers must set CST; CSOSN is
            ' not read here.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',201_orig='" & EscapaSql(_orig) & "',201_CSOSN='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',201_vICMSST='" & FormataMoedaMysql(VlMvastIcms) & "',vBC='" & FormataMoedaMysql(0) & "',valor_icms='" & FormataMoedaMysql(0) & "',201_pMVAST='" & FormataMoedaMysql(_pMVAST) & "',201_pRedBCST='" & FormataMoedaMysql(_pRedBCST) & "',201_vBCST='" & FormataMoedaMysql(VlMvastVal) & "',201_pICMSST='" & FormataMoedaMysql(_pICMSST) & "',201_vICMSST='" & FormataMoedaMysql(VlMvastIcms) & "',201_pCredSN='" & FormataMoedaMysql(_pCredSN) & "',201_vCredICMSSN='" & FormataMoedaMysql(VlIcmsCreditoSn) & "' where id='" & IdUpdateItem & "'")
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message, whether the
            ' failure came from parsing, the database or the missing row.
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

End Class
