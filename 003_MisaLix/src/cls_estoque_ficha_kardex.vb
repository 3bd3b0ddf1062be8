' Builds the data behind a product's stock card (kardex) and describes where each stock movement
' came from or went to. The caller fills the product, store, sector and date properties first.
' CarregaFichaKardex then copies them into the shared stock-history object and asks it for the
' period's entries and exits. ObterDescricaoOperacao turns a movement's reference number and
' origin into readable text by querying purchases, requisitions or transfers. For requisitions and
' transfers it takes the direction from the entry/exit operator currently held by that same
' history object, so its result depends on that object's state.
Imports MySql.Data.MySqlClient

Public Class cls_estoque_ficha_kardex
    ''' <summary>
    ''' Shared by both methods: CarregaFichaKardex sets its product filters, and
    ''' ObterDescricaoOperacao reads its current stock operator to decide direction.
    ''' </summary>
    Dim historicoProduto As New cls_historico_estoque
    Dim produto As New cls_produto_venda
    ''' <summary>
    ''' Created on the first COMPRAS lookup and reused afterwards.
    ''' </summary>
    Dim compras As cls_entrada_nota
    Public Property UnidadeSelecao As UnidadeProduto
    Public Property DataFinal As String
    ''' <summary>
    ''' Must be text that CDate can parse, since CarregaFichaKardex converts it; a bad value
    ''' surfaces as the rethrown exception.
    ''' </summary>
    Public Property DataInicial As String
    Public Property CodigoProduto As String
    Public Property SetorEstoque As String
    Public Property IdLojaCadastro As String

    ''' <summary>
    ''' Returns "" when no record matches. It also returns "" for origins with no text of their own
    ''' (closing, inventory, product transfer, sale/purchase, or any unlisted value), since those
    ''' cases do nothing and reach the final Return.
    ''' </summary>
    Public Function ObterDescricaoOperacao(ByVal numeroReferencia As Double, ByVal setorReferencia As String, ByVal idLojaReferencia As Double,
                                           ByVal setorEstoqueReferencia As String) As String
        Try
            Dim dt As New DataTable

            Select Case setorReferencia
                Case "COMPRAS"
                    If IsNothing(compras) Then compras = New cls_entrada_nota
                    ' Uses the class's own store, not idLojaReferencia, to find the purchase
                    ' entry.
                    compras.IdLojaCadastro = _idLojaCadastro
                    compras.NumeroControle = numeroReferencia
                    dt = compras.CarregaInformacaoComprasEntrada
                    If dt.Rows.Count > 0 Then
                        ' Example: a purchase with invoice number 4512 from supplier X gives "NFe:
                        ' 4512 Fornecedor: X".
                        Return "NFe: " & compras.IdentificacaoNFe.nNF & " Fornecedor: " & compras.Fornecedor.RazaoSocial
                    Else
                        Return ""
                    End If
                Case "FECHAMENTO DE CAIXA"
                Case "INVENTARIO"
                Case "CONSUMO"
                    Return "CONSUMO"
                Case "PERDA"
                    Return "PERDA"
                Case "PRODUTO TRANSFERENCIA"
                Case "PRODUTO VENDA/COMPRA"
                Case "REQUISICAO PERDA"
                    Return "Perda"
                Case "REQUISICAO SAIDA", "REQUISICAO ENTRADA"
                    ' An entry into the sector means the sector is the destination, so rows are
                    ' filtered by setor_destino and the other side, setor_origem, is returned; an
                    ' exit filters by setor_origem and returns setor_destino. The sector text is
                    ' escaped, with Nothing becoming an empty string, while the numbers are
                    ' concatenated as text.
                    If historicoProduto.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA Then
                        dt = RealizaConecaoMysqlDataTable("select setor_destino,setor_origem from gw_requisicaolancamento where excluido=0 and idloja='" &
                                                          idLojaReferencia & "' " _
                                                          & "and setor_destino='" & MySqlHelper.EscapeString(If(setorEstoqueReferencia, "")) & "' " _
                                                          & "and numero_requisicao='" & numeroReferencia & "'")
                    Else
                        dt = RealizaConecaoMysqlDataTable("select setor_destino,setor_origem from gw_requisicaolancamento where excluido=0 and idloja='" &
                                                          idLojaReferencia & "' " _
                                                          & "and setor_origem='" & MySqlHelper.EscapeString(If(setorEstoqueReferencia, "")) & "' " _
                                                          & "and numero_requisicao='" & numeroReferencia & "'")
                    End If

                    ' Only the first matching row is used.
                    If dt.Rows.Count > 0 Then
                        If historicoProduto.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA Then
                            Return dt.Rows(0)("setor_origem")
                        Else
                            Return dt.Rows(0)("setor_destino")
                        End If

                    Else
                        Return ""
                    End If
                Case "TRANSFERENCIA"
                    ' Same idea by store: an entry matches the receiving store and returns the
                    ' sending store's trade name, while an exit matches the sending store and
                    ' returns the receiving one's.
                    If historicoProduto.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA Then
                        dt = RealizaConecaoMysqlDataTable("select fantasia_saida,fantasia_entrada from gw_estoque_transferencia where excluido=0 and idloja_entrada='" &
                                                          idLojaReferencia & "' " _
                                                       & "and numero_transferencia='" & numeroReferencia & "'")
                    Else
                        dt = RealizaConecaoMysqlDataTable("select fantasia_saida,fantasia_entrada from gw_estoque_transferencia where excluido=0 and idloja_saida='" &
                                                          idLojaReferencia & "' " _
                                                       & "and numero_transferencia='" & numeroReferencia & "'")
                    End If

                    If dt.Rows.Count > 0 Then
                        If historicoProduto.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA Then
                            Return dt.Rows(0)("fantasia_saida")
                        Else
                            Return dt.Rows(0)("fantasia_entrada")
                        End If

                    Else
                        Return ""
                    End If

            End Select
            Return ""
        Catch ex As Exception
            ' Rethrows as a plain Exception carrying only the message, so the original exception
            ' type is not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads CodigoProduto, SetorEstoque, IdLojaCadastro, DataInicial and DataFinal, so these must
    ''' be set before calling.
    ''' </summary>
    Public Function CarregaFichaKardex(Optional ByVal utilitario As cls_utilitarios = Nothing) As DataTable
        Try
            Dim dtCarrega As New DataTable

            Dim dtFluxo As New DataTable("Fluxo")
            Dim dtEntrada As New DataTable("Entrada")
            Dim dtSaida As New DataTable("Saida")

            Dim data_saldoperiodo As String = ""
            Dim dtSaldoPeriodo As New DataTable
            Dim dtHistoricoCompleto As New DataTable
            Dim dtGroupByEstagios As New DataTable
            Dim existeDadoEspecificoEstoque As Boolean = False

            Dim DATASALDO As String = ""
            Dim datahistoricoestoque As String = ""

            Dim DATA As String = ""
            Dim entrada As Double = 0, saida As Double = 0

            ' Progress is reported only when a utilitario is given.
            If Not IsNothing(utilitario) Then utilitario.BarraProgressoEditaValor(2, 1, "Consultando...")

            ' These filters on the shared history object drive the period query below.
            historicoProduto.Produto.IdLojaCadastro = _idLojaCadastro
            historicoProduto.Produto.SetorEstoque = _setorEstoque
            historicoProduto.Produto.CodigoProduto = _codigoProduto

            ' The start date is converted with CDate while the end date is passed as text; the
            ' final argument is fixed to False.
            dtSaldoPeriodo = historicoProduto.CarregarEntradaSaidaPeriodoFichaKardex(CDate(_dataInicial), _dataFinal, False)
            If dtSaldoPeriodo.Rows.Count <= 0 Then
                ' With no movement in the period, falls back to the product's quantity lookup for
                ' the same product, sector and store, dated today.
                dtSaldoPeriodo = historicoProduto.ObterQtdProdutoNovoDataTableRetorno(_codigoProduto, Date.Now.Date, _setorEstoque, _idLojaCadastro)
            End If
            Return dtSaldoPeriodo
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
