' Records cash-register print jobs and prints payment slips for the sales screens. A manual tip
' ("repique") is saved to gw_controle_repique. It is then printed either as a fiscal-printer
' supplement or as text rows in gw_calculadora plus a gw_impressor request. GravaImpressaoProducao
' is the common path for production print requests: it inserts a gw_impressor row, then sets
' status=1 in GwImpressor.ini through GravaSolicitacaoIniLocal. The methods share module-level
' state (NumeroCaixa, Idloja, operator names, ModuloVendaGeral, ModeloEmissorCupomFiscal) and read
' the card/table grid on frm_vendas_recebimento. Exceptions are logged with GravaErroGeral, and
' Boolean methods then return False.
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports ACBrFramework
Imports Newtonsoft

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Turns Nothing into an empty string so the surrounding quotes still produce an empty SQL
    ''' literal ''. Any other value has its quotes and special characters escaped by
    ''' MySqlHelper.EscapeString before being concatenated into a query.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal Valor As String) As String
        If Valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(Valor)
    End Function

    ''' <summary>
    ''' Saves a manual tip row (cheque=0, manual=1) and then, unless NaoImprimirRepique is set,
    ''' prints it. The result is False only when an exception is caught; a failed ECF supplement
    ''' shows a message but still returns True.
    ''' </summary>
    Public Function VendasRepiqueManual(ByVal NumeroPedidoRepique As String, ByVal ValorRepique As String, ByVal CodigoAtendenteRepique As String, ByVal NomeAtendenteRepique As String) As Boolean

        Try
            ' The value goes through FormataMoedaMysql and the timestamp comes from
            ' ObterDataHoraPadraoMysql, so both are written in the database's expected format
            ' rather than the screen's.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido,manual) values ('" & NumeroCaixa & "','" & Idloja & "','" & EscapaTextoSql(NumeroFechamentoCaixa) & "','" & EscapaTextoSql(CodigoUsuarioAbertura) & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaTextoSql(DataBaseMovimentoCaixa) & "','" & EscapaTextoSql(CodigoAtendenteRepique) & "','" & EscapaTextoSql(NomeAtendenteRepique) & "','" & FormataMoedaMysql(ValorRepique) & "','" & "0" & "','" & EscapaTextoSql(NumeroPedidoRepique) & "','" & "1" & "')", 1, 30, True)

            If ConfiguracaoSistema.Geral.NaoImprimirRepique = False Then

                If ModeloEmissorCupomFiscal = "ECF" Then

                    ' With a fiscal printer, the tip is registered as a supplement labelled
                    ' REPIQUE and nothing is queued in gw_calculadora or gw_impressor.
                    If EcfSuplimentoIncluir(ValorRepique, "REPIQUE") = False Then
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    End If

                Else

                    ' Without a fiscal printer, this register's previous gw_calculadora rows are
                    ' deleted first. The slip then holds only the lines inserted below, each
                    ' stored in the nome_operador column with its <ce>/<da> tags kept as plain
                    ' text.
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce>REPIQUE</ce>')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & EscapaTextoSql(NomeUsuarioAbertura) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & EscapaTextoSql(NomeGerente) & "')", 1, 30, True)
                    ' Date.Now is concatenated with the current culture's default date/time
                    ' format, not the MySQL format used in the insert above.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Data: " & Date.Now & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Atendente: " & EscapaTextoSql(NomeAtendenteRepique) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce><da>" & "Valor " & FormataMoedaBrasil2CasasDecimais(ValorRepique) & "</da></ce>" & "')", 1, 30, True)

                    ' The print request is queued only after every slip line is inserted. It uses
                    ' sector "REPIQUE INCLUSAO", cupom "0" and an empty solicitation.
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "REPIQUE INCLUSAO", ModuloVendaGeral, "0", "")

                End If

            End If

            Return True

        Catch ex As Exception
            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Queues a print request: one row in gw_impressor carrying register, store, sector, module,
    ''' reference cupom, timestamp, opening operator and solicitation. The local INI flag is written
    ''' only if that insert raises no exception. Returns True on success and False after logging an
    ''' exception.
    ''' </summary>
    Public Function GravaImpressaoProducao(ByVal NumeroCaixaImpressor As String, ByVal IdlojaImpressor As String, ByVal SetorImpressao As String, ByVal ModuloSolicitado As String, _
                                           ByVal CupomReferencia As String, ByVal Solicitacao As String) As Boolean
        Try

            Dim NumeroImpressao As Integer = mdlFuncoesGerais.GeraNumeroRandow
            ' The servico column is always written as "0" here.
            Dim SetorAcesso As String = "0"

            If Solicitacao = "CONTA" Then

            End If

            ' Every caller-supplied text goes through EscapaTextoSql; the operator code and name
            ' come from the register opening globals, not from parameters.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & EscapaTextoSql(NumeroCaixaImpressor) & "','" & EscapaTextoSql(IdlojaImpressor) & "','" & EscapaTextoSql(SetorImpressao) & "','" & EscapaTextoSql(ModuloSolicitado) & "','" & EscapaTextoSql(CupomReferencia) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaTextoSql(CodigoUsuarioAbertura) & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & EscapaTextoSql(Solicitacao) & "','" & SetorAcesso & "')", 1, 30, True)

            ' The sector name must match the Case label exactly, including the accented
            ' "IMPRESSÃO", or no INI file is touched.
            GravaSolicitacaoIniLocal("IMPRESSÃO")

            Return True

        Catch ex As Exception
            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Maps a sector name to an INI file in the application's startup folder and sets [Operacoes]
    ''' status=1 there through WritePrivateProfileString. "IMPRESSORA FISCAL" and any unlisted name
    ''' write nothing. Errors are logged and not returned to the caller.
    ''' </summary>
    Public Sub GravaSolicitacaoIniLocal(ByVal SetorSolicitado As String)
        Dim resultadoOp As Long
        Try

            Select Case SetorSolicitado

                Case "PEDIDOS WEB"

                    resultadoOp = WritePrivateProfileString("Operacoes", "status", "1", Application.StartupPath & "\GwPedidosWeb.ini")

                Case "IMPRESSÃO"

                    resultadoOp = WritePrivateProfileString("Operacoes", "status", "1", Application.StartupPath & "\GwImpressor.ini")

                Case "IMPRESSORA FISCAL"

            End Select

        Catch ex As Exception
            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses which production print requests to queue for an order, based on ModuloVendaGeral.
    ''' The Boolean results of GravaImpressaoProducao are not checked here, and modules other than
    ''' BALCAO, CARTAO and MESA queue nothing.
    ''' </summary>
    Public Sub VendasImpressoesBalcao(ByVal NumeroPedidoImpressao As String)

        Try
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    ' At the counter, up to two requests can be queued for the same order: a
                    ' "PEDIDO" when ImprimirProdutosBalcao is "1" and a "BOQUETA" when
                    ' BoquetaHabilitado is "1". Both flags are compared as strings.
                    If ImprimirProdutosBalcao = "1" Then
                        GravaImpressaoProducao(NumeroCaixa, Idloja, ModuloVendaGeral, ModuloVendaGeral, NumeroPedidoImpressao, "PEDIDO")
                    End If
                    If BoquetaHabilitado = "1" Then
                        GravaImpressaoProducao(NumeroCaixa, Idloja, ModuloVendaGeral, ModuloVendaGeral, NumeroPedidoImpressao, "BOQUETA")
                    End If
                Case "CARTAO", "MESA"
                    ' Card and table sales both queue with sector and module "MESA". The reference
                    ' is the number typed in MesaCartaoInformadoTeclado, not the order number
                    ' passed in.
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", MesaCartaoInformadoTeclado, "PEDIDO")
            End Select
        Catch ex As Exception
            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Prints one separate non-fiscal Free Pass slip per row of the card grid, each with its own
    ''' number from GeraNumeroImpressao. An empty grid prints nothing and returns True. A null
    ''' "Numero" cell makes ToString throw, which is logged and returns False.
    ''' </summary>
    Public Function ImprimirFreePassCartao() As Boolean
        Try

            Dim VarRelGerencial As String

            For LinhaCartao = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1

                ' The text is rebuilt from scratch on each iteration, so no content carries over
                ' between cards.
                VarRelGerencial = "<e>Free Pass</e>" & vbNewLine

                VarRelGerencial = VarRelGerencial & "Caixa: " & NumeroCaixa & vbNewLine
                VarRelGerencial = VarRelGerencial & "Operador: " & NomeUsuarioAbertura & vbNewLine
                VarRelGerencial = VarRelGerencial & "Data: <e>" & Date.Now & "</e>" & vbNewLine

                VarRelGerencial = VarRelGerencial & "========================================" & vbNewLine

                ' Selects each row in the grid as it is printed. The cell value is read by the
                ' same loop index.
                frm_vendas_recebimento.grdViewCartao.SelectRow(LinhaCartao)

                VarRelGerencial = VarRelGerencial & "Cartao: " & "<e>" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(LinhaCartao, "Numero").ToString() & "</e>" & vbNewLine
                VarRelGerencial = VarRelGerencial & "Chave: " & "<e>" & FreePassPalavraChave & "</e>" & vbNewLine

                VarRelGerencial = VarRelGerencial & "========================================"

                ' The third argument True is passed because the whole slip is sent in a single
                ' call.
                mdlFuncoesGerais.ImpressaoGeralNaoFiscal(mdlFuncoesGerais.GeraNumeroImpressao, VarRelGerencial, True)

            Next

            Return True

        Catch ex As Exception

            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

            Return False

        End Try
    End Function

    ''' <summary>
    ''' Prints a payment receipt for an order from gw_recebimento_caixa and gw_caixa_detalha, split
    ''' into several printer calls. The fiscal printer's management report is used when available,
    ''' otherwise the non-fiscal printer. Returns True immediately when ImprimirReciboPagamento is
    ''' "0". Returns False when no receipt row exists, when there are no payment rows, or when an
    ''' ECF call fails.
    ''' </summary>
    Public Function VendasImpressaoReciboBaixa(ByVal NumeroPedidoRecibo As String, ByVal ModuloRecibo As String) As Boolean

        Try

            If ImprimirReciboPagamento = "0" Then
                Return True
            End If

            Dim TotalLinhaNaoFiscal, ImpressoraNaoFiscal, ImpressoraFiscal As Integer
            Dim Mensagem, TemplateImpressao, CupomNaoFiscal As String
            Dim VariavelTabela As DataTable
            Dim VariavelTabelaRecebimento As DataTable
            Dim UsouImpressoraNaoFiscal As Boolean

            ImpressoraNaoFiscal = GeraNumeroRandow()
            ImpressoraFiscal = GeraNumeroRandow()

            Mensagem = "Comprovante de Pagamento" & vbNewLine
            Mensagem = Mensagem & "N.Pedido: " & "<e>" & NumeroPedidoRecibo & "</e>" & vbNewLine
            Mensagem = Mensagem & "Data: " & "<e>" & Date.Now & "</e>" & vbNewLine

            ' Joins the grid's "Numero" values with commas, so rows 12 and 15 give "MESA: 12,15".
            ' The CARTAO block below builds the same list.
            If ModuloRecibo = "MESA" Then
                Dim NumeroMesaSelecionado As String = ""
                For LinhaCartao = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                    If LinhaCartao = 0 Then
                        NumeroMesaSelecionado = frm_vendas_recebimento.grdViewCartao.GetRowCellValue(LinhaCartao, "Numero").ToString()
                    Else
                        NumeroMesaSelecionado = NumeroMesaSelecionado & "," & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(LinhaCartao, "Numero").ToString()
                    End If
                Next

                Mensagem = Mensagem & "MESA: " & "<e>" & NumeroMesaSelecionado & "</e>" & vbNewLine

            End If

            If ModuloRecibo = "CARTAO" Then
                Dim NumeroMesaSelecionado As String = ""
                For LinhaCartao = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                    If LinhaCartao = 0 Then
                        NumeroMesaSelecionado = frm_vendas_recebimento.grdViewCartao.GetRowCellValue(LinhaCartao, "Numero").ToString()
                    Else
                        NumeroMesaSelecionado = NumeroMesaSelecionado & "," & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(LinhaCartao, "Numero").ToString()
                    End If
                Next

                Mensagem = Mensagem & "CARTAO: " & "<e>" & NumeroMesaSelecionado & "</e>" & vbNewLine

            End If

            If ModuloRecibo = "BALCAO" Then
                Mensagem = Mensagem & "BALCAO" & vbNewLine
                Mensagem = Mensagem & "SENHA: " & SenhaBalcaoVenda & vbNewLine
            End If


            If ModuloRecibo = "DELIVERY" Then
                Mensagem = Mensagem & "DELIVERY: " & NumeroPedidoRecibo & vbNewLine
            End If


            VariavelTabela = New DataTable
            VariavelTabelaRecebimento = New DataTable
            CupomNaoFiscal = ""
            UsouImpressoraNaoFiscal = False

            ' Only the first matching row is used for the totals below. If no row matches, the
            ' final Else shows a message and nothing is printed.
            VariavelTabelaRecebimento = mdlFuncoesGerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoRecibo) & "'", 1, 30, True)

            If VariavelTabelaRecebimento.Rows.Count > 0 Then

                ' Right-aligns amounts on a 48-column line; 15 is the length of "Total Produto: ".
                ' For example, a 6-character formatted amount gives 48-(15+6)=27 spaces, so the
                ' line is exactly 48 characters. If the label plus the amount exceed 48, Space
                ' receives a negative count and throws.
                TotalLinhaNaoFiscal = 48 - (15 + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("total_produto"))))
                Mensagem = Mensagem & "Total Produto: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("total_produto")) & vbNewLine

                ' Same alignment: 9 is the length of "Servico: ", and 10 below is the length of
                ' "Desconto: ".
                TotalLinhaNaoFiscal = 48 - (9 + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("servico"))))
                Mensagem = Mensagem & "Servico: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("servico")) & vbNewLine

                TotalLinhaNaoFiscal = 48 - (10 + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("desconto"))))
                Mensagem = Mensagem & "Desconto: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("desconto")) & vbNewLine

                TotalLinhaNaoFiscal = 48 - (9 + Len(FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("liquido"))))
                Mensagem = Mensagem & "Liquido: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("liquido")) & vbNewLine

                Mensagem = Mensagem & "                            --------------------" & vbNewLine

                ' Sends the header and totals block first. If EcfLiberacao fails, the receipt
                ' switches to the non-fiscal printer and UsouImpressoraNaoFiscal keeps every later
                ' block there too.
                If ModeloEmissorCupomFiscal = "ECF" Then

                    If EcfLiberacao(True) = True Then

                        If EcfRelatorioAbre(mdlecf.NumeroRelatorioGerencialProduto) = False Then
                            MsgBox("Ocorreu um erro na impressora fiscal segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If

                        If EcfRelatorioImprime(Mensagem) = False Then
                            ' The report opened above is closed before returning, so the printer
                            ' is not left inside an open management report.
                            EcfRelatorioFecha()
                            MsgBox("Ocorreu um erro na impressora fiscal segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If

                        ' After each first block, Mensagem is reset to the "Recebimentos" heading
                        ' so it prefixes the first payment line.
                        Mensagem = "Recebimentos" & vbNewLine

                    Else

                        UsouImpressoraNaoFiscal = True

                        ' Every part of the non-fiscal receipt reuses this CupomNaoFiscal number.
                        ' The third argument stays False until the last call.
                        CupomNaoFiscal = GeraNumeroImpressao()

                        ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, False)

                        Mensagem = "Recebimentos" & vbNewLine

                    End If
                Else

                    CupomNaoFiscal = GeraNumeroImpressao()

                    ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, False)

                    Mensagem = "Recebimentos" & vbNewLine

                End If

                ' Payments are summed per descricao and listed in alphabetical order of
                ' description.
                VariavelTabela = mdlFuncoesGerais.RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo,descricao from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoRecibo) & "' group by descricao order by descricao asc", 1, 30, True)

                If VariavelTabela.Rows.Count > 0 Then

                    For LinhaHistorico = 0 To VariavelTabela.Rows.Count - 1

                        ' Pads each payment line to 48 columns using its own description length.
                        ' For example, an 8-character description with a 6-character amount gets
                        ' 48-(8+6)=34 spaces.
                        TotalLinhaNaoFiscal = 48 - (Len(VariavelTabela.Rows(LinhaHistorico)("descricao")) + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabela.Rows(LinhaHistorico)("valor"))))

                        ' Each payment line is printed as its own chunk and Mensagem is then
                        ' cleared. Only the first chunk carries the "Recebimentos" heading.
                        If UsouImpressoraNaoFiscal = False Then

                            If ModeloEmissorCupomFiscal = "ECF" Then

                                Mensagem = Mensagem & VariavelTabela.Rows(LinhaHistorico)("descricao") & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabela.Rows(LinhaHistorico)("valor")) & vbNewLine


                                If EcfRelatorioImprime(Mensagem) = False Then
                                    EcfRelatorioFecha()
                                    MsgBox("Ocorreu um erro na impressora fiscal segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                            Else

                                Mensagem = Mensagem & VariavelTabela.Rows(LinhaHistorico)("descricao") & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabela.Rows(LinhaHistorico)("valor")) & vbNewLine

                                ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, False)

                            End If

                            Mensagem = ""

                        Else

                            Mensagem = Mensagem & VariavelTabela.Rows(LinhaHistorico)("descricao") & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabela.Rows(LinhaHistorico)("valor")) & vbNewLine

                            ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, False)

                            Mensagem = ""

                        End If

                    Next

                    ' 19 is the length of "Total Recebimento: ". Troco below uses 7 for "Troco: ".
                    ' Both amounts come from the receipt row read earlier.
                    TotalLinhaNaoFiscal = 48 - (19 + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("total_recebimento_bruto"))))
                    Mensagem = Mensagem & "Total Recebimento: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("total_recebimento_bruto")) & vbNewLine

                    Mensagem = Mensagem & "                            --------------------" & vbNewLine
                    TotalLinhaNaoFiscal = 48 - (7 + Len(mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("troco_bruto"))))
                    Mensagem = Mensagem & "Troco: " & Space(TotalLinhaNaoFiscal) & mdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(VariavelTabelaRecebimento.Rows(0)("troco_bruto")) & vbNewLine
                    Mensagem = Mensagem & "------------------------------------------------" & vbNewLine

                    ' The closing block ends the receipt: on ECF it is printed and the management
                    ' report is closed; on the non-fiscal path it is sent with the final argument
                    ' True.
                    If UsouImpressoraNaoFiscal = False Then

                        If ModeloEmissorCupomFiscal = "ECF" Then

                            If EcfRelatorioImprime(Mensagem) = False Then
                                EcfRelatorioFecha()
                                MsgBox("Ocorreu um erro na impressora fiscal segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If

                            EcfRelatorioFecha()

                        Else

                            ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, True)

                        End If

                    Else

                        ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, True)

                    End If

                Else

                    ' When the order has no payment rows, the started document is still finished:
                    ' the ECF report is closed, or the "Recebimentos" heading is sent as the last
                    ' non-fiscal part. The method then reports an error and returns False.
                    If UsouImpressoraNaoFiscal = False And ModeloEmissorCupomFiscal = "ECF" Then
                        EcfRelatorioFecha()
                    Else
                        ImpressaoGeralNaoFiscal(CupomNaoFiscal, Mensagem, True)
                    End If

                    MsgBox("Ocorreu um erro na impressora fiscal segue o retorno:" & vbNewLine & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
            Else
                MsgBox("Não foi possível selecionar o cupom deste pedido numero: " & NumeroPedidoRecibo & " ,operação cancelada para emissão do comprovante de pagamento", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            ' Reached only after every block has been printed without an early return.
            Return True

        Catch ex As Exception
            mdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function

End Module
