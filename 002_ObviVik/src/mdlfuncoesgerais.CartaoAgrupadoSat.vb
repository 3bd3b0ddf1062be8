' Supports the sales and SAT fiscal-coupon screens with lookups and writes against the MySQL
' tables of the current store (Idloja). Every query goes through
' RealizaConecaoMysqlDinamicaDataTable, and most concatenated values pass through EscaparValorSql
' first. Grouped cards work in two steps: VendasGravaCartaoMesaAgrupado records each card of a
' group in gw_cartao_recebido, and PreparaSqlCartaoAgrupadoRecebido later reads those rows back to
' build a WHERE fragment covering the group's orders. The first must therefore run before the
' second finds anything. Most methods send exceptions to GravaErroGeral and yield an empty or
' default value.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Impressao
Imports ACBrNFe.Net
Imports System.Runtime.InteropServices

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Maps Nothing to an empty string so callers can concatenate the result straight into SQL. Any
    ''' other value is escaped by MySqlHelper.EscapeString for use inside single-quoted literals.
    ''' </summary>
    Private Function EscaparValorSql(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Valor)
    End Function

    ''' <summary>
    ''' Finds the table (mesa) of a finalized, non-deleted movement for the given order number in
    ''' this store, with SituacaoBaixa defaulting to "1". It returns "" when no movement matches.
    ''' After an exception it logs the error and reaches End Function without a Return, so the
    ''' caller receives Nothing.
    ''' </summary>
    Public Function VendasObterNumeroCartaoMesaPeloNumeroPedido(ByVal NumeroPedidoMesaCartao As String, Optional ByVal SituacaoBaixa As String = "1") As String
        Try
            Dim dttgarconMesa As New DataTable
            dttgarconMesa = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and finalizado=1 and idloja='" & Idloja & "' and baixa='" & EscaparValorSql(SituacaoBaixa) & "' and numero_pedido='" & EscaparValorSql(NumeroPedidoMesaCartao) & "' limit 0,1", 1)
            If dttgarconMesa.Rows.Count > 0 Then
                ' The mesa column comes back as Object and is converted implicitly to the String
                ' return type.
                Return dttgarconMesa.Rows(0).Item("mesa")
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Writes one gw_cartao_recebido row per card that shares the grouping number of the card
    ''' typed (MesaCartaoInformadoTeclado). Returns True
    ''' once a grouping is found, even if it inserts nothing, and False when the card is not
    ''' grouped.
    ''' </summary>
    Public Function VendasGravaCartaoMesaAgrupado() As Boolean
        Try
            ' The card number typed by the operator is read from module state, so it must be set
            ' before this is called.
            Dim cartao As String = MesaCartaoInformadoTeclado
            Dim cartao_agrupador As New DataTable
            Dim cartoes_agrupados As New DataTable
            Dim NumeroAgrupador As String = ""
            'Diferencia qual tipo de cartao
            cartao_agrupador = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & EscaparValorSql(cartao) & "'", 1)
            ' If the card appears in more than one group, only the first row's numero is used.
            If cartao_agrupador.Rows.Count > 0 Then
                cartoes_agrupados = Nothing
                ' Re-reads the whole group, including the typed card itself, so every member gets
                ' its own recebido row.
                cartoes_agrupados = RealizaConecaoMysqlDinamicaDataTable("select * from gw_cartaoagrupado where numero='" & EscaparValorSql(cartao_agrupador.Rows(0).Item("Numero").ToString()) & "'", 1)
                If cartoes_agrupados.Rows.Count > 0 Then
                    For i = 0 To cartoes_agrupados.Rows.Count - 1
                        'inserir no banco com o numero de agrupamento
                        NumeroAgrupador = VendasObterNumeroPedidoMesaCartao(cartoes_agrupados.Rows(i).Item("cartao"), True)
                        If Not IsNumeric(NumeroAgrupador) Then NumeroAgrupador = "0"
                        ' Each row ties the card, its order and the group number to the register,
                        ' operator, business date and cash closing held in module state. The table
                        ' returned by the helper for this insert is discarded.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartao_recebido (numero_caixa,idloja,codigo_operador,nome_operador,data_base,datahora,numero_agrupamento,numero_cartao,numero_pedido,numero_fechamento) values ('" & NumeroCaixa & "','" & Idloja & "','" & EscaparValorSql(CodigoUsuarioAbertura) & "','" & EscaparValorSql(NomeUsuarioAbertura) & "','" & EscaparValorSql(DataBaseMovimentoCaixa) & "','" & ObterDataHoraPadraoMysql() & "','" & EscaparValorSql(cartoes_agrupados.Rows(i).Item("numero").ToString()) & "','" & EscaparValorSql(cartoes_agrupados.Rows(i).Item("cartao").ToString()) & "','" & EscaparValorSql(NumeroAgrupador) & "','" & EscaparValorSql(NumeroFechamentoCaixa) & "')", 1)
                    Next
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Builds a WHERE-clause fragment matching every order of the card group that the given
    ''' card/order pair belongs to, as recorded in gw_cartao_recebido. It returns "" when that pair
    ''' was never recorded. ComandoOpcional is appended inside each term, so extra conditions apply
    ''' per order.
    ''' </summary>
    Public Function PreparaSqlCartaoAgrupadoRecebido(ByVal NumeroCartao As String, ByVal NumeroPedidoRecebido As String, Optional ByVal ComandoOpcional As String = "") As String
        Try
            Dim dttNumeroAgrupamento As New DataTable
            Dim dttCartoesAgrupados As New DataTable
            Dim SqlCartoesAgrupados As String = ""
            ' Verificar se foi lançado na tabela de recebimento de cartões
            dttNumeroAgrupamento = RealizaConecaoMysqlDinamicaDataTable("select numero_agrupamento from gw_cartao_recebido where numero_cartao='" & EscaparValorSql(NumeroCartao) & "' and numero_pedido='" & EscaparValorSql(NumeroPedidoRecebido) & "'", 1)
            If dttNumeroAgrupamento.Rows.Count > 0 Then
                dttCartoesAgrupados = Nothing
                ' Rows stored with order 0, which VendasGravaCartaoMesaAgrupado writes for cards
                ' without a numeric order, are excluded.
                dttCartoesAgrupados = RealizaConecaoMysqlDinamicaDataTable("select numero_cartao,numero_pedido from gw_cartao_recebido where numero_agrupamento='" & EscaparValorSql(dttNumeroAgrupamento.Rows(0).Item("numero_agrupamento").ToString()) & "' and numero_pedido>0", 1)
                If dttCartoesAgrupados.Rows.Count > 0 Then
                    For i = 0 To dttCartoesAgrupados.Rows.Count - 1
                        ' Example: rows (card 10, order 5) and (card 11, order 7) give "mesa='10'
                        ' and … numero_pedido='5'" followed by "or (mesa='11' and …
                        ' numero_pedido='7')". The first term has no parentheses of its own, so
                        ' the fragment should be enclosed when it is combined with other
                        ' conditions.
                        If SqlCartoesAgrupados = "" Then
                            SqlCartoesAgrupados = " mesa='" & EscaparValorSql(dttCartoesAgrupados.Rows(i).Item("numero_cartao").ToString()) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=1 and numero_pedido='" & EscaparValorSql(dttCartoesAgrupados.Rows(i).Item("numero_pedido").ToString()) & "'" & ComandoOpcional
                        Else
                            SqlCartoesAgrupados = SqlCartoesAgrupados & " or (mesa='" & EscaparValorSql(dttCartoesAgrupados.Rows(i).Item("numero_cartao").ToString()) & "' and idloja='" & Idloja & "' and excluido=0 and baixa=1 and numero_pedido='" & EscaparValorSql(dttCartoesAgrupados.Rows(i).Item("numero_pedido").ToString()) & "'" & ComandoOpcional & ")"
                        End If
                    Next
                End If
                ' This can still be "" when the group has no row with a positive order number.
                Return SqlCartoesAgrupados
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    Public Function VendasVerificaLicencaTablet(ByVal SetorPesquisa As String) As Boolean
        Try
            Dim dttDadosAndroid As New DataTable
            ' Returns True as soon as at least one license row of the given type has a positive
            ' qtd for this store. The quantity itself is not compared with anything.
            dttDadosAndroid = RealizaConecaoMysqlDinamicaDataTable("select qtd from gw_android_lic where tipo='" & EscaparValorSql(SetorPesquisa) & "' and qtd>0 and idloja='" & Idloja & "'", 1)
            If dttDadosAndroid.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    Public Function VendasObterNumeroPessoasMesa(ByVal NumeroPedidoBaseMesa As String) As String
        Try
            Dim dttNumeroPessoas As New DataTable
            ' A non-numeric order number returns "" without querying.
            If IsNumeric(NumeroPedidoBaseMesa) Then
                ' order by id desc picks the most recently inserted closing record for the order.
                dttNumeroPessoas = RealizaConecaoMysqlDinamicaDataTable("select qtd_pessoas from gw_fechadas_mesas where numero_pedido='" & EscaparValorSql(NumeroPedidoBaseMesa) & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1)
                If dttNumeroPessoas.Rows.Count > 0 Then
                    Return dttNumeroPessoas.Rows(0).Item("qtd_pessoas")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    Public Sub GravaErroGeral(ByVal NumeroErro As String, ByVal DescricaoErro As String)
        ' BloquearTecladoMouse(False) runs on every error path that reports here.
        BloquearTecladoMouse(False)
        Select Case DescricaoErro
            Case "Unable to connect to any of the specified MySQL hosts."
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Only "CUPOM SAT" writes anything, and other sectors are ignored. Each register gets its own
    ''' section, keyed "msg", in ObviVikResp.ini beside the executable.
    ''' </summary>
    Public Sub GravaArquivoIniSat(ByVal SetorSolicitado As String, ByVal NumeroCaixaSat As String, ByVal MensagemRetorno As String)
        Try
            Select Case SetorSolicitado
                Case "CUPOM SAT"
                    ' For register 3, for example, this writes section NumeroCaixa3, key msg,
                    ' replacing any earlier message for that register.
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msg", MensagemRetorno, Application.StartupPath & "\" & "ObviVikResp.ini")
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Estimates the tax on a product price from the IBPT rates stored per NCM in gw_ncm_ibpt. The
    ''' state, federal and municipal portions are each computed on ValorProduto, rounded to two
    ''' decimals and summed. It returns "0.00" when the product or its NCM row is missing and ""
    ''' after an error.
    ''' </summary>
    Public Function VendasCalculaDeOlhoImposto(ByVal CodigoProduto As String, ByVal ValorProduto As String) As String
        Try
            Dim AlqIcmsEstadual As Double = 0
            Dim AlqIcmsFederal As Double = 0
            Dim AlqIcmsMunicipal As Double = 0
            Dim origem_merc As New DataTable
            Dim NcmProduto As New DataTable
            origem_merc = RealizaConecaoMysqlDinamicaDataTable("select origem_produto,codigo_ncm from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscaparValorSql(CodigoProduto) & "'", 1)
            If origem_merc.Rows.Count > 0 Then
                NcmProduto = RealizaConecaoMysqlDinamicaDataTable("select chave,federal_nacional,federal_importado,estadual,municipal from gw_ncm_ibpt where ncm='" & EscaparValorSql(origem_merc.Rows(0).Item("codigo_ncm").ToString()) & "'", 1)
                If NcmProduto.Rows.Count > 0 Then
                    ' Origins whose first character is 6 or 8 use the federal_importado rate, and
                    ' every other origin uses federal_nacional. Both branches apply the same
                    ' estadual and municipal rates.
                    If Mid(origem_merc.Rows(0).Item("origem_produto"), 1, 1) = "6" Or Mid(origem_merc.Rows(0).Item("origem_produto"), 1, 1) = "8" Then
                        AlqIcmsEstadual += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("estadual"), ValorProduto))
                        AlqIcmsFederal += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("federal_importado"), ValorProduto))
                        AlqIcmsMunicipal += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("municipal"), ValorProduto))
                    Else
                        AlqIcmsEstadual += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("estadual"), ValorProduto))
                        AlqIcmsFederal += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("federal_nacional"), ValorProduto))
                        AlqIcmsMunicipal += FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(NcmProduto.Rows(0).Item("municipal"), ValorProduto))
                    End If
                    ' The three rounded portions are added and returned as a string through
                    ' FormataMoedaMysql.
                    Return CStr(FormataMoedaMysql(AlqIcmsEstadual + AlqIcmsFederal + AlqIcmsMunicipal))
                Else
                    Return "0.00"
                End If
            Else
                Return "0.00"
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Maps a state abbreviation to its two-digit IBGE state code. Matching is exact, so lowercase
    ''' or padded input falls to Case Else. That branch returns a message text rather than a code,
    ''' so a caller expecting digits has to check the result.
    ''' </summary>
    Public Function CodigoUfEmpresa(ByVal UfProcura As String) As String
        Try
            Select Case UfProcura
                Case "RO" : Return "11"
                Case "AC" : Return "12"
                Case "AM" : Return "13"
                Case "RR" : Return "14"
                Case "PA" : Return "15"
                Case "AP" : Return "16"
                Case "TO" : Return "17"
                Case "MA" : Return "21"
                Case "PI" : Return "22"
                Case "CE" : Return "23"
                Case "RN" : Return "24"
                Case "PB" : Return "25"
                Case "PE" : Return "26"
                Case "AL" : Return "27"
                Case "SE" : Return "28"
                Case "BA" : Return "29"
                Case "MG" : Return "31"
                Case "ES" : Return "32"
                Case "RJ" : Return "33"
                Case "SP" : Return "35"
                Case "PR" : Return "41"
                Case "SC" : Return "42"
                Case "RS" : Return "43"
                Case "MS" : Return "50"
                Case "MT" : Return "51"
                Case "GO" : Return "52"
                Case "DF" : Return "53"
                Case Else
                    Return "UF NAO ENCONTRADO " & UfProcura
            End Select
        Catch ex As Exception
            ' Any exception returns its message text in place of a code.
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns True when any pending item (baixa=0) of the order has codigo_ncm "99" in gw_produto.
    ''' Otherwise it returns True only if ValorServico parses as a positive number. Modules other
    ''' than the four listed, and any exception, give False.
    ''' </summary>
    Public Function SatVerificaServicoVenda(ByVal NumeroPedidoVenda As String, ByVal ModuloVenda As String, ByVal ValorServico As String) As Boolean
        Try
            If ModuloVenda = "MESA" Or ModuloVenda = "CARTAO" Or ModuloVenda = "DELIVERY" Or ModuloVenda = "BALCAO" Then
                Dim dttServico As New DataTable
                Dim dttProdutoServico As New DataTable
                Dim dttProdutoIss As New DataTable
                Dim i As Integer
                ' MESA and CARTAO share gw_produto_mov, while BALCAO and DELIVERY each read their
                ' own item table. group by makes each product code checked once.
                Select Case ModuloVenda
                    Case "MESA", "CARTAO"
                        dttServico = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_produto_mov where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & EscaparValorSql(NumeroPedidoVenda) & "' group by codigo_produto", 1)
                    Case "BALCAO"
                        dttServico = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & EscaparValorSql(NumeroPedidoVenda) & "' group by codigo_produto", 1)
                    Case "DELIVERY"
                        dttServico = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & EscaparValorSql(NumeroPedidoVenda) & "' group by codigo_produto", 1)
                End Select
                dttProdutoServico = New DataTable
                If dttServico.Rows.Count > 0 Then
                    For i = 0 To dttServico.Rows.Count - 1
                        ' The first matching product sets RegimeTriburarioIss to the first
                        ' character of grupo_icms for its fiscal category, or "" when no category
                        ' row exists, and the method returns at once. Later items are not
                        ' examined.
                        dttProdutoServico = RealizaConecaoMysqlDinamicaDataTable("select codigo_ncm,grupo_fiscal from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscaparValorSql(dttServico.Rows(i).Item("codigo_produto").ToString()) & "' and codigo_ncm='" & "99" & "'", 1)
                        If dttProdutoServico.Rows.Count > 0 Then
                            dttProdutoIss = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & Idloja & "' and categoria='" & EscaparValorSql(dttProdutoServico.Rows(0).Item("grupo_fiscal").ToString()) & "'", 1)
                            If dttProdutoIss.Rows.Count > 0 Then
                                RegimeTriburarioIss = Mid(dttProdutoIss.Rows(0).Item("grupo_icms"), 1, 1)
                            Else
                                RegimeTriburarioIss = ""
                            End If
                            Return True
                        End If
                    Next
                    ' This is reached only when no item matched. For example, ValorServico "10"
                    ' gives True, while "0" or "abc" gives False.
                    If IsNumeric(ValorServico) Then
                        If CDbl(ValorServico) > 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    ' An order with no pending items returns False even when ValorServico is
                    ' positive.
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the first matching Codigo, or "" when none is found. After an error it logs the
    ''' error and returns "".
    ''' </summary>
    Public Function ObterCodigoMunicipio7Digitos(ByVal Municipio As String, ByVal UfConsulta As String) As String
        Try
            Dim dttCodigoMunicio As New DataTable
            ' The municipality name and the state must both equal the stored values for a row to
            ' match.
            dttCodigoMunicio = RealizaConecaoMysqlDinamicaDataTable("select * from gw_cadastro_municipio where municipio='" & EscaparValorSql(Municipio) & "' and uf='" & EscaparValorSql(UfConsulta) & "'", 1)
            If dttCodigoMunicio.Rows.Count > 0 Then
                Return dttCodigoMunicio.Rows(0).Item("Codigo")
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function
End Module
