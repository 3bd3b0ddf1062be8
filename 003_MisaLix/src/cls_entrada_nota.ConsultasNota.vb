' Reads a purchase-invoice entry from MySQL and validates its product lines. Every query is scoped
' by _idLojaCadastro and only reads rows with excluido=0; most are also filtered by the entry id
' in _numeroControleNfe. CarregaInformacaoComprasEntrada fills IdentificacaoNFe and copies the
' supplier's data into Emitente. VerificaProdutoLancado, VerificaProdutoLancadoXml and
' ObterNumeroControleNfe read Emitente.CodigoFornecedor, so they depend on it being set first. The
' other methods either copy a product row into ProdutoNfe, build grid tables with display headers,
' return sums, or raise errors about product lines that are missing data.
Partial Public Class cls_entrada_nota

    ''' <summary>
    ''' Quotes and escape characters in the value are escaped by MySqlHelper.EscapeString before the
    ''' value is placed between the single quotes of each query. Nothing becomes an empty string, so
    ''' a missing id compares as ''.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Never returns True. It returns False when the entry has no product lines or every line
    ''' passes, and it throws otherwise. The exception message gathers every problem found, one per
    ''' line.
    ''' </summary>
    Public Function VerificaPendenciaProduto() As Boolean
        Try
            Dim dt As New DataTable
            Dim erro As String = ""
            dt = RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Each check below adds its own line, so one product can appear several times
                    ' in the message.
                    If dt.Rows(i)("grupo") = "" Then
                        If erro = "" Then
                            erro = "Produto " & dt.Rows(i)("xProd") & " Faltando o Grupo"
                        Else
                            erro = erro & vbNewLine & "Produto " & dt.Rows(i)("xProd") & " Faltando o Grupo"
                        End If
                    End If
                    ' Only plano1 is checked here; plano2 to plano4 may be blank.
                    If dt.Rows(i)("plano1") = "" Then
                        If erro = "" Then
                            erro = "Produto " & dt.Rows(i)("xProd") & " Faltando o Plano de Conta"
                        Else
                            erro = erro & vbNewLine & "Produto " & dt.Rows(i)("xProd") & " Faltando o Plano de Conta"
                        End If
                    End If
                    ' The conversion factor and the two units must agree. For example, a factor of
                    ' 12 with uCom "CX" and unidade_venda "CX" is reported. A factor of 1 with
                    ' "CX" and "UN" is also reported. A factor below 1 matches neither branch and
                    ' passes.
                    If CDbl(dt.Rows(i)("prod_fator")) > 1 And dt.Rows(i)("uCom") = dt.Rows(i)("unidade_venda") Then
                        If erro = "" Then
                            erro = "Produto " & dt.Rows(i)("xProd") & " Com und de venda e compra iguais"
                        Else
                            erro = erro & vbNewLine & "Produto " & dt.Rows(i)("xProd") & " Com und de venda e compra iguais"
                        End If
                    ElseIf CDbl(dt.Rows(i)("prod_fator")) = 1 And dt.Rows(i)("uCom") <> dt.Rows(i)("unidade_venda") Then
                        If erro = "" Then
                            erro = "Produto " & dt.Rows(i)("xProd") & " Com und de venda e compra diferentes"
                        Else
                            erro = erro & vbNewLine & "Produto " & dt.Rows(i)("xProd") & " Com und de venda e compra diferentes"
                        End If
                    End If
                Next
                If erro <> "" Then
                    ' Any failure inside the Try, including this validation error, reaches the
                    ' Catch. It is raised again there as a new Exception that carries only the
                    ' message.
                    Throw New Exception(erro)
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw rows of the current entry with every column.
    ''' CarregaInformacaoComprasProdutos reads the same rows but reshapes them for display.
    ''' </summary>
    Public Function CarregaDadosProdutoNotaFiscal() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the line whose id is _idProdutoLancamentoNfe into ProdutoNfe. It returns False and
    ''' leaves ProdutoNfe untouched when no row matches. Only the first row is used.
    ''' </summary>
    Public Function CarregaVariaveisProduto() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and id='" & EscapaSql(_idProdutoLancamentoNfe) & "'")
            If dt.Rows.Count > 0 Then
                ProdutoNfe.cEAN = dt.Rows(0)("cEAN")
                ProdutoNfe.cEANTrib = dt.Rows(0)("cEANTrib")
                ProdutoNfe.CFOP = dt.Rows(0)("CFOP")
                ProdutoNfe.CodigoProdutoInterno = dt.Rows(0)("codigo_produto")
                ProdutoNfe.cProd = dt.Rows(0)("cProd")
                ProdutoNfe.Estoque = dt.Rows(0)("prod_estoque")
                ProdutoNfe.EXTIPI = dt.Rows(0)("EXTIPI")
                ProdutoNfe.FatorProduto = dt.Rows(0)("prod_fator")
                ProdutoNfe.Grupo = dt.Rows(0)("grupo")
                ProdutoNfe.SubGrupo = dt.Rows(0)("subgrupo1")
                ProdutoNfe.indTot = dt.Rows(0)("indTot")
                ProdutoNfe.infAdProd = dt.Rows(0)("infAdProd")
                ProdutoNfe.NCM = dt.Rows(0)("NCM")
                ProdutoNfe.nItem = dt.Rows(0)("nItem")
                ' NVE is always cleared here rather than read from the row.
                ProdutoNfe.NVE = ""
                ProdutoNfe.Plano1 = dt.Rows(0)("Plano1")
                ProdutoNfe.Plano2 = dt.Rows(0)("Plano2")
                ProdutoNfe.Plano3 = dt.Rows(0)("Plano3")
                ProdutoNfe.Plano4 = dt.Rows(0)("Plano4")
                ProdutoNfe.qCom = dt.Rows(0)("qCom")
                ProdutoNfe.qTrib = dt.Rows(0)("qTrib")
                ProdutoNfe.uCom = dt.Rows(0)("uCom")
                ProdutoNfe.UnidadeVenda = dt.Rows(0)("unidade_venda")
                ProdutoNfe.uTrib = dt.Rows(0)("uTrib")
                ProdutoNfe.vDesc = dt.Rows(0)("vDesc")
                ProdutoNfe.vFrete = dt.Rows(0)("vFrete")
                ProdutoNfe.vOutro = dt.Rows(0)("vOutro")
                ProdutoNfe.vProd = dt.Rows(0)("vProd")
                ProdutoNfe.vSeg = dt.Rows(0)("vSeg")
                ProdutoNfe.vUnCom = dt.Rows(0)("vUnCom")
                ProdutoNfe.vUnTrib = dt.Rows(0)("vUnTrib")
                ProdutoNfe.xProd = dt.Rows(0)("xProd")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when the line may be saved. Otherwise it returns a message naming
    ''' the supplier code already tied to this internal product code. It matches on the internal
    ''' code, the entry and Emitente.CodigoFornecedor, so ProdutoNfe and Emitente must be loaded
    ''' first.
    ''' </summary>
    Public Function VerificaProdutoLancadoXml() As String
        Try
            Dim dt As New DataTable
            Dim produtoEncontrado As Boolean = False
            dt = RealizaConecaoMysqlDataTable("select xProd,id,cProd from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and codigo_produto='" & EscapaSql(ProdutoNfe.CodigoProdutoInterno) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "' and codigo_fornecedor='" & EscapaSql(Emitente.CodigoFornecedor) & "'")
            If dt.Rows.Count > 0 Then
                ' The check is skipped when the first match is the line being edited, even if
                ' other matching rows exist.
                If _idProdutoLancamentoNfe <> dt.Rows(0)("id") Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' A conflict is any matching row whose supplier code differs from the
                        ' current one. For example, rows with cProd "A" and a current cProd of "B"
                        ' give a conflict.
                        If dt.Rows(i)("cProd") <> ProdutoNfe.cProd Then
                            produtoEncontrado = True
                            Exit For
                        End If
                    Next
                    If produtoEncontrado = False Then
                        Return ""
                    Else
                        ' The message always quotes the first row's cProd, which may not be the
                        ' row that set produtoEncontrado.
                        Return "Produto em uso segue código do fornecedor: " & dt.Rows(0)("cProd")
                    End If
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds a five-column grid of the entry's installments from gw_compras_duplicatas. Values are
    ''' converted to the typed columns when each row is added, so a value that cannot be converted
    ''' raises an error.
    ''' </summary>
    Public Function CarregaInformacaoFaturaGrid() As DataTable
        Try
            Dim dtmp As New DataTable
            Dim dt As New DataTable
            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("Nº Duplicata", GetType(String))
            dt.Columns.Add("Vencimento", GetType(Date))
            dt.Columns.Add("Valor", GetType(Double))
            dt.Columns.Add("Nº Conta", GetType(Double))
            dtmp = RealizaConecaoMysqlDataTable("select * from gw_compras_duplicatas where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
            For i As Integer = 0 To dtmp.Rows.Count - 1
                dt.Rows.Add(dtmp.Rows(i)("id"), dtmp.Rows(i)("nDup"), dtmp.Rows(i)("dVenc"), dtmp.Rows(i)("vDup"), dtmp.Rows(i)("numero_conta"))
            Next
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds up vProd over the entry's lines. SUM gives NULL when there are no lines, and that case,
    ''' like an empty result, returns "0". A non-null sum is converted to String on return.
    ''' </summary>
    Public Function ObterValorNotaFiscal() As String
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select sum(vProd) as total from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("total")) Then
                    Return dt.Rows(0)("total")
                Else
                    Return "0"
                End If
            Else
                Return "0"
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirrors ObterValorNotaFiscal over vDup of the installments. It has no declared return type,
    ''' so it returns the sum as the database typed it, or the String "0".
    ''' </summary>
    Public Function ObterValorDuplicata()
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select sum(vDup) as total from gw_compras_duplicatas where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("total")) Then
                    Return dt.Rows(0)("total")
                Else
                    Return "0"
                End If
            Else
                Return "0"
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True as soon as at least one line of this entry has the same supplier code from the same
    ''' supplier.
    ''' </summary>
    Public Function VerificaProdutoLancado() As Boolean
        Try
            Dim dt As New DataTable
            ' Uses ProdutoNfe.cProd as the value for cProd, and needs ProdutoNfe and
            ' Emitente to be set.
            dt = RealizaConecaoMysqlDataTable("select id from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and cProd='" & EscapaSql(ProdutoNfe.cProd) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "' and codigo_fornecedor='" & EscapaSql(Emitente.CodigoFornecedor) & "'")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the entry id on the most recent product line (highest id) for this supplier, cash
    ''' register and operator. When no line exists, it returns the literal "NAO ECONTRADO", so
    ''' callers must compare against that exact text.
    ''' </summary>
    Public Function ObterNumeroControleNfe() As String
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select identradanfe from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and codigo_fornecedor='" & EscapaSql(Emitente.CodigoFornecedor) & "' and numero_caixa='" & EscapaSql(NumeroCaixa) & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "' order by id desc limit 0,1")
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("identradanfe")
            Else
                Return "NAO ECONTRADO"
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the entry header whose id equals _numeroControleNfe. When no row matches, it returns
    ''' an empty table and leaves IdentificacaoNFe, Fornecedor and Emitente unchanged.
    ''' </summary>
    Public Function CarregaInformacaoComprasEntrada() As DataTable
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select * from gw_compras_entrada where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and id='" & EscapaSql(_numeroControleNfe) & "'")
            If dt.Rows.Count > 0 Then
                IdentificacaoNFe.cDV = dt.Rows(0)("cDV")
                IdentificacaoNFe.cMunFG = dt.Rows(0)("cMunFG")
                IdentificacaoNFe.cNF = dt.Rows(0)("cNF")
                IdentificacaoNFe.cUF = dt.Rows(0)("cUF")
                ' DataEmissao is read from data_base, not from dhEmi, which is loaded separately
                ' just below.
                IdentificacaoNFe.DataEmissao = dt.Rows(0)("data_base")
                IdentificacaoNFe.dhCont = dt.Rows(0)("dhCont")
                IdentificacaoNFe.dhEmi = dt.Rows(0)("dhEmi")
                IdentificacaoNFe.dhSaiEnt = dt.Rows(0)("dhSaiEnt")
                IdentificacaoNFe.finNFe = dt.Rows(0)("finNFe")
                IdentificacaoNFe.IdChaveNfe = dt.Rows(0)("chave_nfe")
                IdentificacaoNFe.idDest = dt.Rows(0)("idDest")
                IdentificacaoNFe.indFinal = dt.Rows(0)("indFinal")
                IdentificacaoNFe.indPag = dt.Rows(0)("indPag")
                IdentificacaoNFe.indPres = dt.Rows(0)("indPres")
                IdentificacaoNFe.modulo = dt.Rows(0)("modulo")
                IdentificacaoNFe.natOp = dt.Rows(0)("natOp")
                IdentificacaoNFe.nNF = dt.Rows(0)("nNF")
                IdentificacaoNFe.procEmi = dt.Rows(0)("procEmi")
                IdentificacaoNFe.serie = dt.Rows(0)("serie")
                IdentificacaoNFe.tpAmb = dt.Rows(0)("tpAmb")
                IdentificacaoNFe.tpEmis = dt.Rows(0)("tpEmis")
                IdentificacaoNFe.tpImp = dt.Rows(0)("tpImp")
                IdentificacaoNFe.tpNF = dt.Rows(0)("tpNF")
                IdentificacaoNFe.verProc = dt.Rows(0)("verProc")
                IdentificacaoNFe.xJust = dt.Rows(0)("xJust")
                ' Fornecedor needs its code and store set before CarregaInformacoesFornecedores
                ' runs, because the lines after it copy the loaded CEP, municipality and CNPJ/CPF
                ' into Emitente.
                Fornecedor.CodigoFornecedor = dt.Rows(0)("codigo_fornecedor")
                Fornecedor.IdLojaCadastro = _idLojaCadastro
                Fornecedor.CarregaInformacoesFornecedores()
                Emitente.CEP = Fornecedor.CEP
                Emitente.cMun = Fornecedor.CodigoMunicipio
                Emitente.CNPJ = Fornecedor.CnpjCpf
                ' Setting Emitente.CodigoFornecedor here is what lets the supplier-filtered
                ' queries in this class find this entry's lines.
                Emitente.CodigoFornecedor = Fornecedor.CodigoFornecedor
            End If
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the display grid of the entry's product lines with 22 typed columns. It computes a
    ''' per-line total along the way.
    ''' </summary>
    Public Function CarregaInformacaoComprasProdutos() As DataTable
        Try
            Dim dtmp As New DataTable
            Dim dt As New DataTable
            ' Holds only the current line's total. It is overwritten on each pass, not
            ' accumulated.
            Dim total As Double
            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("Cód.Int", GetType(String))
            dt.Columns.Add("Cód.For", GetType(String))
            dt.Columns.Add("Estoque", GetType(String))
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("V.Unitário", GetType(Double))
            dt.Columns.Add("Qtd", GetType(Double))
            dt.Columns.Add("SubTotal", GetType(Double))
            dt.Columns.Add("Acréscimo", GetType(Double))
            dt.Columns.Add("Desconto", GetType(Double))
            dt.Columns.Add("Valor Ipi", GetType(Double))
            dt.Columns.Add("Valor St", GetType(Double))
            dt.Columns.Add("Total", GetType(Double))
            dt.Columns.Add("Fator", GetType(Double))
            dt.Columns.Add("Und.Compra", GetType(String))
            dt.Columns.Add("Und.Venda", GetType(String))
            dt.Columns.Add("Grupo", GetType(String))
            dt.Columns.Add("SubGrupo", GetType(String))
            dt.Columns.Add("Plano1", GetType(String))
            dt.Columns.Add("Plano2", GetType(String))
            dt.Columns.Add("Plano3", GetType(String))
            dt.Columns.Add("Plano4", GetType(String))
            total = 0
            dtmp = RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and identradanfe='" & EscapaSql(_numeroControleNfe) & "'")
            If dtmp.Rows.Count > 0 Then
                For i As Integer = 0 To dtmp.Rows.Count - 1
                    ' The line total is vProd plus IPI plus ST. For example, 100 + 5 + 10 gives
                    ' 115. Acréscimo (vOutro) and Desconto (vDesc) are shown in the grid but are
                    ' not part of Total.
                    total = CDbl(dtmp.Rows(i)("vProd")) + CDbl(dtmp.Rows(i)("valor_ipi")) + CDbl(dtmp.Rows(i)("valor_st"))
                    ' Estoque shows "SIM" only when prod_estoque equals "1" and "NAO" for any
                    ' other value. The order of the values must match the order in which the
                    ' columns were added above.
                    dt.Rows.Add(dtmp.Rows(i)("id"), dtmp.Rows(i)("codigo_produto"), dtmp.Rows(i)("cProd"), IIf(dtmp.Rows(i)("prod_estoque") = "1", "SIM", "NAO"), dtmp.Rows(i)("xProd"), dtmp.Rows(i)("vUnCom"), dtmp.Rows(i)("qCom"), dtmp.Rows(i)("subtotal"), dtmp.Rows(i)("vOutro"), dtmp.Rows(i)("vDesc"), dtmp.Rows(i)("valor_ipi"), dtmp.Rows(i)("valor_st"), total, dtmp.Rows(i)("prod_fator"), dtmp.Rows(i)("uCom"), dtmp.Rows(i)("unidade_venda"), dtmp.Rows(i)("grupo"), dtmp.Rows(i)("subgrupo1"), dtmp.Rows(i)("plano1"), dtmp.Rows(i)("plano2"), dtmp.Rows(i)("plano3"), dtmp.Rows(i)("plano4"))
                Next
            End If
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
