''' <summary>
''' Represents one product line of a sales invoice. ValidaProduto checks the line, GravaProduto
''' saves it and GravaImposto writes its taxes. The Obter* functions total every live line of the
''' invoice identified by IdLojaCadastro and NumeroControle.
''' </summary>
Public Class cls_produto
    ''' <summary>
    ''' The tax writers are created once per instance and reused. Each handler below sets only some
    ''' of their properties, so anything it does not set keeps what an earlier call on this instance
    ''' left there.
    ''' </summary>
    Public Imposto As New cls_nfe_impostos
    ''' <summary>
    ''' Product record loader shared by ValidaProduto, GravaImposto and IPI. Both public methods
    ''' reload it by the internal product code. IPI reads the classification, rate, seal and
    ''' enquadramento values from whatever the last load left in it, so IPI depends on GravaImposto
    ''' having reloaded the product just before.
    ''' </summary>
    Private cadastroProduto As New cls_produto_venda
    ''' <summary>
    ''' NCM lookup used only by ValidaProduto. Its Extipi value is copied to _EXTIPI after
    ''' ConsultaNcm returns, whether or not the lookup found the code.
    ''' </summary>
    Private CadastroNcm As New cls_Ncm
    ''' <summary>
    ''' CFOP lookup used only by ValidaProduto to check _CFOP. A failed lookup adds an occurrence
    ''' but never changes the CFOP that is saved.
    ''' </summary>
    Private cadastroCfop As New cls_Cfop
    Public NFeTotal As New cls_total_nfe
