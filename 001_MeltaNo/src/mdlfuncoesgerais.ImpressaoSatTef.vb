' Helpers for the point-of-sale program that cover print numbering and queuing, delivery coupon
' bookkeeping, sales-screen selection, caller ID history, SAT fiscal checks, TEF card payments and
' closing-file setup. Every database step goes through RealizaConecaoMysqlDinamicaDataTable, with
' queries built as strings and scoped by the module-level NumeroCaixa and Idloja. For printing,
' GeraNumeroImpressao reserves a number, and ImpressaoGeralNaoFiscal stores content under that
' number and can queue it. The SAT and TEF routines talk to their callers and forms through shared
' variables, so those must be set before a dialog opens and read after it closes.
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Imports Newtonsoft.Json
Partial Module mdlfuncoesgerais

	''' <summary>
	''' Inserts a row for this register, then reads back the highest id for the register as the new
	''' print number. Example: if rows 7 and 12 exist for the register, the insert makes 13, the
	''' select returns 13, and the delete removes 7 and 12. When nothing is read back, it returns an
	''' error sentence rather than a number, so callers must tell the two apart.
	''' </summary>
	Public Function GeraNumeroImpressao() As String
		Try
			Dim Dt As New DataTable
			Dim NumeroImpressao As String = ""

			RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressao_numero (numero_caixa) values ('" & NumeroCaixa & "')", 1, 30, True)
			Dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_impressao_numero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)

			If Dt.Rows.Count > 0 Then
				NumeroImpressao = Dt.Rows(0)("id")
				' Deletes only ids below the one just read, so the newest row for this register
				' stays and the table does not grow with each print.
				RealizaConecaoMysqlDinamicaDataTable("delete from gw_impressao_numero where numero_caixa='" & NumeroCaixa & "' and id<'" & NumeroImpressao & "'", 1, 30, True)
				Dt = Nothing
				Return NumeroImpressao
			Else
				Return "ERRO NA GERAÇÃO DO NUMERO DE IMPRESSÃO"
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try

	End Function

	''' <summary>
	''' Stores the print payload in gw_impressao under this register and the given number, which
	''' normally comes from GeraNumeroImpressao. When AcionarImpressor is set, it also calls
	''' GravaImpressaoProducao with a fixed label and the current sales module. Empty data shows a
	''' message and returns False without touching the database.
	''' </summary>
	Public Function ImpressaoGeralNaoFiscal(ByVal StrNumeroImpressao As String, ByVal StrDadosImpressao As String, ByVal AcionarImpressor As Boolean) As Boolean
		Try
			If StrDadosImpressao <> "" Then
				RealizaConecaoMysqlDinamicaDataTable("insert into gw_impressao (numero_caixa,numero_impressao,dados_impressao) values ('" & NumeroCaixa & "','" & EscapaTextoSql(StrNumeroImpressao) & "','" & EscapaTextoSql(StrDadosImpressao) & "')", 1, 30, True)

				If AcionarImpressor = True Then
					GravaImpressaoProducao(NumeroCaixa, Idloja, "IMPRESSAO GERAL SISTEMA", ModuloVendaGeral, StrNumeroImpressao, "")
				End If

				Return True
			Else
				MsgBox("Nenhum dado informado para impressão!", vbCritical, "Cydarel")
				Return False
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try
	End Function

	''' <summary>
	''' Counts the coupon rows for the order in this store, leaving out contingency rows and rows
	''' marked excluido. The row count is returned as a Double.
	''' </summary>
	Public Function VendasDeliveryQtdCupomEmitido(ByVal NumeroPedido As String) As Double
		Try
			Dim Dt As New DataTable
			Dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_cupomfiscal_impresso where idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedido) & "' and modo<>'CONTINGENCIA' and excluido=0 order by id desc", 1, 30, True)
			Return (Dt.Rows.Count())
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try
	End Function
	''' <summary>
	''' Marks every coupon row of the order in this store as excluido, contingency rows included.
	''' After that, VendasDeliveryQtdCupomEmitido returns zero for the order.
	''' </summary>
	Public Function VendasDeliveryCancelaCuponsEmitidos(ByVal NumeroPedido As String) As Boolean
		Try
			RealizaConecaoMysqlDinamicaDataTable("update gw_cupomfiscal_impresso set excluido=1 where idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedido) & "'", 1, 30, True)
			Return True
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try
	End Function

	''' <summary>
	''' Reopens the module picker as a modal dialog and then opens the form that matches
	''' ModuloSelecionadoVendas, the value the picker leaves behind. All six table, card and counter
	''' options open the same counter form, and delivery opens its own form. Any other value opens
	''' nothing.
	''' </summary>
	Public Sub SelecaoModuloVenda()
		Try
			frm_modulo_venda.Close()
			frm_modulo_venda.ShowDialog()
			Select Case ModuloSelecionadoVendas
				Case "MESA TOUCH(F1)"
                    ' Disposing the default form instance before Show makes the next access build
                    ' a new form, so state from an earlier session is not reused.
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
				Case "MESA TECLADO(F2)"
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
                Case "CARTAO TOUCH(F3)"
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
                Case "CARTAO TECLADO(F4)"
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
				Case "BALCAO TOUCH(F5)"
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
				Case "BALCAO TECLADO(F6)"
                    frm_vendas_balcao.Dispose()
                    frm_vendas_balcao.Show()
                Case "DELIVERY(F7)"
                    frm_vendas_delivery.Dispose()
                    frm_vendas_delivery.Show()
            End Select
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try
	End Sub
	''' <summary>
	''' Saves a caller ID entry only when the phone text is numeric. The first two characters become
	''' the area code and the rest, up to 50 characters, becomes the number. Example: "11987654321"
	''' is stored as ddd "11" and telefone "987654321".
	''' </summary>
	Public Sub GravaHistoricoBina(ByVal TelefoneBina As String, ByVal NomeClienteBina As String)
		Try
			If IsNumeric(TelefoneBina) = True Then
				RealizaConecaoMysqlDinamicaDataTable("insert into gw_bina_historico (numero_caixa,idloja,ddd,telefone,data_operacao,nome_cliente) values ('" & NumeroCaixa & "','" & Idloja & "','" & EscapaTextoSql(Mid(TelefoneBina, 1, 2)) & "','" & EscapaTextoSql(Mid(TelefoneBina, 3, 50)) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaTextoSql(NomeClienteBina) & "')", 1, 30, True)
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try
	End Sub

	''' <summary>
	''' Checks that each distinct product of the order carries the fiscal data SAT needs, adding one
	''' line to SatMensagemOperacao for each missing item. It returns False when any line was added.
	''' In management mode it returns True at once with an empty message.
	''' </summary>
	Public Function VendasSatEstaTudoOk(ByVal NumeroPedidoSat As String) As Boolean
		Try
			SatMensagemOperacao = ""
			If ConfiguracaoSistema.DadosEmissor.ModoGerencial = True Then
				Return True
			End If
			If IsNumeric(NumeroPedidoSat) = True Then
				Dim DtProdutosSat As New DataTable
				Dim DtProduto As New DataTable
				Dim DtImposto As New DataTable

				' The item table depends on the sales module. Any other module value leaves
				' DtProdutosSat empty, which leads to the "no product found" result.
				Select Case ModuloVendaGeral
					Case "BALCAO"
						DtProdutosSat = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoSat) & "' group by codigo_produto", 1, 30, True)
					Case "DELIVERY"
						DtProdutosSat = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoSat) & "' group by codigo_produto", 1, 30, True)
					Case "MESA", "CARTAO"
						DtProdutosSat = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoSat) & "' group by codigo_produto", 1, 30, True)
				End Select

				If DtProdutosSat.Rows.Count > 0 Then
					For contProdutoSat = 0 To DtProdutosSat.Rows.Count - 1
						' Only the first matching product row is checked, and a product that is
						' not found gets a single "not registered" line.
						DtProduto = RealizaConecaoMysqlDinamicaDataTable("select grupo_fiscal,codigo_ncm,cfop_dentro,origem_produto,descricao from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaTextoSql(Convert.ToString(DtProdutosSat.Rows(contProdutoSat)("codigo_produto"))) & "'", 1, 30, True)
						If DtProduto.Rows.Count > 0 Then
							' An empty fiscal group skips the tax lookup and is reported as not
							' informed. Otherwise the group is matched against the categoria of
							' gw_produto_imposto, and no match is reported as not registered.
							If DtProduto.Rows(0)("grupo_fiscal") <> "" Then
								DtImposto = RealizaConecaoMysqlDinamicaDataTable("select id,grupo_icms,grupo_pis,grupo_cofins from gw_produto_imposto where excluido=0 and idloja='" & Idloja & "' and categoria='" & EscapaTextoSql(Convert.ToString(DtProduto.Rows(0)("grupo_fiscal"))) & "'", 1, 30, True)
								If DtImposto.Rows.Count <= 0 Then
									SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Grupo Fiscal Não cadastrado" & vbNewLine
								Else
									If DtImposto.Rows(0)("grupo_icms") = "" Then
										SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Grupo ICMS Não Informado" & vbNewLine
									End If
									If DtImposto.Rows(0)("grupo_pis") = "" Then
										SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Grupo PIS Não Informado" & vbNewLine
									End If
									If DtImposto.Rows(0)("grupo_cofins") = "" Then
										SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Grupo COFINS Não Informado" & vbNewLine
									End If
								End If
							Else
								SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Grupo Fiscal Não Informado" & vbNewLine
							End If
							If DtProduto.Rows(0)("codigo_ncm") = "" Then
								SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Código Ncm Não Informado" & vbNewLine
							End If
							If DtProduto.Rows(0)("cfop_dentro") = "" Then
								SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Cfop Não Informado" & vbNewLine
							End If
							If DtProduto.Rows(0)("origem_produto") = "" Then
								SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Origem da Mercadoria Não Informado" & vbNewLine
							End If


						Else
							SatMensagemOperacao = SatMensagemOperacao & "Código " & DtProdutosSat.Rows(contProdutoSat)("codigo_produto") & " Não cadastrado" & vbNewLine
						End If

					Next
					' The message is the only result signal. Example: one product missing both NCM
					' and CFOP adds two lines, so the function returns False.
					If SatMensagemOperacao <> "" Then
						Return False
					Else
						Return True
					End If
				Else
					SatMensagemOperacao = "NEHHUM PRODUTO ENCONTRADO"
					Return False
				End If

			Else
				SatMensagemOperacao = "NUMERO DO PEDIDO INVÁLIDO"
				Return False
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description, ex)
		End Try


	End Function

	''' <summary>
	''' Disposes the form and ignores any exception while doing so.
	''' </summary>
	Public Sub FecharFormMemoria(ByVal Formulario As Form)
		Try
			Formulario.Dispose()
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' White is the normal background and yellow marks the selected field.
	''' </summary>
	Public Sub PintaCampoSelecao(ByVal CampoTexto As TextBox, ByVal CorBranca As Boolean)
		Try
			If CorBranca = True Then
				CampoTexto.BackColor = Color.White
			Else
				CampoTexto.BackColor = Color.Yellow
			End If
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' Hands the operation and order number to frm_tef through shared variables and clears the
	''' previous return message before the modal dialog opens. After the dialog closes, an error box
	''' appears only when a message came back and the payment was not concluded. It returns True
	''' whenever the dialog ran without an exception, so callers must read TefPagamentoConcluido to
	''' learn the outcome.
	''' </summary>
	Public Function TefOperacoes(ByVal Parametro As String, ByVal NumeroPedidoTef As String) As Boolean
		Try
			TefNumeroPedidoBaixa = NumeroPedidoTef
			TefMensagemRetorno = ""
			TefParametroOperacao = Parametro
			frm_tef.ShowDialog()
			If TefMensagemRetorno <> "" Then
				If TefPagamentoConcluido = False Then
					MsgBox("Ocorreu um erro na operação do Tef segue o retorno:" & vbNewLine & TefMensagemRetorno, vbCritical, "Cydarel")
				End If
			End If
			Return True
		Catch ex As Exception
			TefMensagemRetorno = ex.Message
			MsgBox("Ocorreu um erro na operação do Tef segue o retorno:" & vbNewLine & TefMensagemRetorno, vbCritical, "Cydarel")
			Return False
		End Try
	End Function
	''' <summary>
	''' Returns True when the order in this store has at least one active credit, debit or ticket
	''' row in gw_caixa_detalha with tef still 0. A query error is logged and returns False.
	''' </summary>
	Public Function TefVerificaPagamentoCartao(ByVal NumeroPedidoTef As String) As Boolean
		Try
			Dim DtTef As New DataTable
			DtTef = RealizaConecaoMysqlDinamicaDataTable("select id,valor from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(NumeroPedidoTef) & "' and tef=0 and (tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET')", 1, 30, True)
			If DtTef.Rows.Count > 0 Then
				Return True
			Else
				Return False
			End If
		Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
	End Function

    ''' <summary>
    ''' Makes sure the Fechamento folder exists under the startup path and deletes any earlier file
    ''' with the same name. The name joins Idloja, NumeroCaixa and NumeroFechamentoCaixa with no
    ''' separators, so store "3", register "12" and closing "45" give "31245.xml".
    ''' </summary>
    Public Sub GeraArquivoXmlLocal(ByVal NumeroFechamentoXml As String)
        Try
            If Directory.Exists(Application.StartupPath & "\Fechamento") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Fechamento")
            End If

            Dim NomeXmlFechamento = Idloja & NumeroCaixa & NumeroFechamentoCaixa & ".xml"

            If File.Exists(Application.StartupPath & "\Fechamento\" & NomeXmlFechamento) = True Then
                File.Delete(Application.StartupPath & "\Fechamento\" & NomeXmlFechamento)
            End If

            Dim retorno As String = ""

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Module
