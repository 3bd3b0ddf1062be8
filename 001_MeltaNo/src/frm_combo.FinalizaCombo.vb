' Completes a combo sale: once every combo item has been entered, it moves the pending component
' rows from gw_combo_temp into the open order of the current sale module (table or card, counter,
' or delivery) and closes the form. FinalizaCombo first blocks while the summary grid still shows
' a pending quantity. It then sums the component quantities and turns that sum into a small
' amount, which it takes off the main combo line: the newest open line of the order for the combo
' product. Each component row is then priced and inserted into the module's order table, with most
' of its value recorded as discount, and then deleted from gw_combo_temp. The method reads store,
' combo, order, register and operator values held outside it, plus the sale forms' labels, and
' marks success only by setting AutorizacaoGeralOperacao and closing the form.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Data.Filtering
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintDesigner
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient
Imports MeltaNo.mdlBeneficiarioPixNInter
Partial Public Class frm_combo

    ''' <summary>
    ''' Passed as the third argument of every database call in this method, so changing it changes
    ''' all of them at once.
    ''' </summary>
    Private Const TIMEOUT_sqls As Integer = 30

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal. Nothing and DBNull both become
    ''' an empty string, so a missing column is written as '' instead of failing; anything else goes
    ''' through CStr and then MySqlHelper.EscapeString, which escapes quotes and other special
    ''' characters.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Runs the whole finalisation inside one Try block, in order: validation, the main-line
    ''' update, the component inserts, then closing. The method itself issues no rollback, so an
    ''' Exit Sub or exception partway through leaves the statements already run in place.
    ''' </summary>
    Private Sub FinalizaCombo()
        Try
            Dim valor_outros As Double
            Dim ExtControle As String = NumeroPedidoCombo

            Dim qtd_itens As Double = 0
            Dim msg As String = ""

            ' Any single row with Pendente above zero marks the check as failed; an empty grid
            ' passes with msg still empty.
            For i As Integer = 0 To grdViewResumo.RowCount - 1
                grdViewResumo.SelectRow(i)
                If CDbl(grdViewResumo.GetRowCellValue(i, "Pendente")) > 0 Then
                    msg = "FALTA"
                End If
            Next
            ' Stops before any database read, so nothing is written while items are still missing.
            If msg = "FALTA" Then
                MsgBox("Necessário lançar todos os itens do combo!", vbCritical, "Gw")
                Exit Sub
            End If


            Dim dtver As New DataTable
            ' SUM always returns one row, so a combo with no open rows in gw_combo_temp shows up
            ' as a NULL qtd rather than an empty table; both cases cancel with a message before
            ' anything is written.
            dtver = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd_item) as qtd from gw_combo_temp where excluido=0 and idloja='" & Idloja & "' and idcombo='" & IdProdutoCombo & "'", 1, TIMEOUT_sqls, True)
            If dtver.Rows.Count > 0 Then
                If Not IsDBNull(dtver.Rows(0)("qtd")) Then
                    qtd_itens = dtver.Rows(0)("qtd")
                Else
                    MsgBox("Não foi possível selecionar o combo,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If
            Else
                MsgBox("Não foi possível selecionar o combo,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            '----------------------------------
            Dim enumero = NumeroPedidoCombo
            ' Turns the total quantity into hundredths through text. With a sum of 3, CStr gives
            ' "3", the Single formats as "03", and "0,03" parses back as 0.03 when the current
            ' culture uses a comma as decimal separator; both the string-to-Single and the CDbl
            ' conversions depend on that culture.
            Dim qtd = CStr(qtd_itens)
            Dim sqtd As Single = qtd
            ' The "00" format only pads a single digit, so 7 becomes "07" and then 0,07, and 12
            ' gives 0,12; a three-digit sum such as 150 gives "0,150", which is 0,15, not 1,50.
            qtd = sqtd.ToString("00")
            qtd = "0," & qtd
            qtd_itens = CDbl(qtd)
            '------------------------
            FormularioSolicitadoPadrao = ModuloVendaGeral
            If FormularioSolicitadoPadrao = "MESA" _
          Or FormularioSolicitadoPadrao = "CARTAO" _
          Or FormularioSolicitadoPadrao = "BALCAO" _
          Or FormularioSolicitadoPadrao = "DELIVERY" Then

                Select Case ModuloVendaGeral
                    Case "MESA", "CARTAO", "BALCAO"
                        ' The subtotal is parsed from the sale form's label text, so it must read
                        ' as a number in the current culture; MESA, CARTAO and BALCAO all read the
                        ' counter form's label.
                        valor_outros = CDbl(frm_vendas_balcao.lblsubtotal.Text)
                    Case "DELIVERY"
                        valor_outros = CDbl(frm_vendas_delivery.lblsubtotal.Text)
                End Select

                ' The main combo line keeps the subtotal minus the hundredths amount and records
                ' that amount as its discount: a subtotal of 30 with item quantities summing to 3
                ' gives total 29,97 and discount 0,03.
                Dim total_prod = valor_outros - qtd_itens
                Dim desconto = qtd_itens
                ' These String copies are what the updates below pass to FormataMoedaMysql.
                Dim valor_total As String = total_prod
                Dim valor_desconto As String = qtd_itens

                Dim dtproduto As New DataTable
                dtproduto = Nothing

                Dim grmovimemto As String
                ' Starts at zero and stays zero for every module except MESA and CARTAO when the
                ' combo product charges service.
                Dim totalservico As String = "0" '8 de abril
                grmovimemto = ModuloVendaGeral


                ' Only table and card sales look up the combo product here, because only their
                ' update writes a service value.
                If (grmovimemto = "MESA") Or (grmovimemto = "CARTAO") Then
                    dtproduto = Nothing
                    dtproduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaTextoSql(CodigoProdutoCombo) & "'", 1, TIMEOUT_sqls, True)
                    If dtproduto.Rows.Count > 0 Then
                        ' Service is charged only when the combo product's cobrar_servico is "1"
                        ' and StrCobrarServico is not "0". The second check runs afterwards and
                        ' can cancel the first.
                        If dtproduto.Rows(0)("cobrar_servico") = "1" Then

                            ' The service is the ValorServicoCobrar percentage of the full
                            ' subtotal valor_outros, not of the discounted total.
                            totalservico = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(ValorServicoCobrar, CDbl(valor_outros), False))
                        Else
                            totalservico = "0"
                        End If
                        If StrCobrarServico = "0" Then
                            totalservico = "0"
                        End If
                    Else
                        ' A missing combo product cancels before any order line is touched.
                        MsgBox("Não foi possível selecionar o produto principal,operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                    dtproduto = Nothing
                ElseIf grmovimemto = "DELIVERY" Then
                    ' A delivery main line never carries a service charge.
                    totalservico = "0"
                Else
                    totalservico = "0"
                End If
                ' Passes every branch's value, including the literal "0", through the same
                ' formatter before the update uses it.
                totalservico = FormataMoedaBrasil2CasasDecimais(totalservico)
                'fim 8 de abril

                dtver = Nothing


                ' Only the table/card update writes servico and subtotal; the counter and delivery
                ' updates set combo, discount and total only.
                If FormularioSolicitadoPadrao = "MESA" Or FormularioSolicitadoPadrao = "CARTAO" Then
                    ' Picks the newest line of this order for the combo product that is still open
                    ' (not finalised, not written off). Ordering by id descending with limit 0,1
                    ' yields at most one id.
                    dtver = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where codigo_produto='" & EscapaTextoSql(CodigoProdutoCombo) & "' and excluido=0 and finalizado=0 and baixa=0 and numero_pedido='" & EscapaTextoSql(ExtControle) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
                    If dtver.Rows.Count > 0 Then
                        ' The update targets that single id, so other lines of the same product in
                        ' the order are left as they are.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set combo='" & IdProdutoCombo & _
                                                                "',desconto='" & FormataMoedaMysql(valor_desconto) & _
                                                                "',total='" & FormataMoedaMysql(valor_total) & _
                                                                "',servico='" & FormataMoedaMysql(totalservico) & _
                                                              "',subtotal='" & FormataMoedaMysql(valor_outros) & "' where id='" & dtver.Rows(0)("id") & "'", 1, TIMEOUT_sqls, True)
                    Else
                        MsgBox("Não foi possível selecionar o produto principal operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                ElseIf FormularioSolicitadoPadrao = "BALCAO" Then
                    ' Both this select and the update below filter on product code, so the newest
                    ' open line of the order for the combo product is the one updated.
                    dtver = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where codigo_produto='" & EscapaTextoSql(CodigoProdutoCombo) & "' and excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & EscapaTextoSql(ExtControle) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
                    If dtver.Rows.Count > 0 Then
                        RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set combo='" & IdProdutoCombo & _
                                                             "',desconto='" & FormataMoedaMysql(valor_desconto) & _
                                                             "',total='" & FormataMoedaMysql(valor_total) & _
                                                             "' where codigo_produto='" & EscapaTextoSql(CodigoProdutoCombo) & "' and excluido=0 and baixa=0 and numero_pedido='" & EscapaTextoSql(ExtControle) & "' and id='" & dtver.Rows(0)("id") & "'", 1, TIMEOUT_sqls, True)
                    Else
                        ' With no open counter line for the combo product, the method cancels
                        ' before any component is inserted.
                        MsgBox("Não foi possível obter o id deste combo operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                ElseIf FormularioSolicitadoPadrao = "DELIVERY" Then
                    ' The delivery line is matched by the order number shown on the delivery form,
                    ' plus the current operator and cash register; the table and counter lookups
                    ' use NumeroPedidoCombo instead.
                    dtver = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(frm_vendas_delivery.lblnumeropedido.Caption) & "' and codigo_operador='" & CodigoUsuarioAbertura & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & EscapaTextoSql(CodigoProdutoCombo) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
                    ' When no delivery line matches, nothing is updated and no message is shown;
                    ' the components are still inserted and removed below.
                    If dtver.Rows.Count > 0 Then
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set combo='" & IdProdutoCombo & _
                                                            "',desconto='" & FormataMoedaMysql(valor_desconto) & _
                                                            "',total_produto='" & FormataMoedaMysql(valor_total) & _
                                                            "' where id='" & dtver.Rows(0)("id") & "'", 1, TIMEOUT_sqls, True)
                    End If
                End If

                dtver = Nothing

                ' Component rows are read in ascending id, so they enter the order in the sequence
                ' they were launched. Each row is deleted right after its insert, so a
                ' cancellation partway through leaves only the unprocessed rows behind.
                dtver = RealizaConecaoMysqlDinamicaDataTable("select * from gw_combo_temp where excluido=0 and idloja='" & Idloja & "' and idcombo='" & IdProdutoCombo & "' order by id asc", 1, TIMEOUT_sqls, True)
                If dtver.Rows.Count > 0 Then
                    For q As Integer = 0 To dtver.Rows.Count - 1

                        dtproduto = Nothing

                        ' Each component is looked up in the product register by its codigo_item.
                        ' Price, description, group and print location come from the register;
                        ' quantity and obs come from the combo row.
                        dtproduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaTextoSql(dtver.Rows(q)("codigo_item")) & "'", 1, TIMEOUT_sqls, True)
                        If dtproduto.Rows.Count > 0 Then
                            Dim vlrunitario As Double
                            ' The default price is the register's valor_venda. The counter and
                            ' table inserts always write valor_venda as unitario; only the
                            ' delivery insert writes this variable, which the price table below
                            ' may replace.
                            vlrunitario = dtproduto.Rows(0)("valor_venda")

                            If ModuloVendaGeral = "DELIVERY" Then
                                ' The delivery price table is used only when it is enabled and has
                                ' both a number above zero and a non-empty name.
                                If ConfiguracaoSistema.Geral.TabelaPrecoDelivery = True And ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 And Not ConfiguracaoSistema.Vendas.DeliveryNomeTabela = "" Then
                                    Try
                                        ' A new price table object is built for each component and
                                        ' released after use, on both success and failure.
                                        tabelaPreco = New cls_tabela_preco
                                        tabelaPreco.IdLojaCadadastro = Idloja
                                        tabelaPreco.Titulo = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
                                        tabelaPreco.NumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela
                                        ' A failure here shows the exception text and stops the
                                        ' method, leaving this row and all later rows in
                                        ' gw_combo_temp.
                                        vlrunitario = tabelaPreco.CalculaValorUnitario(dtproduto.Rows(0)("codigo"))
                                        tabelaPreco = Nothing
                                    Catch ex As Exception
                                        tabelaPreco = Nothing
                                        MsgBox(ex.Message, vbCritical, "Gw")
                                        Exit Sub
                                    End Try
                                End If
                            End If

                            ' total_item is the component's full value, unit price times quantity,
                            ' and is written as the line's subtotal.
                            Dim qtd_item As Double = dtver.Rows(q)("qtd_item")
                            Dim total_item As Double = vlrunitario * qtd_item

                            '-----------------------------
                            Dim qtd_desc = CStr(qtd_item)

                            ' Uses the same hundredths conversion as the combo total: a quantity
                            ' of 2 becomes "02", then "0,02", then 0.02.
                            Dim sqtd_desc As Single = qtd_desc
                            qtd_desc = sqtd_desc.ToString("00")
                            qtd_desc = "0," & qtd_desc

                            Dim dsi As Double = qtd_desc
                            ' Splits the full value so the line is recorded at only its hundredths
                            ' amount. With unit 10 and quantity 2, total_item is 20,
                            ' total_sdesconto is 19,98 and becomes the discount, and
                            ' total_item_item is 0,02, the same as dsi apart from floating-point
                            ' rounding.
                            Dim total_sdesconto As Double = total_item - dsi
                            ' Summed over the components, these totals give back what was taken
                            ' off the main line: quantities 1 and 2 add 0,01 and 0,02, matching
                            ' the 0,03 discount there, as long as each quantity and their sum are
                            ' whole numbers below 100.
                            Dim total_item_item As Double = total_item - total_sdesconto
                            Dim total_item_item2 As String = CStr(total_item_item)
                            ' Formatted with FormataMoedaBrasil2CasasDecimais, the same formatter
                            ' applied to the main line's service value.
                            total_item_item2 = FormataMoedaBrasil2CasasDecimais(total_item_item2)

                            Dim desconto_item As String = CStr(total_sdesconto)
                            desconto_item = FormataMoedaBrasil2CasasDecimais(desconto_item)
                            '============================servico=================
                            totalservico = "0" '8 de abril
                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    ' Counter line: cooecf falls back to "0" when CooInicialEcf is
                                    ' Nothing, status_ecf is left empty, senha is "0" and modulo
                                    ' is fixed to BALCAO.
                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_temp (idloja," & _
                                                             "numero_caixa," & _
                                                             "codigo_produto," & _
                                                             "descricao_produto," & _
                                                             "obs," & _
                                                             "grupo," & _
                                                             "subgrupo," & _
                                                             "local_impressao," & _
                                                             "unitario," & _
                                                             "qtd," & _
                                                             "total," & _
                                                             "numero_pedido," & _
                                                             "cooecf," & _
                                                             "status_ecf," & _
                                                             "numero_abertura," & _
                                                             "codigo_operador," & _
                                                             "nome_operador," & _
                                                             "datahora," & _
                                                             "data_base," & _
                                                             "periodo," & _
                                                             "senha," & _
                                                             "unidade," & _
                                                             "modulo," & _
                                                             "datavenda," & _
                                                             "id_combo,desconto," & _
                                                             "subtotal) " & _
                                                             "values ('" & Idloja & "','" & _
                                                             NumeroCaixa & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Codigo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Descricao")) & "','" & _
                                                             EscapaTextoSql(dtver.Rows(q)("obs")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Grupo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("SubGrupo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("impressao")) & "','" & _
                                                             FormataMoedaMysql(dtproduto.Rows(0)("valor_venda")) & "','" & _
                                                             FormataMoedaMysql3Casas(dtver.Rows(q)("qtd_item")) & "','" & _
                                                             FormataMoedaMysql(total_item_item2) & "','" & _
                                                             EscapaTextoSql(ExtControle) & "','" & _
                                                                         EscapaTextoSql(IIf(IsNothing(CooInicialEcf), "0", CooInicialEcf)) & "','" & _
                                                                         "" & "','" & _
                                                                         NumeroFechamentoCaixa & "','" & _
                                                                         CodigoUsuarioAbertura & "','" & _
                                                                         EscapaTextoSql(NomeUsuarioAbertura) & "','" & _
                                                             ObterDataHoraPadraoMysql() & "','" & _
                                                             DataBaseMovimentoCaixa & "','" & _
                                                             PeriodoCaixa & "','" & _
                                                             "0" & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("und_venda")) & "','" & _
                                                             "BALCAO" & "','" & _
                                                             ObterDataAtualPadraoMysql() & "','" & _
                                                             IdProdutoCombo & "','" & _
                                                             FormataMoedaMysql(desconto_item) & "','" & _
                                                             FormataMoedaMysql(total_item) & _
                                                             "')", 1, TIMEOUT_sqls, True)
                                ' Table/card line: modulo takes the current module name, the
                                ' opening operator is also recorded as the attendant, and mesa is
                                ' the number typed on the keyboard; servico is the zero set above.
                                Case "CARTAO", "MESA"
                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_mov_mesas (idloja," & _
                                                             "numero_caixa," & _
                                                             "codigo_produto," & _
                                                             "descricao_produto," & _
                                                             "obs," & _
                                                             "grupo," & _
                                                             "subgrupo," & _
                                                             "local_impressao," & _
                                                             "unitario," & _
                                                             "qtd," & _
                                                             "total," & _
                                                             "numero_pedido," & _
                                                             "numero_abertura," & _
                                                             "codigo_operador," & _
                                                             "nome_operador," & _
                                                             "datahora," & _
                                                             "data_base," & _
                                                             "periodo," & _
                                                             "unidade," & _
                                                             "modulo," & _
                                                             "datavenda," & _
                                                             "codigo_atendente," & _
                                                             "nome_atendente," & _
                                                             "mesa," & _
                                                             "desconto," & _
                                                             "id_combo," & _
                                                             "subtotal," & _
                                                             "servico) " & _
                                                             "values ('" & Idloja & "','" & _
                                                             NumeroCaixa & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Codigo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Descricao")) & "','" & _
                                                             EscapaTextoSql(dtver.Rows(q)("obs")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("Grupo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("SubGrupo")) & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("impressao")) & "','" & _
                                                             FormataMoedaMysql(dtproduto.Rows(0)("valor_venda")) & "','" & _
                                                             FormataMoedaMysql3Casas(dtver.Rows(q)("qtd_item")) & "','" & _
                                                             FormataMoedaMysql(total_item_item2) & "','" & _
                                                             EscapaTextoSql(ExtControle) & "','" & _
                                                                         NumeroFechamentoCaixa & "','" & _
                                                                         CodigoUsuarioAbertura & "','" & _
                                                                         EscapaTextoSql(NomeUsuarioAbertura) & "','" & _
                                                             ObterDataHoraPadraoMysql() & "','" & _
                                                             DataBaseMovimentoCaixa & "','" & _
                                                             PeriodoCaixa & "','" & _
                                                             EscapaTextoSql(dtproduto.Rows(0)("und_venda")) & "','" & _
                                                             FormularioSolicitadoPadrao & "','" & _
                                                             ObterDataAtualPadraoMysql() & "','" & _
                                                            CodigoUsuarioAbertura & "','" & _
                                                             EscapaTextoSql(NomeUsuarioAbertura) & "','" & _
                                                             EscapaTextoSql(MesaCartaoInformadoTeclado) & "','" & _
                                                             FormataMoedaMysql(desconto_item) & "','" & _
                                                               IdProdutoCombo & "','" & _
                                                             FormataMoedaMysql(total_item) & "','" & _
                                                             FormataMoedaMysql(totalservico) & _
           "')", 1, TIMEOUT_sqls, True)

                                ' Delivery line: both store columns get Idloja, ddd is fixed to
                                ' "11" and qtd_pessoas to "1", and the delivery form's order
                                ' number fills both numero_pedido and numero_pedido_temp.
                                Case "DELIVERY"
                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_pedidodelivery_local " & _
                                                                   "(idloja," & _
                                                                   "idlojapedido," & _
                                                                   "codigo_cliente," & _
                                                                   "codigo_produto," & _
                                                                   "descricao," & _
                                                                   "und_venda," & _
                                                                   "unitario," & _
                                                                   "qtd," & _
                                                                   "total_produto," & _
                                                                   "obs_produto," & _
                                                                   "datahora_pedido," & _
                                                                   "data_pedido," & _
                                                                   "codigo_operador," & _
                                                                   "nome_operador," & _
                                                                   "numero_caixa," & _
                                                                   "numero_pedido," & _
                                                                   "ddd," & _
                                                                   "telefone," & _
                                                                   "local_impressao," & _
                                                                   "id_combo," & _
                                                                   "desconto," & _
                                                                   "numero_controle," & _
                                                                   "subtotal," & _
                                                                   "grupo," & _
                                                                   "subgrupo," & _
                                                                   "modulo," & _
                                                                   "periodo," & _
                                                                   "qtd_pessoas," & _
                                                                   "data_base," & _
                                                                   "numero_pedido_temp" & _
                                                                   ") values " & _
                                                                   "('" & Idloja & "','" & _
                                                                   Idloja & "','" & _
                                                                   EscapaTextoSql(StrCodigoClienteDelivery) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("Codigo")) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("Descricao")) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("und_venda")) & "','" & _
                                                                   FormataMoedaMysql(vlrunitario) & "','" & _
                                                                   FormataMoedaMysql3Casas(dtver.Rows(q)("qtd_item")) & "','" & _
                                                                   FormataMoedaMysql(total_item_item2) & "','" & _
                                                                   EscapaTextoSql(dtver.Rows(q)("obs")) & "','" & _
                                                                   ObterDataHoraPadraoMysql() & "','" & _
                                                                   ObterDataAtualPadraoMysql() & "','" & _
                                                                   CodigoUsuarioAbertura & "','" & _
                                                                   EscapaTextoSql(NomeUsuarioAbertura) & "','" & _
                                                                   NumeroCaixa & "','" & _
                                                                   EscapaTextoSql(frm_vendas_delivery.lblnumeropedido.Caption) & "','" & _
                                                                   "11" & "','" & _
                                                                   EscapaTextoSql(frm_vendas_delivery.txttelefone.Text) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("impressao")) & "','" & _
                                                                   IdProdutoCombo & "','" & _
                                                                   FormataMoedaMysql(desconto_item) & "','" & _
                                                                   EscapaTextoSql(frm_vendas_delivery.lblnumerocontrole.Caption) & "','" & _
                                                                   FormataMoedaMysql(total_item) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("grupo")) & "','" & _
                                                                   EscapaTextoSql(dtproduto.Rows(0)("subgrupo")) & "','" & _
                                                                   ModuloVendaGeral & "','" & _
                                                                   PeriodoCaixa & "','" & _
                                                                   "1" & "','" & _
                                                                   DataBaseMovimentoCaixa & "','" & _
                                                                                 EscapaTextoSql(frm_vendas_delivery.lblnumeropedido.Caption) & _
                                                                                 "')", 1, TIMEOUT_sqls, True)
                            End Select
                        Else
                            ' Exit Sub leaves this pending row and every later one in
                            ' gw_combo_temp, and the form stays open.
                            MsgBox("Produto não encontrado no cadastro,operação cancelada!", vbCritical, "Gw")
                            Exit Sub
                        End If
                        ' If the insert above throws, the Catch is reached before this delete
                        ' runs, so that row stays pending.
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_combo_temp where id='" & dtver.Rows(q)("id") & "'", 1, TIMEOUT_sqls, True)
                    Next
                End If


            End If
            ' Reached on success, or when the module is none of the four, and clears the pending
            ' observation text for the next launch.
            StrObsProdutoLancamento = ""
            ' Set only on this path; every Exit Sub and the Catch leave it as it was.
            AutorizacaoGeralOperacao = True
            Me.Close()
        Catch ex As Exception
            ' The error is logged and not rethrown, so the form stays open and the flag above is
            ' not set.
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


End Class
