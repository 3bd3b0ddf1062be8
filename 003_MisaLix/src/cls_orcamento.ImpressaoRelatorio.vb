' Builds and outputs a printed quote and performs two UPDATEs on quote rows in MySQL.
' ImprimirRelatorio loads the quote and stops unless the quote total equals the sum of its
' registered payments. It then fills an rptOrcamento with header labels, attaches the product,
' maintenance, bank and payment subreports, and switches label visibility according to
' ImpressaoFiltro. The finished report either opens in a ribbon preview or is written as a PDF to
' the configured e-mail attachment path. The other two methods build UPDATE statements by
' concatenation, passing text values through EscapaValorSql, and every method rethrows a failure
' as a new Exception carrying only the original message.
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports System.Net.Mail


Imports System.Drawing.Printing
Imports System.Data.OleDb


Imports System.Linq
Imports MySql.Data.MySqlClient

Partial Public Class cls_orcamento


    ''' <summary>
    ''' Turns Nothing into an empty string and otherwise escapes the text form with
    ''' MySqlHelper.EscapeString, so a value such as d'agua becomes d\'agua and stays inside the
    ''' surrounding single quotes.
    ''' </summary>
    Private Shared Function EscapaValorSql(valor As Object) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Soft-deletes one product from the current quote and then removes that product's licence
    ''' detail for the same quote and store.
    ''' </summary>
    Public Sub ExcluiProdutoLancamento()
        Try

            ' Filtering on excluido=0 means a second call leaves the operator and timestamp of
            ' rows that are already excluded untouched.
            Dim consulta As String = "update gw_orcamento set excluido=1,codigo_operador='" & EscapaValorSql(CodigoUsuarioAbertura) & _
            "',nome_operador='" & EscapaValorSql(NomeUsuarioAbertura) & _
            "',datahora='" & ObterDataHoraPadraoMysql() & _
            "' where excluido=0 and numero_orcamento='" & _numeroOrcamento & "' and codigo_produto='" & EscapaValorSql(Produto.CodigoProduto) & _
            "' and idloja='" & _idLojaCadastro & "'"

            RealizaConecaoMysqlDataTable(consulta)


            ' The three keys must be assigned before ExcluiDetalhamentoLicencaOrcamento, because
            ' that call reads them from the licenca object.
            licenca.IdLojaCadastro = _idLojaCadastro
            licenca.CodigoProduto = Produto.CodigoProduto
            licenca.NumeroOrcamento = _numeroOrcamento
            licenca.ExcluiDetalhamentoLicencaOrcamento()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When exportaArquivo is False the report opens in a preview; when it is True it is saved as a
    ''' PDF to ConfiguracaoSistema.Email.ArquivoEnvio.
    ''' </summary>
    Public Sub ImprimirRelatorio(exportaArquivo As Boolean)
        Try

            ' Both False arguments go to the loader, and a False result aborts before anything is
            ' built.
            If Not CarregaVariaveisOrcamento(False, False) Then
                Throw New Exception("Não foi possível selecionar o orçamento,operação cancelada!")
            End If

            ObterTotalOrcamento()


            Pagamento.IdLojaCadastro = _idLojaCadastro
            Pagamento.NumeroOrcamento = _numeroOrcamento
            ' The payment total is read from Pagamento after its store and quote number are set,
            ' while the quote's own total comes from ObterTotalOrcamento.
            Dim ValorTotalPagamentoCampos As Decimal = Pagamento.ObterTotalPagamentoLancado()


            ' The Decimal comparison is exact, so a quote totalling 100.00 with payments of 99.99
            ' is refused.
            If _totalGeral <> ValorTotalPagamentoCampos Then
                Throw New Exception("Existe diferença do total do orçamento ao valor negociado,operação cancelada!")
            End If


            ' Loads the salesperson record for this store; the operador object is not read again
            ' in this method.
            operadores.IdLojaCadastro = _idLojaCadastro
            operadores.CodigoOperador = _codigoVendedor
            operadores.CarregaInformacoesVeriavel()


            Dim rpt As New rptOrcamento
            Dim detalhamentoProdutos As New rpt_orcamento_produtos
            Dim detalhamentoPagamento As New rpt_orcamento_pagamento
            Dim subBancos As New rpt_orcamento_bancos
            Dim produtosManutencao As New rpt_orcamento_produtos
            Dim dtProduto As New DataTable
            Dim _dtManutencao As New DataTable

            rpt.lblNumeroOrcamento.Text = _numeroOrcamento
            rpt.lblDataOrcamento.Text = _dataOrcamento
            rpt.lblVencimento.Text = _dataVencimento
            rpt.lblConsultor.Text = _nomeVendedor
            ' Mid splits the phone number into the first four characters and characters five
            ' onward, so DDD 11 with 12345678 prints as (11) 1234-5678.
            rpt.lblTelefoneConsultor.Text = "(" & DddFixoEmpresa & ") " & Mid(TelefoneEmpresa, 1, 4) & "-" & Mid(TelefoneEmpresa, 5, 10)

            'Cliente
            rpt.lblFantasiaCliente.Text = Cliente.NomeFantasia
            rpt.lblRazaoCliente.Text = Cliente.SobrenomeRazaoSocial
            rpt.lblContatoCliente.Text = Cliente.NomeContato
            rpt.lblTelefoneCliente.Text = "(" & Cliente.DDDCliente & ") " & Mid(Cliente.TelefoneCliente, 1, 4) & "-" & Mid(Cliente.TelefoneCliente, 5, 10)


            'Empresa
            rpt.lblFantasiaEmpresa.Text = mdllicenca.NomeFantasia
            ' Address parts are joined with a space before the number and commas after it, with no
            ' check for empty parts.
            rpt.lblEnderecoEmpresa.Text = EnderecoEmpresa & " " & NumeroEmpresa & "," & BairroEmpresa & "," & CidadeEmpresa & "," & EstadoEmpresa
            rpt.lblCnpjEmpresa.Text = "Cnpj: " & CnpjEmpresa & " / (" & DddFixoEmpresa & ") " & Mid(TelefoneEmpresa, 1, 4) & "-" & Mid(TelefoneEmpresa, 5, 10)

            rpt.lblVersaoSistema.Text = NomeVersaoGw

            ' The logo is read from TempImg\<store id>.jpg under the application folder; without
            ' that file the picture is cleared.
            If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & _idLojaCadastro & ".jpg") = True Then
                rpt.pctLogoEmpresa.ImageUrl = Application.StartupPath & "\TempImg\" & _idLojaCadastro & ".jpg"
            Else
                rpt.pctLogoEmpresa.Image = Nothing
            End If


            'modelo2 nova opção na versão 1.2.5-28/02/2017-classe:135
            rpt.lblRazaoSocialEmpresa.Text = RazaoSocial
            rpt.lblConsultorEmpresa.Text = _nomeVendedor

            rpt.lblRazaoClienteConfirmacao.Text = Cliente.SobrenomeRazaoSocial
            rpt.lblContatoClienteConfirmacao.Text = Cliente.NomeContato


            ' When there is no positive IPI, both the IPI lines and the grand-total lines of the
            ' product subreport are hidden.
            If _valorIpi <= 0 Then
                detalhamentoProdutos.lblTextoIpi.Visible = False
                detalhamentoProdutos.lblTotalIpi.Visible = False
                detalhamentoProdutos.lblTextoTotalGeral.Visible = False
                detalhamentoProdutos.lblTotalGeral.Visible = False
            End If


            'novo modelo de impressão sem valores,modelo2
            If ImpressaoFiltro.Modelo2 = False Then
                ' Without Modelo2, the price, discount, surcharge, quantity and unit columns are
                ' hidden in both product subreports and the footer quantity, unit and total labels
                ' are shown instead.
                detalhamentoProdutos.lblValorUnitario.Visible = False
                detalhamentoProdutos.lblSubTotal.Visible = False
                detalhamentoProdutos.lblDesconto.Visible = False
                detalhamentoProdutos.lblAcrescimo.Visible = False
                detalhamentoProdutos.lblTotal.Visible = False
                detalhamentoProdutos.lblQtd.Visible = False
                detalhamentoProdutos.lblUnidade.Visible = False
                detalhamentoProdutos.lblQtdRodape.Visible = True
                detalhamentoProdutos.lblUndRodape.Visible = True
                detalhamentoProdutos.lblTotalRodape.Visible = True
                detalhamentoProdutos.pcgDetalheCampos.Visible = False


                produtosManutencao.lblValorUnitario.Visible = False
                produtosManutencao.lblSubTotal.Visible = False
                produtosManutencao.lblDesconto.Visible = False
                produtosManutencao.lblAcrescimo.Visible = False
                produtosManutencao.lblTotal.Visible = False
                produtosManutencao.lblQtd.Visible = False
                produtosManutencao.lblUnidade.Visible = False
                produtosManutencao.lblQtdRodape.Visible = True
                produtosManutencao.lblUndRodape.Visible = True
                produtosManutencao.lblTotalRodape.Visible = True
                produtosManutencao.pcgDetalheCampos.Visible = False
            Else
                ' Modelo2 restores the column labels and hides the footer ones; pcgDetalheCampos
                ' is left at its designer value here.
                detalhamentoProdutos.lblValorUnitario.Visible = True
                detalhamentoProdutos.lblSubTotal.Visible = True
                detalhamentoProdutos.lblDesconto.Visible = True
                detalhamentoProdutos.lblAcrescimo.Visible = True
                detalhamentoProdutos.lblTotal.Visible = True
                detalhamentoProdutos.lblQtd.Visible = True
                detalhamentoProdutos.lblUnidade.Visible = True
                detalhamentoProdutos.lblQtdRodape.Visible = False
                detalhamentoProdutos.lblUndRodape.Visible = False
                detalhamentoProdutos.lblTotalRodape.Visible = False

                produtosManutencao.lblValorUnitario.Visible = True
                produtosManutencao.lblSubTotal.Visible = True
                produtosManutencao.lblDesconto.Visible = True
                produtosManutencao.lblAcrescimo.Visible = True
                produtosManutencao.lblTotal.Visible = True
                produtosManutencao.lblQtd.Visible = True
                produtosManutencao.lblUnidade.Visible = True
                produtosManutencao.lblQtdRodape.Visible = False
                produtosManutencao.lblUndRodape.Visible = False
                produtosManutencao.lblTotalRodape.Visible = False
            End If

            ' Images are only ever hidden here; when ExibirImagem is True the designer setting
            ' applies.
            If ImpressaoFiltro.ExibirImagem = False Then
                detalhamentoProdutos.pciImagem.Visible = False
                produtosManutencao.pciImagem.Visible = False
            End If

            If ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                ' The maintenance subreport is attached only when the licence control flag is on
                ' and the maintenance total is above zero, so a zero total leaves subManutencao
                ' empty.
                Dim _valorManutencao As Decimal = ObterTotalManutencaoGwOrcamento(True)
                If _valorManutencao > 0 Then

                    produtosManutencao.lblTextoIpi.Visible = False
                    produtosManutencao.lblTotalIpi.Visible = False
                    produtosManutencao.lblTextoTotalGeral.Visible = False
                    produtosManutencao.lblTotalGeral.Visible = False

                    produtosManutencao.lblManutencaoGwDiaPagamento.Visible = True
                    produtosManutencao.lblTextoTotalManutencao.Text = "Total Manutenção"
                    produtosManutencao.lblManutencaoGwDiaPagamento.Text = "Pagamento todo dia " & _diaVencimentoManutencaoGw & " do mês Subsequente"

                    produtosManutencao.DataSource = CarregaProdutoLancamentoManutencaoGwRelatorio()
                    rpt.subManutencao.ReportSource = produtosManutencao
                End If
            End If


            If ImpressaoFiltro.ExibirBanco = True Then
                Banco.IdLojaCadastro = _idLojaCadastro

                ' CarregaBancoRelatorio is evaluated once for the row count and again for the data
                ' source; with no rows, subBancos gets no source.
                If Banco.CarregaBancoRelatorio.Rows.Count > 0 Then
                    subBancos.DataSource = Banco.CarregaBancoRelatorio
                    rpt.subBancos.ReportSource = subBancos
                End If
            End If


            ' As with the banks, the product list is evaluated twice and the subreport stays empty
            ' when there are no rows.
            If CarregaProdutoLancamentoRelatorio.Rows.Count > 0 Then
                detalhamentoProdutos.DataSource = CarregaProdutoLancamentoRelatorio
                rpt.subProdutos.ReportSource = detalhamentoProdutos
            End If


            ' Sets the same keys used for the total check again, since
            ' CarregaListaPagamentoLancado reads them from Pagamento.
            Pagamento.IdLojaCadastro = _idLojaCadastro
            Pagamento.NumeroOrcamento = _numeroOrcamento
            If Pagamento.CarregaListaPagamentoLancado(True).Rows.Count > 0 Then

                detalhamentoPagamento.DataSource = Pagamento.CarregaListaPagamentoLancado(True)
                rpt.subPagamentos.ReportSource = detalhamentoPagamento

            End If


            ' The watermark shows the company trade name running diagonally across each page.
            If ImpressaoFiltro.ExibirMarcaDagua = True Then
                rpt.Watermark.Text = mdllicenca.NomeFantasia
                rpt.Watermark.TextDirection = DevExpress.XtraPrinting.Drawing.DirectionMode.ForwardDiagonal
            End If

            If exportaArquivo = False Then

                ' ReportPrintTool shows the report in a ribbon preview dialog, from which the user
                ' can print or save.
                Dim printTool As New ReportPrintTool(rpt)
                printTool.ShowRibbonPreviewDialog()

            Else


                ' Any earlier file at the configured path is deleted before the new PDF is written
                ' to it.
                If System.IO.File.Exists(ConfiguracaoSistema.Email.ArquivoEnvio) Then
                    System.IO.File.Delete(ConfiguracaoSistema.Email.ArquivoEnvio)
                End If


                rpt.ExportToPdf(ConfiguracaoSistema.Email.ArquivoEnvio)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the request number on the matching, non-excluded transfer row of the current store.
    ''' </summary>
    Public Sub GravaNumeroSolicitacaoLancamento()
        Try
            ' The launch and quote numbers come from the Transferencia object rather than from
            ' this quote's fields, so the caller must fill Transferencia first.
            Dim consulta As String = "update gw_orcamento_transferencia set numero_solicitacao='" & EscapaValorSql(Transferencia.NumeroSolicitacao) & _
            "' where excluido=0 and idloja='" & _idLojaCadastro & _
            "' and numero_lancamento='" & EscapaValorSql(Transferencia.NumeroLancamento) & _
            "' and numero_orcamento='" & EscapaValorSql(Transferencia.NumeroOrcamento) & "'"

            RealizaConecaoMysqlDataTable(consulta)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