#Region "Dados da Nota"
    ''' <summary>
    ''' The item fields from here down are held as text. Only qCom and vUnCom are checked as
    ''' numbers, in ValidaProduto, and GravaProduto formats those two with four decimals, so a
    ''' caller must fill them with numeric text before validating.
    ''' </summary>
    Private _nItem As String
    Private _cProd As String
    ''' <summary>
    ''' Filled from the product record's EAN in ValidaProduto, replacing any caller value.
    ''' GravaProduto writes it to both codigo_barras and codigo_ean.
    ''' </summary>
    Private _cEAN As String
    Private _xProd As String
    ''' <summary>
    ''' Filled from the product record during ValidaProduto and written as codigo_ncm. It is copied
    ''' even when the NCM checks add an occurrence.
    ''' </summary>
    Private _NCM As String
    Private _NVE As String
    Private _EXTIPI As String
    ''' <summary>
    ''' Supplied by the caller and never derived from the product. ValidaProduto only checks it
    ''' against the CFOP lookup, and GravaProduto stores it unchanged.
    ''' </summary>
    Private _CFOP As String
    Private _uCom As String
    ''' <summary>
    ''' Quantity as text. ValidaProduto throws at once when it is not numeric and records an
    ''' occurrence when it is zero or negative. The same text is passed on as QtdProduto to the PIS
    ''' and COFINS writers.
    ''' </summary>
    Private _qCom As String
    ''' <summary>
    ''' Unit price as text. A non-numeric or non-positive value becomes an occurrence, and
    ''' GravaProduto stores it with four decimals.
    ''' </summary>
    Private _vUnCom As String
    Private _vProd As String
    Private _cEANTrib As String
    Private _uTrib As String
    Private _qTrib As String
    Private _vUnTrib As String
    ''' <summary>
    ''' Freight, insurance, discount and other charges are kept as text and converted where they are
    ''' used.
    ''' </summary>
    Private _vFrete As String
    Private _vSeg As String
    Private _vDesc As String
    Private _vOutro As String
    ''' <summary>
    ''' Set to COMPOE by every pass through ValidaProduto that gets past the early throws, and
    ''' stored as its numeric enum value in somar_produto.
    ''' </summary>
    Private _indTot As NFeIncluirProdutoTotal

    Private _grupo As String
    Private _subgrupo As String
    Private _plano1 As String
    Private _plano2 As String
    Private _plano3 As String
    Private _plano4 As String
    ''' <summary>
    ''' Free-text additional information. GravaProduto strips its accents, keeps the first 500
    ''' characters, trims the result and leaves that shortened text in this field.
    ''' </summary>
    Private _infAdProd As String
    Private _estoque As String

    Private _fatorProduto As String

    ''' <summary>
    ''' Internal product code, required to be numeric text. ValidaProduto and GravaImposto load the
    ''' product by it, and GravaImposto matches gw_nota_produto and gw_nota_icms rows on
    ''' codigo_produto equal to it. GravaProduto keys the line on _cProd instead, so the grupo_icms
    ''' update reaches the saved line only when both fields hold the same text.
    ''' </summary>
    Private _codigoProdutoInterno As String
    Private _unidadeVenda As String
    ''' <summary>
    ''' Set by ValidaProduto from the first character of the product's origin field. When that
    ''' character is not mapped, the field keeps the value it already had. GravaProduto stores it as
    ''' a number, and every ICMS writer receives it as orig.
    ''' </summary>
    Private _origemMercadoria As ProdutoOrigemMercadoria
    Private _qtdUnidadeVenda As Double
    Private _qtdUnidadeCompra As Double
    ''' <summary>
    ''' Line subtotal supplied by the caller. It is the starting point of the IPI, ICMS, PIS and
    ''' COFINS bases in GravaImposto. It is stored as subtotal, which ObterTotalProdutoServico and
    ''' ObterBaseCalculoIcms add up.
    ''' </summary>
    Private _subTotal As Double
    Private _valorST As Double
    ''' <summary>
    ''' Overwritten by IPI() with the value the IPI writer worked out. GravaProduto stores this
    ''' field as it stands when it runs, so the valorIpi column reflects GravaImposto only if
    ''' GravaImposto ran first on this instance.
    ''' </summary>
    Private _valorIPI As Double
    ''' <summary>
    ''' Line total supplied by the caller. GravaProduto stores it in the total column, and
    ''' ObterTotalGeralOrcamento adds those up across the invoice.
    ''' </summary>
    Private _liquido As Double
    ''' <summary>
    ''' Store identifier. Together with _numeroControle it scopes every query in this class, and it
    ''' is copied to each helper and tax writer before they are used.
    ''' </summary>
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' Accumulates validation messages, one per line. ValidaProduto adds to it without clearing it
    ''' and prefixes its header just before throwing. Reusing an instance for another product
    ''' therefore carries the earlier messages and header forward unless the caller resets
    ''' Ocorrencia.
    ''' </summary>
    Private _ocorrencia As String
    ''' <summary>
    ''' Tax amount supplied by the caller. It is stored as valor_tributo and summed by
    ''' ObterValorImpostoVTotTrib.
    ''' </summary>
    Private _valorImposto As Double
    ''' <summary>
    ''' Invoice control number. With the store id it identifies the invoice whose lines are saved,
    ''' finished and totalled.
    ''' </summary>
    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    ''' <summary>
    ''' Issue date. It is stored as data_base and passed to every tax writer.
    ''' </summary>
    Private _dataEmissao As DateTime
    ''' <summary>
    ''' CEST code copied from the product record by ValidaProduto. GravaProduto stores only its
    ''' first seven characters.
    ''' </summary>
    Private _codigoCest As String
    Private _totalLiquido As Double
    ''' <summary>
    ''' Fiscal group, used in GravaImposto as the categoria key into gw_produto_imposto.
    ''' ValidaProduto requires the caller to set it and writes the same value back after loading the
    ''' product, so validation leaves it unchanged.
    ''' </summary>
    Private _grupoFiscal As String
    ''' <summary>
    ''' ICMS base computed in GravaImposto. It goes to the ICMS writers that take a base (as
    ''' ValorBC, or as ValorBaseCalculo for group 101) and to the interstate writer. A value set by
    ''' the caller is always replaced before it is used.
    ''' </summary>
    Private _valorBaseCalculo As Double
    ''' <summary>
    ''' IPI base. It is computed at the start of the tax step and handed to the IPI writer as vBC.
    ''' </summary>
    Private _valorBaseIpi As Decimal
    ''' <summary>
    ''' Decides whether the IPI value is added to the ICMS base. Only NFeConsumidorFinal.SIM adds
    ''' it, and the PIS and COFINS bases ignore this setting.
    ''' </summary>
    Private _consumidorFinal As NFeConsumidorFinal
    ''' <summary>
    ''' PIS base computed in GravaImposto from the bc_pis_* flags and passed to the PIS writer.
    ''' </summary>
    Private _valorBasePis As Decimal
    ''' <summary>
    ''' Destination state. With the origin state it selects the fiscal row in gw_produto_imposto, so
    ''' a pair of states with no configured row stops GravaImposto before anything is written.
    ''' </summary>
    Private _estadoDestinatario As String
    Private _estadoOrigem As String
    ''' <summary>
    ''' COFINS base computed from the bc_cofins_* flags and passed to the COFINS writer.
    ''' </summary>
    Private _valorBaseCofins As Decimal
    ''' <summary>
    ''' The ST percentages are supplied by the caller rather than read from the fiscal row. They are
    ''' passed to the groups with substitution: 10, 30, 70, 201, 202 and 203.
    ''' </summary>
    Private _pMVAST As Double
    Private _pRedBCST As Double
    Private _pICMSST As Double

#End Region

    Public Property PICMSST() As Double
        Get
            Return _pICMSST
        End Get
        Set(ByVal value As Double)
            _pICMSST = value
        End Set
    End Property

    Public Property PRedBCST() As Double
        Get
            Return _pRedBCST
        End Get
        Set(ByVal value As Double)
            _pRedBCST = value
        End Set
    End Property

    Public Property PMVAST() As Double
        Get
            Return _pMVAST
        End Get
        Set(ByVal value As Double)
            _pMVAST = value
        End Set
    End Property

    ''' <summary>
    ''' GravaImposto recomputes this base, so reading it is only meaningful after that call, and a
    ''' value set beforehand is discarded.
    ''' </summary>
    Public Property ValorBaseCofins() As Decimal
        Get
            Return _valorBaseCofins
        End Get
        Set(ByVal value As Decimal)
            _valorBaseCofins = value
        End Set
    End Property

    Public Property EstadoOrigem() As String
        Get
            Return _estadoOrigem
        End Get
        Set(ByVal value As String)
            _estadoOrigem = value
        End Set
    End Property

    Public Property EstadoDestinatario() As String
        Get
            Return _estadoDestinatario
        End Get
        Set(ByVal value As String)
            _estadoDestinatario = value
        End Set
    End Property

    ''' <summary>
    ''' Recomputed by GravaImposto before the PIS writer reads it, so a value set before that call
    ''' has no effect.
    ''' </summary>
    Public Property ValorBasePis() As Decimal
        Get
            Return _valorBasePis
        End Get
        Set(ByVal value As Decimal)
            _valorBasePis = value
        End Set
    End Property

    Public Property ConsumidorFinal() As NFeConsumidorFinal
        Get
            Return _consumidorFinal
        End Get
        Set(ByVal value As NFeConsumidorFinal)
            _consumidorFinal = value
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by GravaImposto with subtotal plus other charges, freight and insurance before
    ''' the IPI writer reads it.
    ''' </summary>
    Public Property ValorBaseIpi() As Decimal
        Get
            Return _valorBaseIpi
        End Get
        Set(ByVal value As Decimal)
            _valorBaseIpi = value
        End Set
    End Property

    ''' <summary>
    ''' Recalculated in GravaImposto from the fiscal row flags, so a value assigned before that call
    ''' never reaches the ICMS writers.
    ''' </summary>
    Public Property ValorBaseCalculo() As Double
        Get
            Return _valorBaseCalculo
        End Get
        Set(ByVal value As Double)
            _valorBaseCalculo = value
        End Set
    End Property

    ''' <summary>
    ''' Must hold the fiscal group before ValidaProduto and GravaImposto are called. ValidaProduto
    ''' throws when it is empty.
    ''' </summary>
    Public Property GrupoFiscal() As String
        Get
            Return _grupoFiscal
        End Get
        Set(ByVal value As String)
            _grupoFiscal = value
        End Set
    End Property

    Public Property TotalLiquido() As Double
        Get
            Return _totalLiquido
        End Get
        Set(ByVal value As Double)
            _totalLiquido = value
        End Set
    End Property

    Public Property CodigoCest() As String
        Get
            Return _codigoCest
        End Get
        Set(ByVal value As String)
            _codigoCest = value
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

    Public Property ValorImposto() As Double
        Get
            Return _valorImposto
        End Get
        Set(ByVal value As Double)
            _valorImposto = value
        End Set
    End Property

    ''' <summary>
    ''' After ValidaProduto throws, this holds the accumulated messages, including the header line
    ''' that method added.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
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

    Public Property Liquido() As Double
        Get
            Return _liquido
        End Get
        Set(ByVal value As Double)
            _liquido = value
        End Set
    End Property

    ''' <summary>
    ''' Replaced by the IPI writer's value during GravaImposto. The ICMS, PIS and COFINS bases read
    ''' the replaced value.
    ''' </summary>
    Public Property ValorIPI() As Double
        Get
            Return _valorIPI
        End Get
        Set(ByVal value As Double)
            _valorIPI = value
        End Set
    End Property

    Public Property ValorST() As Double
        Get
            Return _valorST
        End Get
        Set(ByVal value As Double)
            _valorST = value
        End Set
    End Property

    Public Property SubTotal() As Double
        Get
            Return _subTotal
        End Get
        Set(ByVal value As Double)
            _subTotal = value
        End Set
    End Property

    Public Property QtdUnidadeCompra() As Double
        Get
            Return _qtdUnidadeCompra
        End Get
        Set(ByVal value As Double)
            _qtdUnidadeCompra = value
        End Set
    End Property

    Public Property QtdUnidadeVenda() As Double
        Get
            Return _qtdUnidadeVenda
        End Get
        Set(ByVal value As Double)
            _qtdUnidadeVenda = value
        End Set
    End Property

    ''' <summary>
    ''' Set by ValidaProduto from the product record. A caller value survives only when the
    ''' product's origin character is not recognised.
    ''' </summary>
    Public Property OrigemMercadoria() As ProdutoOrigemMercadoria
        Get
            Return _origemMercadoria
        End Get
        Set(ByVal value As ProdutoOrigemMercadoria)
            _origemMercadoria = value
        End Set
    End Property

    Public Property UnidadeVenda() As String
        Get
            Return _unidadeVenda
        End Get
        Set(ByVal value As String)
            _unidadeVenda = value
        End Set
    End Property

    ''' <summary>
    ''' Must be numeric text, or ValidaProduto throws before loading anything.
    ''' </summary>
    Public Property CodigoProdutoInterno() As String
        Get
            Return _codigoProdutoInterno
        End Get
        Set(ByVal value As String)
            _codigoProdutoInterno = value
        End Set
    End Property

    Public Property FatorProduto() As String
        Get
            Return _fatorProduto
        End Get
        Set(ByVal value As String)
            _fatorProduto = value
        End Set
    End Property

    Public Property Estoque() As String
        Get
            Return _estoque
        End Get
        Set(ByVal value As String)
            _estoque = value
        End Set
    End Property

    Public Property infAdProd() As String
        Get
            Return _infAdProd
        End Get
        Set(ByVal value As String)
            _infAdProd = value
        End Set
    End Property

    Public Property Plano4() As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property

    Public Property Plano3() As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property

    Public Property Plano2() As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property

    Public Property Plano1() As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property

    Public Property SubGrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property

    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property

    ''' <summary>
    ''' Always COMPOE once ValidaProduto has passed its early checks.
    ''' </summary>
    Public Property indTot() As NFeIncluirProdutoTotal
        Get
            Return _indTot
        End Get
        Set(ByVal value As NFeIncluirProdutoTotal)
            _indTot = value
        End Set
    End Property

    Public Property vOutro() As String
        Get
            Return _vOutro
        End Get
        Set(ByVal value As String)
            _vOutro = value
        End Set
    End Property

    ''' <summary>
    ''' When it is not numeric, GravaImposto replaces it with 0 before the bases are worked out.
    ''' </summary>
    Public Property vDesc() As String
        Get
            Return _vDesc
        End Get
        Set(ByVal value As String)
            _vDesc = value
        End Set
    End Property

    Public Property vSeg() As String
        Get
            Return _vSeg
        End Get
        Set(ByVal value As String)
            _vSeg = value
        End Set
    End Property

    Public Property vFrete() As String
        Get
            Return _vFrete
        End Get
        Set(ByVal value As String)
            _vFrete = value
        End Set
    End Property

    Public Property vUnTrib() As String
        Get
            Return _vUnTrib
        End Get
        Set(ByVal value As String)
            _vUnTrib = value
        End Set
    End Property

    Public Property qTrib() As String
        Get
            Return _qTrib
        End Get
        Set(ByVal value As String)
            _qTrib = value
        End Set
    End Property

    Public Property uTrib() As String
        Get
            Return _uTrib
        End Get
        Set(ByVal value As String)
            _uTrib = value
        End Set
    End Property

    Public Property cEANTrib() As String
        Get
            Return _cEANTrib
        End Get
        Set(ByVal value As String)
            _cEANTrib = value
        End Set
    End Property

    Public Property vProd() As String
        Get
            Return _vProd
        End Get
        Set(ByVal value As String)
            _vProd = value
        End Set
    End Property

    Public Property vUnCom() As String
        Get
            Return _vUnCom
        End Get
        Set(ByVal value As String)
            _vUnCom = value
        End Set
    End Property

    Public Property qCom() As String
        Get
            Return _qCom
        End Get
        Set(ByVal value As String)
            _qCom = value
        End Set
    End Property

    Public Property uCom() As String
        Get
            Return _uCom
        End Get
        Set(ByVal value As String)
            _uCom = value
        End Set
    End Property

    ''' <summary>
    ''' Caller-supplied CFOP. It is checked by ValidaProduto but never taken from the product.
    ''' </summary>
    Public Property CFOP() As String
        Get
            Return _CFOP
        End Get
        Set(ByVal value As String)
            _CFOP = value
        End Set
    End Property

    Public Property EXTIPI() As String
        Get
            Return _EXTIPI
        End Get
        Set(ByVal value As String)
            _EXTIPI = value
        End Set
    End Property

    Public Property NVE() As String
        Get
            Return _NVE
        End Get
        Set(ByVal value As String)
            _NVE = value
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by ValidaProduto with the product record's NCM.
    ''' </summary>
    Public Property NCM() As String
        Get
            Return _NCM
        End Get
        Set(ByVal value As String)
            _NCM = value
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by ValidaProduto with the product's description, accents removed and trimmed.
    ''' </summary>
    Public Property xProd() As String
        Get
            Return _xProd
        End Get
        Set(ByVal value As String)
            _xProd = value
        End Set
    End Property

    ''' <summary>
    ''' Overwritten by ValidaProduto with the product record's EAN.
    ''' </summary>
    Public Property cEAN() As String
        Get
            Return _cEAN
        End Get
        Set(ByVal value As String)
            _cEAN = value
        End Set
    End Property

    ''' <summary>
    ''' Product code used as the key of the invoice line in GravaProduto. A second save with the
    ''' same code updates the first line.
    ''' </summary>
    Public Property cProd() As String
        Get
            Return _cProd
        End Get
        Set(ByVal value As String)
            _cProd = value
        End Set
    End Property

    Public Property nItem() As String
        Get
            Return _nItem
        End Get
        Set(ByVal value As String)
            _nItem = value
        End Set
    End Property

    ''' <summary>
    ''' Sums the sender-state interstate ICMS share over the invoice's rows in gw_nota_icms_inter
    ''' and returns 0 when there are none.
    ''' </summary>
    Public Function ObterValorIcmsUfRemetente() As Double
        Try
            Dim dtDados As New DataTable
            ' Only live rows (excluido=0) of this store and control number are summed, so deleted
            ' rows never count.
            dtDados = RealizaConecaoMysqlDataTable("select sum(vICMSUFRemet) as valor_tributo from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            ' An aggregate query always returns one row, and its SUM is NULL when nothing matches.
            ' The NULL test is what turns an invoice with no records into 0.
            If dtDados.Rows.Count > 0 Then
                ' IsDBNull covers the no-match case. A non-null sum, including zero or a negative
                ' figure, is returned as it is.
                If IsDBNull(dtDados.Rows(0).Item("valor_tributo")) = True Then
                    Return 0
                Else
                    ' The cell is an Object, and returning it converts it to Double implicitly.
                    Return dtDados.Rows(0).Item("valor_tributo")
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Rethrowing as a new Exception keeps only the message. Callers can rely on the text
            ' but not on the original exception type or stack.
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Same query shape and NULL handling as ObterValorIcmsUfRemetente, summing the
    ''' destination-state share vICMSUFDest instead.
    ''' </summary>
    Public Function ObterValorIcmsUfDestino() As Double
        Try
            Dim dtDados As New DataTable
            dtDados = RealizaConecaoMysqlDataTable("select sum(vICMSUFDest) as valor_tributo from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_tributo")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_tributo")
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Same pattern again, summing vFCPUFDest over the same rows.
    ''' </summary>
    Public Function ObterValorFCP() As Double
        Try
            Dim dtDados As New DataTable
            dtDados = RealizaConecaoMysqlDataTable("select sum(vFCPUFDest) as valor_tributo from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_tributo")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_tributo")
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the invoice already has at least one live line, whatever the product.
    ''' </summary>
    Public Function VerificaProdutoLancado() As Boolean
        Try
            Dim dtDados As New DataTable
            dtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            ' Only the row count matters. Any live line of the invoice, of any product, makes the
            ' result True.
            If dtDados.Rows.Count > 0 Then
                Return True
            Else
                Return False

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Adds the three ICMS relief columns of groups 20, 30 and 70 across the invoice's live
    ''' gw_nota_icms rows.
    ''' </summary>
    Public Function ObterValorImpostoVICMSDeson() As Decimal
        Try
            Dim dtDados As New DataTable
            ' Only the first column is tested for NULL. With no matching rows, all three sums are
            ' NULL together and 0 is returned.
            dtDados = RealizaConecaoMysqlDataTable("select sum(20_vICMSDeson) as 20_vICMSDeson,sum(30_vICMSDeson) as 30_vICMSDeson, sum(70_vICMSDeson) as 70_vICMSDeson from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("20_vICMSDeson")) = True Then
                    Return 0
                Else
                    ' Each sum is converted with CDbl before adding, and the Double result becomes
                    ' the Decimal return value. Example: sums of 4.50, 0 and 1.25 give 5.75.
                    Return CDbl(dtDados.Rows(0).Item("20_vICMSDeson")) + CDbl(dtDados.Rows(0).Item("30_vICMSDeson")) + CDbl(dtDados.Rows(0).Item("70_vICMSDeson"))
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Unlike the ICMS-group totals, the totals read from gw_nota_produto throw on the empty-result
    ''' branch instead of returning 0.
    ''' </summary>
    Public Function ObterValorImpostoVTotTrib() As Double
        Try
            Dim dtDados As New DataTable
            ' valor_tributo holds the _valorImposto each line had when GravaProduto saved it.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_tributo) as valor_tributo from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_tributo")) = True Then
                    Return 0
                Else
                    ' NULL here means the invoice has no live lines, so 0 is returned rather than
                    ' an error.
                    Return dtDados.Rows(0).Item("valor_tributo")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorImpostoOUTRO() As Double
        Try
            Dim dtDados As New DataTable
            ' valor_acrescimo is the column where GravaProduto stores each line's vOutro.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_acrescimo) as valor_acrescimo from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_acrescimo")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_acrescimo")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorImpostoCOFINS() As Decimal
        Try
            Dim dtDados As New DataTable
            ' Sums vCOFINS over the invoice's live gw_nota_cofins rows.
            dtDados = RealizaConecaoMysqlDataTable("select sum(vCOFINS) as vCOFINS from gw_nota_cofins where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("vCOFINS")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("vCOFINS")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorImpostoPIS() As Double
        Try
            Dim dtDados As New DataTable
            ' Sums vPIS over the invoice's live gw_nota_pis rows, with the same NULL and empty
            ' handling as the COFINS total.
            dtDados = RealizaConecaoMysqlDataTable("select sum(vPIS) as vPIS from gw_nota_pis where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("vPIS")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("vPIS")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorImpostoIPI() As Double
        Try
            Dim dtDados As New DataTable
            ' The sum is aliased as total, and the empty-result message names the IPI instead of
            ' the product.
            dtDados = RealizaConecaoMysqlDataTable("select sum(vIPI) as total from gw_nota_ipi where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("total")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("total")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do ipi,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorImpostoImportacao() As Double
        Try
            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorDesconto() As Double
        Try
            Dim dtDados As New DataTable
            ' valor_desconto holds each line's vDesc as GravaProduto saved it. The 0 that
            ' GravaImposto puts in place of a non-numeric discount reaches this column only if
            ' GravaProduto runs after GravaImposto.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_desconto) as valor_desconto from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_desconto")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_desconto")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorSeguro() As Double
        Try
            Dim dtDados As New DataTable
            ' valor_seguro holds each line's vSeg as saved by GravaProduto.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_seguro) as valor_seguro from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_seguro")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_seguro")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorFrete() As Double
        Try
            Dim dtDados As New DataTable
            ' valor_frete holds each line's vFrete as saved by GravaProduto.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_frete) as valor_frete from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("valor_frete")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("valor_frete")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterTotalProdutoServico() As Double
        Try
            Dim dtDados As New DataTable
            ' Sums subtotal over the live lines. An invoice without lines gives 0 here, not an
            ' error.
            dtDados = RealizaConecaoMysqlDataTable("select sum(subtotal) as total from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("total")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("total")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' This total is required. An invoice with no live lines throws here rather than returning 0.
    ''' </summary>
    Public Function ObterTotalGeralOrcamento() As Double
        Try
            Dim dtDados As New DataTable
            ' total holds each line's _liquido. A NULL sum means there are no live lines and is
            ' treated as an error.
            dtDados = RealizaConecaoMysqlDataTable("select sum(total) as total from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("total")) = True Then
                    Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")

                Else
                    Return dtDados.Rows(0).Item("total")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorST() As Double
        Try
            Dim dtDados As New DataTable
            ' Adds up the ST value of every ICMS group that carries one: 10, 30, 70, 201, 202 and
            ' 203.
            dtDados = RealizaConecaoMysqlDataTable("select sum(10_vICMSST) as 10_vICMSST,sum(30_vICMSST) as 30_vICMSST,sum(70_vICMSST) as 70_vICMSST,sum(201_vICMSST) as 201_vICMSST,sum(202_vICMSST) as 202_vICMSST,sum(203_vICMSST) as 203_vICMSST from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("10_vICMSST")) = True Then
                    Return 0
                Else
                    ' Example: groups 10 and 70 carrying ST of 12 and 3 with the other four at 0
                    ' give 15.
                    Return CDbl(dtDados.Rows(0).Item("10_vICMSST")) + CDbl(dtDados.Rows(0).Item("30_vICMSST")) + CDbl(dtDados.Rows(0).Item("70_vICMSST")) + CDbl(dtDados.Rows(0).Item("201_vICMSST")) + CDbl(dtDados.Rows(0).Item("202_vICMSST")) + CDbl(dtDados.Rows(0).Item("203_vICMSST"))
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorBaseCalculoST() As Double
        Try
            Dim dtDados As New DataTable
            ' Adds up the ST base of the same six groups, with the same NULL handling as
            ' ObterValorST.
            dtDados = RealizaConecaoMysqlDataTable("select sum(10_vBCST) as 10_vBCST,sum(30_vBCST) as 30_vBCST,sum(70_vBCST) as 70_vBCST,sum(201_vBCST) as 201_vBCST,sum(202_vBCST) as 202_vBCST,sum(203_vBCST) as 203_vBCST from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("10_vBCST")) = True Then
                    Return 0
                Else
                    ' Example: ST bases of 120 in group 10 and 80 in group 201, with the rest at
                    ' 0, give 200.
                    Return CDbl(dtDados.Rows(0).Item("10_vBCST")) + CDbl(dtDados.Rows(0).Item("30_vBCST")) + CDbl(dtDados.Rows(0).Item("70_vBCST")) + CDbl(dtDados.Rows(0).Item("201_vBCST")) + CDbl(dtDados.Rows(0).Item("202_vBCST")) + CDbl(dtDados.Rows(0).Item("203_vBCST"))
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorDesoneracao() As Double
        Try
            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    Public Function ObterValorIcms() As Decimal
        Try
            Dim dtDados As New DataTable
            ' Sums valor_icms over the invoice's live gw_nota_icms rows and returns 0 when there
            ' are none.
            dtDados = RealizaConecaoMysqlDataTable("select sum(valor_icms) as total from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("total")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("total")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Recomputes a gross base from all lines: subtotal plus freight, insurance and other charges,
    ''' less discount. The per-group bc_icms_* flags are ignored here. Example: 200 + 10 + 5 + 3 - 8
    ''' = 210. An invoice with no lines throws.
    ''' </summary>
    Public Function ObterBaseCalculoIcms() As Double
        Try

            Dim dtDados As New DataTable
            Dim Total As Double
            ' Total is always assigned before it is returned, so this initial 0 is never the
            ' result.
            Total = 0
            dtDados = RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(valor_frete) as valor_frete,sum(valor_seguro) as valor_seguro,sum(valor_desconto) as valor_desconto,sum(valor_acrescimo) as valor_acrescimo from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("subtotal")) = True Then
                    Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")

                Else
                    ' All five sums are converted with CDbl. Only subtotal is tested for NULL, and
                    ' when lines exist all five are sums over the same rows.
                    Total = CDbl(dtDados.Rows(0).Item("subtotal")) + CDbl(dtDados.Rows(0).Item("valor_frete")) + CDbl(dtDados.Rows(0).Item("valor_seguro")) + CDbl(dtDados.Rows(0).Item("valor_acrescimo"))
                    Total = Total - CDbl(dtDados.Rows(0).Item("valor_desconto"))
                    Return Total
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Returns the sum of vBC as recorded in gw_nota_icms, not a figure recomputed from the lines
    ''' as ObterBaseCalculoIcms does.
    ''' </summary>
    Public Function ObterValorBaseCalculoImposto() As Decimal
        Try

            Dim dtDados As New DataTable
            Dim Total As Double
            Total = 0
            ' vBC is summed from gw_nota_icms for the invoice and gives 0 when no rows match.
            dtDados = RealizaConecaoMysqlDataTable("select sum(vBC) as vBC from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dtDados.Rows.Count > 0 Then
                If IsDBNull(dtDados.Rows(0).Item("vBC")) = True Then
                    Return 0
                Else
                    Return dtDados.Rows(0).Item("vBC")
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total do produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Records the interstate ICMS share for the line. It gets the same ICMS base as the regular
    ''' group and the fiscal row's categoria, but no CST, origin or rates.
    ''' </summary>
    Private Sub IcmsInterEstadual(ByVal dtDados As DataTable)
        Try
            ' Every handler starts by copying the same identity fields: product code, issue date,
            ' cleaned description, store, control number and budget number.
            Imposto.ICMSInterEstadual.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSInterEstadual.DataEmissao = _dataEmissao
            Imposto.ICMSInterEstadual.DescricaoProduto = _xProd
            Imposto.ICMSInterEstadual.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSInterEstadual.NumeroControle = _numeroControle
            Imposto.ICMSInterEstadual.NumeroOrcamento = _numeroOrcamento
            Imposto.ICMSInterEstadual.ValorBC = _valorBaseCalculo
            ' categoria is the key the fiscal row was selected by, so it equals _grupoFiscal.
            Imposto.ICMSInterEstadual.Categoria = dtDados.Rows(0).Item("categoria")

            ' This runs after the regular ICMS record for the line has been written.
            Imposto.ICMSInterEstadual.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 90 gets only identity, CST, origin and label from this class. No base or rates are set
    ''' here.
    ''' </summary>
    Private Sub Icms90(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS90.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS90.DataEmissao = _dataEmissao
            Imposto.ICMS90.DescricaoProduto = _xProd
            Imposto.ICMS90.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS90.NumeroControle = _numeroControle
            Imposto.ICMS90.NumeroOrcamento = _numeroOrcamento
            ' The first two characters of the label form the CST, e.g. "90=Outros" gives "90".
            Imposto.ICMS90.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS90.orig = _origemMercadoria

            Imposto.ICMS90.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")

            Imposto.ICMS90.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 60 gets the same fields as group 90: identity, CST, origin and label, with no base or
    ''' rates.
    ''' </summary>
    Private Sub Icms60(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS60.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS60.DataEmissao = _dataEmissao
            Imposto.ICMS60.DescricaoProduto = _xProd
            Imposto.ICMS60.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS60.NumeroControle = _numeroControle
            Imposto.ICMS60.NumeroOrcamento = _numeroOrcamento
            Imposto.ICMS60.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS60.orig = _origemMercadoria

            Imposto.ICMS60.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")

            Imposto.ICMS60.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Deferral group. The base is the computed ICMS base, and the three percentages come from the
    ''' fiscal row.
    ''' </summary>
    Private Sub Icms51(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS51.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS51.DataEmissao = _dataEmissao
            Imposto.ICMS51.DescricaoProduto = _xProd
            Imposto.ICMS51.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS51.NumeroControle = _numeroControle
            Imposto.ICMS51.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS51.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMS51.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS51.orig = _origemMercadoria

            ' Group 51 takes its rate, reduction and deferral percentages from the fiscal row's
            ' icms51_* columns.
            Imposto.ICMS51.pICMS = dtDados.Rows(0).Item("icms51_pICMS")
            Imposto.ICMS51.pRedBC = dtDados.Rows(0).Item("icms51_pRedBC")
            Imposto.ICMS51.pDif = dtDados.Rows(0).Item("icms51_pDif")
            ' The ICMS base was computed in GravaImposto before the dispatch reached this handler.
            Imposto.ICMS51.ValorBC = _valorBaseCalculo

            Imposto.ICMS51.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Single handler for the exempt, untaxed and suspended groups. The base is passed, but no rate
    ''' is set.
    ''' </summary>
    Private Sub Icms40(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS40.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS40.DataEmissao = _dataEmissao
            Imposto.ICMS40.DescricaoProduto = _xProd
            Imposto.ICMS40.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS40.NumeroControle = _numeroControle
            Imposto.ICMS40.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS40.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            ' Groups 40, 41 and 50 share this handler. The two-character CST taken from the label
            ' tells them apart, e.g. "41=Não tributada" gives "41".
            Imposto.ICMS40.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS40.orig = _origemMercadoria
            Imposto.ICMS40.ValorBC = _valorBaseCalculo
            ' Group 40 sends an empty relief reason, while groups 20 and 30 read theirs from the
            ' fiscal row.
            Imposto.ICMS40.motDesICMS = ""
            Imposto.ICMS40.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 70 combines a reduced own base, with pRedBC and pICMS from the icms70_ columns, and
    ''' substitution using the caller's ST percentages and the line's IPI value.
    ''' </summary>
    Private Sub Icms70(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS70.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS70.DataEmissao = _dataEmissao
            Imposto.ICMS70.DescricaoProduto = _xProd
            Imposto.ICMS70.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS70.NumeroControle = _numeroControle
            Imposto.ICMS70.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS70.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMS70.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS70.orig = _origemMercadoria

            Imposto.ICMS70.pRedBC = dtDados.Rows(0).Item("icms70_pRedBC")
            Imposto.ICMS70.pICMS = dtDados.Rows(0).Item("icms70_pICMS")
            Imposto.ICMS70.pMVAST = _pMVAST
            Imposto.ICMS70.pRedBCST = _pRedBCST
            Imposto.ICMS70.pICMSST = _pICMSST
            Imposto.ICMS70.ValorBC = _valorBaseCalculo
            ' _valorIPI has already been refreshed by IPI() by the time this runs.
            Imposto.ICMS70.ValorIPi = _valorIPI

            Imposto.ICMS70.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 30 sets no own rate. It passes the substitution percentages, the base, the IPI value
    ''' and the relief reason from icms30_motDesICMS.
    ''' </summary>
    Private Sub Icms30(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS30.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS30.DataEmissao = _dataEmissao
            Imposto.ICMS30.DescricaoProduto = _xProd
            Imposto.ICMS30.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS30.NumeroControle = _numeroControle
            Imposto.ICMS30.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS30.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMS30.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS30.orig = _origemMercadoria

            Imposto.ICMS30.pMVAST = _pMVAST
            Imposto.ICMS30.pRedBCST = _pRedBCST
            Imposto.ICMS30.pICMSST = _pICMSST
            Imposto.ICMS30.ValorBC = _valorBaseCalculo
            Imposto.ICMS30.motDesICMS = dtDados.Rows(0).Item("icms30_motDesICMS")
            ' Groups 10, 30 and 70 are the only ICMS groups that receive the IPI value.
            Imposto.ICMS30.ValorIPi = _valorIPI
            Imposto.ICMS30.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 20 takes its rate and reduction from the icms20_ columns and receives no ST
    ''' percentages or IPI value.
    ''' </summary>
    Private Sub Icms20(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS20.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS20.DataEmissao = _dataEmissao
            Imposto.ICMS20.DescricaoProduto = _xProd
            Imposto.ICMS20.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS20.NumeroControle = _numeroControle
            Imposto.ICMS20.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS20.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMS20.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS20.orig = _origemMercadoria

            Imposto.ICMS20.pICMS = dtDados.Rows(0).Item("icms20_pICMS")
            Imposto.ICMS20.pRedBC = dtDados.Rows(0).Item("icms20_pRedBC")

            Imposto.ICMS20.ValorBC = _valorBaseCalculo
            Imposto.ICMS20.motDesICMS = dtDados.Rows(0).Item("icms20_motDesICMS")
            Imposto.ICMS20.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Simples Nacional with credit and substitution. The credit rate comes from CSOSN201_pCredSN
    ''' and the ST percentages from the caller.
    ''' </summary>
    Private Sub Icms201(ByVal dtDados As DataTable)
        Try
            Imposto.ICMSSN201.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN201.DataEmissao = _dataEmissao
            Imposto.ICMSSN201.DescricaoProduto = _xProd
            Imposto.ICMSSN201.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN201.NumeroControle = _numeroControle
            Imposto.ICMSSN201.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN201.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            ' Simples Nacional codes are three digits, so three characters are taken. For example,
            ' a label starting "201=" gives "201".
            Imposto.ICMSSN201.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 3)
            Imposto.ICMSSN201.orig = _origemMercadoria
            Imposto.ICMSSN201.pCredSN = dtDados.Rows(0).Item("CSOSN201_pCredSN")
            ' The base and the three ST percentages are passed the same way as in the 202 and 203
            ' handlers.
            Imposto.ICMSSN201.ValorBC = _valorBaseCalculo
            Imposto.ICMSSN201.pMVAST = _pMVAST
            Imposto.ICMSSN201.pRedBCST = _pRedBCST
            Imposto.ICMSSN201.pICMSST = _pICMSST

            Imposto.ICMSSN201.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 202 passes the base and ST percentages without a credit rate and marks the writer as
    ''' handling a 202 line.
    ''' </summary>
    Private Sub Icms202(ByVal dtDados As DataTable)
        Try
            Imposto.ICMSSN202.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN202.DataEmissao = _dataEmissao
            Imposto.ICMSSN202.DescricaoProduto = _xProd
            Imposto.ICMSSN202.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN202.NumeroControle = _numeroControle
            Imposto.ICMSSN202.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN202.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMSSN202.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 3)
            Imposto.ICMSSN202.orig = _origemMercadoria
            Imposto.ICMSSN202.ValorBC = _valorBaseCalculo
            Imposto.ICMSSN202.pMVAST = _pMVAST
            Imposto.ICMSSN202.pRedBCST = _pRedBCST
            Imposto.ICMSSN202.pICMSST = _pICMSST
            ' This flag is set on each call because the same writer object also serves group 203.
            Imposto.ICMSSN202.Grupo202 = True

            Imposto.ICMSSN202.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    Private Sub Icms203(ByVal dtDados As DataTable)
        Try
            ' Sets the same properties as Icms202, in the same order and on the same writer
            ' object, apart from the flag below.
            Imposto.ICMSSN202.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN202.DataEmissao = _dataEmissao
            Imposto.ICMSSN202.DescricaoProduto = _xProd
            Imposto.ICMSSN202.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN202.NumeroControle = _numeroControle
            Imposto.ICMSSN202.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN202.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMSSN202.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 3)
            Imposto.ICMSSN202.orig = _origemMercadoria
            Imposto.ICMSSN202.ValorBC = _valorBaseCalculo
            Imposto.ICMSSN202.pMVAST = _pMVAST
            Imposto.ICMSSN202.pRedBCST = _pRedBCST
            Imposto.ICMSSN202.pICMSST = _pICMSST
            ' Group 203 reuses the ICMSSN202 writer. Grupo202 set to False is the only setting
            ' here that tells it apart from a 202 line. Both handlers set it explicitly because
            ' the writer object is kept between calls.
            Imposto.ICMSSN202.Grupo202 = False

            Imposto.ICMSSN202.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Group 10 takes its own rate from icms10_pICMS. Substitution uses the caller's percentages
    ''' and the line's IPI value, which IPI() set earlier in GravaImposto.
    ''' </summary>
    Private Sub Icms10(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS10.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS10.DataEmissao = _dataEmissao
            Imposto.ICMS10.DescricaoProduto = _xProd
            Imposto.ICMS10.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS10.NumeroControle = _numeroControle
            Imposto.ICMS10.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS10.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMS10.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS10.orig = _origemMercadoria
            Imposto.ICMS10.pICMS = dtDados.Rows(0).Item("icms10_pICMS")
            Imposto.ICMS10.ValorBC = _valorBaseCalculo
            Imposto.ICMS10.pMVAST = _pMVAST
            Imposto.ICMS10.pRedBCST = _pRedBCST
            Imposto.ICMS10.pICMSST = _pICMSST
            ' This property is spelled ValorIPI here, while groups 30 and 70 use ValorIPi. VB
            ' treats both spellings as the same name.
            Imposto.ICMS10.ValorIPI = _valorIPI
            Imposto.ICMS10.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Full taxation. The writer gets the rate from icms00_pICMS and the computed ICMS base.
    ''' </summary>
    Private Sub Icms00(ByVal dtDados As DataTable)
        Try
            Imposto.ICMS00.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMS00.DataEmissao = _dataEmissao
            Imposto.ICMS00.DescricaoProduto = _xProd
            Imposto.ICMS00.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMS00.NumeroControle = _numeroControle
            Imposto.ICMS00.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMS00.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")

            ' The CST is the first two characters of the group label. For example, "00=Tributada
            ' integralmente" gives "00".
            Imposto.ICMS00.CST = Mid(dtDados.Rows(0).Item("grupo_icms"), 1, 2)
            Imposto.ICMS00.orig = _origemMercadoria
            Imposto.ICMS00.pICMS = dtDados.Rows(0).Item("icms00_pICMS")
            Imposto.ICMS00.ValorBC = _valorBaseCalculo

            Imposto.ICMS00.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Simples Nacional groups without rates take their CSOSN and label from constants here, not
    ''' from the fiscal row.
    ''' </summary>
    Private Sub Icms900()
        Try
            Imposto.ICMSSN900.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN900.DataEmissao = _dataEmissao
            Imposto.ICMSSN900.DescricaoProduto = _xProd
            Imposto.ICMSSN900.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN900.NumeroControle = _numeroControle
            Imposto.ICMSSN900.NumeroOrcamento = _numeroOrcamento

            ' The CSOSN and the label are fixed text. The label is identical to the Case label
            ' that sends the line here.
            Imposto.ICMSSN900.CSOSN = "900"
            Imposto.ICMSSN900.orig = _origemMercadoria
            Imposto.ICMSSN900.GrupoIcms = "900=Outros"

            Imposto.ICMSSN900.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Same shape as Icms900, with CSOSN 500 and its fixed label. No base or rates are passed.
    ''' </summary>
    Private Sub Icms500()
        Try
            Imposto.ICMSSN500.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN500.DataEmissao = _dataEmissao
            Imposto.ICMSSN500.DescricaoProduto = _xProd
            Imposto.ICMSSN500.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN500.NumeroControle = _numeroControle
            Imposto.ICMSSN500.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN500.CSOSN = "500"
            Imposto.ICMSSN500.orig = _origemMercadoria
            Imposto.ICMSSN500.GrupoIcms = "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"

            Imposto.ICMSSN500.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Same shape as Icms900, with CSOSN 400 and its fixed label. No base or rates are passed.
    ''' </summary>
    Private Sub Icms400()
        Try
            Imposto.ICMSSN400.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN400.DataEmissao = _dataEmissao
            Imposto.ICMSSN400.DescricaoProduto = _xProd
            Imposto.ICMSSN400.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN400.NumeroControle = _numeroControle
            Imposto.ICMSSN400.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN400.CSOSN = "400"
            Imposto.ICMSSN400.orig = _origemMercadoria
            Imposto.ICMSSN400.GrupoIcms = "400=Não tributada pelo Simples Nacional"

            Imposto.ICMSSN400.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Same shape as Icms900, with CSOSN 300 and the fixed label "300=Imune".
    ''' </summary>
    Private Sub Icms300()
        Try
            Imposto.ICMSSN300.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN300.DataEmissao = _dataEmissao
            Imposto.ICMSSN300.DescricaoProduto = _xProd
            Imposto.ICMSSN300.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN300.NumeroControle = _numeroControle
            Imposto.ICMSSN300.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN300.CSOSN = "300"
            Imposto.ICMSSN300.orig = _origemMercadoria
            Imposto.ICMSSN300.GrupoIcms = "300=Imune"

            Imposto.ICMSSN300.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Same shape as Icms900, with CSOSN 103 and its fixed label.
    ''' </summary>
    Private Sub Icms103()
        Try
            Imposto.ICMSSN103.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN103.DataEmissao = _dataEmissao
            Imposto.ICMSSN103.DescricaoProduto = _xProd
            Imposto.ICMSSN103.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN103.NumeroControle = _numeroControle
            Imposto.ICMSSN103.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN103.CSOSN = "103"
            Imposto.ICMSSN103.orig = _origemMercadoria
            Imposto.ICMSSN103.GrupoIcms = "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"

            Imposto.ICMSSN103.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' The CSOSN is fixed as "101", but unlike the fixed-label handlers the label is taken from the
    ''' fiscal row.
    ''' </summary>
    Private Sub Icms101(ByVal dtDados As DataTable)
        Try
            Imposto.ICMSSN101.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN101.DataEmissao = _dataEmissao
            Imposto.ICMSSN101.DescricaoProduto = _xProd
            Imposto.ICMSSN101.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN101.NumeroControle = _numeroControle
            Imposto.ICMSSN101.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN101.GrupoIcms = dtDados.Rows(0).Item("grupo_icms")
            Imposto.ICMSSN101.CSOSN = "101"
            Imposto.ICMSSN101.orig = _origemMercadoria
            ' The credit rate is read from the row and the base from the computed ICMS base. No ST
            ' values are passed.
            Imposto.ICMSSN101.pCredSN = dtDados.Rows(0).Item("CSOSN101_pCredSN")
            ' Group 101 receives its base through ValorBaseCalculo and its credit rate from the
            ' fiscal row's CSOSN101_pCredSN.
            Imposto.ICMSSN101.ValorBaseCalculo = _valorBaseCalculo
            Imposto.ICMSSN101.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' CSOSN 102 with a fixed label. No base or rates are passed.
    ''' </summary>
    Private Sub Icms102()
        Try
            Imposto.ICMSSN102.CodigoProduto = CodigoProdutoInterno
            Imposto.ICMSSN102.DataEmissao = _dataEmissao
            Imposto.ICMSSN102.DescricaoProduto = _xProd
            Imposto.ICMSSN102.IdLojaCadastro = _idLojaCadastro
            Imposto.ICMSSN102.NumeroControle = _numeroControle
            Imposto.ICMSSN102.NumeroOrcamento = _numeroOrcamento

            Imposto.ICMSSN102.CSOSN = "102"
            Imposto.ICMSSN102.orig = _origemMercadoria
            Imposto.ICMSSN102.GrupoIcms = "102=Tributada pelo Simples Nacional sem permissão de crédito"

            Imposto.ICMSSN102.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Passes the COFINS base worked out in GravaImposto. The CST is the first two characters of
    ''' grupo_cofins, e.g. a label starting "01=" gives "01", and the rate is cofins_pCOFINS.
    ''' </summary>
    Private Sub COFINS(ByVal dtDados As DataTable)
        Try
            Imposto.COFINS.ValorBaseCalculo = _valorBaseCofins
            Imposto.COFINS.CodigoProduto = CodigoProdutoInterno
            Imposto.COFINS.DataEmissao = _dataEmissao
            Imposto.COFINS.DescricaoProduto = _xProd
            Imposto.COFINS.IdLojaCadastro = _idLojaCadastro
            Imposto.COFINS.NumeroControle = _numeroControle
            Imposto.COFINS.NumeroOrcamento = _numeroOrcamento
            Imposto.COFINS.Cst = Mid(dtDados.Rows(0).Item("grupo_cofins"), 1, 2)
            Imposto.COFINS.PCofins = dtDados.Rows(0).Item("cofins_pCOFINS")
            Imposto.COFINS.GrupoCofins = dtDados.Rows(0).Item("grupo_cofins")
            ' The quantity is passed as text, straight from qCom.
            Imposto.COFINS.QtdProduto = _qCom
            Imposto.COFINS.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Mirrors COFINS, using the PIS base, grupo_pis and pis_pPIS.
    ''' </summary>
    Private Sub PIS(ByVal dtDados As DataTable)
        Try
            Imposto.PIS.ValorBaseCalculo = _valorBasePis
            Imposto.PIS.CodigoProduto = CodigoProdutoInterno
            Imposto.PIS.DataEmissao = _dataEmissao
            Imposto.PIS.DescricaoProduto = _xProd
            Imposto.PIS.IdLojaCadastro = _idLojaCadastro
            Imposto.PIS.NumeroControle = _numeroControle
            Imposto.PIS.NumeroOrcamento = _numeroOrcamento
            Imposto.PIS.Cst = Mid(dtDados.Rows(0).Item("grupo_pis"), 1, 2)
            Imposto.PIS.PPIS = dtDados.Rows(0).Item("pis_pPIS")
            Imposto.PIS.GrupoPis = dtDados.Rows(0).Item("grupo_pis")
            ' The same quantity text goes to both the PIS and the COFINS writers.
            Imposto.PIS.QtdProduto = _qCom

            Imposto.PIS.GravaImposto()
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Writes the line's IPI. The classification, rate, seal and enquadramento fields come from the
    ''' product record loaded in GravaImposto, not from the fiscal row passed in.
    ''' </summary>
    Private Sub IPI(ByVal dtDados As DataTable)
        ' The inner and outer handlers both rethrow the message only, so a failure here reaches
        ' the caller with the writer's text unchanged.
        Try
            Try
                ' _valorBaseIpi was set by GravaImposto immediately before this call.
                Imposto.IPI.vBC = _valorBaseIpi

                Imposto.IPI.CodigoProduto = CodigoProdutoInterno
                Imposto.IPI.DataEmissao = _dataEmissao
                Imposto.IPI.DescricaoProduto = _xProd
                Imposto.IPI.IdLojaCadastro = _idLojaCadastro
                Imposto.IPI.NumeroControle = _numeroControle
                Imposto.IPI.NumeroOrcamento = _numeroOrcamento
                ' The CST comes from the product's IPI group, not from the fiscal row. For
                ' example, a group starting "50=" gives "50".
                Imposto.IPI.CST = Mid(cadastroProduto.GrupoIpi, 1, 2)
                Imposto.IPI.PIPI = cadastroProduto.AliquotaIpi
                Imposto.IPI.GrupoIPI = cadastroProduto.GrupoIpi

                ' The class, producer CNPJ, seal code, seal quantity and enquadramento code are
                ' passed as loaded. GravaImposto has already required the enquadramento code to be
                ' non-empty.
                Imposto.IPI.ClEnq = cadastroProduto.IpiClasse
                Imposto.IPI.CNPJProd = cadastroProduto.IpiCnpjProdutor
                Imposto.IPI.CSelo = cadastroProduto.IpiCodigoSelo
                Imposto.IPI.QSelo = cadastroProduto.IpiQtdSelo
                Imposto.IPI.CEnq = cadastroProduto.IpiCodigoEnquadramento
                Imposto.IPI.GravaImposto()
                ' The IPI value is read back from the writer after it records the tax. The ICMS,
                ' PIS and COFINS bases computed afterwards depend on it.
                _valorIPI = Imposto.IPI.VIPI

            Catch ex As Exception
                Throw New Exception(ex.Message)

            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Checks the line before it is saved. A bad product code, a non-numeric quantity, an unknown
    ''' product or a missing fiscal group throw at once. Every other problem is appended to
    ''' _ocorrencia, one per line, and all of them are thrown together at the end.
    ''' </summary>
    Public Sub ValidaProduto()
        ' Holds the caller's fiscal group while the product is loaded.
        Dim CFOPTrans As String
        Try

            ' The caller's fiscal group is captured before the product is loaded. It is then
            ' written over the loaded record's GrupoFiscalNFe, so the caller's value wins.
            CFOPTrans = _grupoFiscal
            ' Receives the first character of the product's origin field.
            Dim TratamentoCST As String

            ' Any non-numeric code, including an empty one, stops validation before the product is
            ' looked up.
            If IsNumeric(_codigoProdutoInterno) = False Then

                Throw New Exception("Código do Produto inválido!")
            End If

            ' The quantity must be numeric before anything else runs, which lets the comparison
            ' with zero further down convert it.
            If IsNumeric(qCom) = False Then
                Throw New Exception("Quantidade informada inválida!")

            End If
            cadastroProduto.IdLojaCadastro = _idLojaCadastro
            cadastroProduto.CodigoProduto = _codigoProdutoInterno

            ' A product that cannot be loaded throws at once, so no field is copied from the
            ' record.
            If cadastroProduto.CarregaVariaveisProdutoSelecionado(_codigoProdutoInterno, "") = False Then
                Throw New Exception("Produto não foi encontrado,operação cancelada!")
            End If
            cadastroProduto.GrupoFiscalNFe = CFOPTrans
            ' The empty-group check comes after the load, so an unknown product is reported before
            ' a missing group.
            If CFOPTrans = "" Then

                Throw New Exception("Grupo fiscal não foi informado!")
            End If

            ' The origin is decided by the first character of the product's origin field. Only 0
            ' to 5, 7 and 8 are mapped. Any other character becomes an occurrence rather than an
            ' exception, so the remaining checks still run.
            TratamentoCST = Mid(cadastroProduto.OrigemMercadoria, 1, 1)
            ' Example: an origin field starting "2" maps to ESTRANGEIRA_MERCADO_INTERNO, while one
            ' starting "6" falls to the occurrence branch.
            If TratamentoCST = "0" Then
                _origemMercadoria = ProdutoOrigemMercadoria.NACIONAL
            ElseIf TratamentoCST = "1" Then
                _origemMercadoria = ProdutoOrigemMercadoria.ESTRANGEIRA_IMPORTACAO_DIRETA
            ElseIf TratamentoCST = "2" Then
                _origemMercadoria = ProdutoOrigemMercadoria.ESTRANGEIRA_MERCADO_INTERNO
            ElseIf TratamentoCST = "3" Then
                _origemMercadoria = ProdutoOrigemMercadoria.NACIONAL_CONTEUDO_IMPORTADO
            ElseIf TratamentoCST = "4" Then
                _origemMercadoria = ProdutoOrigemMercadoria.NACIONAL_AJUSTE
            ElseIf TratamentoCST = "5" Then

                _origemMercadoria = ProdutoOrigemMercadoria.NACIONAL_COUNTEUDO_40_IMPORTADO
            ElseIf TratamentoCST = "7" Then
                _origemMercadoria = ProdutoOrigemMercadoria.ESTRANGEIRA_CAMEX

            ElseIf TratamentoCST = "8" Then
                _origemMercadoria = ProdutoOrigemMercadoria.NACIONAL_70_IMPORTADO

            Else
                ' _ocorrencia is not cleared at the start, so messages are appended to whatever it
                ' already held.
                If _ocorrencia = "" Then
                    _ocorrencia = "ORIGEM DA MERCADORIA NÃO IDENTIFICADA"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "ORIGEM DA MERCADORIA NÃO IDENTIFICADA"
                End If

            End If
            ' Copies back the value just assigned from CFOPTrans, so _grupoFiscal keeps the
            ' caller's group.
            _grupoFiscal = cadastroProduto.GrupoFiscalNFe
            ' From here on, the line's CEST, EAN, description and NCM are replaced by the product
            ' record's values, whatever the caller set.
            _codigoCest = cadastroProduto.CodigoCest
            _cEAN = cadastroProduto.CodigoEan
            ' The description has its accents removed and is trimmed; this value is both stored
            ' and passed to every tax writer.
            _xProd = Trim(RemoveAcentos(cadastroProduto.DescricaoProduto))
            ' The NCM is copied before it is checked, so an invalid code is still held in the
            ' field after the exception.
            _NCM = cadastroProduto.CodigoNcm
            ' NVE and the taxable-unit EAN are always left empty.
            _NVE = ""
            _cEANTrib = ""
            ' Every line is marked as counting toward the invoice total.
            _indTot = NFeIncluirProdutoTotal.COMPOE

            ' The format check and the table lookup add the same text, so a non-numeric NCM can be
            ' listed twice.
            If IsNumeric(cadastroProduto.CodigoNcm) = False Then
                If _ocorrencia = "" Then
                    _ocorrencia = "CÓDIGO NCM INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "CÓDIGO NCM INVÁLIDO"
                End If
            End If
            ' The table lookup runs even when the NCM is not numeric.
            CadastroNcm.IdLojaCadastro = _idLojaCadastro
            If CadastroNcm.ConsultaNcm(cadastroProduto.CodigoNcm) = False Then
                If _ocorrencia = "" Then
                    _ocorrencia = "CÓDIGO NCM INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "CÓDIGO NCM INVÁLIDO"
                End If
            End If
            ' Extipi is taken from the NCM helper after the lookup, whatever the lookup returned.
            _EXTIPI = CadastroNcm.Extipi

            cadastroCfop.IdLojaCadastro = _idLojaCadastro
            cadastroCfop.Cfop = _CFOP
            ' An unknown CFOP is recorded as an occurrence, and the remaining checks still run.
            If cadastroCfop.ConsultaCfop(_CFOP) = False Then
                If _ocorrencia = "" Then
                    _ocorrencia = "CFOP INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "CFOP INVÁLIDO"
                End If

            End If

            ' A non-numeric price adds one message. The next test needs a numeric price, so a
            ' single bad price never adds both. Example: "abc" hits this test and "0" hits the
            ' next.
            If IsNumeric(_vUnCom) = False Then
                If _ocorrencia = "" Then
                    _ocorrencia = "VALOR UNITÁRIO INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "VALOR UNITÁRIO INVÁLIDO"
                End If
            End If

            ' AndAlso keeps CDbl from running on a non-numeric price.
            If IsNumeric(_vUnCom) AndAlso CDbl(_vUnCom) <= 0 Then
                If _ocorrencia = "" Then
                    _ocorrencia = "VALOR UNITÁRIO INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "VALOR UNITÁRIO INVÁLIDO"
                End If
            End If
            ' qCom passed the numeric test at the start, so this comparison converts it. For
            ' example, "0" or "-2" adds QTD INVÁLIDO.
            If _qCom <= 0 Then
                If _ocorrencia = "" Then
                    _ocorrencia = "QTD INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "QTD INVÁLIDO"
                End If
            End If
            ' This compares the loader's group, which was set from the caller's value earlier in
            ' this method.
            If cadastroProduto.GrupoFiscalNFe = "" Then
                If _ocorrencia = "" Then
                    _ocorrencia = "GRUPO FISCAL NFE INVÁLIDO"
                Else
                    _ocorrencia = _ocorrencia & vbNewLine & "GRUPO FISCAL NFE INVÁLIDO"
                End If
            End If

            ' The header is added once, just before throwing, so the message reads as a title
            ' followed by one problem per line.
            If _ocorrencia <> "" Then
                _ocorrencia = "Ocorrência do Produto" & vbNewLine & _ocorrencia
                Throw New Exception(_ocorrencia)

            End If
        Catch ex As Exception
            ' Only ex.Message is carried, so the combined list with its header reaches the caller
            ' intact.
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Saves one invoice line, keyed by store, control number and product code. A second call with
    ''' the same product code updates the existing row instead of adding one, so repeated items
    ''' collapse into a single line.
    ''' </summary>
    Public Sub GravaProduto()
        Try
            Dim DtDados As New DataTable
            Dim IdProduto As Double
            ' Stays 0 only until one of the two lookups below finds the line.
            IdProduto = 0
            ' The line is looked up by _cProd among the invoice's live lines. A deleted line with
            ' the same code is not reused, and a new row is inserted instead.
            DtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & EscapaSql(_cProd) & "'")
            If DtDados.Rows.Count > 0 Then
                ' The first matching id is used, so when several live lines share the code only
                ' that one is updated.
                IdProduto = DtDados.Rows(0).Item("id")
            Else
                ' The insert sets only the key and operator columns. The id is then read back with
                ' the same filter, and every other column is filled by the update below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_produto (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & EscapaSql(cProd) & "')")
                ' Re-reads with the same filter, so the id of the row just inserted is found.
                DtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & EscapaSql(_cProd) & "'")
                If DtDados.Rows.Count > 0 Then
                    IdProduto = DtDados.Rows(0).Item("id")
                Else
                    ' Reached only when the inserted row cannot be found again.
                    Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")

                End If
            End If
            ' Accents are removed from the additional information before it is trimmed and limited
            ' to 500 characters.
            _infAdProd = Trim(Mid(RemoveAcentos(_infAdProd), 1, 500))
            ' Quantity and unit price use the four-decimal formatter, and the money columns use
            ' the standard one. CEST is cut to its first seven characters. somar_produto stores
            ' the indTot enum value.
            RealizaConecaoMysqlDataTable("update gw_nota_produto set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & EscapaSql(_cProd) & "',codigo_barras='" & EscapaSql(_cEAN) & "',descricao='" & EscapaSql(xProd) & "',codigo_ncm='" & EscapaSql(_NCM) & "',codigo_cest='" & EscapaSql(Mid(_codigoCest, 1, 7)) & "',nve='" & EscapaSql(_NVE) & "',ex_tipi='" & EscapaSql(_EXTIPI) & "',cfop='" & EscapaSql(_CFOP) & "',und='" & EscapaSql(_uCom) & "',qtd='" & FormataMoedaMysql4CasasDecimais(_qCom) & "',valor_unitario='" & FormataMoedaMysql4CasasDecimais(_vUnCom) & "',subtotal='" & FormataMoedaMysql(_subTotal) & "',codigo_ean='" & EscapaSql(_cEAN) & "',valor_frete='" & FormataMoedaMysql(_vFrete) & "',valor_seguro='" & FormataMoedaMysql(_vSeg) & "',valor_desconto='" & FormataMoedaMysql(_vDesc) & "',valor_acrescimo='" & FormataMoedaMysql(_vOutro) & "',total='" & FormataMoedaMysql(_liquido) & "',somar_produto='" & indTot & "',valor_tributo='" & FormataMoedaMysql(_valorImposto) & "',origem_mercadoria='" & _origemMercadoria & "',grupo_fiscal='" & EscapaSql(_grupoFiscal) & "',infAdProd='" & EscapaSql(_infAdProd) & "',valorIpi='" & FormataMoedaMysql(_valorIPI) & "' where id='" & IdProduto & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Writes every tax record of one line in a fixed order: fiscal row lookup, product reload,
    ''' grupo_icms update, IPI base and IPI, the ICMS, PIS and COFINS bases, ICMS group dispatch,
    ''' optional interstate share, ICMS message, then PIS and COFINS. Any step that fails throws,
    ''' and records written by earlier steps stay written. The caller must set the fiscal group,
    ''' both states, the subtotal, the value fields and the consumer flag beforehand.
    ''' </summary>
    Public Sub GravaImposto()
        Try
            ' Holds the fiscal row. Every base flag, rate and label below is read from Rows(0).
            Dim dtDados As New DataTable
            ' Local copy of the fiscal group, used to reset the loader's group after the reload.
            Dim GrupoFiscal As String

            ' All rates and base flags come from gw_produto_imposto, matched on store, fiscal
            ' group, model NFE, origin state and destination state. Only the first matching row is
            ' read. With no match the line stops before anything is written.
            dtDados = RealizaConecaoMysqlDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & _idLojaCadastro & "' and categoria='" & EscapaSql(_grupoFiscal) & "' and modelo='NFE' and uf_origem='" & EscapaSql(_estadoOrigem) & "' and uf_destino='" & EscapaSql(_estadoDestinatario) & "'")
            If dtDados.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o grupo fiscal deste produto,operação cancelada!")
            End If
            ' Because this check follows the lookup, an empty group reaches this message only when
            ' a fiscal row with an empty categoria exists. Otherwise the lookup message above is
            ' thrown.
            If _grupoFiscal = "" Then
                Throw New Exception("Grupo fiscal não foi informado!")
            End If
            GrupoFiscal = _grupoFiscal
            cadastroProduto.IdLojaCadastro = _idLojaCadastro
            cadastroProduto.CodigoProduto = _codigoProdutoInterno
            ' The product is reloaded here, so IPI reads current product data whether or not
            ' ValidaProduto ran on this instance.
            If cadastroProduto.CarregaVariaveisProdutoSelecionado(_codigoProdutoInterno, "") = False Then
                Throw New Exception("Produto não encontrado no cadastro,operação cancelada!")
            End If
            ' An empty IPI enquadramento code stops the line before grupo_icms or any tax is
            ' written, whatever the product's IPI group.
            If cadastroProduto.IpiCodigoEnquadramento = "" Then
                Throw New Exception("Código do enquadramento do ipi, não foi informado!")

            End If
            ' Keeps the loader's group equal to the caller's fiscal group after the reload.
            cadastroProduto.GrupoFiscalNFe = GrupoFiscal
            ' A non-numeric discount is replaced with 0 so the CDec calls below do not fail on it.
            ' Freight, insurance and other charges get no such replacement.
            If Not IsNumeric(_vDesc) Then
                _vDesc = 0
            End If
            ' The line's ICMS group is stored before any tax is written, so it stays set even if a
            ' later step throws. The row is matched on codigo_produto using the internal product
            ' code.
            RealizaConecaoMysqlDataTable("update gw_nota_produto set grupo_icms='" & EscapaSql(dtDados.Rows(0).Item("grupo_icms")) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & EscapaSql(_codigoProdutoInterno) & "'")
            ' The IPI base is the subtotal plus other charges, freight and insurance. The discount
            ' is not taken off here, unlike the ICMS, PIS and COFINS bases below. The text fields
            ' are converted by numeric addition, so subtotal 100, vOutro "5", vFrete "10" and vSeg
            ' "2" give 117.
            _valorBaseIpi = _subTotal + _vOutro + _vFrete + _vSeg
            ' IPI has to be worked out before the other bases. It sets _valorIPI, and three later
            ' steps read it: the ICMS base adds it for a final consumer, the PIS and COFINS bases
            ' add it when their flags are "1", and the ICMS 10, 30 and 70 writers receive it. If
            ' this call moved lower, those steps would read whatever _valorIPI held before.
            IPI(dtDados)
            ' The ICMS base is the subtotal less the discount. IPI is added when the buyer is a
            ' final consumer. Freight, insurance and other charges are each added only when the
            ' fiscal row's flag for it is "1". Example: subtotal 100, discount 10, IPI 5 for a
            ' final consumer, and freight 8 with bc_icms_frete "1" and the other flags off give
            ' 103.
            _valorBaseCalculo = _subTotal - CDec(_vDesc)
            ' Example: subtotal 100, discount 10 and IPI 5 give 95 for a final consumer and 90
            ' otherwise, before freight, insurance and other charges are considered.
            If _consumidorFinal = NFeConsumidorFinal.SIM Then
                _valorBaseCalculo = _valorBaseCalculo + _valorIPI
            End If
            ' Flags are compared with the text "1", so any other value, including "0" or blank,
            ' leaves that charge out.
            If dtDados.Rows(0).Item("bc_icms_frete") = "1" Then
                _valorBaseCalculo = _valorBaseCalculo + CDec(_vFrete)
            End If
            If dtDados.Rows(0).Item("bc_icms_seguro") = "1" Then
                _valorBaseCalculo = _valorBaseCalculo + CDec(_vSeg)
            End If
            If dtDados.Rows(0).Item("bc_icms_acrescimo") = "1" Then
                _valorBaseCalculo = _valorBaseCalculo + CDec(_vOutro)
            End If

            ' The PIS base follows the same pattern with its own flags. IPI enters only through
            ' bc_pis_ipi, not through the final-consumer setting. Example: subtotal 100, discount
            ' 10 and IPI 5 with bc_pis_ipi "1" and the other flags off give 95.
            _valorBasePis = _subTotal - CDec(_vDesc)
            If dtDados.Rows(0).Item("bc_pis_ipi") = "1" Then
                _valorBasePis = _valorBasePis + _valorIPI
            End If
            If dtDados.Rows(0).Item("bc_pis_frete") = "1" Then
                _valorBasePis = _valorBasePis + CDec(_vFrete)
            End If

            If dtDados.Rows(0).Item("bc_pis_seguro") = "1" Then
                _valorBasePis = _valorBasePis + CDec(_vSeg)
            End If
            If dtDados.Rows(0).Item("bc_pis_acrescimo") = "1" Then
                _valorBasePis = _valorBasePis + CDec(_vOutro)
            End If

            ' The COFINS base mirrors the PIS base but uses the bc_cofins_* flags, so the two
            ' bases differ whenever the flags differ.
            _valorBaseCofins = _subTotal - CDec(_vDesc)
            If dtDados.Rows(0).Item("bc_cofins_ipi") = "1" Then
                _valorBaseCofins = _valorBaseCofins + _valorIPI
            End If
            If dtDados.Rows(0).Item("bc_cofins_frete") = "1" Then
                _valorBaseCofins = _valorBaseCofins + CDec(_vFrete)
            End If

            If dtDados.Rows(0).Item("bc_cofins_seguro") = "1" Then
                _valorBaseCofins = _valorBaseCofins + CDec(_vSeg)
            End If
            If dtDados.Rows(0).Item("bc_cofins_acrescimo") = "1" Then
                _valorBaseCofins = _valorBaseCofins + CDec(_vOutro)
            End If

            ' The ICMS group text from the fiscal row must match one of these labels character for
            ' character, accents included, and for 203 the label uses a hyphen ("203- "). Any
            ' other text throws. PIS, COFINS, the interstate record and the ICMS message are then
            ' not written. The IPI record and the grupo_icms update made above stay in place.
            Select Case dtDados.Rows(0).Item("grupo_icms")
                Case "00=Tributada integralmente"
                    Icms00(dtDados)

                Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                    Icms10(dtDados)

                Case "20=Com redução de base de cálculo"
                    Icms20(dtDados)

                Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                    Icms30(dtDados)

                ' Three labels share one handler, and the CST it extracts tells them apart.
                Case "40=Isenta", "41=Não tributada", "50=Suspensão"
                    Icms40(dtDados)

                Case "51=Diferimento"
                    Icms51(dtDados)

                Case "60=ICMS cobrado anteriormente por substituição tributária"
                    Icms60(dtDados)

                Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                    Icms70(dtDados)

                Case "90=Outros"
                    Icms90(dtDados)

                ' Only groups that read rates or labels from the fiscal row receive dtDados. The
                ' fixed-label Simples Nacional groups get none.
                Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                    Icms101(dtDados)

                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                    Icms102()

                Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                    Icms103()

                Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                    Icms201(dtDados)

                Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                    Icms202(dtDados)

                Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                    Icms203(dtDados)

                Case "300=Imune"
                    Icms300()

                Case "400=Não tributada pelo Simples Nacional"
                    Icms400()

                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                    Icms500()

                Case "900=Outros"
                    Icms900()
                Case Else
                    Throw New Exception("Grupo icms não foi programado,operação cancelada!")

            End Select
            ' The interstate share is recorded in addition to the regular ICMS group, never
            ' instead of it. The UF and FCP totals further up read their sums from
            ' gw_nota_icms_inter.
            If dtDados.Rows(0).Item("interestadual") = "1" Then
                ' Runs after the regular group's record. A failure here leaves the ICMS record
                ' written but PIS and COFINS not written.
                IcmsInterEstadual(dtDados)

            End If
            ' This runs after the ICMS step. It only touches gw_nota_icms rows for this product
            ' whose grupo_icms equals the fiscal row's label. When none match, the message is not
            ' stored.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set msg_icms='" & EscapaSql(dtDados.Rows(0).Item("msg_grupo_icms")) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & EscapaSql(_codigoProdutoInterno) & "' and grupo_icms='" & EscapaSql(dtDados.Rows(0).Item("grupo_icms")) & "'")

            ' PIS and COFINS run last, after _valorBasePis and _valorBaseCofins have been set
            ' above. Their base comes from those fields, not from the fiscal row.
            PIS(dtDados)
            ' COFINS runs after PIS, so if the PIS writer throws no COFINS record is written for
            ' the line.
            COFINS(dtDados)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks every live line of the invoice as finished, not only the current product. The current
    ''' operator and time are stamped on all of them.
    ''' </summary>
    Public Sub FinalizaProduto()
        Try
            ' The operator columns set when each line was inserted are overwritten with the
            ' current CodigoUsuarioAbertura and NomeUsuarioAbertura. Deleted lines are left
            ' untouched.
            RealizaConecaoMysqlDataTable("update gw_nota_produto set finalizado=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Turns a value into text for a quoted MySQL literal. Nothing and DBNull become an empty
    ''' string. Backslashes are doubled because MySQL treats them as escapes inside string literals
    ''' by default, and single quotes are doubled. Example: a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function
End Class
